' Declares the designer-side half of a Windows Forms form: its child controls as WithEvents
' fields, integer code constants in three numbered groups, and form-level state fields. WithEvents
' lets methods in the same class bind to control events through Handles clauses, and assigning a
' new control to such a field moves those bindings to the new control. No variable field here has
' an initialiser, so every object and array field starts as Nothing and every numeric field as
' zero until code assigns it.
Imports System.Data.OleDb
Imports Newtonsoft.Json
Imports itfabb = iTextSharp.text.FontFactory
Imports itf = iTextSharp.text
Imports itfp = iTextSharp.text.pdf


Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmAdvncTax
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend exposes each control to any code in the same assembly, not only to this form. Each
    ''' field stays Nothing until a control is created and assigned, so using one before then raises
    ''' NullReferenceException.
    ''' </summary>
    Friend WithEvents btnExitM As Button
    Friend WithEvents Label11 As Label
    Friend WithEvents pnlAdvTxPad As Panel
    Friend WithEvents btnremov2 As Button
    Friend WithEvents pnlEntry As Panel
    Friend WithEvents txtpSATF7 As TextBox
    Friend WithEvents txtT16 As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents txtT27D As TextBox
    Friend WithEvents txtT16A As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents lblTDSTitle As Label
    Friend WithEvents btnT27F4 As Button
    Friend WithEvents btnT16F3 As Button
    Friend WithEvents btnT16F2 As Button
    Friend WithEvents Label41 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents lblTotTds As Label
    Friend WithEvents lblU313 As Label
    Friend WithEvents lblU153 As Label
    Friend WithEvents lblU1512 As Label
    Friend WithEvents lblU159 As Label
    Friend WithEvents lblTotTx As Label
    Friend WithEvents pnlTDSgrid As Panel
    Friend WithEvents btnremov1 As Button
    Friend WithEvents dg1 As DataGridView
    Friend WithEvents dg2 As DataGridView
    Friend WithEvents lblU156 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents lblUtot As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents btnSATF7 As Button
    Friend WithEvents lblDGtottds As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents TxtSearch As TextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents TxtSearch1 As TextBox
    Friend WithEvents Label40 As Label
    Friend WithEvents btnRemoveAll As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents LblTotImpTDS As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents BtnChkImp As Button
    Friend WithEvents btnT26QB As Button
    Friend WithEvents txtT26QB As TextBox
    Friend WithEvents Label65 As Label
    Friend WithEvents PnlNegTDS As Panel
    Friend WithEvents BtnSelNeg As Button
    Friend WithEvents LblNegTDS As Label
    Friend WithEvents Label70 As Label
    Friend WithEvents BtnNegExt As Button
    Friend WithEvents BtnNegRem As Button
    Friend WithEvents Label71 As Label
    Friend WithEvents DgNegTDS As DataGridView
    Friend WithEvents btnShowNegList As Button
    Friend WithEvents chkSelectAll As CheckBox
    Friend WithEvents chkNegSelect As CheckBox
    Friend WithEvents btnClubbedTDSRecord As Button
    Friend WithEvents pnlSingleRec As Panel
    Friend WithEvents chkSingSelAll As CheckBox
    Friend WithEvents btnMoveSingRec As Button
    Friend WithEvents lblSingTDSTotal As Label
    Friend WithEvents Label72 As Label
    Friend WithEvents Button5 As Button
    Friend WithEvents btnRemSingRec As Button
    Friend WithEvents Label73 As Label
    Friend WithEvents DgSingTDS As DataGridView
    Friend WithEvents btnIsClubbedFlag As Button
    Friend WithEvents btnSingRecordView As Button
    Friend WithEvents lblTotPay As Label
    Friend WithEvents Label75 As Label
    Friend WithEvents Label82 As Label
    Friend WithEvents PnlMultiHoi As Panel
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents LblCntHOI As Label
    Friend WithEvents BtnMultiBackhoi As Button
    Friend WithEvents Label83 As Label
    Friend WithEvents CboMultihoi As ComboBox
    Friend WithEvents BtnMultiSavehoi As Button
    Friend WithEvents Label86 As Label
    Friend WithEvents lblCnt26QB As Label
    Friend WithEvents lblCntTCS As Label
    Friend WithEvents lblCntTDS16A As Label
    Friend WithEvents lblCntTDS As Label
    Friend WithEvents lblCntSTax As Label
    Friend WithEvents lblCntAdvTax As Label
    Friend WithEvents btnMCGCsv As Button
    Friend WithEvents btnCSV1 As Button
    Friend WithEvents ProgressBar2 As ProgressBar
    Friend WithEvents btnCollect26ASDir As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents btnDwld26AsPdf As Button
    Friend WithEvents btnexit2 As Button
    Friend WithEvents btnTadvTxF5 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents BtnMultiHoi As Button
    Friend WithEvents LblFHeadInc As Label
    Friend WithEvents CboFHeadInc As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label67 As Label
    Friend WithEvents btnExitTDSTCS As Button
    Friend WithEvents Label63 As Label
    Friend WithEvents cboAssYear As ComboBox
    Friend WithEvents btnProceedAY As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents pnlMain As Panel

    ''' <summary>
    ''' Codes 1 to 5 and 7 form the first group, and 6 is assigned to no constant here. All fourteen
    ''' values across the three groups are distinct, so a single integer identifies both the group
    ''' and the kind within it.
    ''' </summary>
    Public Const TDS16 As Integer = 1
    Public Const TDS16A As Integer = 2
    Public Const TCS27D As Integer = 3
    Public Const ATAXDETAIL As Integer = 4
    Public Const SATDETAIL As Integer = 5
    Public Const TDS26QB As Integer = 7

    ''' <summary>
    ''' The second and third groups list their kinds in the same order, so each third-group code
    ''' equals its second-group code plus four. For example, TDS16A_NEG 11 + 4 = 15 = TDS16A_SING.
    ''' </summary>
    Public Const TDS16_NEG As Integer = 10
    Public Const TDS16A_NEG As Integer = 11
    Public Const TDS27D_NEG As Integer = 12
    Public Const TDS26QB_NEG As Integer = 13

    ''' <summary>
    ''' The first group does not follow that offset: TDS26QB is 7 while TDS26QB_NEG is 13 and
    ''' TDS26QB_SING is 17.
    ''' </summary>
    Public Const TDS16_SING As Integer = 14
    Public Const TDS16A_SING As Integer = 15
    Public Const TDS27D_SING As Integer = 16
    Public Const TDS26QB_SING As Integer = 17

    ''' <summary>
    ''' One As Integer clause types all three names, and Dim at class level makes them Private, each
    ''' starting at 0.
    ''' </summary>
    Dim i, Tabid, Empid As Integer
    ''' <summary>
    ''' Public array that stays Nothing until assigned, so callers must set it before indexing it or
    ''' reading its Length.
    ''' </summary>
    Public AdvcTaxDateN As Integer()
    Dim cmdstr As String
    Dim ModifyFlg As Boolean
    ''' <summary>
    ''' Both arrays start as Nothing with no declared size, so their length comes entirely from
    ''' whatever later assigns them.
    ''' </summary>
    Dim SecArr() As String
    Dim SecDescArr() As String
    Public IsITOnline As Boolean
    Public AssId As Integer
    Public ITDownloadPath As String
    ''' <summary>
    ''' These four public Integer fields and Tflag below start at 0. That value matches none of the
    ''' constants above, since the lowest code is 1.
    ''' </summary>
    Public IsClubbed16 As Integer
    Public IsClubbed16A As Integer
    Public IsClubbed27D As Integer
    Public IsClubbed26QB As Integer
    Public Tflag As Integer
    ''' <summary>
    ''' Unlike Tflag, these two values are private to the form, so other classes can neither read
    ''' nor set them. They also start at 0.
    ''' </summary>
    Dim TflagNeg As Integer
    Dim TflagSing As Integer
    ''' <summary>
    ''' Public Boolean that reads False until some code sets it.
    ''' </summary>
    Public DirectChal As Boolean
    ''' <summary>
    ''' Private String that starts as Nothing until assigned and cannot be reached from outside the
    ''' form.
    ''' </summary>
    Private R_26ASPdfFile As String

End Class
End Namespace
