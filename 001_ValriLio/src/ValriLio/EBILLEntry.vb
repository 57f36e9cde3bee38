' Declares the fields of a designer-generated partial Windows Forms class: the form's controls,
' four integer constants, and the integer, string and boolean state fields. The controls are
' declared WithEvents so that handler methods in other partial declarations of the class can bind
' to their events through Handles clauses. No method is declared here, so every field keeps its
' type's default value (0, False or Nothing) until other code in the class assigns it. Controls
' typed from mySWTOOL sit alongside standard labels, combo boxes, buttons, panels and radio
' buttons.
Imports mySWTOOL
Imports myGTOOL
Imports System.Data.OleDb
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Formatting
Imports Newtonsoft.Json.Linq
Imports MessagingToolkit.QRCode
Imports MessagingToolkit.QRCode.Codec
Imports MessagingToolkit.QRCode.Codec.Data
Imports MessagingToolkit.Barcode
Imports MessagingToolkit.Barcode.BarcodeReader
Imports System.Drawing.Imaging
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word
Imports System.Drawing.Drawing2D
Imports iTextSharp.text
Imports iTextSharp.text.pdf


Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EBILLEntry
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls reachable from any code in the same assembly. Because they are
    ''' WithEvents, assigning a new control to one of them detaches Handles-based handlers from the
    ''' old instance and attaches them to the new one automatically.
    ''' </summary>
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmbCState As System.Windows.Forms.ComboBox
    Friend WithEvents txtCAdd2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtCAdd1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtCGSTIN As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtCName As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnCHelp As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtCId As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents dtTransDocDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtTransDocNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmbTransType As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtVehicleNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtDistance As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents BtnTransHelp As System.Windows.Forms.Button
    Friend WithEvents lblTransHeader As System.Windows.Forms.Label
    Friend WithEvents txtTransGSTIN As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblTransGSTIN As System.Windows.Forms.Label
    Friend WithEvents pnlConsigAddress As System.Windows.Forms.Panel
    Friend WithEvents PnlTotal As System.Windows.Forms.Panel
    Friend WithEvents CmbRounded As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TxtRndof As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtTGsVal As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtTAdd As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblTGs As System.Windows.Forms.Label
    Friend WithEvents TxtTNetVal As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblTNetVal As System.Windows.Forms.Label
    Friend WithEvents lblTIGST As System.Windows.Forms.Label
    Friend WithEvents txtTCESS As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblTCGST As System.Windows.Forms.Label
    Friend WithEvents txtTSGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblTSGST As System.Windows.Forms.Label
    Friend WithEvents txtTCGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblTCESS As System.Windows.Forms.Label
    Friend WithEvents txtTIGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblTval As System.Windows.Forms.Label
    Friend WithEvents txtTval As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblcharges As System.Windows.Forms.Label
    Friend WithEvents txtEBillNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtPId As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblTransName As System.Windows.Forms.Label
    Friend WithEvents PnlCEntry As System.Windows.Forms.Panel
    Friend WithEvents pnlTaxcal As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents rdAuto As System.Windows.Forms.RadioButton
    Friend WithEvents rdManual As System.Windows.Forms.RadioButton
    Friend WithEvents txtNetVal As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PnlAmt As System.Windows.Forms.Panel
    Friend WithEvents lblQuntity As System.Windows.Forms.Label
    Friend WithEvents txtQuantity As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtProVal As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblDiscount As System.Windows.Forms.Label
    Friend WithEvents txtDiscount As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblRate As System.Windows.Forms.Label
    ''' <summary>
    ''' These three buttons use a StylishButton type from mySWTOOL rather than the standard Windows
    ''' Forms Button used for btnCHelp and BtnTransHelp, so any code that handles them relies on
    ''' that library's event surface.
    ''' </summary>
    Friend WithEvents BtnMNext As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnBJsonGenerate As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnBModify As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents txtBPlace As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents cmbBState As System.Windows.Forms.ComboBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents pnlBStatus As System.Windows.Forms.Panel
    Friend WithEvents rdBGenerated As System.Windows.Forms.RadioButton
    Friend WithEvents rdBPending As System.Windows.Forms.RadioButton
    Friend WithEvents Label52 As System.Windows.Forms.Label
    ''' <summary>
    ''' txtTransName is the only control typed as MyHelpBox, which is distinct from the MyTextbox
    ''' type used by the other text fields, so code that treats all text inputs alike must account
    ''' for it separately.
    ''' </summary>
    Friend WithEvents txtTransName As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents cmbTransactionType As System.Windows.Forms.ComboBox
    Friend WithEvents lblTransactionType As System.Windows.Forms.Label
    Friend WithEvents lblSubsupplyTypeOther As System.Windows.Forms.Label
    Friend WithEvents txtSubSupplyTypeOther As mySWTOOL.melraRel.myTextbox1.MyTextbox

    ''' <summary>
    ''' The four values are distinct (0 to 3), so they never overlap in comparisons or Select Case
    ''' branches. As Const members their values are copied into referencing code at compile time, so
    ''' changing one requires rebuilding every assembly that uses it.
    ''' </summary>
    Public Const EWB_OUTWARD As Integer = 0
    Public Const EWB_INWARD As Integer = 1
    Public Const EWB_CREDITOUT As Integer = 2
    Public Const EWB_CREDITIN As Integer = 3
    ''' <summary>
    ''' Public fields can be read and written by any code holding a reference to the form instance.
    ''' They start at False and 0 until assigned.
    ''' </summary>
    Public IsMDIButton As Boolean
    Public CallFrmFlag As Integer

    Public EWBSUPPLYFLAG As Integer
    Public AmTabId As Integer
    Public AmEntryFlag As Boolean
    ''' <summary>
    ''' A class-level Dim is Private, so these query strings are visible only inside this class,
    ''' including its other partial declarations. They are Nothing until assigned, so any code that
    ''' reads them must handle Nothing.
    ''' </summary>
    Dim cmdMstr As String
    Dim RetMQuery As String
    Dim cmdDstr As String
    Dim RetDQueary As String


    Dim cmdBstr As String
    Dim RetBQueary As String

    ''' <summary>
    ''' The three flags start as False, the value the form holds before any code sets them.
    ''' </summary>
    Dim ModifyFlg As Boolean
    Dim CModifyFlg As Boolean
    Dim BModifyFlg As Boolean
    Dim PartBTable As String
#Disable Warning IDE1006 ' Naming Styles
    Dim MasterTable As String
    Dim DataTable As String
#Enable Warning IDE1006 ' Naming Styles
    Dim MasterGridCol As Boolean
    Dim DataGridCol As Boolean
    Dim PartBGridCol As Boolean
    ''' <summary>
    ''' These six integer fields all start at 0 and hold row and column values paired by number (0,
    ''' 1 and 2).
    ''' </summary>
    Dim Dg0RowIndex As Integer
    Dim Dg0ColIndex As Integer
    Dim Dg1RowIndex As Integer
    Dim Dg1ColIndex As Integer
    Dim Dg2RowIndex As Integer
    Dim Dg2ColIndex As Integer

    ''' <summary>
    ''' TabId and CTabId, like BTabId further down, are private integers that start at 0.
    ''' </summary>
    Dim TabId As Integer
    Dim CTabId As Integer
    ''' <summary>
    ''' These Public string fields start as Nothing, so any code outside the class that reads them
    ''' before they are set receives Nothing.
    ''' </summary>
    Public PeriodStr As String
    Public SupplyTypeStr As String
    Public DocTypeStr As String
    Public StateTypeStr As String
    Public EBillTypeStr As String
    Public IsButtFlag As Boolean
    ''' <summary>
    ''' GridDtAscFlag is private and starts as False.
    ''' </summary>
    Dim GridDtAscFlag As Boolean
    Dim BTabId As Integer
    ''' <summary>
    ''' CloseMe is Public and starts as False, so it can be set from outside the form through its
    ''' instance.
    ''' </summary>
    Public CloseMe As Boolean
End Class
End Namespace
