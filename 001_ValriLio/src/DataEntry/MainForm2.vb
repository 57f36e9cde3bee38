' Declares the controls and shared state of a Windows Forms form as fields of a partial class,
' which the compiler merges with the class's other declarations into one MainForm2. Every control
' field is WithEvents, so event handlers elsewhere in the class bind by Handles clause rather than
' by explicit AddHandler calls. The public fields after the controls hold state that any code with
' a reference to the form can read or change. The DesignerGenerated attribute marks the class for
' the Windows Forms designer, so hand edits to this part may be overwritten when the designer
' saves.
Namespace DataEntry
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class MainForm2
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    ''' <summary>
    ''' WithEvents lets methods with a Handles clause naming these fields attach through the field's
    ''' setter. Assigning another control to a field moves those handlers to it, and setting it to
    ''' Nothing detaches them.
    ''' </summary>
    Friend WithEvents txt_code As TextBox
    ''' <summary>
    ''' A PictureBox only shows whatever Image is assigned to it and does not scale that image
    ''' unless its SizeMode is changed from the default Normal.
    ''' </summary>
    Friend WithEvents pic_box_captcha As PictureBox
    Friend WithEvents pnlCapcha As Panel
    Friend WithEvents lblProgress As Label
    Friend WithEvents lblHeader As Label
    Friend WithEvents pnlGSTINForm As Panel
    Friend WithEvents Label2 As Label
    ''' <summary>
    ''' This field uses a control type from the mySWTOOL library rather than the standard TextBox,
    ''' so its properties and events come from that type.
    ''' </summary>
    Friend WithEvents txtGSTIN As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtPartyName As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnProceed As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnNext As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnClose As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' Being WithEvents, a Tick handler naming this field attaches through its setter, and the
    ''' timer raises Tick only while it is enabled.
    ''' </summary>
    Friend WithEvents CapchaTimer As Timer
    Friend WithEvents btnRefreshCapcha As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnPrev As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblCount As Label
    Friend WithEvents pnlGSTN As Panel
    Friend WithEvents lblBusActivities As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents lblConBuss As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents lblGSTINStatus As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents lblPayerType As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents lblDtCancel As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents lblDtReg As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents lblSJursidiction As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents lblCJurisdiction As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents lblGSTN As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents lblLegalName As Label
    Friend WithEvents Label53 As Label
    Friend WithEvents btnUpdate As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnLogin As Panel
    Friend WithEvents LblPass As Label
    Friend WithEvents txtPassword As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lbUser As Label
    Friend WithEvents txtUsername As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents pnlProfileDet As Panel
    Friend WithEvents btnOthBuss As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnPOS As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label3 As Label
    ''' <summary>
    ''' If both radio buttons share one parent container, checking one clears the other through the
    ''' default AutoCheck behaviour, so code can read either one to learn the choice.
    ''' </summary>
    Friend WithEvents rdAPINo As RadioButton
    Friend WithEvents rdAPIYes As RadioButton
    Friend WithEvents btnDataSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnContact As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnProfile As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlProfile As Panel
    Friend WithEvents dgBussActive As DataGridView
    ''' <summary>
    ''' Declaring a grid column as its own field lets code reach it directly instead of looking it
    ''' up by name in the grid's Columns collection.
    ''' </summary>
    Friend WithEvents cdgBussActivity As DataGridViewTextBoxColumn
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents lblCompRating As Label
    Friend WithEvents lblStatus As Label
    Friend WithEvents lblTaxPayer As Label
    Friend WithEvents lblConstBuss As Label
    Friend WithEvents lblStateJuri As Label
    Friend WithEvents lblCenterJuri As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents lblName As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents lblGSTIN As Label
    Friend WithEvents dgPropName As DataGridView
    Friend WithEvents cdgPropName As DataGridViewTextBoxColumn
    Friend WithEvents pnlBussiness As Panel
    Friend WithEvents btnOutState As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblOthBusiness As Label
    Friend WithEvents dgBussiness As DataGridView
    Friend WithEvents btnWithState As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlPOS As Panel
    Friend WithEvents Label5 As Label
    Friend WithEvents dgPOS As DataGridView
    Friend WithEvents pnlContact As Panel
    Friend WithEvents btnAuthSignFill As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblContact As Label
    Friend WithEvents dgContact As DataGridView
    Friend WithEvents cdgName As DataGridViewTextBoxColumn
    Friend WithEvents cdgMobile As DataGridViewTextBoxColumn
    Friend WithEvents cdgEmail As DataGridViewTextBoxColumn
    Friend WithEvents btnGSTPractFill As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' These six columns keep generic names, so code that uses them must be matched by field name,
    ''' not by meaning.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents lblAssGSTIN As Label
    Friend WithEvents lblAssName As Label
    Friend WithEvents pnlGSTStatus As Panel
    ''' <summary>
    ''' Reading a combo box's SelectedItem returns Nothing when no item is chosen, so callers must
    ''' check for that before using it.
    ''' </summary>
    Friend WithEvents cmbQPeriod As ComboBox
    Friend WithEvents cmbQFinYear As ComboBox
    Friend WithEvents cmbQRetType As ComboBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents btnStatusUpdate As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' The eight column fields below belong to this grid and give typed access to each of its
    ''' columns.
    ''' </summary>
    Friend WithEvents dgtrackStatus As DataGridView
    Friend WithEvents cdgMonthId As DataGridViewTextBoxColumn
    Friend WithEvents cdgARN As DataGridViewTextBoxColumn
    Friend WithEvents cdgReturnType As DataGridViewTextBoxColumn
    Friend WithEvents cdgFinYear As DataGridViewTextBoxColumn
    Friend WithEvents cdgTaxPeriod As DataGridViewTextBoxColumn
    Friend WithEvents cdgDtoFile As DataGridViewTextBoxColumn
    Friend WithEvents cdgStatus As DataGridViewTextBoxColumn
    Friend WithEvents cdgMdoFile As DataGridViewTextBoxColumn

    ''' <summary>
    ''' These three public fields start as False, 0 and False by default and have no property
    ''' wrapper, so any caller can set them to any value without validation.
    ''' </summary>
    Public flagCtrl As Boolean
    Public StatusValue As Integer
    Public flagNext As Boolean
    ''' <summary>
    ''' The step constants are zero-based: StepOne = 0 through StepEight = 7, so each value is one
    ''' less than the ordinal in its name. Being Public Const, the values are compiled into any
    ''' caller that uses them, so callers must be rebuilt after a change.
    ''' </summary>
    Public Const StepOne As Integer = 0
    Public Const StepTwo As Integer = 1
    Public Const StepThree As Integer = 2
    Public Const StepFour As Integer = 3
    Public Const StepFive As Integer = 4
    Public Const StepSix As Integer = 5
    Public Const StepSeven As Integer = 6
    Public Const StepEight As Integer = 7
    ''' <summary>
    ''' As a private String field, this stays Nothing until the class assigns it, so any use before
    ''' assignment must allow for Nothing.
    ''' </summary>
    Private _documentName As String
    ''' <summary>
    ''' ArrayList holds Object, so items read back need a cast, and a wrong cast fails only at run
    ''' time.
    ''' </summary>
    Public BusinessList As ArrayList
    ''' <summary>
    ''' Public fields here are reachable from outside the form, so a change to them from another
    ''' form takes effect immediately with no notification to this one.
    ''' </summary>
    Public TradeName As String
    ''' <summary>
    ''' A non-generic IList returns Object items, so, as with BusinessList, reading an item needs a
    ''' cast that is checked only at run time.
    ''' </summary>
    Private _pendingItems As IList
    ''' <summary>
    ''' RecordCount is a plain field and is not tied to the length of any list above, so it must be
    ''' kept in step with them by the code that sets it.
    ''' </summary>
    Public RecordCount As Integer
    ''' <summary>
    ''' This private field stays Nothing until the class assigns it, so code that reads it must
    ''' handle Nothing.
    ''' </summary>
    Private _profileId As String

End Class
End Namespace
