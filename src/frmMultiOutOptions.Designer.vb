<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmMultiOutOptions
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
	Public WithEvents txtFile As System.Windows.Forms.TextBox
	Public WithEvents cmdSelectFile As System.Windows.Forms.Button
	Public WithEvents optSingleFile As System.Windows.Forms.RadioButton
	Public WithEvents optMultipleFiles As System.Windows.Forms.RadioButton
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdOk As System.Windows.Forms.Button
	Public WithEvents optInputFilename As System.Windows.Forms.RadioButton
	Public WithEvents optUseSuffix As System.Windows.Forms.RadioButton
	Public WithEvents optUsePrefix As System.Windows.Forms.RadioButton
	Public WithEvents txtSuffix As System.Windows.Forms.TextBox
	Public WithEvents txtPrefix As System.Windows.Forms.TextBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents frameFile As System.Windows.Forms.GroupBox
	Public WithEvents txtFolder As System.Windows.Forms.TextBox
	Public WithEvents cmdSelectFolder As System.Windows.Forms.Button
	Public WithEvents optSelectFolder As System.Windows.Forms.RadioButton
	Public WithEvents optInputFolder As System.Windows.Forms.RadioButton
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents frameFolder As System.Windows.Forms.GroupBox
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMultiOutOptions))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtFile = New System.Windows.Forms.TextBox
        Me.cmdSelectFile = New System.Windows.Forms.Button
        Me.optSingleFile = New System.Windows.Forms.RadioButton
        Me.optMultipleFiles = New System.Windows.Forms.RadioButton
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOk = New System.Windows.Forms.Button
        Me.frameFile = New System.Windows.Forms.GroupBox
        Me.optInputFilename = New System.Windows.Forms.RadioButton
        Me.optUseSuffix = New System.Windows.Forms.RadioButton
        Me.optUsePrefix = New System.Windows.Forms.RadioButton
        Me.txtSuffix = New System.Windows.Forms.TextBox
        Me.txtPrefix = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.frameFolder = New System.Windows.Forms.GroupBox
        Me.txtFolder = New System.Windows.Forms.TextBox
        Me.cmdSelectFolder = New System.Windows.Forms.Button
        Me.optSelectFolder = New System.Windows.Forms.RadioButton
        Me.optInputFolder = New System.Windows.Forms.RadioButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.frameFile.SuspendLayout()
        Me.frameFolder.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtFile
        '
        Me.txtFile.AcceptsReturn = True
        Me.txtFile.BackColor = System.Drawing.SystemColors.Window
        Me.txtFile.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFile.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFile.Location = New System.Drawing.Point(40, 39)
        Me.txtFile.MaxLength = 0
        Me.txtFile.Name = "txtFile"
        Me.txtFile.ReadOnly = True
        Me.txtFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFile.Size = New System.Drawing.Size(390, 23)
        Me.txtFile.TabIndex = 23
        '
        'cmdSelectFile
        '
        Me.cmdSelectFile.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelectFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelectFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelectFile.Location = New System.Drawing.Point(280, 9)
        Me.cmdSelectFile.Name = "cmdSelectFile"
        Me.cmdSelectFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelectFile.Size = New System.Drawing.Size(36, 24)
        Me.cmdSelectFile.TabIndex = 22
        Me.cmdSelectFile.Text = "..."
        Me.cmdSelectFile.UseVisualStyleBackColor = False
        '
        'optSingleFile
        '
        Me.optSingleFile.BackColor = System.Drawing.SystemColors.Control
        Me.optSingleFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.optSingleFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optSingleFile.Location = New System.Drawing.Point(18, 10)
        Me.optSingleFile.Name = "optSingleFile"
        Me.optSingleFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optSingleFile.Size = New System.Drawing.Size(19, 26)
        Me.optSingleFile.TabIndex = 19
        Me.optSingleFile.TabStop = True
        Me.optSingleFile.UseVisualStyleBackColor = False
        '
        'optMultipleFiles
        '
        Me.optMultipleFiles.BackColor = System.Drawing.SystemColors.Control
        Me.optMultipleFiles.Cursor = System.Windows.Forms.Cursors.Default
        Me.optMultipleFiles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optMultipleFiles.Location = New System.Drawing.Point(18, 68)
        Me.optMultipleFiles.Name = "optMultipleFiles"
        Me.optMultipleFiles.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optMultipleFiles.Size = New System.Drawing.Size(21, 24)
        Me.optMultipleFiles.TabIndex = 18
        Me.optMultipleFiles.TabStop = True
        Me.optMultipleFiles.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(313, 355)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(58, 27)
        Me.cmdCancel.TabIndex = 8
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdOk
        '
        Me.cmdOk.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOk.Location = New System.Drawing.Point(378, 355)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOk.Size = New System.Drawing.Size(58, 27)
        Me.cmdOk.TabIndex = 9
        Me.cmdOk.Text = "OK"
        Me.cmdOk.UseVisualStyleBackColor = False
        '
        'frameFile
        '
        Me.frameFile.BackColor = System.Drawing.SystemColors.Control
        Me.frameFile.Controls.Add(Me.optInputFilename)
        Me.frameFile.Controls.Add(Me.optUseSuffix)
        Me.frameFile.Controls.Add(Me.optUsePrefix)
        Me.frameFile.Controls.Add(Me.txtSuffix)
        Me.frameFile.Controls.Add(Me.txtPrefix)
        Me.frameFile.Controls.Add(Me.Label4)
        Me.frameFile.Controls.Add(Me.Label2)
        Me.frameFile.Controls.Add(Me.Label1)
        Me.frameFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frameFile.Location = New System.Drawing.Point(8, 216)
        Me.frameFile.Name = "frameFile"
        Me.frameFile.Padding = New System.Windows.Forms.Padding(0)
        Me.frameFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frameFile.Size = New System.Drawing.Size(429, 134)
        Me.frameFile.TabIndex = 12
        Me.frameFile.TabStop = False
        Me.frameFile.Text = "Output file name"
        '
        'optInputFilename
        '
        Me.optInputFilename.BackColor = System.Drawing.SystemColors.Control
        Me.optInputFilename.Cursor = System.Windows.Forms.Cursors.Default
        Me.optInputFilename.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optInputFilename.Location = New System.Drawing.Point(12, 22)
        Me.optInputFilename.Name = "optInputFilename"
        Me.optInputFilename.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optInputFilename.Size = New System.Drawing.Size(25, 30)
        Me.optInputFilename.TabIndex = 3
        Me.optInputFilename.TabStop = True
        Me.optInputFilename.UseVisualStyleBackColor = False
        '
        'optUseSuffix
        '
        Me.optUseSuffix.BackColor = System.Drawing.SystemColors.Control
        Me.optUseSuffix.Cursor = System.Windows.Forms.Cursors.Default
        Me.optUseSuffix.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optUseSuffix.Location = New System.Drawing.Point(12, 53)
        Me.optUseSuffix.Name = "optUseSuffix"
        Me.optUseSuffix.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optUseSuffix.Size = New System.Drawing.Size(22, 25)
        Me.optUseSuffix.TabIndex = 4
        Me.optUseSuffix.TabStop = True
        Me.optUseSuffix.UseVisualStyleBackColor = False
        '
        'optUsePrefix
        '
        Me.optUsePrefix.BackColor = System.Drawing.SystemColors.Control
        Me.optUsePrefix.Cursor = System.Windows.Forms.Cursors.Default
        Me.optUsePrefix.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optUsePrefix.Location = New System.Drawing.Point(12, 86)
        Me.optUsePrefix.Name = "optUsePrefix"
        Me.optUsePrefix.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optUsePrefix.Size = New System.Drawing.Size(24, 23)
        Me.optUsePrefix.TabIndex = 6
        Me.optUsePrefix.TabStop = True
        Me.optUsePrefix.UseVisualStyleBackColor = False
        '
        'txtSuffix
        '
        Me.txtSuffix.AcceptsReturn = True
        Me.txtSuffix.BackColor = System.Drawing.SystemColors.Window
        Me.txtSuffix.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSuffix.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSuffix.Location = New System.Drawing.Point(262, 53)
        Me.txtSuffix.MaxLength = 10
        Me.txtSuffix.Name = "txtSuffix"
        Me.txtSuffix.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSuffix.Size = New System.Drawing.Size(73, 23)
        Me.txtSuffix.TabIndex = 5
        '
        'txtPrefix
        '
        Me.txtPrefix.AcceptsReturn = True
        Me.txtPrefix.BackColor = System.Drawing.SystemColors.Window
        Me.txtPrefix.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPrefix.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrefix.Location = New System.Drawing.Point(262, 84)
        Me.txtPrefix.MaxLength = 10
        Me.txtPrefix.Name = "txtPrefix"
        Me.txtPrefix.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPrefix.Size = New System.Drawing.Size(73, 23)
        Me.txtPrefix.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(36, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(168, 21)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Same as input file name"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(36, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(230, 19)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Add suffix to input file name"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(36, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(220, 19)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Add prefix to input file name"
        '
        'frameFolder
        '
        Me.frameFolder.BackColor = System.Drawing.SystemColors.Control
        Me.frameFolder.Controls.Add(Me.txtFolder)
        Me.frameFolder.Controls.Add(Me.cmdSelectFolder)
        Me.frameFolder.Controls.Add(Me.optSelectFolder)
        Me.frameFolder.Controls.Add(Me.optInputFolder)
        Me.frameFolder.Controls.Add(Me.Label5)
        Me.frameFolder.Controls.Add(Me.Label3)
        Me.frameFolder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frameFolder.Location = New System.Drawing.Point(7, 98)
        Me.frameFolder.Name = "frameFolder"
        Me.frameFolder.Padding = New System.Windows.Forms.Padding(0)
        Me.frameFolder.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frameFolder.Size = New System.Drawing.Size(430, 112)
        Me.frameFolder.TabIndex = 10
        Me.frameFolder.TabStop = False
        Me.frameFolder.Text = "Output folder"
        '
        'txtFolder
        '
        Me.txtFolder.AcceptsReturn = True
        Me.txtFolder.BackColor = System.Drawing.SystemColors.Window
        Me.txtFolder.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFolder.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFolder.Location = New System.Drawing.Point(34, 79)
        Me.txtFolder.MaxLength = 0
        Me.txtFolder.Name = "txtFolder"
        Me.txtFolder.ReadOnly = True
        Me.txtFolder.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFolder.Size = New System.Drawing.Size(390, 23)
        Me.txtFolder.TabIndex = 17
        '
        'cmdSelectFolder
        '
        Me.cmdSelectFolder.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelectFolder.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelectFolder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelectFolder.Location = New System.Drawing.Point(193, 50)
        Me.cmdSelectFolder.Name = "cmdSelectFolder"
        Me.cmdSelectFolder.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelectFolder.Size = New System.Drawing.Size(36, 24)
        Me.cmdSelectFolder.TabIndex = 2
        Me.cmdSelectFolder.Text = "..."
        Me.cmdSelectFolder.UseVisualStyleBackColor = False
        '
        'optSelectFolder
        '
        Me.optSelectFolder.BackColor = System.Drawing.SystemColors.Control
        Me.optSelectFolder.Cursor = System.Windows.Forms.Cursors.Default
        Me.optSelectFolder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optSelectFolder.Location = New System.Drawing.Point(11, 50)
        Me.optSelectFolder.Name = "optSelectFolder"
        Me.optSelectFolder.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optSelectFolder.Size = New System.Drawing.Size(20, 24)
        Me.optSelectFolder.TabIndex = 1
        Me.optSelectFolder.TabStop = True
        Me.optSelectFolder.UseVisualStyleBackColor = False
        '
        'optInputFolder
        '
        Me.optInputFolder.BackColor = System.Drawing.SystemColors.Control
        Me.optInputFolder.Cursor = System.Windows.Forms.Cursors.Default
        Me.optInputFolder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optInputFolder.Location = New System.Drawing.Point(11, 23)
        Me.optInputFolder.Name = "optInputFolder"
        Me.optInputFolder.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optInputFolder.Size = New System.Drawing.Size(19, 26)
        Me.optInputFolder.TabIndex = 0
        Me.optInputFolder.TabStop = True
        Me.optInputFolder.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(37, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(168, 21)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Use specified folder"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(36, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(169, 20)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Same as input folder"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(44, 13)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(240, 20)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "Merge output into a single file"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(44, 71)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(285, 21)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "One output file for each input file"
        '
        'frmMultiOutOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(442, 387)
        Me.Controls.Add(Me.txtFile)
        Me.Controls.Add(Me.cmdSelectFile)
        Me.Controls.Add(Me.optSingleFile)
        Me.Controls.Add(Me.optMultipleFiles)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.frameFile)
        Me.Controls.Add(Me.frameFolder)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMultiOutOptions"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Output Options"
        Me.frameFile.ResumeLayout(False)
        Me.frameFile.PerformLayout()
        Me.frameFolder.ResumeLayout(False)
        Me.frameFolder.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
