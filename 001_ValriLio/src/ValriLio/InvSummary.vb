Imports mySWTOOL

Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InvSummary
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TxtGroup As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents BtnAParty As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtPartyNm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PnlParty As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents btnAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnFilter As Button
    Friend WithEvents Label58 As Label
    Friend WithEvents CmbPCate As ComboBox
    Friend WithEvents BtnPartyBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtMSearch As TextBox
    Friend WithEvents Label50 As Label
    Friend WithEvents DgPartyH As DataGridView
    Friend WithEvents DgPName As DataGridViewTextBoxColumn
    Friend WithEvents DgPType As DataGridViewTextBoxColumn
    Friend WithEvents DgPTypeStr As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DgPCLBAL As DataGridViewTextBoxColumn
    Friend WithEvents DgPArea As DataGridViewTextBoxColumn
    Friend WithEvents DgPCity As DataGridViewTextBoxColumn
    Friend WithEvents DgPSrNo As DataGridViewTextBoxColumn
    Friend WithEvents Label5 As Label
    Friend WithEvents PnlGoodsH As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents BtnGoodsBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ChkGAll As CheckBox
    Friend WithEvents BtnGAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnGfilter As Button
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents DgGoodsH As DataGridView
    Friend WithEvents DgGDMark As DataGridViewCheckBoxColumn
    Friend WithEvents DgHGName As DataGridViewTextBoxColumn
    Friend WithEvents DgHCCode As DataGridViewTextBoxColumn
    Friend WithEvents DgHGCode As DataGridViewTextBoxColumn
    Friend WithEvents DgHGstRate As DataGridViewTextBoxColumn
    Friend WithEvents DgHCESSRT As DataGridViewTextBoxColumn
    Friend WithEvents DgHGTypeStr As DataGridViewTextBoxColumn
    Friend WithEvents DgHDetail As DataGridViewTextBoxColumn
    Friend WithEvents DgHGType As DataGridViewTextBoxColumn
    Friend WithEvents DgHUType As DataGridViewTextBoxColumn
    Friend WithEvents DgHGSrNo As DataGridViewTextBoxColumn
    Friend WithEvents Label99 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents BtnGoodsHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtGoodsNm As TextBox
    Friend WithEvents PnlOption As Panel

    ''' <summary>
    ''' These fields hold form state rather than designer controls. Each new form starts with False
    ''' and 0 until code assigns them.
    ''' </summary>
    Private HlpOpenFlag As Boolean
    Private PartyID As Integer
    Private GoodsID As Integer
End Class
End Namespace
