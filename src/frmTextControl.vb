' Hosts three rich text boxes on tabs (input, script and output), each with a file-name status
' label and a Row/Col cursor label, and colors the script text. A character scanner records spans
' of keywords, "#" line comments and double-quoted strings, then paints them blue, green and red
' after resetting the range to black. Key, click and paste events go through shared handlers keyed
' by the strings "Input", "Script" and "Output", which set the per-file changed flags, refresh the
' cursor labels and recolor the script lines around the caret. Init must run once after Load
' before the form is used: it lays out the controls, sets fonts and captions and fills the keyword
' table. On closing, each changed file is offered for saving in turn, and closing stops on Cancel
' or when a save returns False.
Option Strict Off
Option Explicit On 

Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class frmTextControl
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Keyword table used from index 1 to 47; element 0 is never set and never read. It is filled
    ''' only by initKeyWords, which Init calls.
    ''' </summary>
    Dim keyWordArray(47) As String
	
	''' <summary>
	''' Becomes True at the end of Init; it stops Init from running twice and keeps the tab-change
	''' handler from moving focus during setup.
	''' </summary>
	Public initialized As Boolean
	
	''' <summary>
	''' The slot order has no meaning, because isKeyword scans every slot.
	''' </summary>
	Private Sub initKeyWords()
		
		keyWordArray(1) = "Add"
		keyWordArray(2) = "And"
		keyWordArray(3) = "CharIndex"
		keyWordArray(4) = "Concat"
		keyWordArray(5) = "endCriteria"
		keyWordArray(6) = "Field"
		keyWordArray(7) = "IsDate"
		keyWordArray(8) = "IsEqual"
		keyWordArray(9) = "IsGreater"
		keyWordArray(10) = "IsNumeric"
		keyWordArray(11) = "IsSmaller"
		keyWordArray(12) = "IsSubstring"
		keyWordArray(13) = "maxCardinality"
		keyWordArray(14) = "minCardinality"
		keyWordArray(15) = "Length"
		keyWordArray(16) = "Line"
		keyWordArray(17) = "LineDistance"
		keyWordArray(18) = "LTrim"
		keyWordArray(19) = "Not"
		keyWordArray(20) = "Or"
		keyWordArray(21) = "output"
		keyWordArray(22) = "RTrim"
		keyWordArray(23) = "size"
		keyWordArray(24) = "startCriteria"
		keyWordArray(25) = "Substring"
		keyWordArray(26) = "Trim"
		keyWordArray(27) = "userVariables"
		keyWordArray(28) = "Replace"
		keyWordArray(29) = "footer"
		keyWordArray(30) = "Upper"
		keyWordArray(31) = "Lower"
		keyWordArray(32) = "If"
		keyWordArray(33) = "Multiply"
		keyWordArray(34) = "Diff"
		keyWordArray(35) = "Divide"
		keyWordArray(36) = "Literal"
		keyWordArray(37) = "StringCount"
		keyWordArray(38) = "Right"
		keyWordArray(39) = "Left"
		keyWordArray(40) = "Reverse"
		keyWordArray(41) = "FieldsContaining"
		keyWordArray(42) = "start"
		keyWordArray(43) = "end"
		keyWordArray(44) = "minCount"
		keyWordArray(45) = "maxCount"
		keyWordArray(46) = "minSize"
		keyWordArray(47) = "maxSize"
		
	End Sub
	
	''' <summary>
	''' Linear scan that stops at the first equal entry; matching uses the string = operator, so
	''' case handling follows the project's Option Compare setting.
	''' </summary>
	Public Function isKeyword(ByRef pWord As String) As Boolean
		
		Dim ZK As Integer
		isKeyword = False
		For ZK = 1 To UBound(keyWordArray)
			If pWord = keyWordArray(ZK) Then
				isKeyword = True
				Exit For
			End If
		Next 
		
	End Function
	
	''' <summary>
	''' Recolors the whole script text, then collapses the selection to the start, because
	''' formatForKeywords leaves the last colored span selected.
	''' </summary>
	Public Sub formatKeywords()
		
		Dim pStart As Integer
		Dim pEnd As Integer
		
		pStart = 0
		pEnd = Len(richTextScript.Text)
		formatForKeywords(pStart, pEnd)
		richTextScript.SelectionStart = 0
		richTextScript.SelectionLength = 0
		
	End Sub
	
	''' <summary>
	''' pStart is 0 for the start of the text or a 1-based position (from formatAround, the line
	''' break before the range); pEnd is a 1-based position. Spans are recorded as 1-based positions
	''' in the extracted Text with exclusive ends, and they are mapped to 0-based box indexes only
	''' when painted.
	''' </summary>
	Private Sub formatForKeywords(ByRef pStart As Integer, ByRef pEnd As Integer)
		
		With richTextScript
			
			' Each span list has room for one span per character of the range.
			Dim keyWordStart(pEnd - pStart + 1) As Integer
			Dim keyWordEnd(pEnd - pStart + 1) As Integer
			Dim lineStart(pEnd - pStart + 1) As Integer
			Dim lineEnd(pEnd - pStart + 1) As Integer
			Dim commentStart(pEnd - pStart + 1) As Integer
			Dim commentEnd(pEnd - pStart + 1) As Integer
			
			' Cursor is the 1-based scan position in Text; after the scan it is reused as the
			' index into each span list.
			Dim Cursor As Integer
			Dim Text As String
			Dim Word As String
			Dim Ch As String
            Dim IsDelimiter As Boolean
            ' Start of the open word, comment or string; one variable serves all three because the
            ' scanner has at most one of them open.
            Dim pos As Int32
			
			' When pStart is 0 this asks Mid for pEnd + 1 characters from position 1, and Mid
			' stops at the end of the text.
			Text = Mid(.Text, CInt(IIf(pStart = 0, 1, pStart)), pEnd - pStart + 1)
			
			IsDelimiter = True
			
            Dim lineStartIndex As Int32
            Dim commentStartIndex As Int32
            Dim keyWordStartIndex As Int32


			'Alles initialisieren... nur die ersten drei!!
			
			keyWordStartIndex = 0
			commentStartIndex = 0
			
			lineStartIndex = 0
			
			' The scanner is in exactly one state: inside a comment, inside a quoted string,
			' inside a word, or between tokens.
			Dim IsComment As Boolean
			Dim IsQuoted As Boolean
			Dim IsDefining As Boolean

			IsComment = False
			IsQuoted = False
			IsDefining = False
			
			'------- Parse the line character by character
			Cursor = 1
            ' One step past the range closes a word or comment that runs to its end.
            While Cursor <= Len(Text) + 1
                ' Past the end Mid returns "", which closes a comment and, being below "0", counts
                ' as a delimiter that closes a word.
                Ch = Mid(Text, Cursor, 1)

                ' Inside a "#" comment nothing is tested for keywords or quotes until the next
                ' line break or the end of the range; the recorded span runs from "#" up to, not
                ' including, the break.
                If IsComment Then
                    'we are parsing a line comment
                    If Ch = Microsoft.VisualBasic.vbCrLf _
                    Or Ch = Microsoft.VisualBasic.Chr(13) _
                    Or Ch = Microsoft.VisualBasic.vbNewLine _
                    Or Ch = Microsoft.VisualBasic.Chr(10) _
                    Or Ch = "" Then
                        'we hit the end of the line
                        IsComment = False
                        ' Comment spans go to the line lists, which are painted green. For "#ab"
                        ' followed by a line feed, pos is 1 and the break is at 4, so the span is
                        ' 1 to 4 and covers three characters.
                        lineStart(lineStartIndex) = pos
                        lineEnd(lineStartIndex) = Cursor

                        lineStartIndex = lineStartIndex + 1
                    End If
                    Cursor = Cursor + 1

                Else
                    ' A string ends at the next double quote, with no escape form; it may run
                    ' across line breaks, and a string still open at the end of the range records
                    ' no span.
                    If IsQuoted Then
                        'we are parsing a string
                        If Ch = Chr(34) Then
                            'if the char is " we are done with the string
                            IsQuoted = False
                            ' String spans go to the comment lists, which are painted red. The end
                            ' is Cursor + 1 so both quotes are included: for "ab" in quotes, pos 1
                            ' and closing quote 4 give a span of four characters.
                            commentStart(commentStartIndex) = pos
                            commentEnd(commentStartIndex) = Cursor + 1
                            commentStartIndex = commentStartIndex + 1
                        End If
                        Cursor = Cursor + 1
                    Else

                        ' Word characters are "0" to "9" and "A" to "z" in string comparison
                        ' order; anything else, including space and line breaks, ends a word.
                        If Ch < "0" Or Ch > "z" Or (Ch > "9" And Ch < "A") Then
                            IsDelimiter = True
                        Else
                            IsDelimiter = False
                        End If
                        If IsDefining Then
                            If IsDelimiter = True Then
                                'the current char is a delimiter, so we are at the end of a word
                                IsDefining = False
                                ' The word is pos to Cursor - 1: for "Add(" pos is 1 and "(" is at
                                ' 4, so Word is "Add" and the span is 1 to 4.
                                Word = Mid(Text, pos, Cursor - pos)
                                If isKeyword(Word) Then
                                    'we got a keyword
                                    'save information to this keyword
                                    'so we can colorize it later
                                    keyWordStart(keyWordStartIndex) = pos
                                    keyWordEnd(keyWordStartIndex) = Cursor
                                    keyWordStartIndex = keyWordStartIndex + 1
                                End If
                            End If
                        End If
                        'if it is a comment start...
                        If Ch = "#" Then
                            IsComment = True
                            pos = Cursor
                            Cursor = Cursor + 1
                            'if it is a string start...
                        ElseIf Ch = Chr(34) Then
                            IsQuoted = True
                            pos = Cursor
                            Cursor = Cursor + 1
                            'if it is non-space...
                        Else
                            ' Only the first word character after a delimiter opens a word; later
                            ' ones just advance. Every branch advances Cursor by exactly one, so
                            ' the loop runs Len(Text) + 1 times.
                            If Not IsDelimiter And Not IsDefining Then
                                'start a new word
                                IsDefining = True
                                pos = Cursor
                                Cursor = Cursor + 1
                            Else
                                Cursor = Cursor + 1
                            End If
                        End If
                    End If
                End If
            End While
			
			' The whole range goes back to black first, so text that is no longer a keyword,
			' comment or string loses its color. It stops before a closing line break: Mono
			' colors a range that ends on a break up to the next line's first character.
			.SelectionStart = pStart
			' With pStart 5 on a break and pEnd 10 on the next line feed, this blackens 0-based
			' indexes 5 to 8, the characters between the two breaks.
			.SelectionLength = pEnd - pStart - IIf(pEnd > 0 AndAlso Mid(.Text, pEnd, 1) = Chr(10), 1, 0)
			.SelectionColor = System.Drawing.Color.Black
			.SelectionLength = 0
			
			'die keywords werden durchlaufen und dann pro Keyword werden selectioncolor und selectionlength gesetzt
			Cursor = 0
            ' Each span moves from 1-based Text position to 0-based box index by adding pStart - 1
            ' (or 0 when pStart is 0) and subtracting 1: with pStart 0, "Add" at 1 to 4 becomes
            ' SelectionStart 0, length 3.
            While Cursor < keyWordStartIndex
                'keywords sind nur wörter ... zeilen gibt es auch, aber die werden markiert wie starte wort
                ' ein wort ist beendet mit leerzeichen
                .SelectionStart = IIf(pStart = 0, 0, pStart - 1) + keyWordStart(Cursor) - 1
                .SelectionLength = keyWordEnd(Cursor) - keyWordStart(Cursor)
				.SelectionColor = System.Drawing.Color.Blue
                Cursor = Cursor + 1
            End While

            Cursor = 0
            ' Comment spans from the "#" branch, painted green.
            While Cursor < lineStartIndex
                .SelectionStart = IIf(pStart = 0, 0, pStart - 1) + lineStart(Cursor) - 1
                .SelectionLength = lineEnd(Cursor) - lineStart(Cursor)
				.SelectionColor = System.Drawing.Color.Green
                Cursor = Cursor + 1
            End While

            Cursor = 0
            ' Quoted-string spans, painted red.
            While Cursor < commentStartIndex
                .SelectionStart = IIf(pStart = 0, 0, pStart - 1) + commentStart(Cursor) - 1
                .SelectionLength = commentEnd(Cursor) - commentStart(Cursor)
				.SelectionColor = System.Drawing.Color.Red
                Cursor = Cursor + 1
            End While
			
		End With
		
	End Sub
	
    ''' <summary>
    ''' The tab control fills the form's client area; AlignRichTexts sizes everything else from it,
    ''' so this must run first.
    ''' </summary>
    Private Sub AlignTabs()

        tabFiles.Left = 0
        tabFiles.Top = 0
        tabFiles.Width = Me.ClientRectangle.Width
        tabFiles.Height = Me.ClientRectangle.Height

    End Sub

    ''' <summary>
    ''' Each tab's box takes the tab width and the tab height less the tab header and a 30-pixel
    ''' status strip below it. Selecting each tab in turn leaves tab 2 selected, so callers set the
    ''' selection again afterwards.
    ''' </summary>
    Private Sub AlignRichTexts()
        Dim statusHeight As Integer
        Dim statusWidth As Integer

        statusHeight = 30
        statusWidth = 200

        'Input
        tabFiles.SelectedIndex = 0

        richTextInput.Left = 0
        richTextInput.Top = 0
        richTextInput.Width = tabFiles.Width
        richTextInput.Height = BiggerInt(0, tabFiles.Height - tabFiles.ItemSize.Height - statusHeight)
        ' With WordWrap off, a right margin of 100 box widths lets long lines run on to the right
        ' instead of breaking.
        richTextInput.RightMargin = (richTextInput.Width * 100)
        richTextInput.WordWrap = False
        richTextInput.ScrollBars = Windows.Forms.RichTextBoxScrollBars.ForcedBoth

        lblInputStatus.Left = 0
        lblInputStatus.Width = tabFiles.Width - statusWidth
        ' The status label sits in the strip under the box, leaving 200 pixels on the right for
        ' the cursor label.
        lblInputStatus.Top = BiggerInt(0, tabFiles.Height - tabFiles.ItemSize.Height - statusHeight)
        lblInputStatus.Height = statusHeight

        ' The cursor label is 200 wide, right-aligned and ends 10 pixels short of the tab's right
        ' edge.
        lblInputCursor.Left = BiggerInt(0, tabFiles.Width - statusWidth - 10)
        lblInputCursor.Width = statusWidth
        lblInputCursor.Top = BiggerInt(0, tabFiles.Height - tabFiles.ItemSize.Height - statusHeight)
        lblInputCursor.Height = statusHeight
        lblInputCursor.TextAlign = ContentAlignment.TopRight

        'Script
        tabFiles.SelectedIndex = 1

        richTextScript.Left = 0
        richTextScript.Top = 0
        richTextScript.Width = tabFiles.Width
        richTextScript.Height = BiggerInt(0, tabFiles.Height - tabFiles.ItemSize.Height - statusHeight)
        richTextScript.RightMargin = (richTextScript.Width * 100)
        richTextScript.WordWrap = False
        richTextScript.ScrollBars = Windows.Forms.RichTextBoxScrollBars.ForcedBoth

        lblScriptStatus.Left = 0
        lblScriptStatus.Width = tabFiles.Width - statusWidth
        lblScriptStatus.Top = BiggerInt(0, tabFiles.Height - tabFiles.ItemSize.Height - statusHeight)
        lblScriptStatus.Height = statusHeight

        lblScriptCursor.Left = BiggerInt(0, tabFiles.Width - statusWidth - 10)
        lblScriptCursor.Width = statusWidth
        lblScriptCursor.Top = BiggerInt(0, tabFiles.Height - tabFiles.ItemSize.Height - statusHeight)
        lblScriptCursor.Height = statusHeight
        lblScriptCursor.TextAlign = ContentAlignment.TopRight

        'Output
        tabFiles.SelectedIndex = 2

        richTextOutput.Left = 0
        richTextOutput.Top = 0
        richTextOutput.Width = tabFiles.Width
        richTextOutput.Height = BiggerInt(0, tabFiles.Height - tabFiles.ItemSize.Height - statusHeight)
        richTextOutput.RightMargin = (richTextOutput.Width * 100)
        richTextOutput.WordWrap = False
        richTextOutput.ScrollBars = Windows.Forms.RichTextBoxScrollBars.ForcedBoth

        lblOutputStatus.Left = 0
        lblOutputStatus.Width = tabFiles.Width - statusWidth
        lblOutputStatus.Top = BiggerInt(0, tabFiles.Height - tabFiles.ItemSize.Height - statusHeight)
        lblOutputStatus.Height = statusHeight

        lblOutputCursor.Left = BiggerInt(0, tabFiles.Width - statusWidth - 10)
        lblOutputCursor.Width = statusWidth
        lblOutputCursor.Top = BiggerInt(0, tabFiles.Height - tabFiles.ItemSize.Height - statusHeight)
        lblOutputCursor.Height = statusHeight
        lblOutputCursor.TextAlign = ContentAlignment.TopRight

    End Sub

    ''' <summary>
    ''' All three boxes get Consolas 10 and empty text; AcceptsTab makes Tab insert a tab character
    ''' instead of moving focus.
    ''' </summary>
    Private Sub InitRichTexts()

        'Input
        richTextInput.Font = VB6.FontChangeName(richTextInput.Font, "Consolas")
        richTextInput.Font = VB6.FontChangeSize(richTextInput.Font, 10)
        richTextInput.Text = ""
        richTextInput.AcceptsTab = True

        'Script
        richTextScript.Font = VB6.FontChangeName(richTextScript.Font, "Consolas")
        richTextScript.Font = VB6.FontChangeSize(richTextScript.Font, 10)
        richTextScript.Text = ""
        richTextScript.AcceptsTab = True

        'Output
        richTextOutput.Font = VB6.FontChangeName(richTextOutput.Font, "Consolas")
        richTextOutput.Font = VB6.FontChangeSize(richTextOutput.Font, 10)
        richTextOutput.Text = ""
        richTextOutput.AcceptsTab = True

    End Sub

    ''' <summary>
    ''' The tab strip uses the same font as the boxes before the three captions are set.
    ''' </summary>
    Private Sub SetTabCaptions()

        tabFiles.Font = VB6.FontChangeName(tabFiles.Font, "Consolas")
        tabFiles.Font = VB6.FontChangeSize(tabFiles.Font, 10)

        SetTabCaption("Input")
        SetTabCaption("Script")
        SetTabCaption("Output")

    End Sub

    Private Sub SetFileNameCaptions()

        lblInputStatus.Font = VB6.FontChangeName(lblInputStatus.Font, "Consolas")
        lblInputStatus.Font = VB6.FontChangeSize(lblInputStatus.Font, 10)

        lblScriptStatus.Font = VB6.FontChangeName(lblScriptStatus.Font, "Consolas")
        lblScriptStatus.Font = VB6.FontChangeSize(lblScriptStatus.Font, 10)

        lblOutputStatus.Font = VB6.FontChangeName(lblOutputStatus.Font, "Consolas")
        lblOutputStatus.Font = VB6.FontChangeSize(lblOutputStatus.Font, 10)

        SetFileNameCaption("Input")
        SetFileNameCaption("Script")
        SetFileNameCaption("Output")


    End Sub

    ''' <summary>
    ''' Sets the label fonts and shows the starting Row/Col of each box's caret.
    ''' </summary>
    Private Sub SetPositionLabels()

        lblInputCursor.Font = VB6.FontChangeName(lblInputCursor.Font, "Consolas")
        lblInputCursor.Font = VB6.FontChangeSize(lblInputCursor.Font, 10)

        lblScriptCursor.Font = VB6.FontChangeName(lblScriptCursor.Font, "Consolas")
        lblScriptCursor.Font = VB6.FontChangeSize(lblScriptCursor.Font, 10)

        lblOutputCursor.Font = VB6.FontChangeName(lblOutputCursor.Font, "Consolas")
        lblOutputCursor.Font = VB6.FontChangeSize(lblOutputCursor.Font, 10)

        setPositionLabel(richTextInput, lblInputCursor)
        setPositionLabel(richTextScript, lblScriptCursor)
        setPositionLabel(richTextOutput, lblOutputCursor)

    End Sub

    Private Sub InitLabels()

        SetTabCaptions()
        SetFileNameCaptions()
        SetPositionLabels()

    End Sub

    ''' <summary>
    ''' AlignTabs precedes AlignRichTexts because the latter sizes from tabFiles. Tab 0 is selected
    ''' while initialized is still False, so the tab-change handler does not move focus, and only
    ''' then is the flag set.
    ''' </summary>
    Public Sub Init()

        If initialized = False Then

            AlignTabs()

            InitRichTexts()

            AlignRichTexts()

            InitLabels()

            initKeyWords()

            tabFiles.SelectedIndex = 0

            initialized = True

        End If

    End Sub

	''' <summary>
	''' Load only clears the flag; the layout and keyword table wait for a call to Init.
	''' </summary>
	Private Sub frmTextControl_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		initialized = False
		
	End Sub
	
	''' <summary>
	''' Widens the 0-based range beginIndex to endIndex to whole lines and recolors them. After the
	''' + 1 shift both are 1-based; the backward loop needs a break at least two characters before
	''' beginIndex, so a break right at or just before the caret is passed over and the line before
	''' it is included. No such break leaves pStart 0.
	''' </summary>
	Public Sub formatAround(ByVal beginIndex As Integer, ByVal endIndex As Integer)
		
		' this function formats only around the current
		' position in the text.
		
		Dim pStart As Integer
		Dim pEnd As Integer
		Dim zk As Integer
		
		Dim Ch As String
		Dim Text As String
		
		With richTextScript
			
			Text = .Text
			
			pStart = 0
			beginIndex = beginIndex + 1
			endIndex = endIndex + 1
			
			' A paste at position 0 passes -1, so beginIndex becomes 0 and this loop does not run.
			' Example: text "ab", line feed, "cd" with caret 4 gives beginIndex 5; the break at 3
			' is 2 back, so pStart is 3.
			For zk = beginIndex To 1 Step -1
				
				Ch = Mid(Text, zk, 1)
                If (Ch = Microsoft.VisualBasic.vbCrLf _
                Or Ch = Microsoft.VisualBasic.Chr(13) _
                Or Ch = Microsoft.VisualBasic.vbNewLine _
                Or Ch = Microsoft.VisualBasic.Chr(10)) _
                And (beginIndex - zk > 1) Then
                    pStart = zk
                    Exit For
                End If
            Next zk

            pEnd = Len(Text)

            ' The first break at or after endIndex closes the range; with none, pEnd stays at the
            ' text length.
            For zk = endIndex To Len(Text)

                Ch = Mid(Text, IIf(zk = 0, 1, zk), 1)
                If Ch = Microsoft.VisualBasic.vbCrLf _
                Or Ch = Microsoft.VisualBasic.Chr(13) _
                Or Ch = Microsoft.VisualBasic.vbNewLine _
                Or Ch = Microsoft.VisualBasic.Chr(10) Then
                    pEnd = zk
                    Exit For
                End If
            Next zk
			
			formatForKeywords(pStart, pEnd)
			
		End With
		
	End Sub
	
    ''' <summary>
    ''' Input and Output insert the clipboard text as it is at the selection. Script drops carriage
    ''' returns, so selLen counts exactly the characters inserted, which the recolor range and caret
    ''' placement rely on.
    ''' </summary>
    Public Sub PasteText(ByRef fileType As String)
        Dim pasteData As String
        If fileType = "Input" Then
            richTextInput.SelectedText = My.Computer.Clipboard.GetText(TextDataFormat.Text)

        ElseIf fileType = "Output" Then
            richTextOutput.SelectedText = My.Computer.Clipboard.GetText(TextDataFormat.Text)

        ElseIf fileType = "Script" Then
            Dim selStart As Integer
            Dim selLen As Integer
            selStart = richTextScript.SelectionStart

            pasteData = My.Computer.Clipboard.GetText(TextDataFormat.Text)
            If pasteData = "" Then
                ' An empty clipboard leaves the script untouched and returns before
                ' SetFileChanged, so nothing is marked changed.
                Exit Sub
            End If
            pasteData = Replace(pasteData, Chr(13), "")


            selLen = Len(pasteData)
            richTextScript.SelectedText = pasteData

            ' Recolors from one before the paste start to its end: with selStart 10 and 5 pasted
            ' characters this is formatAround(9, 15).
            formatAround(selStart - 1, selStart + selLen)

            ' formatAround leaves a colored span selected, so the caret is put back just after the
            ' pasted text.
            richTextScript.SelectionStart = selStart + selLen
            richTextScript.SelectionLength = 0

        End If
        SetFileChanged(fileType)
    End Sub

    ''' <summary>
    ''' Offers input, script and output in that order. No moves on; Cancel, or Yes with a save that
    ''' returns False, cancels the close and skips the remaining prompts.
    ''' </summary>
    Private Sub frmTextControl_FormClosing(ByVal eventSender As System.Object, _
	ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
		
		Dim answer As Object
		
		If inputFileChanged Then
			answer = MsgBox("Do you want to save the input file?", MsgBoxStyle.YesNoCancel)
			If answer = MsgBoxResult.Yes Then 
				answer = inputSave()
				If answer = False Then
					eventArgs.Cancel = True
					Exit Sub
				End If
			Else
				If answer = MsgBoxResult.No Then 
				Else
					If answer = MsgBoxResult.Cancel Then 
						eventArgs.Cancel = True
						Exit Sub
					End If
				End If
			End If
		End If
		
		If scriptFileChanged Then
			answer = MsgBox("Do you want to save the script file?", MsgBoxStyle.YesNoCancel)
			If answer = MsgBoxResult.Yes Then 
				answer = scriptSave()
				If answer = False Then
					eventArgs.Cancel = True
					Exit Sub
				End If
			Else
				If answer = MsgBoxResult.No Then 
				Else
					If answer = MsgBoxResult.Cancel Then 
						eventArgs.Cancel = True
						Exit Sub
					End If
				End If
			End If
		End If
		
		If outputFileChanged Then
			answer = MsgBox("Do you want to save the output file?", MsgBoxStyle.YesNoCancel)
			If answer = MsgBoxResult.Yes Then 
				answer = outputSave()
				If answer = False Then
					eventArgs.Cancel = True
					Exit Sub
				End If
			Else
				If answer = MsgBoxResult.No Then 
				Else
					If answer = MsgBoxResult.Cancel Then 
						eventArgs.Cancel = True
						Exit Sub
					End If
				End If
			End If
		End If
	End Sub

	Private Sub frmTextControl_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		
		Dim selectedTab As Short
		' Layout is skipped while minimized. The selected tab is saved and restored because
		' AlignRichTexts leaves tab 2 selected.
		If Not WindowState = System.Windows.Forms.FormWindowState.Minimized Then
			selectedTab = tabFiles.SelectedIndex
			AlignTabs()
			AlignRichTexts()
			tabFiles.SelectedIndex = selectedTab
		End If
		
	End Sub
	
	Private Sub setPositionLabel(ByRef richTextFile As System.Windows.Forms.RichTextBox, ByRef lblStatus As System.Windows.Forms.Label)
		
        On Error GoTo ErrHandler
        Dim newColPos As Double
        Dim newRowPos As Double
        Dim newCursorPos As Double

        Dim LineStart As Double
        newCursorPos = richTextFile.SelectionStart
        newRowPos = richTextFile.GetLineFromCharIndex(newCursorPos)
        LineStart = 0
        newColPos = 0
        Do While newCursorPos > 0
            newCursorPos = newCursorPos - 1
            LineStart = richTextFile.GetLineFromCharIndex(newCursorPos)
            If LineStart < newRowPos Then
                newColPos = richTextFile.SelectionStart - newCursorPos - 1
                Exit Do
            End If
        Loop
        ' On the first row no earlier line exists, so the walk finds nothing and the caret index
        ' is the column.
        If newRowPos = 0 Then newColPos = richTextFile.SelectionStart

        lblStatus.Text = " Row:" & CStr(newRowPos + 1) & " Col:" & CStr(newColPos + 1) & " "

Exit_Sub:
        Exit Sub

ErrHandler:
        ' Any error leaves the label as it was.
        Resume Exit_Sub

	End Sub
	
    Private Sub richTextInput_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles richTextInput.KeyDown
        HandleKeyDown("Input", eventArgs)
    End Sub

    Private Sub richTextInput_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles richTextInput.KeyPress

        ' KeyAscii is passed ByRef and written back to KeyChar; a zero code marks the key handled
        ' so the box ignores it.
        Dim KeyAscii As Integer = AscW(eventArgs.KeyChar)
        HandleKeyPress("Input", KeyAscii)
        eventArgs.KeyChar = ChrW(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

	Private Sub richTextOutput_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles richTextOutput.KeyDown
		HandleKeyDown("Output", eventArgs)
	End Sub
	
	Private Sub richTextScript_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles richTextScript.KeyDown
		HandleKeyDown("Script", eventArgs)
	End Sub
	
	Private Sub richTextScript_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles richTextScript.KeyPress
		
		Dim KeyAscii As Integer = AscW(eventArgs.KeyChar)
		HandleKeyPress("Script", KeyAscii)
		eventArgs.KeyChar = ChrW(KeyAscii)
		If KeyAscii = 0 Then 
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub richTextOutput_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles richTextOutput.KeyPress
		
		Dim KeyAscii As Integer = AscW(eventArgs.KeyChar)
		HandleKeyPress("Output", KeyAscii)
		eventArgs.KeyChar = ChrW(KeyAscii)
		If KeyAscii = 0 Then 
			eventArgs.Handled = True
		End If
	End Sub

	Private Sub HandleKeyDown(ByRef fileType As String, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
		
		Dim KeyCode As Short = CShort(eventArgs.KeyCode)
		' KeyData \ 65536 moves the modifier flags to the low bits: Shift 1, Control 2, Alt 4. So
		' 2 means Control alone, and Ctrl+Shift+V is not caught.
		Dim Shift As Short = CShort(eventArgs.KeyData \ 65536)
		
		If KeyCode = System.Windows.Forms.Keys.V And Shift = 2 Then 
			PasteText(fileType)
            ' Handled stops the box's own paste, so the text goes in once, as plain text, through
            ' PasteText.
            eventArgs.Handled = True
		End If
		
	End Sub
	
	Private Sub HandleKeyPress(ByRef fileType As String, ByRef KeyAscii As Integer)
		
		' KeyPress gives Ctrl+letter as control codes: 1 to 3 (Ctrl+A, B, C) do nothing, 6
		' (Ctrl+F) opens find, 7 (Ctrl+G) opens replace, 19 (Ctrl+S) saves the box's file, and
		' every other code marks the file changed.
		If Not (KeyAscii = 1 Or KeyAscii = 2 Or KeyAscii = 3) Then
			
			If KeyAscii = 6 Then
                mdiEvbelio.mnuFind_Click(Nothing, New System.EventArgs())
            Else
				If KeyAscii = 7 Then
					mdiEvbelio.mnuReplace_Click(Nothing, New System.EventArgs())
				Else
					If KeyAscii = 19 Then
						If fileType = "Input" Then
							inputSave()
						End If
						If fileType = "Script" Then
							scriptSave()
						End If
						If fileType = "Output" Then
							outputSave()
						End If
					Else
						SetFileChanged(fileType)
					End If
				End If
			End If
		End If
		
	End Sub

    ''' <summary>
    ''' Each flag is set and its caption refreshed only on the first change; later calls, and
    ''' unknown file types, do nothing.
    ''' </summary>
    Public Sub SetFileChanged(ByRef fileType As String)
 
        If fileType = "Input" And inputFileChanged = False Then
            inputFileChanged = True
            SetTabCaption("Input")
        End If

        If fileType = "Script" And scriptFileChanged = False Then
            scriptFileChanged = True
            SetTabCaption("Script")

        End If

        If fileType = "Output" And outputFileChanged = False Then
            outputFileChanged = True
            SetTabCaption("Output")

        End If

    End Sub

    Private Sub richTextInput_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles richTextInput.KeyUp
        Dim KeyCode As Short = CShort(eventArgs.KeyCode)
        Dim Shift As Short = CShort(eventArgs.KeyData \ 65536)
        HandleKeyUp("Input", KeyCode, Shift)
    End Sub

    Private Sub richTextScript_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles richTextScript.KeyUp
        Dim KeyCode As Short = CShort(eventArgs.KeyCode)
        Dim Shift As Short = CShort(eventArgs.KeyData \ 65536)
        HandleKeyUp("Script", KeyCode, Shift)
    End Sub

    Private Sub richTextOutput_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles richTextOutput.KeyUp
        Dim KeyCode As Short = CShort(eventArgs.KeyCode)
        Dim Shift As Short = CShort(eventArgs.KeyData \ 65536)
        HandleKeyUp("Output", KeyCode, Shift)
    End Sub

    Private Sub HandleKeyUp(ByRef fileType As String, ByRef KeyCode As Short, ByRef Shift As Short)

        Dim textCursor As Integer

        ' F3 and F5 only run find-next and replace-next; they do not update the cursor label or
        ' recolor.
        If KeyCode = Keys.F3 Then
            mdiEvbelio.mnuFindNext_Click(Nothing, New System.EventArgs())
        ElseIf KeyCode = Keys.F5 Then
            mdiEvbelio.mnuReplaceNext_Click(Nothing, New System.EventArgs())
        Else
            If fileType = "Input" Then
                setPositionLabel(richTextInput, lblInputCursor)
                ' Delete raises no KeyPress, so it is caught here to mark the file changed.
                If KeyCode = Keys.Delete And inputFileChanged = False Then
                    inputFileChanged = True
                    SetTabCaption("Input")
                End If

            ElseIf fileType = "Script" Then

                setPositionLabel(richTextScript, lblScriptCursor)
                If KeyCode = Keys.Delete And scriptFileChanged = False Then
                    scriptFileChanged = True
                    SetTabCaption("Script")

                End If

            ElseIf fileType = "Output" Then
                setPositionLabel(richTextOutput, lblOutputCursor)
                If KeyCode = Keys.Delete And outputFileChanged = False Then
                    outputFileChanged = True
                    SetTabCaption("Output")

                End If
            End If

            If fileType = "Script" Then
                ' With a modifier held or text selected the script is not recolored, so the user's
                ' selection is not replaced.
                If Shift <> 0 Or richTextScript.SelectionLength <> 0 Then
                    Exit Sub
                End If
                textCursor = richTextScript.SelectionStart
                formatAround(textCursor, textCursor)
                ' formatAround leaves the last colored span selected, so the caret is put back
                ' where the key left it.
                richTextScript.SelectionStart = textCursor
                richTextScript.SelectionLength = 0
            End If

        End If

    End Sub

    ''' <summary>
    ''' A click moves the caret without key events, so the label is refreshed here.
    ''' </summary>
    Private Sub richTextInput_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles richTextInput.Click
        setPositionLabel(richTextInput, lblInputCursor)
    End Sub

    Private Sub richTextScript_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles richTextScript.Click
        setPositionLabel(richTextScript, lblScriptCursor)
    End Sub

    Private Sub richTextOutput_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles richTextOutput.Click
        setPositionLabel(richTextOutput, lblOutputCursor)
    End Sub

    Private Sub tabFiles_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tabFiles.SelectedIndexChanged
        Dim richText As RichTextBox
        If initialized Then
            ' Case Else covers tab 2 and any other index, giving it the output box. Focus moves
            ' only after Init, so the tab switches during setup leave focus alone.
            Select Case tabFiles.SelectedIndex
                Case 0
                    richText = richTextInput
                Case 1
                    richText = richTextScript
                Case Else
                    richText = richTextOutput
            End Select
            richText.Focus()
        End If

    End Sub

End Class
