' Declares the controls of a Windows Forms form as WithEvents fields, so methods with Handles
' clauses can attach to their events: option buttons, check boxes, combo boxes, panels, custom
' library controls and a party grid with its typed columns. It also holds an OleDb command and
' data reader at class scope, so a query's command and result set can outlive the method that
' created them. Nothing here sets a value; every field stays Nothing until it is assigned.
Imports System.Data.OleDb

Namespace Reports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DbEntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the IContainer reference lives here; nothing is assigned in this declaration, so code
    ''' that disposes through it must allow for Nothing.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one detaches every
    ''' Handles-bound handler from the old instance and attaches it to the new one; assigning
    ''' Nothing leaves the handlers attached to no control.
    ''' </summary>
    Friend WithEvents LblTitle As Label
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlGoods As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents Panel1 As Panel
    ''' <summary>
    ''' RadioButtons with AutoCheck clear their siblings only within the same parent container, so
    ''' which of these options exclude each other depends on the panel each one is added to, not on
    ''' the order they are declared.
    ''' </summary>
    Friend WithEvents RdGIOReg As RadioButton
    Friend WithEvents BtnProceed As Button
    Friend WithEvents RdStkSumm As RadioButton
    Friend WithEvents LblPARTY As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents RdClStock As RadioButton
    Friend WithEvents RdGoodStockDet As RadioButton
    Friend WithEvents RdStkSummBrk As RadioButton
    Friend WithEvents PnlPurcPrice As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents RdLowest As RadioButton
    Friend WithEvents RdAverage As RadioButton
    Friend WithEvents RdMaster As RadioButton
    Friend WithEvents RdLatest As RadioButton
    Friend WithEvents RdHighest As RadioButton
    Friend WithEvents rdOutReg As RadioButton
    Friend WithEvents rdInReg As RadioButton
    Friend WithEvents Label2 As Label
    Friend WithEvents PnlInout As Panel
    ''' <summary>
    ''' Unlike the radio buttons, these check boxes are independent, so any number of them,
    ''' including none, can be checked at once.
    ''' </summary>
    Friend WithEvents ChkCNote As CheckBox
    Friend WithEvents ChkDNote As CheckBox
    Friend WithEvents ChkCons As CheckBox
    Friend WithEvents ChkProd As CheckBox
    Friend WithEvents ChkJOut As CheckBox
    Friend WithEvents ChkJIn As CheckBox
    Friend WithEvents ChkDChal As CheckBox
    Friend WithEvents ChkSal As CheckBox
    Friend WithEvents ChkPurc As CheckBox
    Friend WithEvents ChkOthOUT As CheckBox
    Friend WithEvents ChkOthIN As CheckBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents LblTODate As Label
    Friend WithEvents RdPeriod As RadioButton
    Friend WithEvents RdAnnaul As RadioButton
    Friend WithEvents CboQrt As ComboBox
    Friend WithEvents CboMonth As ComboBox
    Friend WithEvents RdQtr As RadioButton
    Friend WithEvents RdMonthly As RadioButton
    Friend WithEvents DtFrom As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents DtTo As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label291 As Label
    Friend WithEvents ChkGroup As CheckBox
    Friend WithEvents chkOP As CheckBox
    Friend WithEvents PnlGdSr As Panel
    Friend WithEvents RdAll As RadioButton
    Friend WithEvents RdSr As RadioButton
    Friend WithEvents RdGd As RadioButton
    Friend WithEvents PnlGroup As Panel
    Friend WithEvents RdAllGrp As RadioButton
    Friend WithEvents RdSelGrp As RadioButton
    Friend WithEvents TxtGroup As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents RdPSSel As RadioButton
    Friend WithEvents TxtPartyNm As TextBox
    Friend WithEvents BtnPartyHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents RdPSAll As RadioButton
    Friend WithEvents PnlParty As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents btnAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnfilter As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ChkSelAll As CheckBox
    Friend WithEvents Label58 As Label
    Friend WithEvents CmbPCate As ComboBox
    Friend WithEvents BtnPartyBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtMSearch As TextBox
    Friend WithEvents Label50 As Label
    Friend WithEvents DgParty As DataGridView
    ''' <summary>
    ''' A check box cell's Value can be Nothing or DBNull until it has been set, so reading this
    ''' column as a Boolean needs a guard for rows that were never ticked.
    ''' </summary>
    Friend WithEvents DgPTick As DataGridViewCheckBoxColumn
    Friend WithEvents DgPName As DataGridViewTextBoxColumn
    Friend WithEvents DgPType As DataGridViewTextBoxColumn
    Friend WithEvents DgPTypeStr As DataGridViewTextBoxColumn
    Friend WithEvents DgPGSTNO As DataGridViewTextBoxColumn
    Friend WithEvents DgPCLBAL As DataGridViewTextBoxColumn
    Friend WithEvents DgPArea As DataGridViewTextBoxColumn
    Friend WithEvents DgPCity As DataGridViewTextBoxColumn
    Friend WithEvents DgPSrNo As DataGridViewTextBoxColumn
    Friend WithEvents Label8 As Label
    Friend WithEvents PnlOrder As Panel
    Friend WithEvents CboOrdRepType As ComboBox
    Friend WithEvents RdSaleOrderReg As RadioButton
    Friend WithEvents RdPurcOrderReg As RadioButton
    Friend WithEvents RdProdPlan As RadioButton
    Friend WithEvents ChkPagebreak As CheckBox
    ''' <summary>
    ''' A DataGridViewColumn can belong to only one DataGridView at a time, so these two columns
    ''' cannot also be added to the DgParty grid.
    ''' </summary>
    Friend WithEvents DgHCCode As DataGridViewTextBoxColumn
    Friend WithEvents DgHDetail As DataGridViewTextBoxColumn
    Friend WithEvents TxtGsearch As TextBox
    Friend WithEvents BtnGAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ChkGAll As CheckBox
    Friend WithEvents BtnGoodsBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtGoodsNm As TextBox
    Friend WithEvents PnlGoodsH As mySWTOOL.melraRel.PanelGridList

    ''' <summary>
    ''' Dim at class scope makes these fields Private, and they are not WithEvents.
    ''' </summary>
    Dim _dbCommand As OleDbCommand
    ''' <summary>
    ''' While this reader is open, its connection stays busy serving it, so it must be closed before
    ''' that connection runs another command.
    ''' </summary>
    Dim _auxiliaryReader As OleDbDataReader
End Class
End Namespace
