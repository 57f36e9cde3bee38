' Declares the designer-managed half of a partial Windows Forms class: the Friend WithEvents
' fields for its labels, buttons, text boxes, combo boxes, radio buttons, panels and two grids,
' the typed columns of one grid, eight mode constants and two private fields. Because every
' control field is WithEvents, any procedure with a Handles clause elsewhere in the class is
' attached to whichever instance the field currently holds, and reassigning a field moves those
' handlers to the new instance. Nothing here creates or lays out the controls. That work and all
' behaviour live in the other part of the class, which must run before any field is read; until
' then each field is Nothing.
Namespace DataEntry
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class EntryForm2
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents Label4 As Label
    ''' <summary>
    ''' The custom panel and textbox types come from the referenced mySWTOOL.melraRel library, so
    ''' changing any of their declared types means the designer part that constructs them must
    ''' change to the same type.
    ''' </summary>
    Friend WithEvents PnlEntry As mySWTOOL.melraRel.MyPnlEntry
    Friend WithEvents LblTitle As Label
    Friend WithEvents Btnsave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblOPBAL As Label
    Friend WithEvents TxtName As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' This grid-list panel and the other panels declared further down are separate containers.
    ''' Which one is visible at a time is decided outside these declarations.
    ''' </summary>
    Friend WithEvents PnlGrid As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents BtnPrnt As Button
    Friend WithEvents BtnQry As Button
    Friend WithEvents TxtSearch As TextBox
    ''' <summary>
    ''' The list grid that the typed Dg columns below belong to. Renaming or removing a column field
    ''' would break any code that indexes the grid through that field.
    ''' </summary>
    Friend WithEvents DGrdLst As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents BtnNew As Button
    Friend WithEvents BtnMod As Button
    Friend WithEvents BtnRem As Button
    Friend WithEvents TxtCOMM As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' WinForms radio buttons are mutually exclusive only with siblings in the same parent control.
    ''' Moving one of these into a different Panel changes which choices can be selected together.
    ''' </summary>
    Friend WithEvents RdFinProd As RadioButton
    Friend WithEvents RdRawMat As RadioButton
    Friend WithEvents RdTradItem As RadioButton
    Friend WithEvents TxtGCODE As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label7 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents TxtRemark As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label8 As Label
    Friend WithEvents TxtDetail As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label64 As Label
    Friend WithEvents CboTAXES1 As ComboBox
    Friend WithEvents CboBTYPE1 As ComboBox
    Friend WithEvents Label49 As Label
    Friend WithEvents RdWorkInPrc As RadioButton
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblCd As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Panel3 As Panel
    ''' <summary>
    ''' Like the other radio-button sets, the pairs and groups here exclude each other only through
    ''' shared parent containers. Re-parenting any button alters that grouping.
    ''' </summary>
    Friend WithEvents RdGd As RadioButton
    Friend WithEvents RdServ As RadioButton
    Friend WithEvents Label20 As Label
    Friend WithEvents TxtCessRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkCessAppl As CheckBox
    Friend WithEvents BtnHSNCode As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ChkDetPrnBill As CheckBox
    Friend WithEvents CboUnit As ComboBox
    Friend WithEvents ChkQtyDec As CheckBox
    Friend WithEvents TxtQtyDec As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkDisc As CheckBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents RdFGoods As RadioButton
    Friend WithEvents RdFServ As RadioButton
    Friend WithEvents Panel4 As Panel
    Friend WithEvents RdFTAll As RadioButton
    Friend WithEvents RdFWP As RadioButton
    Friend WithEvents RdFTR As RadioButton
    Friend WithEvents RdFFG As RadioButton
    Friend WithEvents RdFRw As RadioButton
    Friend WithEvents RdFGSAll As RadioButton
    Friend WithEvents Label10 As Label
    Friend WithEvents CboGSTRate As ComboBox
    Friend WithEvents Label14 As Label
    Friend WithEvents TxtSaleRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label11 As Label
    Friend WithEvents TxtPurcRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    ''' <summary>
    ''' A second grid-list panel with its own grid, DgCopy, and its own OK and exit buttons. Its
    ''' controls are independent of the main list grid's.
    ''' </summary>
    Friend WithEvents PnlCopyOld As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents BtnCopyOk As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label17 As Label
    Friend WithEvents BtnCopyExit As Button
    Friend WithEvents DgCopy As DataGridView
    Friend WithEvents BtnCopyOld As Button
    Friend WithEvents ChkTaxCredNA As CheckBox
    Friend WithEvents txtRate1 As ComboBox
    Friend WithEvents TxtGTOTAL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblQTY As Label
    Friend WithEvents TxtQTY As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtRATE As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents RdRate As RadioButton
    Friend WithEvents RdValue As RadioButton
    Friend WithEvents Label18 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents BtnIBrw As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblInvOth As Label
    Friend WithEvents TxtIPath As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtCCode As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label19 As Label
    Friend WithEvents btnExcelView As Button
    ''' <summary>
    ''' The cutting-detail panel and the rate-change panel further down each carry their own back
    ''' button, separate from BtnBack.
    ''' </summary>
    Friend WithEvents PnlCuttingDetail As Panel
    Friend WithEvents BtnCutDetBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label41 As Label
    Friend WithEvents TxtWeight As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label42 As Label
    Friend WithEvents TxtTickness As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label39 As Label
    Friend WithEvents TxtWidth As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label40 As Label
    Friend WithEvents TxtLength As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label38 As Label
    Friend WithEvents CboRateAppl As ComboBox
    Friend WithEvents Label37 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents TxtRatekg As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label36 As Label
    Friend WithEvents TxtRatemm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnCuttingDet As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label44 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents txtCloseYr As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtStartYr As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkDescView As CheckBox
    Friend WithEvents BtnChngRate As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlChngRate25 As Panel
    Friend WithEvents BtnChngRateBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label45 As Label
    Friend WithEvents DtDATE As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents CboChngRate As ComboBox
    Friend WithEvents BtnChngRateM As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label46 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents pnlRateOption As Panel
    Friend WithEvents rdLatest As RadioButton
    Friend WithEvents rdMaster As RadioButton
    Friend WithEvents btnRefreshRate As Button
    Friend WithEvents chkAll As CheckBox
    ''' <summary>
    ''' The column fields are declared WithEvents like the controls, but they are grid columns
    ''' rather than controls. Their order here does not set the on-screen column order, which comes
    ''' from how they are added to the grid.
    ''' </summary>
    Friend WithEvents DgT As DataGridViewTextBoxColumn
    Friend WithEvents DgNAME As DataGridViewTextBoxColumn
    Friend WithEvents DgGCODE As DataGridViewTextBoxColumn
    Friend WithEvents DgGTYPESTR As DataGridViewTextBoxColumn
    Friend WithEvents DgUTYPESTR As DataGridViewTextBoxColumn
    Friend WithEvents DgGIcode As DataGridViewTextBoxColumn
    Friend WithEvents DgGSTRT As DataGridViewTextBoxColumn
    Friend WithEvents DgCessRt As DataGridViewTextBoxColumn
    Friend WithEvents DgDISCRATE As DataGridViewTextBoxColumn
    Friend WithEvents DgMRP As DataGridViewTextBoxColumn
    Friend WithEvents DgSALERATE As DataGridViewTextBoxColumn
    Friend WithEvents DgPURCRATE As DataGridViewTextBoxColumn
    Friend WithEvents DgJOBEXRATE As DataGridViewTextBoxColumn
    Friend WithEvents DgDETAIL As DataGridViewTextBoxColumn
    Friend WithEvents DgREMARK As DataGridViewTextBoxColumn
    Friend WithEvents DgSRNO As DataGridViewTextBoxColumn
    Friend WithEvents DgUTYPE As DataGridViewTextBoxColumn
    Friend WithEvents DgTYPE As DataGridViewTextBoxColumn
    Friend WithEvents DgRateDt As DataGridViewTextBoxColumn
    ''' <summary>
    ''' A DataGridViewComboBoxColumn raises the grid's DataError event when a cell value is not
    ''' among its items. Values loaded into this column must match its item list.
    ''' </summary>
    Friend WithEvents DgRt As DataGridViewComboBoxColumn

    ''' <summary>
    ''' The eight mode values are the distinct integers 0 through 7, so one integer mode variable
    ''' identifies exactly one state. An Integer field left unassigned starts at 0 and therefore
    ''' reads as ModeNone. Code should compare against these names rather than the literals, so that
    ''' renumbering stays consistent.
    ''' </summary>
    Public Const ModeNone = 0
    Public Const ModeAdd = 1
    Public Const ModeEdit = 2
    Public Const ModeDelete = 3
    Public Const ModeView = 4
    Public Const ModeCopy = 5
    Public Const ModeRate = 6
    Public Const ModeSearch = 7
    ''' <summary>
    ''' Typed as Object, so any member access on it is resolved at run time and only works with
    ''' Option Strict Off. It starts as Nothing until assigned.
    ''' </summary>
    Private _currentItem As Object
    ''' <summary>
    ''' Holds an EventArgs instance kept between calls. It is Nothing until first set, so readers
    ''' must allow for that.
    ''' </summary>
    Private _lastEventArgs As System.EventArgs
End Class
End Namespace
