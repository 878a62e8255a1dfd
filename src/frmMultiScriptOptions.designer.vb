<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMultiScriptOptions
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
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdOk As System.Windows.Forms.Button
	Public WithEvents optScriptFilename As System.Windows.Forms.RadioButton
	Public WithEvents optUseSuffix As System.Windows.Forms.RadioButton
	Public WithEvents optUsePrefix As System.Windows.Forms.RadioButton
	Public WithEvents txtSuffix As System.Windows.Forms.TextBox
	Public WithEvents txtPrefix As System.Windows.Forms.TextBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents txtFolder As System.Windows.Forms.TextBox
	Public WithEvents cmdSelectFolder As System.Windows.Forms.Button
	Public WithEvents optSelectFolder As System.Windows.Forms.RadioButton
	Public WithEvents optScriptFolder As System.Windows.Forms.RadioButton
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMultiScriptOptions))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.cmdOk = New System.Windows.Forms.Button
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.optScriptFilename = New System.Windows.Forms.RadioButton
		Me.optUseSuffix = New System.Windows.Forms.RadioButton
		Me.optUsePrefix = New System.Windows.Forms.RadioButton
		Me.txtSuffix = New System.Windows.Forms.TextBox
		Me.txtPrefix = New System.Windows.Forms.TextBox
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.txtFolder = New System.Windows.Forms.TextBox
		Me.cmdSelectFolder = New System.Windows.Forms.Button
		Me.optSelectFolder = New System.Windows.Forms.RadioButton
		Me.optScriptFolder = New System.Windows.Forms.RadioButton
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Frame2.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.SuspendLayout()
		'
		'cmdCancel
		'
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancel.Location = New System.Drawing.Point(310, 264)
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
		Me.cmdOk.Location = New System.Drawing.Point(375, 264)
		Me.cmdOk.Name = "cmdOk"
		Me.cmdOk.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOk.Size = New System.Drawing.Size(58, 27)
		Me.cmdOk.TabIndex = 9
		Me.cmdOk.Text = "OK"
		Me.cmdOk.UseVisualStyleBackColor = False
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.optScriptFilename)
		Me.Frame2.Controls.Add(Me.optUseSuffix)
		Me.Frame2.Controls.Add(Me.optUsePrefix)
		Me.Frame2.Controls.Add(Me.txtSuffix)
		Me.Frame2.Controls.Add(Me.txtPrefix)
		Me.Frame2.Controls.Add(Me.Label4)
		Me.Frame2.Controls.Add(Me.Label2)
		Me.Frame2.Controls.Add(Me.Label1)
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(5, 124)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(429, 134)
		Me.Frame2.TabIndex = 12
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Output file name"
		'
		'optScriptFilename
		'
		Me.optScriptFilename.BackColor = System.Drawing.SystemColors.Control
		Me.optScriptFilename.Cursor = System.Windows.Forms.Cursors.Default
		Me.optScriptFilename.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optScriptFilename.Location = New System.Drawing.Point(12, 22)
		Me.optScriptFilename.Name = "optScriptFilename"
		Me.optScriptFilename.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optScriptFilename.Size = New System.Drawing.Size(25, 30)
		Me.optScriptFilename.TabIndex = 3
		Me.optScriptFilename.TabStop = True
		Me.optScriptFilename.UseVisualStyleBackColor = False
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
		Me.txtSuffix.Location = New System.Drawing.Point(268, 53)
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
		Me.txtPrefix.Location = New System.Drawing.Point(268, 84)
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
		Me.Label4.Text = "Same as script file name"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(36, 56)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(238, 19)
		Me.Label2.TabIndex = 14
		Me.Label2.Text = "Add suffix to script file name"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(36, 88)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(238, 19)
		Me.Label1.TabIndex = 13
		Me.Label1.Text = "Add prefix to script file name"
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.txtFolder)
		Me.Frame1.Controls.Add(Me.cmdSelectFolder)
		Me.Frame1.Controls.Add(Me.optSelectFolder)
		Me.Frame1.Controls.Add(Me.optScriptFolder)
		Me.Frame1.Controls.Add(Me.Label5)
		Me.Frame1.Controls.Add(Me.Label3)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(4, 6)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(430, 112)
		Me.Frame1.TabIndex = 10
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Output folder"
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
		Me.cmdSelectFolder.Location = New System.Drawing.Point(195, 50)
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
		'optScriptFolder
		'
		Me.optScriptFolder.BackColor = System.Drawing.SystemColors.Control
		Me.optScriptFolder.Cursor = System.Windows.Forms.Cursors.Default
		Me.optScriptFolder.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optScriptFolder.Location = New System.Drawing.Point(11, 23)
		Me.optScriptFolder.Name = "optScriptFolder"
		Me.optScriptFolder.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optScriptFolder.Size = New System.Drawing.Size(19, 26)
		Me.optScriptFolder.TabIndex = 0
		Me.optScriptFolder.TabStop = True
		Me.optScriptFolder.UseVisualStyleBackColor = False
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
		Me.Label3.Size = New System.Drawing.Size(185, 20)
		Me.Label3.TabIndex = 11
		Me.Label3.Text = "Same as script folder"
		'
		'frmMultiScriptOptions
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(440, 296)
		Me.Controls.Add(Me.cmdCancel)
		Me.Controls.Add(Me.cmdOk)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.Frame1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmMultiScriptOptions"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Output Options"
		Me.Frame2.ResumeLayout(False)
		Me.Frame2.PerformLayout()
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
