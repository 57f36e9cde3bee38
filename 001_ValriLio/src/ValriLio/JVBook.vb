' Declares the controls and working state of a Windows Forms form: text boxes, buttons, radio
' buttons, a combo box, labels, panels and grid columns, plus integer, boolean, double and string
' fields. The controls are declared WithEvents, so any handler that uses a Handles clause on them
' is wired up automatically when the field is assigned. Public fields can be set or read by code
' outside the form, while Private and Dim fields stay inside the class.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports myGTOOL
Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class JVBook
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means that assigning a new control to one of these fields detaches the handlers
    ''' from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents BtnAcc1Help As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtAcc1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label11 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents TxtDParty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label4 As Label
    Friend WithEvents BtnDParty As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents RdADllParty As RadioButton
    Friend WithEvents RdADSelParty As RadioButton
    Friend WithEvents Panel4 As Panel
    Friend WithEvents TxtCParty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label5 As Label
    Friend WithEvents RdACllParty As RadioButton
    Friend WithEvents RdACSelParty As RadioButton
    Friend WithEvents BtnCParty As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DgPName As DataGridViewTextBoxColumn
    Friend WithEvents DgPTypeH As DataGridViewTextBoxColumn
    Friend WithEvents DgPTypeStr As DataGridViewTextBoxColumn
    Friend WithEvents DgPGSTNO As DataGridViewTextBoxColumn
    Friend WithEvents DgPCLBAL As DataGridViewTextBoxColumn
    Friend WithEvents DgPArea As DataGridViewTextBoxColumn
    Friend WithEvents DgPCity As DataGridViewTextBoxColumn
    Friend WithEvents DgPSrNo As DataGridViewTextBoxColumn
    Friend WithEvents btnULed1 As Button
    Friend WithEvents LblFxDed As Label
    Friend WithEvents CmbFxDed As ComboBox
    Friend WithEvents btnrefBal As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnReverseCP2NY As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnDirectCP2NY As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DgRem1 As DataGridViewTextBoxColumn
    Friend WithEvents Label12 As Label
    Friend WithEvents txtRemark1 As mySWTOOL.melraRel.myTextbox1.MyTextbox

    ''' <summary>
    ''' These flags are Public, so other code can set or read them directly on an instance of the
    ''' form.
    ''' </summary>
    Public CloseMe As Boolean
    Public QuickEntry As Boolean
    ''' <summary>
    ''' Dim at class level makes this field and the next one Private.
    ''' </summary>
    Dim cmdstr As String
    Dim JVBookID As Integer
    Public DbAcId As Integer
    Public DbAcType As Integer
    Public CrAcId As Integer
    Public CrAcType As Integer
    ''' <summary>
    ''' Until code assigns them, these fields hold the language defaults: zero for numbers, False
    ''' for booleans and Nothing for strings.
    ''' </summary>
    Private rowid As Integer
    Private colid As Integer
    Private ModifyFlag As Boolean
    Public PnlJVFlag As Boolean
    Public FromBSheet As Boolean
    Private DetAcID As Integer
    Private DetClBal As Double
    Private DetAcType As Integer
    Private DetAcTypeStr As String
    Private AddFlag As Boolean
    Private SaveFlag As Boolean
    Public DbAcTypeStr As String
    Public CrAcTypeStr As String
    Private DHlpOpenFlag As Boolean
    Private CHlpOpenFlag As Boolean
    Private DCHelpFlag As String
End Class
End Namespace
