' Declares the fields and constants of a Windows Forms window. It holds several hundred control
' references bound with WithEvents, so events of whatever control is assigned reach this class's
' Handles methods, and one OleDbCommand and OleDbDataReader pair. Integer constants build separate
' scales for edit modes, tax modes, steps, views, filters and rows. State variables hold plain
' numbers, so the scales are told apart only by the variable a value sits in. Other fields keep
' shared working state, and each starts at its type's default until code of the class assigns it.
Imports System.Data.OleDb

Namespace App
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ReportForm2
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field lets a method elsewhere in this partial class bind to the control with
    ''' a Handles clause. Assigning a different control to the field moves those handlers to the new
    ''' control, and setting the field to Nothing detaches them. Replacing a control without
    ''' assigning it to the field leaves its events unhandled.
    ''' </summary>
    Friend WithEvents btnClose As Button
    ''' <summary>
    ''' Friend makes these fields reachable from any code in the same assembly, not only from this
    ''' form. Another form holding a ReportForm2 instance can therefore read or set a control
    ''' directly. Renaming a field breaks such references and every Handles clause naming it at
    ''' compile time.
    ''' </summary>
    Friend WithEvents btnMini As Button
    Friend WithEvents lblOutHeader As Label
    ''' <summary>
    ''' Disabling or hiding a Panel disables or hides every control inside it. When the panel is
    ''' turned back on, each child returns to the Enabled or Visible state it was given itself.
    ''' </summary>
    Friend WithEvents PnlGrid As Panel
    ''' <summary>
    ''' The myGTOOL.Tools types are written with their full namespace each time because no Imports
    ''' line brings that namespace in. Adding one would let them be written short, as long as no
    ''' other imported namespace has a type of the same name.
    ''' </summary>
    Friend WithEvents TxtSearch As myGTOOL.Tools.MyTextbox
    ''' <summary>
    ''' One method can handle several of these buttons by listing them in a single Handles clause,
    ''' such as Handles BtnQuery.Click, BtnPrint.Click. The sender argument then tells which one
    ''' raised the event.
    ''' </summary>
    Friend WithEvents BtnQuery As myGTOOL.Tools.MyButton
    Friend WithEvents BtnPrint As myGTOOL.Tools.MyButton
    Friend WithEvents BtnLock As myGTOOL.Tools.MyButton
    Friend WithEvents BtnRemove As myGTOOL.Tools.MyButton
    Friend WithEvents BtnModify As myGTOOL.Tools.MyButton
    Friend WithEvents LblSearch As Label
    Friend WithEvents PnlMasterEntry As Panel
    Friend WithEvents txtTSGST As myGTOOL.Tools.MyTextbox
    Friend WithEvents txtTCGST As myGTOOL.Tools.MyTextbox
    Friend WithEvents txtTIGST As myGTOOL.Tools.MyTextbox
    Friend WithEvents txtTval As myGTOOL.Tools.MyTextbox
    Friend WithEvents txtTDiscval As myGTOOL.Tools.MyTextbox
    Friend WithEvents lblTDiscval As Label
    Friend WithEvents LblTval As Label
    Friend WithEvents lblTSGST As Label
    Friend WithEvents lblTCGST As Label
    Friend WithEvents lblTIGST As Label
    Friend WithEvents LblInvDate As Label
    Friend WithEvents LblInvNo As Label
    Friend WithEvents TxtInvNo As myGTOOL.Tools.MyTextbox
    Friend WithEvents LblPName As Label
    Friend WithEvents TxtPName As myGTOOL.Tools.MyTextbox
    Friend WithEvents DtInvDate As myGTOOL.Tools.MyDate
    Friend WithEvents txtPGSTIN As myGTOOL.Tools.MyTextbox
    Friend WithEvents lblPGSTIN As Label
    Friend WithEvents txtPState As myGTOOL.Tools.MyTextbox
    Friend WithEvents lblPState As Label
    Friend WithEvents BtnPHelp As Button
    Friend WithEvents btnLess As Button
    Friend WithEvents btnAdd As Button
    Friend WithEvents TxtTLess As myGTOOL.Tools.MyTextbox
    Friend WithEvents lblTLess As Label
    Friend WithEvents TxtTAdd As myGTOOL.Tools.MyTextbox
    Friend WithEvents lblTAdd As Label
    Friend WithEvents TxtPartyID As myGTOOL.Tools.MyTextbox
    Friend WithEvents TxtTNetVal As myGTOOL.Tools.MyTextbox
    Friend WithEvents LblTNetVal As Label
    Friend WithEvents TxtTGsVal As myGTOOL.Tools.MyTextbox
    Friend WithEvents lblTGs As Label
    Friend WithEvents TxtInvTVal As myGTOOL.Tools.MyTextbox
    Friend WithEvents lblInvTVal As Label
    Friend WithEvents pnlAdd As Panel
    Friend WithEvents lblAdd5 As Label
    Friend WithEvents lblAdd4 As Label
    Friend WithEvents lblAdd3 As Label
    Friend WithEvents lblAdd2 As Label
    Friend WithEvents lblAdd1 As Label
    Friend WithEvents txtAdd5 As myGTOOL.Tools.MyTextbox
    Friend WithEvents txtAdd4 As myGTOOL.Tools.MyTextbox
    Friend WithEvents txtAdd3 As myGTOOL.Tools.MyTextbox
    Friend WithEvents txtAdd2 As myGTOOL.Tools.MyTextbox
    Friend WithEvents txtAdd1 As myGTOOL.Tools.MyTextbox
    Friend WithEvents pnlLess As Panel
    Friend WithEvents lblLess5 As Label
    Friend WithEvents lblLess4 As Label
    Friend WithEvents lblLess3 As Label
    Friend WithEvents lblLess2 As Label
    Friend WithEvents lblLess1 As Label
    Friend WithEvents txtLess5 As myGTOOL.Tools.MyTextbox
    Friend WithEvents txtLess4 As myGTOOL.Tools.MyTextbox
    Friend WithEvents txtLess3 As myGTOOL.Tools.MyTextbox
    Friend WithEvents txtLess2 As myGTOOL.Tools.MyTextbox
    Friend WithEvents txtLess1 As myGTOOL.Tools.MyTextbox
    Friend WithEvents btnABack As Button
    Friend WithEvents btnLBack As Button
    Friend WithEvents txtRemarks As myGTOOL.Tools.MyTextbox
    Friend WithEvents LblRemark As Label
    Friend WithEvents lblCName As Label
    Friend WithEvents btnCHelp As Button
    Friend WithEvents txtCState As myGTOOL.Tools.MyTextbox
    Friend WithEvents lblCState As Label
    Friend WithEvents txtConsignID As myGTOOL.Tools.MyTextbox
    Friend WithEvents txtCGSTIN As myGTOOL.Tools.MyTextbox
    Friend WithEvents lblCGSTIN As Label
    Friend WithEvents txtCName As myGTOOL.Tools.MyTextbox
    Friend WithEvents LblCount As Label
    Friend WithEvents txtTCESS As myGTOOL.Tools.MyTextbox
    Friend WithEvents lblTCESS As Label
    Friend WithEvents dtOrdDate As myGTOOL.Tools.MyDate
    Friend WithEvents lblOrdDate As Label
    Friend WithEvents lblOrdNo As Label
    Friend WithEvents txtOrdNo As myGTOOL.Tools.MyTextbox
    ''' <summary>
    ''' A DataGridView's CurrentRow is Nothing when the grid has no rows. Rows.Count includes the
    ''' blank new-row line while AllowUserToAddRows is True, so 3 entered rows report a Count of 4.
    ''' </summary>
    Friend WithEvents DgOutinv As DataGridView
    Friend WithEvents Panel1 As Panel
    Friend WithEvents PnlTotal As Panel
    ''' <summary>
    ''' ComboBox.SelectedIndex is -1 while nothing is selected, and SelectedItem is then Nothing.
    ''' Check for both before using the choice.
    ''' </summary>
    Friend WithEvents CmbCategory As ComboBox
    Friend WithEvents LblCategory As Label
    Friend WithEvents CmbInvType As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtCSearch As myGTOOL.Tools.MyTextbox
    Friend WithEvents lblCSearch As Label
    Friend WithEvents btnCRemove As myGTOOL.Tools.MyButton
    Friend WithEvents btnCModify As myGTOOL.Tools.MyButton
    Friend WithEvents btnCNew As myGTOOL.Tools.MyButton
    ''' <summary>
    ''' Once a DataGridView has a DataSource, its rows come from that source. Calling Rows.Add on a
    ''' bound grid throws InvalidOperationException, so new rows go into the source instead.
    ''' </summary>
    Friend WithEvents DgComm As DataGridView
    Friend WithEvents PnlCEntry As Panel
    Friend WithEvents pnlGSType As Panel
    ''' <summary>
    ''' RadioButtons with AutoCheck on uncheck their siblings in the same parent container. Which of
    ''' these buttons exclude each other therefore depends on the Parent each one is placed in, not
    ''' on the order or spacing of the declarations here.
    ''' </summary>
    Friend WithEvents RdGoods As RadioButton
    Friend WithEvents RdServices As RadioButton
    Friend WithEvents LblTGsVal As Label
    Friend WithEvents lblCESS As Label
    Friend WithEvents lblQuntity As Label
    Friend WithEvents lblIGST As Label
    Friend WithEvents lblSGST As Label
    Friend WithEvents lblCGST As Label
    Friend WithEvents TxtCeAmt As myGTOOL.Tools.MyTextbox
    Friend WithEvents TxtIAmt As myGTOOL.Tools.MyTextbox
    Friend WithEvents TxtCGsVal As myGTOOL.Tools.MyTextbox
    Friend WithEvents TxtSRate As myGTOOL.Tools.MyTextbox
    Friend WithEvents txtQuantity As myGTOOL.Tools.MyTextbox
    Friend WithEvents txtGsId As myGTOOL.Tools.MyTextbox
    Friend WithEvents TxtCAmt As myGTOOL.Tools.MyTextbox
    Friend WithEvents BtnGoodsHelp As myGTOOL.Tools.MyButton
    Friend WithEvents TxtSAmt As myGTOOL.Tools.MyTextbox
    Friend WithEvents LblSelect As Label
    Friend WithEvents TxtProVal As myGTOOL.Tools.MyTextbox
    Friend WithEvents lblDiscount As Label
    Friend WithEvents txtDiscount As myGTOOL.Tools.MyTextbox
    Friend WithEvents TxtCeRate As myGTOOL.Tools.MyTextbox
    Friend WithEvents lblUnit As Label
    Friend WithEvents TxtIRate As myGTOOL.Tools.MyTextbox
    Friend WithEvents lblRate As Label
    Friend WithEvents TxtCRate As myGTOOL.Tools.MyTextbox
    Friend WithEvents txtRate As myGTOOL.Tools.MyTextbox
    Friend WithEvents btnCBack As myGTOOL.Tools.MyButton
    Friend WithEvents btnCSave As myGTOOL.Tools.MyButton
    Friend WithEvents lblNetVal As Label
    Friend WithEvents lblGscode As Label
    Friend WithEvents txtGscode As myGTOOL.Tools.MyTextbox
    Friend WithEvents lblGsname As Label
    Friend WithEvents txtGsname As myGTOOL.Tools.MyTextbox
    Friend WithEvents LblProVal As Label
    Friend WithEvents PnlAmenddte As Panel
    Friend WithEvents LblOInvNo As Label
    Friend WithEvents TxtOInvNo As myGTOOL.Tools.MyTextbox
    Friend WithEvents LblOInvDate As Label
    Friend WithEvents DtOInvDate As myGTOOL.Tools.MyDate
    Friend WithEvents btnMBack As myGTOOL.Tools.MyButton
    Friend WithEvents lblGscount As Label
    Friend WithEvents btnMSave As myGTOOL.Tools.MyButton
    Friend WithEvents LblInv As Label
    Friend WithEvents CmbSupplyType As ComboBox
    Friend WithEvents LblPos As Label
    Friend WithEvents LblSupType As Label
    Friend WithEvents LblGSTPay As Label
    Friend WithEvents CmbGSTPay As ComboBox
    Friend WithEvents TxtBillNo As myGTOOL.Tools.MyTextbox
    Friend WithEvents LblBillNo As Label
    Friend WithEvents DtBillDate As myGTOOL.Tools.MyDate
    Friend WithEvents LblBillDate As Label
    Friend WithEvents lblSPortNo As Label
    Friend WithEvents txtSPortNo As myGTOOL.Tools.MyTextbox
    Friend WithEvents BtnEcomm As Button
    Friend WithEvents LblEcomName As Label
    Friend WithEvents TxtMerchID As myGTOOL.Tools.MyTextbox
    Friend WithEvents LblMerchID As Label
    Friend WithEvents TxtEcomGSTIN As myGTOOL.Tools.MyTextbox
    Friend WithEvents TxtEComName As myGTOOL.Tools.MyTextbox
    Friend WithEvents LblEcomGSTIN As Label
    Friend WithEvents PnlBill As Panel
    Friend WithEvents PnlEComm As Panel
    Friend WithEvents LblGST As Label
    Friend WithEvents TxtGSTRate As myGTOOL.Tools.MyTextbox
    ''' <summary>
    ''' CheckedChanged fires when Checked is set from code as well as when the box is clicked. A
    ''' handler for it also runs while values are being loaded into the form.
    ''' </summary>
    Friend WithEvents ChkGoodsDet As CheckBox
    Friend WithEvents PnlType As Panel
    Friend WithEvents PnlAmt As Panel
    Friend WithEvents TxtITC_CESS As myGTOOL.Tools.MyTextbox
    Friend WithEvents TxtITC_IGST As myGTOOL.Tools.MyTextbox
    Friend WithEvents TxtITC_CGST As myGTOOL.Tools.MyTextbox
    Friend WithEvents TxtITC_SGST As myGTOOL.Tools.MyTextbox
    Friend WithEvents PnlITC As Panel
    Friend WithEvents CmbEligible As ComboBox
    Friend WithEvents LblEligible As Label
    Friend WithEvents LblDITC As Label
    Friend WithEvents PnlTAITC As Panel
    Friend WithEvents TxtTACESS As myGTOOL.Tools.MyTextbox
    Friend WithEvents TxtTAIGST As myGTOOL.Tools.MyTextbox
    Friend WithEvents lblTACESS As Label
    Friend WithEvents TxtTACGST As myGTOOL.Tools.MyTextbox
    Friend WithEvents lblTAIGST As Label
    Friend WithEvents lblTASGST As Label
    Friend WithEvents TxtTASGST As myGTOOL.Tools.MyTextbox
    Friend WithEvents lblTACGST As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents pnlGTotal As Panel
    Friend WithEvents lblMInvType As Label
    Friend WithEvents lblMPeriod As Label
    Friend WithEvents txtMGSVal As myGTOOL.Tools.MyTextbox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtMNetVal As myGTOOL.Tools.MyTextbox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents txtMCESS As myGTOOL.Tools.MyTextbox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtMSGST As myGTOOL.Tools.MyTextbox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtMCGST As myGTOOL.Tools.MyTextbox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtMIGST As myGTOOL.Tools.MyTextbox
    Friend WithEvents Label10 As Label
    Friend WithEvents txtMTotalVal As myGTOOL.Tools.MyTextbox
    Friend WithEvents Label11 As Label
    Friend WithEvents txtMDiscount As myGTOOL.Tools.MyTextbox
    ''' <summary>
    ''' SelectedIndexChanged fires when SelectedIndex changes from code too, including when
    ''' Items.Clear moves the index to -1. A handler then sees an empty selection.
    ''' </summary>
    Friend WithEvents cmbQInvType As ComboBox
    Friend WithEvents lblQInvType As Label
    Friend WithEvents cmbQSupplyType As ComboBox
    Friend WithEvents lblQSupplyType As Label
    Friend WithEvents cmbQMonth As ComboBox
    Friend WithEvents rdB2C As RadioButton
    Friend WithEvents rdB2B As RadioButton
    Friend WithEvents Label6 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents txtTDSAmt As myGTOOL.Tools.MyTextbox
    Friend WithEvents lblAdvHeader As Label
    ''' <summary>
    ''' With ThreeState on, a CheckBox's Checked reads True for both the Checked and the
    ''' Indeterminate state. Only CheckState tells the two apart.
    ''' </summary>
    Friend WithEvents chkIsParty As CheckBox
    Friend WithEvents txtNetVal As myGTOOL.Tools.MyTextbox
    Friend WithEvents pnlConsigAddress As Panel
    Friend WithEvents txtTDSRate As myGTOOL.Tools.MyTextbox
    Friend WithEvents pnlTDS_TCS As Panel
    Friend WithEvents Label12 As Label
    ''' <summary>
    ''' TxtPos is a ComboBox despite its Txt prefix. Read it through Text or the selected item, not
    ''' through MyTextbox members.
    ''' </summary>
    Friend WithEvents TxtPos As ComboBox
    Friend WithEvents TxtCStateCode As myGTOOL.Tools.MyTextbox
    Friend WithEvents LblCStateCode As Label
    Friend WithEvents LblPStateCode As Label
    Friend WithEvents TxtPStateCode As myGTOOL.Tools.MyTextbox
    Friend WithEvents Label13 As Label
    Friend WithEvents btnChangeAddr As Button
    Friend WithEvents btnAHide As Button
    Friend WithEvents Label14 As Label
    Friend WithEvents pnlMainITC As Panel
    Friend WithEvents txtMItcCess As myGTOOL.Tools.MyTextbox
    Friend WithEvents txtMItcIGST As myGTOOL.Tools.MyTextbox
    Friend WithEvents Label15 As Label
    Friend WithEvents txtMItcCGST As myGTOOL.Tools.MyTextbox
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents txtMItcSGST As myGTOOL.Tools.MyTextbox
    Friend WithEvents Label19 As Label
    Friend WithEvents lblMITCClaim As Label
    Friend WithEvents pnlTaxcal As Panel
    Friend WithEvents rdAuto As RadioButton
    Friend WithEvents rdManual As RadioButton
    Friend WithEvents Label20 As Label
    Friend WithEvents btnRmvAllRec As myGTOOL.Tools.MyButton
    Friend WithEvents CmbQState As ComboBox
    Friend WithEvents Label22 As Label
    Friend WithEvents CmbQTitle As ComboBox
    Friend WithEvents Label21 As Label
    ''' <summary>
    ''' LblInvCount is a MyTextbox, not a Label.
    ''' </summary>
    Friend WithEvents LblInvCount As myGTOOL.Tools.MyTextbox
    Friend WithEvents Label23 As Label
    Friend WithEvents TxtRndof As myGTOOL.Tools.MyTextbox
    Friend WithEvents CmbRounded As ComboBox
    Friend WithEvents Label24 As Label
    Friend WithEvents lblcharges As Label
    Friend WithEvents chkIsService As CheckBox
    Friend WithEvents cmbMEligible As ComboBox
    Friend WithEvents rdB2CL As RadioButton
    Friend WithEvents BtnModifyMore As Button
    Friend WithEvents BtnAddMore As Button
    Friend WithEvents RdM As RadioButton
    Friend WithEvents RdQ As RadioButton
    Friend WithEvents pnlEWBEntry As Panel
    Friend WithEvents btnEWBHide As Button
    Friend WithEvents Label36 As Label
    Friend WithEvents lblTransHeader As Label
    Friend WithEvents lblTransName As Label
    Friend WithEvents dtGenERefNo As myGTOOL.Tools.MyDate
    Friend WithEvents txtTransGSTIN As myGTOOL.Tools.MyTextbox
    Friend WithEvents txtTransName As myGTOOL.Tools.MyTextbox
    Friend WithEvents lblTransGSTIN As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents txtVehicleNo As myGTOOL.Tools.MyTextbox
    Friend WithEvents txtERefNo As myGTOOL.Tools.MyTextbox
    Friend WithEvents Label26 As Label
    Friend WithEvents dtTransDocDate As myGTOOL.Tools.MyDate
    Friend WithEvents txtDistance As myGTOOL.Tools.MyTextbox
    Friend WithEvents Label33 As Label
    ''' <summary>
    ''' With DropDownStyle set to DropDown, a ComboBox's Text can hold typed text that matches no
    ''' item. Text and SelectedItem can then disagree, while a DropDownList accepts only listed
    ''' items.
    ''' </summary>
    Friend WithEvents cmbTransType As ComboBox
    Friend WithEvents Label34 As Label
    Friend WithEvents cmbDocType As ComboBox
    Friend WithEvents cmbSubSupplyType As ComboBox
    Friend WithEvents txtTransDocNo As myGTOOL.Tools.MyTextbox
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents btnEWBEntry As Button
    Friend WithEvents btnUploadEWB As myGTOOL.Tools.MyButton
    Friend WithEvents btnFillEWB As myGTOOL.Tools.MyButton
    Friend WithEvents pnlHelp As Panel
    Friend WithEvents btnHSelect As myGTOOL.Tools.MyButton
    Friend WithEvents CmbHState As ComboBox
    Friend WithEvents Lblstate As Label
    Friend WithEvents CmbType As ComboBox
    Friend WithEvents btnHelpModifyMore As myGTOOL.Tools.MyButton
    Friend WithEvents BtnHclose As Button
    Friend WithEvents btnHelpAddMore As myGTOOL.Tools.MyButton
    Friend WithEvents txtHSearch As myGTOOL.Tools.MyTextbox
    Friend WithEvents LblHcnt As Label
    Friend WithEvents LblACC As Label
    Friend WithEvents LblTitle As Label
    ''' <summary>
    ''' SelectedRows lists only rows selected as whole rows. When SelectionMode selects cells, it
    ''' can be empty even though cells are highlighted, and SelectedCells is the collection that
    ''' holds them.
    ''' </summary>
    Friend WithEvents dgHelp As DataGridView
    ''' <summary>
    ''' txtUnit is a ComboBox, not a text box.
    ''' </summary>
    Friend WithEvents txtUnit As ComboBox
    Friend WithEvents lblAppl65Rate As Label
    Friend WithEvents cmbDiffRate As ComboBox
    Friend WithEvents btnEWBDetail As myGTOOL.Tools.MyButton
    Friend WithEvents btnPrintEWB As myGTOOL.Tools.MyButton
    ''' <summary>
    ''' A control's Visible property reads False while any parent is hidden, even after it was set
    ''' to True. Checking Visible on a control inside a hidden panel does not tell what it was set
    ''' to.
    ''' </summary>
    Friend WithEvents pnlWebCntr As Panel
    Friend WithEvents btnClrModify As myGTOOL.Tools.MyButton
    Friend WithEvents btnClrDelete As myGTOOL.Tools.MyButton
    ''' <summary>
    ''' lblTP is a MyTextbox despite its lbl prefix. So are lblTD, lblTM, lblTR, lblTA, lblTE and
    ''' lblTU below.
    ''' </summary>
    Friend WithEvents lblTP As myGTOOL.Tools.MyTextbox
    Friend WithEvents btnWebPending As myGTOOL.Tools.MyButton
    Friend WithEvents btnClrPending As myGTOOL.Tools.MyButton
    Friend WithEvents btnClrReject As myGTOOL.Tools.MyButton
    Friend WithEvents btnClrAccept As myGTOOL.Tools.MyButton
    Friend WithEvents lblTD As myGTOOL.Tools.MyTextbox
    Friend WithEvents lblTM As myGTOOL.Tools.MyTextbox
    Friend WithEvents lblTR As myGTOOL.Tools.MyTextbox
    Friend WithEvents lblTA As myGTOOL.Tools.MyTextbox
    Friend WithEvents chkWebAll As CheckBox
    Friend WithEvents btnWebModify As myGTOOL.Tools.MyButton
    Friend WithEvents btnWebAccept As myGTOOL.Tools.MyButton
    Friend WithEvents btnWebReject As myGTOOL.Tools.MyButton
    Friend WithEvents btnWebDelete As myGTOOL.Tools.MyButton
    Friend WithEvents btnUReceiver As myGTOOL.Tools.MyButton
    Friend WithEvents btnInvAll As myGTOOL.Tools.MyButton
    Friend WithEvents btnETaxpayer As myGTOOL.Tools.MyButton
    Friend WithEvents btnUTaxpayer As myGTOOL.Tools.MyButton
    Friend WithEvents CboWebAction As ComboBox
    Friend WithEvents lblTE As myGTOOL.Tools.MyTextbox
    Friend WithEvents lblTU As myGTOOL.Tools.MyTextbox
    Friend WithEvents btnClrError As myGTOOL.Tools.MyButton
    Friend WithEvents btnClrUpload As myGTOOL.Tools.MyButton
    Friend WithEvents btnInvError As myGTOOL.Tools.MyButton
    Friend WithEvents btnInvUpload As myGTOOL.Tools.MyButton
    Friend WithEvents btn1GenerateJSON As myGTOOL.Tools.MyButton
    Friend WithEvents CmbMonth As ComboBox
    Friend WithEvents lblCMonth As Label
    Friend WithEvents cmbAmOMonth As ComboBox
    Friend WithEvents lblAmOMonth As Label
    Friend WithEvents chkSetGridColor As CheckBox
    ''' <summary>
    ''' lblTotalInv is a MyButton, not a Label.
    ''' </summary>
    Friend WithEvents lblTotalInv As myGTOOL.Tools.MyButton
    Friend WithEvents btnCheckDuplicate As myGTOOL.Tools.MyButton
    Friend WithEvents CmbDupliInv As ComboBox
    Friend WithEvents ChkDupli As CheckBox
    Friend WithEvents chkBWFlag As CheckBox
    Friend WithEvents BtnDltSelect As myGTOOL.Tools.MyButton
    Friend WithEvents PnlLblDetail As Panel
    Friend WithEvents BtnCloseLblDetail As Button
    Friend WithEvents LblDetail As Label
    Friend WithEvents DgLblDetail As DataGridView
    Friend WithEvents PnlDetailSumry As Panel
    Friend WithEvents btnDetailBack As Button
    Friend WithEvents lblDetailSumry As Label
    Friend WithEvents dgDetailSumry As DataGridView
    Friend WithEvents lblWait As Label
    Friend WithEvents BtnSummary As myGTOOL.Tools.MyButton
    ''' <summary>
    ''' ProgressBar.Value must stay within Minimum and Maximum, which default to 0 and 100. Setting
    ''' Value to 101 with those defaults throws ArgumentOutOfRangeException, so a total above 100
    ''' needs Maximum raised first.
    ''' </summary>
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents BtnViewxl As myGTOOL.Tools.MyButton
    Friend WithEvents lblPartyHelp As Label
    ''' <summary>
    ''' A standard TextBox raises TextChanged on every keystroke and on each assignment to Text from
    ''' code. Work done in that handler repeats as often.
    ''' </summary>
    Friend WithEvents TxtPartyHelp As TextBox
    Friend WithEvents BtnHelpDlt As myGTOOL.Tools.MyButton
    Friend WithEvents cmbQCategory As ComboBox
    Friend WithEvents lblQCategory As Label
    Friend WithEvents PnlDocDetail As Panel
    Friend WithEvents BtnCloseDocDetail As Button
    Friend WithEvents LblDocDetail As Label
    Friend WithEvents DgDocDetail As DataGridView
    Friend WithEvents lblDocCount As Label
    Friend WithEvents LblDNetval As Label
    Friend WithEvents LblDTotalval As Label
    Friend WithEvents LblDSGST As Label
    Friend WithEvents LblDIGST As Label
    Friend WithEvents LblDCGST As Label
    Friend WithEvents LblDCESS As Label
    Friend WithEvents Label132 As Label
    Friend WithEvents Label128 As Label
    Friend WithEvents Label136 As Label
    Friend WithEvents Label138 As Label
    Friend WithEvents Label140 As Label
    Friend WithEvents Label142 As Label
    Friend WithEvents BtnITCSummary As myGTOOL.Tools.MyButton
    Friend WithEvents CmbExpense As ComboBox
    Friend WithEvents LblExpense As Label
    Friend WithEvents CmbClaimMonth As ComboBox
    Friend WithEvents LblClaimMonth As Label
    Friend WithEvents CmbChkITC As ComboBox
    Friend WithEvents lblITC As Label
    Friend WithEvents CmbQNewtype As ComboBox
    Friend WithEvents CmbQClaimmnth As ComboBox
    Friend WithEvents Label37 As Label
    Friend WithEvents btnITCPanelExit As Button
    Friend WithEvents CmbQExpense As ComboBox
    Friend WithEvents Label38 As Label
    Friend WithEvents BtnExpenseSum As myGTOOL.Tools.MyButton
    Friend WithEvents PnlChngITCEligible As Panel
    Friend WithEvents ChkChngExpense As CheckBox
    Friend WithEvents ChkChngITC As CheckBox
    Friend WithEvents BtnChngClose As Button
    Friend WithEvents BtnChngGo As myGTOOL.Tools.MyButton
    Friend WithEvents LblChngITC As Label
    Friend WithEvents CmbChngITC As ComboBox
    Friend WithEvents CmbChngEligible As ComboBox
    Friend WithEvents LblChngEligible As Label
    Friend WithEvents CmbChngExpense As ComboBox
    Friend WithEvents LblChngExpense As Label
    Friend WithEvents btnSetMO As myGTOOL.Tools.MyButton
    Friend WithEvents CheckBox1 As CheckBox
    ''' <summary>
    ''' These column fields reach a column by object rather than by name or index. They stay valid
    ''' when columns are reordered on screen, because only DisplayIndex changes.
    ''' </summary>
    Friend WithEvents DgDetailSrNo As DataGridViewTextBoxColumn
    ''' <summary>
    ''' A column object belongs to at most one grid at a time. Adding one of these fields' columns
    ''' to a second grid's Columns while it is still in the first throws InvalidOperationException.
    ''' </summary>
    Friend WithEvents DgDetailGSTRate As DataGridViewTextBoxColumn
    Friend WithEvents DgDetailInvCnt As DataGridViewTextBoxColumn
    Friend WithEvents DgDetailGSCnt As DataGridViewTextBoxColumn
    Friend WithEvents DgDetailTotVal As DataGridViewTextBoxColumn
    Friend WithEvents DgDetailTaxVal As DataGridViewTextBoxColumn
    Friend WithEvents DgDetailIGST As DataGridViewTextBoxColumn
    Friend WithEvents DgDetailCGST As DataGridViewTextBoxColumn
    Friend WithEvents DgDetailSGST As DataGridViewTextBoxColumn
    Friend WithEvents DgDetailCESS As DataGridViewTextBoxColumn
    ''' <summary>
    ''' DgBtnlbl is a button column. A DataGridViewButtonColumn raises no click of its own, so
    ''' presses on its cells arrive through the owning grid's CellClick or CellContentClick with
    ''' this column's index.
    ''' </summary>
    Friend WithEvents DgBtnlbl As DataGridViewButtonColumn
    ''' <summary>
    ''' Removing a column from its grid leaves the field pointing at the detached column rather than
    ''' setting it to Nothing. The column's DataGridView property then returns Nothing, and its
    ''' Index is -1.
    ''' </summary>
    Friend WithEvents DgLblSrNo As DataGridViewTextBoxColumn
    Friend WithEvents DgLblInvCnt As DataGridViewTextBoxColumn
    Friend WithEvents DgLblCnt As DataGridViewTextBoxColumn
    Friend WithEvents DgLblName As DataGridViewTextBoxColumn
    Friend WithEvents DgLblTotVal As DataGridViewTextBoxColumn
    Friend WithEvents DgLblNetVal As DataGridViewTextBoxColumn
    Friend WithEvents DgLblIGST As DataGridViewTextBoxColumn
    Friend WithEvents DgLblCGST As DataGridViewTextBoxColumn
    Friend WithEvents DgLblSGST As DataGridViewTextBoxColumn
    Friend WithEvents DgLblCESS As DataGridViewTextBoxColumn
    ''' <summary>
    ''' As with DgBtnlbl, clicks on this button column come through the owning grid's cell events.
    ''' </summary>
    Friend WithEvents DgBtnlblInv As DataGridViewButtonColumn
    Friend WithEvents PnlQFiledStatus As Panel
    Friend WithEvents BtnCFSClose As Button
    Friend WithEvents DtMFiled As myGTOOL.Tools.MyDate
    Friend WithEvents BtnFiled As myGTOOL.Tools.MyButton
    Friend WithEvents BtnNtFiled As myGTOOL.Tools.MyButton
    Friend WithEvents BtnCFSStatus As myGTOOL.Tools.MyButton
    Friend WithEvents BtnFiledstatus As Button
    Friend WithEvents PnlFiledstatus As Panel
    Friend WithEvents BtnStatusclose As Button
    Friend WithEvents DtFiledstaus As myGTOOL.Tools.MyDate
    Friend WithEvents CmbFileStatus As ComboBox
    Friend WithEvents LblDtFiled As Label
    Friend WithEvents PnlG2Afilter As Panel
    Friend WithEvents CboRevCharge As ComboBox
    Friend WithEvents CboCFS As ComboBox
    Friend WithEvents CmbPM As ComboBox
    Friend WithEvents LblPM As Label
    Friend WithEvents BtnAmndRectifier As myGTOOL.Tools.MyButton
    ''' <summary>
    ''' RdwithoutRate is a CheckBox, not a RadioButton. It is not part of any radio group on its
    ''' panel and toggles on its own.
    ''' </summary>
    Friend WithEvents RdwithoutRate As CheckBox
    Friend WithEvents btnIFF As myGTOOL.Tools.MyButton
    Friend WithEvents PnlIFF As Panel
    Friend WithEvents pnlAfterUploadIFF As Panel
    Friend WithEvents lblSelectedCnt As Label
    Friend WithEvents lblMarkedCnt As Label
    Friend WithEvents rdMarkedForIFF As RadioButton
    Friend WithEvents LblIFFInvDetail As Label
    Friend WithEvents BtnReverseIFF As myGTOOL.Tools.MyButton
    Friend WithEvents BtnResetIFF As myGTOOL.Tools.MyButton
    Friend WithEvents RdSelRecIFF As RadioButton
    Friend WithEvents RdCurRecIFF As RadioButton
    Friend WithEvents BtnSetIFF As myGTOOL.Tools.MyButton
    Friend WithEvents pnlBeforeUploadIFF As Panel
    Friend WithEvents btnUnmarkBeforeUpload As myGTOOL.Tools.MyButton
    Friend WithEvents btnMarkBeforeUploadIFF As myGTOOL.Tools.MyButton
    Friend WithEvents btnIFFback As Button
    Friend WithEvents LblB4SelectedCnt As Label
    Friend WithEvents LblB4WholeMonCnt As Label
    Friend WithEvents LblB4CurCntRec As Label
    Friend WithEvents RdB4WholeMonInv As RadioButton
    Friend WithEvents RdB4SelectedRec As RadioButton
    Friend WithEvents RdB4CurCntRec As RadioButton
    Friend WithEvents cboIFF As ComboBox
    Friend WithEvents cboIFFU As ComboBox
    Friend WithEvents btnAfterUpload As myGTOOL.Tools.MyButton
    Friend WithEvents btnBeforeUpload As myGTOOL.Tools.MyButton
    Friend WithEvents btnIFFhelp As myGTOOL.Tools.MyButton
    Friend WithEvents lblGSTIN As Label
    Friend WithEvents pnlEWB As Panel
    Friend WithEvents btnEWB As myGTOOL.Tools.MyButton
    Friend WithEvents btnEWBClose As Button
    Friend WithEvents BtnNew As myGTOOL.Tools.MyButton
    Friend WithEvents btnPrintInvoice As myGTOOL.Tools.MyButton
    Friend WithEvents PnlSpcPrnt As Panel
    Friend WithEvents BtnSpPrint As Button
    Friend WithEvents BtnSpPageSet As Button
    Friend WithEvents Label46 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents LblSpFileLoc As Label
    Friend WithEvents btnPrintPrev As Button
    Friend WithEvents Label48 As Label
    Friend WithEvents BtnViewBack As Button
    ''' <summary>
    ''' The WebBrowser control wraps an ActiveX browser, so it must be created and used on a
    ''' single-threaded apartment thread. Touching it from a worker thread fails, and work started
    ''' there has to be marshalled back to the UI thread.
    ''' </summary>
    Friend WithEvents WebBrowser1 As WebBrowser
    Friend WithEvents Label51 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents DteIRNGen As myGTOOL.Tools.MyDate
    Friend WithEvents Label49 As Label
    Friend WithEvents TxteIRN As myGTOOL.Tools.MyTextbox
    Friend WithEvents btnIRNSave As myGTOOL.Tools.MyButton
    Friend WithEvents btnIRNCancel As Button
    Friend WithEvents PnleInv As Panel
    Friend WithEvents btnViewIRN As myGTOOL.Tools.MyButton
    Friend WithEvents btnIRN As myGTOOL.Tools.MyButton
    ''' <summary>
    ''' TxteInvsrcType is a ComboBox, not a text box.
    ''' </summary>
    Friend WithEvents TxteInvsrcType As ComboBox
    ''' <summary>
    ''' Tool strip items are components, not controls, so they appear in no Controls collection. A
    ''' loop over Controls never reaches them; they sit in the strip's Items or a drop-down's
    ''' DropDownItems.
    ''' </summary>
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents ToolStripDropDownButton1 As ToolStripDropDownButton
    Friend WithEvents QuickVerificationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DefaultMethodToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents btnCSV As myGTOOL.Tools.MyButton
    Friend WithEvents btnDocDetail As myGTOOL.Tools.MyButton
    Friend WithEvents btnLblDetail As myGTOOL.Tools.MyButton
    Friend WithEvents btnCSVDetSumry As myGTOOL.Tools.MyButton
    Friend WithEvents Label53 As Label
    Friend WithEvents CmbClaimMonthSet As ComboBox

    ''' <summary>
    ''' Dim at class level declares a private field. While _dbReader is open, the OleDbConnection
    ''' behind it is busy serving the reader and can run no other command. Close the reader before
    ''' the same connection issues another command.
    ''' </summary>
    Dim _command As OleDbCommand
    ''' <summary>
    ''' An OleDbDataReader starts before its first row, so Read must return True before any field is
    ''' read, and it returns False once rows run out. A database NULL comes back as DBNull.Value,
    ''' which CStr or CDbl cannot convert, so check it first. A Using block closes the reader even
    ''' when an exception escapes.
    ''' </summary>
    Dim _dbReader As OleDbDataReader
    ''' <summary>
    ''' A Const is implicitly Shared, so these can be read as ReportForm2.ModeAdd without an
    ''' instance. A Public Const is copied into calling code at compile time, so a changed value
    ''' reaches callers in other assemblies only after they are rebuilt.
    ''' </summary>
    Public Const ModeAdd As Integer = 1
    Public Const ModeModify As Integer = 2
    Public Const ModeDelete As Integer = 3
    ''' <summary>
    ''' ModeView, 4, is the highest edit mode. A mode variable holding 0, ModeNone's value, matches
    ''' none of ModeAdd to ModeView.
    ''' </summary>
    Public Const ModeView As Integer = 4


    ''' <summary>
    ''' ModeNone and ModeSearch form their own scale beside the edit modes above. ModeSearch has the
    ''' same value as ModeAdd, 1, so a variable holding 1 cannot tell which of the two was meant.
    ''' Compare a value only against constants from the scale it was stored from.
    ''' </summary>
    Public Const ModeNone As Integer = 0
    Public Const ModeSearch As Integer = 1
    ''' <summary>
    ''' Integer fields start at 0 and Boolean fields start at False. This field and the ones below
    ''' need no assignment before their first read, but that first read returns those defaults.
    ''' </summary>
    Dim _decimalPlaces As Integer
    Dim _rightMargin As Integer
    Dim _hasError As Boolean
    Dim _isAddingRow As Boolean
    Dim _isPinned As Boolean

    ''' <summary>
    ''' In VB.NET one As clause types every name before it in the list, so all four of these are
    ''' Integer. The same holds for _frameIndex and _frameCount below.
    ''' </summary>
    Dim _columnWidth, _helpPage, _cellPadding, _cellSpacing As Integer

    ''' <summary>
    ''' TaxModeAuto and TaxModeManual are 1 and 2, the same numbers as ModeAdd and ModeModify. A
    ''' stored 1 or 2 therefore means a tax mode only in a variable kept for tax modes. Nothing here
    ''' ties IsAutoTax to these constants.
    ''' </summary>
    Public Const TaxModeAuto As Integer = 1
    Public Const TaxModeManual As Integer = 2



    ''' <summary>
    ''' Step values run from 0 to 13 with no gaps. _currentStep starts at 0, the same value as
    ''' _stepNone.
    ''' </summary>
    Private Const _stepNone As Integer = 0
    ''' <summary>
    ''' Private Const members are visible anywhere in ReportForm2 but nowhere outside it. Code in
    ''' other classes cannot name a step and has to work with the bare numbers.
    ''' </summary>
    Private Const _stepFirst As Integer = 1
    Private Const _stepSecond As Integer = 2
    Private Const _stepThird As Integer = 3

    Private Const _stepFourth As Integer = 4
    Private Const _stepFifth As Integer = 5
    Private Const _stepSixth As Integer = 6
    Private Const _stepSeventh As Integer = 7
    Private Const _stepEighth As Integer = 8
    Private Const _stepNinth As Integer = 9
    Private Const _stepTenth As Integer = 10
    Private Const _stepEleventh As Integer = 11
    Private Const _stepTwelfth As Integer = 12

    ''' <summary>
    ''' _stepThirteenth is the highest step. A step value below 0 or above 13 matches none of these
    ''' constants, so a Select Case over them reaches only Case Else, or nothing if there is none.
    ''' </summary>
    Private Const _stepThirteenth As Integer = 13

    ''' <summary>
    ''' The view scale reuses the same numbers as the other scales. For example, 4 is _viewFourth
    ''' but also ModeView, _stepFourth, _filterFourth and _rowFourth, so a stored 4 means a view
    ''' only in a variable kept for views.
    ''' </summary>
    Private Const _viewNone As Integer = 0
    Private Const _viewFirst As Integer = 1
    Private Const _viewSecond As Integer = 2
    Private Const _viewThird As Integer = 3
    Private Const _viewFourth As Integer = 4
    Private Const _viewFifth As Integer = 5
    Private Const _viewSixth As Integer = 6
    Private Const _viewSeventh As Integer = 7
    Private Const _viewEighth As Integer = 8
    ''' <summary>
    ''' _viewNinth, 9, is the top of the view scale, four below the highest step value.
    ''' </summary>
    Private Const _viewNinth As Integer = 9

    ''' <summary>
    ''' A Const with no access modifier at class level is Private, like the Private Const blocks
    ''' around it. These filter values run from 0 to 16 with no gaps.
    ''' </summary>
    Const _filterNone As Integer = 0
    Const _filterFirst As Integer = 1
    Const _filterSecond As Integer = 2
    Const _filterThird As Integer = 3
    Const _filterFourth As Integer = 4
    Const _filterFifth As Integer = 5
    Const _filterSixth As Integer = 6
    Const _filterSeventh As Integer = 7
    Const _filterEighth As Integer = 8
    Const _filterNinth As Integer = 9
    Const _filterTenth As Integer = 10
    Const _filterEleventh As Integer = 11
    Const _filterTwelfth As Integer = 12
    Const _filterThirteenth As Integer = 13
    Const _filterFourteenth As Integer = 14
    Const _filterFifteenth As Integer = 15
    ''' <summary>
    ''' _filterSixteenth, 16, lies above the highest step (13) and view (9) values. A filter number
    ''' copied into a step or view variable past 13 would match none of their constants.
    ''' </summary>
    Const _filterSixteenth As Integer = 16


    ''' <summary>
    ''' Row values run from 0 to 10 with no gaps. As constants they cannot be assigned, so a moving
    ''' row position needs a variable of its own compared against them.
    ''' </summary>
    Private Const _rowNone As Integer = 0
    Private Const _rowFirst As Integer = 1
    Private Const _rowSecond As Integer = 2
    Private Const _rowThird As Integer = 3
    Private Const _rowFourth As Integer = 4
    Private Const _rowFifth As Integer = 5
    Private Const _rowSixth As Integer = 6
    Private Const _rowSeventh As Integer = 7
    Private Const _rowEighth As Integer = 8
    Private Const _rowNinth As Integer = 9
    Private Const _rowTenth As Integer = 10
    ''' <summary>
    ''' _loadedRecords is declared without New, so it is Nothing until assigned, and calling Add or
    ''' Count before then throws. An ArrayList holds Object, so each item needs a cast when read
    ''' back.
    ''' </summary>
    Dim _loadedRecords As ArrayList

    ''' <summary>
    ''' All six are Double and start at 0. Sums in Double can carry binary rounding; for example,
    ''' 0.1 + 0.2 gives 0.30000000000000004. Round before comparing or showing amounts.
    ''' </summary>
    Dim _sgstTotal As Double
    ''' <summary>
    ''' VB checks Integer arithmetic for overflow by default. Adding 1 to 2,147,483,647 throws
    ''' OverflowException instead of wrapping round, unless the project turns integer overflow
    ''' checks off.
    ''' </summary>
    Dim _frameIndex, _frameCount As Integer
    ''' <summary>
    ''' The field's type is EventArgs, so it accepts any derived arguments object, such as a
    ''' MouseEventArgs. Reading a derived member back needs TryCast or a TypeOf check, and the field
    ''' is Nothing until first assigned.
    ''' </summary>
    Dim _lastEventArgs As EventArgs

End Class
End Namespace
