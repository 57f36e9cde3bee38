' Declares the designer-generated part of the Windows Forms form MainForm3. It holds one
' WithEvents field for each button, label, text box, panel, grid, combo box, check box and
' progress bar, plus a set of Public integer section constants. It also keeps private state for
' column keys and labels, a period id and a negative count. The fields are declarations only and
' are not given values here, and each control field starts as Nothing.
Namespace App
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm3
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring these fields WithEvents lets handlers with a Handles clause attach to the
    ''' controls. Assigning a different control to a field moves those handlers to the new instance,
    ''' and assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents btnExitM As Button
    ''' <summary>
    ''' Friend access lets any code in the same assembly read or replace these controls. Each field
    ''' stays Nothing until an instance is assigned, so reading a property of one before then throws
    ''' NullReferenceException.
    ''' </summary>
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
    ''' <summary>
    ''' dg1 and dg2 are separate grids with their own rows and events. A handler whose Handles
    ''' clause names only one of them does not run for the other.
    ''' </summary>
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
    ''' <summary>
    ''' Setting Checked from code raises CheckedChanged just as a click does. So a handler that sets
    ''' chkSelectAll, chkNegSelect or chkSingSelAll can in turn run that box's own handler.
    ''' </summary>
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
    ''' <summary>
    ''' A ProgressBar's Value must stay between its Minimum and Maximum, and assigning a value
    ''' outside that range throws ArgumentOutOfRangeException. For example, with the default Maximum
    ''' of 100, setting Value to 150 on ProgressBar1 or ProgressBar2 throws.
    ''' </summary>
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents LblCntHOI As Label
    Friend WithEvents BtnMultiBackhoi As Button
    Friend WithEvents Label83 As Label
    ''' <summary>
    ''' A ComboBox reports SelectedIndex -1 and SelectedItem Nothing while no entry is chosen. This
    ''' holds for CboMultihoi, CboFHeadInc and cboAssYear alike.
    ''' </summary>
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
    ''' <summary>
    ''' Controls inside a Panel are shown only while the panel itself is visible. Hiding pnlMain, or
    ''' any other panel here, hides everything it contains.
    ''' </summary>
    Friend WithEvents pnlMain As Panel

    ''' <summary>
    ''' These are compile-time constants, so their values are copied into any code that refers to
    ''' them, and changing a value means rebuilding that code. The numbering skips 6, 8 and 9, so a
    ''' loop from SectionOne to SectionSeventeen would also visit values that have no constant.
    ''' </summary>
    Public Const SectionOne As Integer = 1
    Public Const SectionTwo As Integer = 2
    Public Const SectionThree As Integer = 3
    Public Const SectionFour As Integer = 4
    Public Const SectionFive As Integer = 5
    Public Const SectionSeven As Integer = 7
    Public Const SectionTen As Integer = 10
    Public Const SectionEleven As Integer = 11
    Public Const SectionTwelve As Integer = 12
    Public Const SectionThirteen As Integer = 13
    Public Const SectionFourteen As Integer = 14
    Public Const SectionFifteen As Integer = 15
    Public Const SectionSixteen As Integer = 16
    Public Const SectionSeventeen As Integer = 17

    ''' <summary>
    ''' Both arrays are Nothing until assigned, so indexing either one before it is filled throws
    ''' NullReferenceException.
    ''' </summary>
    Private _columnKeys() As String
    Private _columnLabels() As String
    ''' <summary>
    ''' An Integer field starts at 0, so a zero period id cannot be told apart from one that was
    ''' never set.
    ''' </summary>
    Private _periodId As Integer
    ''' <summary>
    ''' Visual Basic checks integer overflow by default, so incrementing this count past
    ''' Integer.MaxValue throws OverflowException rather than wrapping to a negative number.
    ''' </summary>
    Private _negativeCount As Integer
End Class
End Namespace
