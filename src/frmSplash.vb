' On load, sizes the splash form to 320 by 160 and shows the product name followed by appVersion.
Option Strict Off
Option Explicit On

Friend Class frmSplash
	Inherits System.Windows.Forms.Form
	
    Private Sub frmSplash_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Width = 320
        Me.Height = 160
        lblProduct.Text = "EvbeLio " & appVersion
    End Sub
End Class
