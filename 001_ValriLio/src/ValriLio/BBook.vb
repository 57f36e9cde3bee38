' Declares the controls of a Windows Forms form and the fields that hold its state. This is one
' part of a Partial class, and Visual Basic merges all parts into a single type, so these fields
' are visible to every member of BBook. Each control field is declared WithEvents, so a method in
' the class that names one of them in a Handles clause is bound to that control's events.
' Assigning a new object to such a field moves that binding to the new object. The trailing
' private and public fields are plain values with no initialisers, so they start at their type
' defaults.
Imports System.Data.OleDb
Imports System.Drawing.Color

Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class BBook
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these control fields reachable from any code in the same assembly, not only
    ''' from this form, so another form holding a BBook reference can read or change them directly.
    ''' </summary>
    Friend WithEvents xlblAmount As Label
    Friend WithEvents xlblChqNo As Label
    Friend WithEvents xlblDate As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents pnlRunkey As Panel
    Friend WithEvents rchkeXbrl As CheckBox
    Friend WithEvents rChkECma As CheckBox
    Friend WithEvents rChkEROC As CheckBox
    Friend WithEvents CheckBox5 As CheckBox
    Friend WithEvents rChkSTax As CheckBox
    Friend WithEvents rChkEAudit As CheckBox
    Friend WithEvents rChkETds As CheckBox
    Friend WithEvents rChkEVat As CheckBox
    Friend WithEvents rChkETax As CheckBox
    Friend WithEvents btnGenRunkey As Button
    Friend WithEvents pX As PictureBox
    Friend WithEvents pT As PictureBox
    Friend WithEvents pE As PictureBox
    Friend WithEvents pA As PictureBox
    Friend WithEvents pS As PictureBox
    Friend WithEvents pR As PictureBox
    Friend WithEvents pC As PictureBox
    Friend WithEvents pV As PictureBox
    Friend WithEvents btnGoforRun As Button
    Friend WithEvents xlblName As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents txtSrNo As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents txtvSrNo As Label
    Friend WithEvents lblPCity As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents lblPArea As Label
    Friend WithEvents Label19 As Label
    ''' <summary>
    ''' Several fields use control types from mySWTOOL.melraRel rather than System.Windows.Forms, so
    ''' a Handles clause on one of them must name an event that type actually exposes.
    ''' </summary>
    Friend WithEvents txtPayRemark As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label18 As Label
    Friend WithEvents chkVCLR As CheckBox
    Friend WithEvents chkOCLR As CheckBox
    Friend WithEvents CboBank As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents LblNewMod As Label
    ''' <summary>
    ''' For the ComboBox fields, SelectedIndex is -1 and SelectedItem is Nothing while no entry is
    ''' chosen, so code reading the selection needs to handle that case separately from reading
    ''' Text.
    ''' </summary>
    Friend WithEvents cboOcity As ComboBox
    Friend WithEvents TxtOBANK As ComboBox
    Friend WithEvents BtnPrintRec As Button
    Friend WithEvents txtEOSrNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents rdEOFull As RadioButton
    Friend WithEvents rdEOPopular As RadioButton
    Friend WithEvents rdEOLight As RadioButton
    Friend WithEvents Label21 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents txtEVATSrno As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents rdEVatFull As RadioButton
    Friend WithEvents rdEVatPopular As RadioButton
    Friend WithEvents rdEVatLight As RadioButton
    Friend WithEvents Label23 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents lblOldUpdate As Label
    Friend WithEvents txtLANCountVAT As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label25 As Label
    Friend WithEvents cboCurrYear As ComboBox
    Friend WithEvents chkNeedtoCheck As CheckBox
    Friend WithEvents btnGenInvoice As Button
    Friend WithEvents pnlInvoice As Panel
    Friend WithEvents Label33 As Label
    Friend WithEvents txtTotTax As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label32 As Label
    Friend WithEvents txtGLess As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label31 As Label
    Friend WithEvents txtAfterDisc As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Button1 As Button
    ''' <summary>
    ''' The goods rows are declared as numbered sets, TxtGoodsNm, txtAmt, txtTaxAmt and txtTotAmt
    ''' from 1 to 7, and txtGCat from 1 to 7 further down. Each number is a separate field, so a
    ''' loop over the rows has to list the seven names explicitly.
    ''' </summary>
    Friend WithEvents txtTaxAmt6 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtGoodsNm6 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents txtAmt6 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtTotAmt6 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label30 As Label
    Friend WithEvents txtGAdd As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnExitInvoice As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnSaveInvData As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents chkInvPrepare As CheckBox
    Friend WithEvents Button5 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents btnPrepareInvoice As Button
    Friend WithEvents Label29 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents txtNet As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtRndOff As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtDiscount As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtGross As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtTaxAmt5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtGoodsNm5 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents txtAmt5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtTotAmt5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtTaxAmt4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtGoodsNm4 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents txtAmt4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtTotAmt4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtTaxAmt3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtGoodsNm3 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents txtAmt3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtTotAmt3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtTaxAmt2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtGoodsNm2 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents txtAmt2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtTotAmt2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtTaxAmt1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtGoodsNm1 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents txtAmt1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtTotAmt1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtAVat As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtVat As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtSShe As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtSCess As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtStax As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label38 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label34 As Label
    ''' <summary>
    ''' txtGCat6 down to txtGCat1 are declared here, while txtGCat7 appears later beside the other
    ''' seventh-row controls.
    ''' </summary>
    Friend WithEvents txtGCat6 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtGCat5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtGCat4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtGCat3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtGCat2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtGCat1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents rdEVatUlight As RadioButton
    Friend WithEvents cboRndType As ComboBox
    Friend WithEvents chkBillVerify As CheckBox
    Friend WithEvents InvoiceDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label39 As Label
    Friend WithEvents PnlAddDet As Panel
    Friend WithEvents Label40 As Label
    Friend WithEvents BtnUpdtAdd As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label41 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents TxtADD1 As ComboBox
    Friend WithEvents TxtAREA As ComboBox
    Friend WithEvents cbocity As ComboBox
    Friend WithEvents LblPIN As Label
    Friend WithEvents TxtPIN As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblADD1 As Label
    Friend WithEvents txtbuildno As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtADD2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblAREA As Label
    Friend WithEvents LblCITY As Label
    Friend WithEvents LblTELEX As Label
    Friend WithEvents TxtTELEX As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblPAGER As Label
    Friend WithEvents TxtPAGER As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblEMAIL As Label
    Friend WithEvents TxtEMAIL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtESrNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label43 As Label
    Friend WithEvents txtxVSrNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label44 As Label
    Friend WithEvents LblPHONE As Label
    Friend WithEvents TxtPHONE As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label45 As Label
    ''' <summary>
    ''' CboExec is declared with its full System.Windows.Forms type name, while most fields rely on
    ''' the short name. Both forms resolve to the same ComboBox type.
    ''' </summary>
    Friend WithEvents CboExec As System.Windows.Forms.ComboBox
    Friend WithEvents ChkAll As CheckBox
    Friend WithEvents lblSelectRec As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents lblRemarkOutside As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents txtDSCQtyx As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnDscRcpt As Button
    Friend WithEvents lblEOName As Label
    Friend WithEvents lblEVName As Label
    Friend WithEvents txtGCat7 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Button7 As Button
    Friend WithEvents TxtGoodsNm7 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents txtAmt7 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' Only the seventh goods set declares quantity and rate boxes; the first six sets have no
    ''' txtQty or txtRate fields.
    ''' </summary>
    Friend WithEvents txtQty7 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtRate7 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label48 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents txtTaxAmt7 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtTotAmt7 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PnlCDet As System.Windows.Forms.Panel
    Friend WithEvents BtnMap As System.Windows.Forms.Button
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents TxtChAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DtChDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents BtnChlBack As System.Windows.Forms.Button
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents CboParty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label84 As Label
    Friend WithEvents BtnAParty As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtAParty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnPendingInv As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' These fields are DataGridViewColumn objects, not cells. Reading a value therefore goes
    ''' through a row's Cells collection, indexed by the column's Name or Index.
    ''' </summary>
    Friend WithEvents DgPName As DataGridViewTextBoxColumn
    Friend WithEvents DgPType As DataGridViewTextBoxColumn
    Friend WithEvents DgPTypeStr As DataGridViewTextBoxColumn
    Friend WithEvents DgPGSTNO As DataGridViewTextBoxColumn
    Friend WithEvents DgPCLBAL As DataGridViewTextBoxColumn
    Friend WithEvents DgPArea As DataGridViewTextBoxColumn
    Friend WithEvents DgPCity As DataGridViewTextBoxColumn
    Friend WithEvents DgPSrNo As DataGridViewTextBoxColumn
    Friend WithEvents btnClrRecty As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnrefBal As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnUGST As Button
    Friend WithEvents btnUAGst As Button
    Friend WithEvents BtnPrintChq As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTDSChalMsg As Label
    Friend WithEvents btnUGST20 As Button
    Friend WithEvents btnUAcc20 As Button
    Friend WithEvents btnUGST21 As Button
    Friend WithEvents btnUAcc201 As Button
    Friend WithEvents txtBanke As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents lblBanke As Label
    Friend WithEvents chkGCLR As CheckBox
    Friend WithEvents Button9 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents btnRefreshType As Button
    ''' <summary>
    ''' A ProgressBar throws ArgumentOutOfRangeException if Value is set outside Minimum to Maximum,
    ''' so any counter driving it must stay within that range.
    ''' </summary>
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' DgRCFLAG shows check boxes, unlike the text columns declared around it. Like any cell, its
    ''' Value is an Object and is Nothing until something is stored.
    ''' </summary>
    Friend WithEvents DgRCFLAG As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DgNeedtoCheck As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colOffClr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colValClr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colGSTClr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNotUpdt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgBillNo As DataGridViewTextBoxColumn
    ''' <summary>
    ''' DDgDate and DgDATE are separate column objects, as are DDgRCDATE and DgRCDATE and DDgADATE
    ''' and DgADATE below. A value written into a row through one column of a pair is not visible
    ''' through the other.
    ''' </summary>
    Friend WithEvents DDgDate As DataGridViewTextBoxColumn
    Friend WithEvents DgDATE As DataGridViewTextBoxColumn
    Friend WithEvents DgCHQNO As DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYNM As DataGridViewTextBoxColumn
    Friend WithEvents DgPAMOUNT As DataGridViewTextBoxColumn
    Friend WithEvents DgAMOUNT As DataGridViewTextBoxColumn
    Friend WithEvents DDgRCDATE As DataGridViewTextBoxColumn
    Friend WithEvents DgRCDATE As DataGridViewTextBoxColumn
    Friend WithEvents DgSLIPNO As DataGridViewTextBoxColumn
    Friend WithEvents DgInvClr As DataGridViewTextBoxColumn
    Friend WithEvents PAYMNTYPE As DataGridViewTextBoxColumn
    Friend WithEvents RECEIVEDBY As DataGridViewTextBoxColumn
    Friend WithEvents DDgADATE As DataGridViewTextBoxColumn
    Friend WithEvents DgADATE As DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYPTY As DataGridViewTextBoxColumn
    Friend WithEvents DgRcptNo1 As DataGridViewTextBoxColumn
    Friend WithEvents DgExecNm As DataGridViewTextBoxColumn
    Friend WithEvents DgCHQTYPEStr As DataGridViewTextBoxColumn
    Friend WithEvents DgOBANK As DataGridViewTextBoxColumn
    Friend WithEvents DgOCITY As DataGridViewTextBoxColumn
    Friend WithEvents DgREMARK As DataGridViewTextBoxColumn
    Friend WithEvents colPayRemark As DataGridViewTextBoxColumn
    Friend WithEvents DgSRNO As DataGridViewTextBoxColumn
    Friend WithEvents DgTYPE As DataGridViewTextBoxColumn
    Friend WithEvents DgCHQTYPE As DataGridViewTextBoxColumn
    Friend WithEvents DgIBankID As DataGridViewTextBoxColumn
    Friend WithEvents DgIBank As DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYID As DataGridViewTextBoxColumn
    Friend WithEvents DgTRTYPE As DataGridViewTextBoxColumn
    Friend WithEvents DgFLG As DataGridViewTextBoxColumn
    Friend WithEvents DgLINK As DataGridViewTextBoxColumn
    Friend WithEvents DgBANK As DataGridViewTextBoxColumn
    Friend WithEvents DgETYPE As DataGridViewTextBoxColumn
    Friend WithEvents DgBillVerify As DataGridViewTextBoxColumn
    Friend WithEvents DgGDisc As DataGridViewTextBoxColumn
    Friend WithEvents DgIPendAmt As DataGridViewTextBoxColumn
    Friend WithEvents Label86 As Label
    ''' <summary>
    ''' For a MaskedTextBox, Text may or may not include the mask's literal characters depending on
    ''' TextMaskFormat. MaskCompleted reports whether every required position has been filled, so a
    ''' partly typed entry can still return non-empty Text.
    ''' </summary>
    Friend WithEvents TxtGSTIN As MaskedTextBox
    Friend WithEvents DtGST As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label85 As Label
    Friend WithEvents lblPGSTIN As Label
    Friend WithEvents Label88 As Label
    Friend WithEvents btnUAcc21 As Button
    Friend WithEvents btnUGST2122 As Button
    Friend WithEvents btnUGST21clr As Button
    Friend WithEvents btnUAcc21Clr As Button
    Friend WithEvents pnlActButn As Panel
    Friend WithEvents btnUAcc22 As Button
    Friend WithEvents btnUGST22 As Button
    Friend WithEvents btnActPnl As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnUG22clr As Button
    Friend WithEvents btnUA22Clr As Button
    Friend WithEvents btnUAcc23 As Button
    Friend WithEvents btnUGST23 As Button
    Friend WithEvents btnUG23clr As Button
    Friend WithEvents btnUA23Clr As Button
    Friend WithEvents btnUG24clr As Button
    Friend WithEvents btnUA24Clr As Button
    Friend WithEvents btnUAcc24 As Button
    Friend WithEvents btnUGST24 As Button

    ''' <summary>
    ''' None of the fields below has an initialiser. Boolean fields start False, Int32 and Integer
    ''' fields start 0, and String fields start Nothing. In Visual Basic, Nothing compares equal to
    ''' "" with the = operator, but calling an instance method such as Trim on it throws
    ''' NullReferenceException.
    ''' </summary>
    Private InsertFlag As Boolean
    ''' <summary>
    ''' These Public fields can be read or set by any code holding a reference to the form. Their
    ''' values are whatever the caller last assigned, or the type default if nothing was assigned.
    ''' </summary>
    Public CloseMe As Boolean
    Public BankID As Int32
    Public QuickEntry As Boolean
    ''' <summary>
    ''' cmdstr is a single field, so each method that stores text in it replaces whatever an earlier
    ''' method left there.
    ''' </summary>
    Private cmdstr As String
    Private BBookID As Int32
    Private PartyID As Int32
    Private PType As Int32
    Private PTypeStr As String
    Private HlpOpenFlag As Boolean
    ''' <summary>
    ''' rowid and colid start at 0, which is also the index of the first grid row and column. A zero
    ''' value therefore cannot by itself tell "not yet set" apart from "first cell".
    ''' </summary>
    Private rowid As Int32
    Private colid As Int32
    Private ModifyFlag As Boolean
    ''' <summary>
    ''' A Color field starts as Color.Empty until assigned. Assigning Color.Empty to a control's
    ''' BackColor makes the control take its parent's background instead of a fixed color.
    ''' </summary>
    Private OrgBackColor As System.Drawing.Color
    Private RKeyFlag As Boolean
    Private xNotUpdt As String
    Private xBillId As Int32
    Private xBillNo As String
    Public OptionFlag As Int32
    Public InvoiceOptionFlag As Boolean
    Private IsFillGrid As Boolean
    Private QPartyStr As String
    Private PeriodStr As String
    Private CLRPeriodStr As String
    Private ClrYNStr As String
    Private ExTypeStr As String
    Private FBTypeStr As String
    Private PartyTypeStr As String
    ''' <summary>
    ''' Integer is the same 32-bit type as the Int32 fields around it. The two spellings are
    ''' interchangeable.
    ''' </summary>
    Private OldBLink As Integer
    Private AddCnt As Int32
    Private xGridRowCnt As Int32
    Private xCurrDGRunID As Int32
    ''' <summary>
    ''' GoodsID1 to GoodsID7 are separate fields whose numbers match the seven numbered goods
    ''' control sets. Adding or removing a row means changing a field here as well as its controls.
    ''' </summary>
    Private GoodsID1 As Int32
    Private GoodsID2 As Int32
    Private GoodsID3 As Int32
    Private GoodsID4 As Int32
    Private GoodsID5 As Int32
    Private GoodsID6 As Int32
    Private GoodsID7 As Int32
    Private xCatStr As String
    Private PHelpCat As String
    Private PName As String
    Private ASrNo As String
    Private GSrNo As String
    Private TDSChalFlag As Boolean
End Class

End Namespace
