Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmError
#Region "Windows Form Designer generated code"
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
	Public WithEvents richTextError As System.Windows.Forms.RichTextBox
	Public WithEvents lblError As System.Windows.Forms.Label
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.richTextError = New System.Windows.Forms.RichTextBox
		Me.lblError = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'richTextError
		'
		Me.richTextError.Name = "richTextError"
		Me.richTextError.ReadOnly = True
		Me.richTextError.TabIndex = 0
		'
		'lblError
		'
		Me.lblError.Name = "lblError"
		Me.lblError.TabIndex = 1
		'
		'frmError
		'
		Me.ClientSize = New System.Drawing.Size(0, 0)
		Me.ControlBox = False
		Me.Controls.Add(Me.richTextError)
		Me.Controls.Add(Me.lblError)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(2000, 2000)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmError"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
