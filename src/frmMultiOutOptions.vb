''' <summary>
''' A dialog for choosing where output is written: one named file, or one file per input with a
''' chosen folder and naming rule. On Load it reads the shared settings on frmMultiple into its
''' radio buttons and text boxes. On OK it checks them and writes them back as string codes:
''' "SINGLE" or "MULTIPLE", "SAME_AS_INPUT" or a folder path, and "SAME_AS_INPUT", "SUFFIX" or
''' "PREFIX" with the matching text. The radio handlers and Load share three helpers,
''' setInputFileOption, setFolderControl and setPrefixSuffix, which are called in that order so that
''' enabled states follow any option setInputFileOption changes.
''' </summary>
Friend Class frmMultiOutOptions
    Inherits System.Windows.Forms.Form

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOk.Click
        ' In single-file mode only the file name is checked, and a name of blanks counts as empty;
        ' on any failed check the form stays open and nothing on frmMultiple is changed.
        If optSingleFile.Checked = True Then
            If Len(Trim(txtFile.Text)) = 0 Then
                MsgBox("Output file not specified")
                Exit Sub
            Else
                frmMultiple.outFileSingleMultiple = "SINGLE"
                frmMultiple.outFileSingleName = Trim(txtFile.Text)
                Me.Close()
            End If
        Else
            ' Each text box is checked only when its option is selected, so leftover text in an
            ' unselected box is ignored; VB "And" evaluates both sides, which is harmless here.
            If optSelectFolder.Checked = True And Len(Trim(txtFolder.Text)) = 0 Then
                MsgBox("Folder not specified")
                Exit Sub
            End If
            If optUsePrefix.Checked = True And Len(Trim(txtPrefix.Text)) = 0 Then
                MsgBox("Prefix not specified")
                Exit Sub
            End If
            If optUseSuffix.Checked = True And Len(Trim(txtSuffix.Text)) = 0 Then
                MsgBox("Suffix not specified")
                Exit Sub
            End If

            'everything OK so update values in multiple in form
            frmMultiple.outFileSingleMultiple = "MULTIPLE"
            ' The folder, prefix and suffix are stored untrimmed, unlike the single file name,
            ' which is trimmed.
            If optInputFolder.Checked = True Then
                frmMultiple.outFolder = "SAME_AS_INPUT"
            Else
                frmMultiple.outFolder = txtFolder.Text
            End If
            If optInputFilename.Checked = True Then
                frmMultiple.outFilenameType = "SAME_AS_INPUT"
            Else
                ' If neither suffix nor prefix is checked, outFilenameType keeps its previous
                ' value; choosing one option leaves the other's stored text as it was.
                If optUseSuffix.Checked = True Then
                    frmMultiple.outFilenameType = "SUFFIX"
                    frmMultiple.suffix = txtSuffix.Text
                ElseIf optUsePrefix.Checked = True Then
                    frmMultiple.outFilenameType = "PREFIX"
                    frmMultiple.prefix = txtPrefix.Text
                End If
            End If

            ' The form closes only after every field has been written, so frmMultiple never holds
            ' part of an update.
            Me.Close()
        End If
    End Sub

    Private Sub cmdSelectFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSelectFile.Click
        ' Any error in the dialog code jumps to the handler below rather than escaping the click
        ' event.
        On Error GoTo err_cancelled
        'get file name for output
        mdiEvbelio.commdlgOpen.FileName = ""
        mdiEvbelio.commdlgOpen.Filter = "EvbeLio Output File| *.*"
        ' Whatever FileName holds after the dialog replaces txtFile's text; it was cleared
        ' beforehand so no earlier choice carries over.
        mdiEvbelio.commdlgOpen.ShowDialog()
        txtFile.Text = mdiEvbelio.commdlgOpen.FileName
        Exit Sub

err_cancelled:
        ' Error 32755 exits quietly; any other error shows a generic message.
        If Err.Number = 32755 Then Exit Sub

        MsgBox("Action failed")
    End Sub

    Private Sub cmdSelectFolder_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSelectFolder.Click
        ' The Shell object is late-bound; BrowseForFolder gives Nothing when no folder is chosen,
        ' and txtFolder is then left unchanged.
        Dim shlApp As Object = CreateObject("Shell.Application")
        shlFolder = shlApp.BrowseForFolder(Me.Handle.ToInt32, "Select a Directory", BIF_RETURNONLYFSDIRS)
        If shlFolder Is Nothing Then Exit Sub
        txtFolder.Text = shlFolder.Self.Path
    End Sub

    Private Sub frmMultiOutOptions_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Any value other than "SINGLE", including an unset one, opens the form in multiple-file
        ' mode.
        If frmMultiple.outFileSingleMultiple = "SINGLE" Then
            optSingleFile.Checked = True
            optMultipleFiles.Checked = False
            cmdSelectFile.Enabled = True
            txtFile.Enabled = True
            'disable multiple controls
            EnableFrame(frameFolder, False)
            EnableFrame(frameFile, False)
        Else
            optSingleFile.Checked = False
            optMultipleFiles.Checked = True
            cmdSelectFile.Enabled = False
            txtFile.Enabled = False
            EnableFrame(frameFolder, True)
            EnableFrame(frameFile, True)
        End If

        'initialise folder
        If frmMultiple.outFolder = "SAME_AS_INPUT" Then
            ' Any outFolder value other than "SAME_AS_INPUT" is shown as a folder path.
            optInputFolder.Checked = True
            txtFolder.Text = ""
        Else
            optSelectFolder.Checked = True
            txtFolder.Text = frmMultiple.outFolder
        End If

        'initialise filename
        If frmMultiple.outFilenameType = "SAME_AS_INPUT" Then
            ' If outFilenameType matches none of the three codes, no filename option is set here.
            optInputFilename.Checked = True
        ElseIf frmMultiple.outFilenameType = "SUFFIX" Then
            optUseSuffix.Checked = True
            txtSuffix.Text = frmMultiple.suffix
        ElseIf frmMultiple.outFilenameType = "PREFIX" Then
            optUsePrefix.Checked = True
            txtPrefix.Text = frmMultiple.prefix
        End If
        ' setInputFileOption must run first because it can move the selection from input filename
        ' to suffix. For example, with both settings "SAME_AS_INPUT", suffix becomes checked and
        ' input filename is disabled, and setPrefixSuffix then enables txtSuffix, which OK will
        ' require to be filled.
        setInputFileOption()
        setFolderControl()
        setPrefixSuffix()
    End Sub

    Private Sub optInputFilename_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optInputFilename.CheckedChanged
        ' Unchecking a partner button also raises CheckedChanged, so work is done only for the
        ' button that became checked.
        If eventSender.Checked = True Then
            setPrefixSuffix()
        End If
    End Sub

    Private Sub optInputFolder_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optInputFolder.CheckedChanged
        ' Switching the folder option can change which filename options are allowed, so all three
        ' helpers rerun.
        If eventSender.Checked = True Then
            setInputFileOption()
            setFolderControl()
            setPrefixSuffix()
        End If
    End Sub

    Private Sub setInputFileOption()
        'if use input folder set options for file
        If optInputFolder.Checked = True Then
            ' Output to the input folder cannot also keep the input filename; suffix is selected
            ' in its place, and the option stays disabled until a folder is chosen.
            If optInputFilename.Checked = True Then optUseSuffix.Checked = True
            optInputFilename.Enabled = False
        Else
            optInputFilename.Enabled = True
        End If
    End Sub

    Private Sub optMultipleFiles_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optMultipleFiles.CheckedChanged
        If eventSender.Checked = True Then
            cmdSelectFile.Enabled = False
            txtFile.Enabled = False
            'enable multiple file
            EnableFrame(frameFolder, True)
            EnableFrame(frameFile, True)
        End If
    End Sub

    Private Sub optSelectFolder_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optSelectFolder.CheckedChanged
        If eventSender.Checked = True Then
            setInputFileOption()
            setFolderControl()
            setPrefixSuffix()
        End If
    End Sub

    Private Sub setFolderControl()
        ' The folder box and browse button are usable only when a folder is to be selected.
        If optInputFolder.Checked = True Then
            cmdSelectFolder.Enabled = False
            txtFolder.Enabled = False
        Else
            cmdSelectFolder.Enabled = True
            txtFolder.Enabled = True
        End If
    End Sub

    Private Sub setPrefixSuffix()
        'if using same filename as input filename disable prefix and suffix text boxes
        If optUsePrefix.Checked = True Then
            txtPrefix.Enabled = True
        Else
            txtPrefix.Enabled = False
        End If
        If optUseSuffix.Checked = True Then
            txtSuffix.Enabled = True
        Else
            txtSuffix.Enabled = False
        End If
    End Sub

    Private Sub optSingleFile_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optSingleFile.CheckedChanged
        'if single file clicked then disable all controls for multiple file
        If eventSender.Checked = True Then
            ' Single-file mode enables the file controls and disables both frames of multiple-file
            ' settings; the multiple handler does the reverse.
            cmdSelectFile.Enabled = True
            txtFile.Enabled = True
            EnableFrame(frameFolder, False)
            EnableFrame(frameFile, False)
        End If
    End Sub

    Private Sub optUsePrefix_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optUsePrefix.CheckedChanged
        If eventSender.Checked = True Then
            setPrefixSuffix()
        End If
    End Sub

    Private Sub optUseSuffix_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optUseSuffix.CheckedChanged
        If eventSender.Checked = True Then
            setPrefixSuffix()
        End If
    End Sub

    Private Sub txtPrefix_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtPrefix.KeyPress
        Dim KeyAscii As Integer = AscW(eventArgs.KeyChar)
        ' Escape (code 27) closes the form without saving, as Cancel does; other keys pass through
        ' unchanged.
        If KeyAscii = 27 Then
            Me.Close()
        End If
        eventArgs.KeyChar = ChrW(KeyAscii)
        ' The key is swallowed only when its code is 0.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub txtSuffix_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtSuffix.KeyPress
        Dim KeyAscii As Integer = AscW(eventArgs.KeyChar)
        ' Same Escape handling as the prefix box.
        If KeyAscii = 27 Then
            Me.Close()
        End If
        eventArgs.KeyChar = ChrW(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
End Class
