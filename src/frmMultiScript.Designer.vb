<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmMultiScript
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cmdOutOptions As System.Windows.Forms.Button
	Public WithEvents cmdProcess As System.Windows.Forms.Button
	Public WithEvents cmdStop As System.Windows.Forms.Button
	Public WithEvents cmdInputView As System.Windows.Forms.Button
	Public WithEvents cmdScriptView As System.Windows.Forms.Button
	Public WithEvents cmdSectionView As System.Windows.Forms.Button
	Public WithEvents cmdErrorView As System.Windows.Forms.Button
	Public WithEvents cmdOutputView As System.Windows.Forms.Button
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents cmdExit As System.Windows.Forms.Button
	Public WithEvents cmdRemove As System.Windows.Forms.Button
	Public WithEvents cmdAdd As System.Windows.Forms.Button
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents cmdInputOpen As System.Windows.Forms.Button
	Public WithEvents txtInput As System.Windows.Forms.TextBox
	Public WithEvents _lstFiles_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
	Public WithEvents _lstFiles_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
	Public WithEvents _lstFiles_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
	Public WithEvents _lstFiles_ColumnHeader_4 As System.Windows.Forms.ColumnHeader
	Public WithEvents _lstFiles_ColumnHeader_5 As System.Windows.Forms.ColumnHeader
	Public WithEvents _lstFiles_ColumnHeader_6 As System.Windows.Forms.ColumnHeader
	Public WithEvents _lstFiles_ColumnHeader_7 As System.Windows.Forms.ColumnHeader
	Public WithEvents lstFiles As System.Windows.Forms.ListView
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMultiScript))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdOutOptions = New System.Windows.Forms.Button()
        Me.cmdProcess = New System.Windows.Forms.Button()
        Me.cmdStop = New System.Windows.Forms.Button()
        Me.cmdInputView = New System.Windows.Forms.Button()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.cmdScriptView = New System.Windows.Forms.Button()
        Me.cmdSectionView = New System.Windows.Forms.Button()
        Me.cmdErrorView = New System.Windows.Forms.Button()
        Me.cmdOutputView = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.cmdRemove = New System.Windows.Forms.Button()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.cmdInputOpen = New System.Windows.Forms.Button()
        Me.txtInput = New System.Windows.Forms.TextBox()
        Me.lstFiles = New System.Windows.Forms.ListView()
        Me._lstFiles_ColumnHeader_1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._lstFiles_ColumnHeader_2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._lstFiles_ColumnHeader_3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._lstFiles_ColumnHeader_4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._lstFiles_ColumnHeader_5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._lstFiles_ColumnHeader_6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._lstFiles_ColumnHeader_7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdOutOptions
        '
        Me.cmdOutOptions.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOutOptions.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOutOptions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOutOptions.Location = New System.Drawing.Point(251, 65)
        Me.cmdOutOptions.Name = "cmdOutOptions"
        Me.cmdOutOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOutOptions.Size = New System.Drawing.Size(122, 25)
        Me.cmdOutOptions.TabIndex = 4
        Me.cmdOutOptions.Text = "Output Options"
        Me.cmdOutOptions.UseVisualStyleBackColor = False
        '
        'cmdProcess
        '
        Me.cmdProcess.BackColor = System.Drawing.SystemColors.Control
        Me.cmdProcess.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdProcess.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdProcess.Location = New System.Drawing.Point(378, 65)
        Me.cmdProcess.Name = "cmdProcess"
        Me.cmdProcess.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdProcess.Size = New System.Drawing.Size(65, 25)
        Me.cmdProcess.TabIndex = 5
        Me.cmdProcess.Text = "Process"
        Me.cmdProcess.UseVisualStyleBackColor = False
        '
        'cmdStop
        '
        Me.cmdStop.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStop.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStop.Location = New System.Drawing.Point(447, 65)
        Me.cmdStop.Name = "cmdStop"
        Me.cmdStop.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStop.Size = New System.Drawing.Size(57, 25)
        Me.cmdStop.TabIndex = 6
        Me.cmdStop.Text = "Stop"
        Me.cmdStop.UseVisualStyleBackColor = False
        '
        'cmdInputView
        '
        Me.cmdInputView.BackColor = System.Drawing.SystemColors.Control
        Me.cmdInputView.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdInputView.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdInputView.Location = New System.Drawing.Point(584, 12)
        Me.cmdInputView.Name = "cmdInputView"
        Me.cmdInputView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdInputView.Size = New System.Drawing.Size(57, 25)
        Me.cmdInputView.TabIndex = 1
        Me.cmdInputView.Text = "View"
        Me.cmdInputView.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.cmdScriptView)
        Me.Frame2.Controls.Add(Me.cmdSectionView)
        Me.Frame2.Controls.Add(Me.cmdErrorView)
        Me.Frame2.Controls.Add(Me.cmdOutputView)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(561, 45)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(370, 52)
        Me.Frame2.TabIndex = 16
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "View Selected"
        '
        'cmdScriptView
        '
        Me.cmdScriptView.BackColor = System.Drawing.SystemColors.Control
        Me.cmdScriptView.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdScriptView.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdScriptView.Location = New System.Drawing.Point(11, 21)
        Me.cmdScriptView.Name = "cmdScriptView"
        Me.cmdScriptView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdScriptView.Size = New System.Drawing.Size(99, 24)
        Me.cmdScriptView.TabIndex = 7
        Me.cmdScriptView.Text = "Script File"
        Me.cmdScriptView.UseVisualStyleBackColor = False
        '
        'cmdSectionView
        '
        Me.cmdSectionView.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSectionView.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSectionView.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSectionView.Location = New System.Drawing.Point(287, 21)
        Me.cmdSectionView.Name = "cmdSectionView"
        Me.cmdSectionView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSectionView.Size = New System.Drawing.Size(74, 24)
        Me.cmdSectionView.TabIndex = 10
        Me.cmdSectionView.Text = "Sections"
        Me.cmdSectionView.UseVisualStyleBackColor = False
        '
        'cmdErrorView
        '
        Me.cmdErrorView.BackColor = System.Drawing.SystemColors.Control
        Me.cmdErrorView.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdErrorView.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdErrorView.Location = New System.Drawing.Point(221, 21)
        Me.cmdErrorView.Name = "cmdErrorView"
        Me.cmdErrorView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdErrorView.Size = New System.Drawing.Size(65, 24)
        Me.cmdErrorView.TabIndex = 9
        Me.cmdErrorView.Text = "Error"
        Me.cmdErrorView.UseVisualStyleBackColor = False
        '
        'cmdOutputView
        '
        Me.cmdOutputView.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOutputView.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOutputView.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOutputView.Location = New System.Drawing.Point(112, 21)
        Me.cmdOutputView.Name = "cmdOutputView"
        Me.cmdOutputView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOutputView.Size = New System.Drawing.Size(107, 24)
        Me.cmdOutputView.TabIndex = 8
        Me.cmdOutputView.Text = "Output File"
        Me.cmdOutputView.UseVisualStyleBackColor = False
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(864, 490)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(66, 23)
        Me.cmdExit.TabIndex = 12
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.cmdRemove)
        Me.Frame1.Controls.Add(Me.cmdAdd)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(4, 45)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(199, 52)
        Me.Frame1.TabIndex = 15
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Script Files"
        '
        'cmdRemove
        '
        Me.cmdRemove.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRemove.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRemove.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRemove.Location = New System.Drawing.Point(62, 21)
        Me.cmdRemove.Name = "cmdRemove"
        Me.cmdRemove.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRemove.Size = New System.Drawing.Size(128, 25)
        Me.cmdRemove.TabIndex = 3
        Me.cmdRemove.Text = "Remove Selected"
        Me.cmdRemove.UseVisualStyleBackColor = False
        '
        'cmdAdd
        '
        Me.cmdAdd.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAdd.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAdd.Location = New System.Drawing.Point(6, 21)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAdd.Size = New System.Drawing.Size(52, 25)
        Me.cmdAdd.TabIndex = 2
        Me.cmdAdd.Text = "Add"
        Me.cmdAdd.UseVisualStyleBackColor = False
        '
        'cmdInputOpen
        '
        Me.cmdInputOpen.BackColor = System.Drawing.SystemColors.Control
        Me.cmdInputOpen.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdInputOpen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdInputOpen.Location = New System.Drawing.Point(549, 12)
        Me.cmdInputOpen.Name = "cmdInputOpen"
        Me.cmdInputOpen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdInputOpen.Size = New System.Drawing.Size(32, 25)
        Me.cmdInputOpen.TabIndex = 0
        Me.cmdInputOpen.Text = "..."
        Me.cmdInputOpen.UseVisualStyleBackColor = False
        '
        'txtInput
        '
        Me.txtInput.AcceptsReturn = True
        Me.txtInput.BackColor = System.Drawing.SystemColors.Window
        Me.txtInput.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInput.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInput.Location = New System.Drawing.Point(89, 12)
        Me.txtInput.MaxLength = 0
        Me.txtInput.Name = "txtInput"
        Me.txtInput.ReadOnly = True
        Me.txtInput.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInput.Size = New System.Drawing.Size(456, 23)
        Me.txtInput.TabIndex = 14
        '
        'lstFiles
        '
        Me.lstFiles.BackColor = System.Drawing.SystemColors.Window
        Me.lstFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._lstFiles_ColumnHeader_1, Me._lstFiles_ColumnHeader_2, Me._lstFiles_ColumnHeader_3, Me._lstFiles_ColumnHeader_4, Me._lstFiles_ColumnHeader_5, Me._lstFiles_ColumnHeader_6, Me._lstFiles_ColumnHeader_7})
        Me.lstFiles.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstFiles.FullRowSelect = True
        Me.lstFiles.GridLines = True
        Me.lstFiles.HideSelection = False
        Me.lstFiles.Location = New System.Drawing.Point(3, 100)
        Me.lstFiles.Name = "lstFiles"
        Me.lstFiles.Size = New System.Drawing.Size(929, 381)
        Me.lstFiles.TabIndex = 11
        Me.lstFiles.UseCompatibleStateImageBehavior = False
        Me.lstFiles.View = System.Windows.Forms.View.Details
        '
        '_lstFiles_ColumnHeader_1
        '
        Me._lstFiles_ColumnHeader_1.Text = "Script Folder"
        Me._lstFiles_ColumnHeader_1.Width = 177
        '
        '_lstFiles_ColumnHeader_2
        '
        Me._lstFiles_ColumnHeader_2.Text = "Script File"
        Me._lstFiles_ColumnHeader_2.Width = 353
        '
        '_lstFiles_ColumnHeader_3
        '
        Me._lstFiles_ColumnHeader_3.Text = "Status"
        Me._lstFiles_ColumnHeader_3.Width = 236
        '
        '_lstFiles_ColumnHeader_4
        '
        Me._lstFiles_ColumnHeader_4.Text = "Output Folder"
        Me._lstFiles_ColumnHeader_4.Width = 177
        '
        '_lstFiles_ColumnHeader_5
        '
        Me._lstFiles_ColumnHeader_5.Text = "Output File"
        Me._lstFiles_ColumnHeader_5.Width = 353
        '
        '_lstFiles_ColumnHeader_6
        '
        Me._lstFiles_ColumnHeader_6.Text = "Error File"
        Me._lstFiles_ColumnHeader_6.Width = 0
        '
        '_lstFiles_ColumnHeader_7
        '
        Me._lstFiles_ColumnHeader_7.Text = "Section File"
        Me._lstFiles_ColumnHeader_7.Width = 0
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(6, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(84, 21)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Input File"
        '
        'frmMultiScript
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(935, 520)
        Me.Controls.Add(Me.cmdOutOptions)
        Me.Controls.Add(Me.cmdProcess)
        Me.Controls.Add(Me.cmdStop)
        Me.Controls.Add(Me.cmdInputView)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.cmdInputOpen)
        Me.Controls.Add(Me.txtInput)
        Me.Controls.Add(Me.lstFiles)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMultiScript"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Process Single Input File With Multiple Scripts"
        Me.Frame2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
