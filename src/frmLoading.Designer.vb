Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmLoading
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
	Public WithEvents LblStatus As System.Windows.Forms.Label
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.LblStatus = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'LblStatus
		'
		Me.LblStatus.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblStatus.Font = New System.Drawing.Font("Consolas", 9.75!)
		Me.LblStatus.Name = "LblStatus"
		Me.LblStatus.Text = "Loading ..."
		Me.LblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'frmLoading
		'
		Me.ClientSize = New System.Drawing.Size(200, 60)
		Me.ControlBox = False
		Me.Controls.Add(Me.LblStatus)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "EvbeLio"
		Me.TopMost = True
		Me.Name = "frmLoading"
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
