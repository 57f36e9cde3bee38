' Declares one part of a Windows Forms form class: the control references the designer sets up,
' plus private and public state that other parts of the same partial class share. There are no
' methods here. The Partial keyword merges this declaration with every other Partial OpBalance in
' the ValriLio namespace into one class, so all fields below are visible to code in those parts.
Imports System.Data.SqlClient
Imports mySWTOOL
Imports mySWTOOL.melraRel
Imports mySWTOOL.FORMIM.StatusLableMsg
Imports mySWTOOL.FORMIM.RptDevMsg
Imports mySWTOOL.FORMIM.MessageLableIf
Imports myGTOOL
Imports System.ComponentModel
Imports System.Data.Common

Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class OpBalance
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls reachable from any code in the assembly. WithEvents lets Handles
    ''' clauses bind to them, and assigning a new control to one of these fields moves those
    ''' handlers to the new object.
    ''' </summary>
    Friend WithEvents btnGST As Button
    Friend WithEvents btnACC As Button
    Friend WithEvents pnlEspl As Panel
    Friend WithEvents cboA As ComboBox
    Friend WithEvents cboG As ComboBox
    Friend WithEvents CboE As ComboBox
    Friend WithEvents lblCnt As Label
    Friend WithEvents btnCSV As Button
    Friend WithEvents cboGP As ComboBox
    Friend WithEvents cboEP As ComboBox
    Friend WithEvents cboAP As ComboBox
    ''' <summary>
    ''' Holding each grid column in a field lets code refer to a column directly, so it does not
    ''' depend on the column's index or name string.
    ''' </summary>
    Friend WithEvents DgPARTYNM As DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYPTY As DataGridViewTextBoxColumn
    Friend WithEvents DgOPBAL As DataGridViewTextBoxColumn
    Friend WithEvents DgOPDC As DataGridViewTextBoxColumn
    Friend WithEvents DgCLBAL As DataGridViewTextBoxColumn
    Friend WithEvents DGCLDC As DataGridViewTextBoxColumn
    Friend WithEvents DgDBBAL As DataGridViewTextBoxColumn
    Friend WithEvents DgCRBAL As DataGridViewTextBoxColumn
    Friend WithEvents ESRNO As DataGridViewTextBoxColumn
    Friend WithEvents EUPDT As DataGridViewTextBoxColumn
    Friend WithEvents EUPDTP As DataGridViewTextBoxColumn
    Friend WithEvents GSRNO As DataGridViewTextBoxColumn
    Friend WithEvents GUPDT As DataGridViewTextBoxColumn
    Friend WithEvents GUPDTP As DataGridViewTextBoxColumn
    Friend WithEvents ASRNO As DataGridViewTextBoxColumn
    Friend WithEvents AUPDT As DataGridViewTextBoxColumn
    Friend WithEvents AUPDTP As DataGridViewTextBoxColumn
    Friend WithEvents MOBNO As DataGridViewTextBoxColumn
    Friend WithEvents DgREMARK As DataGridViewTextBoxColumn
    Friend WithEvents DgArea As DataGridViewTextBoxColumn
    Friend WithEvents DgCity As DataGridViewTextBoxColumn
    Friend WithEvents DgDBNAME As DataGridViewTextBoxColumn
    Friend WithEvents DgCRNAME As DataGridViewTextBoxColumn
    Friend WithEvents DgCLDB As DataGridViewTextBoxColumn
    Friend WithEvents DgClCr As DataGridViewTextBoxColumn
    Friend WithEvents DgOpDb As DataGridViewTextBoxColumn
    Friend WithEvents DgOpCr As DataGridViewTextBoxColumn
    Friend WithEvents DgSRNO As DataGridViewTextBoxColumn
    Friend WithEvents DgDBLIM As DataGridViewTextBoxColumn
    Friend WithEvents DgCRLIM As DataGridViewTextBoxColumn
    Friend WithEvents DgTMPDBBAL As DataGridViewTextBoxColumn
    Friend WithEvents DgTMPCRBAL As DataGridViewTextBoxColumn
    Friend WithEvents DgTYPE As DataGridViewTextBoxColumn
    Friend WithEvents cboCity As ComboBox
    Friend WithEvents cboArea As ComboBox
    Friend WithEvents btnCityOk As Button
    Friend WithEvents btnAreaOK As Button
    Friend WithEvents btnRefreshList As Button

    ''' <summary>
    ''' Public, so code outside the form can set or read it. Like every Boolean field, it starts as
    ''' False.
    ''' </summary>
    Public CloseMe As Boolean
    ''' <summary>
    ''' At class level, Dim fields are Private. Until they are assigned, Integer fields hold 0 and
    ''' String fields hold Nothing.
    ''' </summary>
    Dim cmdstr As String
    Dim PartyID As Integer

    Dim rowid As Integer
    Dim colid As Integer
    Dim ModifyFlag As Boolean

    ''' <summary>
    ''' Nothing until a row is assigned, so any use of it must come after that assignment.
    ''' </summary>
    Dim DgTotRow As DataGridViewRow

    Public NewParty As Integer
    Public ClFlag As Boolean
    Public mCondStr As String

    ''' <summary>
    ''' This is a separate field from the public mCondStr. VB names ignore case, so no other member
    ''' may be named Condstr in any letter case.
    ''' </summary>
    Dim Condstr As String

    ''' <summary>
    ''' Each of these private strings holds Nothing until assigned and is shared by all parts of
    ''' this class.
    ''' </summary>
    Dim cBalStr As String
    Dim cDebStr As String
    Dim cCreStr As String
    Dim cTypeStr As String

    Dim cEtaxStr As String
    Dim cEgstStr As String
    Dim cEaccStr As String

    Dim cEtaxPStr As String
    Dim cEgstPStr As String
    Dim cEaccPStr As String

    Dim cAreaStr As String
    Dim cCityStr As String

End Class
End Namespace
