<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmReplace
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
	Public WithEvents optAll As System.Windows.Forms.RadioButton
	Public WithEvents optOne As System.Windows.Forms.RadioButton
	Public WithEvents Frame2 As System.Windows.Forms.Panel
	Public WithEvents optUp As System.Windows.Forms.RadioButton
	Public WithEvents optDown As System.Windows.Forms.RadioButton
	Public WithEvents lblDirection As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.Panel
	Public WithEvents txtReplace As System.Windows.Forms.TextBox
	Public WithEvents txtSearch As System.Windows.Forms.TextBox
	Public WithEvents chkCaseSensitive As System.Windows.Forms.CheckBox
	Public WithEvents cmdReplace As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents lblReplace As System.Windows.Forms.Label
	Public WithEvents lblsearch As System.Windows.Forms.Label
	Public WithEvents lblCase As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReplace))
Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
Me.Frame2 = New System.Windows.Forms.Panel
Me.optAll = New System.Windows.Forms.RadioButton
Me.optOne = New System.Windows.Forms.RadioButton
Me.Frame1 = New System.Windows.Forms.Panel
Me.optUp = New System.Windows.Forms.RadioButton
Me.optDown = New System.Windows.Forms.RadioButton
Me.lblDirection = New System.Windows.Forms.Label
Me.txtReplace = New System.Windows.Forms.TextBox
Me.txtSearch = New System.Windows.Forms.TextBox
Me.chkCaseSensitive = New System.Windows.Forms.CheckBox
Me.cmdReplace = New System.Windows.Forms.Button
Me.Label1 = New System.Windows.Forms.Label
Me.lblReplace = New System.Windows.Forms.Label
Me.lblsearch = New System.Windows.Forms.Label
Me.lblCase = New System.Windows.Forms.Label
Me.Frame2.SuspendLayout()
Me.Frame1.SuspendLayout()
Me.SuspendLayout()
'
'Frame2
'
Me.Frame2.BackColor = System.Drawing.SystemColors.Control
Me.Frame2.Controls.Add(Me.optAll)
Me.Frame2.Controls.Add(Me.optOne)
Me.Frame2.Cursor = System.Windows.Forms.Cursors.Default
Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
Me.Frame2.Location = New System.Drawing.Point(120, 112)
Me.Frame2.Name = "Frame2"
Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Frame2.Size = New System.Drawing.Size(137, 25)
Me.Frame2.TabIndex = 9
'
'optAll
'
Me.optAll.BackColor = System.Drawing.SystemColors.Control
Me.optAll.Cursor = System.Windows.Forms.Cursors.Default
Me.optAll.ForeColor = System.Drawing.SystemColors.ControlText
Me.optAll.Location = New System.Drawing.Point(72, 0)
Me.optAll.Name = "optAll"
Me.optAll.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.optAll.Size = New System.Drawing.Size(65, 25)
Me.optAll.TabIndex = 13
Me.optAll.TabStop = True
Me.optAll.Text = "All"
Me.optAll.UseVisualStyleBackColor = False
'
'optOne
'
Me.optOne.BackColor = System.Drawing.SystemColors.Control
Me.optOne.Cursor = System.Windows.Forms.Cursors.Default
Me.optOne.ForeColor = System.Drawing.SystemColors.ControlText
Me.optOne.Location = New System.Drawing.Point(8, 4)
Me.optOne.Name = "optOne"
Me.optOne.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.optOne.Size = New System.Drawing.Size(49, 17)
Me.optOne.TabIndex = 12
Me.optOne.TabStop = True
Me.optOne.Text = "One"
Me.optOne.UseVisualStyleBackColor = False
'
'Frame1
'
Me.Frame1.BackColor = System.Drawing.SystemColors.Control
Me.Frame1.Controls.Add(Me.optUp)
Me.Frame1.Controls.Add(Me.optDown)
Me.Frame1.Controls.Add(Me.lblDirection)
Me.Frame1.Cursor = System.Windows.Forms.Cursors.Default
Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
Me.Frame1.Location = New System.Drawing.Point(8, 78)
Me.Frame1.Name = "Frame1"
Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Frame1.Size = New System.Drawing.Size(241, 33)
Me.Frame1.TabIndex = 8
'
'optUp
'
Me.optUp.BackColor = System.Drawing.SystemColors.Control
Me.optUp.Cursor = System.Windows.Forms.Cursors.Default
Me.optUp.ForeColor = System.Drawing.SystemColors.ControlText
Me.optUp.Location = New System.Drawing.Point(184, 8)
Me.optUp.Name = "optUp"
Me.optUp.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.optUp.Size = New System.Drawing.Size(65, 17)
Me.optUp.TabIndex = 11
Me.optUp.TabStop = True
Me.optUp.Text = "Up"
Me.optUp.UseVisualStyleBackColor = False
'
'optDown
'
Me.optDown.BackColor = System.Drawing.SystemColors.Control
Me.optDown.Cursor = System.Windows.Forms.Cursors.Default
Me.optDown.ForeColor = System.Drawing.SystemColors.ControlText
Me.optDown.Location = New System.Drawing.Point(120, 8)
Me.optDown.Name = "optDown"
Me.optDown.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.optDown.Size = New System.Drawing.Size(57, 17)
Me.optDown.TabIndex = 10
Me.optDown.TabStop = True
Me.optDown.Text = "Down"
Me.optDown.UseVisualStyleBackColor = False
'
'lblDirection
'
Me.lblDirection.BackColor = System.Drawing.SystemColors.Control
Me.lblDirection.Cursor = System.Windows.Forms.Cursors.Default
Me.lblDirection.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblDirection.Location = New System.Drawing.Point(8, 8)
Me.lblDirection.Name = "lblDirection"
Me.lblDirection.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblDirection.Size = New System.Drawing.Size(81, 17)
Me.lblDirection.TabIndex = 14
Me.lblDirection.Text = "Direction"
'
'txtReplace
'
Me.txtReplace.AcceptsReturn = True
Me.txtReplace.BackColor = System.Drawing.SystemColors.Window
Me.txtReplace.Cursor = System.Windows.Forms.Cursors.IBeam
Me.txtReplace.ForeColor = System.Drawing.SystemColors.WindowText
Me.txtReplace.Location = New System.Drawing.Point(112, 48)
Me.txtReplace.MaxLength = 0
Me.txtReplace.Name = "txtReplace"
Me.txtReplace.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.txtReplace.Size = New System.Drawing.Size(185, 23)
Me.txtReplace.TabIndex = 5
'
'txtSearch
'
Me.txtSearch.AcceptsReturn = True
Me.txtSearch.BackColor = System.Drawing.SystemColors.Window
Me.txtSearch.Cursor = System.Windows.Forms.Cursors.IBeam
Me.txtSearch.ForeColor = System.Drawing.SystemColors.WindowText
Me.txtSearch.Location = New System.Drawing.Point(112, 16)
Me.txtSearch.MaxLength = 0
Me.txtSearch.Name = "txtSearch"
Me.txtSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.txtSearch.Size = New System.Drawing.Size(185, 23)
Me.txtSearch.TabIndex = 4
'
'chkCaseSensitive
'
Me.chkCaseSensitive.BackColor = System.Drawing.SystemColors.Control
Me.chkCaseSensitive.Cursor = System.Windows.Forms.Cursors.Default
Me.chkCaseSensitive.ForeColor = System.Drawing.SystemColors.ControlText
Me.chkCaseSensitive.Location = New System.Drawing.Point(128, 146)
Me.chkCaseSensitive.Name = "chkCaseSensitive"
Me.chkCaseSensitive.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.chkCaseSensitive.Size = New System.Drawing.Size(25, 25)
Me.chkCaseSensitive.TabIndex = 2
Me.chkCaseSensitive.UseVisualStyleBackColor = False
'
'cmdReplace
'
Me.cmdReplace.BackColor = System.Drawing.SystemColors.Control
Me.cmdReplace.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdReplace.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdReplace.Location = New System.Drawing.Point(192, 144)
Me.cmdReplace.Name = "cmdReplace"
Me.cmdReplace.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdReplace.Size = New System.Drawing.Size(105, 31)
Me.cmdReplace.TabIndex = 0
Me.cmdReplace.Text = "Replace"
Me.cmdReplace.UseVisualStyleBackColor = False
'
'Label1
'
Me.Label1.BackColor = System.Drawing.SystemColors.Control
Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label1.Location = New System.Drawing.Point(16, 116)
Me.Label1.Name = "Label1"
Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Label1.Size = New System.Drawing.Size(97, 17)
Me.Label1.TabIndex = 7
Me.Label1.Text = "Replace Count"
'
'lblReplace
'
Me.lblReplace.BackColor = System.Drawing.SystemColors.Control
Me.lblReplace.Cursor = System.Windows.Forms.Cursors.Default
Me.lblReplace.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblReplace.Location = New System.Drawing.Point(16, 52)
Me.lblReplace.Name = "lblReplace"
Me.lblReplace.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblReplace.Size = New System.Drawing.Size(89, 17)
Me.lblReplace.TabIndex = 6
Me.lblReplace.Text = "Replace With"
'
'lblsearch
'
Me.lblsearch.BackColor = System.Drawing.SystemColors.Control
Me.lblsearch.Cursor = System.Windows.Forms.Cursors.Default
Me.lblsearch.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblsearch.Location = New System.Drawing.Point(16, 20)
Me.lblsearch.Name = "lblsearch"
Me.lblsearch.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblsearch.Size = New System.Drawing.Size(81, 17)
Me.lblsearch.TabIndex = 3
Me.lblsearch.Text = "Search Text"
'
'lblCase
'
Me.lblCase.BackColor = System.Drawing.SystemColors.Control
Me.lblCase.Cursor = System.Windows.Forms.Cursors.Default
Me.lblCase.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblCase.Location = New System.Drawing.Point(16, 150)
Me.lblCase.Name = "lblCase"
Me.lblCase.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblCase.Size = New System.Drawing.Size(113, 17)
Me.lblCase.TabIndex = 1
Me.lblCase.Text = "Case sensitive"
'
'frmReplace
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.BackColor = System.Drawing.SystemColors.Control
Me.ClientSize = New System.Drawing.Size(305, 185)
Me.Controls.Add(Me.Frame2)
Me.Controls.Add(Me.Frame1)
Me.Controls.Add(Me.txtReplace)
Me.Controls.Add(Me.txtSearch)
Me.Controls.Add(Me.chkCaseSensitive)
Me.Controls.Add(Me.cmdReplace)
Me.Controls.Add(Me.Label1)
Me.Controls.Add(Me.lblReplace)
Me.Controls.Add(Me.lblsearch)
Me.Controls.Add(Me.lblCase)
Me.Cursor = System.Windows.Forms.Cursors.Default
Me.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.Location = New System.Drawing.Point(3, 22)
Me.MaximizeBox = False
Me.MinimizeBox = False
Me.Name = "frmReplace"
Me.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
Me.Text = "Replace"
Me.Frame2.ResumeLayout(False)
Me.Frame1.ResumeLayout(False)
Me.ResumeLayout(False)
Me.PerformLayout()

End Sub
#End Region 
End Class
