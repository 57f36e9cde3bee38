' Holds the state of a Windows Forms entry form in the Reports namespace, so code outside that
' namespace reaches the type as Reports.DataEntryForm4 or through an Imports of Reports. Every
' control and grid-column field is declared Friend WithEvents. Standard Windows Forms types sit
' beside text boxes, help boxes, date fields, styled buttons and grid panels from
' mySWTOOL.melraRel. Two private integer ids and four public mode constants complete the class. No
' method is declared, so nothing here sets a call order, and every field reads Nothing or 0 until
' something assigns it.
Namespace Reports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataEntryForm4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Disposing an IContainer also disposes every component added to it. The field is Nothing
    ''' until assigned.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets methods of this class attach to the control through Handles clauses.
    ''' Dropping WithEvents from a field that a Handles clause names stops compilation. Assigning a
    ''' new instance moves those handlers from the old control to the new one. Friend makes every
    ''' control here reachable from any code in the same assembly, not only from this form.
    ''' </summary>
    Friend WithEvents PnlEntry As System.Windows.Forms.Panel
    ''' <summary>
    ''' A ComboBox reports SelectedIndex -1 and SelectedItem Nothing while no entry is chosen, which
    ''' includes the moment after its Items are cleared. Code that reads this combo box, or any
    ''' other combo box in the class, must handle that case before it uses the choice.
    ''' </summary>
    Friend WithEvents cboRndType As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Labels here are System.Windows.Forms.Label and never take focus. When a label's Text carries
    ''' an &amp; mnemonic and UseMnemonic is True, pressing that key moves focus to the next control
    ''' in tab order after the label, so changing TabIndex values can retarget such shortcuts.
    ''' </summary>
    Friend WithEvents LblRNDOFF As System.Windows.Forms.Label
    ''' <summary>
    ''' TxtRNDOFF and every other field typed mySWTOOL.melraRel.myTextbox1.MyTextbox are a different
    ''' type from the System.Windows.Forms.TextBox used by TxtSearch, TxtMSearch and TxtPMSearch.
    ''' Moving a field from one type to the other changes which members and events code can rely on.
    ''' </summary>
    Friend WithEvents TxtRNDOFF As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtAmtAftDisc As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtIGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtAMOUNT As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtCGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtSGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents cboPplace As System.Windows.Forms.ComboBox
    Friend WithEvents LblGSTRate1 As System.Windows.Forms.Label
    Friend WithEvents TxtGSTRate1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Btnsave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents CboGoodsYN As System.Windows.Forms.ComboBox
    Friend WithEvents LblCH_BILL As System.Windows.Forms.Label
    Friend WithEvents LblPGstNo As System.Windows.Forms.Label
    Friend WithEvents LblBTYPE As System.Windows.Forms.Label
    Friend WithEvents CboBTYPE As System.Windows.Forms.ComboBox
    Friend WithEvents TxtREMARK1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents LblREMARK As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents LblBILL As System.Windows.Forms.Label
    Friend WithEvents LblAMOUNT As System.Windows.Forms.Label
    Friend WithEvents TxtBILL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DtDATE As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents LblDATE As System.Windows.Forms.Label
    Friend WithEvents LblPARTY As System.Windows.Forms.Label
    ''' <summary>
    ''' btn_exit and BtnExit are two separate fields of different types. Visual Basic ignores case
    ''' in names but not the underscore, so both compile, and a Handles clause on one of them never
    ''' runs for clicks on the other.
    ''' </summary>
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtSupNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DtSupDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LblSupGSTNo As System.Windows.Forms.Label
    Friend WithEvents LblSupState As System.Windows.Forms.Label
    Friend WithEvents BtnGDet As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Pnlgrid As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents BtnPrnt As System.Windows.Forms.Button
    Friend WithEvents BtnQry As System.Windows.Forms.Button
    Friend WithEvents CboFPState As System.Windows.Forms.ComboBox
    Friend WithEvents lblFPState As System.Windows.Forms.Label
    Friend WithEvents LblTotInv As System.Windows.Forms.Label
    ''' <summary>
    ''' When AllowUserToAddRows is True, Rows ends with an uncommitted new row whose cells hold
    ''' Nothing. CurrentRow is Nothing while the grid has no current cell. A loop over Rows or a
    ''' read of CurrentRow has to allow for both, on this grid and on DgGoods, DgGoodsDet and
    ''' DgPartyMast.
    ''' </summary>
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' TextChanged fires on each keystroke and also whenever code assigns Text. Clearing this box,
    ''' TxtMSearch or TxtPMSearch from code therefore raises the event again with empty text, and
    ''' any handler attached to it runs once more.
    ''' </summary>
    Friend WithEvents TxtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents CboFBType As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CboMonth As System.Windows.Forms.ComboBox
    Friend WithEvents LblTAddCharg As System.Windows.Forms.Label
    Friend WithEvents LblTGross As System.Windows.Forms.Label
    Friend WithEvents LblTTax As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' A disabled Button raises no Click from the mouse or keyboard, and PerformClick does nothing
    ''' while the button is disabled or hidden. Setting Enabled on BtnNew, BtnMod, BtnRem and the
    ''' other plain buttons is therefore enough to allow or block their Click handlers.
    ''' </summary>
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnMod As System.Windows.Forms.Button
    Friend WithEvents BtnRem As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents DtSupply As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents TxtLRNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TxtWeight As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TxtFair As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtTaxonChrg As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TxtAddChrg As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TxtTotTax As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents PnlGoods As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents BtnPartyBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtMSearch As System.Windows.Forms.TextBox
    Friend WithEvents DgGoods As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Keeping a column in a field lets code reach it by reference. That reference keeps working if
    ''' the column's Name or header text is changed. A lookup through Columns("...") by name string
    ''' does not.
    ''' </summary>
    Friend WithEvents DgHGName As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' DgHGstRate and DgGstRate are different column objects even though their names differ by one
    ''' letter, so writing a cell under one changes nothing under the other.
    ''' </summary>
    Friend WithEvents DgHGstRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHGUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHGType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHGTypeStr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHGSrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents BtnPNew As System.Windows.Forms.Button
    Friend WithEvents BtnPMod As System.Windows.Forms.Button
    Friend WithEvents PnlGoodGrid As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents DgGoodsDet As System.Windows.Forms.DataGridView
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents TxtDiscR As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents TxtDISCV As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtDISCA As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblDISCV As System.Windows.Forms.Label
    Friend WithEvents LblDISCP As System.Windows.Forms.Label
    Friend WithEvents TxtDiscAmtI As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtAmtAftInvDisc As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    ''' <summary>
    ''' TxtIGST, TxtdIGST, TxtTIGST and TxtcIGST are four distinct fields whose names differ by one
    ''' letter after Txt, and the CGST and SGST sets follow the same pattern. Visual Basic
    ''' identifiers ignore case, so a new field that matches one of these names in another case,
    ''' such as TXTDIGST, is a duplicate declaration rather than a new field.
    ''' </summary>
    Friend WithEvents TxtdIGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtdCGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtdSGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtAmtWithTax As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents TxtTIGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtTCGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtTSGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtcIGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtcCGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtcSGST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtAdChrRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnGRem As System.Windows.Forms.Button
    Friend WithEvents BtnGBack1 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnPrintInv As System.Windows.Forms.Button
    ''' <summary>
    ''' For this panel and for PnlEntry, PnlValSummary and PnlCustSlip, setting Visible or Enabled
    ''' to False hides or disables every control inside it. A child's Visible and Enabled then read
    ''' False even though its own setting is kept. Setting the panel back to True restores the
    ''' children as they were.
    ''' </summary>
    Friend WithEvents PnlValDetail As System.Windows.Forms.Panel
    Friend WithEvents PnlValSummary As System.Windows.Forms.Panel
    Friend WithEvents TxtSTaxamt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtSAddChrg As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtSTaxable As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtSTotInv As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents DtDue As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents TxtNDays As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblNDueDays As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents LblTInvVal As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TxtFSupnm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents TxtFCustNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cmbPrintFormat As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents PnlCustSlip As System.Windows.Forms.Panel
    Friend WithEvents BtnBackCSlip As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents BtnProceed As System.Windows.Forms.Button
    Friend WithEvents TxtRepCustNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents LblTODate As System.Windows.Forms.Label
    Friend WithEvents DtFrom As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents DtTo As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents BtnTransNm As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtTransNm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtSubAgentNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtNBales As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TxtCommRt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents TxtCommAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents LblAGENT As System.Windows.Forms.Label
    Friend WithEvents TxtFTranNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents PnlParty As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents CboGRegType As System.Windows.Forms.ComboBox
    Friend WithEvents LblGRegType As System.Windows.Forms.Label
    Friend WithEvents BtnPMBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtPMSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents BtnPMNew As System.Windows.Forms.Button
    Friend WithEvents BtnPMMod As System.Windows.Forms.Button
    Friend WithEvents DgPartyMast As System.Windows.Forms.DataGridView
    Friend WithEvents BtnSuppHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtSuppNm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnCustHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtCustNm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' The order in which column fields are declared has no effect on the grid. A column's position
    ''' comes from the order it was added to Columns and from its DisplayIndex, so addressing
    ''' columns through these fields or their Index is steadier than counting positions.
    ''' </summary>
    Friend WithEvents DgPName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPTypeStr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPMGSTNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPCLBAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPArea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPCity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPSrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents DgGNAME As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Cells in these text box columns hold a Value typed Object, which can be Nothing, or
    ''' DBNull.Value when the grid is data-bound. A total built from DgQTY or DgGTOTWOTAX must
    ''' convert each cell with both cases in mind. FormattedValue gives the displayed text, not the
    ''' number.
    ''' </summary>
    Friend WithEvents DgGrossQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDedRt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgQTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgRATEWOTAX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGTOTWOTAX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGDisc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDISCAMT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGROSSWOTAX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDISCAMTINV As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGROSSWOTAXInv As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCGST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSGST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgIGST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgdCGST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgdSGST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgdIGST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgAMTWITHTAX1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGstRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSGSTRT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCGSTRT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgIGSTRT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGTOT1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGTAXABLE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGRem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGGOODS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGSRNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label5 As System.Windows.Forms.Label
    ''' <summary>
    ''' Setting SelectedIndex from code, or clearing Items while an entry is selected, raises
    ''' SelectedIndexChanged just as a user's choice does. Handlers on this or any other combo box
    ''' here can therefore run while the form is being filled, not only after user input.
    ''' </summary>
    Friend WithEvents CboCommType As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    ''' <summary>
    ''' Clicking a check box cell does not raise CellValueChanged until the edit is committed. Until
    ''' then the cell value still reads the previous mark.
    ''' </summary>
    Friend WithEvents DgMARK As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DgBTYPESTR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSUPNM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSGSTNO As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' DgDATE and DDgDATE are separate columns that differ only by a leading D, just as DgSRNO,
    ''' DgGSRNO, DgPSrNo and DgHGSrNo differ only by their prefixes. Each field is its own column
    ''' object, so picking the wrong one compiles without complaint and addresses a different
    ''' column.
    ''' </summary>
    Friend WithEvents DgDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DDgDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgBILL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYNM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPGSTNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPSTATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgAMOUNT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgREMARK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgAMTAFTDISC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgRTOTTAX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgRAddCharge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgBTYPE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPARTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSUPID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCommAMT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgComType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNBales As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgTransNM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSRNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblhelphead As System.Windows.Forms.Label
    ''' <summary>
    ''' btnSuppGroup and btnCustGroup start with a lowercase b while most button fields use Btn.
    ''' Visual Basic ignores that difference, so a new field named BtnSuppGroup or BtnCustGroup
    ''' would collide with them.
    ''' </summary>
    Friend WithEvents btnSuppGroup As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtSuppGroup As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnCustGroup As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtCustGroup As mySWTOOL.melraRel.myTextbox1.MyTextbox

    ''' <summary>
    ''' An Integer field starts at 0 and holds values only up to 2,147,483,647, so converting a
    ''' larger Long into it throws OverflowException. A 0 cannot be told apart from an id that was
    ''' never assigned unless 0 is never a real id. Being Private, this field and OwnerId are
    ''' reachable only from code inside DataEntryForm4.
    ''' </summary>
    Private LinkedRecordId As Integer
    Private OwnerId As Integer
    ''' <summary>
    ''' These are Public Const values, so any compiled code that reads them gets a copy of the
    ''' number. Renumbering them only reaches callers after those callers are rebuilt. Keep all four
    ''' distinct, because a mode is identified by its number alone.
    ''' </summary>
    Public Const ModeNone As Integer = 0
    ''' <summary>
    ''' ModeNew, ModeModify and ModeView run 1, 2 and 3 with no gap. A test such as mode &gt;=
    ''' ModeNew accepts all three and rejects ModeNone, so inserting a mode between them or
    ''' renumbering them changes what such range tests accept.
    ''' </summary>
    Public Const ModeNew As Integer = 1
    Public Const ModeModify As Integer = 2
    Public Const ModeView As Integer = 3
End Class
End Namespace
