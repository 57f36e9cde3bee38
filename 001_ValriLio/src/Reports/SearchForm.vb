' Declares the controls and three private working fields for a Windows Forms form in the Reports
' namespace, as one part of a partial class marked as designer-maintained. The controls include
' text boxes, radio buttons, check boxes, combo boxes, custom date and button controls, panels and
' three DataGridView grids with typed column fields. Each control is a Friend WithEvents field, so
' methods in other parts of the class can bind to its events through Handles clauses, and code
' elsewhere in the assembly can reach it. Nothing in this part creates or arranges the controls.
Imports System.Math
Namespace Reports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SearchForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because every control field is WithEvents, assigning a new object to one detaches its
    ''' Handles-clause handlers from the old object and attaches them to the new one, so replacing a
    ''' control at run time keeps its event wiring.
    ''' </summary>
    Friend WithEvents TxtGoods As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    ''' <summary>
    ''' A RadioButton clears only the other radio buttons that share its parent container, so
    ''' whether two of these exclude each other depends on which panel holds them.
    ''' </summary>
    Friend WithEvents RdGSelected As System.Windows.Forms.RadioButton
    Friend WithEvents RdGAll As System.Windows.Forms.RadioButton
    Friend WithEvents BtnProceed As System.Windows.Forms.Button
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RdLIN As System.Windows.Forms.RadioButton
    Friend WithEvents RdLBalance As System.Windows.Forms.RadioButton
    Friend WithEvents RdLOut As System.Windows.Forms.RadioButton
    Friend WithEvents RdLAll As System.Windows.Forms.RadioButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents LblTODate As System.Windows.Forms.Label
    Friend WithEvents RdPeriod As System.Windows.Forms.RadioButton
    Friend WithEvents RdAnnaul As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' A ComboBox reports SelectedIndex as -1 while nothing is selected, so code that reads CboQrt
    ''' or CboMonth must handle that value before using it as an index.
    ''' </summary>
    Friend WithEvents CboQrt As System.Windows.Forms.ComboBox
    Friend WithEvents CboMonth As System.Windows.Forms.ComboBox
    Friend WithEvents RdQtr As System.Windows.Forms.RadioButton
    Friend WithEvents RdMonthly As System.Windows.Forms.RadioButton
    Friend WithEvents Label291 As System.Windows.Forms.Label
    ''' <summary>
    ''' Both date fields use the same custom control type, so any check that the From date does not
    ''' come after the To date has to be done by the code that reads them.
    ''' </summary>
    Friend WithEvents DtTo As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents DtFrom As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RdPSelected As System.Windows.Forms.RadioButton
    Friend WithEvents RdPAll As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    ''' <summary>
    ''' A DataGridView column field refers to a single column object, so a cell can be reached
    ''' either by that column's Index or by its Name, and renaming or reordering columns changes
    ''' which lookups still work.
    ''' </summary>
    Friend WithEvents DgLotDet As System.Windows.Forms.DataGridView
    Friend WithEvents PnlOption As System.Windows.Forms.Panel
    Friend WithEvents PnlGrid As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtGSearch As System.Windows.Forms.TextBox
    Friend WithEvents BtnPrnt As System.Windows.Forms.Button
    Friend WithEvents BtnGrid As System.Windows.Forms.Button
    Friend WithEvents ChkLotwise As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPageBreak As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPurc As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCons As System.Windows.Forms.CheckBox
    Friend WithEvents ChkProd As System.Windows.Forms.CheckBox
    Friend WithEvents ChkSale As System.Windows.Forms.CheckBox
    Friend WithEvents ChkOp As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDelChal As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' These typed text columns hold whatever values are put into their cells, so any numeric
    ''' column must be parsed before it is used in arithmetic.
    ''' </summary>
    Friend WithEvents DgLFlag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLGdName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLParty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLINVDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgLINVNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgBatchno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLINQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLOUTQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLClr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLBal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDesNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLGSrno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLSrno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkJOut As System.Windows.Forms.CheckBox
    Friend WithEvents chkJIN As System.Windows.Forms.CheckBox
    Friend WithEvents TxtPartyNm As System.Windows.Forms.TextBox
    Friend WithEvents BtnPartyHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlParty As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents btnAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnfilter As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ChkSelAll As System.Windows.Forms.CheckBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents CmbPCate As System.Windows.Forms.ComboBox
    Friend WithEvents BtnPartyBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtMSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents DgParty As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' A check box cell's Value stays Nothing until it is set, and a user's tick only reaches Value
    ''' after the edit is committed, for example by leaving the cell or calling CommitEdit.
    ''' </summary>
    Friend WithEvents DgPTick As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DgPName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPTypeStr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPGSTNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPCLBAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPArea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPCity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPSrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BtnHLotDesc As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtHLotDesc As System.Windows.Forms.TextBox
    Friend WithEvents PnlBatchHelp As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents LblSelBatch As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BtnBatchAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnBatchQ As System.Windows.Forms.Button
    Friend WithEvents ChkBatchAll As System.Windows.Forms.CheckBox
    Friend WithEvents BtnBacthBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtBatchF As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DgBatch As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' This check box column follows the same rule: an unset cell holds Nothing and a tick is not
    ''' stored until the edit is committed, so code that counts ticked rows must treat Nothing as
    ''' not ticked.
    ''' </summary>
    Friend WithEvents DgHBTick As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DgHBBALNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHBQTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHDESNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHBINVNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHBGoods As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHBsrno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LblBatch As System.Windows.Forms.Label
    Friend WithEvents ChkPrnDtCol As System.Windows.Forms.CheckBox

    '--------------------------------LINE FUNCTION_______________________________
    Private _filterTexts As String()
    '--------------------------------------------
    Private _pendingRows As ArrayList
    ''' <summary>
    ''' Starts as False, as every Boolean field does, until code in another part of the class sets
    ''' it.
    ''' </summary>
    Private _focusHandled As Boolean

End Class
End Namespace
