' Declares, in one part of a partial Windows Forms class, a field for each control on the form,
' plus a container field and three private integers. By type, the controls are five DataGridView
' grids, many separate grid column fields, buttons, text boxes, combo boxes, radio buttons, check
' boxes, labels, panels and controls from the mySWTOOL.melraRel library. Every field starts as
' Nothing, so a control must be assigned to its field before any member of it is used, or a
' NullReferenceException follows. The private fields _components, _entryCounter, _docNumber and
' _rowCount can be read or changed only by code inside the class.
Namespace DataEntry
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These fields are WithEvents, so any Handles clause naming one follows the field: assigning a
    ''' new control here moves those handlers to it, and renaming the field breaks every Handles
    ''' clause that names it. Being Friend, they can also be reached from any code in the same
    ''' assembly. This exit button and BtnExit are separate fields of different types, so a handler
    ''' must name the one whose Click it means.
    ''' </summary>
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents Pnlgrid As mySWTOOL.melraRel.PanelGridList
    ''' <summary>
    ''' A standard Button raises Click on a mouse click, on Space or Enter while it has focus, and
    ''' when the form's AcceptButton or CancelButton points to it, so a Click handler cannot tell
    ''' which of these fired it.
    ''' </summary>
    Friend WithEvents BtnPrnt As System.Windows.Forms.Button
    Friend WithEvents BtnQry As System.Windows.Forms.Button
    Friend WithEvents BtnChallan As System.Windows.Forms.Button
    ''' <summary>
    ''' TextChanged fires on every keystroke and also whenever code assigns Text, so a handler that
    ''' filters a list from this box runs once per character typed and again when code clears it.
    ''' </summary>
    Friend WithEvents TxtSearch As System.Windows.Forms.TextBox
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnMod As System.Windows.Forms.Button
    Friend WithEvents BtnRem As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    ''' <summary>
    ''' Row and column indexes start at 0, and a click on a header raises CellClick or
    ''' CellDoubleClick with a RowIndex of -1, so a handler that reads a row from the event must
    ''' check the index before indexing Rows.
    ''' </summary>
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Setting a Panel's Visible to False hides every control inside it, and while it is hidden
    ''' each child's Visible reads False even if it was set True, so a child's Visible tells only
    ''' whether it shows right now.
    ''' </summary>
    Friend WithEvents PnlEntry As System.Windows.Forms.Panel
    Friend WithEvents TxtTOTGVAL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' With no item chosen, SelectedIndex is -1 and SelectedItem is Nothing. With the DropDown
    ''' style, Text can also hold typed text that matches no item, so code reading this box must
    ''' handle both cases.
    ''' </summary>
    Friend WithEvents cboPplace As System.Windows.Forms.ComboBox
    Friend WithEvents LblPGstNo As System.Windows.Forms.Label
    Friend WithEvents TxtREMARK1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblREMARK As System.Windows.Forms.Label
    Friend WithEvents LblBILL As System.Windows.Forms.Label
    Friend WithEvents TxtBILL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DtDATE As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents LblDATE As System.Windows.Forms.Label
    Friend WithEvents LblPARTY As System.Windows.Forms.Label
    Friend WithEvents TxtPartyNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents PnlGoodGrid As mySWTOOL.melraRel.PanelGridList
    ''' <summary>
    ''' Text typed into a cell is not stored in its Value until the cell leaves edit mode or EndEdit
    ''' is called, so a total summed from cell values while a cell is still being edited misses the
    ''' pending entry.
    ''' </summary>
    Friend WithEvents DgGoodsDet As System.Windows.Forms.DataGridView
    Friend WithEvents TxtGSearch As System.Windows.Forms.TextBox
    Friend WithEvents TxtNPack As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents TxtVehicleNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TxtTransMod As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' SelectedIndexChanged fires when code sets SelectedIndex or fills or clears Items, as well as
    ''' when the user picks an item, so a handler tied to it can run during setup before other
    ''' fields hold values.
    ''' </summary>
    Friend WithEvents CboMonth As System.Windows.Forms.ComboBox
    Friend WithEvents BtnGRem As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' Radio buttons that share a parent container uncheck each other automatically, and
    ''' CheckedChanged fires on both the one cleared and the one set. A handler shared by RdRate and
    ''' RdValue therefore runs twice per switch and should read Checked rather than assume which
    ''' button fired.
    ''' </summary>
    Friend WithEvents RdRate As System.Windows.Forms.RadioButton
    Friend WithEvents RdValue As System.Windows.Forms.RadioButton
    Friend WithEvents TxtGTOTAL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents BtnGSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblQTY As System.Windows.Forms.Label
    Friend WithEvents TxtQTY As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtRATE As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnGNew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnGMod As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Btnsave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlGoodsEnt As System.Windows.Forms.Panel
    Friend WithEvents LblTRec As System.Windows.Forms.Label
    ''' <summary>
    ''' A control can have only one parent, so adding a control to this panel's Controls removes it
    ''' from PnlIWDet or any other container that held it.
    ''' </summary>
    Friend WithEvents PnlOWDet As System.Windows.Forms.Panel
    Friend WithEvents PnlIWDet As System.Windows.Forms.Panel
    Friend WithEvents TxtIDOCNO As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DtIDATE As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents TxtOWDetail As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents LblUnit As System.Windows.Forms.Label
    Friend WithEvents BtnFillGoods As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' CheckedChanged fires when code sets Checked as well as on a user click, so setting this box
    ''' while loading a record runs its handler.
    ''' </summary>
    Friend WithEvents ChkSame As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Only one of this pair stays checked when both sit in the same container. If they sit in
    ''' different containers, both can be checked at once.
    ''' </summary>
    Friend WithEvents RdASelParty As System.Windows.Forms.RadioButton
    Friend WithEvents RdAAllParty As System.Windows.Forms.RadioButton
    Friend WithEvents TxtAParty As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtTotQty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnAddParty As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnAddGoods As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' Field order here sets neither tab order nor screen position. Those come from each control's
    ''' TabIndex, its Location and its place in its parent's Controls collection.
    ''' </summary>
    Friend WithEvents TxtCh3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtCh2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblCh2 As System.Windows.Forms.Label
    Friend WithEvents LblCh3 As System.Windows.Forms.Label
    Friend WithEvents LblGSTRate As System.Windows.Forms.Label
    Friend WithEvents LblGSTRate1 As System.Windows.Forms.Label
    ''' <summary>
    ''' A check box cell can hold Nothing until it is first set, so reading this column as a Boolean
    ''' needs a check for that first.
    ''' </summary>
    Friend WithEvents DgMARK As System.Windows.Forms.DataGridViewCheckBoxColumn
    ''' <summary>
    ''' A text box column does not fix the type of its cells. A cell's Value can hold a DateTime, a
    ''' string, Nothing or, when the grid is bound to a DataTable, DBNull.Value, so reading it as a
    ''' date needs a check first.
    ''' </summary>
    Friend WithEvents DgDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' This is a separate column from DgDATE. The two names differ only by the leading D.
    ''' </summary>
    Friend WithEvents DDgDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgBILL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYNM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPGSTNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgTQTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgAMOUNT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgREMARK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYCT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYAREA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPARTY As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A column object belongs to at most one grid. Adding it to a second DataGridView's Columns
    ''' while it is still in the first throws InvalidOperationException, so each grid needs its own
    ''' column fields.
    ''' </summary>
    Friend WithEvents DgSRNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LblBTYPE As System.Windows.Forms.Label
    Friend WithEvents CboBTYPE As System.Windows.Forms.ComboBox
    Friend WithEvents CboGdType As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents LblJAction As System.Windows.Forms.Label
    Friend WithEvents CboAction As System.Windows.Forms.ComboBox
    Friend WithEvents ChkSEZ As System.Windows.Forms.CheckBox
    Friend WithEvents CboFYr As System.Windows.Forms.ComboBox
    Friend WithEvents Label153 As System.Windows.Forms.Label
    Friend WithEvents TxtMedBatch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    ''' <summary>
    ''' VB names ignore case. BtnJWdet, PnlJWDet and DgJwDet differ by more than case, but a new
    ''' field such as DgJWDet would clash with DgJwDet.
    ''' </summary>
    Friend WithEvents BtnJWdet As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlJWDet As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents BtnJWExit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlJwEnt As System.Windows.Forms.Panel
    Friend WithEvents TxtJWParty As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TxtJWRemark As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CboJWStatus As System.Windows.Forms.ComboBox
    Friend WithEvents BtnJWF1 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtJWTotal As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnJWBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DtJwDateRcvd As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TxtJWRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnJWAdd As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtJWQty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TxtJWDesc As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DtJwDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents PnlJwGrid As System.Windows.Forms.Panel
    Friend WithEvents BtnJWNew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnJWMod As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnJWRem As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' When AllowUserToAddRows is True, the last row is the new-row placeholder. Rows.Count is then
    ''' one more than the number of data rows, and that row's cells hold no values.
    ''' </summary>
    Friend WithEvents DgJwDet As System.Windows.Forms.DataGridView
    Friend WithEvents DgJWDesc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgJWPartyNm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgJWDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgJWQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgJWRt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgJWTotAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgJWRecOn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgJWstatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgJWRemark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgJWParty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgJSRNO As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' This is distinct from DgJSRNO just above. Referring to either by name needs the exact
    ''' spelling.
    ''' </summary>
    Friend WithEvents DgJWSRNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnExcel As System.Windows.Forms.Button
    Friend WithEvents chkAll As System.Windows.Forms.CheckBox
    Friend WithEvents btnEditParty As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnEditGoods As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DgGNAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgQTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgRATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgTOTAMT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGSTRT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGGOODS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgJCol1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgJCol2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGSRNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGDTYPE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgBatchId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgBalQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGRem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtGRem As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    ''' <summary>
    ''' This is a different button from BtnChallan, with its own Click event. A handler whose
    ''' Handles clause names only one of them does not run for the other.
    ''' </summary>
    Friend WithEvents btnGroupChallan As System.Windows.Forms.Button
    Friend WithEvents BtnGoodsHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtGoodsNm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PnlParty As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents btnAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnFilter As System.Windows.Forms.Button
    Friend WithEvents BtnPartyBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtMSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents BtnPNew As System.Windows.Forms.Button
    Friend WithEvents BtnPMod As System.Windows.Forms.Button
    ''' <summary>
    ''' Sorting by a header click reorders Rows, so a row index saved before a sort no longer points
    ''' to the same row afterward. A cell value read from the row when it is needed is not affected
    ''' by sorting.
    ''' </summary>
    Friend WithEvents DgPartyH As System.Windows.Forms.DataGridView
    Friend WithEvents DgPName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPTypeStr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPGstNoH As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPCLBAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPArea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPCity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPSrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents CmbPCate As System.Windows.Forms.ComboBox
    Friend WithEvents PnlGoodsH As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents BtnGAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnGfilter As System.Windows.Forms.Button
    Friend WithEvents BtnGoodsBack As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' CurrentRow is Nothing when the grid has no rows or no current cell, so code that reads the
    ''' chosen goods row must check it first.
    ''' </summary>
    Friend WithEvents DgGoodsH As System.Windows.Forms.DataGridView
    Friend WithEvents DgHGName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHCCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHGCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHGstRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHCESSRT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHGTypeStr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHDetail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHGType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHUType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHGSrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents BtnGoodsNew As System.Windows.Forms.Button
    Friend WithEvents BtnGoodsModify As System.Windows.Forms.Button

    ''' <summary>
    ''' With VB's default overflow checking, adding past 2147483647 throws OverflowException instead
    ''' of wrapping to a negative value.
    ''' </summary>
    Private _entryCounter As Integer
    ''' <summary>
    ''' With no initializer, this starts at 0 when the form object is created, and code that reads
    ''' it before any assignment gets 0.
    ''' </summary>
    Private _docNumber As Integer
    ''' <summary>
    ''' This also starts at 0. It holds its own value and does not follow the Rows.Count of any grid
    ''' unless code assigns it.
    ''' </summary>
    Private _rowCount As Integer
End Class
End Namespace
