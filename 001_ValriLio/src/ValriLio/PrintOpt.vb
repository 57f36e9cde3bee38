' Declares the state of a Windows Forms dialog: the designer-created controls and the plain fields
' that sit beside them in the same partial class. The controls include panels, buttons, radio
' buttons, check boxes, combo boxes, text boxes, a progress bar, two web browsers and page-setup
' and print-preview dialogs, all reachable by handler methods of this class. Public fields such as
' the file path, mail text and source form can be set and read by other code in the program, while
' fields declared with Dim or Private are visible only inside this class. Microsoft Word interop
' objects are held as fields, so they outlive any single method call and can be shared between
' methods.
Imports ValriLio.GeneralFunctions
Imports mySWTOOL
Imports myGTOOL
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Drawing.Printing
Imports System.Data.Odbc
Imports System.Windows.Forms.Label
Imports System.IO.Ports
Imports System.ComponentModel
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word
Imports System.Data.OleDb
Imports MessagingToolkit.QRCode
Imports MessagingToolkit.QRCode.Codec

Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class PrintOpt
    Inherits System.Windows.Forms.Form
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field from here down is Friend WithEvents: Friend gives access anywhere in the
    ''' assembly, and WithEvents lets methods of this partial class bind to the control's events
    ''' through Handles clauses, so renaming or removing a field breaks any handler that names it.
    ''' </summary>
    Friend WithEvents PnlPrnSel As System.Windows.Forms.Panel
    ''' <summary>
    ''' A PageSetupDialog edits the PageSettings or PrintDocument assigned to it in place, so
    ''' whatever is assigned before showing it is what gets changed.
    ''' </summary>
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PnlSel As System.Windows.Forms.Panel
    Friend WithEvents LblFlName As System.Windows.Forms.Label
    Friend WithEvents PnlWnPrntSt As System.Windows.Forms.Panel
    Friend WithEvents BtnWnBack As System.Windows.Forms.Button
    ''' <summary>
    ''' Several text fields are typed as MyTextbox from the mySWTOOL library rather than the
    ''' standard TextBox, so the members code uses on them come from that type, and swapping one for
    ''' a plain TextBox may not compile.
    ''' </summary>
    Friend WithEvents TxtPrntName As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtOthPrnt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents RdOther As System.Windows.Forms.RadioButton
    Friend WithEvents RdLpt1 As System.Windows.Forms.RadioButton
    Friend WithEvents BrnWnPrnt As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents TxtPgTo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtPgFrom As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' TxtNCopy is a NumericUpDown, whose Value is a Decimal, so a count read from it needs
    ''' converting wherever an Integer is expected.
    ''' </summary>
    Friend WithEvents TxtNCopy As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' These four radio buttons are separate fields; whether they exclude one another depends on
    ''' the container the designer put them in, because Windows Forms groups radio buttons by parent
    ''' control.
    ''' </summary>
    Friend WithEvents RdEvenPg As System.Windows.Forms.RadioButton
    Friend WithEvents RdOddPg As System.Windows.Forms.RadioButton
    Friend WithEvents RdSelPg As System.Windows.Forms.RadioButton
    Friend WithEvents RdAllPg As System.Windows.Forms.RadioButton
    Friend WithEvents PnlDosView As System.Windows.Forms.Panel
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents BtnDosBack As System.Windows.Forms.Button
    Friend WithEvents RtbDosView As System.Windows.Forms.RichTextBox
    Friend WithEvents PnlSpcPrnt As System.Windows.Forms.Panel
    Friend WithEvents btnPrintPrev As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents BtnViewBack As System.Windows.Forms.Button
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents RdDos As System.Windows.Forms.RadioButton
    Friend WithEvents RdWin As System.Windows.Forms.RadioButton
    Friend WithEvents RdSpec As System.Windows.Forms.RadioButton
    Friend WithEvents PnlPrnSet As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TxtWinLeft As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtPgLen As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtWinTop As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ChkPrntChr As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PnlMain As System.Windows.Forms.Panel
    Friend WithEvents BtnExt As System.Windows.Forms.Button
    Friend WithEvents BtnGnrt As System.Windows.Forms.Button
    Friend WithEvents PgBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PnlFile As System.Windows.Forms.Panel
    Friend WithEvents CmbExtn As System.Windows.Forms.ComboBox
    Friend WithEvents TxtCrtBy As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents BtnFlBack As System.Windows.Forms.Button
    Friend WithEvents BtnFlSave As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TxtDesc1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TxtFlNm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents BtnSaveHtm As System.Windows.Forms.Button
    Friend WithEvents CmbFlTy As System.Windows.Forms.ComboBox
    Friend WithEvents LblWait As System.Windows.Forms.Label
    ''' <summary>
    ''' A PrintPreviewDialog renders the PrintDocument assigned to its Document property, so that
    ''' property must be set before the dialog is shown.
    ''' </summary>
    Friend WithEvents Preview As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents LblSpFileLoc As System.Windows.Forms.Label
    Friend WithEvents lblHead As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents OptNil As System.Windows.Forms.RadioButton
    Friend WithEvents OptZero As System.Windows.Forms.RadioButton
    Friend WithEvents OptBlank As System.Windows.Forms.RadioButton
    Friend WithEvents BtnSpPageSet As System.Windows.Forms.Button
    Friend WithEvents BtnSpPrint As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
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

    ''' <summary>
    ''' MyWeb has no As clause, so it is typed Object and every member access on it is late-bound,
    ''' checked only at run time.
    ''' </summary>
    Dim MyWeb
    Private wZoom As Integer
    ''' <summary>
    ''' Public fields start at their type defaults, False for Boolean, 0 for Integer and Nothing for
    ''' String and Form, until some code assigns them, so readers of RetrunFile, xFilePath or
    ''' SrcForm must allow for Nothing.
    ''' </summary>
    Public WriteFile As Boolean
    Public CallFrmFlag As Integer
    Public xFilePath As String
    Public RetrunFile As String
    Public DirectMailFlag As Boolean
    Public xAttachFile As String
    Public xSubject As String
    Public xMailDesc As String
    ''' <summary>
    ''' SrcForm is typed as the base Form class, so any form can be assigned, but only Form members
    ''' are reachable on it without a cast.
    ''' </summary>
    Public SrcForm As System.Windows.Forms.Form
    Public SkipPrnOpt As Boolean

    ''' <summary>
    ''' Dim at class level declares a Private field, so these and the other Dim fields below are
    ''' visible only inside PrintOpt.
    ''' </summary>
    Dim SearchStr As String
    Dim SearchInd As Integer
    Dim LnInd As Integer
    Dim Cl As Class1
    ''' <summary>
    ''' The single As clause applies to both names in the list, so leftmargin and topmargin are both
    ''' Integer and both start at 0.
    ''' </summary>
    Public leftmargin, topmargin As Integer
    Dim cl1 As Class1
    Public countpage As Integer
    Public WinFileName As String
    Public View As Integer
    Dim printername As String
    Dim pageoddeven As String
    Dim pageodd As String
    Dim pageeven As String
    ''' <summary>
    ''' The page range is held as Integer, so any value taken from text input has to be converted
    ''' before it is stored here, and a range left unassigned reads as 0 to 0.
    ''' </summary>
    Dim pagefrom As Integer
    Dim pageto As Integer


    ''' <summary>
    ''' Page length, top and left offsets and printer name each have a separate DOS and Windows
    ''' field, so a setting stored for one mode does not overwrite the other.
    ''' </summary>
    Public DosFlg As Boolean
    Dim DosPgLen As Integer
    Dim WinPgLen As Integer
    Dim DosTop As Integer
    Dim DosLeft As Integer
    Dim WinTop As Integer
    Dim WinLeft As Integer
    Dim WinPrntr As String
    Dim DosPrntr As String
    Dim DosChr As Boolean
    Dim PDFPrinterNm As String

    ''' <summary>
    ''' WTICK and WUNTICK are both six characters wide, a bracket, four inner characters and a
    ''' bracket, so replacing one with the other in fixed-width text keeps the following columns
    ''' aligned.
    ''' </summary>
    Public Const WTICK As String = "[ \/ ]"
    Public Const WUNTICK As String = "[    ]"

    ''' <summary>
    ''' The Word types are written with their full namespace because the Imports list brings in both
    ''' Windows Forms and Word, which share type names such as Application, and a short name could
    ''' be ambiguous.
    ''' </summary>
    Public w As Microsoft.Office.Interop.Word.Application
    Private d As Microsoft.Office.Interop.Word.Documents
    ''' <summary>
    ''' wDoc and wAckDoc are two separate Document references, so two Word documents can be held
    ''' open at the same time.
    ''' </summary>
    Private wDoc As Microsoft.Office.Interop.Word.Document
    Private wAckDoc As Microsoft.Office.Interop.Word.Document

    ''' <summary>
    ''' wRange and CwTable come from the Word object model and belong to a document, so they stay
    ''' usable only while the document they were taken from remains open.
    ''' </summary>
    Private wRange As Microsoft.Office.Interop.Word.Range
    Private CwTable As Microsoft.Office.Interop.Word.Table
End Class
End Namespace
