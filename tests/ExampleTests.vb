Imports System.Drawing
Imports Evbelio

Public Class ExampleTests

    ''' <summary>
    ''' The examples folder is looked up one level above the folder that holds the test binaries.
    ''' </summary>
    Private Shared ReadOnly examples As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "examples"))

    <Fact>
    Public Sub ExampleMenuFillsTheThreeTabsAndClearsThePanes()
        ' StartProgram returns at once when the main window from an earlier test is still open, so
        ' the tests share one running program.
        UI.StartProgram()
        Dim shown = UI.Answering(Sub()
                                     ProgramState.ForgetChanges()
                                     ' Old text is put in both panes first, so the blank panes
                                     ' asserted below prove the menu click cleared them.
                                     UI.Forms.frmError.richTextError.Text = "old error"
                                     UI.Forms.frmSection.richTextSection.Text = "old section"
                                     UI.Forms.mdiEvbelio.mnuFilterLines.PerformClick()
                                     Dim editor = UI.Forms.frmTextControl
                                     Dim folder As String = Path.Combine(examples, "FilterLines")
                                     ' The file must equal the box's text plus one trailing line
                                     ' feed, so the box holds the file without its final newline.
                                     Assert.Equal(File.ReadAllText(Path.Combine(folder, "input.txt")), editor.richTextInput.Text & vbLf)
                                     Assert.Equal(File.ReadAllText(Path.Combine(folder, "script.txt")), editor.richTextScript.Text & vbLf)
                                     Assert.Equal(File.ReadAllText(Path.Combine(folder, "output.txt")), editor.richTextOutput.Text & vbLf)
                                     Assert.Equal(0, editor.tabFiles.SelectedIndex)
                                     Assert.Equal("", UI.Forms.frmError.richTextError.Text)
                                     Assert.Equal("", UI.Forms.frmSection.richTextSection.Text)
                                     Dim script = editor.richTextScript
                                     ' The whole word is selected so that SelectionColor reports
                                     ' the single colour it was given.
                                     script.Select(script.Text.IndexOf("startCriteria"), "startCriteria".Length)
                                     Assert.Equal(Color.Blue.ToArgb(), script.SelectionColor.ToArgb())
                                     script.Select(0, 1)
                                     Assert.Equal(Color.Green.ToArgb(), script.SelectionColor.ToArgb())
                                     ' Seven characters starting at the first double quote must
                                     ' all be red.
                                     script.Select(script.Text.IndexOf(""""), 7)
                                     Assert.Equal(Color.Red.ToArgb(), script.SelectionColor.ToArgb())
                                 End Sub)
        ' An empty list means no modal dialog opened while the body ran.
        Assert.Empty(shown)
    End Sub

    <Fact>
    Public Sub EveryExampleMenuItemOpensItsFolderWithoutAMessage()
        UI.StartProgram()
        Dim opened As New List(Of String)
        Dim shown = UI.Answering(Sub()
                                     ' The stack walks the Examples menu depth first. Submenus are
                                     ' expanded and only leaf items are clicked.
                                     Dim items As New Stack(Of ToolStripMenuItem)(UI.Forms.mdiEvbelio.mnuExamples.DropDownItems.OfType(Of ToolStripMenuItem)())
                                     Do While items.Count > 0
                                         Dim item = items.Pop()
                                         If item.HasDropDownItems Then
                                             For Each child In item.DropDownItems.OfType(Of ToolStripMenuItem)()
                                                 items.Push(child)
                                             Next
                                         Else
                                             ' Changes are cleared before each click. Otherwise a
                                             ' question about unsaved tabs would be answered
                                             ' Cancel and would appear in shown.
                                             ProgramState.ForgetChanges()
                                             item.PerformClick()
                                             ' Backslashes are turned into slashes so the parent
                                             ' folder's name is found whichever separator the
                                             ' stored path uses.
                                             opened.Add(Path.GetFileName(Path.GetDirectoryName(modMain.scriptFileName.Replace("\", "/"))))
                                             Assert.EndsWith("output.txt", modMain.outputFileName)
                                             Assert.EndsWith("input.txt", modMain.inputfilename)
                                         End If
                                     Loop
                                 End Sub)
        Assert.Empty(shown)
        ' Only distinct folder names are counted, so two items that open the same folder count
        ' once.
        Assert.Equal(23, opened.Distinct().Count())
    End Sub

End Class
