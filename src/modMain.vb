' Manages three text buffers shown on a tabbed form: input, script and output. Each buffer has a
' path field and a dirty flag that drive the "*" tab prefix and the save-before-discard prompts.
' Every buffer has new, open, save and save-as routines that follow the same pattern, and the open
' and save routines share one open dialog and one save dialog. RunExtract writes unsaved buffers
' to timestamped files in appdatadir and runs parse.exe through Shell32Bit, waiting for it to
' finish. It then loads the result files into the editors and deletes the files. InitMain must run
' first, because it sets appdatadir, registers fonts and checks the trial period and license
' acceptance.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility

Module modMain

    ''' <summary>
    ''' HWND_BROADCAST addresses every top-level window, so InitMain uses it to tell all running
    ''' programs that the font list changed.
    ''' </summary>
    Private Const HWND_BROADCAST As Integer = &HFFFF
    Private Const WM_FONTCHANGE As Integer = &H1D
    Private Const SMTO_ABORTIFHUNG As Integer = 2
    Private Const SMTO_NORMAL As Integer = 0

    Public shlShell As Shell32.Shell
    Public shlFolder As Shell32.Folder

    Public Const BIF_RETURNONLYFSDIRS As Integer = &H1

    ''' <summary>
    ''' Set only by InitMain, which uses it to choose the trial length and the registry section
    ''' name.
    ''' </summary>
    Public licenseType As String

    ''' <summary>
    ''' GetExitCodeProcess reports this value while a process is still running, so Shell32Bit keeps
    ''' polling until the code changes.
    ''' </summary>
    Public Const STILL_ACTIVE As Integer = 259
    Public Const PROCESS_QUERY_INFORMATION As Integer = &H400

    Public projectFileName As String
    ''' <summary>
    ''' Full paths of the files shown in each tab. An empty string marks an untitled buffer, and the
    ''' save routines send that case to Save As.
    ''' </summary>
    Public inputfilename As String
    Public scriptFileName As String
    Public outputFileName As String
    Public inputPDFFileName As String

    ''' <summary>
    ''' Dirty flags. They decide the "*" tab prefix and whether new or open asks to save first, and
    ''' RunExtract uses them to decide between the saved file and a temporary copy.
    ''' </summary>
    Public inputFileChanged As Boolean
    Public scriptFileChanged As Boolean
    Public outputFileChanged As Boolean

    ''' <summary>
    ''' Read by InitMain right after the license dialog closes; if it is False, startup fails.
    ''' </summary>
    Public acceptedLicense As Boolean
    Public daysRemaining As Short

    ''' <summary>
    ''' Per-user scratch folder set by InitMain. PDF conversions and extraction files are written
    ''' here, and the whole folder is emptied each time a PDF is opened.
    ''' </summary>
    Public appdatadir As String
    Public appVersion As String

    Public Declare Function OpenProcess Lib "kernel32" (ByVal dwDesiredAccess As Integer, ByVal bInheritHandle As Integer, ByVal dwProcessId As Integer) As Integer
    Public Declare Function GetExitCodeProcess Lib "kernel32" (ByVal hProcess As Integer, ByRef lpExitCode As Integer) As Integer
    Public Declare Function CloseHandle Lib "kernel32" (ByVal hObject As Integer) As Integer
    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)
    Public Declare Sub SetWindowPos Lib "User32" (ByVal hWnd As Integer, ByVal hWndInsertAfter As Integer, ByVal X As Integer, ByVal Y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal wFlags As Integer)

    ''' <summary>
    ''' The ANSI variant takes a font file path and returns the number of fonts it added, so 0 means
    ''' nothing was registered.
    ''' </summary>
    Private Declare Function AddFontResource Lib "gdi32" Alias "AddFontResourceA" (ByVal lpFileName As String) As Integer
    Public Declare Function SendMessageTimeout Lib "User32" Alias "SendMessageTimeoutA" (ByVal hWnd As Integer, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As String, ByVal fuFlags As Integer, ByVal uTimeout As Integer, ByRef lpdwResult As Integer) As Integer

    ''' <summary>
    ''' Starts a command line with a hidden window. Shell returns the process id, and OpenProcess
    ''' turns it into a handle with query rights. Any Wait value other than Nothing makes the call
    ''' block until the process ends, and callers in this module pass "Yes" for that.
    ''' </summary>
    Public Sub Shell32Bit(ByVal JobToDo As String, Optional ByRef Wait As Object = Nothing) ' Wait can have ANY value of Variant
        Dim processHandle As Integer
        Dim exitCode As Integer
        On Error GoTo ShellError
        'Start the job with Shell and open a handle to its process
        processHandle = OpenProcess(PROCESS_QUERY_INFORMATION, 0, Shell(JobToDo, AppWinStyle.Hide))
        If Not IsNothing(Wait) Then
            ' Wait for the started process to end
            Do
                ' Polls the exit code every 100 ms. DoEvents keeps the forms repainting and
                ' handling input, so user events can run while the call waits.
                GetExitCodeProcess(processHandle, exitCode)
                System.Windows.Forms.Application.DoEvents()
                Sleep(100)
            Loop While exitCode = STILL_ACTIVE
        End If
        ' The handle is closed whether or not the call waited.
        CloseHandle(processHandle)
ShellExit:
        Exit Sub
ShellError:
        ' A failed Shell, such as a missing executable, ends up here. After the message the sub
        ' returns normally, so the caller continues and must check for output files itself.
        MsgBox("Error #" & Err.Number & ": " & ErrorToString() & " in SHELL32Bit..")
        Resume ShellExit
    End Sub
    ''' <summary>
    ''' Tabs are addressed by fixed index: 0 is Input, 1 is Script and 2 is Output. A leading "*"
    ''' marks unsaved changes, and a leading space keeps the caption width the same. Any other name
    ''' changes nothing.
    ''' </summary>
    Public Sub SetTabCaption(ByRef tabName As String)
        Dim i As Short
        If tabName = "Input" Then
            i = 0
            If inputFileChanged Then
                frmTextControl.tabFiles.TabPages.Item(i).Text = "*Input "
            Else
                frmTextControl.tabFiles.TabPages.Item(i).Text = " Input "
            End If
        End If

        If tabName = "Script" Then
            i = 1
            If scriptFileChanged Then
                frmTextControl.tabFiles.TabPages.Item(i).Text = "*Script "
            Else
                frmTextControl.tabFiles.TabPages.Item(i).Text = " Script "
            End If
        End If

        If tabName = "Output" Then
            i = 2
            If outputFileChanged Then
                frmTextControl.tabFiles.TabPages.Item(i).Text = "*Output "
            Else
                frmTextControl.tabFiles.TabPages.Item(i).Text = " Output "
            End If
        End If
    End Sub

    ''' <summary>
    ''' Briefly selects the tab for the given file type, updates that tab's status label with the
    ''' path or "File:&lt;None&gt;", and then restores the tab that was selected before. The visible
    ''' tab ends up unchanged.
    ''' </summary>
    Public Sub SetFileNameCaption(ByRef fileType As String)
        Dim selectedTabIndex As Short

        selectedTabIndex = frmTextControl.tabFiles.SelectedIndex

        If fileType = "Input" Then
            frmTextControl.tabFiles.SelectedIndex = 0
            If inputfilename = "" Then
                frmTextControl.lblInputStatus.Text = "File:<None>"
            Else
                frmTextControl.lblInputStatus.Text = inputfilename
            End If

        ElseIf fileType = "Script" Then
            frmTextControl.tabFiles.SelectedIndex = 1
            If scriptFileName = "" Then
                frmTextControl.lblScriptStatus.Text = "File:<None>"
            Else
                frmTextControl.lblScriptStatus.Text = scriptFileName
            End If
        ElseIf fileType = "Output" Then
            frmTextControl.tabFiles.SelectedIndex = 2
            If outputFileName = "" Then
                frmTextControl.lblOutputStatus.Text = "File:<None>"
            Else
                frmTextControl.lblOutputStatus.Text = outputFileName
            End If
        End If

        frmTextControl.tabFiles.SelectedIndex = selectedTabIndex


    End Sub
    ''' <summary>
    ''' Closing reuses the new routine. If the user cancels the save prompt, the text stays, and
    ''' only the caption is refreshed.
    ''' </summary>
    Sub inputClose()
        inputNew()

        SetTabCaption("Input")
    End Sub

    Sub scriptClose()
        scriptNew()

        SetTabCaption("Script")
    End Sub
    Sub outputClose()
        outputNew()

        SetTabCaption("Output")
    End Sub
    ''' <summary>
    ''' Answering Yes saves first, and if that save fails or is cancelled nothing is cleared.
    ''' Answering No discards the changes. Cancel leaves everything as it was.
    ''' </summary>
    Sub inputNew()
        Dim msgResult As Object

        If inputFileChanged Then
            msgResult = MsgBox("Do you want to save the input file already open?", MsgBoxStyle.YesNoCancel)
            If msgResult = MsgBoxResult.Yes Then
                If inputSave() = False Then
                    Exit Sub
                End If
            ElseIf msgResult = MsgBoxResult.No Then
            ElseIf msgResult = MsgBoxResult.Cancel Then
                Exit Sub
            End If

        End If
        frmTextControl.richTextInput.Text = ""

        inputfilename = ""
        inputFileChanged = False
        frmTextControl.tabFiles.SelectedIndex = 0

        SetFileNameCaption("Input")
        SetTabCaption("Input")

        setInputMenuOnFileOpen()

    End Sub

    ''' <summary>
    ''' Rewrites the given file in place.
    ''' </summary>
    Sub unicodeToAscii(ByRef txtfilename As String)
        Dim fileIn, fileOut As Short
        Dim bytesInFile() As Byte
        Dim contentStr As String

        fileIn = FreeFile()

        FileOpen(fileIn, txtfilename, OpenMode.Binary, OpenAccess.Read)

        ReDim bytesInFile(LOF(fileIn) - 1)
        ' read into byte array from file
        FileGet(fileIn, bytesInFile)
        ' The whole file is read as raw bytes and decoded as UTF-16 little-endian. The first
        ' character is then dropped, which removes a byte-order mark if the file starts with one.
        FileClose(fileIn)
        'convert array from unicode to ascii and read contents into string variable
        contentStr = System.Text.Encoding.Unicode.GetString(bytesInFile)

        'strip off the leading extra character
        contentStr = Mid(contentStr, 2, Len(contentStr))

        'write contents into the ASCII text file
        fileOut = FreeFile()
        ' Output mode truncates the same path and rewrites it with the decoded text, and PrintLine
        ' adds a line break at the end.
        FileOpen(fileOut, txtfilename, OpenMode.Output)
        PrintLine(fileOut, contentStr)
        FileClose(fileOut)

    End Sub
    ''' <summary>
    ''' Loads a file into the input tab. The path comes from the parameter or, when that is empty,
    ''' from the open dialog. PDF files are first converted to text by p2t.exe, and the converted
    ''' file is what gets loaded.
    ''' </summary>
    Sub inputOpen(Optional ByRef paramInputFilename As String = "")
        Dim msgResult As Object
        Dim cmd As Object

        On Error GoTo BadOpen

        If inputFileChanged Then
            msgResult = MsgBox("Do you want to save the input file already open?", MsgBoxStyle.YesNoCancel)
            If msgResult = MsgBoxResult.Yes Then
                If inputSave() = False Then
                    Exit Sub
                End If
            ElseIf msgResult = MsgBoxResult.No Then
                ' Answering No clears the dirty flag before the dialog opens, so the old text
                ' counts as disposable from this point on.
                inputFileChanged = False
            ElseIf msgResult = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If

        ' A cancelled or failed open keeps the current file's name with its text.
        Dim previousFileName As String = inputfilename
        ' An explicit path, as passed by openExample, skips the dialog entirely.
        If paramInputFilename = "" Then
            mdiEvbelio.commdlgOpen.FileName = ""
            mdiEvbelio.commdlgOpen.Filter = "EvbeLio Input File| *.*"
            mdiEvbelio.commdlgOpen.ShowDialog()
            inputfilename = mdiEvbelio.commdlgOpen.FileName
        Else
            inputfilename = paramInputFilename
        End If

        ' An empty dialog result leaves the editor text and captions exactly as they were.
        If inputfilename = "" Then inputfilename = previousFileName : Exit Sub

        ' A missing file jumps to BadOpen without raising an error, so Err.Number is 0 there and
        ' the generic failure message is shown.
        If Dir(inputfilename) = "" Then GoTo BadOpen
        inputFileChanged = False

        frmLoading.Visible = True

        ' Compares the last four characters without regard to case. For example, "Report.pdf"
        ' reversed starts with "fdp.", and reversing and upper-casing those gives ".PDF".
        If UCase(StrReverse(Mid(StrReverse(inputfilename), 1, 4))) = ".PDF" Then
            Dim tmpFileName As String, pdfTextFile As String
            Dim dirname As String
            Dim p2tname As String
            dirname = appdatadir
            p2tname = My.Application.Info.DirectoryPath & "\p2t.exe"
            ' Removes every plain file in appdatadir, including earlier conversions and the marker
            ' file InitMain wrote, before the new text file is created.
            Call DeleteAllFilesInDir(dirname)
            ' The name is yyyymmdd followed by hhmmss, so each second gets its own scratch file
            ' name.
            tmpFileName = VB6.Format(Today, "yyyymmdd") & VB6.Format(TimeOfDay, "hhmmss")
            pdfTextFile = dirname & "\" & tmpFileName & ".pdftext"
            'quoted arguments to p2t executable
            cmd = """" & p2tname & """ " & " """ & inputfilename & """ " & " """ & pdfTextFile & """ "
            ' Blocks until the converter exits, because the next step reads the file it writes.
            Shell32Bit(cmd, "Yes")
            unicodeToAscii(pdfTextFile)
            ' From here on the buffer refers to the converted file in appdatadir, so the status
            ' label and any later save use that path and never the PDF.
            inputfilename = pdfTextFile
        End If

        frmTextControl.richTextInput.LoadFile(inputfilename, RichTextBoxStreamType.PlainText)

        frmTextControl.tabFiles.SelectedIndex = 0
        SetFileNameCaption("Input")
        SetTabCaption("Input")
        frmLoading.Visible = False

        setInputMenuOnFileOpen()

        Exit Sub
' Restores the previous name and hides the loading form on every failure path.
BadOpen:
        inputfilename = previousFileName
        frmLoading.Visible = False
        ' Error 32755 is treated as a cancelled selection and shows no message.
        If Err.Number = 32755 Then Exit Sub 'File selection was cancelled
        MsgBox("Action failed")
    End Sub
    ''' <summary>
    ''' Returns True only after the text is written. New and open stop when it returns False.
    ''' </summary>
    Function inputSave() As Boolean
        On Error GoTo BadSave

        Dim fs, textFile As Object

        ' An untitled buffer has no path to write to, so the user is asked for one.
        If inputfilename = "" Then
            inputSave = inputSaveAs()
            Exit Function
        End If

        fs = CreateObject("Scripting.FileSystemObject")

        ' OpenTextFile with mode 2 opens the existing file for writing and replaces its contents.
        ' CreateTextFile with True covers a path that does not exist yet.
        If Dir(inputfilename) <> "" Then
            textFile = fs.OpenTextFile(inputfilename, 2)
        Else
            textFile = fs.CreateTextFile(inputfilename, True)
        End If

        ' Write adds no line break, so the file holds exactly the editor text.
        textFile.Write(frmTextControl.richTextInput.Text)
        textFile.Close()
        inputFileChanged = False
        inputSave = True
        SetTabCaption("Input")

        Exit Function
BadSave:
        If Err.Number = 32755 Then
            inputSave = False
            Exit Function
        End If 'File selection was cancelled
        MsgBox("Action failed")

        inputSave = False
        Exit Function
    End Function
    ''' <summary>
    ''' Always shows the save dialog with a blank name. Cancelling returns False and leaves the
    ''' current path untouched.
    ''' </summary>
    Function inputSaveAs() As Boolean
        On Error GoTo BadSave

        Dim fs, textFile As Object

        mdiEvbelio.commdlgSave.FileName = ""
        mdiEvbelio.commdlgSave.Filter = "Evbelio Input File| *.*"
        mdiEvbelio.commdlgSave.ShowDialog()

        If mdiEvbelio.commdlgSave.FileName = "" Then
            inputSaveAs = False
            Exit Function
        End If
        ' The new path is adopted before writing, which is why the status label is refreshed below
        ' and not only the tab caption.
        inputfilename = mdiEvbelio.commdlgSave.FileName

        fs = CreateObject("Scripting.FileSystemObject")

        If Dir(inputfilename) <> "" Then
            textFile = fs.OpenTextFile(inputfilename, 2)
        Else
            textFile = fs.CreateTextFile(inputfilename, True)
        End If

        textFile.Write(frmTextControl.richTextInput.Text)
        textFile.Close()
        inputFileChanged = False

        SetFileNameCaption("Input")
        SetTabCaption("Input")

        inputSaveAs = True
        Exit Function
BadSave:
        If Err.Number = 32755 Then
            inputSaveAs = False
            Exit Function
        End If 'File selection was cancelled
        MsgBox("Action failed")
        inputSaveAs = False
        Exit Function
    End Function
    ''' <summary>
    ''' Fills the script tab from template_script.txt in the application folder, but treats the
    ''' result as untitled.
    ''' </summary>
    Sub scriptNew()
        Dim msgResult As Object

        If scriptFileChanged Then
            msgResult = MsgBox("Do you want to save the script file already open?", MsgBoxStyle.YesNoCancel)
            If msgResult = MsgBoxResult.Yes Then
                If scriptSave() = False Then
                    Exit Sub
                End If
            ElseIf msgResult = MsgBoxResult.No Then
            ElseIf msgResult = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If

        Dim sText As String

        scriptFileName = My.Application.Info.DirectoryPath & "\template_script.txt"
        frmTextControl.richTextScript.LoadFile(scriptFileName, RichTextBoxStreamType.PlainText)
        sText = frmTextControl.richTextScript.Text
        ' Clearing the path after loading makes a later save go through Save As, so the template
        ' file is never overwritten by a plain save.
        scriptFileName = ""
        frmTextControl.richTextScript.Text = sText
        ' Reapplies keyword formatting to the text just assigned.
        frmTextControl.formatKeywords()

        frmTextControl.tabFiles.SelectedIndex = 1
        scriptFileChanged = False

        SetFileNameCaption("Script")
        SetTabCaption("Script")
        setScriptMenuOnFileOpen()
    End Sub
    ''' <summary>
    ''' Works like inputOpen without PDF handling, and applies keyword formatting after the load.
    ''' </summary>
    Sub scriptOpen(Optional ByRef paramScriptFileName As String = "")
        Dim msgResult As Object

        On Error GoTo BadOpen

        If scriptFileChanged Then
            msgResult = MsgBox("Do you want to save the script file already open?", MsgBoxStyle.YesNoCancel)
            If msgResult = MsgBoxResult.Yes Then
                If scriptSave() = False Then
                    Exit Sub
                End If
            ElseIf msgResult = MsgBoxResult.No Then
                scriptFileChanged = False
            ElseIf msgResult = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If

        ' A cancelled or failed open keeps the current file's name with its text.
        Dim previousFileName As String = scriptFileName
        If paramScriptFileName = "" Then
            mdiEvbelio.commdlgOpen.FileName = ""
            mdiEvbelio.commdlgOpen.Filter = "EvbeLio Script File| *.*"
            mdiEvbelio.commdlgOpen.ShowDialog()
            scriptFileName = mdiEvbelio.commdlgOpen.FileName
        Else
            scriptFileName = paramScriptFileName
        End If

        If scriptFileName = "" Then scriptFileName = previousFileName : Exit Sub

        If Dir(scriptFileName) = "" Then GoTo BadOpen
        scriptFileChanged = False
        frmTextControl.richTextScript.LoadFile(scriptFileName, RichTextBoxStreamType.PlainText)

        frmTextControl.tabFiles.SelectedIndex = 1
        SetFileNameCaption("Script")
        SetTabCaption("Script")
        frmTextControl.formatKeywords()

        setScriptMenuOnFileOpen()
        Exit Sub
BadOpen:
        scriptFileName = previousFileName
        If Err.Number = 32755 Then Exit Sub 'File selection was cancelled
        MsgBox("Action failed")

    End Sub
    ''' <summary>
    ''' Saves the script text to its current path, or falls back to Save As when the script is
    ''' untitled.
    ''' </summary>
    Function scriptSave() As Boolean
        On Error GoTo BadSave

        Dim fs, textFile As Object

        If scriptFileName = "" Then
            scriptSave = scriptSaveAs()
            Exit Function
        End If

        'Changes in font were being lost earlier on when save button was pressed
        Dim currSelectionStart As Integer
        Dim currSelectionLength As Integer
        ' The selection is captured before writing and restored after formatKeywords, so the caret
        ' ends where the user left it.
        currSelectionStart = frmTextControl.richTextScript.SelectionStart
        currSelectionLength = frmTextControl.richTextScript.SelectionLength

        fs = CreateObject("Scripting.FileSystemObject")

        If Dir(scriptFileName) <> "" Then
            textFile = fs.OpenTextFile(scriptFileName, 2)
        Else
            textFile = fs.CreateTextFile(scriptFileName, True)
        End If

        textFile.Write(frmTextControl.richTextScript.Text)
        textFile.Close()
        scriptFileChanged = False
        scriptSave = True

        SetTabCaption("Script")
        ' Keyword formatting is reapplied after every save.
        frmTextControl.formatKeywords()

        frmTextControl.richTextScript.SelectionStart = currSelectionStart
        frmTextControl.richTextScript.SelectionLength = currSelectionLength


        Exit Function
BadSave:
        If Err.Number = 32755 Then
            scriptSave = False
            Exit Function
        End If 'File selection was cancelled
        MsgBox("Action failed")

        scriptSave = False
        Exit Function
    End Function
    ''' <summary>
    ''' Prompts for a path and saves there, keeping the user's selection across the reformat.
    ''' Cancelling returns False with the old path kept.
    ''' </summary>
    Function scriptSaveAs() As Boolean
        On Error GoTo BadSave

        Dim fs, textFile As Object

        'Changes in font were being lost earlier on when saveas button was pressed
        Dim currSelectionStart As Integer
        Dim currSelectionLength As Integer
        currSelectionStart = frmTextControl.richTextScript.SelectionStart
        currSelectionLength = frmTextControl.richTextScript.SelectionLength

        mdiEvbelio.commdlgSave.FileName = ""
        mdiEvbelio.commdlgSave.Filter = "Evbelio Script File| *.*"
        mdiEvbelio.commdlgSave.ShowDialog()

        If mdiEvbelio.commdlgSave.FileName = "" Then
            scriptSaveAs = False
            Exit Function
        End If
        scriptFileName = mdiEvbelio.commdlgSave.FileName

        fs = CreateObject("Scripting.FileSystemObject")

        If Dir(scriptFileName) <> "" Then
            textFile = fs.OpenTextFile(scriptFileName, 2)
        Else
            textFile = fs.CreateTextFile(scriptFileName, True)
        End If

        textFile.Write(frmTextControl.richTextScript.Text)
        textFile.Close()
        scriptFileChanged = False

        SetFileNameCaption("Script")
        SetTabCaption("Script")

        frmTextControl.formatKeywords()

        frmTextControl.richTextScript.SelectionStart = currSelectionStart
        frmTextControl.richTextScript.SelectionLength = currSelectionLength


        scriptSaveAs = True
        Exit Function
BadSave:
        If Err.Number = 32755 Then
            scriptSaveAs = False
            Exit Function
        End If 'File selection was cancelled
        MsgBox("Action failed")
        scriptSaveAs = False
        Exit Function
    End Function
    ''' <summary>
    ''' Clears the output tab after the usual save prompt, leaving it untitled.
    ''' </summary>
    Sub outputNew()
        Dim msgResult As Object

        If outputFileChanged Then
            msgResult = MsgBox("Do you want to save the output file already open?", MsgBoxStyle.YesNoCancel)
            If msgResult = MsgBoxResult.Yes Then
                If outputSave() = False Then
                    Exit Sub
                End If
            ElseIf msgResult = MsgBoxResult.No Then
            ElseIf msgResult = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If

        outputFileName = ""
        outputFileChanged = False
        frmTextControl.richTextOutput.Text = ""
        frmTextControl.tabFiles.SelectedIndex = 2
        SetFileNameCaption("Output")
        SetTabCaption("Output")
        setOutputMenuOnFileOpen()
    End Sub
    ''' <summary>
    ''' Works like scriptOpen for the output tab, without any formatting step.
    ''' </summary>
    Sub outputOpen(Optional ByRef paramOutputFileName As String = "")
        Dim msgResult As Object
        On Error GoTo BadOpen

        If outputFileChanged Then
            msgResult = MsgBox("Do you want to save the output file already open?", MsgBoxStyle.YesNoCancel)
            If msgResult = MsgBoxResult.Yes Then
                If outputSave() = False Then
                    Exit Sub
                End If
            ElseIf msgResult = MsgBoxResult.No Then
                outputFileChanged = False
            ElseIf msgResult = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If

        ' A cancelled or failed open keeps the current file's name with its text.
        Dim previousFileName As String = outputFileName
        If paramOutputFileName = "" Then
            mdiEvbelio.commdlgOpen.FileName = ""
            mdiEvbelio.commdlgOpen.Filter = "EvbeLio Output File| *.*"
            mdiEvbelio.commdlgOpen.ShowDialog()
            outputFileName = mdiEvbelio.commdlgOpen.FileName
        Else
            outputFileName = paramOutputFileName
        End If

        If outputFileName = "" Then outputFileName = previousFileName : Exit Sub

        If Dir(outputFileName) = "" Then GoTo BadOpen
        outputFileChanged = False
        frmTextControl.richTextOutput.LoadFile(outputFileName, RichTextBoxStreamType.PlainText)

        frmTextControl.tabFiles.SelectedIndex = 2
        SetFileNameCaption("Output")
        SetTabCaption("Output")

        setOutputMenuOnFileOpen()
        Exit Sub
BadOpen:
        outputFileName = previousFileName
        If Err.Number = 32755 Then Exit Sub 'File selection was cancelled
        MsgBox("Action failed")
    End Sub
    ''' <summary>
    ''' Writes the output text to its path, or goes to Save As when the output is untitled.
    ''' </summary>
    Function outputSave() As Boolean
        On Error GoTo BadSave
        Dim fs, textFile As Object

        If outputFileName = "" Then
            outputSave = outputSaveAs()
            Exit Function
        End If

        fs = CreateObject("Scripting.FileSystemObject")

        If Dir(outputFileName) <> "" Then
            textFile = fs.OpenTextFile(outputFileName, 2)
        Else
            textFile = fs.CreateTextFile(outputFileName, True)
        End If

        textFile.Write(frmTextControl.richTextOutput.Text)
        textFile.Close()
        outputFileChanged = False
        outputSave = True
        SetTabCaption("Output")

        Exit Function
BadSave:
        If Err.Number = 32755 Then
            outputSave = False
            Exit Function
        End If 'File selection was cancelled
        MsgBox("Action failed")

        outputSave = False
        Exit Function
    End Function
    ''' <summary>
    ''' Prompts for an output path and writes the output text there, adopting the new path.
    ''' </summary>
    Function outputSaveAs() As Boolean
        On Error GoTo BadSave
        Dim fs, textFile As Object

        mdiEvbelio.commdlgSave.FileName = ""
        mdiEvbelio.commdlgSave.Filter = "Evbelio Output File| *.*"
        mdiEvbelio.commdlgSave.ShowDialog()

        If mdiEvbelio.commdlgSave.FileName = "" Then
            outputSaveAs = False
            Exit Function
        End If
        outputFileName = mdiEvbelio.commdlgSave.FileName

        fs = CreateObject("Scripting.FileSystemObject")

        If Dir(outputFileName) <> "" Then
            textFile = fs.OpenTextFile(outputFileName, 2)
        Else
            textFile = fs.CreateTextFile(outputFileName, True)
        End If

        textFile.Write(frmTextControl.richTextOutput.Text)
        textFile.Close()
        outputFileChanged = False

        SetFileNameCaption("Output")
        SetTabCaption("Output")

        outputSaveAs = True
        Exit Function
BadSave:
        If Err.Number = 32755 Then
            outputSaveAs = False
            Exit Function
        End If 'File selection was cancelled
        MsgBox("Action failed")

        outputSaveAs = False
        Exit Function
    End Function
    Sub setInputMenuOnFileClose()
    End Sub
    Sub setInputMenuOnFileOpen()
    End Sub
    Sub setScriptMenuOnFileClose()
    End Sub
    Sub setScriptMenuOnFileOpen()
    End Sub
    Sub setOutputMenuOnFileOpen()
    End Sub
    Sub setOutputMenuOnFileClose()
    End Sub
    Sub setExtractMenu()

    End Sub
    ''' <summary>
    ''' Opens input.txt, output.txt and script.txt from the named folder under "..\examples" next to
    ''' the executable, in that order.
    ''' </summary>
    Sub openExample(ByRef exampleName As String)
        Dim exampleInputFile As String
        ' These locals hide the module fields of the same name. The module fields are set by the
        ' open routines called below.
        Dim scriptFileName As String
        Dim outputFileName As String

        exampleInputFile = My.Application.Info.DirectoryPath & "\..\examples\" & exampleName & "\input.txt"
        scriptFileName = My.Application.Info.DirectoryPath & "\..\examples\" & exampleName & "\script.txt"
        outputFileName = My.Application.Info.DirectoryPath & "\..\examples\" & exampleName & "\output.txt"

        If exampleInputFile = "" Then
            inputNew()
        Else
            inputOpen(exampleInputFile)
        End If

        If outputFileName = "" Then
            outputNew()
        Else
            outputOpen(outputFileName)
        End If


        If scriptFileName = "" Then
            scriptNew()
        Else
            scriptOpen(scriptFileName)
        End If

        ' Clears the section and error panes, because they belong to an earlier extraction.
        frmError.richTextError.Text = ""
        frmSection.richTextSection.Text = ""

        ''Comment the following row if we want scriptwindow to
        ''open automatically on loading a new file
        frmTextControl.tabFiles.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Runs parse.exe on the current input and script and loads its results. Unsaved or untitled
    ''' buffers are passed as temporary copies in appdatadir. All files named after this run's
    ''' timestamp are deleted at the end, after their contents have been loaded into the editors.
    ''' </summary>
    Sub RunExtract()

        Dim parsename As String
        Dim fs, textFile As Object

        Dim cmdFilename As String
        Dim cmdScriptFilename As String
        Dim outputFilename As String
        Dim sectionFilename As String
        Dim errorFilename As String
        Dim wdir As String
        Dim cmd As String
        Dim tmpFileName As String
        Dim tempFile As Object

        wdir = appdatadir
        frmTextControl.richTextOutput.Text = ""
        frmSection.richTextSection.Text = ""
        frmError.richTextError.Text = ""

        ' Every file of one run shares this yyyymmddhhmmss base name and differs only by
        ' extension.
        tmpFileName = VB6.Format(Today, "yyyymmdd") & VB6.Format(TimeOfDay, "hhmmss")


        fs = CreateObject("Scripting.FileSystemObject")

        ' A dirty input goes to a temporary .igi copy. Otherwise the saved file is passed as it
        ' is, which for a PDF is the converted text file.
        If inputFileChanged Then
            cmdFilename = wdir & "\" & tmpFileName & ".igi"
            If Dir(cmdFilename) <> "" Then
                textFile = fs.OpenTextFile(cmdFilename, 2)
            Else
                textFile = fs.CreateTextFile(cmdFilename, True)
            End If
            textFile.Write(frmTextControl.richTextInput.Text)
            textFile.Close()

        Else
            cmdFilename = inputfilename
        End If

        ' An untitled script has no file on disk even when unchanged, so it also goes to a
        ' temporary .igc copy.
        If scriptFileChanged Or scriptFileName = "" Then
            cmdScriptFilename = wdir & "\" & tmpFileName & ".igc"
            If Dir(cmdScriptFilename) <> "" Then
                textFile = fs.OpenTextFile(cmdScriptFilename, 2)
            Else
                textFile = fs.CreateTextFile(cmdScriptFilename, True)
            End If
            textFile.Write(frmTextControl.richTextScript.Text)
            textFile.Close()
            frmTextControl.formatKeywords()
        Else
            cmdScriptFilename = scriptFileName
        End If

        ' The output (.igo), section (.igs) and log (.igl) files are named here, and parse.exe is
        ' expected to create them.
        outputFilename = wdir & "\" & tmpFileName & ".igo"

        sectionFilename = wdir & "\" & tmpFileName & ".igs"
        errorFilename = wdir & "\" & tmpFileName & ".igl"

        parsename = My.Application.Info.DirectoryPath & "\parse.exe"

        ' The result has the form "<app>\parse.exe" -i "input" -c "script" -o "output" -s
        ' "section" -l "log", with every path quoted so spaces survive.
        cmd = """" & parsename & """ -i """ & _
            cmdFilename & """ -c """ & _
            cmdScriptFilename & """ -o """ & _
            outputFilename & """ -s """ & _
            sectionFilename & """ -l """ & _
            errorFilename & """"

        ' The Run menu item stays disabled while Shell32Bit waits, so a second run cannot start
        ' from the menu during the wait.
        mdiEvbelio.mnuExtractRun.Enabled = False
        Shell32Bit(cmd, "Yes")
        mdiEvbelio.mnuExtractRun.Enabled = True

        'Contents in output file have changed now
        'SO change the contents of the output window
        outputFileChanged = True
        ' The output is marked unsaved even though its path is unchanged, so closing or opening
        ' another output asks to save the new result.
        SetTabCaption("Output")

        ' Each result file is loaded only if parse.exe produced it.
        If Dir(outputFilename) <> "" Then
            frmTextControl.richTextOutput.LoadFile(outputFilename, RichTextBoxStreamType.PlainText)
        End If

        If Dir(sectionFilename) <> "" Then
            frmSection.richTextSection.LoadFile(sectionFilename, RichTextBoxStreamType.PlainText)
        End If

        If Dir(errorFilename) <> "" Then
            textFile = fs.GetFile(errorFilename)

            ' An empty log counts as success, and focus then moves to the output text.
            If textFile.Size > 0 Then
                frmError.richTextError.LoadFile(errorFilename, RichTextBoxStreamType.PlainText)

                ' Roughly the first 1000 characters of the log are colored red, and the selection
                ' is collapsed again afterwards.
                frmError.richTextError.SelectionStart = 0
                frmError.richTextError.SelectionLength = 1000
                frmError.richTextError.SelectionColor = System.Drawing.Color.Red
                frmError.richTextError.SelectionLength = 0

                frmError.Activate()
            Else
                frmTextControl.richTextOutput.Focus()
            End If
        Else
            frmTextControl.richTextOutput.Focus()
        End If

        ' Input and script are deleted only when they are this run's temporary copies. The
        ' comparison keeps the user's own saved files from ever being deleted.
        If cmdFilename = wdir & "\" & tmpFileName & ".igi" Then
            If Dir(cmdFilename) <> "" Then
                tempFile = fs.GetFile(cmdFilename)
                tempFile.Delete(True)
            End If
        End If

        If cmdScriptFilename = wdir & "\" & tmpFileName & ".igc" Then
            If Dir(cmdScriptFilename) <> "" Then
                tempFile = fs.GetFile(cmdScriptFilename)
                tempFile.Delete(True)
            End If
        End If

        ' The results are now held only in the editors, so the output, section and log files can
        ' be removed.
        If Dir(outputFilename) <> "" Then
            tempFile = fs.GetFile(outputFilename)
            tempFile.Delete(True)
        End If

        If Dir(sectionFilename) <> "" Then
            tempFile = fs.GetFile(sectionFilename)
            tempFile.Delete(True)
        End If

        If Dir(errorFilename) <> "" Then
            tempFile = fs.GetFile(errorFilename)
            tempFile.Delete(True)
        End If

        ''Comment the following row if we want outputwindow
        ''To be displayed at the end of extraction.
        frmTextControl.tabFiles.SelectedIndex = 2
    End Sub

    Sub helpShow()
        frmHelp.Show()
    End Sub

    ''' <summary>
    ''' Reverses DateToKey. It reads the fields at fixed positions, undoes the same arithmetic and
    ''' returns a "yyyy-MM-dd" string. Text that does not parse, or that gives an impossible date,
    ''' raises an error inside the function and returns "".
    ''' </summary>
    Private Function KeyToDate(ByRef initKey As String) As String
        On Error GoTo InvalidKey

        Dim yy, MM, DD, ya, MMa, DDa As Short

        DD = CType(Mid(initKey, 10, 2), Short)
        yy = CType(Mid(initKey, 14, 2), Short)
        MM = CType(Mid(initKey, 3, 4), Short)

        DDa = CType(DD - 17, Short)
        MMa = CType(yy - 12 - DDa * 2, Short)
        ya = CType(MM - 2550 - MMa * 189 - DDa * 46, Short)

        Dim DateString As String
        DateString = CStr(ya) & "-" & Right("0" & CStr(MMa), 2) & "-" & Right("0" & CStr(DDa), 2)

        Dim newDate As Date
        ' CDate is called only to validate the string. An invalid month or day raises an error and
        ' the function returns "".
        newDate = CDate(DateString)

        KeyToDate = DateString
        Exit Function

InvalidKey:
        KeyToDate = ""

    End Function

    ''' <summary>
    ''' Turns a date into a digit string made of the text "30", a four-digit field, the text "641",
    ''' a two-digit field, the text "32" and another two-digit field. KeyToDate depends on these
    ''' exact widths and positions.
    ''' </summary>
    Private Function DateToKey(ByVal curDate As Date) As String
        Dim yy, MM, DD, ya, MMa, DDa As Short

        ya = Year(curDate)
        MMa = Month(curDate)
        DDa = Microsoft.VisualBasic.Day(curDate)

        ' Day plus 17 always gives two digits, and so does month plus 12 plus twice the day. For a
        ' recent year the third sum always has four digits.
        DD = CType(DDa + 17, Short)
        yy = CType(MMa + 12 + DDa * 2, Short)
        MM = CType(ya + 2550 + MMa * 189 + DDa * 46, Short)

        DateToKey = "30" & CStr(MM) & "641" & CStr(DD) & "32" & CStr(yy)

    End Function

    ''' <summary>
    ''' Returns True only when setup succeeds, the trial has days left and the license has been
    ''' accepted. Callers should stop the program on False.
    ''' </summary>
    Public Function InitMain() As Boolean
        On Error GoTo InitError

        ' licenseType is fixed to DEMO here, so the DEMO branch below is the one taken, with a
        ' 30-day limit and the "D" section suffix.
        licenseType = "DEMO"
        appVersion = "2.8"

        Dim regbase As String
        ' For example, version "2.8" gives "ig2-8". That value names the data folder and the
        ' registry section for the license flag.
        regbase = "ig" & appVersion.Replace(".", "-")

        appdatadir = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\evbelio\" & regbase
        If System.IO.Directory.Exists(appdatadir) = False Then
            System.IO.Directory.CreateDirectory(appdatadir)
        End If

        ' Writing a small file here fails early, through InitError, if the data folder cannot be
        ' written.
        System.IO.File.WriteAllText(appdatadir & "\init", "init")


        ' Ensure that the user can use EvbeLio fonts on this Windows machine
        Dim ret As Integer = AddFontResource(My.Application.Info.DirectoryPath & "\..\fonts\consola.ttf")
        ' The return values add up to the number of fonts registered across the four files.
        ret += AddFontResource(My.Application.Info.DirectoryPath & "\..\fonts\consolab.ttf")
        ret += AddFontResource(My.Application.Info.DirectoryPath & "\..\fonts\consolai.ttf")
        ret += AddFontResource(My.Application.Info.DirectoryPath & "\..\fonts\consolaz.ttf")

        Dim cresult As Integer
        ' WM_FONTCHANGE is broadcast only if at least one font was added. SMTO_ABORTIFHUNG with a
        ' 2000 ms timeout keeps an unresponsive window from stalling startup for long.
        If ret > 0 Then
            SendMessageTimeout(HWND_BROADCAST, WM_FONTCHANGE, 0, 0, SMTO_ABORTIFHUNG, 2000, cresult)
        End If

        Dim timeLimit As Short
        Dim initKey As String
        Dim timeStr As String

        initKey = ""

        If licenseType = "DEMO" Then
            timeLimit = 30
            initKey = regbase & "D"

        ElseIf licenseType = "FULL1" Then
            timeLimit = 365
            initKey = regbase & "F"

        ElseIf licenseType = "FULL2" Then
            timeLimit = 730
            initKey = regbase & "F"

        ElseIf licenseType = "FULL5" Then
            timeLimit = 1825
            initKey = regbase & "F"

        End If


        ' GetSetting and SaveSetting use the per-user Visual Basic settings area in the registry.
        ' The key found there records the day the trial started.
        timeStr = GetSetting("m1t", initKey, "initkey", "")

        ' On first run today's date is stored, and the full limit is granted.
        If timeStr = "" Then
            timeStr = DateToKey(Today)

            SaveSetting("m1t", initKey, "initkey", timeStr)
            daysRemaining = timeLimit
        Else
            Dim tempStr As String

            tempStr = KeyToDate(timeStr)
            If tempStr = "" Then
                MsgBox("There is some problem with your EvbeLio installation. " _
                       & "Please contact Mivotec Technologies." & vbCrLf & _
                       "http://www.mivotectech.com", _
                       MsgBoxStyle.OkOnly + MsgBoxStyle.OkOnly, "EvbeLio Installation Corrupt")
                Return False
            End If
            ' Days left equal the start date plus the limit, minus today. For example, a start 10
            ' days ago with a limit of 30 gives 20.
            daysRemaining = DateDiff(DateInterval.Day, Date.Today, DateAdd(DateInterval.Day, timeLimit, CDate(tempStr)))

            ' Zero days left already counts as expired.
            If daysRemaining <= 0 Then
                MsgBox("Your EvbeLio license has expired. " & _
                       "Please contact Mivotec Technologies for renewing " & _
                       "your license." & vbCrLf & _
                       "http://www.mivotectech.com", _
                       MsgBoxStyle.OkOnly + MsgBoxStyle.OkOnly, "EvbeLio License Expired")
                Return False
            End If

        End If

        Dim dummy As String

        ' The flag "1" records an earlier acceptance, so the license dialog appears only until the
        ' user accepts once.
        dummy = GetSetting("m1t", regbase, "la", "")
        If dummy <> "1" Then
            frmLicense.dispType = "First"
            frmLicense.ShowDialog()
            If acceptedLicense = False Then
                Return False
            End If
            SaveSetting("m1t", regbase, "la", "1")
        End If


        ' Reaching this line means every check passed.
        Return True
' Any error jumps here and the function falls through, returning False, the default for a Boolean.
InitError:

    End Function
    ''' <summary>
    ''' Returns the larger value. On a tie it returns num2, which holds the same value.
    ''' </summary>
    Function BiggerInt(ByRef num1 As Integer, ByRef num2 As Integer) As Integer
        If num1 > num2 Then
            BiggerInt = num1
        Else
            BiggerInt = num2
        End If
    End Function
    ''' <summary>
    ''' Selects the next match of the find dialog's text in the given box, searching down or up from
    ''' the current selection. If there is no match, the selection stays as it was.
    ''' </summary>
    Sub FindText(ByRef richText As System.Windows.Forms.RichTextBox)
        Dim searchStart As Object
        Dim searchString As String
        Dim searchDirDown As Boolean
        Dim matchCase As CheckState
        searchDirDown = frmFind.optDown.Checked

        searchString = frmFind.txtSearch.Text
        ' Only CheckState.Checked gives a case-sensitive search. Any other state compares as
        ' text.
        matchCase = frmFind.chkCaseSensitive.CheckState

        ' A downward search starts at the 1-based position just after the selection, so the
        ' current match is skipped. For a selection at 5 with length 3, InStr starts at 9, which
        ' is 0-based index 8.
        If searchDirDown Then
            searchStart = richText.SelectionStart + richText.SelectionLength
            If matchCase = CheckState.Checked Then
                searchStart = InStr(searchStart + 1, richText.Text, searchString, CompareMethod.Binary)
            Else
                searchStart = InStr(searchStart + 1, richText.Text, searchString, CompareMethod.Text)
            End If

        Else
            ' An upward search passes the 1-based position just before the selection, so only a
            ' match that ends before the selection can be found.
            searchStart = BiggerInt(richText.SelectionStart - 1, 0)
            If matchCase = CheckState.Checked Then
                searchStart = InStrRev(richText.Text, searchString, searchStart + 1, CompareMethod.Binary)
            Else
                searchStart = InStrRev(richText.Text, searchString, searchStart + 1, CompareMethod.Text)
            End If
        End If


        ' InStr and InStrRev return 1-based positions with 0 meaning no match, so the result is
        ' shifted down by one to get a 0-based SelectionStart.
        If searchStart <> 0 Then
            richText.SelectionStart = BiggerInt(0, searchStart - 1)
            richText.SelectionLength = Len(searchString)
        End If

        richText.Focus()
    End Sub
    ''' <summary>
    ''' Replaces matches of the replace dialog's text, either once or repeatedly until none remain,
    ''' then marks the right buffer as changed and refreshes it.
    ''' </summary>
    Sub ReplaceText(ByRef richText As System.Windows.Forms.RichTextBox)
        Dim searchString, replaceString As String
        Dim matchCase As CheckState
        Dim searchDirDown As Boolean
        Dim replaceAllStatus As Boolean
        Dim replaceOccurred As Boolean
        Dim replaceLength As Short
        Dim posn As Integer
        Dim LoopReplaceAll As Boolean


        searchDirDown = frmReplace.optDown.Checked
        searchString = frmReplace.txtSearch.Text
        matchCase = frmReplace.chkCaseSensitive.CheckState
        replaceString = frmReplace.txtReplace.Text
        replaceAllStatus = frmReplace.optAll.Checked
        ' Starting at 1 makes the first upward search begin where FindText's does.
        replaceLength = 1
        replaceOccurred = False
        If (replaceAllStatus = False) Then
            If searchDirDown Then
                posn = richText.SelectionStart + richText.SelectionLength
                If matchCase = CheckState.Checked Then
                    posn = InStr(posn + 1, richText.Text, searchString, CompareMethod.Binary)
                Else
                    posn = InStr(posn + 1, richText.Text, searchString, CompareMethod.Text)
                End If
            Else
                posn = BiggerInt(richText.SelectionStart - replaceLength, 0)
                If matchCase = CheckState.Checked Then
                    posn = InStrRev(richText.Text, searchString, posn + 1, CompareMethod.Binary)
                Else
                    posn = InStrRev(richText.Text, searchString, posn + 1, CompareMethod.Text)
                End If
            End If


            If posn <> 0 Then
                richText.SelectionStart = BiggerInt(0, posn - 1)
                richText.SelectionLength = Len(searchString)
                ' Assigning SelectedText leaves the caret after the inserted text, so a later
                ' downward search continues past the replacement.
                richText.SelectedText = replaceString
                replaceOccurred = True
            End If

        Else
            ' Each pass starts from the caret left by the previous replacement, and the loop ends
            ' at the first pass that finds nothing.
            LoopReplaceAll = True
            Do While LoopReplaceAll = True
                If searchDirDown Then
                    posn = richText.SelectionStart + richText.SelectionLength
                    If matchCase = CheckState.Checked Then
                        posn = InStr(posn + 1, richText.Text, searchString, CompareMethod.Binary)
                    Else
                        posn = InStr(posn + 1, richText.Text, searchString, CompareMethod.Text)
                    End If
                Else
                    ' Nothing is left before the caret to search.
                    If richText.SelectionStart < replaceLength Then Exit Do
                    posn = richText.SelectionStart - replaceLength
                    If matchCase = CheckState.Checked Then
                        posn = InStrRev(richText.Text, searchString, posn + 1, CompareMethod.Binary)
                    Else
                        posn = InStrRev(richText.Text, searchString, posn + 1, CompareMethod.Text)
                    End If
                End If


                If posn <> 0 Then
                    richText.SelectionStart = BiggerInt(0, posn - 1)
                    richText.SelectionLength = Len(searchString)
                    richText.SelectedText = replaceString
                    ' Later upward searches step back over the replacement and one character more,
                    ' so a match must end before the text just inserted.
                    replaceLength = Len(replaceString) + 1
                    replaceOccurred = True
                Else
                    LoopReplaceAll = False
                End If

            Loop
        End If

        ' The buffer is identified by control name, so only the three named editors get their
        ' dirty flag and caption updated.
        If replaceOccurred Then
            If (richText.Name = "richTextInput") Then
                inputFileChanged = True
                SetTabCaption("Input")
            ElseIf (richText.Name = "richTextScript") Then
                scriptFileChanged = True
                SetTabCaption("Script")
                ' Only the area around the caret is re-highlighted, and the caret is put back
                ' afterwards.
                posn = richText.SelectionStart
                frmTextControl.formatAround(posn, posn)
                richText.SelectionStart = posn

            ElseIf (richText.Name = "richTextOutput") Then
                outputFileChanged = True
                SetTabCaption("Output")
            End If

        End If

        richText.Focus()
    End Sub
    ''' <summary>
    ''' Deletes the plain files directly inside the folder. A trailing backslash is added when
    ''' missing, so "C:\x" and "C:\x\" behave the same.
    ''' </summary>
    Sub DeleteAllFilesInDir(ByVal pathName As String)

        On Error GoTo Del_Err

        If (Len(pathName) > 0) Then
            If (Right(pathName, 1) <> "\") Then
                pathName = pathName & "\"
            End If
        End If

        Dim curFileName As String

        ' Dir with "*" lists the folder's normal files one at a time, and each call to Dir()
        ' without arguments returns the next name until it returns "".
        curFileName = Dir(pathName & "*")
        Do While (Len(curFileName) > 0)
            Kill(pathName & curFileName)
            curFileName = Dir()
        Loop

        Exit Sub

Del_Err:
        ' An error on one file, for example a locked file, is skipped, and the loop moves on to
        ' the next name.
        Resume Next
    End Sub
    ''' <summary>
    ''' Sets Enabled on the frame, then walks the form's own Controls collection and matches
    ''' controls whose parent has the frame's name. Nested frames are handled by recursion. On Error
    ''' Resume Next silently skips any control that raises an error.
    ''' </summary>
    Sub EnableFrame(ByRef InFrame As System.Windows.Forms.GroupBox, ByVal Flag As Boolean)
        Dim ctrObj As System.Windows.Forms.Control

        On Error Resume Next

        'Disables (Enabled = False) a frame and all
        'controls inside that frame
        'Example:  EnableFrame Frame1, False

        InFrame.Enabled = Flag
        For Each ctrObj In InFrame.FindForm.Controls
            If ctrObj.Parent.Name = InFrame.Name Then
                If TypeOf ctrObj Is System.Windows.Forms.GroupBox And ctrObj.Name <> InFrame.Name Then
                    EnableFrame(ctrObj, Flag)
                Else
                    ctrObj.Enabled = Flag
                End If
            End If
        Next

    End Sub

End Module
