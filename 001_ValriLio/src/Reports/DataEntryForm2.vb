' Declares the controls and private fields of a Windows Forms report-options form whose
' designer-generated class is split across partial files. The fields group into goods selection, a
' movement-type choice, period choice with from and to dates, party selection with a pick-list
' grid, lot selection with its own pick-list grid, a results grid, and transaction-type
' checkboxes. Every control field is declared WithEvents, so handlers using Handles clauses stay
' bound to whatever instance the field holds. Three private fields at the end hold form state that
' the other parts of the class can share.
Namespace Reports
<CompilerServices.DesignerGenerated()>
Partial Public Class DataEntryForm2
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend exposes each control to any code in the same assembly, not just this form. With
    ''' WithEvents, assigning a new instance to a field detaches Handles-bound handlers from the old
    ''' control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents TxtGoods As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    ''' <summary>
    ''' Radio buttons are mutually exclusive only among those in the same parent container, so the
    ''' Panel each one sits in decides whether these pairs act as separate choices.
    ''' </summary>
    Friend WithEvents RdGSelected As System.Windows.Forms.RadioButton
    Friend WithEvents RdGAll As System.Windows.Forms.RadioButton
    Friend WithEvents BtnProceed As System.Windows.Forms.Button
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Four radio buttons form one choice here, so at most one of them can be checked when they
    ''' share a container.
    ''' </summary>
    Friend WithEvents RdLIN As System.Windows.Forms.RadioButton
    Friend WithEvents RdLBalance As System.Windows.Forms.RadioButton
    Friend WithEvents RdLOut As System.Windows.Forms.RadioButton
    Friend WithEvents RdLAll As System.Windows.Forms.RadioButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents LblTODate As System.Windows.Forms.Label
    ''' <summary>
    ''' The period radios sit alongside the quarter and month combo boxes and the two MyDate fields,
    ''' so which radio is checked decides which of those inputs are relevant.
    ''' </summary>
    Friend WithEvents RdPeriod As System.Windows.Forms.RadioButton
    Friend WithEvents RdAnnaul As System.Windows.Forms.RadioButton
    Friend WithEvents CboQrt As System.Windows.Forms.ComboBox
    Friend WithEvents CboMonth As System.Windows.Forms.ComboBox
    Friend WithEvents RdQtr As System.Windows.Forms.RadioButton
    Friend WithEvents RdMonthly As System.Windows.Forms.RadioButton
    Friend WithEvents Label291 As System.Windows.Forms.Label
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
    ''' DgLotDet and its column fields below belong together; the on-screen column order comes from
    ''' the designer setup, not from the order of these declarations.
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
    ''' <summary>
    ''' Each DataGridViewTextBoxColumn field refers to one column of DgLotDet; renaming or removing
    ''' one means updating any code that indexes that column by name.
    ''' </summary>
    Friend WithEvents DgLGdName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLDesc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLINVDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgLINVNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLParty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLINQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLOUTQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLClr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLBal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLT1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLT2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLT3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLN1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLGSrno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLSrno As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' These five checkboxes are independent of each other, so any combination, including none, can
    ''' be checked.
    ''' </summary>
    Friend WithEvents ChkOp As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCons As System.Windows.Forms.CheckBox
    Friend WithEvents ChkProd As System.Windows.Forms.CheckBox
    Friend WithEvents ChkSale As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPurc As System.Windows.Forms.CheckBox
    Friend WithEvents TxtPartyNm As System.Windows.Forms.TextBox
    Friend WithEvents BtnPartyHelp As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' PnlParty hosts the party pick-list: the search box, category combo, select-all checkbox and
    ''' DgParty grid declared below.
    ''' </summary>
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
    ''' Changes to a DataGridViewCheckBoxColumn cell reach the cell's Value only after the edit is
    ''' committed. Code that reads the ticks right after a click may therefore see the previous
    ''' state unless the edit is committed first.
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
    Friend WithEvents LblBatch As System.Windows.Forms.Label
    ''' <summary>
    ''' PnlLotHelp is a second pick-list panel built like PnlParty, with its own select-all
    ''' checkbox, filter box and DgLot grid.
    ''' </summary>
    Friend WithEvents PnlLotHelp As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents LblSelLot As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BtnLotAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnLotQ As System.Windows.Forms.Button
    Friend WithEvents ChkLotAll As System.Windows.Forms.CheckBox
    Friend WithEvents BtnLotBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtLotF As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents DgLot As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' DgHLTick behaves like DgPTick, with the same rule about committing edits before reading the
    ''' ticked values.
    ''' </summary>
    Friend WithEvents DgHLTick As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DgHLQDESC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHLQVAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHLQCLR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHLQBAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHT1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHT2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHT3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHN1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHLGSRNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHLsrno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents BtnHLotDesc As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtHLotDesc As System.Windows.Forms.TextBox

    ''' <summary>
    ''' The array is Nothing until code assigns it, so any use before that must check for Nothing or
    ''' it will throw.
    ''' </summary>
    Private _saveDates() As String
    ''' <summary>
    ''' Stays Nothing until assigned. An ArrayList stores items as Object, so values read from it
    ''' need casting back to their real type.
    ''' </summary>
    Private _itemList As ArrayList
    ''' <summary>
    ''' A Boolean field starts as False, so it reads False until some code sets it.
    ''' </summary>
    Private _isLoaded As Boolean
End Class
End Namespace
