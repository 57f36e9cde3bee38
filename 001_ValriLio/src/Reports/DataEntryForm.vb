' Declares the control fields of a Windows Forms form marked as designer-generated. The fields
' cover three grids with search boxes, query combo boxes, name, address, place, pin and state
' fields, item rate, amount and tax fields, total fields, transport fields and a large set of
' action buttons. Each control field is Friend WithEvents, so other code in the same assembly can
' reach the controls directly, and handlers can bind to their events through Handles clauses.
' Every control field starts as Nothing until it is assigned. Alongside the controls, the class
' holds four Integer constants, two private fields whose default values matter, and one public
' string.
Namespace Reports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These controls are declared WithEvents, so any handler that names one in a Handles clause is
    ''' detached from the old control and attached to the new one whenever the field is reassigned,
    ''' and is detached when the field is set to Nothing.
    ''' </summary>
    Friend WithEvents btnClose As System.Windows.Forms.Button
    ''' <summary>
    ''' btnMini is a plain System.Windows.Forms.Button, as are btnClose, btnPHelp, btnCHelp,
    ''' btnTransHelp and btnCancelBack, while the other buttons are StylishButton. Code written
    ''' against StylishButton members cannot be pointed at these six without changing their type.
    ''' </summary>
    Friend WithEvents btnMini As System.Windows.Forms.Button
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents pnlMGrid As System.Windows.Forms.Panel
    ''' <summary>
    ''' Visual Basic identifiers are case-insensitive, so the capital in Label23 has no effect. No
    ''' other member named label23 can be added to this class, and the same holds for Label6.
    ''' </summary>
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents btnRmvAllRec As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblQMonth As System.Windows.Forms.Label
    Friend WithEvents cmbQMonth As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' dgMGrid, dgItem and dgBGrid are three independent DataGridView controls. Selection, sorting
    ''' and row positions in one grid say nothing about the others, so a row index taken from one
    ''' grid must not be used on another.
    ''' </summary>
    Friend WithEvents dgMGrid As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' txtSearch, txtCSearch and txtBSearch are three separate search boxes. Text typed into one
    ''' raises events only on that control, so a handler bound to one search box does not react to
    ''' the other two.
    ''' </summary>
    Friend WithEvents txtSearch As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnLock As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    Friend WithEvents btnQuery As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnPrint As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnRemove As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnNew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnModify As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblInvCount As System.Windows.Forms.Label
    Friend WithEvents pnlMEntry As System.Windows.Forms.Panel
    ''' <summary>
    ''' cmbSubSupplyType and cmbSupplyType are separate ComboBox controls. Changing one does not
    ''' change the items or selection of the other unless a handler does so explicitly.
    ''' </summary>
    Friend WithEvents cmbSubSupplyType As System.Windows.Forms.ComboBox
    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents cmbSupplyType As System.Windows.Forms.ComboBox
    Friend WithEvents lblInward As System.Windows.Forms.Label
    Friend WithEvents cmbDocType As System.Windows.Forms.ComboBox
    Friend WithEvents label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' dtDocDate is a MyDate control rather than a standard DateTimePicker, as are dtTransDocDate
    ''' and dtEBillDate. Reading or setting a date therefore goes through MyDate's own members.
    ''' </summary>
    Friend WithEvents dtDocDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents lblDocDate As System.Windows.Forms.Label
    Friend WithEvents txtDocNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblDocNo As System.Windows.Forms.Label
    Friend WithEvents lblCSearch As System.Windows.Forms.Label
    Friend WithEvents txtCSearch As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents dgItem As System.Windows.Forms.DataGridView
    Friend WithEvents btnMBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnDRemove As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnDModify As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnDnew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnSave As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' txtPGstin, txtCGstin and txtTransGstin are three distinct fields of the same MyTextbox type.
    ''' A value entered in one is not reflected in the others.
    ''' </summary>
    Friend WithEvents txtPGstin As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtPName As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnPHelp As System.Windows.Forms.Button
    Friend WithEvents lblPState As System.Windows.Forms.Label
    Friend WithEvents lblPGstin As System.Windows.Forms.Label
    Friend WithEvents lblPName As System.Windows.Forms.Label
    ''' <summary>
    ''' cmbPState is one of several state combo boxes: cmbCState, cmbQState, cmbShipState,
    ''' cmbDispatchState and bStateComboBox. Each keeps its own items and selection, so filling or
    ''' selecting one leaves the rest untouched.
    ''' </summary>
    Friend WithEvents cmbPState As System.Windows.Forms.ComboBox
    Friend WithEvents txtPAdd2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtPAdd1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label5 As System.Windows.Forms.Label
    Friend WithEvents label4 As System.Windows.Forms.Label
    Friend WithEvents txtPPlace As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtPPin As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtCPlace As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtCPin As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label14 As System.Windows.Forms.Label
    Friend WithEvents label13 As System.Windows.Forms.Label
    Friend WithEvents cmbCState As System.Windows.Forms.ComboBox
    Friend WithEvents txtCAdd2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtCAdd1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtCGstin As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtCName As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnCHelp As System.Windows.Forms.Button
    Friend WithEvents label12 As System.Windows.Forms.Label
    Friend WithEvents label11 As System.Windows.Forms.Label
    Friend WithEvents label10 As System.Windows.Forms.Label
    Friend WithEvents label9 As System.Windows.Forms.Label
    Friend WithEvents label8 As System.Windows.Forms.Label
    Friend WithEvents txtCId As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents dtTransDocDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents label17 As System.Windows.Forms.Label
    Friend WithEvents txtTransDocNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label16 As System.Windows.Forms.Label
    ''' <summary>
    ''' cmbTransType and cmbTransactionType are two different ComboBox fields despite their similar
    ''' names. A Handles clause naming one will not fire for the other.
    ''' </summary>
    Friend WithEvents cmbTransType As System.Windows.Forms.ComboBox
    Friend WithEvents label15 As System.Windows.Forms.Label
    Friend WithEvents txtVehicleNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtDistance As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label19 As System.Windows.Forms.Label
    Friend WithEvents label18 As System.Windows.Forms.Label
    Friend WithEvents btnTransHelp As System.Windows.Forms.Button
    Friend WithEvents lblTransHeader As System.Windows.Forms.Label
    Friend WithEvents txtTransGstin As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblTransGstin As System.Windows.Forms.Label
    Friend WithEvents pnlConsigAddress As System.Windows.Forms.Panel
    Friend WithEvents pnlTotal As System.Windows.Forms.Panel
    ''' <summary>
    ''' cmbRounded is a ComboBox while its neighbour txtRndof is a MyTextbox. Code that reads these
    ''' two fields together has to use the members of each type.
    ''' </summary>
    Friend WithEvents cmbRounded As System.Windows.Forms.ComboBox
    Friend WithEvents label24 As System.Windows.Forms.Label
    Friend WithEvents txtRndof As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' Three similarly named value fields exist: txtTGsVal here, txtCGsVal and txtMGsVal. Each is
    ''' its own control, so keeping them consistent depends entirely on code that copies or
    ''' recomputes between them.
    ''' </summary>
    Friend WithEvents txtTGsVal As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtTAdd As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblTGs As System.Windows.Forms.Label
    Friend WithEvents txtTNetVal As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblTNetVal As System.Windows.Forms.Label
    Friend WithEvents lblTIgst As System.Windows.Forms.Label
    Friend WithEvents txtTCess As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblTCgst As System.Windows.Forms.Label
    Friend WithEvents txtTSgst As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblTSgst As System.Windows.Forms.Label
    Friend WithEvents txtTCgst As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblTCess As System.Windows.Forms.Label
    Friend WithEvents txtTIgst As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblTval As System.Windows.Forms.Label
    Friend WithEvents txtTval As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblCharges As System.Windows.Forms.Label
    Friend WithEvents txtEBillNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label20 As System.Windows.Forms.Label
    Friend WithEvents txtPId As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblTransName As System.Windows.Forms.Label
    Friend WithEvents pnlCEntry As System.Windows.Forms.Panel
    Friend WithEvents pnlTaxcal As System.Windows.Forms.Panel
    Friend WithEvents label21 As System.Windows.Forms.Label
    ''' <summary>
    ''' rdAuto and rdManual only uncheck each other automatically when they share the same parent
    ''' container. Declaring them WithEvents does not group them, so their mutual exclusion rests on
    ''' where they are placed on the form.
    ''' </summary>
    Friend WithEvents rdAuto As System.Windows.Forms.RadioButton
    Friend WithEvents rdManual As System.Windows.Forms.RadioButton
    Friend WithEvents txtNetVal As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents pnlAmt As System.Windows.Forms.Panel
    Friend WithEvents lblQuantity As System.Windows.Forms.Label
    ''' <summary>
    ''' Quantity, rate, discount, value and tax fields are MyTextbox controls rather than a numeric
    ''' control such as NumericUpDown. Any arithmetic on them depends on converting what they hold,
    ''' and empty or non-numeric entries have to be handled by that conversion.
    ''' </summary>
    Friend WithEvents txtQuantity As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtProVal As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblDiscount As System.Windows.Forms.Label
    Friend WithEvents txtDiscount As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblRate As System.Windows.Forms.Label
    Friend WithEvents txtRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblProVal As System.Windows.Forms.Label
    Friend WithEvents pnlType As System.Windows.Forms.Panel
    Friend WithEvents btnGoodsHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblUnit As System.Windows.Forms.Label
    Friend WithEvents lblGsCode As System.Windows.Forms.Label
    Friend WithEvents lblGsName As System.Windows.Forms.Label
    Friend WithEvents txtGsCode As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtGsName As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblTGsVal As System.Windows.Forms.Label
    Friend WithEvents lblCess As System.Windows.Forms.Label
    Friend WithEvents lblIgst As System.Windows.Forms.Label
    Friend WithEvents lblSgst As System.Windows.Forms.Label
    Friend WithEvents lblCgst As System.Windows.Forms.Label
    Friend WithEvents txtCeAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtIAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtCGsVal As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' The rate and amount fields for each tax line are separate controls: txtCRate with txtCAmt,
    ''' txtSRate with txtSAmt, txtIRate with txtIAmt, and txtCeRate with txtCeAmt. Changing a rate
    ''' does not update its amount unless an event handler recomputes it.
    ''' </summary>
    Friend WithEvents txtSRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtCAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtSAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtCeRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtIRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblGst As System.Windows.Forms.Label
    Friend WithEvents txtCRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtGstRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' btnDBack and btnDSave are distinct from btnMBack, btnMBack1, btnSave and btnSave1. Each
    ''' button raises Click only for handlers bound to that specific field.
    ''' </summary>
    Friend WithEvents btnDBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnDSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblNetVal As System.Windows.Forms.Label
    Friend WithEvents cmbQState As System.Windows.Forms.ComboBox
    Friend WithEvents label22 As System.Windows.Forms.Label
    Friend WithEvents cmbQSupplyType As System.Windows.Forms.ComboBox
    Friend WithEvents label25 As System.Windows.Forms.Label
    Friend WithEvents cmbQDocType As System.Windows.Forms.ComboBox
    Friend WithEvents label27 As System.Windows.Forms.Label
    ''' <summary>
    ''' Despite its text-box style prefix, this field is a ComboBox, so code must use ComboBox
    ''' members such as Text or SelectedItem rather than text-box members.
    ''' </summary>
    Friend WithEvents txtUnit As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' lblCount and lblInvCount are two separate labels. Updating one leaves the text of the other
    ''' unchanged.
    ''' </summary>
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents label26 As System.Windows.Forms.Label
    Friend WithEvents txtProdDesc As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblMInvType As System.Windows.Forms.Label
    Friend WithEvents txtMGsVal As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents txtMNetVal As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label28 As System.Windows.Forms.Label
    Friend WithEvents label29 As System.Windows.Forms.Label
    Friend WithEvents txtMCess As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label30 As System.Windows.Forms.Label
    Friend WithEvents txtMSgst As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label31 As System.Windows.Forms.Label
    Friend WithEvents txtMCgst As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label32 As System.Windows.Forms.Label
    Friend WithEvents txtMIgst As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label33 As System.Windows.Forms.Label
    Friend WithEvents txtMTotalVal As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label34 As System.Windows.Forms.Label
    Friend WithEvents txtMDiscount As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label35 As System.Windows.Forms.Label
    ''' <summary>
    ''' btnEwbJson, btnJsonGenerate, btnJsonGenerate1, btnBJsonGenerate and btnPartBJson are five
    ''' separate buttons. A handler bound to one does not run for the others unless each is listed
    ''' in its Handles clause.
    ''' </summary>
    Friend WithEvents btnEwbJson As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents label36 As System.Windows.Forms.Label
    Friend WithEvents label37 As System.Windows.Forms.Label
    Friend WithEvents label38 As System.Windows.Forms.Label
    Friend WithEvents dtEBillDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents pnlVehicleType As System.Windows.Forms.Panel
    ''' <summary>
    ''' rdVTypeOver and rdVTypeRegular follow the same rule as the other radio pairs. They are
    ''' mutually exclusive only when they share a parent container.
    ''' </summary>
    Friend WithEvents rdVTypeOver As System.Windows.Forms.RadioButton
    Friend WithEvents rdVTypeRegular As System.Windows.Forms.RadioButton
    Friend WithEvents pnlCGrid As System.Windows.Forms.Panel
    Friend WithEvents label39 As System.Windows.Forms.Label
    Friend WithEvents panel3 As System.Windows.Forms.Panel
    Friend WithEvents label40 As System.Windows.Forms.Label
    Friend WithEvents pnlPartyDet As System.Windows.Forms.Panel
    ''' <summary>
    ''' btnMBack1 and btnSave1 are separate controls from btnMBack and btnSave. To make both copies
    ''' act alike, each field must be named in the Handles clause or wired separately.
    ''' </summary>
    Friend WithEvents btnMBack1 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnSave1 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlPartBEntry As System.Windows.Forms.Panel
    Friend WithEvents btnOnlineEwb As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnEwbXlsExport As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlPartB As System.Windows.Forms.Panel
    Friend WithEvents label41 As System.Windows.Forms.Label
    Friend WithEvents pnlBGrid As System.Windows.Forms.Panel
    Friend WithEvents txtBSearch As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblBSearch As System.Windows.Forms.Label
    Friend WithEvents dgBGrid As System.Windows.Forms.DataGridView
    Friend WithEvents pnlBEntry As System.Windows.Forms.Panel
    Friend WithEvents cmbReason As System.Windows.Forms.ComboBox
    Friend WithEvents label43 As System.Windows.Forms.Label
    Friend WithEvents btnBEntryBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnBSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents label44 As System.Windows.Forms.Label
    Friend WithEvents txtRemarks As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnBBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnBRemove As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnPartBJson As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnBNew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnVehicleUpdate As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblMPeriod As System.Windows.Forms.Label
    ''' <summary>
    ''' chkTickAll is a plain CheckBox. Ticking it changes only its own Checked state, and any
    ''' effect on grid rows comes solely from handlers of its events.
    ''' </summary>
    Friend WithEvents chkTickAll As System.Windows.Forms.CheckBox
    Friend WithEvents btnPartBXlsExport As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnOnlinePartB As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents label42 As System.Windows.Forms.Label
    Friend WithEvents cmbQEBillType As System.Windows.Forms.ComboBox
    Friend WithEvents btnJsonGenerate As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnJsonGenerate1 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents label45 As System.Windows.Forms.Label
    Friend WithEvents cmbShipState As System.Windows.Forms.ComboBox
    Friend WithEvents label46 As System.Windows.Forms.Label
    Friend WithEvents cmbDispatchState As System.Windows.Forms.ComboBox
    Friend WithEvents btnEwbOnlinePrint As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlCancelEwb As System.Windows.Forms.Panel
    Friend WithEvents btnCancelBack As System.Windows.Forms.Button
    Friend WithEvents label49 As System.Windows.Forms.Label
    Friend WithEvents btnCancelProceed As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents label47 As System.Windows.Forms.Label
    Friend WithEvents txtCRemark As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents cmbCReason As System.Windows.Forms.ComboBox
    Friend WithEvents label48 As System.Windows.Forms.Label
    ''' <summary>
    ''' myButton1 and MyButton2 differ in casing only by accident of naming. Because Visual Basic
    ''' ignores case, no new member may be named MyButton1 or mybutton2 in this class.
    ''' </summary>
    Friend WithEvents myButton1 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents MyButton2 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnCancelEwb As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnMNext As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnBJsonGenerate As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnBModify As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents placeTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents firstCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents bStateComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents label50 As System.Windows.Forms.Label
    Friend WithEvents bStatusPanel As System.Windows.Forms.Panel
    ''' <summary>
    ''' generatedRadioButton and pendingRadioButton are grouped only by their shared parent
    ''' container. If either is moved to a different panel, both can end up checked at once.
    ''' </summary>
    Friend WithEvents generatedRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents pendingRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents label52 As System.Windows.Forms.Label
    ''' <summary>
    ''' This field is declared as MyHelpBox, not MyTextbox like the other text fields, so code
    ''' written for the MyTextbox fields cannot be assumed to work on it.
    ''' </summary>
    Friend WithEvents transactionNameBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    ''' <summary>
    ''' cmbTransactionType sits next to transactionNameBox, which is a MyHelpBox rather than a
    ''' MyTextbox. Code pairing the two has to use each control's own members.
    ''' </summary>
    Friend WithEvents cmbTransactionType As System.Windows.Forms.ComboBox
    Friend WithEvents lblTransactionType As System.Windows.Forms.Label
    Friend WithEvents lblSubSupplyTypeOther As System.Windows.Forms.Label
    ''' <summary>
    ''' subSupplyOtherTextBox is a free-text companion to cmbSubSupplyType. Nothing in the
    ''' declarations links their values, so any dependency between them lives in event handlers.
    ''' </summary>
    Friend WithEvents subSupplyOtherTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnTrfShipAddr As mySWTOOL.melraRel.MyButton.StylishButton

    ''' <summary>
    ''' Public Const values are compiled into the assemblies that reference them, so changing these
    ''' numbers means rebuilding every assembly that uses them.
    ''' </summary>
    Public Const StateNone As Integer = 0
    ''' <summary>
    ''' The four constants are consecutive integers from 0 to 3, so each can be told apart by plain
    ''' equality. StateNone is 0, which is also the default value of any Integer field that is never
    ''' assigned, so such a field compares equal to StateNone from the start.
    ''' </summary>
    Public Const StateFirst As Integer = 1
    Public Const StateSecond As Integer = 2
    Public Const StateThird As Integer = 3
    ''' <summary>
    ''' Dim at class level makes IsFiltered Private. It starts as False, so until code sets it, the
    ''' form treats its data as unfiltered.
    ''' </summary>
    Dim IsFiltered As Boolean
    ''' <summary>
    ''' RowIndex is Private and starts at 0, which is also the index of the first row in a
    ''' DataGridView. The value 0 alone cannot tell "no row chosen yet" apart from "first row
    ''' chosen".
    ''' </summary>
    Dim RowIndex As Integer
    ''' <summary>
    ''' These Public String fields start as Nothing until a caller sets them, so the form must not
    ''' assume they hold text.
    ''' </summary>
    Public ReferenceText As String
End Class
End Namespace
