' Declares the fields of a Windows Forms form. There is an entry panel of labels, text, date and
' lookup boxes, combo boxes and radio buttons for party, document, order, quantity, rate, amount
' and GST values. There is a list area with a search box, action buttons and a DataGridView whose
' columns each have a field. There are also four private integer ids. Every control field is
' Friend WithEvents, so code in the same assembly can reach each control, and a Handles clause
' stays bound to whatever control the field holds. The Imports line lets members of
' mySWTOOL.melraRel be named here without qualification.
Imports mySWTOOL.melraRel

Namespace DataEntry
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class BillEntryForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These controls are declared WithEvents so that any method with a Handles clause on them
    ''' follows the field. Assigning a new control to a field moves those handlers to it, and
    ''' assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents btn_exit As MyButton.StylishButton
    ''' <summary>
    ''' Each field from here on holds Nothing until a control is assigned to it, so reading a member
    ''' of one before then throws a NullReferenceException.
    ''' </summary>
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    ''' <summary>
    ''' Being a Panel, PnlEntry is a container: controls added to its Controls collection are
    ''' hidden, shown and moved along with it.
    ''' </summary>
    Friend WithEvents PnlEntry As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LblPGstNo As System.Windows.Forms.Label
    Friend WithEvents lblPplace As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents LblBTYPE As System.Windows.Forms.Label
    Friend WithEvents TxtCGST As myTextbox1.MyTextbox
    ''' <summary>
    ''' A ComboBox reports SelectedIndex as -1 when nothing is chosen, so code that indexes Items
    ''' with it must handle that case first.
    ''' </summary>
    Friend WithEvents CboBTYPE As System.Windows.Forms.ComboBox
    Friend WithEvents TxtSGST As myTextbox1.MyTextbox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents TxtIGST As myTextbox1.MyTextbox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Btnsave As MyButton.StylishButton
    Friend WithEvents LblBILL As System.Windows.Forms.Label
    Friend WithEvents LblAMOUNT As System.Windows.Forms.Label
    Friend WithEvents TxtTOTAL As myTextbox1.MyTextbox
    Friend WithEvents TxtDocNo As myTextbox1.MyTextbox
    Friend WithEvents DtDATE As Mydate1.MyDate
    Friend WithEvents LblDATE As System.Windows.Forms.Label
    Friend WithEvents LblPARTY As System.Windows.Forms.Label
    Friend WithEvents TxtAMOUNT As myTextbox1.MyTextbox
    Friend WithEvents LblDISCV As System.Windows.Forms.Label
    ''' <summary>
    ''' TxtPartyNm, TxtGoodsNm and TxtAdvanceAc share the MyHelpTextBox.MyHelpBox type, while the
    ''' numeric and remark boxes use myTextbox1.MyTextbox, so members called on one group need not
    ''' exist on the other.
    ''' </summary>
    Friend WithEvents TxtPartyNm As MyHelpTextBox.MyHelpBox
    Friend WithEvents LblREMARK As System.Windows.Forms.Label
    Friend WithEvents TxtRCESS As myTextbox1.MyTextbox
    Friend WithEvents TxtREMARK1 As myTextbox1.MyTextbox
    Friend WithEvents Pnlgrid As PanelGridList
    Friend WithEvents BtnPrnt As System.Windows.Forms.Button
    Friend WithEvents BtnQry As System.Windows.Forms.Button
    Friend WithEvents TxtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnMod As System.Windows.Forms.Button
    Friend WithEvents BtnRem As System.Windows.Forms.Button
    ''' <summary>
    ''' DGrdLst is the grid whose columns are the Dg fields below; a column only shows in it once it
    ''' is added to the grid's Columns collection.
    ''' </summary>
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    Friend WithEvents BtnClr As MyButton.StylishButton
    Friend WithEvents LblGSTRate As System.Windows.Forms.Label
    Friend WithEvents TxtGSTRate As myTextbox1.MyTextbox
    Friend WithEvents LblGstPrc1 As System.Windows.Forms.Label
    Friend WithEvents lblTCess As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents LblTIGST As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents LblTCGST As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents LblTSGST As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents LblTaxable As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LblTAdvVal As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TxtGoodsNm As MyHelpTextBox.MyHelpBox
    Friend WithEvents LblQTY As System.Windows.Forms.Label
    Friend WithEvents TxtQTY As myTextbox1.MyTextbox
    Friend WithEvents LblRATE As System.Windows.Forms.Label
    Friend WithEvents TxtRATE As myTextbox1.MyTextbox
    Friend WithEvents PnlGS As System.Windows.Forms.Panel
    ''' <summary>
    ''' Radio buttons with AutoCheck on uncheck one another only within the same parent container,
    ''' so whether RdGd, RdServ and RdUnknown exclude each other depends on where each is added.
    ''' </summary>
    Friend WithEvents RdGd As System.Windows.Forms.RadioButton
    Friend WithEvents RdServ As System.Windows.Forms.RadioButton
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents CboTAXES1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RdUnknown As System.Windows.Forms.RadioButton
    Friend WithEvents TxtDescr As myTextbox1.MyTextbox
    Friend WithEvents BtnPrintRec As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents DtORDDT As Mydate1.MyDate
    Friend WithEvents TxtORDNO As myTextbox1.MyTextbox
    Friend WithEvents LblORDNO As System.Windows.Forms.Label
    Friend WithEvents LblORDDT As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtCessRate As myTextbox1.MyTextbox
    Friend WithEvents TxtIGSTRate As myTextbox1.MyTextbox
    Friend WithEvents TxtSGSTRate As myTextbox1.MyTextbox
    Friend WithEvents TxtCGSTRate As myTextbox1.MyTextbox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtAdvanceAc As MyHelpTextBox.MyHelpBox
    ''' <summary>
    ''' ChkAll exposes both Checked and CheckState; CheckState can also be Indeterminate when
    ''' ThreeState is set, which Checked alone does not show.
    ''' </summary>
    Friend WithEvents ChkAll As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Each grid column has its own field, so code can reach a column by name rather than by
    ''' position. Reordering the columns in the designer leaves these references valid.
    ''' </summary>
    Friend WithEvents DgMARK As System.Windows.Forms.DataGridViewCheckBoxColumn
    ''' <summary>
    ''' DgBTYPESTR and DgBTYPE, like DgDOCDATE and DDgDOCDATE, are separate column objects, so a
    ''' value or setting written to one does not change the other.
    ''' </summary>
    Friend WithEvents DgBTYPESTR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDOCDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DDgDOCDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDOCNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYNM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgAMOUNT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGSTRATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCGST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSGST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgIGST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCess As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgTOTAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYCT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYAREA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPAYTYPE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgBKCSNM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgREMARK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgBTYPE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPARTY As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Visual Basic names are case-insensitive, so DGBCSRNO is the same identifier however it is
    ''' cased, and no other field here may use that spelling in any case.
    ''' </summary>
    Friend WithEvents DGBCSRNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgBCLINK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSRNO As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' PnlExclTax is a second Panel, separate from PnlEntry; showing or hiding it does not affect
    ''' the entry panel unless one is placed inside the other.
    ''' </summary>
    Friend WithEvents PnlExclTax As System.Windows.Forms.Panel
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents TxtIntrTaxRt1 As myTextbox1.MyTextbox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents TxtIntrTaxAmt1 As myTextbox1.MyTextbox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents TxtAmtTax1 As myTextbox1.MyTextbox
    Friend WithEvents lblTot As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents LblAPRate As System.Windows.Forms.Label
    ''' <summary>
    ''' With a DropDown style a ComboBox's Text can hold a typed value that is not in Items, so Text
    ''' and SelectedItem may disagree for CboAPRate, CboTAXES1 and CboCategory.
    ''' </summary>
    Friend WithEvents CboAPRate As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' These private ids default to zero until assigned. Code reading them cannot tell a stored
    ''' zero from one that was never loaded.
    ''' </summary>
    Private DiscountTypeId As Integer
    ''' <summary>
    ''' These ids are Private, so only code inside BillEntryForm, including its other partial
    ''' declarations, can read or set them, unlike the Friend control fields above.
    ''' </summary>
    Private TaxTypeId As Integer
    Private StatusId As Integer
    ''' <summary>
    ''' An Integer holds only whole numbers from -2147483648 to 2147483647, so a PaymentTermId value
    ''' outside that range cannot be stored here.
    ''' </summary>
    Private PaymentTermId As Integer
End Class
End Namespace
