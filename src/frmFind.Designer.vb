<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFind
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
    Public WithEvents txtSearch As System.Windows.Forms.TextBox
    Public WithEvents optUp As System.Windows.Forms.RadioButton
    Public WithEvents optDown As System.Windows.Forms.RadioButton
    Public WithEvents chkCaseSensitive As System.Windows.Forms.CheckBox
    Public WithEvents cmdSearch As System.Windows.Forms.Button
    Public WithEvents lblsearch As System.Windows.Forms.Label
    Public WithEvents lblDirection As System.Windows.Forms.Label
    Public WithEvents lblCase As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFind))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.optUp = New System.Windows.Forms.RadioButton
        Me.optDown = New System.Windows.Forms.RadioButton
        Me.chkCaseSensitive = New System.Windows.Forms.CheckBox
        Me.cmdSearch = New System.Windows.Forms.Button
        Me.lblsearch = New System.Windows.Forms.Label
        Me.lblDirection = New System.Windows.Forms.Label
        Me.lblCase = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'txtSearch
        '
        Me.txtSearch.AcceptsReturn = True
        Me.txtSearch.BackColor = System.Drawing.SystemColors.Window
        Me.txtSearch.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSearch.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSearch.Location = New System.Drawing.Point(72, 16)
        Me.txtSearch.MaxLength = 0
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSearch.Size = New System.Drawing.Size(185, 23)
        Me.txtSearch.TabIndex = 7
        '
        'optUp
        '
        Me.optUp.BackColor = System.Drawing.SystemColors.Control
        Me.optUp.Cursor = System.Windows.Forms.Cursors.Default
        Me.optUp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optUp.Location = New System.Drawing.Point(216, 48)
        Me.optUp.Name = "optUp"
        Me.optUp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optUp.Size = New System.Drawing.Size(41, 25)
        Me.optUp.TabIndex = 4
        Me.optUp.TabStop = True
        Me.optUp.Text = "Up"
        Me.optUp.UseVisualStyleBackColor = False
        '
        'optDown
        '
        Me.optDown.BackColor = System.Drawing.SystemColors.Control
        Me.optDown.Cursor = System.Windows.Forms.Cursors.Default
        Me.optDown.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optDown.Location = New System.Drawing.Point(136, 48)
        Me.optDown.Name = "optDown"
        Me.optDown.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optDown.Size = New System.Drawing.Size(57, 25)
        Me.optDown.TabIndex = 3
        Me.optDown.TabStop = True
        Me.optDown.Text = "Down"
        Me.optDown.UseVisualStyleBackColor = False
        '
        'chkCaseSensitive
        '
        Me.chkCaseSensitive.BackColor = System.Drawing.SystemColors.Control
        Me.chkCaseSensitive.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkCaseSensitive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCaseSensitive.Location = New System.Drawing.Point(136, 83)
        Me.chkCaseSensitive.Name = "chkCaseSensitive"
        Me.chkCaseSensitive.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkCaseSensitive.Size = New System.Drawing.Size(25, 25)
        Me.chkCaseSensitive.TabIndex = 2
        Me.chkCaseSensitive.UseVisualStyleBackColor = False
        '
        'cmdSearch
        '
        Me.cmdSearch.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSearch.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSearch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSearch.Location = New System.Drawing.Point(176, 80)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSearch.Size = New System.Drawing.Size(81, 31)
        Me.cmdSearch.TabIndex = 0
        Me.cmdSearch.Text = "Search"
        Me.cmdSearch.UseVisualStyleBackColor = False
        '
        'lblsearch
        '
        Me.lblsearch.BackColor = System.Drawing.SystemColors.Control
        Me.lblsearch.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblsearch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblsearch.Location = New System.Drawing.Point(16, 16)
        Me.lblsearch.Name = "lblsearch"
        Me.lblsearch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblsearch.Size = New System.Drawing.Size(65, 25)
        Me.lblsearch.TabIndex = 6
        Me.lblsearch.Text = "Text"
        '
        'lblDirection
        '
        Me.lblDirection.BackColor = System.Drawing.SystemColors.Control
        Me.lblDirection.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDirection.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDirection.Location = New System.Drawing.Point(16, 52)
        Me.lblDirection.Name = "lblDirection"
        Me.lblDirection.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDirection.Size = New System.Drawing.Size(81, 17)
        Me.lblDirection.TabIndex = 5
        Me.lblDirection.Text = "Direction"
        '
        'lblCase
        '
        Me.lblCase.BackColor = System.Drawing.SystemColors.Control
        Me.lblCase.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCase.Location = New System.Drawing.Point(16, 87)
        Me.lblCase.Name = "lblCase"
        Me.lblCase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCase.Size = New System.Drawing.Size(113, 17)
        Me.lblCase.TabIndex = 1
        Me.lblCase.Text = "Case sensitive"
        '
        'frmFind
        '
        Me.AcceptButton = Me.cmdSearch
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(272, 125)
        Me.Controls.Add(Me.txtSearch)
        Me.Controls.Add(Me.optUp)
        Me.Controls.Add(Me.optDown)
        Me.Controls.Add(Me.chkCaseSensitive)
        Me.Controls.Add(Me.cmdSearch)
        Me.Controls.Add(Me.lblsearch)
        Me.Controls.Add(Me.lblDirection)
        Me.Controls.Add(Me.lblCase)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFind"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Search"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
