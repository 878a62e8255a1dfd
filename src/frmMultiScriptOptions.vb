' Edits the output settings held on frmMultiScript: where output goes (the script's own folder,
' marked by the text "SAME_AS_SCRIPT", or a chosen folder) and how output files are named (same as
' the script, with a prefix, or with a suffix). Load copies the current values into the radio
' buttons and text boxes, then runs the three enabling helpers so the controls match those
' choices. Each option's CheckedChanged handler reruns the helpers it affects. OK checks the
' inputs, writes the values back and closes; Cancel closes without writing anything.
Option Strict Off
Option Explicit On

Friend Class frmMultiScriptOptions
	Inherits System.Windows.Forms.Form
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		
		Me.Close()
		
	End Sub
	
	Private Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOk.Click
		
		' Verify options
		
		If optSelectFolder.Checked And Len(Trim(txtFolder.Text)) = 0 Then
			
			MsgBox("Folder not specified")
			Exit Sub
			
		End If
		
		
		If optUsePrefix.Checked And Len(Trim(txtPrefix.Text)) = 0 Then
			
			MsgBox("Prefix not specified")
			Exit Sub
			
		End If
		
		
		If optUseSuffix.Checked And Len(Trim(txtSuffix.Text)) = 0 Then
			
			MsgBox("Suffix not specified")
			Exit Sub
			
		End If
		
		' Set up path
		
		If optScriptFolder.Checked Then
			' The Load handler tests for this same marker text, so the two must stay identical.
			frmMultiScript.outFolder = "SAME_AS_SCRIPT"
		Else
			frmMultiScript.outFolder = txtFolder.Text
		End If
		
		' Set up filename
		
		If optScriptFilename.Checked Then
			' If no filename option is checked, outFilenameType keeps its old value. Only the
			' chosen prefix or suffix is stored; the other keeps its previous value.
			frmMultiScript.outFilenameType = "SAME_AS_SCRIPT"
		ElseIf optUseSuffix.Checked Then 
			frmMultiScript.outFilenameType = "SUFFIX"
			frmMultiScript.suffix = txtSuffix.Text
		ElseIf optUsePrefix.Checked Then 
			frmMultiScript.outFilenameType = "PREFIX"
			frmMultiScript.prefix = txtPrefix.Text
		End If
		
		Me.Close()
		
	End Sub
	
	
	Private Sub cmdSelectFolder_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSelectFolder.Click
		
		Dim shlApp As Object
		
		' Late-bound Shell COM object, which relies on Option Strict Off.
		shlApp = CreateObject("Shell.Application")
		
		shlFolder = shlApp.BrowseForFolder( _
		Me.Handle.ToInt32, "Select a Directory", BIF_RETURNONLYFSDIRS)
		
		' BrowseForFolder returns Nothing when the user cancels, so the typed folder is left as it
		' was.
		If Not shlFolder Is Nothing Then
			txtFolder.Text = shlFolder.Self.Path
		End If
		
		
	End Sub
	
	Private Sub frmMultiScriptOptions_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' Show existing options
		
		If frmMultiScript.outFolder = "SAME_AS_SCRIPT" Then
			optScriptFolder.Checked = True
			txtFolder.Text = ""
		Else
			optSelectFolder.Checked = True
			txtFolder.Text = frmMultiScript.outFolder
		End If
		
		' A value matching none of the three types leaves every filename option as set in the
		' designer.
		If frmMultiScript.outFilenameType = "SAME_AS_SCRIPT" Then
			optScriptFilename.Checked = True
		ElseIf frmMultiScript.outFilenameType = "SUFFIX" Then
			optUseSuffix.Checked = True
			txtSuffix.Text = frmMultiScript.suffix
		ElseIf frmMultiScript.outFilenameType = "PREFIX" Then 
			optUsePrefix.Checked = True
			txtPrefix.Text = frmMultiScript.prefix
		End If
		
		' Order matters: setInputFileOption may move the check from the script filename to the
		' suffix option, and setPrefixSuffix then enables the suffix box to match.
		setInputFileOption()
		
		setFolderControl()
		
		setPrefixSuffix()
		
	End Sub
	
	Private Sub optScriptFileName_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optScriptFilename.CheckedChanged
		
		' CheckedChanged fires both for the button losing the check and the one gaining it, so
		' this runs the helper once per switch.
		If eventSender.Checked Then
			
			setPrefixSuffix()
			
		End If
		
	End Sub
	
	Private Sub optScriptFolder_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optScriptFolder.CheckedChanged
		
		If eventSender.Checked Then
			
			setInputFileOption()
			
			setFolderControl()
			
			setPrefixSuffix()
			
		End If
		
	End Sub
	
	Private Sub setInputFileOption()
		
		If optScriptFolder.Checked Then
			' The script's own folder and the script's own filename cannot be combined. In that
			' case the name choice is moved to suffix, and the same-name option is disabled.
			If optScriptFilename.Checked Then optUseSuffix.Checked = True
			optScriptFilename.Enabled = False
		Else
			optScriptFilename.Enabled = True
		End If
		
	End Sub
	
	Private Sub optSelectFolder_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optSelectFolder.CheckedChanged
		
		If eventSender.Checked Then
			
			setInputFileOption()
			
			setFolderControl()
			
			setPrefixSuffix()
			
		End If
		
	End Sub
	
	Private Sub setFolderControl()
		
		' Folder entry is only usable when a separate output folder is chosen.
		If optScriptFolder.Checked Then
			cmdSelectFolder.Enabled = False
			txtFolder.Enabled = False
		Else
			cmdSelectFolder.Enabled = True
			txtFolder.Enabled = True
		End If
		
	End Sub
	
	Private Sub setPrefixSuffix()
		
		If optUsePrefix.Checked Then
			txtPrefix.Enabled = True
		Else
			txtPrefix.Enabled = False
		End If
		
		If optUseSuffix.Checked Then
			txtSuffix.Enabled = True
		Else
			txtSuffix.Enabled = False
		End If
		
	End Sub
	
	Private Sub optUsePrefix_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optUsePrefix.CheckedChanged
		
		If eventSender.Checked Then
			
			setPrefixSuffix()
			
		End If
		
	End Sub
	
	Private Sub optUseSuffix_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optUseSuffix.CheckedChanged
		
		If eventSender.Checked Then
			
			setPrefixSuffix()
			
		End If
		
	End Sub
	
	Private Sub txtPrefix_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtPrefix.KeyPress
		' Esc (code 27) in either text box closes the dialog without saving, like Cancel.
		Dim KeyAscii As Integer = AscW(eventArgs.KeyChar)
		
		If KeyAscii = 27 Then Me.Close()
		
		eventArgs.KeyChar = ChrW(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		
	End Sub
	
	Private Sub txtSuffix_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtSuffix.KeyPress
		Dim KeyAscii As Integer = AscW(eventArgs.KeyChar)
		
		If KeyAscii = 27 Then Me.Close()
		
		eventArgs.KeyChar = ChrW(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		
	End Sub
End Class
