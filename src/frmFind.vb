' Provides a search dialog that passes its work to FindText, acting on the RichTextBox the caller
' assigns to richText. richText must be set before the user presses Search or Escape, because both
' paths use it. Closing the dialog by any route hides the form and returns focus to that editor.
Option Strict Off
Option Explicit On
Friend Class frmFind
    Inherits System.Windows.Forms.Form
	
	Public richText As RichTextBox

    Private Sub cmdSearch_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSearch.Click
        Me.Close()
        ' Close runs first, so FormClosing has already hidden the dialog and focused richText when
        ' the search starts.
        FindText(richText)
    End Sub
	
	Private Sub frmFind_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		txtSearch.Focus()
	End Sub
	
	''' <summary>
	''' Escape (27) closes the form and returns focus to richText. Other keys pass through unchanged.
	''' </summary>
	Private Sub frmFind_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        Dim KeyAscii As Integer = AscW(eventArgs.KeyChar)
		
			If KeyAscii = 27 Then
            Me.Close()
				richText.Focus()
			End If
			' KeyAscii is left as typed, so the character is written back unchanged; only a NUL
			' character marks the event handled.
			eventArgs.KeyChar = ChrW(KeyAscii)
			If KeyAscii = 0 Then
				eventArgs.Handled = True
			End If
	End Sub
	
	Private Sub frmFind_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		optDown.Checked = True
	End Sub
	
	Private Sub frmFind_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Hide()
		richText.Focus()
        ' The close is allowed to go ahead after the form is hidden.
        eventArgs.Cancel = False
    End Sub
	
	Private Sub txtSearch_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        Dim KeyAscii As Integer = AscW(eventArgs.KeyChar)
		
			If KeyAscii = 27 Then
            Me.Close()
				richText.Focus()
			End If
			eventArgs.KeyChar = ChrW(KeyAscii)
			If KeyAscii = 0 Then
				eventArgs.Handled = True
			End If
	End Sub
End Class
