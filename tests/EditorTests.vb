Imports System.Drawing
Imports Evbelio

Public Class EditorTests

    ''' <summary>
    ''' A tab caption's first character shows the file's state, "*" when changed and a space when
    ''' not, followed by the name and a space, e.g. "*Input " and " Input ".
    ''' </summary>
    Private Shared Function Caption(ByVal index As Integer) As String
        Return UI.Forms.frmTextControl.tabFiles.TabPages(index).Text
    End Function

    ''' <summary>
    ''' Inserts the text at the caret, then raises a key press, which is what these tests use to
    ''' mark the tab changed.
    ''' </summary>
    Private Shared Sub Type(ByVal box As RichTextBox, ByVal text As String)
        box.SelectedText = text
        UI.Raise(box, "OnKeyPress", New KeyPressEventArgs("x"c))
    End Sub

    <Fact>
    Public Sub FileMenusOpenSaveAskAndFollowTheSelectedTab()
        UI.StartProgram()
        Dim folder = UI.NewFolder()
        Dim input As String = Path.Combine(folder, "in.txt"), saved As String = Path.Combine(folder, "out.txt")
        File.WriteAllText(input, "first" & vbLf)
        ' The answers pick in.txt in the Open dialog, Cancel on New's save question, No on
        ' Close's, and out.txt in Save As.
        Dim shown = UI.Answering(Sub()
                                     ProgramState.ForgetChanges()
                                     Dim editor = UI.Forms.frmTextControl, main = UI.Forms.mdiEvbelio
                                     main.mnuInputOpen.PerformClick()
                                     Assert.Equal(input, editor.lblInputStatus.Text)
                                     ' The caret is at 0 after opening, so "more " goes in front
                                     ' of "first".
                                     Type(editor.richTextInput, "more ")
                                     Assert.Equal("*Input ", Caption(0))
                                     ' ChrW(19) is the character Ctrl+S types; the key handler
                                     ' saves the input, so the caption loses its "*" and the file
                                     ' starts with "more first".
                                     UI.Raise(editor.richTextInput, "OnKeyPress", New KeyPressEventArgs(ChrW(19)))
                                     Assert.Equal(" Input ", Caption(0))
                                     Assert.StartsWith("more first", File.ReadAllText(input))
                                     ' One more character makes the input changed again, so New
                                     ' and Close both ask about saving it.
                                     Type(editor.richTextInput, "x")
                                     main.mnuInputNew.PerformClick()
                                     ' Cancel on New's question leaves the text in place.
                                     Assert.Contains("more", editor.richTextInput.Text)
                                     main.mnuInputClose.PerformClick()
                                     ' No on Close's question clears the tab and its file label
                                     ' without saving.
                                     Assert.Equal("", editor.richTextInput.Text)
                                     Assert.Equal("File:<None>", editor.lblInputStatus.Text)
                                     Assert.Equal(" Input ", Caption(0))
                                     ' Output has no changes, so closing it asks nothing and only
                                     ' resets its label.
                                     main.mnuOutputClose.PerformClick()
                                     Assert.Equal("File:<None>", editor.lblOutputStatus.Text)
                                     editor.richTextOutput.Text = "result"
                                     editor.SetFileChanged("Output")
                                     editor.tabFiles.SelectedIndex = 2
                                     ' With tab 2 selected the Save button acts on Output, which
                                     ' has no file yet, so it opens Save As and the label then
                                     ' shows the chosen path.
                                     main.BTN_SAVE.PerformClick()
                                     Assert.Equal(saved, editor.lblOutputStatus.Text)
                                     Assert.Equal(" Output ", Caption(2))
                                 End Sub, "file:" & input, "Cancel", "No", "file:" & saved)
        Assert.Equal({"Open", "Do you want to save the input file already open?", "Do you want to save the input file already open?", "Save As"}, shown.ToArray())
        Assert.Equal("result", File.ReadAllText(saved))
    End Sub

    <Fact>
    Public Sub ACancelledSaveStopsNewAndExit()
        UI.StartProgram()
        Dim shown = UI.Answering(Sub()
                                     ProgramState.ForgetChanges()
                                     Dim editor = UI.Forms.frmTextControl
                                     ' Nothing is changed yet, so this New asks nothing; the next
                                     ' one asks, Yes opens Save As, and cancelling it stops New,
                                     ' keeping "keep me".
                                     modMain.inputNew()
                                     Type(editor.richTextInput, "keep me")
                                     modMain.inputNew()
                                     Assert.Equal("keep me", editor.richTextInput.Text)
                                     Dim main = UI.Forms.mdiEvbelio
                                     modMain.scriptFileChanged = True
                                     modMain.outputFileChanged = True
                                     ' Cancel on each close question keeps the file and its
                                     ' changed flag.
                                     main.mnuInputClose.PerformClick()
                                     main.mnuScriptClose.PerformClick()
                                     main.mnuOutputClose.PerformClick()
                                     Assert.Equal({True, True, True}, {modMain.inputFileChanged, modMain.scriptFileChanged, modMain.outputFileChanged})
                                     modMain.scriptFileChanged = False
                                     modMain.outputFileChanged = False
                                     ' Exit asks about the changed input; Yes and then a cancelled
                                     ' Save As stop the close, so the window stays and the input
                                     ' stays changed.
                                     UI.Forms.mdiEvbelio.Close()
                                     Assert.True(UI.Forms.mdiEvbelio.Visible)
                                     Assert.True(modMain.inputFileChanged)
                                     ProgramState.ForgetChanges()
                                 End Sub, "Yes", "Cancel", "Cancel", "Cancel", "Cancel", "Yes", "Cancel")
        ' Seven prompts: question and Save As on New, three close questions, then question and
        ' Save As on exit.
        Assert.Equal(7, shown.Count)
        Assert.Equal("Do you want to save the output file already open?", shown(4))
        Assert.Equal("Do you want to save the input file?", shown(5))
    End Sub

    <Fact>
    Public Sub ScriptIsHighlightedWhenTypedAndPasted()
        UI.StartProgram()
        UI.Run(Sub()
                   ProgramState.ForgetChanges()
                   modMain.scriptNew()
                   Dim editor = UI.Forms.frmTextControl, script = editor.richTextScript
                   ' "Line" fills 0 to 3, line feeds sit at 4 and 5 and the second "Line" at 6 to
                   ' 9, so the caret at 5 starts the empty line.
                   script.Text = "Line" & vbLf & vbLf & "Line"
                   editor.formatKeywords()
                   script.Select(5, 0)
                   script.SelectedText = "output "
                   ' Key up recolours the edited line: "output" at 5 to 10 turns blue, and the
                   ' last "Line" now sits at 13 to 16.
                   UI.Raise(script, "OnKeyUp", New KeyEventArgs(Keys.Space))
                   script.Select(5, 6)
                   Assert.Equal(Color.Blue.ToArgb(), script.SelectionColor.ToArgb())
                   ' The line below the typed one keeps its colour up to its first character.
                   script.Select(13, 4)
                   Assert.Equal(Color.Blue.ToArgb(), script.SelectionColor.ToArgb())
                   Clipboard.SetText("Trim(""a"") # note" & vbCrLf)
                   ' Pasted at 12, right after "output ", the CrLf becomes a single line feed, as
                   ' the expected text shows, and the paste marks the script changed.
                   script.Select(12, 0)
                   UI.Forms.mdiEvbelio.mnuPaste.PerformClick()
                   Assert.Equal("Line" & vbLf & "output Trim(""a"") # note" & vbLf & vbLf & "Line", script.Text)
                   Assert.Equal("*Script ", Caption(1))
                   ' In the pasted line, Trim at 12 to 15 is a keyword in blue, "a" with its
                   ' quotes at 17 to 19 a string in red, and "# note" at 22 to 27 a comment in
                   ' green.
                   script.Select(12, 4)
                   Assert.Equal(Color.Blue.ToArgb(), script.SelectionColor.ToArgb())
                   script.Select(17, 3)
                   Assert.Equal(Color.Red.ToArgb(), script.SelectionColor.ToArgb())
                   script.Select(22, 6)
                   Assert.Equal(Color.Green.ToArgb(), script.SelectionColor.ToArgb())
                   ' A keyword, then a comment, typed at the very end of the text.
                   script.Select(script.TextLength, 0)
                   ' Typed at the very end, with no line feed after it, the keyword and then the
                   ' comment still get their colours.
                   script.SelectedText = vbLf & "size"
                   UI.Raise(script, "OnKeyUp", New KeyEventArgs(Keys.E))
                   script.Select(script.TextLength - 4, 4)
                   Assert.Equal(Color.Blue.ToArgb(), script.SelectionColor.ToArgb())
                   script.Select(script.TextLength, 0)
                   script.SelectedText = " # end"
                   UI.Raise(script, "OnKeyUp", New KeyEventArgs(Keys.D))
                   script.Select(script.TextLength - 5, 5)
                   Assert.Equal(Color.Green.ToArgb(), script.SelectionColor.ToArgb())
                   ' Over 32767 characters and 2001 keywords.
                   script.Text = String.Concat(Enumerable.Repeat("Line" & Space(12) & vbLf, 2100))
                   editor.formatKeywords()
                   script.Select(script.TextLength - 17, 4)
                   Assert.Equal(Color.Blue.ToArgb(), script.SelectionColor.ToArgb())
                   ProgramState.ForgetChanges()
               End Sub)
    End Sub

    <Fact>
    Public Sub CutCopyAndPasteGoThroughTheClipboardFromTabsAndPanes()
        UI.StartProgram()
        UI.Run(Sub()
                   ProgramState.ForgetChanges()
                   Dim editor = UI.Forms.frmTextControl, main = UI.Forms.mdiEvbelio
                   ' The active window decides where Edit menu commands act; for the editor, on
                   ' the selected tab, here Input.
                   editor.Activate()
                   editor.tabFiles.SelectedIndex = 0
                   editor.richTextInput.Text = "alpha beta"
                   editor.richTextInput.Select(0, 6)
                   ' Cutting "alpha " at 0 to 5 leaves "beta"; pasting at 4 appends it and marks
                   ' Input changed.
                   main.BTN_CUT.PerformClick()
                   Assert.Equal("beta", editor.richTextInput.Text)
                   editor.richTextInput.Select(4, 0)
                   main.mnuPaste.PerformClick()
                   Assert.Equal("betaalpha ", editor.richTextInput.Text)
                   Assert.Equal("*Input ", Caption(0))
                   UI.Forms.frmError.richTextError.Text = "an error line"
                   UI.Forms.frmError.richTextError.Select(3, 5)
                   UI.Forms.frmError.Activate()
                   ' With the Errors pane active, Copy takes its selection, "error" at 3 to 7.
                   main.mnuCopy.PerformClick()
                   Assert.Equal("error", Clipboard.GetText())
                   ' With nothing selected, Copy and Cut leave the clipboard as it is.
                   UI.Forms.frmError.richTextError.Select(0, 0)
                   main.mnuCopy.PerformClick()
                   editor.Activate()
                   main.mnuCut.PerformClick()
                   Assert.Equal("error", Clipboard.GetText())
                   ProgramState.ForgetChanges()
               End Sub)
    End Sub

    <Fact>
    Public Sub FindGoesDownOrUpFromTheCaretWithOrWithoutCase()
        UI.StartProgram()
        UI.Answering(Sub()
                         Dim editor = UI.Forms.frmTextControl, main = UI.Forms.mdiEvbelio
                         editor.Activate()
                         editor.tabFiles.SelectedIndex = 2
                         Dim box = editor.richTextOutput
                         ' "total" matches at 0, 10 and 20 in three different cases.
                         box.Text = "Total one total two TOTAL"
                         box.Select(0, 0)
                         ' A typed character outside the ANSI code page reaches the search box as it is.
                         Dim typed As New KeyPressEventArgs(ChrW(1078))
                         UI.Raise(UI.Forms.frmFind.txtSearch, "OnKeyPress", typed)
                         Assert.Equal(ChrW(1078), typed.KeyChar)
                         UI.Forms.frmFind.txtSearch.Text = "total"
                         ' The first Search goes down from 0 without case, so it selects "Total"
                         ' at 0; F3 repeats the search and moves on to 10.
                         main.mnuFind.PerformClick()
                         Assert.Equal(0, box.SelectionStart)
                         UI.Raise(box, "OnKeyUp", New KeyEventArgs(Keys.F3))
                         Assert.Equal(10, box.SelectionStart)
                         ' This Find is answered optUp, a click on chkCaseSensitive and Search:
                         ' searching up with case from the selection at 10, the match stays at 10.
                         main.mnuFind.PerformClick()
                         Assert.Equal(10, box.SelectionStart)
                         UI.Forms.frmFind.chkCaseSensitive.Checked = False
                         box.Select(25, 0)
                         ' Case is turned off again and the caret put at 25; Find Next keeps the
                         ' upward direction and reaches "TOTAL" at 20.
                         main.mnuFindNext.PerformClick()
                         Assert.Equal(20, box.SelectionStart)
                         UI.Forms.frmSection.richTextSection.Text = "Section total"
                         UI.Forms.frmSection.richTextSection.Select(13, 0)
                         UI.Forms.frmSection.Activate()
                         ' Find Next searches the active pane: upward from 13 in "Section total"
                         ' it selects "total" at 8 with length 5.
                         main.mnuFindNext.PerformClick()
                         Assert.Equal(8, UI.Forms.frmSection.richTextSection.SelectionStart)
                         Assert.Equal(5, UI.Forms.frmSection.richTextSection.SelectionLength)
                         editor.Activate()
                     End Sub, "Search", "optUp", "chkCaseSensitive", "Search")
    End Sub

    <Fact>
    Public Sub ReplaceOneOrAllFromTheCaretMarksTheTabChanged()
        UI.StartProgram()
        UI.Answering(Sub()
                         ProgramState.ForgetChanges()
                         Dim editor = UI.Forms.frmTextControl, main = UI.Forms.mdiEvbelio
                         editor.Activate()
                         editor.tabFiles.SelectedIndex = 0
                         Dim box = editor.richTextInput
                         ' replaceFrom sets text and caret, fills the search and replace boxes and
                         ' opens Replace, which the trailing answers then drive.
                         Dim replaceFrom = Sub(text As String, caret As Integer, search As String, replacement As String)
                                               box.Text = text
                                               box.Select(caret, 0)
                                               UI.Forms.frmReplace.txtSearch.Text = search
                                               UI.Forms.frmReplace.txtReplace.Text = replacement
                                               main.mnuReplace.PerformClick()
                                           End Sub
                         ' A single Replace changes only the first match after the caret at 4, so
                         ' "cat" at 0 stays, and the tab is marked changed.
                         replaceFrom("cat cat cat Cat", 4, "cat", "dog")
                         Assert.Equal("cat dog cat Cat", box.Text)
                         Assert.Equal("*Input ", Caption(0))
                         ' F5 repeats the replace on the next match, at 8.
                         UI.Raise(box, "OnKeyUp", New KeyEventArgs(Keys.F5))
                         Assert.Equal("cat dog dog Cat", box.Text)
                         box.Select(4, 0)
                         ' optAll and a click on chkCaseSensitive replace every match after the
                         ' caret, now "Cat" at 12 too, while "cat" at 0 stays.
                         main.mnuReplace.PerformClick()
                         Assert.Equal("cat dog dog dog", box.Text)
                         ' Upward, a replacement that starts with the searched text is not searched again.
                         replaceFrom("a a", 3, "a", "ab")
                         Assert.Equal("ab ab", box.Text)
                         ProgramState.ForgetChanges()
                     End Sub, "Replace", "optAll", "chkCaseSensitive", "Replace", "optUp", "optAll", "Replace")
    End Sub

    <Fact>
    Public Sub RowAndColumnFollowTheCaretAndStripsResizeThePanesOnRelease()
        UI.StartProgram()
        UI.Run(Sub()
                   Dim editor = UI.Forms.frmTextControl
                   editor.richTextInput.Text = "ab" & vbLf & "cdef"
                   ' The caret at 6 lies in "cdef", which starts at 3, so the label shows row 2
                   ' and column 6 - 3 + 1 = 4.
                   editor.richTextInput.Select(6, 0)
                   UI.Raise(editor.richTextInput, "OnClick", EventArgs.Empty)
                   Assert.Equal(" Row:2 Col:4 ", editor.lblInputCursor.Text)

                   Dim strip = UI.Forms.frmResizeHorizontal, errors = UI.Forms.frmError, sections = UI.Forms.frmSection
                   Dim panes() As Form = {editor, strip, errors, UI.Forms.frmResizeVertical, sections}
                   Dim layout() As Rectangle = panes.Select(Function(pane) pane.Bounds).ToArray()
                   Dim top As Integer = editor.Height, errorTop As Integer = errors.Top, errorWidth As Integer = errors.Width
                   ' Mouse down at y 2 and a move to y -18 drag the strip 20 pixels up; the editor
                   ' keeps its height until the button is released.
                   UI.Raise(strip, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 2, 0))
                   UI.Raise(strip, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 10, -18, 0))
                   Assert.Equal(top, editor.Height)
                   UI.Raise(strip, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 10, -18, 0))
                   ' On release the editor loses 20 pixels and both lower panes move up 20.
                   Assert.Equal(top - 20, editor.Height)
                   Assert.Equal(errorTop - 20, errors.Top)
                   Assert.Equal(errorTop - 20, sections.Top)
                   ' Dragged up past the top, the panes follow the strip, not the mouse.
                   Dim stripTop As Integer = strip.Top, errorHeight As Integer = errors.Height
                   UI.Raise(strip, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 2, 0))
                   UI.Raise(strip, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 10, -stripTop - 50, 0))
                   UI.Raise(strip, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 10, -stripTop - 60, 0))
                   UI.Raise(strip, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 10, -stripTop - 60, 0))
                   ' The strip ends at the top, so Errors grows by exactly stripTop, the strip's
                   ' distance from it before the drag.
                   Assert.Equal(errorHeight + stripTop, errors.Height)

                   Dim bar = UI.Forms.frmResizeVertical
                   Dim sectionLeft As Integer = sections.Left
                   UI.Raise(bar, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 2, 10, 0))
                   ' From x 2 to x 32 the bar moves 30 pixels right: Errors widens by 30 and
                   ' Sections starts 30 further right.
                   UI.Raise(bar, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 32, 10, 0))
                   UI.Raise(bar, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 32, 10, 0))
                   Assert.Equal(errorWidth + 30, errors.Width)
                   Assert.Equal(sectionLeft + 30, sections.Left)
                   Dim barLeft As Integer = bar.Left
                   sectionLeft = sections.Left
                   UI.Raise(bar, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 2, 10, 0))
                   UI.Raise(bar, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, -barLeft - 50, 10, 0))
                   UI.Raise(bar, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, -barLeft - 60, 10, 0))
                   UI.Raise(bar, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, -barLeft - 60, 10, 0))
                   ' Dragged far left, the bar stops at 0, so Sections moves left by barLeft only.
                   Assert.Equal(sectionLeft - barLeft, sections.Left)
                   ' The panes go back where they were for the other tests.
                   For i As Integer = 0 To panes.Length - 1
                       panes(i).Bounds = layout(i)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub ExitAsksAboutEachChangedFileThenTheContactScreenEndsTheProgram()
        UI.StartProgram()
        ' Answers: No, No to exit's two questions; No for input and Cancel for output when the
        ' contact screen closes; then No, No on the second exit.
        Dim shown = UI.Answering(Sub()
                                     ProgramState.ForgetChanges()
                                     Type(UI.Forms.frmTextControl.richTextInput, "keep")
                                     modMain.outputFileChanged = True
                                     Dim main = UI.Forms.mdiEvbelio
                                     main.mnuExit.PerformClick()
                                     ' After both questions, exit hides the main window and shows
                                     ' the contact screen instead of ending at once.
                                     Assert.False(main.Visible)
                                     Assert.True(UI.Forms.frmContactUs.Visible)
                                     ' Cancel on the questions the contact screen's close asks again brings the hidden window back.
                                     UI.Forms.frmContactUs.cmdClose.PerformClick()
                                     ' The Cancel stopped the close, so the window returns with
                                     ' "keep" still in the input.
                                     Assert.True(main.Visible)
                                     Assert.Contains("keep", UI.Forms.frmTextControl.richTextInput.Text)
                                     main.mnuExit.PerformClick()
                                     ' The contact screen has already been shown, so this exit's
                                     ' two No answers end the program and dispose the window.
                                     Assert.True(main.IsDisposed)
                                 End Sub, "No", "No", "No", "Cancel", "No", "No")
        Assert.Equal(6, shown.Count)
        ' Exit asks about the input before the output.
        Assert.Equal({"Do you want to save the input file?", "Do you want to save the output file?"}, shown.Take(2).ToArray())
    End Sub

End Class
