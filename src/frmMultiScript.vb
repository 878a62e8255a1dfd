' Runs a batch of script files against one input file by launching external programs, and shows
' each script's results as a row in lstFiles. The row columns are: 0 script folder, 1 script name,
' 2 status, 3 output folder, 4 output name, 5 error log path and 6 sections path. cmdProcess
' clears the app data folder and turns a PDF input into text with p2t.exe. It then runs parse.exe
' once per row and fills columns 2 to 6. screenState tells SetControls which buttons to enable.
' stopSignal lets the Stop button end the batch between rows. The view buttons open frmMultiView
' on a file named in the selected row.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class frmMultiScript
	Inherits System.Windows.Forms.Form
	
	Dim multiInputFileName As String
	''' <summary>
	''' Either "SAME_AS_SCRIPT", which puts each output in its own script's folder, or a folder path
	''' that cmdProcess uses for every row.
	''' </summary>
	Public outFolder As String
	Public prefix As String
	Public suffix As String
	''' <summary>
	''' Expected to be "SAME_AS_SCRIPT", "SUFFIX" or "PREFIX", which choose how cmdProcess builds
	''' the output name from the script name.
	''' </summary>
	Public outFilenameType As String
	''' <summary>
	''' Set by cmdStop and checked once per row, before that row starts. A program that is already
	''' running is not interrupted.
	''' </summary>
	Public stopSignal As Boolean
	''' <summary>
	''' "SELECT" or "PROCESSING". Any other value makes SetControls leave every button as it is.
	''' </summary>
	Public screenState As String
	
	Private Sub cmdAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAdd.Click
		Dim scriptFilenames() As String
		Dim fileCount As Short
		Dim filename As String
		Dim tpath As String
		Dim position As Short
		Dim newItem As System.Windows.Forms.ListViewItem
		Dim subItemCount As Short
		Dim i As Short
		
		On Error GoTo ErrorHandler
		mdiEvbelio.commdlgOpen.FileName = ""
		mdiEvbelio.commdlgOpen.Filter = "EvbeLio Script Files| *.*"
		mdiEvbelio.commdlgOpen.Multiselect = True
		mdiEvbelio.commdlgOpen.CheckPathExists = True
		mdiEvbelio.commdlgOpen.ShowDialog()
		scriptFilenames = VB6.CopyArray(mdiEvbelio.commdlgOpen.FileNames)
		fileCount = UBound(scriptFilenames) + 1
		' No name, or a single empty one, means nothing was chosen.
		If fileCount = 0 OrElse (fileCount = 1 And scriptFilenames(0) = "") Then
			Exit Sub
		End If
		For i = 0 To fileCount - 1
			filename = scriptFilenames(i)
			' The path is split at the last path separator. The folder goes to column 0 and the bare
			' name to column 1.
			position = InStrRev(filename, System.IO.Path.DirectorySeparatorChar)
			' Example: "C:\a\s1.txt" has its last separator at position 5, giving folder "C:\a"
			' and name "s1.txt".
			tpath = Mid(filename, 1, position - 1)
			filename = Mid(filename, position + 1)
			lstFiles.Items.Add(tpath)
			subItemCount = lstFiles.Items.Count
			newItem = lstFiles.Items.Item(subItemCount - 1)
			' The item's own text counts as subitem 0, so this adds six empty subitems. That way
			' columns 1 to 6 exist for every later read and write.
			Do While newItem.SubItems.Count < 7
				newItem.SubItems.Add("")
			Loop 
			newItem.SubItems(1).Text = filename
		Next i
		
		Call SetControls()
		Exit Sub
		
ErrorHandler: 
		'if not user canceled, report error
		If Err.Number = 32755 Then
			Exit Sub
		End If
		MsgBox("Action failed")
	End Sub
	
	''' <summary>
	''' Uses the first selected row whose error log still exists. A selected row with an empty path
	''' ends the handler. A selected row whose log is missing is passed over.
	''' </summary>
	Private Sub cmdErrorView_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdErrorView.Click
		Dim i As Short
		Dim errFilename As String
		
		For i = 0 To lstFiles.Items.Count - 1
			If lstFiles.Items.Item(i).Selected Then
				errFilename = lstFiles.Items.Item(i).SubItems(5).Text
				If errFilename = "" Then
					Exit Sub
				End If
				If Dir(errFilename) <> "" Then
					Exit For
				End If
			End If
		Next i
		' When the loop finishes without Exit For, i equals the item count, so no usable file was
		' found.
		If i > lstFiles.Items.Count - 1 Then
			Exit Sub
		End If
		frmMultiView.filenameMultiView = errFilename
		frmMultiView.displaynameMultiView = "Error"
		frmMultiView.ShowDialog()
		
	End Sub
	
	Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
		Me.Close()
	End Sub
	
	Private Sub cmdInputOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdInputOpen.Click
		On Error GoTo ErrorHandler
		mdiEvbelio.commdlgOpen.FileName = ""
		mdiEvbelio.commdlgOpen.Filter = "EvbeLio Input File| *.*"
		' On Cancel the text box keeps its earlier value.
		If mdiEvbelio.commdlgOpen.ShowDialog() = DialogResult.Cancel Then Exit Sub
		multiInputFileName = mdiEvbelio.commdlgOpen.FileName
		txtInput.Text = multiInputFileName
		Call SetControls()
		Exit Sub
		
ErrorHandler: 
		'if not user canceled, report error
		If Err.Number = 32755 Then
			Exit Sub
		End If
		MsgBox("Action failed")
	End Sub
	
	Private Sub cmdInputView_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdInputView.Click
		Dim filename As String
		filename = txtInput.Text
		If filename = "" Then
			Exit Sub
		End If
		frmMultiView.filenameMultiView = filename
		frmMultiView.displaynameMultiView = filename
		frmMultiView.ShowDialog()
	End Sub
	
	Private Sub cmdOutOptions_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOutOptions.Click
		frmMultiScriptOptions.ShowDialog()
	End Sub
	
	''' <summary>
	''' Joins columns 3 and 4, which cmdProcess fills only for rows it actually ran. It picks a row
	''' the same way cmdErrorView does.
	''' </summary>
	Private Sub cmdOutputView_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOutputView.Click
		Dim i As Short
		Dim foldername As String
		Dim filename As String
		Dim fullname As String
		
		For i = 0 To lstFiles.Items.Count - 1
			If lstFiles.Items.Item(i).Selected Then
				foldername = lstFiles.Items.Item(i).SubItems(3).Text
				filename = lstFiles.Items.Item(i).SubItems(4).Text
				If foldername = "" Or filename = "" Then
					Exit Sub
				End If
				fullname = foldername & "\" & filename
				If Dir(fullname) <> "" Then
					Exit For
				End If
			End If
		Next i
		If i > lstFiles.Items.Count - 1 Then
			Exit Sub
		End If
		frmMultiView.filenameMultiView = fullname
		frmMultiView.displaynameMultiView = fullname
		frmMultiView.ShowDialog()
		
	End Sub
	
	Private Sub cmdProcess_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdProcess.Click
		screenState = "PROCESSING"
		Call SetControls()
		stopSignal = False
		Dim i As Object
		Dim filename As Object
		Dim scriptFilename, scriptFullname As String
		Dim inputFullPath, scriptFolder, outputFolder, outputFilename, scriptOutputFolder As String
		Dim outputFullPath As String
		Dim scriptErrorFilename, scriptSectionsFilename As String
		Dim cmdstring, procname As Object
		Dim status As String
		Dim fileSyst As Object
		Dim errorLog As Object
		Dim tAppdatadir As String
		Dim pdfInputFilename As String
		
		tAppdatadir = appdatadir
		
		' Removes every earlier log, sections and converted file. Columns 5 and 6 from a previous
		' run still hold old paths, but their files are gone, so the view buttons' Dir checks skip
		' them.
		Call DeleteAllFilesInDir(tAppdatadir)
		For i = 0 To lstFiles.Items.Count - 1
			lstFiles.Items.Item(i).SubItems(2).text = ""
			lstFiles.Items.Item(i).SubItems(3).text = ""
			lstFiles.Items.Item(i).SubItems(4).text = ""
		Next i
		inputFullPath = txtInput.Text
		pdfInputFilename = inputFullPath
		' Compares the last four characters without regard to case. For "Report.pdf", the last
		' four are ".pdf", which becomes ".PDF".
		If UCase(StrReverse(Mid(StrReverse(inputFullPath), 1, 4))) = ".PDF" Then
			procname = My.Application.Info.DirectoryPath & "\p2t.exe"
			' The base name is the date and time to the second, so each run gets a new name for
			' the converted text.
			filename = VB6.Format(Today, "yyyymmdd") + VB6.Format(TimeOfDay, "hhmmss")
			pdfInputFilename = tAppdatadir & "\" & filename & ".pdftext"
			cmdstring = """" & procname & """ " & " """ & inputFullPath & """ " & " """ & pdfInputFilename & """ "
			' After conversion and unicodeToAscii, pdfInputFilename is the input given to every
			' script. Non-PDF inputs are passed to the scripts as they are.
			Call Shell32Bit(cmdstring, "Yes")
			Call unicodeToAscii(pdfInputFilename)
		End If
		
		For i = 0 To lstFiles.Items.Count - 1
			scriptFolder = lstFiles.Items.Item(i).SubItems(0).Text
			scriptFilename = lstFiles.Items.Item(i).SubItems(1).Text
			scriptFullname = scriptFolder & "\" & scriptFilename
			
			If outFolder = "SAME_AS_SCRIPT" Then
				scriptOutputFolder = scriptFolder
			Else
				scriptOutputFolder = outFolder
			End If
			
			' With the defaults, the script "s1.txt" gives "Out-s1.txt". If outFilenameType
			' matches none of the three values, outputFilename keeps the previous row's value.
			If outFilenameType = "SAME_AS_SCRIPT" Then
				outputFilename = scriptFilename
			ElseIf outFilenameType = "SUFFIX" Then 
				outputFilename = scriptFilename & suffix
			ElseIf outFilenameType = "PREFIX" Then 
				outputFilename = prefix & scriptFilename
			End If
			
			outputFullPath = scriptOutputFolder & "\" & outputFilename
			' A stop leaves this row and all later rows with a blank status.
			If stopSignal Then
				Exit For
			End If
			' This is an exact text comparison. It keeps a script from writing over the input file
			' or over itself.
			If outputFullPath = inputFullPath Or outputFullPath = scriptFullname Then
				lstFiles.Items.Item(i).SubItems(2).Text = "Filename conflict. Skipping..."
			Else
				lstFiles.Items.Item(i).SubItems(2).Text = "Processing..."
				' Adding "-" and the row index keeps names apart when several rows start within
				' the same second.
				filename = VB6.Format(Today, "yyyymmdd") + VB6.Format(TimeOfDay, "hhmmss") & "-" & i
				
				scriptSectionsFilename = tAppdatadir & "\" & filename & ".igs"
				scriptErrorFilename = tAppdatadir & "\" & filename & ".igl"
				procname = My.Application.Info.DirectoryPath & "\parse.exe"
				' Passes parse.exe the input (-i), script (-c), output (-o), sections file (-s)
				' and error log (-l), each in quotes so paths with spaces stay whole.
				cmdstring = """" & procname & """" & " -i " & """" & pdfInputFilename & """" & " -c " & """" & scriptFullname & """" & " -o " & """" & outputFullPath & """" & " -s " & """" & scriptSectionsFilename & """" & " -l " & """" & scriptErrorFilename & """"
				
				Call Shell32Bit(cmdstring, "Yes")
				' Lets the list repaint and lets a Stop click be handled before the next row.
				System.Windows.Forms.Application.DoEvents()
				
				status = "Done"
				
				' The status becomes "Error" only when the log exists and is non-empty. A missing
				' or empty log counts as "Done".
				fileSyst = CreateObject("Scripting.FileSystemObject")
				If Dir(scriptErrorFilename) <> "" Then
					errorLog = fileSyst.GetFile(scriptErrorFilename)
					If errorLog.Size > 0 Then
						status = "Error"
					End If
				End If
				
				lstFiles.Items.Item(i).SubItems(2).Text = status
				lstFiles.Items.Item(i).SubItems(3).Text = scriptOutputFolder
				lstFiles.Items.Item(i).SubItems(4).Text = outputFilename
				lstFiles.Items.Item(i).SubItems(5).Text = scriptErrorFilename
				lstFiles.Items.Item(i).SubItems(6).Text = scriptSectionsFilename
			End If
		Next i
		screenState = "SELECT"
		Call SetControls()
	End Sub
	
	''' <summary>
	''' After RemoveAt, the next item moves into index i. Stepping i back before the increment makes
	''' the loop check that item too.
	''' </summary>
	Private Sub cmdRemove_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRemove.Click
		Dim i As Short
		i = 0
		Do While i <= lstFiles.Items.Count - 1
			If lstFiles.Items.Item(i).Selected Then
				lstFiles.Items.RemoveAt(i)
				i = i - 1
			End If
			i = i + 1
		Loop 
		Call SetControls()
	End Sub
	
	Private Sub cmdScriptOpen_Click()
	End Sub
	
	''' <summary>
	''' Joins columns 0 and 1 to get the script path, choosing the row the same way cmdErrorView
	''' does.
	''' </summary>
	Private Sub cmdScriptView_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdScriptView.Click
		Dim i As Short
		Dim foldername As String
		Dim filename As String
		Dim fullname As String
		
		For i = 0 To lstFiles.Items.Count - 1
			If lstFiles.Items.Item(i).Selected Then
				foldername = lstFiles.Items.Item(i).SubItems(0).Text
				filename = lstFiles.Items.Item(i).SubItems(1).Text
				If foldername = "" Or filename = "" Then
					Exit Sub
				End If
				fullname = foldername & "\" & filename
				If Dir(fullname) <> "" Then
					Exit For
				End If
			End If
		Next i
		If i > lstFiles.Items.Count - 1 Then
			Exit Sub
		End If
		frmMultiView.filenameMultiView = fullname
		frmMultiView.displaynameMultiView = fullname
		frmMultiView.ShowDialog()
		
	End Sub
	
	''' <summary>
	''' Shows column 6, the sections file written by parse.exe, choosing the row the same way
	''' cmdErrorView does.
	''' </summary>
	Private Sub cmdSectionView_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSectionView.Click
		Dim i As Short
		Dim sectionFilename As String
		
		For i = 0 To lstFiles.Items.Count - 1
			If lstFiles.Items.Item(i).Selected Then
				sectionFilename = lstFiles.Items.Item(i).SubItems(6).Text
				If sectionFilename = "" Then
					Exit Sub
				End If
				If Dir(sectionFilename) <> "" Then
					Exit For
				End If
			End If
		Next i
		If i > lstFiles.Items.Count - 1 Then
			Exit Sub
		End If
		frmMultiView.filenameMultiView = sectionFilename
		frmMultiView.displaynameMultiView = "Sections"
		frmMultiView.ShowDialog()
		
	End Sub
	
	Private Sub cmdStop_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdStop.Click
		stopSignal = True
	End Sub
	
	''' <summary>
	''' Called after every change to the input, the list or screenState. While processing, only Stop
	''' is enabled, so the list and settings cannot change during a run.
	''' </summary>
	Private Sub SetControls()
		Dim inputFilename As String
		
		inputFilename = txtInput.Text
		
		If screenState = "SELECT" Then
			cmdAdd.Enabled = True
			cmdExit.Enabled = True
			cmdInputView.Enabled = True
			cmdOutOptions.Enabled = True
			cmdOutputView.Enabled = True
			' Processing needs both an input path and at least one script row.
			If inputFilename <> "" And lstFiles.Items.Count > 0 Then
				cmdProcess.Enabled = True
			Else
				cmdProcess.Enabled = False
			End If
			cmdRemove.Enabled = True
			cmdInputOpen.Enabled = True
			cmdScriptView.Enabled = True
			cmdStop.Enabled = False
			cmdErrorView.Enabled = True
			cmdSectionView.Enabled = True
		ElseIf screenState = "PROCESSING" Then 
			cmdAdd.Enabled = False
			cmdExit.Enabled = False
			cmdInputView.Enabled = False
			cmdOutOptions.Enabled = False
			cmdOutputView.Enabled = False
			cmdProcess.Enabled = False
			cmdRemove.Enabled = False
			cmdInputOpen.Enabled = False
			cmdScriptView.Enabled = False
			cmdStop.Enabled = True
			cmdErrorView.Enabled = False
			cmdSectionView.Enabled = False
		Else
		End If
		
	End Sub
	
	''' <summary>
	''' By default each output goes into its script's folder, with "Out-" added to the front of the
	''' script name.
	''' </summary>
	Private Sub frmMultiScript_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		outFolder = "SAME_AS_SCRIPT"
		outFilenameType = "PREFIX"
		prefix = "Out-"
		screenState = "SELECT"
		Call SetControls()
	End Sub
	
	Private Sub txtScript_Change()
	End Sub
End Class
