' Declares the fields of a designer-generated Windows Forms class: the grid's text columns, a
' panel with two custom text boxes and two labels, and form-level state. That state holds strings,
' integer IDs, row and column positions, Boolean flags, a Double array, and named values for two
' public flags and for four rounding modes. Because the class is Partial, other parts of PurcSale
' can use these fields.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class PurcSale
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Declaring the columns WithEvents lets Handles clauses anywhere in the partial class attach
    ''' handlers to their events.
    ''' </summary>
    Friend WithEvents DgD1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgEXPP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgE1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDUMMAMT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCHDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCHNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDISCP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgEXCISEV As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLSTV As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSTATUS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgBTYPE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGBTYPE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgMILLREF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSFORM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDFORM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNFORM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgAFORM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCOMMAMT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgUNDER As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgRMARK1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgRMARK2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgBTYPESTR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgUNDERSTR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgTAXESTR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgTRADACC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPARTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgAGENT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLINK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSLINK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgINVCTYPE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSRNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgRndType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgBillVerify As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgESrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgVSrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pnlQtyRate As System.Windows.Forms.Panel
    Friend WithEvents txtPrefix As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtPostfix As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label

    Dim cmdstr As String
    ''' <summary>
    ''' A single Dim with one As clause gives every name in the list the Integer type, and each
    ''' starts at 0 until assigned.
    ''' </summary>
    Dim PSTabID, TradAccId, PartyID, AgentID, rowid, colid As Integer
    Dim ModifyFlag As Boolean
    Public AnalysisFlag As Integer
    ''' <summary>
    ''' These fields have no As clause, so each is an Object field holding a boxed Integer (1 here).
    ''' Being ReadOnly instance fields, every form instance carries its own copy. The RND_ constants
    ''' below are instead compile-time Integers shared by the class.
    ''' </summary>
    Public ReadOnly A_INVOICEANGLE = 1
    Public ReadOnly A_OUTSTANDING = 2
    Public OptionFlag As Integer
    Public ReadOnly NOCLR = 1
    Public ReadOnly PARTCLR = 2
    Public ReadOnly FULLYCLR = 3
    ''' <summary>
    ''' Both names take the String type and stay Nothing until assigned.
    ''' </summary>
    Dim Gcmdstr, PSTbName As String
    Dim GDetTabID As Integer
    Dim GModifyFlag As Boolean
    Dim GFlag, GType, GoodsID, GodownID, Growid, Gcolid As Integer
    Dim IPcmdstr As String
    Dim IPAIDTabID As Integer
    Dim IPFlag As Integer
    Dim IPModifyFlag As Boolean
    Dim IProwid As Integer
    Dim IPcolid As Integer
    Public PrnClubTax As Boolean
    ''' <summary>
    ''' Declared without bounds, the array is Nothing until ReDim or an assignment gives it
    ''' elements.
    ''' </summary>
    Dim ValArr() As Double
    ''' <summary>
    ''' Const members are implicitly Shared, so the four distinct values 0 to 3 can be read as
    ''' PurcSale.RND_UP and so on without a form instance.
    ''' </summary>
    Public Const RND_CLOSEST As Integer = 0
    Public Const RND_UP As Integer = 1
    Public Const RND_DOWN As Integer = 2
    Public Const RND_NO As Integer = 3

End Class
End Namespace
