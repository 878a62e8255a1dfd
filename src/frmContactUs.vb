Option Strict Off
Option Explicit On
''' <summary>
''' Shown when a DEMO copy closes. Closing it sets mdiEvbelio.contactShown, so the main window's
''' close goes ahead and the program ends.
''' </summary>
Friend Class frmContactUs
	Inherits System.Windows.Forms.Form

	Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
		Me.Close()
	End Sub

	Private Sub frmContactUs_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		mdiEvbelio.contactShown = True
		mdiEvbelio.Close()
	End Sub
End Class
