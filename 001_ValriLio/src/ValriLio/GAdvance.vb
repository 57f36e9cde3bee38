' Declares the controls and state fields of a Windows Forms form for advance entries. The controls
' include radio buttons for choosing a kind, description and order inputs, category and rate combo
' boxes, four rate text boxes, an account help box, and a grid whose columns run from a mark
' checkbox through document, party, amount, tax and link fields. Declaring the controls WithEvents
' lets Handles clauses bind to their events. The plain fields hold form state, and the public ones
' can be read and set from outside the form.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports Microsoft.Office.Interop
Imports mySWTOOL.BsfCrsov1
Imports System.Data.SqlClient
Imports mySWTOOL.melraRel
Imports myGTOOL
Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GAdvance
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These three radio buttons share one container, so WinForms keeps at most one of them checked
    ''' at a time.
    ''' </summary>
    Friend WithEvents RdGd As RadioButton
    Friend WithEvents RdServ As RadioButton
    Friend WithEvents Label64 As Label
    Friend WithEvents CboTAXES1 As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents RdUnknown As RadioButton
    Friend WithEvents TxtDescr As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnPrintRec As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents CboCategory As ComboBox
    Friend WithEvents DtORDDT As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents TxtORDNO As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblORDNO As Label
    Friend WithEvents LblORDDT As Label
    Friend WithEvents Label7 As Label
    ''' <summary>
    ''' Four separate rate boxes, one per tax part, each of the custom textbox type.
    ''' </summary>
    Friend WithEvents TxtCessRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtIGSTRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtSGSTRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtCGSTRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label16 As Label
    Friend WithEvents Label71 As Label
    Friend WithEvents Label73 As Label
    Friend WithEvents Label75 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents TxtAdvanceAc As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents ChkAll As CheckBox
    ''' <summary>
    ''' The first grid column is a checkbox column, so each row can be marked on its own; ChkAll is
    ''' the only other checkbox declared here.
    ''' </summary>
    Friend WithEvents DgMARK As DataGridViewCheckBoxColumn
    Friend WithEvents DgBTYPESTR As DataGridViewTextBoxColumn
    Friend WithEvents DgDOCDATE As DataGridViewTextBoxColumn
    ''' <summary>
    ''' This second date column sits beside DgDOCDATE and has a similar name; they are two distinct
    ''' columns.
    ''' </summary>
    Friend WithEvents DDgDOCDATE As DataGridViewTextBoxColumn
    Friend WithEvents DgDOCNO As DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYNM As DataGridViewTextBoxColumn
    Friend WithEvents DgAMOUNT As DataGridViewTextBoxColumn
    Friend WithEvents DgGSTRATE As DataGridViewTextBoxColumn
    Friend WithEvents DgCGST As DataGridViewTextBoxColumn
    Friend WithEvents DgSGST As DataGridViewTextBoxColumn
    Friend WithEvents DgIGST As DataGridViewTextBoxColumn
    Friend WithEvents DgCess As DataGridViewTextBoxColumn
    Friend WithEvents DgTOTAL As DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYCT As DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYAREA As DataGridViewTextBoxColumn
    Friend WithEvents DgPAYTYPE As DataGridViewTextBoxColumn
    Friend WithEvents DgBKCSNM As DataGridViewTextBoxColumn
    Friend WithEvents DgREMARK As DataGridViewTextBoxColumn
    Friend WithEvents DgBTYPE As DataGridViewTextBoxColumn
    Friend WithEvents DgPARTY As DataGridViewTextBoxColumn
    Friend WithEvents DGBCSRNO As DataGridViewTextBoxColumn
    Friend WithEvents DgBCLINK As DataGridViewTextBoxColumn
    Friend WithEvents DgSRNO As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Groups the excluding-tax rate and amount inputs, so the panel's visibility or enabled state
    ''' applies to all of them together.
    ''' </summary>
    Friend WithEvents PnlExclTax As Panel
    Friend WithEvents Label55 As Label
    Friend WithEvents TxtIntrTaxRt1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label66 As Label
    Friend WithEvents TxtIntrTaxAmt1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label54 As Label
    Friend WithEvents TxtAmtTax1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblTot As Label
    Friend WithEvents Label106 As Label
    Friend WithEvents LblAPRate As Label
    Friend WithEvents CboAPRate As ComboBox

    Dim cmdstr As String
    Private TabId As Integer
    Private DTabid As Integer
    ''' <summary>
    ''' Both are declared on one line and start at 0 until they are assigned.
    ''' </summary>
    Private rowid, colid As Integer
    ''' <summary>
    ''' Boolean fields default to False, so the form starts in its non-modify state.
    ''' </summary>
    Private ModifyFlag As Boolean
    Public PaymentType As String
    ''' <summary>
    ''' BCLinkId and BCSrno are public, so code outside the form can set them, and the grid declares
    ''' matching DgBCLINK and DGBCSRNO columns.
    ''' </summary>
    Public BCLinkId, BCSrno As Integer
    Public PartyID As Integer
    Public AdvAcID As Integer
    Private GoodsID As Integer
    Public EntFlag As Integer
    ''' <summary>
    ''' The three values are distinct (1, 2, 3), so an integer such as EntFlag can be compared
    ''' against them. Being ReadOnly rather than Const, they are instance fields fixed when the form
    ''' is constructed.
    ''' </summary>
    Public ReadOnly ENTADVANCE_RECEIVED As Integer = 1
    Public ReadOnly ENTADVANCE_PAID As Integer = 2
    Public ReadOnly ENTADVANCE_RECREFUND As Integer = 3
    ''' <summary>
    ''' These four ids are private Integers, so each reads 0 until it is assigned.
    ''' </summary>
    Private IJVid As Integer
    Private SJVid As Integer
    Private CJVid As Integer
    Private CessJVid As Integer
End Class
End Namespace
