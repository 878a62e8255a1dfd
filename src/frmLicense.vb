' Shows license text in a RichTextBox, using one of two layouts that the dispType field selects.
' "First" loads license.txt above Agree and Not Agree buttons, which set the shared
' acceptedLicense flag and then close the form. "NotFirst" loads eula.txt full size with the
' buttons hidden. Escape, pressed on the form or in the text box, closes it without changing
' acceptedLicense.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class frmLicense
	Inherits System.Windows.Forms.Form
	
	Private Sub cmdAgree_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAgree.Click
        acceptedLicense = True
		Me.Close()
	End Sub
	
	Private Sub cmdNotAgree_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNotAgree.Click
        acceptedLicense = False
        Me.Close()
	End Sub
	
	Private Sub frmLicense_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
			' Closing here leaves acceptedLicense at whatever value it already held.
			If KeyAscii = 27 Then
            Me.Close()
			End If
			eventArgs.KeyChar = Chr(KeyAscii)
			If KeyAscii = 0 Then
				eventArgs.Handled = True
			End If
	End Sub
	
	''' <summary>
	''' Must be assigned before the form loads, because Load reads it. Only the exact strings
	''' "First" and "NotFirst" change the layout; any other value leaves the designer layout and
	''' loads no file.
	''' </summary>
	Public dispType As String
	Private Sub frmLicense_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		''this form loads the license agreement the first time this program is loaded on a new machine
		''the user cannot use this program until they agree to terms
        If dispType = "NotFirst" Then
            cmdAgree.Visible = False
            cmdNotAgree.Visible = False
            richTextLicense.Top = 0
            richTextLicense.Left = 0
            richTextLicense.Height = Me.ClientRectangle.Height
            richTextLicense.Width = Me.ClientRectangle.Width
            richTextLicense.Font = VB6.FontChangeName(richTextLicense.Font, "Consolas")
            richTextLicense.Font = VB6.FontChangeSize(richTextLicense.Font, 10)
            richTextLicense.LoadFile(My.Application.Info.DirectoryPath + "\eula.txt", System.Windows.Forms.RichTextBoxStreamType.PlainText)
        ElseIf dispType = "First" Then
            richTextLicense.Top = 0
            richTextLicense.Left = 0
            ' The text takes the top nine tenths of the client height. The buttons start at 91%
            ' and are 8% tall; for a client height of 500, the text is 450, the buttons' top is
            ' 455 and their height is 40, ending at 495.
            richTextLicense.Height = Me.ClientRectangle.Height * 9 / 10
            richTextLicense.Width = Me.ClientRectangle.Width
            richTextLicense.Font = VB6.FontChangeName(richTextLicense.Font, "Consolas")
            richTextLicense.Font = VB6.FontChangeSize(richTextLicense.Font, 10)
            cmdNotAgree.Top = (Me.ClientRectangle.Height * 9.1) / 10
            cmdNotAgree.Left = 20
            cmdNotAgree.Height = (Me.ClientRectangle.Height * 0.8) / 10
            cmdNotAgree.Width = 180
            cmdNotAgree.Font = VB6.FontChangeName(cmdNotAgree.Font, "Consolas")
            cmdNotAgree.Font = VB6.FontChangeSize(cmdNotAgree.Font, 10)
            cmdAgree.Top = (Me.ClientRectangle.Height * 9.1) / 10
            ' Placing Agree at width minus 200 with width 180 leaves a 20-pixel right margin,
            ' matching Not Agree's 20-pixel left margin.
            cmdAgree.Left = Me.ClientRectangle.Width - 200
            cmdAgree.Height = (Me.ClientRectangle.Height * 0.8) / 10
            cmdAgree.Width = 180
            cmdAgree.Font = VB6.FontChangeName(cmdAgree.Font, "Consolas")
            cmdAgree.Font = VB6.FontChangeSize(cmdAgree.Font, 10)
            cmdAgree.Visible = True
            cmdNotAgree.Visible = True
            richTextLicense.LoadFile(My.Application.Info.DirectoryPath + "\license.txt", System.Windows.Forms.RichTextBoxStreamType.PlainText)
        End If
    End Sub
	
	Private Sub richTextLicense_KeyPress(ByVal eventSender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles richTextLicense.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
		
			If KeyAscii = 27 Then
            Me.Close()
			End If
			e.KeyChar = Chr(KeyAscii)
			If KeyAscii = 0 Then
				e.Handled = True
			End If
	End Sub
End Class
