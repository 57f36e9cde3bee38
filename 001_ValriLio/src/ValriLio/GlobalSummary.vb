Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Imports myGTOOL.Tools
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.ComponentModel.Design
Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GlobalSummary
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmbGSTR9A As ComboBox
    Friend WithEvents dt9A As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents pnlProgressbar As Panel
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents PrgLbl As Label
    Friend WithEvents TxtPartyState As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents PnlAllData As Panel
    Friend WithEvents BtnReset As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnQSumm2 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnExcelSummary As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnViewGReturn22 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnBulkRetUpdate As Button
    Friend WithEvents cmbMQ As ComboBox
    Friend WithEvents lblQ As Label
    Friend WithEvents chkSelectAll As CheckBox
    Friend WithEvents btnRS2 As Button
    Friend WithEvents pnlRegularChk As Panel
    Friend WithEvents chkRegAll As CheckBox
    Friend WithEvents ChkGSTR2 As CheckBox
    Friend WithEvents ChkGSTR2A As CheckBox
    Friend WithEvents ChkGSTR1A As CheckBox
    Friend WithEvents ChkGSTR3B As CheckBox
    Friend WithEvents ChkGSTR1 As CheckBox
    Friend WithEvents ChkGSTR3 As CheckBox
    Friend WithEvents DgASSDetail As DataGridView
    Friend WithEvents DgAllData As DataGridView
    Friend WithEvents lblCancelDt As Label
    Friend WithEvents MyButton2 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents txtSearchAss As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label54 As Label
    Friend WithEvents btnUpdtGSTRReturn As Button
    Friend WithEvents lblTotAss As Label
    Friend WithEvents BtnAModify As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnAssback As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblAllData As Label
    Friend WithEvents Label180 As Label
    Friend WithEvents Label181 As Label
    Friend WithEvents btnDataProceed As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnRefAss As Button
    Friend WithEvents lblRegDt As Label

    ''' <summary>
    ''' Fields declared with Dim at class level are Private to the form. They keep their values
    ''' between event handlers until they are overwritten, so one handler can see values left by an
    ''' earlier one.
    ''' </summary>
    Dim xAssRetPeriod As String
    Dim CmdStr As String
    Dim RetQuery As String
    ''' <summary>
    ''' These are shared at form level. Assigning a new command or reader does not close or dispose
    ''' the one held before, so a reader still open here stays open until it is closed explicitly.
    ''' </summary>
    Dim Cmd As OleDbCommand
    Dim Dr As OleDbDataReader
    Dim CurMonth As Int32
    Dim AssName As String
    Dim AssGSTIN As String
    Dim AssState As String
    Dim AssTypeFlag As String
    Dim AssStatus As String
    Dim AssEmail As String
    Dim AssMobile As String
    Dim AssFileNo As String
    Dim AssTradeName As String
    ''' <summary>
    ''' Unlike the Dim fields around them, CYear, AssId and xCurMonth are Public, so code outside
    ''' the form can read or set them. Anything that changes their type or name must also change
    ''' those callers.
    ''' </summary>
    Public CYear As Int32
    Public AssId As Int32
    Dim TabId As Int32
    Public xCurMonth As Int32
    Dim AssYrCondStr As String

End Class
End Namespace
