Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmMultiView
#Region "Windows Form Designer generated code"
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
	Public WithEvents richTextView As System.Windows.Forms.RichTextBox
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.richTextView = New System.Windows.Forms.RichTextBox
		Me.SuspendLayout()
		'
		'richTextView
		'
		Me.richTextView.Dock = System.Windows.Forms.DockStyle.Fill
		Me.richTextView.Font = New System.Drawing.Font("Consolas", 9.75!)
		Me.richTextView.Name = "richTextView"
		Me.richTextView.ReadOnly = True
		Me.richTextView.WordWrap = False
		'
		'frmMultiView
		'
		Me.ClientSize = New System.Drawing.Size(600, 400)
		Me.Controls.Add(Me.richTextView)
		Me.MinimizeBox = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Name = "frmMultiView"
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
