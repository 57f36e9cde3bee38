' Declares the CBook Windows form as a set of fields. Most fields are the controls placed on it.
' These are mainly standard WinForms types, and the rest are custom types from mySWTOOL.melraRel.
' The remaining fields are plain state: integer ids, Boolean flags and strings. No method is
' declared here, so data and calls do not pass through these lines; the fields only hold values
' that CBook's methods read and write. The class is Partial, so every declaration of CBook forms
' one class, and all of them share these fields and their default values.
Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CBook
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is Friend WithEvents. Friend lets any code in the same assembly reach the
    ''' control. WithEvents lets methods of the class attach to its events with a Handles clause. If
    ''' a different control is assigned to such a field, those Handles bindings move to the new
    ''' control and are dropped from the old one.
    ''' </summary>
    Friend WithEvents pR As System.Windows.Forms.PictureBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents pC As System.Windows.Forms.PictureBox
    Friend WithEvents pV As System.Windows.Forms.PictureBox
    Friend WithEvents pX As System.Windows.Forms.PictureBox
    Friend WithEvents btnGenRunkey As System.Windows.Forms.Button
    ''' <summary>
    ''' The rChk check boxes and CheckBox5 are independent standard CheckBoxes, so checking one
    ''' leaves the others unchanged. With ThreeState on, Checked reports True for both the Checked
    ''' and the Indeterminate state.
    ''' </summary>
    Friend WithEvents rchkeXbrl As System.Windows.Forms.CheckBox
    Friend WithEvents rChkECma As System.Windows.Forms.CheckBox
    Friend WithEvents rChkEROC As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents rChkSTax As System.Windows.Forms.CheckBox
    Friend WithEvents rChkEAudit As System.Windows.Forms.CheckBox
    Friend WithEvents rChkETds As System.Windows.Forms.CheckBox
    Friend WithEvents rChkEVat As System.Windows.Forms.CheckBox
    Friend WithEvents rChkETax As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Setting a Panel's Visible to False hides every control inside it. While the panel is hidden,
    ''' each child's Visible property reads False, whatever value was last assigned to the child.
    ''' </summary>
    Friend WithEvents pnlEntrMain As System.Windows.Forms.Panel
    Friend WithEvents chkNeedtoCheck As System.Windows.Forms.CheckBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    ''' <summary>
    ''' cboCurrYear is a standard ComboBox. Until an item is chosen, SelectedIndex is -1 and
    ''' SelectedItem is Nothing, so calling SelectedItem.ToString at that point throws
    ''' NullReferenceException.
    ''' </summary>
    Friend WithEvents cboCurrYear As System.Windows.Forms.ComboBox
    Friend WithEvents pnlInvoice As System.Windows.Forms.Panel
    Friend WithEvents txtGCat6 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtGCat5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtGCat4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtGCat3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtGCat2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtGCat1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtAVat As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtVat As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtSShe As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtSCess As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtStax As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txtTotTax As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtGLess As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtAfterDisc As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    ''' <summary>
    ''' The numbered fields come in sets that share a suffix, such as txtAmt6, txtTaxAmt6,
    ''' txtTotAmt6 and TxtGoodsNm6. They are separate fields, not an array, so code that treats
    ''' every set alike must name each field. In each set, the TxtGoodsNm field is a MyHelpBox and
    ''' the others are MyTextbox.
    ''' </summary>
    Friend WithEvents txtTaxAmt6 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtGoodsNm6 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents txtAmt6 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtTotAmt6 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtGAdd As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnExitInvoice As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnSaveInvData As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents btnPrepareInvoice As System.Windows.Forms.Button
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtNet As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtRndOff As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtDiscount As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtGross As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtTaxAmt5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtGoodsNm5 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents txtAmt5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtTotAmt5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtTaxAmt4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnMovetoOtherComp As System.Windows.Forms.Button
    Friend WithEvents PnlMove2OCompany As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents btnMoveBack As System.Windows.Forms.Button
    Friend WithEvents chkConfirm As System.Windows.Forms.CheckBox
    Friend WithEvents btnMoveProceed As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents chkRemoved As System.Windows.Forms.CheckBox
    Friend WithEvents lblEVName As System.Windows.Forms.Label
    Friend WithEvents lblEOName As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    ''' <summary>
    ''' The fields ending in 7 make up the seventh numbered set, and GoodsID7 below matches it.
    ''' Adding another set means declaring one more field for each member of a set, plus another
    ''' GoodsID field.
    ''' </summary>
    Friend WithEvents txtQty7 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtRate7 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtGCat7 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents TxtGoodsNm7 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents txtAmt7 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents txtTaxAmt7 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtTotAmt7 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnTDet As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlTDet As System.Windows.Forms.Panel
    Friend WithEvents BtnTBack As System.Windows.Forms.Button
    Friend WithEvents PnlSType As System.Windows.Forms.Panel
    ''' <summary>
    ''' With AutoCheck left on, RadioButtons that share a parent container uncheck one another, so
    ''' at most one per container is checked. All of them stay unchecked if none is ever set.
    ''' </summary>
    Friend WithEvents RdNo As System.Windows.Forms.RadioButton
    Friend WithEvents RdSal As System.Windows.Forms.RadioButton
    Friend WithEvents RdOth As System.Windows.Forms.RadioButton
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents PnlSDet As System.Windows.Forms.Panel
    Friend WithEvents Label56 As System.Windows.Forms.Label
    ''' <summary>
    ''' The A-suffixed fields such as TxtSAdd1A are MyHelpBox, while TxtSAdd1, TxtSAdd2, TxtSNet and
    ''' similar are MyTextbox. The pairing exists only in the names; nothing in these declarations
    ''' links one field of a pair to the other.
    ''' </summary>
    Friend WithEvents TxtSAdd1A As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtSAdd2A As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtSAdd1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents TxtSAdd2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents TxtSTDSA As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtSOthA As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtSNet As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtSPTA As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtSPFA As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents TxtSTds As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtSTAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents TxtSOth As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents TxtSpf As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtSpt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents PnlODet As System.Windows.Forms.Panel
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents CboSect As System.Windows.Forms.ComboBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents TxtOTdsA As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    ''' <summary>
    ''' Also a Label, so its Text is set only from code.
    ''' </summary>
    Friend WithEvents txtGSTSrNo As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    ''' <summary>
    ''' Also a Label, so its Text is set only from code.
    ''' </summary>
    Friend WithEvents txtACCSrNo As System.Windows.Forms.Label
    Friend WithEvents BtnAutoNo As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlAutoNo As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnAutoBack As System.Windows.Forms.Button
    Friend WithEvents DtAutoDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents BtnAutoNoOK As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' TxtStartNo holds text, so a number must be parsed from it. Text that is not a whole number
    ''' makes Integer.Parse throw FormatException, whereas Integer.TryParse returns False instead.
    ''' </summary>
    Friend WithEvents TxtStartNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents txtPostFix As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtPrefix As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnVerify As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblFxDed As System.Windows.Forms.Label
    Friend WithEvents CmbFxDed As System.Windows.Forms.ComboBox
    Friend WithEvents btnPartyAddress As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnPartyAdrBack As System.Windows.Forms.Button
    ''' <summary>
    ''' PnlParty is typed as MyPnlDGrdLst rather than Panel. Swapping it for a plain Panel breaks
    ''' any code that uses members of that type.
    ''' </summary>
    Friend WithEvents PnlParty As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents btnAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnfilter As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents cmbPcat As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Column fields let code address a cell by column, as in row.Cells(DgPName.Index). Index
    ''' follows the column's place in the Columns collection, not its on-screen DisplayIndex, so it
    ''' does not change when a user drags columns into a new order.
    ''' </summary>
    Friend WithEvents DgParty As System.Windows.Forms.DataGridView
    Friend WithEvents BtnPartyBack As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' TxtMSearch is a plain TextBox, not a MyTextbox. Its TextChanged event fires on every
    ''' keystroke and also on each assignment to Text from code.
    ''' </summary>
    Friend WithEvents TxtMSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents BtnPNew As System.Windows.Forms.Button
    Friend WithEvents BtnPMod As System.Windows.Forms.Button
    Friend WithEvents BtnPartyHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtParty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents BtnAParty As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtAParty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' Text-column cells hold Object values. A bound cell can hold DBNull.Value, which makes CInt
    ''' or CDbl throw InvalidCastException, while a cell holding Nothing converts to 0.
    ''' </summary>
    Friend WithEvents DgPName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPTypeStr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPGSTNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPCLBAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPArea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPCity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPSrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnrefBal As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' Each btnU button raises its own Click event. Two buttons share one handler only when a
    ''' Handles clause lists both of them.
    ''' </summary>
    Friend WithEvents btnUGST As System.Windows.Forms.Button
    Friend WithEvents btnUAGst As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents btnUGST21 As System.Windows.Forms.Button
    Friend WithEvents btnUAcc201 As System.Windows.Forms.Button
    Friend WithEvents btnUGST20 As System.Windows.Forms.Button
    Friend WithEvents btnUAcc20 As System.Windows.Forms.Button
    Friend WithEvents chkGCLR As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' DgRCFLAG is the only check-box column among these. Its cells hold check values rather than
    ''' text, and a cell never set holds Nothing, so allow for that before converting to Boolean.
    ''' </summary>
    Friend WithEvents DgRCFLAG As System.Windows.Forms.DataGridViewCheckBoxColumn
    ''' <summary>
    ''' Looking up Cells with a string matches the column's Name property, not the field name, and
    ''' the two can differ.
    ''' </summary>
    Friend WithEvents DgNeedtoCheck As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colOffClr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colVAlClr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colGSTClr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNotUpdt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgBillNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDate As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' DDgDate and DgDate are separate columns, as are DDgRCDATE and DgRCDATE; reading one never
    ''' returns the other's value.
    ''' </summary>
    Friend WithEvents DDgDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCHQNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYNM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPAMOUNT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgAMOUNT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgREMARK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSLIPNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgRCDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgINVCLR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DDgRCDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYPTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSRNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgTYPE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgEXECNM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgTRTYPE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgFLG As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLINK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgBANK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgOBANK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgOCITY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgETYPE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgADATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPAYRemark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgTaxType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgBillVerify As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgIPENDAMT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnUGST21clr As System.Windows.Forms.Button
    Friend WithEvents btnUAcc21Clr As System.Windows.Forms.Button
    Friend WithEvents btnUAcc21 As System.Windows.Forms.Button
    Friend WithEvents btnUGST2122 As System.Windows.Forms.Button
    Friend WithEvents pnlActButn As System.Windows.Forms.Panel
    Friend WithEvents btnUAcc22 As System.Windows.Forms.Button
    Friend WithEvents btnUGST22 As System.Windows.Forms.Button
    Friend WithEvents btnUG22clr As System.Windows.Forms.Button
    Friend WithEvents btnUA22Clr As System.Windows.Forms.Button
    Friend WithEvents btnActPnl As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnUG23clr As System.Windows.Forms.Button
    Friend WithEvents btnUA23Clr As System.Windows.Forms.Button
    Friend WithEvents btnUAcc23 As System.Windows.Forms.Button
    Friend WithEvents btnUGST23 As System.Windows.Forms.Button
    Friend WithEvents btnUG24clr As System.Windows.Forms.Button
    Friend WithEvents btnUA24Clr As System.Windows.Forms.Button
    Friend WithEvents btnUAcc24 As System.Windows.Forms.Button
    Friend WithEvents btnUGST24 As System.Windows.Forms.Button

    ''' <summary>
    ''' Public fields, so any code holding this form can set CloseMe and QuickEntry directly. Both
    ''' start False.
    ''' </summary>
    Public CloseMe As Boolean, QuickEntry As Boolean
    ''' <summary>
    ''' MDICondstr is Public and, unlike the other String fields, starts as an empty string. Trim,
    ''' Length and concatenation therefore work on it before any assignment.
    ''' </summary>
    Public MDICondstr As String = ""
    ''' <summary>
    ''' These Integer ids start at 0 and keep their value until reassigned. 0 alone cannot tell an
    ''' unset id from a stored one.
    ''' </summary>
    Private LastPartyID As Integer
    ''' <summary>
    ''' String fields start as Nothing. Calling a member such as Trim or Length on one before it is
    ''' assigned throws NullReferenceException.
    ''' </summary>
    Private cmdstr As String
    ''' <summary>
    ''' These Integers hold values from -2,147,483,648 to 2,147,483,647. Converting a larger number
    ''' with CInt throws OverflowException instead of wrapping.
    ''' </summary>
    Private CBookID As Integer
    Private PartyID As Integer
    Private PType As Integer
    Private CashID As Integer
    Private rowid As Integer
    Private colid As Integer
    ''' <summary>
    ''' ModifyFlag, RKeyFlag and IntertFlag each keep the last value assigned. A flag set during one
    ''' action stays set for the next one unless code clears it.
    ''' </summary>
    Private ModifyFlag As Boolean
    Private RKeyFlag As Boolean
    ''' <summary>
    ''' Color is a structure, so this is Color.Empty until assigned. Restoring a control's colour
    ''' from it before it is saved sets Color.Empty, not the original colour.
    ''' </summary>
    Private OrgBackColor As Color
    Private xBillId As Integer
    Private xBillNo As String
    Private xNotUpdt As String
    Private IntertFlag As Boolean
    ''' <summary>
    ''' OptionFlag is Public, so it can be set from outside the form. It starts at 0.
    ''' </summary>
    Public OptionFlag As Integer
    ''' <summary>
    ''' IsFillGrid and IsFillFlag are separate fields, and setting one leaves the other unchanged.
    ''' Both start False.
    ''' </summary>
    Private IsFillGrid As Boolean
    ''' <summary>
    ''' Joining these Strings with &amp; treats Nothing as an empty string, so concatenation
    ''' succeeds even before they are assigned, unlike calling a member on them.
    ''' </summary>
    Private QPartyStr As String
    Private PeriodStr As String
    Private ExTypeStr As String
    Private FBTypeStr As String
    Private PartyTypeStr As String
    Private CLRPeriodStr As String
    Private ClrYNStr As String
    ''' <summary>
    ''' LastDate is a String, not a Date. Comparing two values orders them character by character,
    ''' not by calendar date.
    ''' </summary>
    Private LastDate As String
    ''' <summary>
    ''' closeconC is separate from the Public CloseMe, and assigning one leaves the other unchanged.
    ''' </summary>
    Private closeconC As Boolean
    ''' <summary>
    ''' xGridRowCnt is a stored number, so adding or removing grid rows does not change it. It holds
    ''' only what was last assigned.
    ''' </summary>
    Private xGridRowCnt As Integer
    Private IsFillFlag As Boolean
    Private xCurrDGRunID As Integer
    'GoodsID
    Private GoodsID1 As Integer, GoodsID2 As Integer, GoodsID3 As Integer, GoodsID4 As Integer
    ''' <summary>
    ''' GoodsID1 to GoodsID7 are seven separate Integers declared over two lines. Clearing them all
    ''' takes one assignment per field.
    ''' </summary>
    Private GoodsID5 As Integer, GoodsID6 As Integer, GoodsID7 As Integer
    Private xCatStr As String
    ''' <summary>
    ''' StructCopyC and StructCopyY are declared without New, so these declarations create no
    ''' instance. Each holds its type's default value until assigned.
    ''' </summary>
    Private StructCopyC As Tool.MyDatabase
    Private StructCopyY As Tool.MyDatabase

    ''' <summary>
    ''' PName, ASrNo, GSrNo and PTypeStr are plain Strings, separate from the txtACCSrNo and
    ''' txtGSTSrNo labels. Assigning one of these fields does not change any label's Text.
    ''' </summary>
    Private PName As String
    Private ASrNo As String
    Private GSrNo As String
    Private PTypeStr As String
    ''' <summary>
    ''' HlpOpenFlag keeps its value until code assigns it, whether or not any control is visible.
    ''' </summary>
    Private HlpOpenFlag As Boolean
End Class
End Namespace
