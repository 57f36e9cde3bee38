' Holds the controls and form-level state of a Windows Forms form, split as a partial class so its
' other partial parts can supply methods and layout; this part only declares members, so it sets
' no call order or data path of its own.
Imports System.Data.OleDb
Imports myGTOOL.ComboBox
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GSTR2B
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, any Handles clause for them follows the field, so
    ''' assigning a new instance moves those handlers to it.
    ''' </summary>
    Friend WithEvents btnCreditNote As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnl2AAcount As Panel
    Friend WithEvents lbl2APeriod As Label
    Friend WithEvents cmbGSTR2APeriod As ComboBox
    Friend WithEvents lblAccPeriod As Label
    Friend WithEvents cmbAccPeriod As ComboBox
    Friend WithEvents lbl2BPeriod As Label
    Friend WithEvents cmbGSTR2BMonth As ComboBox
    Friend WithEvents Btn2ADataMismatch As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btn2BtoInvoice As mySWTOOL.melraRel.MyButton.StylishButton

    Private Cmd As OleDbCommand
    Private dr As OleDbDataReader
    ''' <summary>
    ''' The two distinct values, 1 and 2, let code compare an Integer flag by name rather than by
    ''' number.
    ''' </summary>
    Public Const FormFlag2A As Integer = 1
    Public Const FormFlag2B As Integer = 2
    Public FormFlag2A2B As Integer
    Private MatchEntryStr As String
    Private TDSTCS_DETAIL As Integer
    Private CmdStr, PrintretQuery, PeriodStr As String
    Private ActiveBtnColor As Color
    Private DefaultBtnColor As Color
    Private TypeStr As String
    Private OutGSTINStr As String
    Private xOutside As Boolean
    Private PosStr As String
    Private GSTrateStr As String
    Private RevchargeStr As String
    Private NotetypeStr As String
    Private CategoryStr As String
    Private ITCEligibleStr As String
    Private AmendStr As String
    Private PMStr As String
    Private G1PeriodStr As String
    Private CredittakenStr As String
    Private ConMFlag As Boolean
    Private xCuryr As Integer

    Public PartyTable As String

    ''' <summary>
    ''' With no As clause, these constants take Integer from their literals, so they compare
    ''' directly with HelpSourceFlag.
    ''' </summary>
    Public Const RECESUPPHELP = 1
    Public Const GOODSSERVHELP = 2
    Public HelpSourceFlag As Integer
    Private HelpGridCol As Boolean
    Private cmdHelpStr As String
    Private RetHelpQueryStr As String
    ''' <summary>
    ''' Starts as "GSTR2BMAST" and keeps that value unless code assigns another name.
    ''' </summary>
    Private Mastertable As String = "GSTR2BMAST"
    Private XcurrBtn As Button
    Private RetQry As String
    Private Cmonth As Integer

#Region "GSTR-2B"
    Private HPeriodStr As String
    Private HSupplyTypeStr As String
#End Region

    ''' <summary>
    ''' Declared with no bounds, the array is Nothing until it is assigned, so indexing it before
    ''' then throws.
    ''' </summary>
    Private xMonthFArr() As String
End Class
End Namespace
