' Runs a chosen script over a batch of input files. The user adds files and picks a script, then
' Process hands each file to external helper programs and writes the result back into that file's
' list row. Each row has seven columns: input folder, input name, status, output folder, output
' name, error log path and section file path. The view buttons read these columns to open files in
' frmMultiView. screenState tells SetControls which buttons to enable, and stopSignal is checked
' once before each file runs.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class frmMultiple
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Holds the last script path picked in cmdScriptOpen; processing reads the script path from
	''' txtScript instead.
	''' </summary>
	Dim multiScriptFileName As String
	''' <summary>
	''' "SAME_AS_INPUT" puts each output beside its input; any other value is used as the output
	''' folder itself.
	''' </summary>
	Public outFolder As String
	Public prefix As String
	Public suffix As String
	''' <summary>
	''' Chooses between "SAME_AS_INPUT", "SUFFIX" and "PREFIX" naming; other values assign no name
	''' in the processing loop.
	''' </summary>
	Public outFilenameType As String
	''' <summary>
	''' Reset when a run starts and set by Stop; the file being processed finishes before the check
	''' is made again.
	''' </summary>
	Public stopSignal As Boolean
	''' <summary>
	''' "SELECT" or "PROCESSING"; any other value leaves the button states as they are.
	''' </summary>
	Public screenState As String
	''' <summary>
	''' "SINGLE" appends every result to outFileSingleName; other values write one output per input.
	''' </summary>
	Public outFileSingleMultiple As String
	Public outFileSingleName As String

	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

	Private Sub cmdAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAdd.Click
		Dim tfilename, inputdir As String
		Dim i, j As Short
		Dim element As System.Windows.Forms.ListViewItem
		Dim inputFilenames() As String
		Dim fileCount As Short

		On Error GoTo ErrorHandler

		mdiEvbelio.commdlgOpen.FileName = ""
		mdiEvbelio.commdlgOpen.Filter = "EvbeLio Input Files| *.*"
		mdiEvbelio.commdlgOpen.Multiselect = True
		mdiEvbelio.commdlgOpen.CheckPathExists = True
		mdiEvbelio.commdlgOpen.ShowDialog()

		inputFilenames = mdiEvbelio.commdlgOpen.FileNames
		' FileNames is empty when nothing is picked, so UBound gives -1 and the count becomes 0.
		fileCount = UBound(inputFilenames) + 1
		If fileCount = 0 OrElse (fileCount = 1 And inputFilenames(0) = "") Then
			Exit Sub
		End If

		For i = 0 To fileCount - 1
			tfilename = inputFilenames(i)
			' Splits on the last path separator: folder goes to column 0, file name to column 1.
			j = InStrRev(tfilename, System.IO.Path.DirectorySeparatorChar)
			' For "C:\data\a.txt", j is 8, so the folder is "C:\data" and the name is "a.txt".
			inputdir = Mid(tfilename, 1, j - 1)
			tfilename = Mid(tfilename, j + 1)

			lstFiles.Items.Add(inputdir)
			j = lstFiles.Items.Count()
			element = lstFiles.Items.Item(j - 1)
			' Pads the row to seven columns so later code can write SubItems(2) through
			' SubItems(6) without a range error.
			Do While element.SubItems.Count < 7
				element.SubItems.Add("")
			Loop
			element.SubItems(1).text = tfilename

		Next i

		SetControls()
		Exit Sub

ErrorHandler: 
		' Error 32755 returns quietly; any other failure shows only a generic message.
		If Err.Number = 32755 Then

			Exit Sub
		Else
			MsgBox("Action failed")
			Exit Sub

		End If
	End Sub

	Private Sub cmdErrorView_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdErrorView.Click
		Dim i As Short
		Dim filename As String

		' Selected rows are checked in order, and the first one whose log exists is opened. A
		' selected row with an empty log path ends the search at once.
		For i = 0 To lstFiles.Items.Count - 1
			If lstFiles.Items.Item(i).Selected Then
				filename = lstFiles.Items.Item(i).SubItems(5).Text

				If filename = "" Then
					Exit Sub
				End If

				If Dir(filename) <> "" Then
					Exit For
				End If
			End If
		Next i
		' If no row matched, the loop finishes with i equal to Count, so nothing is shown.
		If i > lstFiles.Items.Count - 1 Then
			Exit Sub
		End If

		frmMultiView.filenameMultiView = filename
		frmMultiView.displaynameMultiView = "Error"
		frmMultiView.ShowDialog()
	End Sub

	Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
		Me.Close()
	End Sub

	Private Sub cmdInputView_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdInputView.Click
		Dim i As Short
		Dim inputdir, inputFile As String
		Dim fname As String
		For i = 0 To lstFiles.Items.Count - 1
			If lstFiles.Items.Item(i).Selected Then
				inputdir = lstFiles.Items.Item(i).SubItems(0).Text
				inputFile = lstFiles.Items.Item(i).SubItems(1).Text

				If inputdir = "" Or inputFile = "" Then
					Exit Sub
				End If

				' Rebuilds the path that cmdAdd split, joining the parts with a backslash.
				fname = inputdir & "\" & inputFile

				If Dir(fname) <> "" Then
					Exit For
				End If
			End If
		Next i
		If i > lstFiles.Items.Count - 1 Then
			Exit Sub
		End If

		frmMultiView.filenameMultiView = fname
		frmMultiView.displaynameMultiView = fname
		frmMultiView.ShowDialog()
	End Sub

	Private Sub cmdOutOptions_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOutOptions.Click
		frmMultiOutOptions.ShowDialog()
	End Sub

	Private Sub cmdOutputView_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOutputView.Click
		Dim filename As String
		Dim i As Short
		Dim inputdir, outputFile As String
		For i = 0 To lstFiles.Items.Count - 1
			If lstFiles.Items.Item(i).Selected Then
				' Columns 3 and 4 are empty until Process has handled the row.
				inputdir = lstFiles.Items.Item(i).SubItems(3).Text
				outputFile = lstFiles.Items.Item(i).SubItems(4).Text

				If inputdir = "" Or outputFile = "" Then
					Exit Sub
				End If
				filename = inputdir & "\" & outputFile

				If Dir(filename) <> "" Then
					Exit For
				End If
			End If
		Next i
		If i > lstFiles.Items.Count - 1 Then
			Exit Sub
		End If

		frmMultiView.filenameMultiView = filename
		frmMultiView.displaynameMultiView = filename
		frmMultiView.ShowDialog()
	End Sub

	Private Sub cmdProcess_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdProcess.Click
		Dim errorLog As Object
		Dim cmdstring, tempStr As String
		Dim i As Object
		Dim inputDir, inputFile, inputFname, actualInputFile As String
		Dim scriptFile, fnOutfile, outputdir, outFile As String
		Dim errorStr, sectionFile, errorFile As String
		Dim objFSO As Object
		Dim wdir As String
		Dim rtlPos As Short
		Dim procname As String

		objFSO = CreateObject("Scripting.FileSystemObject")
		screenState = "PROCESSING"
		SetControls()
		stopSignal = False

		wdir = appdatadir
		' Every temporary output of the run (converted PDF text, logs, section files and per-file
		' results in single mode) goes into this emptied folder.
		DeleteAllFilesInDir(wdir)

		'Initialize progress
		For i = 0 To lstFiles.Items.Count - 1
			' Clears status and output columns so rows that are skipped or not reached do not show
			' results from an earlier run.
			lstFiles.Items.Item(i).SubItems(2).text = ""
			lstFiles.Items.Item(i).SubItems(3).text = ""
			lstFiles.Items.Item(i).SubItems(4).text = ""
		Next i

		'Create single output file
		If outFileSingleMultiple = "SINGLE" Then
			' Creates or empties the combined file so that each result below is appended to a
			' blank file.
			System.IO.File.WriteAllText(outFileSingleName, "")
		End If

		'Process the files
		For i = 0 To lstFiles.Items.Count - 1
			inputDir = lstFiles.Items.Item(i).SubItems(0).Text

			inputFile = lstFiles.Items.Item(i).SubItems(1).Text

			inputFname = inputDir & "\" & inputFile

			scriptFile = txtScript.Text

			If outFileSingleMultiple = "SINGLE" Then
				' A timestamp to the second plus the row index keeps names distinct within a run,
				' even when several rows start in the same second.
				tempStr = VB6.Format(Today, "yyyymmdd") & VB6.Format(TimeOfDay, "hhmmss") & "-" & i
				fnOutfile = wdir & "\" & tempStr & ".out.txt"

				rtlPos = InStrRev(outFileSingleName, System.IO.Path.DirectorySeparatorChar)
				' The combined path is split on its last path separator so the Output File view can
				' rebuild it from columns 3 and 4.
				outputdir = Mid(outFileSingleName, 1, rtlPos - 1)
				' For "D:\out\all.txt", rtlPos is 7, giving folder "D:\out" and name "all.txt".
				outFile = Mid(outFileSingleName, rtlPos + 1)
			Else
				tempStr = VB6.Format(Today, "yyyymmdd") & VB6.Format(TimeOfDay, "hhmmss") & "-" & i

				sectionFile = wdir & "\" & tempStr & ".igs"

				If outFolder = "SAME_AS_INPUT" Then
					outputdir = inputDir
				Else
					outputdir = outFolder
				End If
				If outFilenameType = "SAME_AS_INPUT" Then
					outFile = inputFile
				ElseIf outFilenameType = "SUFFIX" Then
					' The suffix goes after the whole name, extension included, so "a.txt" with
					' suffix "-x" becomes "a.txt-x".
					outFile = inputFile & suffix
				ElseIf outFilenameType = "PREFIX" Then
					outFile = prefix & inputFile
				Else
				End If
				fnOutfile = outputdir & "\" & outFile
			End If

			If stopSignal Then
				Exit For
			End If

			' Only exact string equality is tested; a conflicting row gets just this status and
			' keeps blank output columns.
			If fnOutfile = inputFname Or fnOutfile = scriptFile Then
				lstFiles.Items.Item(i).SubItems(2).Text = "Filename conflict. Skipping..."
			Else
				lstFiles.Items.Item(i).SubItems(2).Text = "Processing..."

				actualInputFile = inputFname

				'Call p2t.exe to convert input file
				If UCase(StrReverse(Mid(StrReverse(inputFname), 1, 4))) = ".PDF" Then
					procname = My.Application.Info.DirectoryPath & "\p2t.exe"

					'Shell function on p2t.exe
					tempStr = VB6.Format(Today, "yyyymmdd") & VB6.Format(TimeOfDay, "hhmmss") & "-" & i

					actualInputFile = wdir & "\" & tempStr & ".pdftext"
					cmdstring = """" & procname & """" & "  """ & inputFname & """" & "  """ & actualInputFile & """" & " "

					Shell32Bit(cmdstring, "Yes")

					unicodeToAscii(actualInputFile)
				End If

				tempStr = VB6.Format(Today, "yyyymmdd") & VB6.Format(TimeOfDay, "hhmmss") & "-" & i

				sectionFile = wdir & "\" & tempStr & ".igs"
				errorFile = wdir & "\" & tempStr & ".igl"

				'Call parse.exe to execute EvbeLio script
				procname = My.Application.Info.DirectoryPath & "\parse.exe"
				' parse.exe gets the input with -i, the script with -c, the output with -o, the
				' section file with -s and the error log with -l.
				cmdstring = """" & procname & """" & " -i " & """" & actualInputFile & """" & " -c " & """" & scriptFile & """" & " -o " & """" & fnOutfile & """" & " -s " & """" & sectionFile & """" & " -l " & """" & errorFile & """"

				Shell32Bit(cmdstring, "Yes")

				If outFileSingleMultiple = "SINGLE" Then
					' Empty or missing results add nothing to the combined file.
					If Dir(fnOutfile) <> "" AndAlso FileLen(fnOutfile) > 0 Then
						System.IO.File.AppendAllText(outFileSingleName, System.IO.File.ReadAllText(fnOutfile))
					End If
				End If

				errorStr = "Done"
				' The status is "Error" only when the log exists and has content; a missing log
				' counts as "Done".
				If Dir$(errorFile) <> "" Then
					errorLog = objFSO.GetFile(errorFile)

					If errorLog.Size > 0 Then
						errorStr = "Error"
					End If
				End If
				lstFiles.Items.Item(i).SubItems(2).text = errorStr
				' In single mode these columns point to the combined file, not to the per-file
				' temporary output.
				lstFiles.Items.Item(i).SubItems(3).text = outputdir
				lstFiles.Items.Item(i).SubItems(4).text = outFile
				lstFiles.Items.Item(i).SubItems(5).text = errorFile
				lstFiles.Items.Item(i).SubItems(6).text = sectionFile
			End If
		Next i

		' Returns the buttons to selection mode whether the loop ended normally or through Stop.
		screenState = "SELECT"
		SetControls()

	End Sub

	Private Sub cmdRemove_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRemove.Click
		Dim i As Short
		Dim lastIndex As Short

		i = 0
		lastIndex = lstFiles.Items.Count - 1
		' The index advances only when a row is kept, because RemoveAt shifts later rows down. For
		' example, with rows 0 to 2 and the first two selected, index 0 is removed twice, and then
		' the former row 2 is checked at index 0.
		Do While i <= lastIndex
			If lstFiles.Items.Item(i).Selected Then
				lstFiles.Items.RemoveAt(i)
				lastIndex = lastIndex - 1
			Else
				i = i + 1
			End If
		Loop

		SetControls()

	End Sub

	Private Sub cmdScriptOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdScriptOpen.Click

		On Error GoTo ErrorHandler

		mdiEvbelio.commdlgOpen.FileName = ""
		mdiEvbelio.commdlgOpen.Filter = "EvbeLio Script File| *.*"
		' Cancel keeps the previously chosen script.
		If mdiEvbelio.commdlgOpen.ShowDialog() = DialogResult.Cancel Then Exit Sub

		multiScriptFileName = mdiEvbelio.commdlgOpen.FileName
		txtScript.Text = multiScriptFileName

		SetControls()
		Exit Sub

ErrorHandler: 
		If Err.Number = 32755 Then

			Exit Sub
		Else
			MsgBox("Action failed")
			Exit Sub

		End If

	End Sub

	Private Sub cmdScriptView_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdScriptView.Click
		' The text box holds a path only after a script is picked, so an empty box has nothing to
		' view.
		If txtScript.Text = "" Then
			Exit Sub
		End If

		frmMultiView.filenameMultiView = txtScript.Text
		frmMultiView.displaynameMultiView = txtScript.Text
		frmMultiView.ShowDialog()

	End Sub

	Private Sub cmdSectionView_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSectionView.Click
		Dim i As Short
		Dim filename As String

		For i = 0 To lstFiles.Items.Count - 1
			If lstFiles.Items.Item(i).Selected Then
				filename = lstFiles.Items.Item(i).SubItems(6).Text

				If filename = "" Then
					Exit Sub
				End If

				If Dir(filename) <> "" Then
					Exit For
				End If
			End If
		Next i

		' As in the other view buttons, a full pass with no existing file leaves i past the last
		' row.
		If i > lstFiles.Items.Count - 1 Then
			Exit Sub
		End If

		frmMultiView.filenameMultiView = filename
		frmMultiView.displaynameMultiView = "Sections"
		frmMultiView.ShowDialog()
	End Sub

	Private Sub cmdStop_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdStop.Click
		stopSignal = True
	End Sub

	Private Sub SetControls()
		If screenState = "SELECT" Then
			cmdAdd.Enabled = True
			cmdExit.Enabled = True
			cmdInputView.Enabled = True
			cmdOutOptions.Enabled = True
			cmdOutputView.Enabled = True
			' Process needs both a script and at least one file; Add, Remove and script selection
			' each call this again to recheck.
			If txtScript.Text <> "" And lstFiles.Items.Count > 0 Then
				cmdProcess.Enabled = True
			Else
				cmdProcess.Enabled = False
			End If
			cmdRemove.Enabled = True
			cmdScriptOpen.Enabled = True
			cmdScriptView.Enabled = True
			cmdStop.Enabled = False
			cmdErrorView.Enabled = True
			cmdSectionView.Enabled = True
		ElseIf screenState = "PROCESSING" Then
			' Only Stop stays usable while files are running, which keeps the list and options
			' fixed during the loop.
			cmdAdd.Enabled = False
			cmdExit.Enabled = False
			cmdInputView.Enabled = False
			cmdOutOptions.Enabled = False
			cmdOutputView.Enabled = False
			cmdProcess.Enabled = False
			cmdRemove.Enabled = False
			cmdScriptOpen.Enabled = False
			cmdScriptView.Enabled = False
			cmdStop.Enabled = True
			cmdErrorView.Enabled = False
			cmdSectionView.Enabled = False
		Else

		End If

	End Sub

	Private Sub frmMultiple_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' With these defaults, "C:\data\a.txt" produces "C:\data\Out-a.txt".
		Me.outFileSingleMultiple = "MULTIPLE"
		outFolder = "SAME_AS_INPUT"
		outFilenameType = "PREFIX"
		prefix = "Out-"

		screenState = "SELECT"
		SetControls()
	End Sub

End Class
