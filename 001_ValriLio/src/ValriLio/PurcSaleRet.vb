' Declares part of a Windows Forms form class, holding its designer-managed grid columns, help-box
' inputs and a label, plus private state for command text, numeric IDs, grid row and column
' positions and modify flags.
Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class PurcSaleRet
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents, so any handler written with a Handles clause on one of these fields is
    ''' attached automatically whenever a new control is assigned to the field.
    ''' </summary>
    Friend WithEvents DgGREMARK As DataGridViewTextBoxColumn
    Friend WithEvents DgGPREFNO As DataGridViewTextBoxColumn
    Friend WithEvents DgGSRNO As DataGridViewTextBoxColumn
    Friend WithEvents DgGGOODS As DataGridViewTextBoxColumn
    Friend WithEvents DgGDATE As DataGridViewTextBoxColumn
    Friend WithEvents DgGTYPE As DataGridViewTextBoxColumn
    Friend WithEvents DgREFNO As DataGridViewTextBoxColumn
    Friend WithEvents TxtTradAcNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtAgentNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtPartyNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtGoodsNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents LblNewMod As Label
    Friend WithEvents DDgDATE As DataGridViewTextBoxColumn
    Friend WithEvents DgDATE As DataGridViewTextBoxColumn
    Friend WithEvents DgDay As DataGridViewTextBoxColumn
    Friend WithEvents DgBILL As DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYNM As DataGridViewTextBoxColumn
    Friend WithEvents DgAMOUNT As DataGridViewTextBoxColumn
    Friend WithEvents DgAgentNm As DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYCT As DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYAREA As DataGridViewTextBoxColumn
    Friend WithEvents DgTRADENM As DataGridViewTextBoxColumn
    Friend WithEvents DgREMARK As DataGridViewTextBoxColumn
    Friend WithEvents DgREMARK1 As DataGridViewTextBoxColumn
    Friend WithEvents DgCH_BILL As DataGridViewTextBoxColumn
    Friend WithEvents DgSRNO As DataGridViewTextBoxColumn
    Friend WithEvents DgPARTY As DataGridViewTextBoxColumn
    Friend WithEvents DgAGENT As DataGridViewTextBoxColumn
    Friend WithEvents DgTRADACC As DataGridViewTextBoxColumn
    Friend WithEvents DgSLINK As DataGridViewTextBoxColumn
    Friend WithEvents DgLINK As DataGridViewTextBoxColumn
    Friend WithEvents DgSTATUS As DataGridViewTextBoxColumn

    ''' <summary>
    ''' The state fields below come in two parallel sets, an unprefixed one and a G-prefixed one,
    ''' each with its own command string, table ID, modify flag and row and column position, so each
    ''' set can change without touching the other.
    ''' </summary>
    Private cmdstr As String
    Private PSTabID As Integer
    Private TradAccId As Integer
    Private PartyID As Integer
    Private AgentID As Integer
    Private rowid As Integer
    Private colid As Integer
    Private ModifyFlag As Boolean
    ''' <summary>
    ''' This is the only Public field in the class, so code outside the form can set it; like the
    ''' other Integer fields, it starts at 0 until assigned.
    ''' </summary>
    Public OptionFlag As Integer
    ''' <summary>
    ''' This is the only field given a starting value.
    ''' </summary>
    Private PSTbName As String = "PRET"
    Private Gcmdstr As String
    Private GDetTabID As Integer
    Private GModifyFlag As Boolean
    Private GFlag As Integer
    Private GType As Integer
    Private GoodsID As Integer
    Private Growid As Integer
    Private Gcolid As Integer

End Class
End Namespace
