' This is the main MDI window of a text-processing program. On load it shows a splash, runs
' InitMain, opens the text, error and section child windows and two thin resize strips, and places
' them in proportion to the MdiClient's size before starting a blank script. Menu and toolbar
' handlers pass their work to shared routines such as inputOpen, scriptSave, openExample, FindText
' and ReplaceText, and the toolbar handler reuses the menu handlers by button name. Edit commands
' find their target RichTextBox from the active MDI child and, for the text window, from its tab
' index: 0 is input, 1 is script and any other is output. FormClosing decides whether the program
' may close, and with a DEMO license it can swap the close for the contact form.
Option Strict Off
Option Explicit On

Imports System.Diagnostics.FileVersionInfo
Imports System.IO.FileInfo
Imports System.IO.Path
Imports Microsoft.VisualBasic.Compatibility
Imports System.ComponentModel

''' <summary>
''' This is the MDI container. Its child windows are reached through their default instances
''' (frmTextControl, frmError, frmSection and so on), so the handlers below always act on those same
''' single windows.
''' </summary>
Friend Class mdiEvbelio
	Inherits System.Windows.Forms.Form

	Public acceptedLicense As Boolean
	''' <summary>
	''' FormClosing reads this flag. While it is False and licenseType is "DEMO", a close request
	''' hides this window, shows frmContactUs and is cancelled.
	''' </summary>
	Public contactShown As Boolean = False

	<System.STAThread()> _
	Public Shared Sub Main()
		' Runs the default instance, so code that refers to mdiEvbelio by its type name
		' addresses this same window.
		Application.Run(mdiEvbelio)
	End Sub

	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

	''' <summary>
	''' This calls Close, so it passes through mdiEvbelio_FormClosing just as mnuExit does,
	''' including the DEMO contact-form path.
	''' </summary>
	Private Sub ExitApplication()
		Close()
	End Sub

	'UPGRADE_WARNING(Event) El evento mdiEvbelio.HandleCreated se desencadena cuando se crea el identificador del formulario y se coloca sobre el identificador existente. Haga clic para obtener más información.
	Private  Sub mdiEvbelio_HandleDestroyed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.HandleDestroyed
		
	End Sub

	
	''' <summary>
	''' This runs the whole startup: splash, InitMain, showing the child windows, measuring the MDI
	''' client area, laying out the panes, calling Init on each pane, creating the first script and
	''' finally showing this window. The layout splits the height 70/30 and the bottom row 1/3 to
	''' 2/3, and the resize strips fill the gaps.
	''' </summary>
	Private  Sub mdiEvbelio_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim stripThickness As Short
        Dim formSize As Size

        ' show splash form
        frmSplash.Show()
        ' The splash gets a chance to paint before InitMain runs on this same thread and keeps the
        ' message loop busy.
        Application.DoEvents()

        ' initialize main stuff
        If Not InitMain() Then
            ' Application.Exit does not stop this method. Exit Sub is what keeps the child windows
            ' from being created after a failed initialisation.
            Application.Exit()
            Exit Sub
        End If

        ' Every pane offset below adds or subtracts the strips' thickness, so changing it moves all
        ' the splits together.
        stripThickness = 5

        ' The children are shown before the client area is measured and before their geometry is
        ' set, so each one already exists inside the MDI client when it is sized.
        frmTextControl.Show()
        frmError.Show()
        frmSection.Show()
        frmResizeHorizontal.Show()
        frmResizeVertical.Show()

        'allow MDI form and child forms to set up their measurements
        WindowState = System.Windows.Forms.FormWindowState.Maximized
        'UPGRADE_WARNING(Form method frmMDI.Hide se actualizó a Form.Hide. Haga clic aquí para obtener más información.)
        Me.Hide()
        ' Mono keeps the designer size until the maximized window is shown, so the screen's work
        ' area is taken before the MdiClient is measured.
        Bounds = Screen.PrimaryScreen.WorkingArea

        ' Get MDI client area size.
        Dim ctlMDI As Control
        ' Only the first MdiClient among the form's controls is used. If none is found, formSize
        ' keeps its default of 0 by 0 and every pane below gets zero or negative sizes.
        For Each ctlMDI In Me.Controls
            If TypeOf ctlMDI Is MdiClient Then
                formSize = ctlMDI.ClientSize
                Exit For
            End If
        Next ctlMDI

        ' Arrange windows. ENH: fix widths based on screens
        frmTextControl.initialized = False
        frmTextControl.Top = 0
        frmTextControl.Left = 0
        frmTextControl.Width = formSize.Width
        ' The "/" operator gives a Double, and Option Strict Off rounds it back into the Integer
        ' property. With a client height of 700, this gives 700 * 7 / 10 - 5 = 485.
        frmTextControl.Height = formSize.Height * 7 / 10 - stripThickness
        ' The horizontal strip begins where the text pane ends. With a 700-pixel client it starts
        ' at 485 and, at height 5, reaches 490, where the bottom row begins.
        frmResizeHorizontal.Top = frmTextControl.Height
        frmResizeHorizontal.Left = 0
        frmResizeHorizontal.Width = frmTextControl.Width
        frmResizeHorizontal.Height = stripThickness
        frmResizeHorizontal.Cursor = System.Windows.Forms.Cursors.SizeNS

        frmError.initialized = False
        ' The bottom row starts at 7/10 of the client height without subtracting the strip. The
        ' strip above therefore closes the gap exactly: 490 for a 700-pixel client.
        frmError.Top = formSize.Height * 7 / 10
        frmError.Left = 0
        ' With a client width of 1200, this is 1200 / 3 - 5 = 395, which leaves room for the
        ' vertical strip between the error pane and the section pane.
        frmError.Width = formSize.Width / 3 - stripThickness
        frmError.Height = formSize.Height * 3 / 10
        frmResizeVertical.Top = frmError.Top
        ' The vertical strip sits just right of the error pane. For a width of 1200 it spans 395
        ' to 400, and 400 is where frmSection starts.
        frmResizeVertical.Left = frmError.Width
        frmResizeVertical.Width = stripThickness
        frmResizeVertical.Height = frmError.Height
        frmResizeVertical.Cursor = System.Windows.Forms.Cursors.SizeWE

        frmSection.initialized = False
        frmSection.Top = formSize.Height * 7 / 10
        ' The left edge is one third of the width, with no strip offset: for 1200 it is 400, right
        ' after the vertical strip.
        frmSection.Left = formSize.Width / 3
        ' For a width of 1200 this is 800, so 400 + 800 fills the row to the right edge of the
        ' client.
        frmSection.Width = formSize.Width * 2 / 3
        frmSection.Height = formSize.Height * 3 / 10

        ' Init runs only after each pane has its final position and size, and after its
        ' initialized flag has been cleared above.
        Call frmTextControl.Init()
        Call frmError.Init()
        Call frmSection.Init()

        ' The program starts with a new, empty script before the user sees the main window.
        Call scriptNew()
        Call frmTextControl.BringToFront()
        ' Tab 0 is the input tab in every tab-index switch in this class, so the program opens
        ' with the input text focused.
        frmTextControl.tabFiles.SelectedIndex = 0
        frmTextControl.richTextInput.Focus()
        ' The splash goes away only now. Until this point, the main window was kept hidden by the
        ' Hide call above, while it was maximized and its layout was being measured.
        frmSplash.Hide()
        Show()
    End Sub
	
	''' <summary>
	''' When this runs, the MDI children have already had their own closing events, so
	''' eventArgs.Cancel may already be True. The handler then either restores the window, swaps the
	''' close for the DEMO contact form, or lets the close go ahead.
	''' </summary>
	Private  Sub mdiEvbelio_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' The backing field is checked instead of frmHelp. Reading the frmHelp default instance
        ' would create the help form only for it to be closed again.
        If Not My.Forms.m_frmHelp Is Nothing Then
            frmHelp.Close()
        End If

        If eventArgs.Cancel Then
            ' A child window kept its unsaved file, so the program stays open. The DEMO branch of an
            ' earlier close may have hidden it, and Mono then takes it for minimized, so it is shown
            ' maximized again, as mdiEvbelio_Load leaves it.
            Show()
            WindowState = System.Windows.Forms.FormWindowState.Maximized
        ElseIf licenseType = "DEMO" And Not contactShown Then
            'UPGRADE_WARNING(Form method frmMDI.Hide se actualizó a Form.Hide. Haga clic aquí para obtener más información.)
            Me.Hide()
            ' The close is cancelled and the contact form takes over. Ending the program from
            ' there depends on that form and on contactShown.
            frmContactUs.Show()
            eventArgs.Cancel = True
        Else
            ' Any Cancel value left over from earlier handling is cleared, so the close goes
            ' ahead.
            eventArgs.Cancel = False
        End If

		'UPGRADE_NOTE: Se quitó el objeto desactivado frmSectionReader. Haga clic aquí para obtener más información.
	End Sub
	
	Private  Sub mdiEvbelio_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
    End Sub
	
	
	''' <summary>
	''' Each example menu item passes a fixed example name to openExample, which is defined outside
	''' this class. The string must match the name that openExample expects.
	''' </summary>
	Public Sub mnuColumnReorder_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuColumnReorder.Click
		
        openExample("ColumnReorder")
    End Sub
	
	
	''' <summary>
	''' This copies the selection from the pane the user is in: the section text, the error text, or
	''' the text window's current tab. It uses ActiveMdiChild and so needs an active child; after
	''' Load that is frmTextControl.
	''' </summary>
	Public Sub mnuCopy_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuCopy.Click

        Dim childForm As Form
        childForm = Me.ActiveMdiChild
        Dim richText As RichTextBox

        ' Children are told apart by their Name property, compared as a string. If a form is
        ' renamed, it silently falls into the Else branch.
        If childForm.Name = "frmSection" Then
            richText = frmSection.richTextSection
        ElseIf childForm.Name = "frmError" Then
            richText = frmError.richTextError
        Else
            ' Any tab index other than 0 or 1 counts as output. This includes -1, when no tab is
            ' selected.
            Select Case frmTextControl.tabFiles.SelectedIndex
                Case 0
                    richText = frmTextControl.richTextInput
                Case 1
                    richText = frmTextControl.richTextScript
                Case Else
                    richText = frmTextControl.richTextOutput
            End Select
        End If

        'UPGRADE_WARNING(La propiedad My.Computer.Clipboard.ClearData no tiene clave en Visual Basic .NET. Haga clic aquí para obtener más información.)
        ' With nothing selected the clipboard keeps what it holds.
        If richText.SelectedText <> "" Then
            My.Computer.Clipboard.Clear()
            My.Computer.Clipboard.SetText(richText.SelectedText)
        End If
    End Sub
	
	
	Public Sub mnuCSVToFixedWidth_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuCSVToFixedWidth.Click
        
        openExample("CSVToFixedWidth")
    End Sub
	
	
	Public Sub mnuCSVtoXML_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuCSVtoXML.Click
        
        openExample("CSVToXML")
    End Sub
	
	
	''' <summary>
	''' Cut works only in the text window. The section and error panes are left unchanged even when
	''' they are the active child.
	''' </summary>
	Public Sub mnuCut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuCut.Click
        Dim childForm As Form
        childForm = Me.ActiveMdiChild

        If childForm.Name = "frmTextControl" Then

            Dim richText As RichTextBox
            Select Case frmTextControl.tabFiles.SelectedIndex
                Case 0
                    richText = frmTextControl.richTextInput
                Case 1
                    richText = frmTextControl.richTextScript
                Case Else
                    richText = frmTextControl.richTextOutput
            End Select

            'UPGRADE_WARNING(La propiedad My.Computer.Clipboard.ClearData no tiene clave en Visual Basic .NET. Haga clic aquí para obtener más información.)
            If richText.SelectedText <> "" Then
                My.Computer.Clipboard.Clear()
                My.Computer.Clipboard.SetText(richText.SelectedText)
            End If
            ' Assigning an empty string to SelectedText deletes the selected text. When nothing is
            ' selected, the text stays as it is.
            richText.SelectedText = ""

        End If
    End Sub
	
	
	Public Sub mnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExit.Click
        Close()
    End Sub
	
	
	Public Sub mnuExtractEmailAdds_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExtractEmailAdds.Click
        
        openExample("ExtractEmailAddresses")
    End Sub
	
	
	''' <summary>
	''' This shows frmLoading with a running status while RunExtract works. Afterwards it hides the
	''' form and puts the status back to "Loading ...", so the next use of frmLoading shows its
	''' default text.
	''' </summary>
	Public Sub mnuExtractRun_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExtractRun.Click

        ' Display loading form when Running the Extract and ParaPhrease operations
        frmLoading.LblStatus.Text = "Running ..."
        frmLoading.Show()

        ' RunExtract runs on the UI thread between Show and Hide, so the loading form stays up for
        ' exactly the length of the run.
        Call RunExtract()

        ' Display loading form when Running the Extract and ParaPhrease operations
        frmLoading.Hide()
        frmLoading.LblStatus.Text = "Loading ..."
    End Sub
	
	
	Private Sub mnuExtractStop_Click()
    End Sub

	Public Sub mnuFilterColsCSV_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFilterColsCSV.Click
        
        openExample("FilterColsCSV")
    End Sub
	
	
	Public Sub mnuFilterColsFW_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFilterColsFW.Click
        openExample("FilterColsFW")
    End Sub
	
	
	Public Sub mnuFilterLines_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFilterLines.Click
        openExample("FilterLines")
    End Sub
	
	
	Public Sub mnuFilterLinesCols_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFilterLinesCols.Click
        openExample("FilterLinesCols")
    End Sub
	
	
	''' <summary>
	''' Unlike Copy, this does not check for frmError. When the error pane is active, the search
	''' runs in the text window's current tab instead.
	''' </summary>
	Public Sub mnuFind_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFind.Click
        Dim childForm As Form
        childForm = Me.ActiveMdiChild
        Dim richText As RichTextBox

        If childForm.Name = "frmSection" Then
            richText = frmSection.richTextSection
        Else

            Select Case frmTextControl.tabFiles.SelectedIndex
                Case 0
                    richText = frmTextControl.richTextInput
                Case 1
                    richText = frmTextControl.richTextScript
                Case Else
                    richText = frmTextControl.richTextOutput
            End Select
        End If
        'UPGRADE_WARNING(Se actualizó el tipo de frmFind.richText. Haga clic aquí para obtener más información.)
        frmFind.richText = richText
        ' frmFind is given the target box before ShowDialog, and then it runs modally against that
        ' box until it is closed.
        frmFind.ShowDialog()
    End Sub
	
	
	''' <summary>
	''' This repeats the search without a dialog. It picks its target the same way as mnuFind_Click
	''' and gives it to FindText.
	''' </summary>
	Public Sub mnuFindNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFindNext.Click

        Dim childForm As Form
        childForm = Me.ActiveMdiChild
        Dim richText As RichTextBox

        If childForm.Name = "frmSection" Then
            richText = frmSection.richTextSection
        Else
            Select Case frmTextControl.tabFiles.SelectedIndex
                Case 0
                    richText = frmTextControl.richTextInput
                Case 1
                    richText = frmTextControl.richTextScript
                Case Else
                    richText = frmTextControl.richTextOutput
            End Select
        End If

        Call FindText(richText)
    End Sub
	
	
	Public Sub mnuFixedWidthToCSV_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFixedWidthToCSV.Click
        openExample("FixedWidthToCSV")
    End Sub
	
	
	Public Sub mnuFIXtoCSV_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFIXtoCSV.Click
        openExample("FIXToCSV")
    End Sub
	
	
	Public Sub mnuHelpAbout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelpAbout.Click
        frmAboutUS.ShowDialog()
    End Sub
	
	
	Public Sub mnuHelpContents_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelpContents.Click
        helpShow()
	End Sub
	


	
	Private Sub mnuHTMLToCSV_Click() 
        openExample("HTMLToCSV")
    End Sub
	
	
	Public Sub mnuInputNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuInputNew.Click
        inputNew()
    End Sub
	
	
	Public Sub mnuInputOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuInputOpen.Click
        inputOpen("")
    End Sub
	
	
	Public Sub mnuInputSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuInputSave.Click
        inputSave()
    End Sub
	
	
	Public Sub mnuInputSaveAs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuInputSaveAs.Click
        inputSaveAs()
    End Sub
	
	
	Public Sub mnuInputClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuInputClose.Click
        inputClose()
    End Sub
	
	
	Public Sub mnuIntroSerialNumbers_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuIntroSerialNumbers.Click
        openExample("IntroSerialNumbers")
    End Sub
	
	
	Public Sub mnuConvertUppercase_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuConvertUppercase.Click
        openExample("ConvertUppercase")
    End Sub
	
	
	Public Sub mnuIrregularLines_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuIrregularLines.Click
        openExample("IrregularLines")
    End Sub
	
	
	Public Sub mnuLicense_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuLicense.Click
        ' dispType is set before the modal ShowDialog, so the license form opens in its "NotFirst"
        ' mode rather than its first-run mode.
        frmLicense.dispType = "NotFirst"
        frmLicense.ShowDialog()
    End Sub
	
	
	Public Sub mnuMisalignedColumns_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMisalignedColumns.Click
        openExample("MisalignedColumns")
    End Sub
	
	
	Public Sub mnuMultipleLinesToSingle_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMultipleLinesToSingle.Click
        openExample("MultipleToSingle")
    End Sub
	
	
	Public Sub mnuMultiProcess_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMultiProcess.Click
        frmMultiple.Show()
    End Sub
	
	
	Public Sub mnuMultiScript_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMultiScript.Click
        frmMultiScript.Show()
    End Sub
	
	
	Public Sub mnuOutputNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOutputNew.Click
        outputNew()
    End Sub
	
	
	Public Sub mnuOutputOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOutputOpen.Click
        outputOpen("")
    End Sub
	
	
	Public Sub mnuOutputSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOutputSave.Click
        outputSave()
    End Sub
	
	
	Public Sub mnuOutputSaveAs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOutputSaveAs.Click
        outputSaveAs()
    End Sub
	
	
	Public Sub mnuOutputClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOutputClose.Click
        outputClose()
    End Sub
	
	
	Private Sub mnuPreferences_Click() 
        frmPreferences.Show()
    End Sub
	
	
	Public Sub mnuParagraphsToLines_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuParagraphsToLines.Click
        openExample("ParagraphsToLines")
    End Sub
	
	
	''' <summary>
	''' Paste works only in the text window. It passes the tab as a name ("Input", "Script" or
	''' "Output") to PasteText rather than passing a RichTextBox.
	''' </summary>
	Public Sub mnuPaste_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPaste.Click
        Dim childForm As Form
        childForm = Me.ActiveMdiChild

        If childForm.Name = "frmTextControl" Then

            Select Case frmTextControl.tabFiles.SelectedIndex
                Case 0
                    frmTextControl.PasteText("Input")
                Case 1
                    frmTextControl.PasteText("Script")
                Case Else
                    frmTextControl.PasteText("Output")
            End Select

        End If

    End Sub
	
	
	Public Sub mnuPortfolio_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPortfolio.Click
        openExample("PortfolioReport")
    End Sub
	
	
	Public Sub mnuReplace_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuReplace.Click
        Dim childForm As Form
        childForm = Me.ActiveMdiChild
        Dim richText As RichTextBox

        If childForm.Name = "frmSection" Then
            richText = frmSection.richTextSection
        Else

            Select Case frmTextControl.tabFiles.SelectedIndex
                Case 0
                    richText = frmTextControl.richTextInput
                Case 1
                    richText = frmTextControl.richTextScript
                Case Else
                    richText = frmTextControl.richTextOutput
            End Select
        End If
        'UPGRADE_WARNING(Se actualizó el tipo de frmFind.richText. Haga clic aquí para obtener más información.)
        frmReplace.richText = richText
        ' This works the same way as mnuFind_Click: frmReplace gets the box chosen above, then
        ' opens as a modal dialog.
        frmReplace.ShowDialog()
    End Sub
	
	
	''' <summary>
	''' This repeats the replacement without the dialog. It picks its target the same way as
	''' mnuReplace_Click and gives it to ReplaceText.
	''' </summary>
	Public Sub mnuReplaceNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuReplaceNext.Click

        Dim childForm As Form
        childForm = Me.ActiveMdiChild
        Dim richText As RichTextBox

        If childForm.Name = "frmSection" Then
            richText = frmSection.richTextSection
        Else
            Select Case frmTextControl.tabFiles.SelectedIndex
                Case 0
                    richText = frmTextControl.richTextInput
                Case 1
                    richText = frmTextControl.richTextScript
                Case Else
                    richText = frmTextControl.richTextOutput
            End Select
        End If

        Call ReplaceText(richText)
    End Sub
	
	
	Public Sub mnuReplaceWords_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuReplaceWords.Click
        openExample("ReplaceWords")
    End Sub
	
	
	Public Sub mnuSalesSummary_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSalesSummary.Click
        openExample("SalesSummary")
    End Sub
	
	
	Public Sub mnuSchoolReport_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSchoolReport.Click
        openExample("SchoolReport")
    End Sub
	
	
	Public Sub mnuScriptNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuScriptNew.Click
        scriptNew()
    End Sub
	
	
	Public Sub mnuScriptOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuScriptOpen.Click
        scriptOpen("")
    End Sub
	
	
	Public Sub mnuScriptSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuScriptSave.Click
        scriptSave()
    End Sub
	
	
	Public Sub mnuScriptSaveAs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuScriptSaveAs.Click
        scriptSaveAs()
    End Sub
	
	
	Public Sub mnuScriptClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuScriptClose.Click
        scriptClose()
    End Sub
	

	''' <summary>
	''' The Short index is converted to the MdiLayout value passed to LayoutMdi: 0 cascades, 1 tiles
	''' horizontally, 2 tiles vertically and 3 arranges icons.
	''' </summary>
	Private Sub mnuWindowArrange_Click(ByRef index As Short) 
        LayoutMdi(index)
    End Sub
	
	
	Private Sub mnuWindowCloseAll_Click() 
    End Sub
	
	
	''' <summary>
	''' This saves whichever file the text window's tab shows, using the same 0, 1 and other mapping
	''' as the edit commands. The toolbar's Save button calls it.
	''' </summary>
	Private Sub saveFile()
        Select Case frmTextControl.tabFiles.SelectedIndex
            Case 0
                inputSave()
            Case 1
                scriptSave()
            Case Else
                outputSave()
        End Select
    End Sub
	
	
	''' <summary>
	''' Each routine receives an empty string here, as the menu Open handlers also pass, and it is
	''' then left to choose the file itself.
	''' </summary>
	Private Sub openFile()
        Select Case frmTextControl.tabFiles.SelectedIndex
            Case 0
                inputOpen("")
            Case 1
                scriptOpen("")
            Case Else
                outputOpen("")
        End Select
    End Sub
	
	
	''' <summary>
	''' This starts a new file of the kind shown by the selected tab. The toolbar's New button calls
	''' it.
	''' </summary>
	Private Sub newFile()
        Select Case frmTextControl.tabFiles.SelectedIndex
            Case 0
                inputNew()
            Case 1
                scriptNew()
            Case Else
                outputNew()
        End Select
    End Sub
	
	
	Public Sub mnuSingleToMultipleLines_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSingleToMultipleLines.Click
        openExample("SingleToMultipleLines")
    End Sub
	
	
	Public Sub mnuSWIFTtoCSV_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSWIFTtoCSV.Click
        openExample("SWIFTToCSV")
    End Sub
	
	
	Public Sub mnuXMLToCSV_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuXMLToCSV.Click
        openExample("XMLToCSV")
    End Sub
	
	
	
	''' <summary>
	''' All the listed toolbar buttons share this handler, which dispatches on the item's Name. A
	''' button whose name matches no branch, such as the _toolbar_ButtonN items, does nothing here.
	''' </summary>
	Private Sub toolbar_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BTN_HELP.Click, BTN_FINDNEXT.Click, BTN_FIND.Click, BTN_REPLACE.Click, BTN_CUT.Click, BTN_COPY.Click, BTN_PASTE.Click, BTN_RUN.Click, BTN_SAVE.Click, BTN_OPEN.Click, BTN_NEW.Click, BTN_REPLACENEXT.Click, _toolbar_Button5.Click, _toolbar_Button15.Click, _toolbar_Button1.Click, _toolbar_Button7.Click
        ' With Option Strict Off, the Object sender is converted to ToolStripItem when the code
        ' runs. This holds for every item listed in the Handles clause.
        Dim Button As System.Windows.Forms.ToolStripItem = eventSender
        If Button.Name = "BTN_NEW" Then
            newFile()
        ElseIf Button.Name = "BTN_OPEN" Then
            openFile()
        ElseIf Button.Name = "BTN_SAVE" Then
            saveFile()
        ElseIf Button.Name = "BTN_RUN" Then
            ' The matching menu item is passed as the sender, so the toolbar runs exactly the code
            ' the menu runs, including the loading form around RunExtract.
            Call mnuExtractRun_Click(mnuExtractRun, New System.EventArgs())
        ElseIf Button.Name = "BTN_CUT" Then
            Call mnuCut_Click(mnuCut, New System.EventArgs())
        ElseIf Button.Name = "BTN_COPY" Then
            Call mnuCopy_Click(mnuCopy, New System.EventArgs())
        ElseIf Button.Name = "BTN_PASTE" Then
            Call mnuPaste_Click(mnuPaste, New System.EventArgs())
        ElseIf Button.Name = "BTN_FIND" Then
            Call mnuFind_Click(mnuFind, New System.EventArgs())
        ElseIf Button.Name = "BTN_FINDNEXT" Then
            Call mnuFindNext_Click(mnuFindNext, New System.EventArgs())
        ElseIf Button.Name = "BTN_REPLACE" Then
            Call mnuReplace_Click(mnuReplace, New System.EventArgs())
        ElseIf Button.Name = "BTN_REPLACENEXT" Then
            Call mnuReplaceNext_Click(mnuReplaceNext, New System.EventArgs())
        ElseIf Button.Name = "BTN_HELP" Then
            ' Display help contents whether an item is selected or not
            Call mnuHelpContents_Click(mnuHelpContents, New System.EventArgs())
        End If
    End Sub

    Private Sub toolbar_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles toolbar.ItemClicked

    End Sub

    Private Sub mdiEvbelio_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
    End Sub

    Private Sub MainMenu1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MainMenu1.ItemClicked

    End Sub
End Class
