' Declares, as Friend WithEvents fields, the controls of a Windows Forms window. They include
' text, masked, date and combo entry fields, several panels, check boxes and radio buttons, a grid
' with its text columns, a progress bar and many buttons. Because the class is Partial, any other
' declaration of DataSetupForm in the DataEntry namespace joins these fields into one type and
' reaches each control through these names. Each field is Nothing until a control object is
' assigned to it, so a method or handler that touches a control must not run before that
' assignment. Declaration order decides neither which container holds a control nor tab or display
' order; those are set where the controls are created and added.
Imports System.Data.SqlClient
Imports mySWTOOL.melraRel.MyButton
Imports System.ComponentModel

Namespace DataEntry
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class DataSetupForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each Friend WithEvents field lets a method bind to its events with a Handles clause.
    ''' Assigning a new control to one of these fields moves those handlers to the new control, and
    ''' assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents Label4 As Label
    ''' <summary>
    ''' Visual Basic identifiers ignore case, so a new field can never reuse an existing name in
    ''' another capitalisation. btn_exit and BtnExit can coexist only because of the underscore, and
    ''' they hold two separate controls: a StylishButton here and a standard Button further down.
    ''' </summary>
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' A Panel's Visible and Enabled settings reach every control placed on it. If the panel is
    ''' hidden or disabled, each child reports Visible or Enabled as False, whatever its own
    ''' setting. Changing the panel is therefore enough to switch a whole group.
    ''' </summary>
    Friend WithEvents pnlEntry As Panel
    ''' <summary>
    ''' For a MaskedTextBox, what Text returns depends on TextMaskFormat: it may include literal and
    ''' prompt characters. Check that setting before comparing or storing the value.
    ''' </summary>
    Friend WithEvents txtPAN As MaskedTextBox
    Friend WithEvents LblDedrType As Label
    ''' <summary>
    ''' A ComboBox reports SelectedIndex as -1 when no item is chosen. When its DropDownStyle lets
    ''' the user type, Text can also hold a value that is not in Items, so code reading these combos
    ''' must decide which of the two it trusts.
    ''' </summary>
    Friend WithEvents CboCType As ComboBox
    ''' <summary>
    ''' Despite the txt prefix, txtArea is a ComboBox, not a text box. Its value comes from Text,
    ''' SelectedItem or SelectedIndex, and it has no text-box-only members such as MaxLength rules
    ''' or masking.
    ''' </summary>
    Friend WithEvents txtArea As ComboBox
    Friend WithEvents Label27 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents cbocity As ComboBox
    Friend WithEvents Label34 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents TxtAdd2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtPin As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtPhone As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtMob As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtFax As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label2 As Label
    Friend WithEvents TxtGroup As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label3 As Label
    Friend WithEvents TxtAdd1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtCName As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' Most Dt fields from here on are declared next to a text field with a similar name. Nothing
    ''' in these declarations ties a text field to its date field, so any rule that links them must
    ''' be enforced by the code that reads both.
    ''' </summary>
    Friend WithEvents DtCST As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents TxtCST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label8 As Label
    Friend WithEvents DtSTax As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents TxtSTaxNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label5 As Label
    Friend WithEvents TxtPropPart As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label9 As Label
    Friend WithEvents Btnsave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents txtTelex As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label11 As Label
    ''' <summary>
    ''' Standard Buttons and StylishButton fields are mixed on this form. One handler can list
    ''' fields of both kinds in its Handles clause only if they raise events with the same name and
    ''' a compatible signature.
    ''' </summary>
    Friend WithEvents BtnProceed As Button
    ''' <summary>
    ''' PanelGridList is written without a namespace. It must resolve through DataEntry, the Imports
    ''' at the top or project-level imports, so moving the type changes whether this declaration
    ''' compiles.
    ''' </summary>
    Friend WithEvents PnlGrid As PanelGridList
    Friend WithEvents BtnPrnt As Button
    Friend WithEvents BtnQry As Button
    ''' <summary>
    ''' TextChanged on a standard TextBox fires for every change to Text, including changes made by
    ''' code. A handler here that filters or queries runs on each keystroke, and it also runs when
    ''' the box is cleared by code.
    ''' </summary>
    Friend WithEvents TxtSearch As TextBox
    ''' <summary>
    ''' The grid's columns are the Dg* fields declared further down. A column that is in the grid's
    ''' Columns collection but has no field here can still be found by its Name.
    ''' </summary>
    Friend WithEvents DgCmpList As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents BtnNew As Button
    Friend WithEvents BtnMod As Button
    Friend WithEvents BtnRem As Button
    Friend WithEvents BtnMin As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnSched As Button
    Friend WithEvents BtnLedger As Button
    Friend WithEvents BtnHelpTxt As Button
    Friend WithEvents Label13 As Label
    Friend WithEvents CboCategory As ComboBox
    ''' <summary>
    ''' TxtTAN is a MaskedTextBox like txtPAN, so the same TextMaskFormat rule applies to its Text.
    ''' </summary>
    Friend WithEvents TxtTAN As MaskedTextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents DtIEDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents TxtIENo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label23 As Label
    Friend WithEvents DtProfE As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents TxtProfENo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label21 As Label
    Friend WithEvents DtProfR As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents TxtProfRNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label19 As Label
    Friend WithEvents DtServTax As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents TxtServTaxNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label17 As Label
    Friend WithEvents DtExcise As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents TxtExciseNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label15 As Label
    Friend WithEvents LblEMAIL As Label
    Friend WithEvents TxtEMAIL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents LblNewMod As Label
    Friend WithEvents BtnExit As Button
    Friend WithEvents btnNewUser As Button
    ''' <summary>
    ''' PnlPassword, PnlPassConf and PnlPassEnt are separate Panel objects. Showing one does not
    ''' hide another, so any switch between them must set each panel's Visible explicitly.
    ''' </summary>
    Friend WithEvents PnlPassword As Panel
    Friend WithEvents Label28 As Label
    Friend WithEvents BtnPassOk As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnPassBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlPassConf As Panel
    Friend WithEvents BtnFPass As Button
    Friend WithEvents TxtPasswd As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label37 As Label
    Friend WithEvents PnlPassEnt As Panel
    ''' <summary>
    ''' CheckedChanged fires whenever Checked changes, including when code sets it while loading a
    ''' record. A handler that reacts to the user must allow for being run during such loads.
    ''' </summary>
    Friend WithEvents ChkLock As CheckBox
    Friend WithEvents TxtPassAns As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label39 As Label
    Friend WithEvents TxtPasswdEnt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblPassEnt As Label
    Friend WithEvents txtReEntPass As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label31 As Label
    Friend WithEvents btnSetPasswd As Button
    Friend WithEvents BtnRestore As Button
    Friend WithEvents BtnBackup As Button
    Friend WithEvents Label22 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    ''' <summary>
    ''' A CheckBox starts with Checked False and, with ThreeState off, can only be True or False.
    ''' Code reading chkNRI gets no separate "not set" value.
    ''' </summary>
    Friend WithEvents chkNRI As CheckBox
    Friend WithEvents Label32 As Label
    ''' <summary>
    ''' CboITS, like the other combos, returns -1 from SelectedIndex when nothing is chosen, and
    ''' indexing Items with -1 throws. Check the index before reading the item.
    ''' </summary>
    Friend WithEvents CboITS As ComboBox
    Friend WithEvents Label38 As Label
    Friend WithEvents DtGST As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents txtGSTNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label41 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents DtTAN As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label33 As Label
    Friend WithEvents DtPAN As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label43 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents BtnAccSch As Button
    Friend WithEvents TxtASFormat As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents btnShowPass As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnRectifyMaster As Button
    Friend WithEvents btnSuggestion As Button
    Friend WithEvents btnQuery As Button
    Friend WithEvents btnRefFrnd As Button
    Friend WithEvents Label45 As Label
    Friend WithEvents CboState As ComboBox
    Friend WithEvents btnLANSetup As Button
    Friend WithEvents btnLanUpdate As Button
    Friend WithEvents lblCompo As Label
    Friend WithEvents CboCStatus As ComboBox
    Friend WithEvents btnGroup As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label46 As Label
    Friend WithEvents Label53 As Label
    Friend WithEvents TxtAddrHead As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' The N-prefixed fields declared below TxtAddrHead hold their own values, separate from
    ''' TxtAdd1, TxtPin, cbocity and the others. Data entered in one set is not copied to the other
    ''' unless code copies it.
    ''' </summary>
    Friend WithEvents PnlAddr As Panel
    Friend WithEvents Label52 As Label
    Friend WithEvents CboNState As ComboBox
    Friend WithEvents BtnAddrBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtNAddHead As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label51 As Label
    Friend WithEvents TxtNMob As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label50 As Label
    Friend WithEvents TxtNFax As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label47 As Label
    Friend WithEvents TxtNPh As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtNPin As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtNAdd2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtNAdd1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CboNArea As ComboBox
    Friend WithEvents Label48 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents CboNCt As ComboBox
    Friend WithEvents Label54 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents Label56 As Label
    Friend WithEvents Label57 As Label
    Friend WithEvents Label59 As Label
    Friend WithEvents Label58 As Label
    Friend WithEvents BtnAdd2 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnAdd1 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlGType As Panel
    ''' <summary>
    ''' RadioButtons with AutoCheck on, which is the default, are mutually exclusive only within the
    ''' same parent container. When the checked button moves from RdRegular to RdComposite,
    ''' CheckedChanged fires twice: once on the button being cleared and once on the button being
    ''' set. A handler should test Checked before acting.
    ''' </summary>
    Friend WithEvents RdGSTNA As RadioButton
    Friend WithEvents Label60 As Label
    Friend WithEvents RdRegular As RadioButton
    Friend WithEvents RdComposite As RadioButton
    Friend WithEvents Label61 As Label
    Friend WithEvents TxtSupportEmail As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtSaleEmail As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label63 As Label
    Friend WithEvents TxtTiming As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label64 As Label
    Friend WithEvents TxtSupportPhno As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label65 As Label
    Friend WithEvents PnlPasswd As Panel
    Friend WithEvents BtnBackPasswd As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label62 As Label
    Friend WithEvents TxtEPass As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label66 As Label
    Friend WithEvents TxtEUNm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtGSTPass As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label67 As Label
    Friend WithEvents TxtGSTUNm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtTDSPass As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label68 As Label
    Friend WithEvents TxtTdsUNm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label69 As Label
    Friend WithEvents Label70 As Label
    Friend WithEvents TxtITPass As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label71 As Label
    Friend WithEvents TxtITUNm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnPasswd As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtVendorid As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtVendorNm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnShoweWay As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnShowGST As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnShowTDS As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnShowIT As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtNickNm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label72 As Label
    ''' <summary>
    ''' Setting ChkShowAll.Checked from code raises CheckedChanged just as a click does. Any list
    ''' refresh tied to it will also run during programmatic setup.
    ''' </summary>
    Friend WithEvents ChkShowAll As CheckBox
    Friend WithEvents Label73 As Label
    Friend WithEvents TxtGroupName As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents cboNewCType As ComboBox
    Friend WithEvents PnlGroupOpt As Panel
    ''' <summary>
    ''' The same exclusivity rule applies to RdGroupCmp, RdDirCmpGrp, RdGroup, RdAll and RdDirCmp.
    ''' They exclude one another only if they share a parent. If no one of them is checked, every
    ''' Checked test returns False, so code reading them needs a default path.
    ''' </summary>
    Friend WithEvents RdGroupCmp As RadioButton
    Friend WithEvents RdDirCmpGrp As RadioButton
    Friend WithEvents RdGroup As RadioButton
    Friend WithEvents RdAll As RadioButton
    Friend WithEvents RdDirCmp As RadioButton
    Friend WithEvents BtnGrpBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnShoweInvoice As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtEIUSRPSWD As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label74 As Label
    Friend WithEvents TxtEIUSRNM As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnShowAPI As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents txtAPIPassword As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label75 As Label
    Friend WithEvents txtAPIUsrNm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtUdymRegNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblUdynRegNo As Label
    ''' <summary>
    ''' ProgressBar.Value must stay within Minimum and Maximum, which default to 0 and 100. Setting
    ''' it to 101 under those defaults throws ArgumentOutOfRangeException, so a loop that advances
    ''' it must clamp the value or set Maximum to its step count first.
    ''' </summary>
    Friend WithEvents ProgressBar1 As ProgressBar
    ''' <summary>
    ''' ChkShowClose raises CheckedChanged both on clicks and on assignment from code, so a handler
    ''' that reloads the grid also runs when the box is initialised.
    ''' </summary>
    Friend WithEvents ChkShowClose As CheckBox
    ''' <summary>
    ''' txtStartYr and txtCloseYr are ComboBoxes despite the txt prefix. A year typed into them
    ''' arrives as Text and may not match any entry in Items.
    ''' </summary>
    Friend WithEvents txtStartYr As ComboBox
    Friend WithEvents txtCloseYr As ComboBox
    Friend WithEvents Label76 As Label
    Friend WithEvents Label77 As Label
    ''' <summary>
    ''' The order of these column declarations does not set the order of columns in DgCmpList. The
    ''' grid shows columns in the order they were added and by their DisplayIndex.
    ''' </summary>
    Friend WithEvents DgSRNO As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Each Dg field holds one DataGridViewTextBoxColumn object, which shows its cell values as
    ''' text. Code that reads a cell gets Value as an Object and must convert it; FormattedValue is
    ''' the displayed string.
    ''' </summary>
    Friend WithEvents DgNAME As DataGridViewTextBoxColumn
    Friend WithEvents DgPAGER As DataGridViewTextBoxColumn
    Friend WithEvents DgCategoryStr As DataGridViewTextBoxColumn
    Friend WithEvents DgGSTNo As DataGridViewTextBoxColumn
    Friend WithEvents DgITSTATUS As DataGridViewTextBoxColumn
    Friend WithEvents DgTypeStr As DataGridViewTextBoxColumn
    Friend WithEvents DgPANO As DataGridViewTextBoxColumn
    Friend WithEvents DgEmail As DataGridViewTextBoxColumn
    Friend WithEvents DgADD1 As DataGridViewTextBoxColumn
    Friend WithEvents DgADD2 As DataGridViewTextBoxColumn
    Friend WithEvents DgAREA As DataGridViewTextBoxColumn
    Friend WithEvents DgCITY As DataGridViewTextBoxColumn
    Friend WithEvents DgPIN As DataGridViewTextBoxColumn
    Friend WithEvents DgPHONE As DataGridViewTextBoxColumn
    Friend WithEvents DgFAX As DataGridViewTextBoxColumn
    Friend WithEvents DgTELEX As DataGridViewTextBoxColumn
    Friend WithEvents DgSTDT As DataGridViewTextBoxColumn
    Friend WithEvents DgSTNO As DataGridViewTextBoxColumn
    Friend WithEvents DgCSTDT As DataGridViewTextBoxColumn
    Friend WithEvents DgCSTNO As DataGridViewTextBoxColumn
    ''' <summary>
    ''' DDgSTDT and DgSTDT are two distinct column objects, as are DDgCSTDT and DgCSTDT. Changing
    ''' the HeaderText, Width or Visible of one leaves the other as it is.
    ''' </summary>
    Friend WithEvents DDgSTDT As DataGridViewTextBoxColumn
    Friend WithEvents DDgCSTDT As DataGridViewTextBoxColumn
    Friend WithEvents DgITCA As DataGridViewTextBoxColumn
    Friend WithEvents DgTAN As DataGridViewTextBoxColumn
    Friend WithEvents DgSTCA As DataGridViewTextBoxColumn
    Friend WithEvents DgCTYPE As DataGridViewTextBoxColumn
    Friend WithEvents DgCategory As DataGridViewTextBoxColumn
    Friend WithEvents DgPROP As DataGridViewTextBoxColumn
    Friend WithEvents DgESTAB As DataGridViewTextBoxColumn
    Friend WithEvents DgH As DataGridViewTextBoxColumn
    Friend WithEvents DgPSET As DataGridViewTextBoxColumn
    Friend WithEvents DgSCHED As DataGridViewTextBoxColumn
    Friend WithEvents DgCMAIN As DataGridViewTextBoxColumn
    Friend WithEvents DgNGLINK As DataGridViewTextBoxColumn
    Friend WithEvents DgNGRPTYPE As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Each column's Name, which the grid's Columns collection is searched by, is set separately
    ''' from the field name. Renaming DgStartYr or DgEndYr in code does not change a lookup such as
    ''' Columns("...") that uses the old string.
    ''' </summary>
    Friend WithEvents DgStartYr As DataGridViewTextBoxColumn
    Friend WithEvents DgEndYr As DataGridViewTextBoxColumn
    Friend WithEvents Label78 As Label
    Friend WithEvents DtGSTClosed As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents txtNameT As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label81 As Label
    Friend WithEvents Label80 As Label
    Friend WithEvents txtNameP As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label79 As Label
    Friend WithEvents Dtdob As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents lblFinYear As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Label82 As Label
    Friend WithEvents btnGSTNewsAndUpdates As Button
    ''' <summary>
    ''' Friend makes each field reachable from any code in the same assembly. Renaming or removing a
    ''' declaration here breaks every reference to it there, and changing a field's type breaks code
    ''' that uses members only the old type had.
    ''' </summary>
    Friend WithEvents btnUpcomingDueDates As Button

    ''' <summary>
    ''' Boolean fields start as False, so _stateFlag, _isLocked and _isDirty all begin cleared until
    ''' code sets them.
    ''' </summary>
    Dim _stateFlag As Boolean
    ''' <summary>
    ''' This field is declared without WithEvents, so Handles clauses cannot name it. Its events
    ''' must be wired with AddHandler and removed with RemoveHandler.
    ''' </summary>
    Private _remarksBox As mySWTOOL.melraRel.myTextbox1.MyTextbox

End Class
End Namespace
