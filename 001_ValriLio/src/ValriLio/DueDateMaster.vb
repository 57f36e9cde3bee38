' Declares part of a Windows Forms form class: designer-created control fields, a fixed set of
' integer position constants, and fields for database access, flags and date text that the class's
' members can share.
Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class DueDateMaster
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' MyDate controls come from an external library; WithEvents lets Handles clauses in this class
    ''' bind to their events.
    ''' </summary>
    Friend WithEvents dtCmp08DueQ3 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label21 As Label
    Friend WithEvents dtCmp08DueQ4 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label22 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents pnlComposite As Panel
    Friend WithEvents LblPeriodatSiteQ4 As Label
    Friend WithEvents LblPeriodatSiteQ3 As Label
    Friend WithEvents LblPeriodatSiteQ2 As Label
    Friend WithEvents LblPeriodatSiteQ1 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents RdMonthly As RadioButton
    Friend WithEvents RdQrt As RadioButton
    Friend WithEvents Label15 As Label
    Friend WithEvents lblIIF4 As Label
    Friend WithEvents lblIIF2 As Label
    Friend WithEvents lblIIF1 As Label
    Friend WithEvents lblIIF11 As Label
    Friend WithEvents lblIIF10 As Label
    Friend WithEvents lblIIF8 As Label
    Friend WithEvents lblIIF7 As Label
    Friend WithEvents lblIIF5 As Label

    ''' <summary>
    ''' Each name has its own value, running from 0 to 27 without gaps.
    ''' </summary>
    Private Const W_QUARTER = 0
    Private Const W_PROFILE = 1
    Private Const W_ACTIVE = 2
    Private Const W_WINDOWPERIOD = 3
    Private Const W_R1_M1_DD = 4
    Private Const W_R1_M2_DD = 5
    Private Const W_R1_M3_DD = 6
    Private Const W_R3B_M1_DD = 7
    Private Const W_R3B_M2_DD = 8
    Private Const W_R3B_M3_DD = 9
    Private Const W_R1_M1_DD_O = 10
    Private Const W_R1_M2_DD_O = 11
    Private Const W_R1_M3_DD_O = 12
    Private Const W_R3B_M1_DD_O = 13
    Private Const W_R3B_M2_DD_O = 14
    Private Const W_R3B_M3_DD_O = 15
    Private Const W_R1_M1_APL = 16
    Private Const W_R1_M2_APL = 17
    Private Const W_R1_M3_APL = 18
    Private Const W_R3B_M1_APL = 19
    Private Const W_R3B_M2_APL = 20
    Private Const W_R3B_M3_APL = 21
    Private Const W_R1_M1_APL_O = 22
    Private Const W_R1_M2_APL_O = 23
    Private Const W_R1_M3_APL_O = 24
    Private Const W_R3B_M1_APL_O = 25
    Private Const W_R3B_M2_APL_O = 26
    Private Const W_R3B_M3_APL_O = 27
    ''' <summary>
    ''' Equals the highest position, 27, not the number of positions, which is 28 (0 through 27).
    ''' </summary>
    Private Const W_ARRLEN = 27

    ''' <summary>
    ''' An ArrayList stores items as Object, so reads need a cast.
    ''' </summary>
    Private QDataArr As ArrayList
    ''' <summary>
    ''' Public, so other code can read or set these directly.
    ''' </summary>
    Public FrmFlag As Integer
    Public AssId As Integer
    Public CYear As Integer
    ''' <summary>
    ''' Held as fields rather than locals, so the command and reader can outlive one method call; an
    ''' open OleDbDataReader keeps its connection busy until closed.
    ''' </summary>
    Private Cmd As OleDb.OleDbCommand
    Private dr As OleDb.OleDbDataReader
    Private TabId As String
    Private tmpcstr As String
    Private IsSaveFlag As Boolean

    ''' <summary>
    ''' Dates are kept as String, not Date, so comparing them or doing date arithmetic needs parsing
    ''' first.
    ''' </summary>
    Public G1DATE As String
    Public G1QRMPDATE As String
    Public G3BDATE As String
    Public CMP08DATE As String

    Private ITC4DATE As String
    Private AssTypeFlag As Integer
End Class
End Namespace
