' Declares the controls, grid columns and private state of the EntryForm2 Windows Forms form as
' one Partial part; all Partial parts in the assembly compile into one class, so code in every
' part can see these fields. Control fields are Friend, so any code in the assembly can read them
' or assign a new instance. No field has an initializer, so each starts at its type's default, 0
' for Integer and Nothing for reference types, until code assigns it. The DesignerGenerated
' attribute marks the class for the Windows Forms designer, which rewrites its own declarations
' when the form is edited there, so hand changes to them can be lost.
Namespace App
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EntryForm2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stays Nothing until assigned. Any code that adds components to it or disposes it must check
    ''' for Nothing first.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is declared WithEvents. Assigning a new instance to one moves any
    ''' Handles-clause handlers from the old control to the new one, and assigning Nothing detaches
    ''' them. A control replaced at run time therefore stays wired without AddHandler calls.
    ''' </summary>
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    ''' <summary>
    ''' pnlGrid and the other fields typed from mySWTOOL.melraRel use custom control classes, so
    ''' their properties and events come from those classes. Check their definitions before assuming
    ''' one acts like the standard control it resembles, for example that a MyTextbox raises the
    ''' same events as a TextBox.
    ''' </summary>
    Friend WithEvents pnlGrid As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents btnPrnt As System.Windows.Forms.Button
    Friend WithEvents btnQry As System.Windows.Forms.Button
    ''' <summary>
    ''' TextChanged on this TextBox fires on every keystroke and also when code assigns Text. A
    ''' Handles-clause handler therefore also runs during a programmatic reset: clearing the box
    ''' from code triggers the same handling as a user deleting the text.
    ''' </summary>
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Which DataGridView a column field below belongs to is set where the column is added to that
    ''' grid's Columns collection, not by the order of the declarations. A column object can belong
    ''' to only one grid at a time.
    ''' </summary>
    Friend WithEvents dGrdLst As System.Windows.Forms.DataGridView
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnMod As System.Windows.Forms.Button
    Friend WithEvents btnRem As System.Windows.Forms.Button
    Friend WithEvents btnMBack As System.Windows.Forms.Button
    Friend WithEvents pnlCashEntry As mySWTOOL.melraRel.MyPnlEntry
    Friend WithEvents lblBANK As System.Windows.Forms.Label
    Friend WithEvents lblDATE As System.Windows.Forms.Label
    Friend WithEvents lblCHQNO As System.Windows.Forms.Label
    Friend WithEvents txtCHQNO As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblPARTY As System.Windows.Forms.Label
    Friend WithEvents lblAMOUNT As System.Windows.Forms.Label
    Friend WithEvents txtAMOUNT As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblREMARK As System.Windows.Forms.Label
    Friend WithEvents txtREMARK As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents dtDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents lblAccName As System.Windows.Forms.Label
    Friend WithEvents btnSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents btnExit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents txtCash As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents lblNewMod As System.Windows.Forms.Label
    Friend WithEvents btnPrintRec As System.Windows.Forms.Button
    Friend WithEvents btnPayDetail As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlPayType As System.Windows.Forms.Panel
    Friend WithEvents txtEVATSrno As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtEOSrNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' RadioButtons exclude each other only within their parent container. Which of these buttons
    ''' clear one another depends on the panel each sits in, not on their names.
    ''' </summary>
    Friend WithEvents rdEVatFull As System.Windows.Forms.RadioButton
    Friend WithEvents rdEVatPopular As System.Windows.Forms.RadioButton
    Friend WithEvents rdEVatLight As System.Windows.Forms.RadioButton
    Friend WithEvents label23 As System.Windows.Forms.Label
    Friend WithEvents label22 As System.Windows.Forms.Label
    Friend WithEvents panel3 As System.Windows.Forms.Panel
    Friend WithEvents rdEOFull As System.Windows.Forms.RadioButton
    Friend WithEvents rdEOPopular As System.Windows.Forms.RadioButton
    Friend WithEvents rdEOLight As System.Windows.Forms.RadioButton
    Friend WithEvents label21 As System.Windows.Forms.Label
    Friend WithEvents txtLANCountVAT As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtPayRemark As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label18 As System.Windows.Forms.Label
    Friend WithEvents lblPCity As System.Windows.Forms.Label
    Friend WithEvents label20 As System.Windows.Forms.Label
    Friend WithEvents lblPArea As System.Windows.Forms.Label
    Friend WithEvents label19 As System.Windows.Forms.Label
    Friend WithEvents xlblName As System.Windows.Forms.Label
    Friend WithEvents label15 As System.Windows.Forms.Label
    Friend WithEvents xlblChqNo As System.Windows.Forms.Label
    Friend WithEvents xlblDate As System.Windows.Forms.Label
    Friend WithEvents label13 As System.Windows.Forms.Label
    Friend WithEvents label12 As System.Windows.Forms.Label
    Friend WithEvents label11 As System.Windows.Forms.Label
    Friend WithEvents oPaymentType As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtDSCQty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtLANCount As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' SelectedIndex is -1 and SelectedItem is Nothing while no item is chosen, and clearing the
    ''' items returns it to that state. Code that indexes a list with SelectedIndex must handle -1
    ''' first. The same holds for every ComboBox field here.
    ''' </summary>
    Friend WithEvents cmbServiceType As System.Windows.Forms.ComboBox
    Friend WithEvents label8 As System.Windows.Forms.Label
    Friend WithEvents cmbPayRcvdBy As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' CheckedChanged fires whenever Checked actually changes, whether by a click or by code.
    ''' Setting Checked while loading a record runs the same handlers a user click would, and
    ''' setting it to the value it already holds raises nothing.
    ''' </summary>
    Friend WithEvents chkDSC As System.Windows.Forms.CheckBox
    Friend WithEvents schkeInvest As System.Windows.Forms.CheckBox
    Friend WithEvents schkEasyVAT As System.Windows.Forms.CheckBox
    Friend WithEvents schkEasyOffice As System.Windows.Forms.CheckBox
    Friend WithEvents lchkeInvest As System.Windows.Forms.CheckBox
    Friend WithEvents lchkEasyVAT As System.Windows.Forms.CheckBox
    Friend WithEvents lchkEasyOffice As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Visual Basic ignores identifier case, so ichkeXbrl, iChkECma and the other iChk fields bind
    ''' the same whatever their casing. A new field cannot differ from an existing one only by case.
    ''' chkeInv and iChkeInv stay distinct because the leading i adds a character.
    ''' </summary>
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
    Friend WithEvents chkOther As System.Windows.Forms.CheckBox
    Friend WithEvents chkUpdt As System.Windows.Forms.CheckBox
    Friend WithEvents chkInst As System.Windows.Forms.CheckBox
    Friend WithEvents chkServ As System.Windows.Forms.CheckBox
    Friend WithEvents chkLan As System.Windows.Forms.CheckBox
    Friend WithEvents chkECma As System.Windows.Forms.CheckBox
    Friend WithEvents chkEROC As System.Windows.Forms.CheckBox
    Friend WithEvents chkeInv As System.Windows.Forms.CheckBox
    Friend WithEvents btnPrepareInvoice As System.Windows.Forms.Button
    Friend WithEvents txtTotAmt1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkInvPrepare As System.Windows.Forms.CheckBox
    Friend WithEvents btnGenInvoice As System.Windows.Forms.Button
    ''' <summary>
    ''' A RadioButton starts with Checked False, so until code or a click sets one of rdNoMark,
    ''' rdWithoutTax, rdWithVAT and rdWithTax, all four can read False. Code choosing among them
    ''' needs a branch for that case instead of assuming exactly one is on.
    ''' </summary>
    Friend WithEvents pnlTaxType As System.Windows.Forms.Panel
    Friend WithEvents rdNoMark As System.Windows.Forms.RadioButton
    Friend WithEvents rdWithoutTax As System.Windows.Forms.RadioButton
    Friend WithEvents rdWithVAT As System.Windows.Forms.RadioButton
    Friend WithEvents rdWithTax As System.Windows.Forms.RadioButton
    Friend WithEvents btnRefreshColor As System.Windows.Forms.Button
    Friend WithEvents cboRndType As System.Windows.Forms.ComboBox
    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents chkBillVerify As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' rdEVatUlight is declared apart from rdEVatFull, rdEVatPopular and rdEVatLight. Field order
    ''' fixes neither parent nor tab order, so it joins their exclusive group only if it is added to
    ''' the same container's Controls collection.
    ''' </summary>
    Friend WithEvents rdEVatUlight As System.Windows.Forms.RadioButton
    Friend WithEvents invoiceDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents label39 As System.Windows.Forms.Label
    Friend WithEvents pnlAddDet As System.Windows.Forms.Panel
    Friend WithEvents label40 As System.Windows.Forms.Label
    Friend WithEvents btnUpdtAdd As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents label41 As System.Windows.Forms.Label
    Friend WithEvents label42 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ComboBox despite the txt prefix. SelectedItem stays Nothing unless an item is picked. Read
    ''' Text when typed entries must be accepted.
    ''' </summary>
    Friend WithEvents txtADD1 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' A ComboBox like txtADD1, so the same rule applies: read Text for typed entries, because
    ''' SelectedItem can be Nothing.
    ''' </summary>
    Friend WithEvents txtAREA As System.Windows.Forms.ComboBox
    Friend WithEvents cboCity As System.Windows.Forms.ComboBox
    Friend WithEvents lblPIN As System.Windows.Forms.Label
    Friend WithEvents txtPIN As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblADD1 As System.Windows.Forms.Label
    Friend WithEvents txtBuildNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtADD2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblAREA As System.Windows.Forms.Label
    Friend WithEvents lblCITY As System.Windows.Forms.Label
    Friend WithEvents lblTELEX As System.Windows.Forms.Label
    Friend WithEvents txtTELEX As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblPAGER As System.Windows.Forms.Label
    Friend WithEvents txtPAGER As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblEMAIL As System.Windows.Forms.Label
    Friend WithEvents txtEMAIL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblPHONE As System.Windows.Forms.Label
    Friend WithEvents txtPHONE As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtESrNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label43 As System.Windows.Forms.Label
    Friend WithEvents txtxVSrNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label44 As System.Windows.Forms.Label
    Friend WithEvents cboExec As System.Windows.Forms.ComboBox
    Friend WithEvents label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' CheckBox controls form no group. Checking chkAll changes no other box by itself, and each
    ''' box keeps its own Checked value until code sets it. A handler that sets several boxes from
    ''' chkAll also raises each box's CheckedChanged in turn.
    ''' </summary>
    Friend WithEvents chkAll As System.Windows.Forms.CheckBox
    Friend WithEvents lblDSC As System.Windows.Forms.Label
    ''' <summary>
    ''' txtDSCQtyx and txtDSCQty are two separate fields whose names differ only by the trailing x.
    ''' Reading one where the other was meant compiles without complaint and returns a different
    ''' control's value.
    ''' </summary>
    Friend WithEvents txtDSCQtyx As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnDscRcpt As System.Windows.Forms.Button
    Friend WithEvents btnMovetoOtherComp As System.Windows.Forms.Button
    Friend WithEvents pnlMove2OCompany As System.Windows.Forms.Panel
    Friend WithEvents label5 As System.Windows.Forms.Label
    Friend WithEvents label64 As System.Windows.Forms.Label
    Friend WithEvents txtSpf As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtSpt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label65 As System.Windows.Forms.Label
    Friend WithEvents pnlODet As System.Windows.Forms.Panel
    Friend WithEvents label66 As System.Windows.Forms.Label
    ''' <summary>
    ''' cboSect and cboSSect are distinct ComboBoxes whose names are one letter apart, and each
    ''' keeps its own Items and selection.
    ''' </summary>
    Friend WithEvents cboSect As System.Windows.Forms.ComboBox
    Friend WithEvents label67 As System.Windows.Forms.Label
    Friend WithEvents txtOTdsA As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents label68 As System.Windows.Forms.Label
    Friend WithEvents label69 As System.Windows.Forms.Label
    Friend WithEvents txtOTAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtOTds As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtONet As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents pnlDSCQ As System.Windows.Forms.Panel
    Friend WithEvents chkIsTDS As System.Windows.Forms.CheckBox
    Friend WithEvents cboSSect As System.Windows.Forms.ComboBox
    Friend WithEvents btnBClr As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents label70 As System.Windows.Forms.Label
    Friend WithEvents txtTdsRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnOldInvClear As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnAddParty As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents cboState As System.Windows.Forms.ComboBox
    Friend WithEvents label71 As System.Windows.Forms.Label
    Friend WithEvents btnEditParty As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' txtxGSrNo and txtxASrNo are separate controls from txtGSrno and txtASrno, told apart only by
    ''' the extra x. Using one pair in place of the other compiles and silently reads the wrong
    ''' control.
    ''' </summary>
    Friend WithEvents txtxGSrNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtxASrNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblGST As System.Windows.Forms.Label
    Friend WithEvents lblACC As System.Windows.Forms.Label
    Friend WithEvents txtGSrno As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtASrno As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblGSrNo As System.Windows.Forms.Label
    Friend WithEvents lblASrNo As System.Windows.Forms.Label
    ''' <summary>
    ''' If rdASelParty and rdAAllParty share a parent, checking one clears the other. Neither is
    ''' Checked by default, so code reading them must handle one, the other, or neither.
    ''' </summary>
    Friend WithEvents rdASelParty As System.Windows.Forms.RadioButton
    Friend WithEvents cboMonth As System.Windows.Forms.ComboBox
    Friend WithEvents rdAAllParty As System.Windows.Forms.RadioButton
    Friend WithEvents label74 As System.Windows.Forms.Label
    Friend WithEvents btnAgencyVoucherClearance As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnGSTInvClrInside As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblInterIntra As System.Windows.Forms.Label
    Friend WithEvents cboBTYPE As System.Windows.Forms.ComboBox
    Friend WithEvents lblExType As System.Windows.Forms.Label
    Friend WithEvents cboEXType As System.Windows.Forms.ComboBox
    Friend WithEvents label36 As System.Windows.Forms.Label
    Friend WithEvents label35 As System.Windows.Forms.Label
    Friend WithEvents label34 As System.Windows.Forms.Label
    ''' <summary>
    ''' txtMSearch is a separate TextBox from txtSearch, and each raises its own TextChanged. A
    ''' handler written for one does not run for the other unless its Handles clause lists both.
    ''' </summary>
    Friend WithEvents txtMSearch As System.Windows.Forms.TextBox
    Friend WithEvents label80 As System.Windows.Forms.Label
    Friend WithEvents btnPNew As System.Windows.Forms.Button
    Friend WithEvents btnPMod As System.Windows.Forms.Button
    Friend WithEvents btnPartyHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents txtParty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label84 As System.Windows.Forms.Label
    Friend WithEvents btnAParty As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents txtAParty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' Columns are held in fields so code can reach them as, for example, dgPName.Index. That keeps
    ''' working if columns are reordered in the collection, while a hard-coded index number would
    ''' point at the wrong column.
    ''' </summary>
    Friend WithEvents dgPName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgPType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgPTypeStr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgPGSTNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgPCLBAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgPArea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgPCity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgPSrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnRefBal As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' The btnU buttons mix spellings such as btnUG22clr beside btnUA22Clr. Case does not matter to
    ''' Visual Basic, but a case-sensitive text search for clr misses the Clr spellings.
    ''' </summary>
    Friend WithEvents btnUGST As System.Windows.Forms.Button
    Friend WithEvents btnUAGst As System.Windows.Forms.Button
    ''' <summary>
    ''' button8 carries a numbered name like the label fields, so only its Text and Click handling
    ''' tell what it does.
    ''' </summary>
    Friend WithEvents button8 As System.Windows.Forms.Button
    Friend WithEvents btnUGST21 As System.Windows.Forms.Button
    Friend WithEvents btnUAcc201 As System.Windows.Forms.Button
    Friend WithEvents btnUGST20 As System.Windows.Forms.Button
    Friend WithEvents btnUAcc20 As System.Windows.Forms.Button
    Friend WithEvents chkGCLR As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The only check-box column among the grid columns declared here. A cell in a new or unfilled
    ''' row can hold Nothing or DBNull instead of a Boolean, so check the Value before casting it.
    ''' </summary>
    Friend WithEvents dgRCFLAG As System.Windows.Forms.DataGridViewCheckBoxColumn
    ''' <summary>
    ''' Cells in these text columns hold Object values that can be Nothing or DBNull in an unfilled
    ''' row. Calling ToString on a Nothing Value throws, so test for both before converting.
    ''' </summary>
    Friend WithEvents dgNeedtoCheck As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colOffClr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colVAlClr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colGSTClr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgNotUpdt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgBillNo As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Index is a column's position in the grid's Columns collection, and DisplayIndex is its
    ''' on-screen position. A user dragging columns changes only DisplayIndex, so
    ''' Cells(dgDate.Index) still reads the intended cell. dgDate and ddgDate, like dgRCDATE and
    ''' ddgRCDATE, are separate columns.
    ''' </summary>
    Friend WithEvents dgDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ddgDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgCHQNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgPARTYNM As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' dgPAMOUNT and dgAMOUNT are separate columns, and a value written into one does not appear in
    ''' the other.
    ''' </summary>
    Friend WithEvents dgPAMOUNT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgAMOUNT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgREMARK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgSLIPNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgRCDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgINVCLR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ddgRCDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgPARTYPTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgSRNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgTYPE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgEXECNM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgPARTYID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgTRTYPE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgFLG As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgLINK As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' bankColumn, aDateColumn and billVerifyColumn break the dg prefix used by most columns. A
    ''' search for dg misses them when every column must be handled.
    ''' </summary>
    Friend WithEvents bankColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgOBANK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgOCITY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgETYPE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents aDateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPAYRemark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgTaxType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents billVerifyColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgIPENDAMT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnUGST21clr As System.Windows.Forms.Button
    Friend WithEvents btnUAcc21Clr As System.Windows.Forms.Button
    Friend WithEvents btnUAcc21 As System.Windows.Forms.Button
    Friend WithEvents btnUGST2122 As System.Windows.Forms.Button
    ''' <summary>
    ''' Setting actionPanel.Visible to False hides every control inside it. Each child's Visible
    ''' then reads False even though its own setting is kept, so code checking a button's Visible
    ''' inside the panel sees False while the panel is hidden.
    ''' </summary>
    Friend WithEvents actionPanel As System.Windows.Forms.Panel
    Friend WithEvents btnUAcc22 As System.Windows.Forms.Button
    Friend WithEvents btnUGST22 As System.Windows.Forms.Button
    Friend WithEvents btnUG22clr As System.Windows.Forms.Button
    Friend WithEvents btnUA22Clr As System.Windows.Forms.Button
    Friend WithEvents actionPanelToggleButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnUG23clr As System.Windows.Forms.Button
    Friend WithEvents btnUA23Clr As System.Windows.Forms.Button
    Friend WithEvents btnUAcc23 As System.Windows.Forms.Button
    Friend WithEvents btnUGST23 As System.Windows.Forms.Button
    Friend WithEvents btnUG24clr As System.Windows.Forms.Button
    Friend WithEvents btnUA24Clr As System.Windows.Forms.Button
    Friend WithEvents btnUAcc24 As System.Windows.Forms.Button
    Friend WithEvents btnUGST24 As System.Windows.Forms.Button

    ''' <summary>
    ''' These Integers start at 0 and have no separate unset state. If 0 can also be a real value,
    ''' code cannot tell an assigned 0 from one never set.
    ''' </summary>
    Private BatchNumber As Integer
    Private CurrentId As Integer
    Private CurrentCount As Integer
    Private TargetId As Integer
    ''' <summary>
    ''' Until assigned this equals Color.Empty, with all four ARGB components 0. That is fully
    ''' transparent, so painting with it shows nothing.
    ''' </summary>
    Private _highlightColor As Color
    ''' <summary>
    ''' These String fields start as Nothing, not as an empty string. A member call such as Trim or
    ''' Length throws NullReferenceException until they are assigned, while the Visual Basic Len
    ''' function returns 0 for Nothing.
    ''' </summary>
    Private FilterName As String
    Private FilterGroup As String
    Private FilterStatus As String
    ''' <summary>
    ''' Seven separate Integer fields rather than an array. Code that handles all of them has to
    ''' name each one, so adding an eighth means touching every such place. All start at 0.
    ''' </summary>
    Private Slot1Id As Integer
    Private Slot2Id As Integer
    Private Slot3Id As Integer
    Private Slot4Id As Integer
    Private Slot5Id As Integer
    Private Slot6Id As Integer
    Private Slot7Id As Integer
    Private _memoText As String
    ''' <summary>
    ''' Both accessors start as Nothing and must be assigned before the first call through them. A
    ''' member call on either while it is still Nothing throws NullReferenceException.
    ''' </summary>
    Private _primaryData As App.Forms.DataHelpers.DataAccessor
    Private _secondaryData As App.Forms.DataHelpers.DataAccessor
    Private _codeValue As String
    Private _displayName As String
    ''' <summary>
    ''' Remark is distinct from txtREMARK and lblREMARK. A local variable takes precedence over a
    ''' field of the same name, and case is ignored, so a local named remark in a method of this
    ''' class hides this field unless the code writes Me.Remark.
    ''' </summary>
    Private Remark As String
End Class
End Namespace
