<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLicense
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Public WithEvents cmdNotAgree As System.Windows.Forms.Button
    Public WithEvents cmdAgree As System.Windows.Forms.Button
    Public WithEvents richTextLicense As System.Windows.Forms.RichTextBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLicense))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdNotAgree = New System.Windows.Forms.Button
        Me.cmdAgree = New System.Windows.Forms.Button
        Me.richTextLicense = New System.Windows.Forms.RichTextBox
        Me.SuspendLayout()
        '
        'cmdNotAgree
        '
        Me.cmdNotAgree.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNotAgree.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNotAgree.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNotAgree.Location = New System.Drawing.Point(24, 304)
        Me.cmdNotAgree.Name = "cmdNotAgree"
        Me.cmdNotAgree.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNotAgree.Size = New System.Drawing.Size(73, 33)
        Me.cmdNotAgree.TabIndex = 2
        Me.cmdNotAgree.Text = "Do Not Accept"
        Me.cmdNotAgree.UseVisualStyleBackColor = False
        '
        'cmdAgree
        '
        Me.cmdAgree.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAgree.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAgree.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAgree.Location = New System.Drawing.Point(376, 304)
        Me.cmdAgree.Name = "cmdAgree"
        Me.cmdAgree.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAgree.Size = New System.Drawing.Size(89, 33)
        Me.cmdAgree.TabIndex = 1
        Me.cmdAgree.Text = "Accept"
        Me.cmdAgree.UseVisualStyleBackColor = False
        '
        'richTextLicense
        '
        Me.richTextLicense.BackColor = System.Drawing.SystemColors.Control
        Me.richTextLicense.Location = New System.Drawing.Point(8, 16)
        Me.richTextLicense.Name = "richTextLicense"
        Me.richTextLicense.ReadOnly = True
        Me.richTextLicense.Size = New System.Drawing.Size(489, 281)
        Me.richTextLicense.TabIndex = 0
        Me.richTextLicense.Text = ""
        '
        'frmLicense
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(505, 357)
        Me.Controls.Add(Me.cmdNotAgree)
        Me.Controls.Add(Me.cmdAgree)
        Me.Controls.Add(Me.richTextLicense)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLicense"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "License Agreement"
        Me.ResumeLayout(False)

    End Sub
End Class
