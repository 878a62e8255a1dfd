Imports System.Drawing
Imports System.Text
Imports Evbelio

Public Class ExtractionTests

    ''' <summary>
    ''' Only its first line is a # comment, so parse.exe's statement check passes; the doubled
    ''' quotes leave an empty "" literal in the script.
    ''' </summary>
    Friend Const GoodScript As String = "# keep every line" & vbLf & "startCriteria" & vbLf & "    Line IsSubstring """"" & vbLf & "output" & vbLf & "    Line" & vbLf

    ''' <summary>A one-page PDF that shows text in one line.</summary>
    Friend Shared Sub WritePdf(ByVal fileName As String, ByVal text As String)
        ' The text sits unescaped inside PDF parentheses, so it must be plain ASCII with no
        ' parentheses or backslashes.
        Dim content As String = "BT /F1 12 Tf 20 150 Td (" & text & ") Tj ET"
        Dim objects() As String = {"<< /Type /Catalog /Pages 2 0 R >>", "<< /Type /Pages /Kids [3 0 R] /Count 1 >>",
            "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 300 200] /Contents 4 0 R /Resources << /Font << /F1 5 0 R >> >> >>",
            "<< /Length " & content.Length & " >>" & vbLf & "stream" & vbLf & content & vbLf & "endstream",
            "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica >>"}
        Dim pdf As New StringBuilder("%PDF-1.4" & vbLf)
        Dim offsets As New List(Of Integer)
        For i As Integer = 0 To objects.Length - 1
            ' The builder length before each object is its byte offset only because the file is
            ' written as ASCII; the first object starts at 9, after "%PDF-1.4" and its line feed.
            offsets.Add(pdf.Length)
            pdf.Append((i + 1) & " 0 obj" & vbLf & objects(i) & vbLf & "endobj" & vbLf)
        Next
        Dim xref As Integer = pdf.Length
        ' Entry 0 is the free head of the xref list, so the table holds objects.Length + 1
        ' entries, here 6, each 20 bytes with its line feed.
        pdf.Append("xref" & vbLf & "0 " & (objects.Length + 1) & vbLf & "0000000000 65535 f " & vbLf)
        offsets.ForEach(Sub(o) pdf.Append(o.ToString("0000000000") & " 00000 n " & vbLf))
        ' startxref carries the table's offset so a reader can find it from the end of the file.
        pdf.Append("trailer" & vbLf & "<< /Size " & (objects.Length + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
        File.WriteAllText(fileName, pdf.ToString(), Encoding.ASCII)
    End Sub

    ''' <summary>The temp files of runs in the data folder.</summary>
    Private Shared Function TempFilesLeft() As String()
        ' Matches extensions starting with .ig, such as the .igc script copy a run makes;
        ' backslashes become slashes for non-Windows paths.
        Return Directory.GetFiles(modMain.appdatadir.Replace("\", "/")).Where(Function(f) Path.GetExtension(f).StartsWith(".ig")).ToArray()
    End Function

    <Fact>
    Public Sub RunOnSavedFilesFillsOutputAndSections()
        UI.StartProgram()
        Dim folder = UI.NewFolder()
        Dim input As String = Path.Combine(folder, "in.txt"), script As String = Path.Combine(folder, "script.txt")
        File.WriteAllText(input, "one" & vbLf & "two" & vbLf)
        File.WriteAllText(script, GoodScript)
        Dim before As String() = Nothing
        Dim shown = UI.Answering(Sub()
                                     ProgramState.ForgetChanges()
                                     ' The temp files are listed before the run so the last check
                                     ' proves the run left none behind.
                                     before = TempFilesLeft()
                                     modMain.inputOpen(input)
                                     modMain.scriptOpen(script)
                                     ' Both files are saved, so the run asks nothing, which the
                                     ' empty shown list checks.
                                     UI.Forms.mdiEvbelio.BTN_RUN.PerformClick()
                                     Dim editor = UI.Forms.frmTextControl
                                     Assert.Equal("one" & vbLf & "two", editor.richTextOutput.Text.TrimEnd())
                                     ' Tab 2 is Output; the run selects it and marks it changed
                                     ' with "*" because the new output is not saved.
                                     Assert.Equal("*Output ", editor.tabFiles.TabPages(2).Text)
                                     Assert.Equal(2, editor.tabFiles.SelectedIndex)
                                     Assert.Contains("lines 1 to 2", UI.Forms.frmSection.richTextSection.Text)
                                     Assert.Equal("", UI.Forms.frmError.richTextError.Text)
                                     Assert.True(UI.Forms.mdiEvbelio.mnuExtractRun.Enabled)
                                     Assert.False(UI.Forms.frmLoading.Visible)
                                 End Sub)
        Assert.Empty(shown)
        Assert.Equal(before, TempFilesLeft())
    End Sub

    <Fact>
    Public Sub RunOnUnsavedEditsUsesTempCopiesAndShowsTheErrorLogInRed()
        UI.StartProgram()
        Dim before As String() = Nothing
        ' Both tabs hold unsaved edits, so the run works on temp copies: the log names the .igc
        ' copy of the script, and the copies are gone afterwards.
        UI.Answering(Sub()
                         ProgramState.ForgetChanges()
                         before = TempFilesLeft()
                         Dim editor = UI.Forms.frmTextControl
                         editor.richTextInput.Text = "typed input"
                         editor.SetFileChanged("Input")
                         editor.richTextScript.Text = "# nothing but a comment"
                         editor.SetFileChanged("Script")
                         UI.Forms.mdiEvbelio.mnuExtractRun.PerformClick()
                         Dim errors = UI.Forms.frmError.richTextError
                         Assert.Contains("has no statements", errors.Text)
                         Assert.Contains(".igc", errors.Text)
                         ' The log's first six characters are red and the Errors pane becomes the
                         ' active child window.
                         errors.Select(0, 6)
                         Assert.Equal(Color.Red.ToArgb(), errors.SelectionColor.ToArgb())
                         Assert.Same(UI.Forms.frmError, UI.Forms.mdiEvbelio.ActiveMdiChild)
                         Assert.Equal("", editor.richTextOutput.Text)
                         ProgramState.ForgetChanges()
                     End Sub)
        Assert.Equal(before, TempFilesLeft())
    End Sub

    <Fact>
    Public Sub OpeningAPdfPutsItsTextInTheInputTab()
        UI.StartProgram()
        Dim folder = UI.NewFolder()
        ' The upper-case .PDF extension is still read as a PDF and converted.
        Dim pdf As String = Path.Combine(folder, "invoice.PDF"), missing As String = Path.Combine(folder, "missing.pdf")
        WritePdf(pdf, "Invoice 42 total 100")
        Dim shown = UI.Answering(Sub()
                                     ProgramState.ForgetChanges()
                                     modMain.inputOpen(pdf)
                                     Assert.Equal("Invoice 42 total 100", UI.Forms.frmTextControl.richTextInput.Text.Trim())
                                     ' The opened input is the converted text, stored under a
                                     ' .pdftext name.
                                     Assert.EndsWith(".pdftext", modMain.inputfilename)
                                     ' A missing file leaves the open text with its own name.
                                     modMain.inputOpen(missing)
                                     Assert.EndsWith(".pdftext", modMain.inputfilename)
                                     ' Saving after the failed open writes under the .pdftext
                                     ' name, so missing.pdf is never created and the only message
                                     ' shown is "Action failed".
                                     modMain.inputSave()
                                 End Sub)
        Assert.Equal({"Action failed"}, shown.ToArray())
        Assert.False(File.Exists(missing))
    End Sub

End Class
