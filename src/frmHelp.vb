' Shows an HTML help page from the application folder in a browser control stretched to fill the
' form's client area. On load it checks that the file exists and navigates to it, or else shows a
' message.
Option Strict Off
Option Explicit On
Friend Class frmHelp
	Inherits System.Windows.Forms.Form
	
	Private Sub AlignBrowser()
        helpBrowser.Left = 0
		helpBrowser.Top = 0
        helpBrowser.Width = Me.ClientRectangle.Width
		helpBrowser.Height = Me.ClientRectangle.Height
	End Sub
	
	Private Sub frmHelp_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        AlignBrowser()
        If Dir(My.Application.Info.DirectoryPath + "\EvbeLio-Help.htm") <> "" Then
            helpBrowser.Navigate(New System.Uri("about:blank"))
            helpBrowser.Navigate(New System.Uri("file://" +  My.Application.Info.DirectoryPath + "\EvbeLio-Help.htm"))
            Me.Show()
        Else
            MsgBox("Cannot locate help file")
        End If
    End Sub
	
	Private Sub frmHelp_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		' While the form is minimized, the client area has no usable size, so the browser is
		' resized only in other states.
		If Me.WindowState <> System.Windows.Forms.FormWindowState.Minimized Then
			AlignBrowser()
		End If
	End Sub
End Class
