' Declares the fields of a Windows Forms editor form. The controls are grouped on panels for
' printer selection and setup, a plain-text view, a special-print step, saving to file, e-mail and
' bill-copy options, plus a print preview dialog. Non-control fields hold report, copy, margin,
' page-range and file-path state, and references into the Word object model. Every control field
' is Friend and WithEvents, so Handles clauses can bind to it and any code in the same assembly
' can reach it. No method is defined here, so this file sets no order of calls.
Imports Microsoft.Office.Interop
Imports Word = Microsoft.Office.Interop.Word

Namespace App.Forms
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class EditorForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Disposing an IContainer disposes every component added to it. Components that are not child
    ''' controls of the form must be added here to be released together.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Because the field is WithEvents, assigning a new instance to it moves any Handles-bound
    ''' handlers from the old object to the new one. Setting it to Nothing detaches them.
    ''' </summary>
    Friend WithEvents PnlPrnSel As System.Windows.Forms.Panel
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PnlSel As Panel
    Friend WithEvents LblFlName As Label
    Friend WithEvents PnlWnPrntSt As Panel
    Friend WithEvents BtnWnBack As Button
    Friend WithEvents TxtPrntName As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtOthPrnt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents RdOther As RadioButton
    Friend WithEvents RdLpt1 As RadioButton
    Friend WithEvents BrnWnPrnt As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents TxtPgTo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtPgFrom As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' NumericUpDown keeps a Decimal Value clamped between its Minimum and Maximum. A copy count
    ''' read from it must be converted to an integer type before use in integer fields such as
    ''' _copyCount.
    ''' </summary>
    Friend WithEvents TxtNCopy As NumericUpDown
    Friend WithEvents Label5 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label9 As Label
    ''' <summary>
    ''' RadioButtons that share a parent container are mutually exclusive on their own. If these
    ''' four share a panel, checking one clears the other three, so at most one page selection holds
    ''' at a time.
    ''' </summary>
    Friend WithEvents RdEvenPg As RadioButton
    Friend WithEvents RdOddPg As RadioButton
    Friend WithEvents RdSelPg As RadioButton
    Friend WithEvents RdAllPg As RadioButton
    Friend WithEvents PnlDosView As Panel
    Friend WithEvents Label28 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents BtnDosBack As Button
    Friend WithEvents RtbDosView As RichTextBox
    Friend WithEvents PnlSpcPrnt As Panel
    Friend WithEvents btnPrintPrev As Button
    Friend WithEvents Label25 As Label
    Friend WithEvents BtnViewBack As Button
    Friend WithEvents WebBrowser1 As WebBrowser
    ''' <summary>
    ''' These three radio buttons follow the same exclusivity rule, which depends only on their
    ''' parent container.
    ''' </summary>
    Friend WithEvents RdDos As RadioButton
    Friend WithEvents RdWin As RadioButton
    Friend WithEvents RdSpec As RadioButton
    Friend WithEvents PnlPrnSet As System.Windows.Forms.Panel
    Friend WithEvents Label22 As Label
    Friend WithEvents TxtWinLeft As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtPgLen As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtWinTop As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents ChkPrntChr As CheckBox
    Friend WithEvents Label4 As Label
    Friend WithEvents PnlMain As Panel
    Friend WithEvents BtnExt As Button
    Friend WithEvents BtnGnrt As Button
    Friend WithEvents PgBar1 As ProgressBar
    Friend WithEvents Label13 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents PnlFile As Panel
    Friend WithEvents CmbExtn As ComboBox
    Friend WithEvents TxtCrtBy As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label10 As Label
    Friend WithEvents BtnFlBack As Button
    Friend WithEvents BtnFlSave As Button
    Friend WithEvents Label20 As Label
    Friend WithEvents TxtDesc1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label21 As Label
    Friend WithEvents TxtFlNm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnSaveHtm As Button
    Friend WithEvents CmbFlTy As System.Windows.Forms.ComboBox
    Friend WithEvents LblWait As System.Windows.Forms.Label
    ''' <summary>
    ''' A PrintPreviewDialog renders the pages of the PrintDocument assigned to its Document
    ''' property. Showing it with no document assigned gives nothing to preview.
    ''' </summary>
    Friend WithEvents Preview As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents LblSpFileLoc As System.Windows.Forms.Label
    Friend WithEvents lblHead As System.Windows.Forms.Label
    ''' <summary>
    ''' Three mutually exclusive choices, provided they share one parent container.
    ''' </summary>
    Friend WithEvents OptNil As System.Windows.Forms.RadioButton
    Friend WithEvents OptZero As System.Windows.Forms.RadioButton
    Friend WithEvents OptBlank As System.Windows.Forms.RadioButton
    Friend WithEvents BtnSpPageSet As System.Windows.Forms.Button
    Friend WithEvents BtnSpPrint As System.Windows.Forms.Button
    ''' <summary>
    ''' Seven radio buttons, from OptCopy through WordView, exclusive among themselves only where
    ''' they sit in the same container.
    ''' </summary>
    Friend WithEvents OptCopy As System.Windows.Forms.RadioButton
    Friend WithEvents OptPrint As System.Windows.Forms.RadioButton
    Friend WithEvents OptEmail As System.Windows.Forms.RadioButton
    Friend WithEvents OptView As System.Windows.Forms.RadioButton
    Friend WithEvents OptExport As System.Windows.Forms.RadioButton
    Friend WithEvents OptBack As System.Windows.Forms.RadioButton
    Friend WithEvents WordView As System.Windows.Forms.RadioButton
    Friend WithEvents ChkDefStup As System.Windows.Forms.CheckBox
    Friend WithEvents PnlEmail As System.Windows.Forms.Panel
    Friend WithEvents TxtAttach As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnSendMail As System.Windows.Forms.Button
    Friend WithEvents TxtEmailDesc As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtEmailSub As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents TxtCC As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtFrom As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents BtnEmailBack As System.Windows.Forms.Button
    Friend WithEvents BtnHelp As System.Windows.Forms.Button
    Friend WithEvents rdWord As System.Windows.Forms.RadioButton
    Friend WithEvents rdPDF As System.Windows.Forms.RadioButton
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents WebBrowser2 As System.Windows.Forms.WebBrowser
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents PdfView As System.Windows.Forms.RadioButton
    Friend WithEvents PnlGBill As System.Windows.Forms.Panel
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents LblTotInv As System.Windows.Forms.Label
    Friend WithEvents ChkTripl As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDupl As System.Windows.Forms.CheckBox
    Friend WithEvents ChkOrg As System.Windows.Forms.CheckBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents CboInvType As System.Windows.Forms.ComboBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents chkGDet As System.Windows.Forms.CheckBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents chkRem As System.Windows.Forms.CheckBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txtAdjLn As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkPTaxOpt As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBank As System.Windows.Forms.CheckBox
    Friend WithEvents chkGRem As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPrintDue As System.Windows.Forms.CheckBox
    Friend WithEvents btnSetup As System.Windows.Forms.Button
    Friend WithEvents CboCustInv As System.Windows.Forms.ComboBox
    Friend WithEvents txtUDNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkHalf2Copy As System.Windows.Forms.CheckBox
    Friend WithEvents btneMail As System.Windows.Forms.Button
    Friend WithEvents ChkChalPrint As System.Windows.Forms.CheckBox
    Friend WithEvents chkAgentCopy As System.Windows.Forms.CheckBox
    Friend WithEvents chkHfPgUnitPrn As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPrevBal As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A class-level Dim is Private. Typed As Object, any member access through it is late-bound
    ''' and resolved only at run time.
    ''' </summary>
    Dim data As Object
    Private drw As Integer
    Public aflag As Boolean
    Public Ty As Integer
    Public mRvFm As String
    Public mPrtr As String
    Public vRep As Form
    Public REPVIEWOP As Boolean
    Private wPP As Integer
    ''' <summary>
    ''' ReportPrinter is referenced only by type here. This field is private to the form.
    ''' </summary>
    Private gCF As ReportPrinter
    Public REPLIN As Integer
    Public WRITEPAGEDETAIL As Integer
    Public _currentCopy As Integer
    Public _currentFilePath As String
    Public accd As Integer
    Private FilePath1 As String
    Private _pdfFilePath As String
    Private _htmlFilePath As String
    Private _evenPageMarker As String
    Private _leftMargin As Integer
    Private _rangeEnd As Integer
    Private _rightMargin As Integer
    Private _bottomMargin As Integer
    Private _bottomMargin2 As Integer
    Private _columnCount As Integer
    Private _fontSize As Integer
    Private _copyCount As Integer
    Private _companyName As String
    Private _customerName As String
    Private _autoFit As Boolean
    ''' <summary>
    ''' Const members are implicitly Shared. As a regex character class this matches exactly one
    ''' character, a space or a forward slash. The escaped slash is a literal, and the repeated
    ''' space adds nothing. Example: Regex.Split("a/b c", PathSeparatorPattern) yields "a", "b",
    ''' "c".
    ''' </summary>
    Public Const PathSeparatorPattern As String = "[ \/ ]"
    ''' <summary>
    ''' A one-character class whose listed characters are all whitespace as shown. It matches a
    ''' single such character, never a run, so splitting "a  b" on it leaves an empty string between
    ''' the two spaces.
    ''' </summary>
    Public Const BlankPattern As String = "[    ]"
    ''' <summary>
    ''' Public, unlike the other Word fields. In the Word object model, Documents comes from an
    ''' Application, a Document from Documents, and a Range and Table from a Document. Every field
    ''' below is therefore valid only while this Application's Word process is alive.
    ''' </summary>
    Public _wordApp As Word.Application
    ''' <summary>
    ''' Class-level Dim makes these fields Private. As COM references they keep the Word process
    ''' reachable until released.
    ''' </summary>
    Dim _wordDocuments As Word.Documents
    Dim _wordDocument As Word.Document
    ''' <summary>
    ''' A second Document reference, held apart from _wordDocument, so two open documents can be
    ''' addressed at once.
    ''' </summary>
    Dim _wordTemplateDocument As Word.Document
    Dim _wordRange As Word.Range
    ''' <summary>
    ''' A Word.Table belongs to the document it was added to. It becomes unusable once that document
    ''' is closed.
    ''' </summary>
    Dim ReportTable As Word.Table
End Class
End Namespace
