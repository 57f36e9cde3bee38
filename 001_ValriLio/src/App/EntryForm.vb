' Declares, as Friend WithEvents fields, the controls of a Windows Forms form whose class carries
' the DesignerGenerated attribute, plus a few public and private fields that hold form state.
' Because each control field uses WithEvents, any method in the class can bind to that control's
' events with a Handles clause, and assigning a new instance to the field moves those bindings to
' the new control. Option Explicit On requires every variable to be declared before use, so a
' misspelt field name is a compile error rather than a new variable.
Option Explicit On


Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Drawing.Printing
Imports mySWTOOL.melraRel
Namespace App
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EntryForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend scope lets any code in the same assembly reach these controls directly, not only the
    ''' form itself, so renaming one breaks every Handles clause and outside reference that names
    ''' it.
    ''' </summary>
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    ''' <summary>
    ''' PnlGrid and PnlPaySlip come from the MySwTool.imsTools library rather than being standard
    ''' Windows Forms panels, so their members and events are whatever that library defines.
    ''' </summary>
    Friend WithEvents PnlGrid As MySwTool.imsTools.PanelGridList
    Friend WithEvents BtnPrnt As System.Windows.Forms.Button
    Friend WithEvents BtnQry As System.Windows.Forms.Button

    ''' <summary>
    ''' DGrdLst is a plain DataGridView; the DataGridViewTextBoxColumn fields declared near the end
    ''' of the list give typed references to grid columns, so code can reach a column without
    ''' looking it up by name.
    ''' </summary>
    Friend WithEvents TxtSearch As System.Windows.Forms.TextBox
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnMod As System.Windows.Forms.Button
    Friend WithEvents BtnRem As System.Windows.Forms.Button
    Friend WithEvents BtnMBack As System.Windows.Forms.Button

    Friend WithEvents PnlPaySlip As MySwTool.imsTools.MyPnlEntry
    Friend WithEvents LblBANK As System.Windows.Forms.Label
    Friend WithEvents LblDATE As System.Windows.Forms.Label
    Friend WithEvents LblCHQNO As System.Windows.Forms.Label
    ''' <summary>
    ''' VB resolves names without regard to case, so MySWTool here and MySwTool elsewhere in this
    ''' list name the same namespace; the mixed spelling does not change which type is used.
    ''' </summary>
    Friend WithEvents TxtCHQNO As MySWTool.imsTools.myTextbox1.MyTextbox
    Friend WithEvents LblPARTY As System.Windows.Forms.Label
    Friend WithEvents LblAMOUNT As System.Windows.Forms.Label
    Friend WithEvents TxtAMOUNT As MySWTool.imsTools.myTextbox1.MyTextbox
    Friend WithEvents LblREMARK As System.Windows.Forms.Label
    Friend WithEvents TxtREMARK As MySWTool.imsTools.myTextbox1.MyTextbox
    Friend WithEvents LblSLIPNO As System.Windows.Forms.Label
    Friend WithEvents TxtSLIPNO As MySWTool.imsTools.myTextbox1.MyTextbox
    Friend WithEvents LblOBANK As System.Windows.Forms.Label
    Friend WithEvents LblOCITY As System.Windows.Forms.Label
    ''' <summary>
    ''' DtDate, DtADate and the other MyDate fields are custom date controls from imsTools.Mydate1;
    ''' later declarations write the same path in shorter forms such as Mydate1.MyDate and
    ''' MyDate1.MyDate.
    ''' </summary>
    Friend WithEvents DtDate As MySWTool.imsTools.Mydate1.MyDate
    Friend WithEvents LblAccName As System.Windows.Forms.Label
    Friend WithEvents DtADate As MySWTool.imsTools.Mydate1.MyDate
    Friend WithEvents LblRecOn As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LblRupees As System.Windows.Forms.Label
    ''' <summary>
    ''' Buttons on this form mix StylishButton from MySwTool.imsTools.MyButton with standard
    ''' Buttons, so a handler that casts its sender to one of these types fails when it is wired to
    ''' a control of the other.
    ''' </summary>
    Friend WithEvents Btnsave As MySwTool.imsTools.MyButton.StylishButton
    Friend WithEvents BtnBack As MySwTool.imsTools.MyButton.StylishButton
    Friend WithEvents PnlButtons As System.Windows.Forms.Panel
    Friend WithEvents BtnProceed As System.Windows.Forms.Button
    Friend WithEvents btn_exit As MySwTool.imsTools.MyButton.StylishButton
    Friend WithEvents BtnClearance As MySwTool.imsTools.MyButton.StylishButton
    Friend WithEvents DtClrDate As MySwTool.imsTools.Mydate1.MyDate
    Friend WithEvents LblClrDate As System.Windows.Forms.Label
    ''' <summary>
    ''' CboChqType and CboChqType1 are separate ComboBox instances, so a choice made in one appears
    ''' in the other only if code copies it across.
    ''' </summary>
    Friend WithEvents CboChqType As System.Windows.Forms.ComboBox
    Friend WithEvents LblChqType As System.Windows.Forms.Label
    Friend WithEvents PnlSlpPrint As System.Windows.Forms.Panel
    Friend WithEvents BtnSlpPrint As MySwTool.imsTools.MyButton.StylishButton
    Friend WithEvents BtnSlpBack As MySwTool.imsTools.MyButton.StylishButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DtPDate As MySwTool.imsTools.Mydate1.MyDate
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtPSlipNo As MySwTool.imsTools.myTextbox1.MyTextbox
    Friend WithEvents CboChqType1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' OpenFileDialog1 is a component rather than a visible control, yet it is still held as a
    ''' WithEvents field like the rest, so its FileOk event can be handled with a Handles clause.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents pnlPayType As System.Windows.Forms.Panel
    Friend WithEvents txtDSCQty As MySwTool.imsTools.myTextbox1.MyTextbox
    Friend WithEvents txtLANCount As MySwTool.imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmbServiceType As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbPayRcvdBy As System.Windows.Forms.ComboBox
    Friend WithEvents chkDSC As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' These check boxes come in groups that share a prefix (Schk, lchk or Lchk, ichk or iChk, chk
    ''' or Chk); each is an independent CheckBox, so any rule that ties one group to another has to
    ''' be kept by the code that handles their events.
    ''' </summary>
    Friend WithEvents SchkeInvest As System.Windows.Forms.CheckBox
    Friend WithEvents SchkEasyVAT As System.Windows.Forms.CheckBox
    Friend WithEvents SchkEasyOffice As System.Windows.Forms.CheckBox
    Friend WithEvents lchkeInvest As System.Windows.Forms.CheckBox
    Friend WithEvents lchkEasyVAT As System.Windows.Forms.CheckBox
    Friend WithEvents LchkEasyOffice As System.Windows.Forms.CheckBox
    Friend WithEvents ichkeXbrl As System.Windows.Forms.CheckBox
    Friend WithEvents iChkECma As System.Windows.Forms.CheckBox
    Friend WithEvents iChkEROC As System.Windows.Forms.CheckBox
    Friend WithEvents iChkeInv As System.Windows.Forms.CheckBox
    Friend WithEvents iChkSTax As System.Windows.Forms.CheckBox
    Friend WithEvents iChkEWealth As System.Windows.Forms.CheckBox
    Friend WithEvents iChkEAudit As System.Windows.Forms.CheckBox
    Friend WithEvents iChkETds As System.Windows.Forms.CheckBox
    Friend WithEvents iChkEVat As System.Windows.Forms.CheckBox
    Friend WithEvents iChkETax As System.Windows.Forms.CheckBox
    Friend WithEvents chkeXbrl As System.Windows.Forms.CheckBox
    Friend WithEvents btnPayBack As System.Windows.Forms.Button
    Friend WithEvents ChkOther As System.Windows.Forms.CheckBox
    Friend WithEvents ChkUpdt As System.Windows.Forms.CheckBox
    Friend WithEvents ChkInst As System.Windows.Forms.CheckBox
    Friend WithEvents ChkServ As System.Windows.Forms.CheckBox
    Friend WithEvents ChkLan As System.Windows.Forms.CheckBox
    Friend WithEvents ChkECma As System.Windows.Forms.CheckBox
    Friend WithEvents ChkEROC As System.Windows.Forms.CheckBox
    Friend WithEvents ChkeInv As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' CboBank is a MyHelpBox from MySwTool.imsTools.MyHelpTextBox, not a ComboBox, despite its
    ''' prefix, so ComboBox members such as Items or SelectedIndex are available on it only if that
    ''' type supplies them.
    ''' </summary>
    Friend WithEvents CboBank As MySwTool.imsTools.MyHelpTextBox.MyHelpBox
    Friend WithEvents LblNewMod As System.Windows.Forms.Label
    Friend WithEvents cboOcity As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' TxtOBANK is a ComboBox despite its Txt prefix, as are TxtADD1 and TxtAREA further down, so
    ''' code must use ComboBox members such as Text, Items and SelectedIndex on them.
    ''' </summary>
    Friend WithEvents TxtOBANK As System.Windows.Forms.ComboBox
    Friend WithEvents BtnPrintRec As System.Windows.Forms.Button
    ''' <summary>
    ''' From here the declarations use shortened type names such as myTextbox1.MyTextbox, Panel,
    ''' RadioButton and Label, which resolve through namespace imports instead of being written out
    ''' in full.
    ''' </summary>
    Friend WithEvents txtEOSrNo As myTextbox1.MyTextbox
    Friend WithEvents Panel1 As Panel
    ''' <summary>
    ''' If rdEOFull, rdEOPopular and rdEOLight share one parent container, Windows Forms lets only
    ''' one of them be checked at a time, and checking one clears the others automatically.
    ''' </summary>
    Friend WithEvents rdEOFull As RadioButton
    Friend WithEvents rdEOPopular As RadioButton
    Friend WithEvents rdEOLight As RadioButton
    Friend WithEvents Label21 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents txtEVATSrno As myTextbox1.MyTextbox
    Friend WithEvents Panel2 As Panel
    ''' <summary>
    ''' The rdEVat radio buttons form a second such set; rdEVatUlight, declared further down, joins
    ''' that mutual exclusion only if it sits in the same container.
    ''' </summary>
    Friend WithEvents rdEVatFull As RadioButton
    Friend WithEvents rdEVatPopular As RadioButton
    Friend WithEvents rdEVatLight As RadioButton
    Friend WithEvents Label23 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents lblOldUpdate As Label
    Friend WithEvents txtLANCountVAT As myTextbox1.MyTextbox
    Friend WithEvents Label25 As Label
    Friend WithEvents cboCurrYear As ComboBox
    Friend WithEvents chkNeedtoCheck As CheckBox
    Friend WithEvents btnGenInvoice As Button
    Friend WithEvents pnlInvoice As Panel
    Friend WithEvents Label33 As Label
    Friend WithEvents txtTotTax As myTextbox1.MyTextbox
    Friend WithEvents Label32 As Label
    Friend WithEvents txtGLess As myTextbox1.MyTextbox
    Friend WithEvents Label31 As Label
    Friend WithEvents txtAfterDisc As myTextbox1.MyTextbox
    Friend WithEvents Button1 As Button
    ''' <summary>
    ''' The invoice fields form seven numbered rows: rows 1 to 6 each have txtGCat, TxtGoodsNm,
    ''' txtAmt, txtTaxAmt and txtTotAmt fields, while row 7 has those plus txtQty7 and txtRate7, so
    ''' code that treats the rows alike must allow for the extra fields on row 7.
    ''' </summary>
    Friend WithEvents txtTaxAmt6 As myTextbox1.MyTextbox
    Friend WithEvents TxtGoodsNm6 As MyHelpTextBox.MyHelpBox
    Friend WithEvents txtAmt6 As myTextbox1.MyTextbox
    Friend WithEvents txtTotAmt6 As myTextbox1.MyTextbox
    Friend WithEvents Label30 As Label
    Friend WithEvents txtGAdd As myTextbox1.MyTextbox
    Friend WithEvents btnExitInvoice As MySwTool.imsTools.MyButton.StylishButton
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
    ''' <summary>
    ''' txtGross, txtDiscount, txtRndOff and txtNet are separate text boxes with no binding declared
    ''' between them, so the figure in txtNet is only as current as the code that last wrote it.
    ''' </summary>
    Friend WithEvents txtNet As myTextbox1.MyTextbox
    Friend WithEvents txtRndOff As myTextbox1.MyTextbox
    Friend WithEvents txtDiscount As myTextbox1.MyTextbox
    Friend WithEvents txtGross As myTextbox1.MyTextbox
    Friend WithEvents txtTaxAmt5 As myTextbox1.MyTextbox
    Friend WithEvents TxtGoodsNm5 As MyHelpTextBox.MyHelpBox
    Friend WithEvents txtAmt5 As myTextbox1.MyTextbox
    Friend WithEvents txtTotAmt5 As myTextbox1.MyTextbox
    Friend WithEvents txtTaxAmt4 As myTextbox1.MyTextbox
    Friend WithEvents TxtGoodsNm4 As MyHelpTextBox.MyHelpBox
    Friend WithEvents txtAmt4 As myTextbox1.MyTextbox
    Friend WithEvents txtTotAmt4 As myTextbox1.MyTextbox
    Friend WithEvents txtTaxAmt3 As myTextbox1.MyTextbox
    Friend WithEvents TxtGoodsNm3 As MyHelpTextBox.MyHelpBox
    Friend WithEvents txtAmt3 As myTextbox1.MyTextbox
    Friend WithEvents txtTotAmt3 As myTextbox1.MyTextbox
    Friend WithEvents txtTaxAmt2 As myTextbox1.MyTextbox
    Friend WithEvents TxtGoodsNm2 As MyHelpTextBox.MyHelpBox
    Friend WithEvents txtAmt2 As myTextbox1.MyTextbox
    Friend WithEvents txtTotAmt2 As myTextbox1.MyTextbox
    Friend WithEvents txtTaxAmt1 As myTextbox1.MyTextbox
    Friend WithEvents TxtGoodsNm1 As MyHelpTextBox.MyHelpBox
    Friend WithEvents txtAmt1 As myTextbox1.MyTextbox
    Friend WithEvents txtTotAmt1 As myTextbox1.MyTextbox
    ''' <summary>
    ''' The declaration order of these tax fields has no effect on where they appear or on tab
    ''' order; those come from each control's Location and TabIndex properties.
    ''' </summary>
    Friend WithEvents txtAVat As myTextbox1.MyTextbox
    Friend WithEvents txtVat As myTextbox1.MyTextbox
    Friend WithEvents txtSShe As myTextbox1.MyTextbox
    Friend WithEvents txtSCess As myTextbox1.MyTextbox
    Friend WithEvents txtStax As myTextbox1.MyTextbox
    Friend WithEvents Label38 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents txtGCat6 As myTextbox1.MyTextbox
    Friend WithEvents txtGCat5 As myTextbox1.MyTextbox
    Friend WithEvents txtGCat4 As myTextbox1.MyTextbox
    Friend WithEvents txtGCat3 As myTextbox1.MyTextbox
    Friend WithEvents txtGCat2 As myTextbox1.MyTextbox
    Friend WithEvents txtGCat1 As myTextbox1.MyTextbox
    Friend WithEvents rdEVatUlight As RadioButton
    Friend WithEvents cboRndType As ComboBox
    Friend WithEvents chkBillVerify As CheckBox
    ''' <summary>
    ''' InvoiceDate lacks the Dt prefix used by the other date fields but has the same kind of
    ''' control, a Mydate1.MyDate.
    ''' </summary>
    Friend WithEvents InvoiceDate As Mydate1.MyDate
    Friend WithEvents Label39 As Label
    Friend WithEvents PnlAddDet As Panel
    Friend WithEvents Label40 As Label
    Friend WithEvents BtnUpdtAdd As MyButton.StylishButton
    Friend WithEvents Label41 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents TxtADD1 As ComboBox
    Friend WithEvents TxtAREA As ComboBox
    Friend WithEvents cbocity As ComboBox
    Friend WithEvents LblPIN As Label
    Friend WithEvents TxtPIN As myTextbox1.MyTextbox
    Friend WithEvents LblADD1 As Label
    Friend WithEvents txtbuildno As myTextbox1.MyTextbox
    Friend WithEvents TxtADD2 As myTextbox1.MyTextbox
    Friend WithEvents LblAREA As Label
    Friend WithEvents LblCITY As Label
    Friend WithEvents LblTELEX As Label
    Friend WithEvents TxtTELEX As myTextbox1.MyTextbox
    Friend WithEvents LblPAGER As Label
    Friend WithEvents TxtPAGER As myTextbox1.MyTextbox
    Friend WithEvents LblEMAIL As Label
    Friend WithEvents TxtEMAIL As myTextbox1.MyTextbox
    Friend WithEvents txtESrNo As myTextbox1.MyTextbox
    Friend WithEvents Label43 As Label
    Friend WithEvents txtxVSrNo As myTextbox1.MyTextbox
    Friend WithEvents Label44 As Label
    Friend WithEvents LblPHONE As Label
    Friend WithEvents TxtPHONE As myTextbox1.MyTextbox
    Friend WithEvents Label45 As Label
    Friend WithEvents CboExec As ComboBox
    Friend WithEvents ChkAll As CheckBox
    Friend WithEvents lblSelectRec As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents lblRemarkOutside As Label
    Friend WithEvents Label47 As Label
    ''' <summary>
    ''' txtDSCQtyx is a different control from txtDSCQty declared earlier; the names differ only by
    ''' the trailing x, so mixing them up still compiles and reads the wrong box.
    ''' </summary>
    Friend WithEvents txtDSCQtyx As myTextbox1.MyTextbox
    Friend WithEvents btnDscRcpt As Button
    Friend WithEvents lblEOName As Label
    Friend WithEvents lblEVName As Label
    Friend WithEvents txtGCat7 As myTextbox1.MyTextbox
    Friend WithEvents Button7 As Button
    Friend WithEvents TxtGoodsNm7 As MyHelpTextBox.MyHelpBox
    Friend WithEvents txtAmt7 As myTextbox1.MyTextbox
    Friend WithEvents txtQty7 As myTextbox1.MyTextbox
    Friend WithEvents txtRate7 As myTextbox1.MyTextbox
    Friend WithEvents Label48 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents txtTaxAmt7 As myTextbox1.MyTextbox
    Friend WithEvents txtTotAmt7 As myTextbox1.MyTextbox
    Friend WithEvents PnlCDet As Panel
    Friend WithEvents BtnMap As Button
    Friend WithEvents Label51 As Label
    Friend WithEvents TxtChAmt As myTextbox1.MyTextbox
    Friend WithEvents DtChDate As MyDate1.MyDate
    Friend WithEvents Label52 As Label
    Friend WithEvents BtnChlBack As Button
    Friend WithEvents Label53 As Label
    Friend WithEvents ChkChlEnt As CheckBox
    Friend WithEvents Label54 As Label
    Friend WithEvents TxtBsrCd As myTextbox1.MyTextbox
    Friend WithEvents TxtChNo As myTextbox1.MyTextbox
    Friend WithEvents BtnTDet As MyButton.StylishButton
    Friend WithEvents BtnChalDet As MyButton.StylishButton
    Friend WithEvents PnlTDet As Panel
    Friend WithEvents BtnTBack As Button
    Friend WithEvents PnlSType As Panel
    ''' <summary>
    ''' RdNo, RdSal and RdOth are listed with PnlSType; if they share that container, exactly one
    ''' can be checked at a time.
    ''' </summary>
    Friend WithEvents RdNo As RadioButton
    Friend WithEvents RdSal As RadioButton
    Friend WithEvents RdOth As RadioButton
    Friend WithEvents Label55 As Label
    Friend WithEvents PnlSDet As Panel
    Friend WithEvents Label56 As Label
    ''' <summary>
    ''' The fields from TxtSAdd1A onward pair MyHelpBox controls whose names end in A with MyTextbox
    ''' controls of the same stem, for example TxtSAdd1A with TxtSAdd1 and TxtSTDSA with TxtSTds;
    ''' the two halves of a pair are separate controls and share no value unless code copies it.
    ''' </summary>
    Friend WithEvents TxtSAdd1A As MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtSAdd2A As MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtSAdd1 As myTextbox1.MyTextbox
    Friend WithEvents Label57 As Label
    Friend WithEvents TxtSAdd2 As myTextbox1.MyTextbox
    Friend WithEvents Label58 As Label
    Friend WithEvents Label59 As Label
    Friend WithEvents TxtSTDSA As MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtSOthA As MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtSNet As myTextbox1.MyTextbox
    Friend WithEvents TxtSPTA As MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtSPFA As MyHelpTextBox.MyHelpBox
    Friend WithEvents Label60 As Label
    Friend WithEvents TxtSTds As myTextbox1.MyTextbox
    Friend WithEvents TxtSTAmt As myTextbox1.MyTextbox
    Friend WithEvents Label61 As Label
    Friend WithEvents Label62 As Label
    Friend WithEvents TxtSOth As myTextbox1.MyTextbox
    Friend WithEvents Label63 As Label
    Friend WithEvents Label64 As Label
    Friend WithEvents TxtSpf As myTextbox1.MyTextbox
    Friend WithEvents TxtSpt As myTextbox1.MyTextbox
    Friend WithEvents Label65 As Label
    Friend WithEvents PnlODet As Panel
    Friend WithEvents Label66 As Label
    ''' <summary>
    ''' CboSect and CboSSect, declared further down, are separate ComboBox instances with
    ''' near-identical names, so each must be read and filled on its own.
    ''' </summary>
    Friend WithEvents CboSect As ComboBox
    Friend WithEvents Label67 As Label
    Friend WithEvents TxtOTdsA As MyHelpTextBox.MyHelpBox
    Friend WithEvents Label68 As Label
    Friend WithEvents Label69 As Label
    Friend WithEvents TxtOTAmt As myTextbox1.MyTextbox
    Friend WithEvents TxtOTds As myTextbox1.MyTextbox
    Friend WithEvents TxtONet As myTextbox1.MyTextbox
    Friend WithEvents pnlDSCQ As Panel
    Friend WithEvents CboSSect As ComboBox
    Friend WithEvents chkIsTDS As CheckBox
    Friend WithEvents BtnBClr As MyButton.StylishButton
    Friend WithEvents TxtTdsRate As myTextbox1.MyTextbox
    Friend WithEvents Label70 As Label
    Friend WithEvents BtnAdvance As MyButton.StylishButton
    Friend WithEvents ChkAdvance As CheckBox
    Friend WithEvents btnOldInvClear As MyButton.StylishButton
    Friend WithEvents BtnAddParty As MyButton.StylishButton
    Friend WithEvents pnlBRemark As Panel
    Friend WithEvents btnrmarkback As Button
    Friend WithEvents txtBillRemark As TextBox
    Friend WithEvents btnBillRemark As Button
    Friend WithEvents Label71 As Label
    Friend WithEvents CboState As ComboBox
    Friend WithEvents btnEditParty As MyButton.StylishButton
    ''' <summary>
    ''' txtGSrno and txtASrno are distinct from txtxGSrNo and txtxASrNo below; as with txtxVSrNo,
    ''' only the extra x separates the names, so a typo still compiles and touches the wrong box.
    ''' </summary>
    Friend WithEvents txtGSrno As myTextbox1.MyTextbox
    Friend WithEvents txtASrno As myTextbox1.MyTextbox
    Friend WithEvents lblGSrNo As Label
    Friend WithEvents lblASrNo As Label
    Friend WithEvents txtxGSrNo As myTextbox1.MyTextbox
    Friend WithEvents txtxASrNo As myTextbox1.MyTextbox
    Friend WithEvents lblGST As Label
    Friend WithEvents lblACC As Label
    Friend WithEvents Label72 As Label
    Friend WithEvents TxtOAddVal As myTextbox1.MyTextbox
    Friend WithEvents Label73 As Label
    Friend WithEvents CboCleared As ComboBox
    Friend WithEvents RdASelParty As RadioButton
    Friend WithEvents RdAAllParty As RadioButton
    Friend WithEvents CboMonth As ComboBox
    Friend WithEvents cmbCMonth As ComboBox
    Friend WithEvents Label75 As Label
    Friend WithEvents btnGSTInvClrInside As MyButton.StylishButton
    Friend WithEvents btnAgencyVoucherClearance As MyButton.StylishButton
    Friend WithEvents btnCancel As Button
    Friend WithEvents lblInterIntra As Label
    Friend WithEvents CboBTYPE As ComboBox
    Friend WithEvents LblExType As Label
    Friend WithEvents CboEXType As ComboBox
    Friend WithEvents btnRemark As Button
    Friend WithEvents btnULedger As Button
    Friend WithEvents btnULoad As Button
    Friend WithEvents btnULED As Button
    Friend WithEvents btnUL As Button
    ''' <summary>
    ''' txtACCSrNo and txtGSTSrNo are Labels despite their txt prefix, so they expose Text but none
    ''' of the text-box editing members such as ReadOnly or SelectionStart.
    ''' </summary>
    Friend WithEvents txtACCSrNo As Label
    Friend WithEvents txtGSTSrNo As Label
    Friend WithEvents lblUpdateGrid As Label
    Friend WithEvents btnULed1 As Button
    Friend WithEvents btnUL1 As Button
    Friend WithEvents pnlClearance As Panel
    Friend WithEvents btnAutoClearance As MyButton.StylishButton
    Friend WithEvents btnExpDet As MyButton.StylishButton
    Friend WithEvents chkExpDet As CheckBox
    Friend WithEvents btnPartyAdrBack As Button
    Friend WithEvents btnPartyAddress As MyButton.StylishButton
    Friend WithEvents btnAll As MyButton.StylishButton
    Friend WithEvents btnfilter As MyButton.StylishButton
    ''' <summary>
    ''' These DataGridViewTextBoxColumn fields hold direct references to individual grid columns;
    ''' renaming or removing a column field breaks every reference to it, even if the grid still has
    ''' a column with the same header.
    ''' </summary>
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
    ''' TxtGSTIN is a MaskedTextBox, so what its Text returns depends on TextMaskFormat, which
    ''' decides whether prompt and literal mask characters are included in the string.
    ''' </summary>
    Friend WithEvents TxtGSTIN As MaskedTextBox
    Friend WithEvents DtGST As Mydate1.MyDate
    Friend WithEvents Label85 As Label
    Friend WithEvents lblPGSTIN As Label
    Friend WithEvents Label88 As Label
    ''' <summary>
    ''' The btnU buttons come in sets numbered 21 to 24; the 21 set uses names such as btnUAcc21,
    ''' btnUGST2122, btnUGST21clr and btnUAcc21Clr, while later sets use the shorter btnUG and btnUA
    ''' forms for their clear buttons, so each handler has to name the exact field.
    ''' </summary>
    Friend WithEvents btnUAcc21 As Button
    Friend WithEvents btnUGST2122 As Button
    Friend WithEvents btnUGST21clr As Button
    Friend WithEvents btnUAcc21Clr As Button
    Friend WithEvents pnlActButn As Panel
    Friend WithEvents btnUAcc22 As Button
    Friend WithEvents btnUGST22 As Button
    Friend WithEvents btnActPnl As MyButton.StylishButton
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
    Friend WithEvents btnSalXLS As Button

    ''' <summary>
    ''' RecordId and ModStatus are Public, so code that creates the form can set or read them
    ''' directly; until assigned they hold 0 and False.
    ''' </summary>
    Public RecordId As Integer
    Public ModStatus As Boolean
    ''' <summary>
    ''' Class-level Dim makes _pageIndex, CurrentCode and CurrentNumber private to the form, and
    ''' each starts at 0.
    ''' </summary>
    Dim _pageIndex As Integer
    Dim CurrentCode As Integer
    Dim CurrentNumber As Integer
    ''' <summary>
    ''' System.Drawing.Color is a Structure, so until assigned this field holds Color.Empty, whose
    ''' IsEmpty is True and whose alpha is 0, which makes it fully transparent if used to paint.
    ''' </summary>
    Dim _highlightColor As System.Drawing.Color
    ''' <summary>
    ''' The seven quantity counters, named Primary through Seventh, are Integer fields that start at
    ''' 0; under VB's default checked arithmetic, incrementing one past 2,147,483,647 raises
    ''' OverflowException rather than wrapping.
    ''' </summary>
    Dim PrimaryQuantityCount As Integer
    Dim SecondaryQuantityCount As Integer
    Dim TertiaryQuantityCount As Integer
    Dim QuaternaryQuantityCount As Integer
    Dim FifthQuantityCount As Integer
    Dim SixthQuantityCount As Integer
    Dim SeventhQuantityCount As Integer
    ''' <summary>
    ''' _gstinText is Nothing until assigned, so calling an instance method such as Trim or Length
    ''' on it before then throws NullReferenceException.
    ''' </summary>
    Dim _gstinText As String

End Class
End Namespace
