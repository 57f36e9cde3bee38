' Declares the controls and state fields of a Windows Forms report form, as the designer half of a
' partial class. The controls fall into two groups in declaration order. Each group pairs a
' MyPnlDGrdLst panel with a DataGridView that has one checkbox column, and adds a filter text box,
' a select-all checkbox and StylishButton buttons. Every control field is Friend WithEvents, so
' handlers in the rest of the class can attach through Handles clauses. Three plain fields after
' the controls hold the form's own state.
Imports mySWTOOL.melraRel.MyHelpTextBox
Imports mySWTOOL.melraRel.Mydate1
Imports mySWTOOL.melraRel
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Excel = Microsoft.Office.Interop.Excel

Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GLOTREP
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The first group runs from here through DgPSrNo. With WithEvents, reassigning one of these
    ''' fields detaches its Handles-bound handlers from the old control and attaches them to the new
    ''' one.
    ''' </summary>
    Friend WithEvents TxtPartyNm As System.Windows.Forms.TextBox
    Friend WithEvents BtnPartyHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlParty As mySWTOOL.melraRel.MyPnlDGrdLst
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
    ''' This is the only checkbox column declared for DgParty, and the other columns in this run are
    ''' text columns.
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
    ''' The second group runs from here through TxtHLotDesc and has the same shape as the first:
    ''' PnlLotHelp with grid DgLot, the filter box TxtLotF, ChkLotAll, and the BtnLotAll and
    ''' BtnLotBack buttons.
    ''' </summary>
    Friend WithEvents PnlLotHelp As mySWTOOL.melraRel.MyPnlDGrdLst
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
    ''' This is DgLot's only checkbox column, and the remaining DgH columns are plain text columns.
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
    ''' The report's from and to dates in save format (slots 1 and 2), set by GetCondition.

    ''' </summary>
    Dim Dt(2) As String
    ''' <summary>
    ''' TransArr is declared without New, so it is Nothing until code assigns a list to it. An
    ''' ArrayList stores its items as Object, so values read from it need a cast or conversion.
    ''' </summary>
    Dim TransArr As ArrayList
    ''' <summary>
    ''' No initializer is given, so HlpOpenFlag starts as False, the Boolean default.
    ''' </summary>
    Dim HlpOpenFlag As Boolean
End Class
End Namespace
