Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' The parts of LedgerBook that its callers use and no file holds: the two modes, the account
''' picker, the layout, the ledger arrays and the handlers of its buttons.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class LedgerBook
    Inherits System.Windows.Forms.Form

    Public ReadOnly TLEDGERBOOK As Integer = 1, TDAILYACCOUNT As Integer = 2
    Public OptionFlag As Integer = 1
    Public CloseMe As Boolean
    Public SelAcTypeID As Integer
    Friend WithEvents TxtSelAcc As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox

    Private Sub InitializeComponent()
        Me.LblTitle = New Label : Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton
        Me.MyPnlDGrdLst1 = New mySWTOOL.melraRel.MyPnlDGrdLst : Me.LblBANK = New Label : Me.BtnProceed = New Button
        Me.TxtSelAcc = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
        Me.PnlGrid = New Panel : Me.DgDebit = New DataGridView : Me.DgCredit = New DataGridView
        Me.LblCredit = New Label : Me.LblDebit = New Label : Me.BtnBack = New mySWTOOL.melraRel.MyButton.StylishButton
        Me.BtnPrevDate = New mySWTOOL.melraRel.MyButton.StylishButton : Me.BtnNextDate = New mySWTOOL.melraRel.MyButton.StylishButton
        Me.DtDate = New mySWTOOL.melraRel.Mydate1.MyDate : Me.Label5 = New Label : Me.Label4 = New Label : Me.Label3 = New Label
        Me.LblRemark = New Label : Me.LblRefNo = New Label : Me.LblAccName = New Label
        Me.LblTotCr = New Label : Me.LblBalCF = New Label : Me.LblTotDB = New Label
        Me.PnlButtons = New Panel : Me.btnExcel = New Button : Me.btnPrint = New Button : Me.btnJV = New Button
        Me.Panel1 = New Panel : Me.RdBal = New RadioButton : Me.RdSTD = New RadioButton : Me.btnDtProceed = New Button
        Me.Label1 = New Label : Me.txtSearch1 = New TextBox : Me.Label8 = New Label : Me.TxtSearch = New TextBox
        Me.btnGroupLedger = New Button : Me.CboFYr = New ComboBox : Me.lblGroupLedger = New Label
        Me.PnlParty = New mySWTOOL.melraRel.MyPnlDGrdLst : Me.Label58 = New Label : Me.CmbPCate = New ComboBox
        Me.BtnPartyBack = New mySWTOOL.melraRel.MyButton.StylishButton : Me.TxtMSearch = New TextBox
        Me.DDgDbAcDt = NewCol("DDgDbAcDt", "DATE", 80) : Me.DgDbAcNm = NewCol("DgDbAcNm", "PARTICULARS", 200)
        Me.DgDbAcAmt = NewCol("DgDbAcAmt", "AMOUNT", 100) : Me.DgDbNickNm = NewCol("DgDbNickNm", "COMPANY", 60)
        Me.DgDbAcType = NewCol("DgDbAcType", "TYPE", 0) : Me.DgDbRefNo = NewCol("DgDbRefNo", "REF.NO.", 80)
        Me.DgDbRemark = NewCol("DgDbRemark", "REMARK", 150) : Me.DgDbAcId = NewCol("DgDbAcId", "ID", 0)
        Me.DgDbAcDt = NewCol("DgDbAcDt", "SDATE", 0) : Me.DgDbLINK = NewCol("DgDbLINK", "LINK", 0)
        Me.DDgCrAcDt = NewCol("DDgCrAcDt", "DATE", 80) : Me.DgCrAcNm = NewCol("DgCrAcNm", "PARTICULARS", 200)
        Me.DgCrAcAmt = NewCol("DgCrAcAmt", "AMOUNT", 100) : Me.DgCrNickNm = NewCol("DgCrNickNm", "COMPANY", 60)
        Me.DgCrAcType = NewCol("DgCrAcType", "TYPE", 0) : Me.DgCrRefNo = NewCol("DgCrRefNo", "REF.NO.", 80)
        Me.DgCrRemark = NewCol("DgCrRemark", "REMARK", 150) : Me.DgCrAcId = NewCol("DgCrAcId", "ID", 0)
        Me.DgCrAcDt = NewCol("DgCrAcDt", "SDATE", 0) : Me.DgCrLINK = NewCol("DgCrLINK", "LINK", 0)
        Me.SuspendLayout()
        Me.DgDebit.Columns.AddRange(New DataGridViewColumn() {DDgDbAcDt, DgDbAcNm, DgDbAcAmt, DgDbNickNm, DgDbAcType, DgDbRefNo, DgDbRemark, DgDbAcId, DgDbAcDt, DgDbLINK})
        Me.DgCredit.Columns.AddRange(New DataGridViewColumn() {DDgCrAcDt, DgCrAcNm, DgCrAcAmt, DgCrNickNm, DgCrAcType, DgCrRefNo, DgCrRemark, DgCrAcId, DgCrAcDt, DgCrLINK})
        For Each xDg As DataGridView In New DataGridView() {DgDebit, DgCredit}
            xDg.AllowUserToAddRows = False : xDg.AllowUserToDeleteRows = False : xDg.ReadOnly = True
            xDg.RowHeadersVisible = False : xDg.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Next
        Me.LblTitle.SetBounds(0, 0, 800, 30) : Me.LblTitle.Name = "LblTitle" : Me.LblTitle.TextAlign = ContentAlignment.MiddleCenter
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, FontStyle.Bold)
        Me.btn_exit.SetBounds(765, 3, 30, 24) : Me.btn_exit.Text = "X" : Me.btn_exit.Name = "btn_exit"
        Me.MyPnlDGrdLst1.SetBounds(0, 32, 800, 40) : Me.MyPnlDGrdLst1.Name = "MyPnlDGrdLst1"
        Me.LblBANK.SetBounds(5, 10, 90, 20) : Me.LblBANK.Text = "A/C NAME"
        Me.TxtSelAcc.SetBounds(100, 8, 350, 21) : Me.TxtSelAcc.Name = "TxtSelAcc"
        Me.TxtSelAcc.DbSourceFile = "ACCYEAR.mdb" : Me.TxtSelAcc.DbTableName = "BALANCE"
        Me.TxtSelAcc.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
        Me.TxtSelAcc.DbFieldWidth = New Integer() {300, 120, 100, 1, 1}
        Me.TxtSelAcc.DbGridHeadText = New String() {"A/C NAME", "A/C TYPE", "BALANCE", "TYPE", "SRNO"}
        Me.BtnProceed.SetBounds(460, 6, 80, 25) : Me.BtnProceed.Text = "&Proceed" : Me.BtnProceed.Name = "BtnProceed"
        Me.Label3.SetBounds(5, 10, 60, 20) : Me.Label3.Text = "DATE"
        Me.DtDate.SetBounds(65, 8, 100, 21) : Me.DtDate.Name = "DtDate"
        Me.BtnPrevDate.SetBounds(170, 6, 30, 25) : Me.BtnPrevDate.Text = "<"
        Me.BtnNextDate.SetBounds(205, 6, 30, 25) : Me.BtnNextDate.Text = ">"
        Me.btnDtProceed.SetBounds(240, 6, 80, 25) : Me.btnDtProceed.Text = "Show"
        Me.Panel1.SetBounds(560, 4, 230, 30)
        Me.RdBal.SetBounds(5, 5, 100, 20) : Me.RdBal.Text = "Side by side" : Me.RdBal.Checked = True
        Me.RdSTD.SetBounds(110, 5, 110, 20) : Me.RdSTD.Text = "Single list"
        Me.Panel1.Controls.AddRange(New Control() {RdBal, RdSTD})
        Me.CboFYr.SetBounds(330, 8, 70, 21) : Me.CboFYr.DropDownStyle = ComboBoxStyle.DropDownList
        Me.MyPnlDGrdLst1.Controls.AddRange(New Control() {LblBANK, TxtSelAcc, BtnProceed, Label3, DtDate, BtnPrevDate, BtnNextDate, btnDtProceed, CboFYr, Panel1})
        Me.PnlGrid.SetBounds(0, 74, 800, 440) : Me.PnlGrid.Name = "PnlGrid"
        Me.LblDebit.SetBounds(0, 0, 398, 18) : Me.LblDebit.Text = "DEBIT"
        Me.LblCredit.SetBounds(400, 0, 398, 18) : Me.LblCredit.Text = "CREDIT"
        Me.DgDebit.SetBounds(0, 18, 398, 300) : Me.DgCredit.SetBounds(400, 18, 398, 300)
        Me.LblTotDB.SetBounds(0, 320, 398, 18) : Me.LblTotCr.SetBounds(400, 320, 398, 18) : Me.LblBalCF.SetBounds(400, 340, 398, 18)
        Me.LblAccName.SetBounds(0, 360, 398, 18) : Me.LblRefNo.SetBounds(0, 378, 200, 18) : Me.LblRemark.SetBounds(200, 378, 400, 18)
        Me.Label1.SetBounds(0, 400, 70, 20) : Me.Label1.Text = "Search Dr"
        Me.TxtSearch.SetBounds(70, 398, 150, 20) : Me.TxtSearch.Name = "TxtSearch"
        Me.Label8.SetBounds(400, 400, 70, 20) : Me.Label8.Text = "Search Cr"
        Me.txtSearch1.SetBounds(470, 398, 150, 20) : Me.txtSearch1.Name = "txtSearch1"
        Me.lblGroupLedger.SetBounds(230, 400, 160, 20) : Me.lblGroupLedger.Text = "GROUP LEDGER" : Me.lblGroupLedger.Visible = False
        Me.PnlButtons.SetBounds(0, 420, 800, 20)
        Me.btnPrint.SetBounds(0, 0, 80, 20) : Me.btnPrint.Text = "&Print"
        Me.btnExcel.SetBounds(85, 0, 80, 20) : Me.btnExcel.Text = "&Excel"
        Me.btnJV.SetBounds(170, 0, 80, 20) : Me.btnJV.Text = "&Journal"
        Me.btnGroupLedger.SetBounds(255, 0, 100, 20) : Me.btnGroupLedger.Text = "Group" & vbCrLf & "Ledger"
        Me.BtnBack.SetBounds(700, 0, 95, 20) : Me.BtnBack.Text = "&Back"
        Me.Label4.Visible = False : Me.Label5.Visible = False
        Me.PnlButtons.Controls.AddRange(New Control() {btnPrint, btnExcel, btnJV, btnGroupLedger, BtnBack})
        Me.PnlGrid.Controls.AddRange(New Control() {LblDebit, LblCredit, DgDebit, DgCredit, LblTotDB, LblTotCr, LblBalCF, LblAccName, LblRefNo, LblRemark, Label1, TxtSearch, Label8, txtSearch1, lblGroupLedger, PnlButtons, Label4, Label5})
        Me.PnlParty.SetBounds(0, 74, 800, 440) : Me.PnlParty.Visible = False
        Me.Label58.SetBounds(5, 5, 70, 20) : Me.Label58.Text = "Category"
        Me.CmbPCate.SetBounds(80, 3, 150, 21) : Me.CmbPCate.DropDownStyle = ComboBoxStyle.DropDownList
        Me.TxtMSearch.SetBounds(240, 3, 200, 21)
        Me.BtnPartyBack.SetBounds(700, 3, 95, 24) : Me.BtnPartyBack.Text = "&Back"
        Me.PnlParty.Controls.AddRange(New Control() {Label58, CmbPCate, TxtMSearch, BtnPartyBack})
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.AddRange(New Control() {PnlParty, PnlGrid, MyPnlDGrdLst1, btn_exit, LblTitle})
        Me.FormBorderStyle = FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "LedgerBook"
        Me.Text = "LEDGER BOOK"
        Me.ResumeLayout(False)
    End Sub

    Private Shared Function NewCol(ByVal xName As String, ByVal xHead As String, ByVal xWidth As Integer) As DataGridViewTextBoxColumn
        Dim xCol As New DataGridViewTextBoxColumn
        xCol.Name = xName : xCol.HeaderText = xHead
        If xWidth > 0 Then xCol.Width = xWidth Else xCol.Visible = False
        Return xCol
    End Function

    Private Sub LedgerBook_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            SetFrmLocation(Me, -1, -1, -1, True)
            xYrCon = structY.Con
            TxtSelAcc.DbSourcePath = YEARPATH
            CboFYr.Items.Clear() : CboFYr.Items.Add(CurrYear.ToString) : CboFYr.SelectedIndex = 0
            btnGroupLedger.Visible = Val(CompArr(CNGLINK) & "") > 0
            Dim xDaily As Boolean = (OptionFlag = TDAILYACCOUNT)
            LblTitle.Text = IIf(xDaily, "DAILY ACCOUNTS", "LEDGER BOOK")
            LblBANK.Visible = Not xDaily : TxtSelAcc.Visible = Not xDaily : BtnProceed.Visible = Not xDaily
            Label3.Visible = xDaily : DtDate.Visible = xDaily : BtnPrevDate.Visible = xDaily : BtnNextDate.Visible = xDaily : btnDtProceed.Visible = xDaily
            Panel1.Visible = Not xDaily : CboFYr.Visible = Not xDaily
            If xDaily Then DtDate.SetDateInShowFormat(DateTodayStr, False)
            MDISAcc.tStripNeMo.Text = LblTitle.Text
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the ledger of the chosen account, or the day's entries in daily-account mode.
    ''' </summary>
    Public Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click
        If OptionFlag = TDAILYACCOUNT Then btnDtProceed_Click(sender, e) : Exit Sub
        If IsNothing(xYrCon) Then xYrCon = structY.Con
        If TxtSelAcc.Text.Trim <> "" And Not IsNothing(TxtSelAcc.HelpValues) Then
            If TxtSelAcc.HelpValues.Length = TxtSelAcc.DbFieldNames.Length Then
                If Val(TxtSelAcc.HelpValues(TxtSelAcc.DbFieldNames.Length - 1) & "") > 0 Then
                    SelAcId = Val(TxtSelAcc.HelpValues(TxtSelAcc.DbFieldNames.Length - 1) & "")
                    SelAcTypeID = Val(TxtSelAcc.HelpValues(TxtSelAcc.DbFieldNames.Length - 2) & "")
                End If
            End If
        End If
        If SelAcId <= 0 Then MsgBox("PLEASE SELECT ACCOUNT FROM THE LIST !", MsgBoxStyle.Information, "ERROR") : TxtSelAcc.Focus() : Exit Sub
        LblTitle.Text = GetValueP(structY.Con, "SELECT PARTYNM FROM BALANCE WHERE SRNO = ?", SelAcId) & ""
        PnlGrid.Visible = True
        ProcLedgOk(SelAcId, SelAcTypeID, lblGroupLedger.Visible)
    End Sub

    Private Sub btnDtProceed_Click(sender As Object, e As EventArgs) Handles btnDtProceed.Click
        If DtDate.IsBlankDate() Then DtDate.Focus() : Exit Sub
        Dim xOp As Double, xCl As Double
        Dim xCashId As Integer = Val(GetValueP(structY.Con, "SELECT SRNO FROM BALANCE WHERE TYPE = ? ORDER BY SRNO", T_CASH) & "")
        Dim xArr = GetRkArr(DtDate.SetDateInSaveFormat, xCashId, xOp, xCl, True, False)
        FillAccGrid(DgDebit, xArr(DEBIT))
        FillAccGrid(DgCredit, xArr(CREDIT))
        LblTotDB.Text = "Total      " & mySWTOOL.melraRel.ToolModule.Padleft(Math.Round(xArr(3), 2), 15, " ")
        LblTotCr.Text = "Total      " & mySWTOOL.melraRel.ToolModule.Padleft(Math.Round(xArr(4), 2), 15, " ")
        LblBalCF.Visible = False
    End Sub

    Private Sub BtnPrevDate_Click(sender As Object, e As EventArgs) Handles BtnPrevDate.Click
        If DtDate.IsBlankDate() Then Exit Sub
        DtDate.Text = Format(CDate(DateModule.GetDateStrInSysFormat(DtDate.Text)).AddDays(-1), "dd/MM/yyyy")
        btnDtProceed_Click(sender, e)
    End Sub

    Private Sub BtnNextDate_Click(sender As Object, e As EventArgs) Handles BtnNextDate.Click
        If DtDate.IsBlankDate() Then Exit Sub
        DtDate.Text = Format(CDate(DateModule.GetDateStrInSysFormat(DtDate.Text)).AddDays(1), "dd/MM/yyyy")
        btnDtProceed_Click(sender, e)
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click, BtnBack.Click
        Me.Close()
    End Sub

    Private Sub LedgerBook_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub BtnPartyBack_Click(sender As Object, e As EventArgs) Handles BtnPartyBack.Click
        PnlParty.Visible = False : PnlGrid.Visible = True : TxtSelAcc.Focus()
    End Sub

    Private Sub CmbPCate_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbPCate.SelectedIndexChanged
        TxtSelAcc.DbCondition = IIf(CmbPCate.SelectedIndex > 0, "TYPE = " & CmbPCate.SelectedIndex, "")
    End Sub

    Private Sub RdBal_KeyDown(sender As Object, e As KeyEventArgs) Handles RdBal.KeyDown, RdSTD.KeyDown
        If e.KeyCode = Keys.Enter Then BtnProceed_Click(sender, e)
    End Sub

    Private Sub DgDebit_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DgDebit.CellEnter, DgCredit.CellEnter
        Dim xDg As DataGridView = sender
        If IsNothing(xDg.CurrentRow) Then Exit Sub
        Dim xPre As String = IIf(xDg Is DgDebit, "Db", "Cr")
        LblAccName.Text = xDg.CurrentRow.Cells("Dg" & xPre & "AcNm").Value & ""
        LblRefNo.Text = xDg.CurrentRow.Cells("Dg" & xPre & "RefNo").Value & ""
        LblRemark.Text = xDg.CurrentRow.Cells("Dg" & xPre & "Remark").Value & ""
    End Sub

    ''' <summary>
    ''' Typing on a grid moves to the first row whose name starts with the typed letter.
    ''' </summary>
    Private Sub DgDebit_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DgDebit.KeyPress, DgCredit.KeyPress
        Dim xDg As DataGridView = sender
        Dim xCol As String = IIf(xDg Is DgDebit, DgDbAcNm.Name, DgCrAcNm.Name)
        For Each xRow As DataGridViewRow In xDg.Rows
            If UCase(xRow.Cells(xCol).Value & "").StartsWith(UCase(e.KeyChar)) Then xDg.CurrentCell = xRow.Cells(xCol) : Exit For
        Next
    End Sub

    Private Sub TxtSearch_TextChanged(sender As Object, e As EventArgs) Handles TxtSearch.TextChanged, txtSearch1.TextChanged
        Dim xDg As DataGridView = IIf(sender Is TxtSearch, DgDebit, DgCredit)
        Dim xCol As String = IIf(xDg Is DgDebit, DgDbAcNm.Name, DgCrAcNm.Name)
        For Each xRow As DataGridViewRow In xDg.Rows
            If UCase(xRow.Cells(xCol).Value & "").Contains(UCase(CType(sender, TextBox).Text)) Then xDg.CurrentCell = xRow.Cells(xCol) : Exit For
        Next
    End Sub

    Private Sub TxtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtSearch.KeyDown, txtSearch1.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
            If sender Is TxtSearch Then DgDebit.Focus() Else DgCredit.Focus()
        End If
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ViewReport(plbs.PRN_GLEDGER, Me, True, False, False)
    End Sub

    ''' <summary>
    ''' Writes the two grids to a tab separated file and opens it.
    ''' </summary>
    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        Dim xFile As String = IO.Path.Combine(IO.Path.GetTempPath, "LEDGER" & SelAcId & ".xls")
        Dim xSb As New System.Text.StringBuilder
        For Each xDg As DataGridView In New DataGridView() {DgDebit, DgCredit}
            For Each xRow As DataGridViewRow In xDg.Rows
                xSb.AppendLine(xRow.Cells(0).Value & vbTab & xRow.Cells(1).Value & vbTab & xRow.Cells(2).Value & vbTab & xRow.Cells(5).Value & vbTab & xRow.Cells(6).Value)
            Next
        Next
        IO.File.WriteAllText(xFile, xSb.ToString)
        Try : Process.Start(xFile) : Catch : End Try
    End Sub

    Private Sub btnJV_Click(sender As Object, e As EventArgs) Handles btnJV.Click
        JVBook.Show()
    End Sub

    Private Sub btnGroupLedger_Click(sender As Object, e As EventArgs) Handles btnGroupLedger.Click
        lblGroupLedger.Visible = Not lblGroupLedger.Visible
        If SelAcId > 0 Then ProcLedgOk(SelAcId, SelAcTypeID, lblGroupLedger.Visible)
    End Sub

    ''' <summary>
    ''' RkArr: DEBIT and CREDIT hold the row lists, 3 and 4 their totals.
    ''' </summary>
    Private Sub InitRKArrArray(ByRef xArr As Object)
        Dim xNew(4) As Object
        xNew(DEBIT) = New ArrayList : xNew(CREDIT) = New ArrayList
        xNew(3) = 0.0 : xNew(4) = 0.0
        xArr = xNew
    End Sub

    ''' <summary>
    ''' TranArr(1) and (2) get the debit and credit totals of the account with its opening
    ''' balance on its side, TranArr(3) the opening balance (positive is debit).
    ''' </summary>
    Private Sub GetLVertAcc(ByVal AccNo As Integer, ByVal AccType As Integer, ByRef TranArr As Object)
        Dim xOp As Double = Val(GetValueP(xYrCon, "SELECT OPBAL FROM BALANCE WHERE SRNO = ?", AccNo) & "")
        TranArr(3) += xOp
        TranArr(1) += Val(GetValueP(xYrCon, "SELECT SUM(AMOUNT) FROM LEDGER WHERE AMOUNT > 0 AND DBACC = ?", AccNo) & "") + IIf(xOp > 0, xOp, 0)
        TranArr(2) += Math.Abs(Val(GetValueP(xYrCon, "SELECT SUM(AMOUNT) FROM LEDGER WHERE AMOUNT < 0 AND DBACC = ?", AccNo) & "")) + IIf(xOp < 0, -xOp, 0)
    End Sub

    ''' <summary>
    ''' Adds the entries of the same-named account of another company of the group (year xYear,
    ''' -1 for the current one) to ClubArr and its totals to TranArr.
    ''' </summary>
    Private Sub ClubLedgerArr(ByVal AccNo As Integer, ByVal CompSrNo As Integer, ByRef TranArr As Object, ByRef ClubArr As Object, ByVal xYear As Integer)
        Dim xDb As New Tool.MyDatabase
        Try
            Dim xPath As String = DATAPATH & "\" & CompSrNo & "\" & IIf(xYear = -1, CurrYear, xYear) & "\ACCYEAR.MDB"
            If Not IO.File.Exists(xPath) Then Exit Sub
            Dim xName As String = GetValueP(structY.Con, "SELECT PARTYNM FROM BALANCE WHERE SRNO = ?", AccNo) & ""
            xDb.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & xPath & ";Jet OLEDB:Database Password=" & MstrPswd & ";")
            Dim xAcc As Integer = Val(GetValueP(xDb.Con, "SELECT SRNO FROM BALANCE WHERE PARTYNM = ?", xName) & "")
            If xAcc <= 0 Then Exit Sub
            Dim xNick As String = GetValueP(structM.Con, "SELECT NICKNM FROM COMPANY WHERE SRNO = ?", CompSrNo) & ""
            Dim xCmd As New OleDbCommand("SELECT * FROM LEDGER WHERE AMOUNT <> 0 AND DBACC = ? ORDER BY DATE", xDb.Con)
            xCmd.Parameters.AddWithValue("?", xAcc)
            Dim xDr As OleDbDataReader = xCmd.ExecuteReader
            While xDr.Read
                Dim xCol As Integer = IIf(xDr("Amount") > 0, DEBIT, CREDIT)
                ClubArr(xCol).Add(New Object() {Nothing, xDr("CrAcc"), xDr("Date"), Math.Abs(xDr("Amount")), xDr("RefNo"), xDr("Remark"), xDr("Link"), xDr("EntType"),
                                   GetValueP(xDb.Con, "SELECT PARTYNM FROM BALANCE WHERE SRNO = ?", xDr("CrAcc")), xNick})
                ClubArr(IIf(xCol = DEBIT, 3, 4)) += Math.Abs(xDr("Amount"))
                TranArr(IIf(xCol = DEBIT, 1, 2)) += Math.Abs(xDr("Amount"))
            End While
            DisposeCmd(xCmd, xDr, Nothing)
        Catch
        Finally
            If Not IsNothing(xDb.Con) Then xDb.Con.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Fills a debit or credit grid from the rows of RkArr: (1) account, (2) date, (3) amount,
    ''' (4) ref. no., (5) remark, (6) link, (7) entry type, (8) name, (9) company nick name.
    ''' </summary>
    Private Sub FillAccGrid(ByRef xDg As DataGridView, ByVal xRows As Object)
        Dim xPre As String = IIf(xDg Is DgDebit, "Db", "Cr")
        xDg.Rows.Clear()
        For Each xRow In xRows
            Dim i As Integer = xDg.Rows.Add()
            Dim xDate As String = xRow(2) & ""
            xDg.Rows(i).Cells("Dg" & xPre & "AcDt").Value = xDate
            If xDate.Length = 8 Then xDg.Rows(i).Cells("DDg" & xPre & "AcDt").Value = SetDateInShowFormat(xDate)
            xDg.Rows(i).Cells("Dg" & xPre & "AcId").Value = xRow(1)
            xDg.Rows(i).Cells("Dg" & xPre & "AcNm").Value = IIf(Val(xRow(2) & "") = -1, "Opening Balance", IIf(Val(xRow(2) & "") = -2, "Closing Balance", xRow(8)))
            xDg.Rows(i).Cells("Dg" & xPre & "AcAmt").Value = Transform(Math.Abs(Val(xRow(3) & "")), "99999999999.99").Trim
            xDg.Rows(i).Cells("Dg" & xPre & "RefNo").Value = xRow(4)
            xDg.Rows(i).Cells("Dg" & xPre & "Remark").Value = xRow(5)
            xDg.Rows(i).Cells("Dg" & xPre & "LINK").Value = xRow(6)
            xDg.Rows(i).Cells("Dg" & xPre & "AcType").Value = xRow(7)
            xDg.Rows(i).Cells("Dg" & xPre & "NickNm").Value = xRow(9)
        Next
    End Sub

End Class
End Namespace
