' Declares the controls and form-level state of a Windows Forms bill-entry screen. It has two
' grid-and-entry pairs: a bill grid with an entry panel for bill header values (date, bill number,
' party, amount, remarks, agent, trade account), and a goods grid with its own entry panel for
' line values (goods, quantity, rate, amount, count, marka, remark). Every control field is
' declared Friend WithEvents, so any method with a Handles clause on one of them is wired to
' whatever object that field currently holds. The plain fields after the controls start at their
' type defaults: zero, Nothing or False.
Imports mySWTOOL.melraRel.MyUtility
Imports mySWTOOL.melraRel.dbal
Imports System.Data.OleDb

Namespace Reports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class BillEntryForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes each control reachable from any code in the same assembly, not only from this
    ''' form.
    ''' </summary>
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' Pnlgrid and PnlGoodGrid share the library type PanelGridList, while PnlEntry is a plain
    ''' Panel and PnlGoodEntry is the library MyPnlEntry, so the two entry panels offer different
    ''' members.
    ''' </summary>
    Friend WithEvents Pnlgrid As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents BtnPrnt As System.Windows.Forms.Button
    Friend WithEvents BtnQry As System.Windows.Forms.Button
    Friend WithEvents TxtSearch As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Assigning a new grid to a WithEvents field unhooks Handles-bound methods from the old object
    ''' and hooks them to the new one; assigning Nothing unhooks them.
    ''' </summary>
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnMod As System.Windows.Forms.Button
    Friend WithEvents BtnRem As System.Windows.Forms.Button
    ''' <summary>
    ''' BtnExit is a standard Button while btn_exit is a StylishButton; they are separate fields
    ''' with separate events.
    ''' </summary>
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents LblCH_BILL As System.Windows.Forms.Label
    Friend WithEvents LblDATE As System.Windows.Forms.Label
    Friend WithEvents LblBILL As System.Windows.Forms.Label
    ''' <summary>
    ''' The bill, amount and remark inputs use the library MyTextbox rather than TextBox, so their
    ''' members come from that library type.
    ''' </summary>
    Friend WithEvents TxtBILL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblPARTY As System.Windows.Forms.Label
    Friend WithEvents LblAMOUNT As System.Windows.Forms.Label
    Friend WithEvents TxtAMOUNT As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblREMARK As System.Windows.Forms.Label
    Friend WithEvents TxtREMARK As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' TxtREMARK and TxtREMARK1 are two separate remark inputs, matched by the DgREMARK and
    ''' DgREMARK1 columns.
    ''' </summary>
    Friend WithEvents TxtREMARK1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblAGENT As System.Windows.Forms.Label
    Friend WithEvents LblTRADACC As System.Windows.Forms.Label
    Friend WithEvents Btnsave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlEntry As System.Windows.Forms.Panel
    Friend WithEvents CboCH_BILL As System.Windows.Forms.ComboBox
    Friend WithEvents DtDATE As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents PnlGoodGrid As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents BtnGPrnt As System.Windows.Forms.Button
    Friend WithEvents TxtGSearch As System.Windows.Forms.TextBox
    Friend WithEvents DgGoodsDet As System.Windows.Forms.DataGridView
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents BtnGNew As System.Windows.Forms.Button
    Friend WithEvents BtnGMod As System.Windows.Forms.Button
    Friend WithEvents BtnGRem As System.Windows.Forms.Button
    Friend WithEvents PnlGoodEntry As mySWTOOL.melraRel.MyPnlEntry
    Friend WithEvents LblQTY As System.Windows.Forms.Label
    Friend WithEvents TxtQTY As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblRATE As System.Windows.Forms.Label
    Friend WithEvents TxtRATE As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TxtGRemark As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblMARKA As System.Windows.Forms.Label
    Friend WithEvents TxtMARKA As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblCOUNT As System.Windows.Forms.Label
    Friend WithEvents TxtCOUNT As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnGSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnGBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents BtnGQry As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxtGAMOUNT As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' ChkGoods is the only CheckBox on the form.
    ''' </summary>
    Friend WithEvents ChkGoods As System.Windows.Forms.CheckBox
    Friend WithEvents TxtPREFNO As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblPREFNO As System.Windows.Forms.Label
    ''' <summary>
    ''' Column objects are kept as fields so that code can refer to a column directly instead of
    ''' looking it up by name or index.
    ''' </summary>
    Friend WithEvents DgGNAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgQTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgMARKA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgRATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGTOTAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCOUNT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGREMARK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGPREFNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGSRNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGGOODS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGTYPE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgREFNO As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The trade account, agent, party and goods names use the library MyHelpBox type instead of a
    ''' text box; their labels are separate Label fields.
    ''' </summary>
    Friend WithEvents TxtTradAcNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtAgentNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtPartyNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtGoodsNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents LblNewMod As System.Windows.Forms.Label
    ''' <summary>
    ''' DDgDATE and DgDATE are distinct columns whose names differ by one letter, so edits must name
    ''' the intended one exactly.
    ''' </summary>
    Friend WithEvents DDgDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDay As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgBILL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYNM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgAMOUNT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgAgentNm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYCT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYAREA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgTRADENM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgREMARK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgREMARK1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCH_BILL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSRNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPARTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgAGENT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgTRADACC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSLINK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLINK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSTATUS As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Holds query text; until it is assigned it is Nothing, and VB string concatenation treats
    ''' Nothing as an empty string.
    ''' </summary>
    Dim _baseQuery As String
    ''' <summary>
    ''' In a Dim list with one As clause, all five names are Integer and start at 0, so a zero index
    ''' here is a real row or column position, not an unset marker.
    ''' </summary>
    Dim _currentRow, _gridCodeOne, _batchNumber, _defaultCode, _currentRowIndex As Integer
    Dim _currentColumnIndex As Integer
    Dim _isEditing As Boolean
    ''' <summary>
    ''' Mode is the only Public field, so it is the one state value that callers outside the
    ''' assembly can set or read; it starts at 0.
    ''' </summary>
    Public Mode As Integer
    ''' <summary>
    ''' _billDate is a String rather than a Date, so any date comparison or arithmetic needs a
    ''' conversion first; both names in this list are String.
    ''' </summary>
    Dim _billDate, _baseQuery2 As String
    Dim _currentSeqNo As Integer
    ''' <summary>
    ''' _isEditMode and _isEditing are separate Boolean flags, each starting False; setting one does
    ''' not change the other.
    ''' </summary>
    Dim _isEditMode As Boolean
    ''' <summary>
    ''' All four names are Integer with an initial value of 0.
    ''' </summary>
    Dim _goodsIndex, _itemCount, _billId, _currentRowIndex2 As Integer
    ''' <summary>
    ''' Declared apart from _currentColumnIndex, so the two column positions are held independently.
    ''' </summary>
    Dim _currentColumnIndex2 As Integer
End Class
End Namespace
