<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class mdiEvbelio
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents mnuInputNew As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuInputOpen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuInputSave As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuInputSaveAs As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuInputClose As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuInput As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuScriptNew As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuScriptOpen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuScriptSave As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuScriptSaveAs As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuScriptClose As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuScript As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuExtractRun As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuExtract As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuOutputNew As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuOutputOpen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuOutputSave As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuOutputSaveAs As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuOutputClose As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuOutput As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFilterLines As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFilterColsFW As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFilterColsCSV As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFilterLinesCols As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuExtractEmailAdds As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFilters As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSingleToMultipleLines As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuMultipleLinesToSingle As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSchoolReport As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuPortfolio As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuIrregularLines As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuMisalignedColumns As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuPivoting As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFixedWidthToCSV As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuCSVToFixedWidth As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuXMLToCSV As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuCSVtoXML As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSWIFTtoCSV As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFIXtoCSV As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFormatTransform As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuColumnReorder As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSalesSummary As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuIntroSerialNumbers As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuParagraphsToLines As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuConvertUppercase As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuReplaceWords As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuMisc As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuExamples As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuCut As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuCopy As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuPaste As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnusep1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuFind As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFindNext As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnusep2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuReplace As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuReplaceNext As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuEdit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuMultiProcess As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuMultiScript As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuTools As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuHelpContents As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuHelpAbout As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuLicense As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents _toolbar_Button1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents BTN_NEW As System.Windows.Forms.ToolStripButton
    Public WithEvents BTN_OPEN As System.Windows.Forms.ToolStripButton
    Public WithEvents BTN_SAVE As System.Windows.Forms.ToolStripButton
    Public WithEvents _toolbar_Button5 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents BTN_RUN As System.Windows.Forms.ToolStripButton
    Public WithEvents _toolbar_Button7 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents BTN_CUT As System.Windows.Forms.ToolStripButton
    Public WithEvents BTN_COPY As System.Windows.Forms.ToolStripButton
    Public WithEvents BTN_PASTE As System.Windows.Forms.ToolStripButton
    Public WithEvents BTN_FIND As System.Windows.Forms.ToolStripButton
    Public WithEvents BTN_FINDNEXT As System.Windows.Forms.ToolStripButton
    Public WithEvents BTN_REPLACE As System.Windows.Forms.ToolStripButton
    Public WithEvents BTN_REPLACENEXT As System.Windows.Forms.ToolStripButton
    Public WithEvents _toolbar_Button15 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents BTN_HELP As System.Windows.Forms.ToolStripButton
    Public WithEvents toolbar As System.Windows.Forms.ToolStrip
    Public WithEvents imagelist As System.Windows.Forms.ImageList
    Public commdlgOpen As System.Windows.Forms.OpenFileDialog
    Public commdlgSave As System.Windows.Forms.SaveFileDialog
    Public commdlgFont As System.Windows.Forms.FontDialog
    Public commdlgColor As System.Windows.Forms.ColorDialog
    Public commdlgPrint As System.Windows.Forms.PrintDialog

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mdiEvbelio))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.mnuInput = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInputNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInputOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInputSave = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInputSaveAs = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInputClose = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuScript = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuScriptNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuScriptOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuScriptSave = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuScriptSaveAs = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuScriptClose = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExtract = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExtractRun = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOutput = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOutputNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOutputOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOutputSave = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOutputSaveAs = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOutputClose = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExamples = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFilters = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFilterLines = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFilterColsFW = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFilterColsCSV = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFilterLinesCols = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExtractEmailAdds = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPivoting = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSingleToMultipleLines = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMultipleLinesToSingle = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSchoolReport = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPortfolio = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuIrregularLines = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMisalignedColumns = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFormatTransform = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFixedWidthToCSV = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCSVToFixedWidth = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuXMLToCSV = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCSVtoXML = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSWIFTtoCSV = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFIXtoCSV = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMisc = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuColumnReorder = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSalesSummary = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuIntroSerialNumbers = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuParagraphsToLines = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuConvertUppercase = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReplaceWords = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCut = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPaste = New System.Windows.Forms.ToolStripMenuItem
        Me.mnusep1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFind = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFindNext = New System.Windows.Forms.ToolStripMenuItem
        Me.mnusep2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuReplace = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReplaceNext = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTools = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMultiProcess = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMultiScript = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpContents = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLicense = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.toolbar = New System.Windows.Forms.ToolStrip
        Me.imagelist = New System.Windows.Forms.ImageList(Me.components)
        Me._toolbar_Button1 = New System.Windows.Forms.ToolStripSeparator
        Me.BTN_NEW = New System.Windows.Forms.ToolStripButton
        Me.BTN_OPEN = New System.Windows.Forms.ToolStripButton
        Me.BTN_SAVE = New System.Windows.Forms.ToolStripButton
        Me._toolbar_Button5 = New System.Windows.Forms.ToolStripSeparator
        Me.BTN_RUN = New System.Windows.Forms.ToolStripButton
        Me._toolbar_Button7 = New System.Windows.Forms.ToolStripSeparator
        Me.BTN_CUT = New System.Windows.Forms.ToolStripButton
        Me.BTN_COPY = New System.Windows.Forms.ToolStripButton
        Me.BTN_PASTE = New System.Windows.Forms.ToolStripButton
        Me.BTN_FIND = New System.Windows.Forms.ToolStripButton
        Me.BTN_FINDNEXT = New System.Windows.Forms.ToolStripButton
        Me.BTN_REPLACE = New System.Windows.Forms.ToolStripButton
        Me.BTN_REPLACENEXT = New System.Windows.Forms.ToolStripButton
        Me._toolbar_Button15 = New System.Windows.Forms.ToolStripSeparator
        Me.BTN_HELP = New System.Windows.Forms.ToolStripButton
        Me.commdlgOpen = New System.Windows.Forms.OpenFileDialog
        Me.commdlgSave = New System.Windows.Forms.SaveFileDialog
        Me.commdlgFont = New System.Windows.Forms.FontDialog
        Me.commdlgColor = New System.Windows.Forms.ColorDialog
        Me.commdlgPrint = New System.Windows.Forms.PrintDialog
        Me.MainMenu1.SuspendLayout()
        Me.toolbar.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuInput, Me.mnuScript, Me.mnuExtract, Me.mnuOutput, Me.mnuExamples, Me.mnuEdit, Me.mnuTools, Me.mnuHelp, Me.mnuExit})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(120, 24)
        Me.MainMenu1.TabIndex = 1
        '
        'mnuInput
        '
        Me.mnuInput.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuInputNew, Me.mnuInputOpen, Me.mnuInputSave, Me.mnuInputSaveAs, Me.mnuInputClose})
        Me.mnuInput.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuInput.Name = "mnuInput"
        Me.mnuInput.Size = New System.Drawing.Size(47, 20)
        Me.mnuInput.Text = "Input"
        '
        'mnuInputNew
        '
        Me.mnuInputNew.Name = "mnuInputNew"
        Me.mnuInputNew.Size = New System.Drawing.Size(114, 22)
        Me.mnuInputNew.Text = "New"
        '
        'mnuInputOpen
        '
        Me.mnuInputOpen.Name = "mnuInputOpen"
        Me.mnuInputOpen.Size = New System.Drawing.Size(114, 22)
        Me.mnuInputOpen.Text = "Open"
        '
        'mnuInputSave
        '
        Me.mnuInputSave.Name = "mnuInputSave"
        Me.mnuInputSave.Size = New System.Drawing.Size(114, 22)
        Me.mnuInputSave.Text = "Save"
        '
        'mnuInputSaveAs
        '
        Me.mnuInputSaveAs.Name = "mnuInputSaveAs"
        Me.mnuInputSaveAs.Size = New System.Drawing.Size(114, 22)
        Me.mnuInputSaveAs.Text = "Save As"
        '
        'mnuInputClose
        '
        Me.mnuInputClose.Name = "mnuInputClose"
        Me.mnuInputClose.Size = New System.Drawing.Size(114, 22)
        Me.mnuInputClose.Text = "Close"
        '
        'mnuScript
        '
        Me.mnuScript.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuScriptNew, Me.mnuScriptOpen, Me.mnuScriptSave, Me.mnuScriptSaveAs, Me.mnuScriptClose})
        Me.mnuScript.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuScript.Name = "mnuScript"
        Me.mnuScript.Size = New System.Drawing.Size(49, 20)
        Me.mnuScript.Text = "Script"
        '
        'mnuScriptNew
        '
        Me.mnuScriptNew.Name = "mnuScriptNew"
        Me.mnuScriptNew.Size = New System.Drawing.Size(114, 22)
        Me.mnuScriptNew.Text = "New"
        '
        'mnuScriptOpen
        '
        Me.mnuScriptOpen.Name = "mnuScriptOpen"
        Me.mnuScriptOpen.Size = New System.Drawing.Size(114, 22)
        Me.mnuScriptOpen.Text = "Open"
        '
        'mnuScriptSave
        '
        Me.mnuScriptSave.Name = "mnuScriptSave"
        Me.mnuScriptSave.Size = New System.Drawing.Size(114, 22)
        Me.mnuScriptSave.Text = "Save"
        '
        'mnuScriptSaveAs
        '
        Me.mnuScriptSaveAs.Name = "mnuScriptSaveAs"
        Me.mnuScriptSaveAs.Size = New System.Drawing.Size(114, 22)
        Me.mnuScriptSaveAs.Text = "Save As"
        '
        'mnuScriptClose
        '
        Me.mnuScriptClose.Name = "mnuScriptClose"
        Me.mnuScriptClose.Size = New System.Drawing.Size(114, 22)
        Me.mnuScriptClose.Text = "Close"
        '
        'mnuExtract
        '
        Me.mnuExtract.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuExtractRun})
        Me.mnuExtract.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuExtract.Name = "mnuExtract"
        Me.mnuExtract.Size = New System.Drawing.Size(54, 20)
        Me.mnuExtract.Text = "Extract"
        '
        'mnuExtractRun
        '
        Me.mnuExtractRun.Name = "mnuExtractRun"
        Me.mnuExtractRun.Size = New System.Drawing.Size(95, 22)
        Me.mnuExtractRun.Text = "Run"
        '
        'mnuOutput
        '
        Me.mnuOutput.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOutputNew, Me.mnuOutputOpen, Me.mnuOutputSave, Me.mnuOutputSaveAs, Me.mnuOutputClose})
        Me.mnuOutput.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuOutput.Name = "mnuOutput"
        Me.mnuOutput.Size = New System.Drawing.Size(57, 20)
        Me.mnuOutput.Text = "Output"
        '
        'mnuOutputNew
        '
        Me.mnuOutputNew.Name = "mnuOutputNew"
        Me.mnuOutputNew.Size = New System.Drawing.Size(114, 22)
        Me.mnuOutputNew.Text = "New"
        '
        'mnuOutputOpen
        '
        Me.mnuOutputOpen.Name = "mnuOutputOpen"
        Me.mnuOutputOpen.Size = New System.Drawing.Size(114, 22)
        Me.mnuOutputOpen.Text = "Open"
        '
        'mnuOutputSave
        '
        Me.mnuOutputSave.Name = "mnuOutputSave"
        Me.mnuOutputSave.Size = New System.Drawing.Size(114, 22)
        Me.mnuOutputSave.Text = "Save"
        '
        'mnuOutputSaveAs
        '
        Me.mnuOutputSaveAs.Name = "mnuOutputSaveAs"
        Me.mnuOutputSaveAs.Size = New System.Drawing.Size(114, 22)
        Me.mnuOutputSaveAs.Text = "Save As"
        '
        'mnuOutputClose
        '
        Me.mnuOutputClose.Name = "mnuOutputClose"
        Me.mnuOutputClose.Size = New System.Drawing.Size(114, 22)
        Me.mnuOutputClose.Text = "Close"
        '
        'mnuExamples
        '
        Me.mnuExamples.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFilters, Me.mnuPivoting, Me.mnuFormatTransform, Me.mnuMisc})
        Me.mnuExamples.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuExamples.Name = "mnuExamples"
        Me.mnuExamples.Size = New System.Drawing.Size(68, 20)
        Me.mnuExamples.Text = "Examples"
        '
        'mnuFilters
        '
        Me.mnuFilters.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFilterLines, Me.mnuFilterColsFW, Me.mnuFilterColsCSV, Me.mnuFilterLinesCols, Me.mnuExtractEmailAdds})
        Me.mnuFilters.Name = "mnuFilters"
        Me.mnuFilters.Size = New System.Drawing.Size(196, 22)
        Me.mnuFilters.Text = "Simple Extraction"
        '
        'mnuFilterLines
        '
        Me.mnuFilterLines.Name = "mnuFilterLines"
        Me.mnuFilterLines.Size = New System.Drawing.Size(224, 22)
        Me.mnuFilterLines.Text = "Filter Lines"
        '
        'mnuFilterColsFW
        '
        Me.mnuFilterColsFW.Name = "mnuFilterColsFW"
        Me.mnuFilterColsFW.Size = New System.Drawing.Size(224, 22)
        Me.mnuFilterColsFW.Text = "Filter Columns (Fixed Width)"
        '
        'mnuFilterColsCSV
        '
        Me.mnuFilterColsCSV.Name = "mnuFilterColsCSV"
        Me.mnuFilterColsCSV.Size = New System.Drawing.Size(224, 22)
        Me.mnuFilterColsCSV.Text = "Filter Columns (CSV)"
        '
        'mnuFilterLinesCols
        '
        Me.mnuFilterLinesCols.Name = "mnuFilterLinesCols"
        Me.mnuFilterLinesCols.Size = New System.Drawing.Size(224, 22)
        Me.mnuFilterLinesCols.Text = "Filter Lines and Columns"
        '
        'mnuExtractEmailAdds
        '
        Me.mnuExtractEmailAdds.Name = "mnuExtractEmailAdds"
        Me.mnuExtractEmailAdds.Size = New System.Drawing.Size(224, 22)
        Me.mnuExtractEmailAdds.Text = "Extract Email Addresses"
        '
        'mnuPivoting
        '
        Me.mnuPivoting.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSingleToMultipleLines, Me.mnuMultipleLinesToSingle, Me.mnuSchoolReport, Me.mnuPortfolio, Me.mnuIrregularLines, Me.mnuMisalignedColumns})
        Me.mnuPivoting.Name = "mnuPivoting"
        Me.mnuPivoting.Size = New System.Drawing.Size(196, 22)
        Me.mnuPivoting.Text = "Report Mining"
        '
        'mnuSingleToMultipleLines
        '
        Me.mnuSingleToMultipleLines.Name = "mnuSingleToMultipleLines"
        Me.mnuSingleToMultipleLines.Size = New System.Drawing.Size(197, 22)
        Me.mnuSingleToMultipleLines.Text = "Single to Multiple Lines"
        '
        'mnuMultipleLinesToSingle
        '
        Me.mnuMultipleLinesToSingle.Name = "mnuMultipleLinesToSingle"
        Me.mnuMultipleLinesToSingle.Size = New System.Drawing.Size(197, 22)
        Me.mnuMultipleLinesToSingle.Text = "Multiple Lines to Single"
        '
        'mnuSchoolReport
        '
        Me.mnuSchoolReport.Name = "mnuSchoolReport"
        Me.mnuSchoolReport.Size = New System.Drawing.Size(197, 22)
        Me.mnuSchoolReport.Text = "School Report"
        '
        'mnuPortfolio
        '
        Me.mnuPortfolio.Name = "mnuPortfolio"
        Me.mnuPortfolio.Size = New System.Drawing.Size(197, 22)
        Me.mnuPortfolio.Text = "Portfolio Report"
        '
        'mnuIrregularLines
        '
        Me.mnuIrregularLines.Name = "mnuIrregularLines"
        Me.mnuIrregularLines.Size = New System.Drawing.Size(197, 22)
        Me.mnuIrregularLines.Text = "Irregular Lines"
        '
        'mnuMisalignedColumns
        '
        Me.mnuMisalignedColumns.Name = "mnuMisalignedColumns"
        Me.mnuMisalignedColumns.Size = New System.Drawing.Size(197, 22)
        Me.mnuMisalignedColumns.Text = "Misaligned Columns"
        '
        'mnuFormatTransform
        '
        Me.mnuFormatTransform.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFixedWidthToCSV, Me.mnuCSVToFixedWidth, Me.mnuXMLToCSV, Me.mnuCSVtoXML, Me.mnuSWIFTtoCSV, Me.mnuFIXtoCSV})
        Me.mnuFormatTransform.Name = "mnuFormatTransform"
        Me.mnuFormatTransform.Size = New System.Drawing.Size(196, 22)
        Me.mnuFormatTransform.Text = "Format Transformation"
        '
        'mnuFixedWidthToCSV
        '
        Me.mnuFixedWidthToCSV.Name = "mnuFixedWidthToCSV"
        Me.mnuFixedWidthToCSV.Size = New System.Drawing.Size(174, 22)
        Me.mnuFixedWidthToCSV.Text = "Fixed Width to CSV"
        '
        'mnuCSVToFixedWidth
        '
        Me.mnuCSVToFixedWidth.Name = "mnuCSVToFixedWidth"
        Me.mnuCSVToFixedWidth.Size = New System.Drawing.Size(174, 22)
        Me.mnuCSVToFixedWidth.Text = "CSV to Fixed Width"
        '
        'mnuXMLToCSV
        '
        Me.mnuXMLToCSV.Name = "mnuXMLToCSV"
        Me.mnuXMLToCSV.Size = New System.Drawing.Size(174, 22)
        Me.mnuXMLToCSV.Text = "XML to CSV"
        '
        'mnuCSVtoXML
        '
        Me.mnuCSVtoXML.Name = "mnuCSVtoXML"
        Me.mnuCSVtoXML.Size = New System.Drawing.Size(174, 22)
        Me.mnuCSVtoXML.Text = "CSV to XML"
        '
        'mnuSWIFTtoCSV
        '
        Me.mnuSWIFTtoCSV.Name = "mnuSWIFTtoCSV"
        Me.mnuSWIFTtoCSV.Size = New System.Drawing.Size(174, 22)
        Me.mnuSWIFTtoCSV.Text = "SWIFT to CSV"
        '
        'mnuFIXtoCSV
        '
        Me.mnuFIXtoCSV.Name = "mnuFIXtoCSV"
        Me.mnuFIXtoCSV.Size = New System.Drawing.Size(174, 22)
        Me.mnuFIXtoCSV.Text = "FIX to CSV"
        '
        'mnuMisc
        '
        Me.mnuMisc.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuColumnReorder, Me.mnuSalesSummary, Me.mnuIntroSerialNumbers, Me.mnuParagraphsToLines, Me.mnuConvertUppercase, Me.mnuReplaceWords})
        Me.mnuMisc.Name = "mnuMisc"
        Me.mnuMisc.Size = New System.Drawing.Size(196, 22)
        Me.mnuMisc.Text = "Miscellaneous"
        '
        'mnuColumnReorder
        '
        Me.mnuColumnReorder.Name = "mnuColumnReorder"
        Me.mnuColumnReorder.Size = New System.Drawing.Size(208, 22)
        Me.mnuColumnReorder.Text = "Column Reorder"
        '
        'mnuSalesSummary
        '
        Me.mnuSalesSummary.Name = "mnuSalesSummary"
        Me.mnuSalesSummary.Size = New System.Drawing.Size(208, 22)
        Me.mnuSalesSummary.Text = "Sales Summary"
        '
        'mnuIntroSerialNumbers
        '
        Me.mnuIntroSerialNumbers.Name = "mnuIntroSerialNumbers"
        Me.mnuIntroSerialNumbers.Size = New System.Drawing.Size(208, 22)
        Me.mnuIntroSerialNumbers.Text = "Introduce Serial Numbers"
        '
        'mnuParagraphsToLines
        '
        Me.mnuParagraphsToLines.Name = "mnuParagraphsToLines"
        Me.mnuParagraphsToLines.Size = New System.Drawing.Size(208, 22)
        Me.mnuParagraphsToLines.Text = "Paragraphs to Lines"
        '
        'mnuConvertUppercase
        '
        Me.mnuConvertUppercase.Name = "mnuConvertUppercase"
        Me.mnuConvertUppercase.Size = New System.Drawing.Size(208, 22)
        Me.mnuConvertUppercase.Text = "Convert to Uppercase"
        '
        'mnuReplaceWords
        '
        Me.mnuReplaceWords.Name = "mnuReplaceWords"
        Me.mnuReplaceWords.Size = New System.Drawing.Size(208, 22)
        Me.mnuReplaceWords.Text = "Replace Words"
        '
        'mnuEdit
        '
        Me.mnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCut, Me.mnuCopy, Me.mnuPaste, Me.mnusep1, Me.mnuFind, Me.mnuFindNext, Me.mnusep2, Me.mnuReplace, Me.mnuReplaceNext})
        Me.mnuEdit.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuEdit.Name = "mnuEdit"
        Me.mnuEdit.Size = New System.Drawing.Size(39, 20)
        Me.mnuEdit.Text = "Edit"
        '
        'mnuCut
        '
        Me.mnuCut.Name = "mnuCut"
        Me.mnuCut.Size = New System.Drawing.Size(165, 22)
        Me.mnuCut.Text = "Cut (Ctrl+x)"
        '
        'mnuCopy
        '
        Me.mnuCopy.Name = "mnuCopy"
        Me.mnuCopy.Size = New System.Drawing.Size(165, 22)
        Me.mnuCopy.Text = "Copy (Ctrl+c)"
        '
        'mnuPaste
        '
        Me.mnuPaste.Name = "mnuPaste"
        Me.mnuPaste.Size = New System.Drawing.Size(165, 22)
        Me.mnuPaste.Text = "Paste (Ctrl+v)"
        '
        'mnusep1
        '
        Me.mnusep1.Name = "mnusep1"
        Me.mnusep1.Size = New System.Drawing.Size(162, 6)
        '
        'mnuFind
        '
        Me.mnuFind.Name = "mnuFind"
        Me.mnuFind.Size = New System.Drawing.Size(165, 22)
        Me.mnuFind.Text = "Find (Ctrl+f)"
        '
        'mnuFindNext
        '
        Me.mnuFindNext.Name = "mnuFindNext"
        Me.mnuFindNext.Size = New System.Drawing.Size(165, 22)
        Me.mnuFindNext.Text = "Find Next (F3)"
        '
        'mnusep2
        '
        Me.mnusep2.Name = "mnusep2"
        Me.mnusep2.Size = New System.Drawing.Size(162, 6)
        '
        'mnuReplace
        '
        Me.mnuReplace.Name = "mnuReplace"
        Me.mnuReplace.Size = New System.Drawing.Size(165, 22)
        Me.mnuReplace.Text = "Replace (Ctrl+g)"
        '
        'mnuReplaceNext
        '
        Me.mnuReplaceNext.Name = "mnuReplaceNext"
        Me.mnuReplaceNext.Size = New System.Drawing.Size(165, 22)
        Me.mnuReplaceNext.Text = "Replace Next (F5)"
        '
        'mnuTools
        '
        Me.mnuTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMultiProcess, Me.mnuMultiScript})
        Me.mnuTools.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuTools.Name = "mnuTools"
        Me.mnuTools.Size = New System.Drawing.Size(47, 20)
        Me.mnuTools.Text = "Tools"
        '
        'mnuMultiProcess
        '
        Me.mnuMultiProcess.Name = "mnuMultiProcess"
        Me.mnuMultiProcess.Size = New System.Drawing.Size(314, 22)
        Me.mnuMultiProcess.Text = "Process Multiple Input Files With Single Script"
        '
        'mnuMultiScript
        '
        Me.mnuMultiScript.Name = "mnuMultiScript"
        Me.mnuMultiScript.Size = New System.Drawing.Size(314, 22)
        Me.mnuMultiScript.Text = "Process Single Input File With Multiple Scripts"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpContents, Me.mnuHelpAbout, Me.mnuLicense})
        Me.mnuHelp.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(44, 20)
        Me.mnuHelp.Text = "Help"
        '
        'mnuHelpContents
        '
        Me.mnuHelpContents.Name = "mnuHelpContents"
        Me.mnuHelpContents.Size = New System.Drawing.Size(122, 22)
        Me.mnuHelpContents.Text = "Contents"
        '
        'mnuHelpAbout
        '
        Me.mnuHelpAbout.Name = "mnuHelpAbout"
        Me.mnuHelpAbout.Size = New System.Drawing.Size(122, 22)
        Me.mnuHelpAbout.Text = "About"
        '
        'mnuLicense
        '
        Me.mnuLicense.Name = "mnuLicense"
        Me.mnuLicense.Size = New System.Drawing.Size(122, 22)
        Me.mnuLicense.Text = "License"
        '
        'mnuExit
        '
        Me.mnuExit.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(37, 20)
        Me.mnuExit.Text = "Exit"
        '
        'toolbar
        '
        Me.toolbar.ImageList = Me.imagelist
        Me.toolbar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._toolbar_Button1, Me.BTN_NEW, Me.BTN_OPEN, Me.BTN_SAVE, Me._toolbar_Button5, Me.BTN_RUN, Me._toolbar_Button7, Me.BTN_CUT, Me.BTN_COPY, Me.BTN_PASTE, Me.BTN_FIND, Me.BTN_FINDNEXT, Me.BTN_REPLACE, Me.BTN_REPLACENEXT, Me._toolbar_Button15, Me.BTN_HELP})
        Me.toolbar.Location = New System.Drawing.Point(0, 24)
        Me.toolbar.Name = "toolbar"
        Me.toolbar.Size = New System.Drawing.Size(120, 25)
        Me.toolbar.TabIndex = 0
        '
        'imagelist
        '
        Me.imagelist.ImageStream = CType(resources.GetObject("imagelist.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imagelist.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.imagelist.Images.SetKeyName(0, "NEW")
        Me.imagelist.Images.SetKeyName(1, "OPEN")
        Me.imagelist.Images.SetKeyName(2, "SAVE")
        Me.imagelist.Images.SetKeyName(3, "RUN")
        Me.imagelist.Images.SetKeyName(4, "CUT")
        Me.imagelist.Images.SetKeyName(5, "COPY")
        Me.imagelist.Images.SetKeyName(6, "PASTE")
        Me.imagelist.Images.SetKeyName(7, "FIND")
        Me.imagelist.Images.SetKeyName(8, "FINDNEXT")
        Me.imagelist.Images.SetKeyName(9, "REPLACE")
        Me.imagelist.Images.SetKeyName(10, "REPLACENEXT")
        Me.imagelist.Images.SetKeyName(11, "HELP")
        '
        '_toolbar_Button1
        '
        Me._toolbar_Button1.AutoSize = False
        Me._toolbar_Button1.Name = "_toolbar_Button1"
        Me._toolbar_Button1.Size = New System.Drawing.Size(24, 22)
        '
        'BTN_NEW
        '
        Me.BTN_NEW.AutoSize = False
        Me.BTN_NEW.ImageKey = "NEW"
        Me.BTN_NEW.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BTN_NEW.Name = "BTN_NEW"
        Me.BTN_NEW.Size = New System.Drawing.Size(24, 22)
        Me.BTN_NEW.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BTN_NEW.ToolTipText = "New File"
        '
        'BTN_OPEN
        '
        Me.BTN_OPEN.AutoSize = False
        Me.BTN_OPEN.ImageKey = "OPEN"
        Me.BTN_OPEN.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BTN_OPEN.Name = "BTN_OPEN"
        Me.BTN_OPEN.Size = New System.Drawing.Size(24, 22)
        Me.BTN_OPEN.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BTN_OPEN.ToolTipText = "Open File"
        '
        'BTN_SAVE
        '
        Me.BTN_SAVE.AutoSize = False
        Me.BTN_SAVE.ImageKey = "SAVE"
        Me.BTN_SAVE.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BTN_SAVE.Name = "BTN_SAVE"
        Me.BTN_SAVE.Size = New System.Drawing.Size(24, 22)
        Me.BTN_SAVE.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BTN_SAVE.ToolTipText = "Save File"
        '
        '_toolbar_Button5
        '
        Me._toolbar_Button5.AutoSize = False
        Me._toolbar_Button5.Name = "_toolbar_Button5"
        Me._toolbar_Button5.Size = New System.Drawing.Size(24, 22)
        '
        'BTN_RUN
        '
        Me.BTN_RUN.AutoSize = False
        Me.BTN_RUN.ImageKey = "RUN"
        Me.BTN_RUN.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BTN_RUN.Name = "BTN_RUN"
        Me.BTN_RUN.Size = New System.Drawing.Size(24, 22)
        Me.BTN_RUN.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BTN_RUN.ToolTipText = "Run Extract"
        '
        '_toolbar_Button7
        '
        Me._toolbar_Button7.AutoSize = False
        Me._toolbar_Button7.Name = "_toolbar_Button7"
        Me._toolbar_Button7.Size = New System.Drawing.Size(24, 22)
        '
        'BTN_CUT
        '
        Me.BTN_CUT.AutoSize = False
        Me.BTN_CUT.ImageKey = "CUT"
        Me.BTN_CUT.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BTN_CUT.Name = "BTN_CUT"
        Me.BTN_CUT.Size = New System.Drawing.Size(24, 22)
        Me.BTN_CUT.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BTN_CUT.ToolTipText = "Cut Text"
        '
        'BTN_COPY
        '
        Me.BTN_COPY.AutoSize = False
        Me.BTN_COPY.ImageKey = "COPY"
        Me.BTN_COPY.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BTN_COPY.Name = "BTN_COPY"
        Me.BTN_COPY.Size = New System.Drawing.Size(24, 22)
        Me.BTN_COPY.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BTN_COPY.ToolTipText = "Copy Text"
        '
        'BTN_PASTE
        '
        Me.BTN_PASTE.AutoSize = False
        Me.BTN_PASTE.ImageKey = "PASTE"
        Me.BTN_PASTE.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BTN_PASTE.Name = "BTN_PASTE"
        Me.BTN_PASTE.Size = New System.Drawing.Size(24, 22)
        Me.BTN_PASTE.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BTN_PASTE.ToolTipText = "Paste Text"
        '
        'BTN_FIND
        '
        Me.BTN_FIND.AutoSize = False
        Me.BTN_FIND.ImageKey = "FIND"
        Me.BTN_FIND.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BTN_FIND.Name = "BTN_FIND"
        Me.BTN_FIND.Size = New System.Drawing.Size(24, 22)
        Me.BTN_FIND.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BTN_FIND.ToolTipText = "Search"
        '
        'BTN_FINDNEXT
        '
        Me.BTN_FINDNEXT.AutoSize = False
        Me.BTN_FINDNEXT.ImageKey = "FINDNEXT"
        Me.BTN_FINDNEXT.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BTN_FINDNEXT.Name = "BTN_FINDNEXT"
        Me.BTN_FINDNEXT.Size = New System.Drawing.Size(24, 22)
        Me.BTN_FINDNEXT.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BTN_FINDNEXT.ToolTipText = "Search Next"
        '
        'BTN_REPLACE
        '
        Me.BTN_REPLACE.AutoSize = False
        Me.BTN_REPLACE.ImageKey = "REPLACE"
        Me.BTN_REPLACE.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BTN_REPLACE.Name = "BTN_REPLACE"
        Me.BTN_REPLACE.Size = New System.Drawing.Size(24, 22)
        Me.BTN_REPLACE.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BTN_REPLACE.ToolTipText = "Replace"
        '
        'BTN_REPLACENEXT
        '
        Me.BTN_REPLACENEXT.AutoSize = False
        Me.BTN_REPLACENEXT.ImageKey = "REPLACENEXT"
        Me.BTN_REPLACENEXT.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BTN_REPLACENEXT.Name = "BTN_REPLACENEXT"
        Me.BTN_REPLACENEXT.Size = New System.Drawing.Size(24, 22)
        Me.BTN_REPLACENEXT.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BTN_REPLACENEXT.ToolTipText = "Replace Next"
        '
        '_toolbar_Button15
        '
        Me._toolbar_Button15.AutoSize = False
        Me._toolbar_Button15.Name = "_toolbar_Button15"
        Me._toolbar_Button15.Size = New System.Drawing.Size(24, 22)
        '
        'BTN_HELP
        '
        Me.BTN_HELP.AutoSize = False
        Me.BTN_HELP.ImageKey = "HELP"
        Me.BTN_HELP.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BTN_HELP.Name = "BTN_HELP"
        Me.BTN_HELP.Size = New System.Drawing.Size(24, 22)
        Me.BTN_HELP.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BTN_HELP.ToolTipText = "Help"
        '
        'mdiEvbelio
        '
        Me.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.ClientSize = New System.Drawing.Size(120, 0)
        Me.Controls.Add(Me.toolbar)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "mdiEvbelio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "EvbeLio"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.toolbar.ResumeLayout(False)
        Me.toolbar.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
