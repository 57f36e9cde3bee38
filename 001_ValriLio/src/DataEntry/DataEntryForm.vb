' Declares the controls of the partial Windows Forms class DataEntryForm as Friend WithEvents
' fields: panels, five DataGridView grids with text-box columns, labels, check boxes, radio
' buttons, and mySWTOOL text boxes, date boxes and buttons, plus one Double field. Any code in the
' same assembly can read or replace these controls, and methods of the class can handle their
' events through Handles clauses. Each field holds Nothing until a control is assigned to it, so
' using one of its members earlier raises NullReferenceException. Every Partial declaration of
' DataEntryForm in this namespace compiles into one class, so all of them share these fields.
Namespace DataEntry
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field lets methods attach to its control's events with a Handles clause.
    ''' Assigning a different control to the field moves those handlers from the old control to the
    ''' new one. Setting the field to Nothing leaves them attached to no control.
    ''' </summary>
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' A Label cannot take focus, so it never receives the keystrokes that the text box and button
    ''' fields nearby can.
    ''' </summary>
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    ''' <summary>
    ''' A control has at most one parent, so adding a control from this panel to another container's
    ''' Controls removes it from this panel. Hiding the panel hides every control inside it, and
    ''' they show again with the panel unless they were hidden themselves.
    ''' </summary>
    Friend WithEvents PnlConsEnt As System.Windows.Forms.Panel
    ''' <summary>
    ''' Nothing in these declarations links the number in names such as Label3, Label29 or Label143
    ''' to a position or to another field, so renaming one only means updating the places that refer
    ''' to it.
    ''' </summary>
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LblUnit As System.Windows.Forms.Label
    ''' <summary>
    ''' These text boxes are of the MyTextbox type. A Handles clause on them can name only events
    ''' that this type raises.
    ''' </summary>
    Friend WithEvents TxtRATE As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQTY As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' While AutoCheck keeps its default, checking a RadioButton unchecks every other RadioButton
    ''' with the same parent container. RdRate and RdValue act as a pair only when they share a
    ''' parent that RdProd, RdCons, RdNRate and RdNVal do not.
    ''' </summary>
    Friend WithEvents RdRate As System.Windows.Forms.RadioButton
    Friend WithEvents LblQTY As System.Windows.Forms.Label
    Friend WithEvents RdValue As System.Windows.Forms.RadioButton
    Friend WithEvents BtnGSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtGTOTAL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' The eight MyHelpBox fields are TxtGoodsNm, TxtPGoodsNm, TxtPFMGoodsNm, TxtNFMGoods,
    ''' TxtNGoods, TxtLPurcDet, TxtMedBatch and TxtGroup. A member or event that exists on only one
    ''' of MyHelpBox and MyTextbox cannot be used through fields of the other type.
    ''' </summary>
    Friend WithEvents TxtGoodsNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    ''' <summary>
    ''' PnlConsGrid, PnlProdGrid, Pnlgrid and PnlLotGrid all have the PanelGridList type. One
    ''' handler can therefore name the same event on several of them in a single Handles clause and
    ''' use its sender argument to tell which one raised it.
    ''' </summary>
    Friend WithEvents PnlConsGrid As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents TxtTotQty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnGNew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnGMod As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnGRem As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' A grid that allows user-added rows keeps a placeholder new row last in Rows. A loop over
    ''' Rows reaches that row too unless it checks IsNewRow, and the placeholder's cells hold
    ''' Nothing.
    ''' </summary>
    Friend WithEvents DgConsDet As System.Windows.Forms.DataGridView
    Friend WithEvents TxtTOTGVAL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PnlProdGrid As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents DgProdGrid As System.Windows.Forms.DataGridView
    Friend WithEvents BtnPNew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnPMod As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnPRem As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlProdEnt As System.Windows.Forms.Panel
    Friend WithEvents LblPUnit As System.Windows.Forms.Label
    Friend WithEvents TxtPQTY As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnPGSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtPGoodsNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    ''' <summary>
    ''' A CheckBox with ThreeState turned on can have CheckState set to Indeterminate while Checked
    ''' still reads True, so code that must tell that state apart has to read CheckState.
    ''' </summary>
    Friend WithEvents ChkAutoP As System.Windows.Forms.CheckBox
    Friend WithEvents PnlPAuto As System.Windows.Forms.Panel
    Friend WithEvents TxtPFMGoodsNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtPFMQty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PnlProd As System.Windows.Forms.Panel
    Friend WithEvents LblPFMUnit As System.Windows.Forms.Label
    ''' <summary>
    ''' These column fields can be reached by name as well as by index. Code that uses an index
    ''' depends on the order in which the columns are added to their grid, so reordering the columns
    ''' changes what each index reads.
    ''' </summary>
    Friend WithEvents DgGNAME As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The field name and the column's Name property are separate. Columns("DgUnit") finds this
    ''' column only if its Name was set to that string, while code that uses the field reaches the
    ''' column whatever its Name is.
    ''' </summary>
    Friend WithEvents DgUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgQTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgRATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgTOTAMT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGGOODS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGSRNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LblBILL As System.Windows.Forms.Label
    Friend WithEvents TxtBILL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DtDATE As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents LblDATE As System.Windows.Forms.Label
    ''' <summary>
    ''' Visual Basic ignores case in identifiers, so a second field named PnlGrid would clash with
    ''' Pnlgrid. A reference written with any casing binds to this field.
    ''' </summary>
    Friend WithEvents Pnlgrid As mySWTOOL.melraRel.PanelGridList
    ''' <summary>
    ''' BtnPrnt, BtnQry, BtnNew, BtnMod, BtnRem and BtnExit are standard Windows Forms buttons, not
    ''' StylishButton. Changing one of them to the other type changes which events its Handles
    ''' clauses can name.
    ''' </summary>
    Friend WithEvents BtnPrnt As System.Windows.Forms.Button
    Friend WithEvents BtnQry As System.Windows.Forms.Button
    ''' <summary>
    ''' TxtSearch and TxtLSearch are plain TextBox fields, not MyTextbox fields. Their TextChanged
    ''' event fires on every change, including changes made from code by assigning Text, so a
    ''' handler on it also runs during programmatic updates.
    ''' </summary>
    Friend WithEvents TxtSearch As System.Windows.Forms.TextBox
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnMod As System.Windows.Forms.Button
    Friend WithEvents BtnRem As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    ''' <summary>
    ''' Adding a column object that already belongs to one DataGridView to another grid's Columns
    ''' raises InvalidOperationException. Each column field can therefore sit in only one grid at a
    ''' time.
    ''' </summary>
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' BtnPExit and btn_exit are separate fields from BtnExit. Visual Basic ignores case but not
    ''' underscores or extra letters, so all three coexist.
    ''' </summary>
    Friend WithEvents BtnPExit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtTotPQTY As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PnlEntry As System.Windows.Forms.Panel
    ''' <summary>
    ''' pnlBtnProd and pnlbtnCons begin in lower case, but because identifiers ignore case, a
    ''' reference written PnlBtnProd or PnlBtnCons still binds to these fields.
    ''' </summary>
    Friend WithEvents pnlBtnProd As System.Windows.Forms.Panel
    Friend WithEvents pnlbtnCons As System.Windows.Forms.Panel
    Friend WithEvents btnAddGoodsC As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnAddGoodsP As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlNEntry As System.Windows.Forms.Panel
    Friend WithEvents PnlNGdGrid As System.Windows.Forms.Panel
    Friend WithEvents TxtNTotProdQ As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtNTotConsQ As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' A cell's Value is an Object that keeps whatever type was assigned to it. Reading a number
    ''' from a text-box column therefore needs a conversion, and CDbl or CDate raises
    ''' InvalidCastException when the cell holds DBNull.Value.
    ''' </summary>
    Friend WithEvents DgNGrid As System.Windows.Forms.DataGridView
    Friend WithEvents TxtNTotConsV As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnNNew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnNMod As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnNRem As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlNGdEntry As System.Windows.Forms.Panel
    Friend WithEvents ChkNFormula As System.Windows.Forms.CheckBox
    Friend WithEvents LblNUnit As System.Windows.Forms.Label
    Friend WithEvents BtnNAdd As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtNQty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' When the checked button in a RadioButton group changes, CheckedChanged fires on both
    ''' buttons, the one checked and the one unchecked. A handler on it must read Checked before
    ''' acting, or it runs its work twice.
    ''' </summary>
    Friend WithEvents RdProd As System.Windows.Forms.RadioButton
    Friend WithEvents RdCons As System.Windows.Forms.RadioButton
    Friend WithEvents RdNRate As System.Windows.Forms.RadioButton
    Friend WithEvents RdNVal As System.Windows.Forms.RadioButton
    Friend WithEvents TxtNRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtNFMGoods As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtNGoods As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    ''' <summary>
    ''' DtDATE, DtNDoc, DtLDate and DtDateCol share the MyDate type, so one Handles clause can list
    ''' the same event on any of them.
    ''' </summary>
    Friend WithEvents DtNDoc As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents TxtNDocNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnNSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents PnlGarm As System.Windows.Forms.Panel
    ''' <summary>
    ''' There are ten quantity boxes, TxtQ10 down to TxtQ1. They are numbered in the same way as the
    ''' ten labels LblGQ1 to LblGQ10 and the ten grid columns DgNQ1 to DgNQ10. Adding or removing
    ''' one slot means changing the box, the label and the column together, or the numbering no
    ''' longer lines up.
    ''' </summary>
    Friend WithEvents TxtQ10 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ9 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ8 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ7 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ6 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' The order of field declarations has no effect at run time. Tab order comes from each
    ''' control's TabIndex and placement from its Location and parent, so the descending order from
    ''' TxtQ10 to TxtQ1 says nothing about how the boxes are laid out.
    ''' </summary>
    Friend WithEvents TxtQ1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblGQ10 As System.Windows.Forms.Label
    Friend WithEvents LblGQ9 As System.Windows.Forms.Label
    Friend WithEvents LblGQ8 As System.Windows.Forms.Label
    Friend WithEvents LblGQ7 As System.Windows.Forms.Label
    Friend WithEvents LblGQ6 As System.Windows.Forms.Label
    Friend WithEvents LblGQ5 As System.Windows.Forms.Label
    Friend WithEvents LblGQ4 As System.Windows.Forms.Label
    Friend WithEvents LblGQ3 As System.Windows.Forms.Label
    Friend WithEvents LblGQ2 As System.Windows.Forms.Label
    Friend WithEvents LblGQ1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Moving a control from one of these panels into another changes which controls hide and show
    ''' together, because a panel's visibility applies to everything inside it.
    ''' </summary>
    Friend WithEvents PnlQDet As System.Windows.Forms.Panel
    Friend WithEvents BtnQdetBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblLotTitle As System.Windows.Forms.Label
    Friend WithEvents PnlLotGrid As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents TxtTotLQty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents BtnLNew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtLSearch As System.Windows.Forms.TextBox
    Friend WithEvents BtnQRem As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' Twelve column fields follow, from DgLDesc to DgLSrno. The rule that a column belongs to one
    ''' grid at a time applies to each of them.
    ''' </summary>
    Friend WithEvents DgLotDet As System.Windows.Forms.DataGridView
    Friend WithEvents DgLDesc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLQClr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLQBal As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' dgLText1 begins in lower case, unlike DgLText2 and DgLText3. Case is ignored, so DgLText1
    ''' names this same field.
    ''' </summary>
    Friend WithEvents dgLText1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLText2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLText3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLNum1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLGSrno As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A text-box column displays the value's text but stores the Object itself. A cell given a
    ''' Date stays a Date, and one given a String stays a String, so reading the cell back as a date
    ''' can need a conversion that fails.
    ''' </summary>
    Friend WithEvents DgLDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLPLINK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLSrno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtnLMod As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlLEntry As System.Windows.Forms.Panel
    Friend WithEvents LblLDate As System.Windows.Forms.Label
    Friend WithEvents DtLDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents BtnLSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblLNum1 As System.Windows.Forms.Label
    Friend WithEvents lblLotPrompt As System.Windows.Forms.Label
    Friend WithEvents TxtLNum1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtLText3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtLQty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblLText3 As System.Windows.Forms.Label
    Friend WithEvents LblLQty As System.Windows.Forms.Label
    Friend WithEvents TxtLText2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblLText1 As System.Windows.Forms.Label
    Friend WithEvents LblLText2 As System.Windows.Forms.Label
    Friend WithEvents TxtLText1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtLPurcDet As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtLDesc As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnLotDet As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtNVal As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtNTotProdV As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' DgDocDate and DDgDocDate are two distinct column fields and can be set independently.
    ''' </summary>
    Friend WithEvents DgDocDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DDgDocDate As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' DgDOCNO, like the columns around it, is reached either through this field or through the
    ''' grid's Columns collection. An index lookup moves with column order and a name lookup depends
    ''' on the Name property.
    ''' </summary>
    Friend WithEvents DgDOCNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgTQTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgTValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgTCQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgTCValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSRNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblCons1 As System.Windows.Forms.Label
    Friend WithEvents lblPord1 As System.Windows.Forms.Label
    Friend WithEvents TxtPFMRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtPFMTot As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtPRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtPTot As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' Eight column fields follow, from DgPGNAME to DgPSRNO. The field declarations do not fix
    ''' their display order, which follows each column's DisplayIndex.
    ''' </summary>
    Friend WithEvents DgPGNAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPQTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPTot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPGOODS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPFMLINK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPSRNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtTotPVal As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' DtDateCol is declared as a MyDate control, not as a DataGridViewColumn. It cannot be added
    ''' to a grid's Columns collection.
    ''' </summary>
    Friend WithEvents DtDateCol As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents TxtCh3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblCh3 As System.Windows.Forms.Label
    Friend WithEvents LblCh2 As System.Windows.Forms.Label
    Friend WithEvents TxtCh2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtMedBatch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents btnEditGoods As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnAddGoods As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtGroup As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents LblGroup As System.Windows.Forms.Label
    ''' <summary>
    ''' A Handles clause that names a field which no longer exists fails to compile. Renaming
    ''' StylishButton1 or StylishButton2 therefore means renaming it in every Handles clause as
    ''' well.
    ''' </summary>
    Friend WithEvents StylishButton1 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents StylishButton2 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlProdMargin As System.Windows.Forms.Panel
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtPMargin As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtPMTotAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PnlFormulaOthdet As System.Windows.Forms.Panel
    ''' <summary>
    ''' Like ChkAutoP and ChkNFormula, this CheckBox raises CheckedChanged both when the user clicks
    ''' it and when code assigns Checked, so a handler cannot tell those two cases apart by the
    ''' event alone.
    ''' </summary>
    Friend WithEvents ChkConLastRate As System.Windows.Forms.CheckBox
    Friend WithEvents DgPC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNGoods As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNQTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNGid As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' DgNMARGINRT, DgNTOTVALM and DgNCNRATE are ordinary text-box columns. Any figure in their
    ''' cells is whatever value was assigned, not something the column computes.
    ''' </summary>
    Friend WithEvents DgNMARGINRT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNTOTVALM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNCNRATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNFMLINK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNSrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' These ten columns share their numbering with the quantity boxes TxtQ1 to TxtQ10.
    ''' </summary>
    Friend WithEvents DgNQ1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNQ2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNQ3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNQ4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNQ5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNQ6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNQ7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNQ8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNQ9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNQ10 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' DgNGrpID comes after DgNQ10 in the declarations. This placement does not fix its column
    ''' index, which follows the order in which the grid's columns are added.
    ''' </summary>
    Friend WithEvents DgNGrpID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnRefresh As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnExcel As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnConsRt As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' TxtNQtyProd and LblNQtyProd are separate controls. Assigning Text to the label does not
    ''' change the text box, and the label cannot take focus for it.
    ''' </summary>
    Friend WithEvents TxtNQtyProd As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblNQtyProd As System.Windows.Forms.Label

    ''' <summary>
    ''' Both Double fields start at 0. Dividing by either one before it is set does not raise an
    ''' exception. For example, 5 / 0 gives Infinity and 0 / 0 gives NaN, and either result then
    ''' carries into every value computed from it.
    ''' </summary>
    Public _primaryRate As Double
End Class
End Namespace
