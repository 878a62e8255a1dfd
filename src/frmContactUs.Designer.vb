Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmContactUs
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
	Public WithEvents lblContact As System.Windows.Forms.Label
	Public WithEvents cmdClose As System.Windows.Forms.Button
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.lblContact = New System.Windows.Forms.Label
		Me.cmdClose = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'lblContact
		'
		Me.lblContact.Font = New System.Drawing.Font("Consolas", 9.75!)
		Me.lblContact.Location = New System.Drawing.Point(12, 12)
		Me.lblContact.Name = "lblContact"
		Me.lblContact.Size = New System.Drawing.Size(336, 100)
		Me.lblContact.Text = "Thank you for trying EvbeLio." & vbCrLf & vbCrLf & "To buy a license or for any question, please contact Mivotec Technologies:" & vbCrLf & "http://www.mivotectech.com"
		'
		'cmdClose
		'
		Me.cmdClose.Location = New System.Drawing.Point(273, 120)
		Me.cmdClose.Name = "cmdClose"
		Me.cmdClose.Size = New System.Drawing.Size(75, 25)
		Me.cmdClose.Text = "Close"
		'
		'frmContactUs
		'
		Me.AcceptButton = Me.cmdClose
		Me.ClientSize = New System.Drawing.Size(360, 157)
		Me.Controls.Add(Me.lblContact)
		Me.Controls.Add(Me.cmdClose)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Contact Mivotec Technologies"
		Me.Name = "frmContactUs"
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
