''' <summary>
''' A search-and-replace dialog for the RichTextBox in richText, which must be assigned before the
''' dialog is used. Loading sets the defaults: search downward, replace one match, case-sensitive.
''' The Replace button closes the dialog and then calls ReplaceText with that editor. Pressing
''' Escape in either text box closes it without replacing. Closing always hides the form and gives
''' focus back to the editor.
''' </summary>
Friend Class frmReplace
	Inherits System.Windows.Forms.Form
	Public richText As RichTextBox
	
	
	Private Sub cmdReplace_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdReplace.Click
		' The form closes first, so the dialog is hidden and the editor has focus before
		' ReplaceText runs.
		Me.Close()
		ReplaceText(richText)
	End Sub
	
	Private Sub frmReplace_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		' Each activation puts the caret in the search box, ready for typing.
		Me.txtSearch.Focus()
	End Sub
	
	Private Sub frmReplace_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Me.optDown.Checked = True
		Me.optOne.Checked = True
		Me.chkCaseSensitive.CheckState = System.Windows.Forms.CheckState.Checked
	End Sub
	
	Private Sub frmReplace_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
		Me.Hide()
		richText.Focus()
		eventArgs.Cancel = False
	End Sub
	
	Private Sub txtReplace_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtReplace.KeyPress
		Dim KeyAscii As Integer = AscW(eventArgs.KeyChar)
		
		' 27 is Escape, which closes the dialog and returns focus to the editor without replacing
		' anything.
		If KeyAscii = 27 Then
			Me.Close()
			Me.richText.Focus()
		End If
		' The key code is written back unchanged, and only a zero code marks the key as handled.
		eventArgs.KeyChar = ChrW(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub txtSearch_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
		Dim KeyAscii As Integer = AscW(eventArgs.KeyChar)
		If KeyAscii = 27 Then
			Me.Close()
			Me.richText.Focus()
		End If
		eventArgs.KeyChar = ChrW(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
End Class
