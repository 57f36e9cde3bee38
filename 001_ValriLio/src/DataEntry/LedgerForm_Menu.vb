' Declares, as Friend WithEvents fields of a designer-generated partial form class, the controls
' that the form's code reaches by name. These include an entry panel of labels, text boxes, help
' boxes, combo boxes and buttons, and a list panel whose DataGridView columns are also held as
' fields. Further panels hold radio buttons, check boxes and text boxes. Nothing is created or
' assigned here, so each field holds Nothing until an assignment gives it a control, and only from
' then do Handles clauses on that field receive its events.
Namespace DataEntry
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class LedgerForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    ''' <summary>
    ''' Handlers elsewhere in the class attach to these controls through Handles clauses, which
    ''' compile only against WithEvents fields. Dropping WithEvents from any field breaks those
    ''' handlers. Assigning a new instance to a field moves its handlers to the new control.
    ''' </summary>
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' Friend access lets any code in the same assembly read or replace these controls, not just
    ''' the form itself, so renaming or removing one can break code outside this class.
    ''' </summary>
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PnlEntry As System.Windows.Forms.Panel
    ''' <summary>
    ''' Unqualified types such as Label, Panel and ComboBox resolve through an import of
    ''' System.Windows.Forms, so that import must stay in effect for these declarations to compile.
    ''' </summary>
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents LblPGstNo As Label
    Friend WithEvents lblPplace As Label
    Friend WithEvents Label18 As Label
    ''' <summary>
    ''' Changing a field's declared type, for example from the toolkit text box to a plain TextBox,
    ''' keeps its Handles clauses compiling only if the new type exposes events with the same names
    ''' and compatible signatures.
    ''' </summary>
    Friend WithEvents TxtCGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtSGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label76 As Label
    Friend WithEvents TxtIGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label77 As Label
    Friend WithEvents Label78 As Label
    Friend WithEvents Btnsave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblBILL As Label
    Friend WithEvents LblAMOUNT As Label
    Friend WithEvents TxtTOTAL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtDocNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DtDATE As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents LblDATE As Label
    Friend WithEvents LblPARTY As Label
    Friend WithEvents TxtAMOUNT As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblDISCV As Label
    Friend WithEvents TxtPartyNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents LblREMARK As Label
    Friend WithEvents TxtRCESS As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtREMARK1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Pnlgrid As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents BtnPrnt As Button
    Friend WithEvents BtnQry As Button
    Friend WithEvents TxtSearch As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents BtnNew As Button
    Friend WithEvents BtnMod As Button
    Friend WithEvents BtnRem As Button
    Friend WithEvents DGrdLst As DataGridView
    Friend WithEvents LblExpendAc As Label
    Friend WithEvents TxtExpendAc As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents LblBTYPE As Label
    ''' <summary>
    ''' A ComboBox reports a SelectedIndex of -1 and a SelectedItem of Nothing while no item is
    ''' chosen, so code reading these boxes must allow for that empty state.
    ''' </summary>
    Friend WithEvents CboBTYPE As ComboBox
    Friend WithEvents LblGSTRate As Label
    Friend WithEvents TxtGSTRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblGstPrc1 As Label
    Friend WithEvents lblTCess As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents LblTIGST As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents LblTCGST As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents LblTSGST As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents LblTaxable As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents LblTExpVal As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents btnPrintReceipt As Button
    Friend WithEvents PnlCash As Panel
    Friend WithEvents TxtCGSTNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label60 As Label
    Friend WithEvents Label59 As Label
    Friend WithEvents TxtCParty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkPCash As CheckBox
    Friend WithEvents LblITC As Label
    Friend WithEvents CboITC As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents CboCategory As ComboBox
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents Label3 As Label
    Friend WithEvents CboTaxRndOffVal As ComboBox
    Friend WithEvents Label104 As Label
    Friend WithEvents cboRndType As ComboBox
    Friend WithEvents Label50 As Label
    Friend WithEvents TxtRNDOFF As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' These are the list grid's column objects, kept as fields so code can reach a column by field
    ''' rather than by index or name string. Reordering columns in the grid does not change which
    ''' field points to which column.
    ''' </summary>
    Friend WithEvents DgMARK As DataGridViewCheckBoxColumn
    Friend WithEvents DgBTYPESTR As DataGridViewTextBoxColumn
    Friend WithEvents DgDOCDATE As DataGridViewTextBoxColumn
    ''' <summary>
    ''' DDgDOCDATE and DgDOCDATE are separate column objects, so code that reads a date from a row
    ''' must use the field for the column it means, since the two are not interchangeable.
    ''' </summary>
    Friend WithEvents DDgDOCDATE As DataGridViewTextBoxColumn
    Friend WithEvents DgDOCNO As DataGridViewTextBoxColumn
    Friend WithEvents DgEXPENDNM As DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYNM As DataGridViewTextBoxColumn
    Friend WithEvents DgAMOUNT As DataGridViewTextBoxColumn
    Friend WithEvents DgGSTRATE As DataGridViewTextBoxColumn
    Friend WithEvents DgCGST As DataGridViewTextBoxColumn
    Friend WithEvents DgSGST As DataGridViewTextBoxColumn
    Friend WithEvents DgIGST As DataGridViewTextBoxColumn
    Friend WithEvents DgCess As DataGridViewTextBoxColumn
    Friend WithEvents DgRndOff As DataGridViewTextBoxColumn
    Friend WithEvents DgTOTAL As DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYCT As DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYAREA As DataGridViewTextBoxColumn
    Friend WithEvents DgREMARK As DataGridViewTextBoxColumn
    Friend WithEvents DgPAYTYPE As DataGridViewTextBoxColumn
    Friend WithEvents DgBTYPE As DataGridViewTextBoxColumn
    Friend WithEvents DgEXPENDID As DataGridViewTextBoxColumn
    Friend WithEvents DgPARTY As DataGridViewTextBoxColumn
    Friend WithEvents DgBCLINK As DataGridViewTextBoxColumn
    Friend WithEvents DgSRNO As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Fields after the column block are controls again, not grid columns, and their position in
    ''' this list has no effect on layout or tab order.
    ''' </summary>
    Friend WithEvents cboExType As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents btnEditParty As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnAddParty As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnEditExpense As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnAddExpense As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnInvoiceSqNo As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlClrDet As Panel
    Friend WithEvents chkRemoveRecord As CheckBox
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents btnTransSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnClrBank As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label148 As Label
    Friend WithEvents pnlBankCash As Panel
    Friend WithEvents Label151 As Label
    Friend WithEvents txtclrRem As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label150 As Label
    Friend WithEvents Label149 As Label
    Friend WithEvents TxtClrAmt1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label132 As Label
    ''' <summary>
    ''' In Windows Forms, radio buttons exclude each other only when they share a parent container,
    ''' so which of these buttons clear each other depends on where they are added, not on these
    ''' declarations.
    ''' </summary>
    Friend WithEvents RdNCash As RadioButton
    Friend WithEvents RdNBank As RadioButton
    Friend WithEvents TxtClrBank1 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    ''' <summary>
    ''' TxtOBANK and other Txt-prefixed fields declared as ComboBox or MyHelpBox take their type
    ''' from the declaration, not the prefix, so code using them must call the members of that
    ''' declared type.
    ''' </summary>
    Friend WithEvents TxtOBANK As ComboBox
    Friend WithEvents cboOcity As ComboBox
    Friend WithEvents LblNCHQNO As Label
    Friend WithEvents TxtCHQNO As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblOBANK As Label
    Friend WithEvents LblOCITY As Label
    Friend WithEvents RdASelParty As RadioButton
    Friend WithEvents RdAAllParty As RadioButton
    Friend WithEvents TxtAParty As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents CboAMonth As ComboBox
    Friend WithEvents Label87 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents TxtAExp As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents RdASelExp As RadioButton
    Friend WithEvents RdAAllExp As RadioButton
    Friend WithEvents Label8 As Label
    Friend WithEvents CboTAXES1 As ComboBox
    Friend WithEvents PnlExclTax As Panel
    Friend WithEvents Label9 As Label
    Friend WithEvents TxtIntrTaxAmt1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents pnlTaxPanel As Panel
    Friend WithEvents btnVerify As Button
    Friend WithEvents PnlTDSac As Panel
    Friend WithEvents CboTDSSect As ComboBox
    Friend WithEvents LblTDS As Label
    ''' <summary>
    ''' A control assigned to a field but never added to a container's Controls collection still
    ''' exists and can raise events through Handles clauses, yet it does not appear on screen.
    ''' </summary>
    Friend WithEvents TxtTDSAc As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox

End Class
End Namespace
