Imports Evbelio

Public Class BatchScreenTests


    ''' <summary>
    ''' Reads column 2 of each row, the status text the batch screen writes, in row order so all
    ''' rows compare as one array.
    ''' </summary>
    Private Shared Function Statuses(ByVal list As ListView) As String()
        Return list.Items.Cast(Of ListViewItem).Select(Function(row) row.SubItems(2).Text).ToArray()
    End Function

    <Fact>
    Public Sub ManyInputsOneScriptGoIntoOneCombinedFile()
        UI.StartProgram()
        Dim folder = UI.NewFolder()
        Dim a As String = Path.Combine(folder, "a.txt"), b As String = Path.Combine(folder, "b.txt"), c As String = Path.Combine(folder, "c.txt")
        Dim script As String = Path.Combine(folder, "script.txt"), combined As String = Path.Combine(folder, "all.txt")
        File.WriteAllText(a, "alpha" & vbLf)
        File.WriteAllText(b, "beta" & vbLf)
        File.WriteAllText(c, "gamma" & vbLf)
        File.WriteAllText(script, ExtractionTests.GoodScript)
        File.WriteAllText(combined, "old")
        ' The strings after the action answer its prompts in order: the three Add file choices,
        ' the script, the first output-options dialog set to one combined file, then the second
        ' options dialog.
        Dim shown = UI.Answering(Sub()
                                     Dim batch = UI.Forms.frmMultiple
                                     batch.Show()
                                     batch.cmdAdd.PerformClick()
                                     batch.cmdAdd.PerformClick()
                                     batch.cmdAdd.PerformClick()
                                     ' Removing row 1 drops b.txt, so two rows remain and both
                                     ' finish as Done.
                                     batch.lstFiles.Items(1).Selected = True
                                     batch.cmdRemove.PerformClick()
                                     batch.cmdScriptOpen.PerformClick()
                                     batch.cmdOutOptions.PerformClick()
                                     batch.cmdProcess.PerformClick()
                                     Assert.Equal({"Done", "Done"}, Statuses(batch.lstFiles))
                                     Assert.Equal({"a.txt", "c.txt"}, batch.lstFiles.Items.Cast(Of ListViewItem).Select(Function(row) row.SubItems(1).Text).ToArray())
                                     ' A failed check, then Cancel, keeps the single file.
                                     batch.cmdOutOptions.PerformClick()
                                     Assert.Equal("SINGLE", batch.outFileSingleMultiple)
                                     batch.lstFiles.Items(0).Selected = True
                                     ' In single-file mode, viewing row 0's output opens the
                                     ' combined file, so the last entry in shown ends with
                                     ' all.txt.
                                     batch.cmdOutputView.PerformClick()
                                     batch.Close()
                                 End Sub, "file:" & a, "file:" & b, "file:" & c, "file:" & script, "optSingleFile", "cmdSelectFile", "file:" & combined, "OK",
                                 "optMultipleFiles", "optSelectFolder", "OK", "OK", "Cancel", "Cancel")
        ' The old text is replaced, not appended to, and lines end with Environment.NewLine
        ' although the inputs used vbLf, since parse.exe writes its output with
        ' File.WriteAllLines.
        Assert.Equal("alpha" & Environment.NewLine & "gamma" & Environment.NewLine, File.ReadAllText(combined))
        Assert.EndsWith("all.txt", shown.Last())
    End Sub

    <Fact>
    Public Sub RowsThatWouldOverwriteTheirInputAreSkippedAndAFailedScriptMarksError()
        UI.StartProgram()
        Dim folder = UI.NewFolder()
        Dim input As String = Path.Combine(folder, "in.txt"), script As String = Path.Combine(folder, "only-comments.txt")
        File.WriteAllText(input, "data" & vbLf)
        File.WriteAllText(script, "# no statements" & vbLf)
        UI.Answering(Sub()
                         Dim batch = UI.Forms.frmMultiple
                         batch.Show()
                         batch.cmdAdd.PerformClick()
                         batch.cmdScriptOpen.PerformClick()
                         ' SAME_AS_INPUT would make in.txt its own output, so the row is skipped
                         ' and never run.
                         batch.outFilenameType = "SAME_AS_INPUT"
                         batch.cmdProcess.PerformClick()
                         Assert.Equal({"Filename conflict. Skipping..."}, Statuses(batch.lstFiles))
                         batch.outFilenameType = "SUFFIX"
                         batch.suffix = ".out"
                         ' With a .out suffix the run goes ahead, but parse.exe finds only a #
                         ' comment, logs "has no statements" and exits with 1, so the row shows
                         ' Error.
                         batch.cmdProcess.PerformClick()
                         Assert.Equal({"Error"}, Statuses(batch.lstFiles))
                         ' Column 5 holds the row's error log path, with backslashes turned into
                         ' slashes for non-Windows paths.
                         Assert.Contains("no statements", File.ReadAllText(batch.lstFiles.Items(0).SubItems(5).Text.Replace("\", "/")))
                         ' Into one combined file, a row with no output adds nothing.
                         batch.outFileSingleMultiple = "SINGLE"
                         batch.outFileSingleName = Path.Combine(folder, "all.txt")
                         ' The failed row has no output, so the combined file gets nothing and the
                         ' status stays Error.
                         batch.cmdProcess.PerformClick()
                         Assert.Equal({"Error"}, Statuses(batch.lstFiles))
                         batch.Close()
                     End Sub, "file:" & input, "file:" & script)
        Assert.Equal("data" & vbLf, File.ReadAllText(input))
    End Sub

    ''' <summary>
    ''' One input runs against each listed script; the second script holds only spaces, which
    ''' parse.exe treats as having no statements.
    ''' </summary>
    <Fact>
    Public Sub OnePdfInputRunsThroughEveryScript()
        UI.StartProgram()
        Dim folder = UI.NewFolder()
        Dim pdf As String = Path.Combine(folder, "report.pdf")
        Dim good As String = Path.Combine(folder, "good.txt"), bad As String = Path.Combine(folder, "bad.txt")
        ExtractionTests.WritePdf(pdf, "Total 7")
        File.WriteAllText(good, ExtractionTests.GoodScript)
        File.WriteAllText(bad, "   " & vbLf)
        UI.Answering(Sub()
                         Dim batch = UI.Forms.frmMultiScript
                         batch.Show()
                         batch.cmdInputOpen.PerformClick()
                         batch.cmdAdd.PerformClick()
                         batch.cmdAdd.PerformClick()
                         batch.cmdProcess.PerformClick()
                         Assert.Equal({"Done", "Error"}, Statuses(batch.lstFiles))
                         ' Column 4 names the row's output: "Out-" plus the script's file name.
                         Assert.Equal("Out-good.txt", batch.lstFiles.Items(0).SubItems(4).Text)
                         batch.Close()
                     End Sub, "file:" & pdf, "file:" & good, "file:" & bad)
        ' The text is trimmed because pdftotext with -layout may add spaces and line ends around
        ' it.
        Assert.Equal("Total 7", File.ReadAllText(Path.Combine(folder, "Out-good.txt")).Trim())
        ' The failed script leaves no output, since parse.exe writes one only when nothing went
        ' wrong.
        Assert.False(File.Exists(Path.Combine(folder, "Out-bad.txt")))
    End Sub

End Class
