' Declares the controls of a Windows Forms options form as one part of a partial class. The
' controls are panels, labels, check boxes, combo boxes and buttons, plus masked text boxes and
' text box, date, grid-panel and button controls from the mySWTOOL and myGTOOL libraries. Every
' control field is Friend WithEvents, so any part of the partial class can hook their events with
' Handles clauses, and other code in the same assembly can reach them directly. No field is given
' a value here, so each stays Nothing until a control is assigned, and touching a member before
' then throws a NullReferenceException.
Namespace App.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class OptionsForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents PnlEntry As Panel
    Friend WithEvents pnlRenew As Panel
    ''' <summary>
    ''' Checked starts as False on each of these boxes, and CheckedChanged fires only when the value
    ''' really changes. Code that sets the same state twice raises one event, not two.
    ''' </summary>
    Friend WithEvents chkEA24 As CheckBox
    Friend WithEvents chkEG24 As CheckBox
    Friend WithEvents chkC24 As CheckBox
    Friend WithEvents chkA24 As CheckBox
    Friend WithEvents chkT24 As CheckBox
    Friend WithEvents chkE24 As CheckBox
    Friend WithEvents label23 As Label
    Friend WithEvents ChkCancel As CheckBox
    Friend WithEvents label25 As Label
    ''' <summary>
    ''' Text entry fields are typed as MyTextbox from mySWTOOL.melraRel.myTextbox1, not TextBox.
    ''' Their members and events come from that library, so retyping a field to a plain TextBox
    ''' changes which property uses and Handles clauses still compile.
    ''' </summary>
    Friend WithEvents txtHoldYear As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents pnlPartyData As Panel
    Friend WithEvents label39 As Label
    Friend WithEvents txtRegKey As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtActKey As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblActKey As Label
    Friend WithEvents lblRegKey As Label
    Friend WithEvents lblEmail As Label
    Friend WithEvents txtEmail As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtTelex As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtPager As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblPager As Label
    Friend WithEvents lblTelex As Label
    Friend WithEvents label24 As Label
    Friend WithEvents txtPartyRemark As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents pnlEsp1 As Panel
    Friend WithEvents btnGetEoData As Button
    Friend WithEvents btnGetEgData As Button
    Friend WithEvents btnGetEaData As Button
    Friend WithEvents label15 As Label
    ''' <summary>
    ''' Date entry fields use MyDate from mySWTOOL.melraRel.Mydate1 rather than DateTimePicker.
    ''' Reading or setting a date depends on that type's members, not on the DateTimePicker Value
    ''' property.
    ''' </summary>
    Friend WithEvents DtCADate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents txtERemark As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' A ComboBox reports SelectedIndex -1 while nothing is selected. SelectedIndexChanged also
    ''' fires when code changes the selection, so handlers on these combo fields run while lists are
    ''' being filled or reset.
    ''' </summary>
    Friend WithEvents cboProdName As ComboBox
    Friend WithEvents label82 As Label
    Friend WithEvents txtElanCount As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label81 As Label
    Friend WithEvents Label73 As Label
    Friend WithEvents lblProdNm As Label
    Friend WithEvents LblMemberID As Label
    Friend WithEvents TxtMemberID As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblClientID As Label
    Friend WithEvents TxtClientID As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtGSrno As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtASrno As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblGSrNo As Label
    Friend WithEvents lblASrNo As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents txtVSrNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtESrNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblPartyName As Label
    Friend WithEvents pnlAddress As Panel
    ''' <summary>
    ''' MaskedTextBox accepts only characters allowed by its Mask. Whether Text includes the mask's
    ''' literal characters depends on TextMaskFormat, and MaskCompleted tells whether every required
    ''' position is filled, so a partly typed value can still have non-empty Text.
    ''' </summary>
    Friend WithEvents txtTan As MaskedTextBox
    Friend WithEvents txtArea As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtAdd1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblPANO As Label
    Friend WithEvents txtPan As MaskedTextBox
    Friend WithEvents txtPerson As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblPerson As Label
    Friend WithEvents label45 As Label
    Friend WithEvents TxtGSTIN As MaskedTextBox
    Friend WithEvents dtGst As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents CboGRegType As ComboBox
    Friend WithEvents lblGRegType As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents txtbuildno As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblCITY As Label
    Friend WithEvents LblAREA As Label
    Friend WithEvents TxtADD2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblADD1 As Label
    Friend WithEvents TxtPIN As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblPin As Label
    Friend WithEvents cbocity As ComboBox
    Friend WithEvents Label31 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents CboState As ComboBox
    Friend WithEvents Label42 As Label
    Friend WithEvents cboCountry As ComboBox
    Friend WithEvents Label35 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents PnlEODet As Panel
    Friend WithEvents TxtEARenewFrom As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label74 As Label
    Friend WithEvents TxtEGRenewFrom As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label75 As Label
    Friend WithEvents cboEaiType As ComboBox
    Friend WithEvents ChkEINV As CheckBox
    Friend WithEvents dtEaiDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents ChkECMA As CheckBox
    Friend WithEvents TxtEALanCount As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CboEGIType As ComboBox
    Friend WithEvents TxtEAIYear As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkEADT As CheckBox
    Friend WithEvents DtEGIdate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents ChkETDS As CheckBox
    Friend WithEvents TxtEGLanCount As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkETAX As CheckBox
    Friend WithEvents txtEgiYear As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label76 As Label
    Friend WithEvents Label77 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label79 As Label
    Friend WithEvents Label80 As Label
    Friend WithEvents TxtEORenewFrom As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents cboEoiType As ComboBox
    Friend WithEvents DtEOIdate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents TxtEOLanCount As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtEOIYear As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label84 As Label
    Friend WithEvents PnlPartyDetail As Panel
    Friend WithEvents LblPDea_renewfrom As Label
    Friend WithEvents Label126 As Label
    Friend WithEvents LblPDeg_renewfrom As Label
    Friend WithEvents label124 As Label
    Friend WithEvents lblPDeoCRenewFrom As Label
    Friend WithEvents lblPDeoARenewFrom As Label
    Friend WithEvents lblPDeoTRenewFrom As Label
    Friend WithEvents LblPDeo_e_renewfrom As Label
    Friend WithEvents BtnTrfEA As Button
    Friend WithEvents LblPDea_sr_number As Label
    Friend WithEvents LblPDea_act_status As Label
    Friend WithEvents Label92 As Label
    Friend WithEvents Label93 As Label
    Friend WithEvents LblPDeg_sr_number As Label
    Friend WithEvents Label83 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents LblPDeo_sr_number As Label
    Friend WithEvents LblPDeo_act_dt As Label
    Friend WithEvents LblPDeo_type As Label
    Friend WithEvents LblPDeo_c_status As Label
    Friend WithEvents LblPDeo_a_status As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents LblPDname As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label122 As Label
    Friend WithEvents LblPDea_type As Label
    Friend WithEvents Txtdealer As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' PnlDueLetter is typed as PanelGridList from mySWTOOL.melraRel, not as Panel. Code written
    ''' against the Panel fields cannot assume this field has the same members.
    ''' </summary>
    Friend WithEvents PnlDueLetter As mySWTOOL.melraRel.PanelGridList
    ''' <summary>
    ''' BtnChngRateBack and BtnChngRateM use StylishButton from mySWTOOL.melraRel.MyButton, and
    ''' BtnChangeCols below uses MyButton from myGTOOL.Tools. Each field needs its own Handles
    ''' entry, and a handler signature that fits one button type is not thereby known to fit the
    ''' other.
    ''' </summary>
    Friend WithEvents BtnChngRateBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents CboChngRate As ComboBox
    Friend WithEvents BtnChngRateM As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlEnt As Panel
    Friend WithEvents BtnChangeCols As myGTOOL.Tools.MyButton
    Friend WithEvents ChkPOpBal As CheckBox
    Friend WithEvents ChkcsMobno As CheckBox
    Friend WithEvents ChkcsName As CheckBox
    Friend WithEvents ChkcsSrno As CheckBox
    Friend WithEvents Label57 As Label
    ''' <summary>
    ''' The combo fields from CmbIDiscRt down to CmbgICode are independent controls. Nothing in
    ''' these declarations links a check box to a combo box, so any pairing between them has to be
    ''' made in event handlers.
    ''' </summary>
    Friend WithEvents CmbIDiscRt As ComboBox
    Friend WithEvents CmbItmNm As ComboBox
    Friend WithEvents CmbItmType As ComboBox
    Friend WithEvents CmbInvVal As ComboBox
    Friend WithEvents CmbIPTYpe As ComboBox
    Friend WithEvents ChkIPartyCT As CheckBox
    Friend WithEvents CmbRevChrg As ComboBox
    Friend WithEvents CmbAplRate As ComboBox
    Friend WithEvents CmbIInvDt As ComboBox
    Friend WithEvents ChkIApplRt As CheckBox
    Friend WithEvents ChkIHSN As CheckBox
    Friend WithEvents ChkIrem As CheckBox
    Friend WithEvents Label30 As Label
    Friend WithEvents ChkIAmt As CheckBox
    Friend WithEvents ChkICessRt As CheckBox
    Friend WithEvents CmbgICode As ComboBox
    Friend WithEvents ChkgOpStock As CheckBox
    Friend WithEvents chkGoodsUnit As CheckBox
    Friend WithEvents chkGoodsIcode As CheckBox
    Friend WithEvents chkGoodsGstRate As CheckBox
    Friend WithEvents chkGHsn As CheckBox
    Friend WithEvents Label36 As Label
    ''' <summary>
    ''' dateFilterPanel and its two MyDate fields, dtFrom and dtTo, are declared apart from
    ''' DtCADate, dtGst and the other date fields. Code reading a date range must use this pair, and
    ''' nothing in the declarations ties their values together.
    ''' </summary>
    Friend WithEvents dateFilterPanel As Panel
    Friend WithEvents label199 As Label
    Friend WithEvents dtTo As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dtFrom As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents label200 As Label

    ''' <summary>
    ''' In VB, a list of names followed by one As clause gives every name that type, so all seven
    ''' fields are Object. Each starts as Nothing, and value types stored in them are boxed. Using
    ''' them needs a cast or late binding. Being Private, they are reachable from every part of this
    ''' partial class but from no other class.
    ''' </summary>
    Private _extraValue1, _extraValue2, _extraValue3, _extraValue4, _extraValue5, _extraValue6, _extraValue7 As Object
End Class
End Namespace
