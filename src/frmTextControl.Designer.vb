<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTextControl
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        MdiParent = mdiEvbelio
        mdiEvbelio.Show()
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
    Public WithEvents lblInputStatus As System.Windows.Forms.Label
    Public WithEvents lblInputCursor As System.Windows.Forms.Label
    Public WithEvents richTextInput As System.Windows.Forms.RichTextBox
    Public WithEvents _tabFiles_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents lblScriptStatus As System.Windows.Forms.Label
    Public WithEvents lblScriptCursor As System.Windows.Forms.Label
    Public WithEvents richTextScript As System.Windows.Forms.RichTextBox
    Public WithEvents _tabFiles_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents lblOutputStatus As System.Windows.Forms.Label
    Public WithEvents lblOutputCursor As System.Windows.Forms.Label
    Public WithEvents richTextOutput As System.Windows.Forms.RichTextBox
    Public WithEvents _tabFiles_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents tabFiles As System.Windows.Forms.TabControl
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTextControl))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tabFiles = New System.Windows.Forms.TabControl
        Me._tabFiles_TabPage0 = New System.Windows.Forms.TabPage
        Me.lblInputStatus = New System.Windows.Forms.Label
        Me.lblInputCursor = New System.Windows.Forms.Label
        Me.richTextInput = New System.Windows.Forms.RichTextBox
        Me._tabFiles_TabPage1 = New System.Windows.Forms.TabPage
        Me.lblScriptStatus = New System.Windows.Forms.Label
        Me.lblScriptCursor = New System.Windows.Forms.Label
        Me.richTextScript = New System.Windows.Forms.RichTextBox
        Me._tabFiles_TabPage2 = New System.Windows.Forms.TabPage
        Me.lblOutputStatus = New System.Windows.Forms.Label
        Me.lblOutputCursor = New System.Windows.Forms.Label
        Me.richTextOutput = New System.Windows.Forms.RichTextBox
        Me.tabFiles.SuspendLayout()
        Me._tabFiles_TabPage0.SuspendLayout()
        Me._tabFiles_TabPage1.SuspendLayout()
        Me._tabFiles_TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabFiles
        '
        Me.tabFiles.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tabFiles.Controls.Add(Me._tabFiles_TabPage0)
        Me.tabFiles.Controls.Add(Me._tabFiles_TabPage1)
        Me.tabFiles.Controls.Add(Me._tabFiles_TabPage2)
        Me.tabFiles.ItemSize = New System.Drawing.Size(42, 18)
        Me.tabFiles.Location = New System.Drawing.Point(96, 64)
        Me.tabFiles.Name = "tabFiles"
        Me.tabFiles.SelectedIndex = 1
        Me.tabFiles.Size = New System.Drawing.Size(203, 217)
        Me.tabFiles.TabIndex = 0
        Me.tabFiles.TabStop = False
        '
        '_tabFiles_TabPage0
        '
        Me._tabFiles_TabPage0.Controls.Add(Me.lblInputStatus)
        Me._tabFiles_TabPage0.Controls.Add(Me.lblInputCursor)
        Me._tabFiles_TabPage0.Controls.Add(Me.richTextInput)
        Me._tabFiles_TabPage0.Location = New System.Drawing.Point(4, 22)
        Me._tabFiles_TabPage0.Name = "_tabFiles_TabPage0"
        Me._tabFiles_TabPage0.Size = New System.Drawing.Size(195, 191)
        Me._tabFiles_TabPage0.TabIndex = 0
        Me._tabFiles_TabPage0.Text = "Tab 0"
        '
        'lblInputStatus
        '
        Me.lblInputStatus.BackColor = System.Drawing.SystemColors.Control
        Me.lblInputStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInputStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInputStatus.Location = New System.Drawing.Point(8, 160)
        Me.lblInputStatus.Name = "lblInputStatus"
        Me.lblInputStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInputStatus.Size = New System.Drawing.Size(81, 33)
        Me.lblInputStatus.TabIndex = 4
        Me.lblInputStatus.Text = "Label1"
        '
        'lblInputCursor
        '
        Me.lblInputCursor.BackColor = System.Drawing.SystemColors.Control
        Me.lblInputCursor.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInputCursor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInputCursor.Location = New System.Drawing.Point(128, 168)
        Me.lblInputCursor.Name = "lblInputCursor"
        Me.lblInputCursor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInputCursor.Size = New System.Drawing.Size(57, 33)
        Me.lblInputCursor.TabIndex = 9
        Me.lblInputCursor.Text = "Label1"
        '
        'richTextInput
        '
        Me.richTextInput.Location = New System.Drawing.Point(8, 32)
        Me.richTextInput.Name = "richTextInput"
        Me.richTextInput.Size = New System.Drawing.Size(105, 97)
        Me.richTextInput.TabIndex = 1
        Me.richTextInput.TabStop = False
        Me.richTextInput.Text = "RichTextBox1"
        '
        '_tabFiles_TabPage1
        '
        Me._tabFiles_TabPage1.Controls.Add(Me.lblScriptStatus)
        Me._tabFiles_TabPage1.Controls.Add(Me.lblScriptCursor)
        Me._tabFiles_TabPage1.Controls.Add(Me.richTextScript)
        Me._tabFiles_TabPage1.Location = New System.Drawing.Point(4, 22)
        Me._tabFiles_TabPage1.Name = "_tabFiles_TabPage1"
        Me._tabFiles_TabPage1.Size = New System.Drawing.Size(195, 191)
        Me._tabFiles_TabPage1.TabIndex = 1
        Me._tabFiles_TabPage1.Text = "Tab 1"
        '
        'lblScriptStatus
        '
        Me.lblScriptStatus.BackColor = System.Drawing.SystemColors.Control
        Me.lblScriptStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScriptStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblScriptStatus.Location = New System.Drawing.Point(16, 176)
        Me.lblScriptStatus.Name = "lblScriptStatus"
        Me.lblScriptStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblScriptStatus.Size = New System.Drawing.Size(81, 25)
        Me.lblScriptStatus.TabIndex = 5
        Me.lblScriptStatus.Text = "Label1"
        '
        'lblScriptCursor
        '
        Me.lblScriptCursor.BackColor = System.Drawing.SystemColors.Control
        Me.lblScriptCursor.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScriptCursor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblScriptCursor.Location = New System.Drawing.Point(120, 176)
        Me.lblScriptCursor.Name = "lblScriptCursor"
        Me.lblScriptCursor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblScriptCursor.Size = New System.Drawing.Size(57, 17)
        Me.lblScriptCursor.TabIndex = 8
        Me.lblScriptCursor.Text = "Label1"
        '
        'richTextScript
        '
        Me.richTextScript.Location = New System.Drawing.Point(24, 32)
        Me.richTextScript.Name = "richTextScript"
        Me.richTextScript.Size = New System.Drawing.Size(121, 129)
        Me.richTextScript.TabIndex = 2
        Me.richTextScript.TabStop = False
        Me.richTextScript.Text = "RichTextBox2"
        '
        '_tabFiles_TabPage2
        '
        Me._tabFiles_TabPage2.Controls.Add(Me.lblOutputStatus)
        Me._tabFiles_TabPage2.Controls.Add(Me.lblOutputCursor)
        Me._tabFiles_TabPage2.Controls.Add(Me.richTextOutput)
        Me._tabFiles_TabPage2.Location = New System.Drawing.Point(4, 22)
        Me._tabFiles_TabPage2.Name = "_tabFiles_TabPage2"
        Me._tabFiles_TabPage2.Size = New System.Drawing.Size(195, 191)
        Me._tabFiles_TabPage2.TabIndex = 2
        Me._tabFiles_TabPage2.Text = "Tab 2"
        '
        'lblOutputStatus
        '
        Me.lblOutputStatus.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutputStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOutputStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOutputStatus.Location = New System.Drawing.Point(16, 176)
        Me.lblOutputStatus.Name = "lblOutputStatus"
        Me.lblOutputStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOutputStatus.Size = New System.Drawing.Size(57, 25)
        Me.lblOutputStatus.TabIndex = 6
        Me.lblOutputStatus.Text = "Label1"
        '
        'lblOutputCursor
        '
        Me.lblOutputCursor.BackColor = System.Drawing.SystemColors.Control
        Me.lblOutputCursor.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOutputCursor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOutputCursor.Location = New System.Drawing.Point(136, 168)
        Me.lblOutputCursor.Name = "lblOutputCursor"
        Me.lblOutputCursor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOutputCursor.Size = New System.Drawing.Size(25, 33)
        Me.lblOutputCursor.TabIndex = 7
        Me.lblOutputCursor.Text = "Label1"
        '
        'richTextOutput
        '
        Me.richTextOutput.Location = New System.Drawing.Point(24, 48)
        Me.richTextOutput.Name = "richTextOutput"
        Me.richTextOutput.Size = New System.Drawing.Size(137, 105)
        Me.richTextOutput.TabIndex = 3
        Me.richTextOutput.TabStop = False
        Me.richTextOutput.Text = "RichTextBox3"
        '
        'frmTextControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(0, 0)
        Me.ControlBox = False
        Me.Controls.Add(Me.tabFiles)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(2000, 2000)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTextControl"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.tabFiles.ResumeLayout(False)
        Me._tabFiles_TabPage0.ResumeLayout(False)
        Me._tabFiles_TabPage1.ResumeLayout(False)
        Me._tabFiles_TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
