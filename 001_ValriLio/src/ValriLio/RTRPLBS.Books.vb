Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' Trading account, profit and loss account and balance sheet from the closing balances of the
''' year. Each side is a list of nodes {DBBAL, CRBAL, CLBAL, SUBARR, TYPE, CODE, SRNO}: TYPE 1 a
''' schedule (ACCOUNT, its sub-schedules and accounts in SUBARR), TYPE 2 an account (BALANCE),
''' TYPE 0 a line of text (gross / net profit or loss) held in SRNO. An account stands under its
''' debit-side schedule (DBID) when its closing balance is debit, else under its credit-side one.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class RTRPLBS
    Inherits System.Windows.Forms.Form

    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Private DbArrM As ArrayList, CrArrM As ArrayList

    Private Sub InitializeComponent()
        Me.LblTitle = New Label : Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton
        Me.PnlLedgAcc = New mySWTOOL.melraRel.MyPnlDGrdLst : Me.BtnProceed = New Button : Me.Panel1 = New Panel
        Me.RdDblDet = New RadioButton : Me.RdDblSumm = New RadioButton : Me.RdStdSingle = New RadioButton
        Me.chkUptoDate = New CheckBox : Me.DtTo = New mySWTOOL.melraRel.Mydate1.MyDate
        Me.PnlDet = New Panel : Me.BtnDetBack = New mySWTOOL.melraRel.MyButton.StylishButton : Me.LblDetText = New Label : Me.DgDet = New DataGridView
        Me.PnlGrid = New Panel : Me.BtnPrint = New Button : Me.Dg = New DataGridView : Me.btnExcel = New Button : Me.btnJV = New Button
        Me.DgDDesc = NewCol("DgDDesc", "PARTICULARS", 450) : Me.DgDAmt = NewCol("DgDAmt", "AMOUNT", 150) : Me.DgDType = NewCol("DgDType", "", 0)
        Me.DgDSrno = NewCol("DgDSrno", "", 0) : Me.DGDArrId = NewCol("DGDArrId", "", 0)
        Me.DgDebDes = NewCol("DgDebDes", "DEBIT", 230) : Me.DgDebAmt1 = NewCol("DgDebAmt1", "", 80) : Me.DgDebAmt = NewCol("DgDebAmt", "AMOUNT", 90)
        Me.DgDebType = NewCol("DgDebType", "", 0) : Me.DgDebSrno = NewCol("DgDebSrno", "", 0) : Me.DgDebArrId = NewCol("DgDebArrId", "", 0)
        Me.DgCredDes = NewCol("DgCredDes", "CREDIT", 230) : Me.DgCredAmt1 = NewCol("DgCredAmt1", "", 80) : Me.DgCredAmt = NewCol("DgCredAmt", "AMOUNT", 90)
        Me.DgCredType = NewCol("DgCredType", "", 0) : Me.DgCredSrno = NewCol("DgCredSrno", "", 0) : Me.DgCredArrId = NewCol("DgCredArrId", "", 0)
        Me.SuspendLayout()
        Me.DgDet.Columns.AddRange(New DataGridViewColumn() {DgDDesc, DgDAmt, DgDType, DgDSrno, DGDArrId})
        Me.Dg.Columns.AddRange(New DataGridViewColumn() {DgDebDes, DgDebAmt1, DgDebAmt, DgDebType, DgDebSrno, DgDebArrId, DgCredDes, DgCredAmt1, DgCredAmt, DgCredType, DgCredSrno, DgCredArrId})
        For Each xDg As DataGridView In New DataGridView() {Dg, DgDet}
            xDg.AllowUserToAddRows = False : xDg.AllowUserToDeleteRows = False : xDg.ReadOnly = True
            xDg.RowHeadersVisible = False : xDg.SelectionMode = DataGridViewSelectionMode.CellSelect
        Next
        Me.LblTitle.SetBounds(0, 0, 800, 30) : Me.LblTitle.Text = "TRADING ACCOUNT" : Me.LblTitle.TextAlign = ContentAlignment.MiddleCenter
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, FontStyle.Bold)
        Me.btn_exit.SetBounds(765, 3, 30, 24) : Me.btn_exit.Text = "X"
        Me.PnlLedgAcc.SetBounds(200, 120, 400, 200)
        Me.Panel1.SetBounds(10, 10, 380, 90)
        Me.RdStdSingle.SetBounds(5, 5, 300, 20) : Me.RdStdSingle.Text = "Standard (single column)" : Me.RdStdSingle.Checked = True
        Me.RdDblSumm.SetBounds(5, 30, 300, 20) : Me.RdDblSumm.Text = "Double column (summary)"
        Me.RdDblDet.SetBounds(5, 55, 300, 20) : Me.RdDblDet.Text = "Double column (detail)"
        Me.Panel1.Controls.AddRange(New Control() {RdStdSingle, RdDblSumm, RdDblDet})
        Me.chkUptoDate.SetBounds(15, 110, 90, 20) : Me.chkUptoDate.Text = "Up to date"
        Me.DtTo.SetBounds(110, 108, 100, 21) : Me.DtTo.Visible = False
        Me.BtnProceed.SetBounds(150, 150, 100, 30) : Me.BtnProceed.Text = "&Proceed"
        Me.PnlLedgAcc.Controls.AddRange(New Control() {Panel1, chkUptoDate, DtTo, BtnProceed})
        Me.PnlGrid.SetBounds(0, 32, 800, 480) : Me.PnlGrid.Visible = False
        Me.Dg.SetBounds(3, 3, 794, 430)
        Me.BtnPrint.SetBounds(3, 440, 90, 35) : Me.BtnPrint.Text = "&Print"
        Me.btnExcel.SetBounds(98, 440, 90, 35) : Me.btnExcel.Text = "&Excel"
        Me.btnJV.SetBounds(193, 440, 90, 35) : Me.btnJV.Text = "&Journal"
        Me.PnlGrid.Controls.AddRange(New Control() {Dg, BtnPrint, btnExcel, btnJV})
        Me.PnlDet.SetBounds(100, 60, 600, 420) : Me.PnlDet.Visible = False : Me.PnlDet.BorderStyle = BorderStyle.FixedSingle
        Me.LblDetText.SetBounds(3, 3, 500, 20)
        Me.BtnDetBack.SetBounds(510, 1, 85, 24) : Me.BtnDetBack.Text = "&Back"
        Me.DgDet.SetBounds(3, 28, 592, 385)
        Me.PnlDet.Controls.AddRange(New Control() {LblDetText, BtnDetBack, DgDet})
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.AddRange(New Control() {PnlDet, PnlGrid, PnlLedgAcc, btn_exit, LblTitle})
        Me.KeyPreview = True
        Me.Name = "RTRPLBS"
        Me.Text = "ANNUAL STATEMENTS"
        Me.ResumeLayout(False)
    End Sub

    Private Shared Function NewCol(ByVal xName As String, ByVal xHead As String, ByVal xWidth As Integer) As DataGridViewTextBoxColumn
        Dim xCol As New DataGridViewTextBoxColumn
        xCol.Name = xName : xCol.HeaderText = xHead : xCol.SortMode = DataGridViewColumnSortMode.NotSortable
        If xWidth > 0 Then xCol.Width = xWidth Else xCol.Visible = False
        Return xCol
    End Function

    Private Sub chkUptoDate_CheckedChanged(sender As Object, e As EventArgs) Handles chkUptoDate.CheckedChanged
        DtTo.Visible = chkUptoDate.Checked
        If chkUptoDate.Checked And DtTo.IsBlankDate() Then DtTo.Text = "31/03/" & (CurrYear + 1)
    End Sub

    ''' <summary>
    ''' The closing balance of an account up to DtTo when "up to date" is chosen, else its stored
    ''' closing balance.
    ''' </summary>
    Private Function AccBalance(ByVal xDr As OleDbDataReader) As Double
        If chkUptoDate.Checked AndAlso Not IsBlankDate(DtTo.Text) Then
            Return LedgerBook.GetOpClBalDt(SetDateInSaveFormat(DtTo.Text), xDr("SRNO"), True)
        End If
        Return Val(xDr("CLBAL").ToString)
    End Function

    ''' <summary>
    ''' The node of schedule xSchId with its sub-schedules and accounts; xDepth grows with each
    ''' level below.
    ''' </summary>
    Private Function SchNode(ByVal xSchId As Integer, ByVal xLevel As Integer, ByRef xDepth As Integer) As Object()
        Dim xSub As New ArrayList
        Dim xCl As Double = 0
        xDepth = Math.Max(xDepth, xLevel)
        Dim xChild As New List(Of Integer)
        Dim xCmd As New OleDbCommand("SELECT SRNO FROM ACCOUNT WHERE HEAD = ? AND SRNO <> ? ORDER BY SRNO", structC.Con)
        xCmd.Parameters.AddWithValue("?", xSchId) : xCmd.Parameters.AddWithValue("?", xSchId)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        While xDr.Read : xChild.Add(Val(xDr(0).ToString)) : End While
        DisposeCmd(xCmd, xDr, Nothing)
        For Each xId As Integer In xChild
            Dim xNode As Object() = SchNode(xId, xLevel + 1, xDepth)
            If Val(xNode(CLBAL)) <> 0 Then xSub.Add(xNode) : xCl += xNode(CLBAL)
        Next
        xCmd = New OleDbCommand("SELECT * FROM BALANCE WHERE DBID = ? OR CRID = ? ORDER BY PARTYNM", structY.Con)
        xCmd.Parameters.AddWithValue("?", xSchId) : xCmd.Parameters.AddWithValue("?", xSchId)
        xDr = xCmd.ExecuteReader
        While xDr.Read
            Dim xBal As Double = Math.Round(AccBalance(xDr), 2)
            Dim xSide As Integer = IIf(xBal >= 0, Val(xDr("DBID").ToString), Val(xDr("CRID").ToString))
            If xBal <> 0 And xSide = xSchId Then
                xSub.Add(New Object() {Math.Max(xBal, 0), Math.Max(-xBal, 0), xBal, Nothing, 2, xDr("PARTYNM").ToString, Val(xDr("SRNO").ToString)})
                xCl += xBal
            End If
        End While
        DisposeCmd(xCmd, xDr, Nothing)
        xCl = Math.Round(xCl, 2)
        Return New Object() {Math.Max(xCl, 0), Math.Max(-xCl, 0), xCl, xSub, 1, GetValueP(structC.Con, "SELECT NAME FROM ACCOUNT WHERE SRNO = ?", xSchId), xSchId}
    End Function

    ''' <summary>
    ''' The nodes under the root schedule named xRootNm, and their total closing balance.
    ''' </summary>
    Private Function SideArr(ByVal xRootNm As String, ByRef xTotal As Double, ByRef xDepth As Integer) As ArrayList
        Dim xRoot As Integer = Val(GetValueP(structC.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME = ?", xRootNm))
        Dim xArr As New ArrayList
        xTotal = 0
        If xRoot > 0 Then
            Dim xNode As Object() = SchNode(xRoot, 1, xDepth)
            xArr = xNode(SUBARR)
            xTotal = xNode(CLBAL)
        End If
        Return xArr
    End Function

    ''' <summary>
    ''' The trading account: direct expenses and purchases against sales and direct incomes.
    ''' Returns the gross profit (negative for a loss); with xCalcOnly nothing is shown.
    ''' </summary>
    Public Function TradView(ByVal RView As Integer, ByVal xCalcOnly As Boolean) As Double
        Dim xDepth As Integer = 1, xDb As Double, xCr As Double
        Dim xDbArr As ArrayList = SideArr("Trading-Debit", xDb, xDepth)
        Dim xCrArr As ArrayList = SideArr("Trading-Credit", xCr, xDepth)
        Dim xGP As Double = Math.Round(-xCr - xDb, 2)
        If Not xCalcOnly Then
            If xGP > 0 Then xDbArr.Add(TextNode("Gross Profit c/d", xGP))
            If xGP < 0 Then xCrArr.Add(TextNode("Gross Loss c/d", xGP))
            ShowStatement(RView, xDepth, xDbArr, xCrArr, xDb + Math.Max(xGP, 0), -xCr + Math.Max(-xGP, 0))
        End If
        Return xGP
    End Function

    ''' <summary>
    ''' The profit and loss account: expenses against incomes, with the gross result brought
    ''' down. Returns the net profit (negative for a loss).
    ''' </summary>
    Public Function P_lView(ByVal RView As Integer, ByVal xCalcOnly As Boolean) As Double
        Dim xGP As Double = TradView(RView, True)
        Dim xDepth As Integer = 1, xDb As Double, xCr As Double
        Dim xDbArr As ArrayList = SideArr("Expense", xDb, xDepth)
        Dim xCrArr As ArrayList = SideArr("Income", xCr, xDepth)
        If xGP > 0 Then xCrArr.Insert(0, TextNode("Gross Profit b/d", -xGP))
        If xGP < 0 Then xDbArr.Insert(0, TextNode("Gross Loss b/d", -xGP))
        Dim xDbTot As Double = xDb + Math.Max(-xGP, 0), xCrTot As Double = -xCr + Math.Max(xGP, 0)
        Dim xNP As Double = Math.Round(xCrTot - xDbTot, 2)
        If Not xCalcOnly Then
            If xNP > 0 Then xDbArr.Add(TextNode("Net Profit", xNP))
            If xNP < 0 Then xCrArr.Add(TextNode("Net Loss", xNP))
            ShowStatement(RView, xDepth, xDbArr, xCrArr, xDbTot + Math.Max(xNP, 0), xCrTot + Math.Max(-xNP, 0))
        End If
        Return xNP
    End Function

    ''' <summary>
    ''' The balance sheet: liabilities (with the net profit) against assets (with a net loss).
    ''' Returns the difference of the two sides, 0 when it balances.
    ''' </summary>
    Public Function B_lView(ByVal RView As Integer) As Double
        Dim xNP As Double = P_lView(RView, True)
        Dim xDepth As Integer = 1, xLb As Double, xAs As Double
        Dim xLbArr As ArrayList = SideArr("Liabilities", xLb, xDepth)
        Dim xAsArr As ArrayList = SideArr("Asset", xAs, xDepth)
        If xNP > 0 Then xLbArr.Add(TextNode("Net Profit", -xNP))
        If xNP < 0 Then xAsArr.Add(TextNode("Net Loss", -xNP))
        Dim xLbTot As Double = Math.Round(-xLb + Math.Max(xNP, 0), 2), xAsTot As Double = Math.Round(xAs + Math.Max(-xNP, 0), 2)
        ShowStatement(RView, xDepth, xLbArr, xAsArr, xLbTot, xAsTot)
        Return Math.Round(xLbTot - xAsTot, 2)
    End Function

    Private Function TextNode(ByVal xText As String, ByVal xBal As Double) As Object()
        Return New Object() {Math.Abs(xBal), Math.Abs(xBal), xBal, Nothing, 0, xText, xText}
    End Function

    ''' <summary>
    ''' Shows the two sides in the grid (or prints them when GridView is off) and keeps them for
    ''' the zoom into a schedule.
    ''' </summary>
    Private Sub ShowStatement(ByVal RView As Integer, ByVal xDepth As Integer, ByVal xDbArr As ArrayList, ByVal xCrArr As ArrayList, ByVal xDbTot As Double, ByVal xCrTot As Double)
        DbArrM = xDbArr : CrArrM = xCrArr
        Tar(1) = xDbTot : Tar(2) = xCrTot
        Select Case Flag
            Case TRADING : DgDebDes.HeaderText = "DEBIT" : DgCredDes.HeaderText = "CREDIT"
            Case PROLOSS : DgDebDes.HeaderText = "EXPENSES" : DgCredDes.HeaderText = "INCOMES"
            Case BLSHEET : DgDebDes.HeaderText = "LIABILITIES" : DgCredDes.HeaderText = "ASSETS"
        End Select
        ' The single column view lists both sides one under the other, on screen and in print.
        Dim xJnt As New ArrayList
        For Each xNode In xDbArr : xJnt.Add(CodedNode(xNode, DgDebDes.HeaderText)) : Next
        For Each xNode In xCrArr : xJnt.Add(CodedNode(xNode, DgCredDes.HeaderText)) : Next
        If Not GridView Then
            PrintPTArr(Handle, RView, xDepth, IIf(RView = 1, xJnt, xDbArr), xCrArr, xDbTot, xCrTot, Flag)
            Exit Sub
        End If
        Dg.Rows.Clear()
        Dg.ColumnHeadersVisible = True
        If RView = 1 Then
            ViewVertAcc(xJnt)
            Exit Sub
        End If
        DgDebDes.Width = 230 : DgCredDes.Width = 230
        DgDebAmt.Visible = True : DgCredDes.Visible = True : DgCredAmt.Visible = True
        DgDebAmt1.Visible = (RView = 3) : DgCredAmt1.Visible = (RView = 3)
        Dim xRows As Integer = Math.Max(xDbArr.Count, xCrArr.Count)
        For i As Integer = 0 To xRows - 1
            Dim r As Integer = Dg.Rows.Add()
            If i < xDbArr.Count Then SetSideCells(r, "Deb", xDbArr(i), i)
            If i < xCrArr.Count Then SetSideCells(r, "Cred", xCrArr(i), i)
        Next
        Dim t As Integer = Dg.Rows.Add()
        Dg.Rows(t).DefaultCellStyle.Font = New Drawing.Font(Dg.DefaultCellStyle.Font, FontStyle.Bold)
        Dg.Item("DgDebDes", t).Value = "TOTAL" : Dg.Item("DgDebAmt", t).Value = Transform(xDbTot, "9999999999.99")
        Dg.Item("DgCredDes", t).Value = "TOTAL" : Dg.Item("DgCredAmt", t).Value = Transform(xCrTot, "9999999999.99")
    End Sub

    Private Function CodedNode(ByVal xNode As Object, ByVal xSide As String) As Object()
        Dim xCopy As Object() = CType(xNode, Object()).Clone
        xCopy(CODE) = Padr(xSide & " : " & xNode(CODE), 60, " ") & Transform(Math.Abs(Val(xNode(CLBAL))), "9999999999.99")
        Return xCopy
    End Function

    Private Sub SetSideCells(ByVal r As Integer, ByVal xPre As String, ByVal xNode As Object, ByVal xArrId As Integer)
        Dg.Item("Dg" & xPre & "Des", r).Value = xNode(CODE)
        Dg.Item("Dg" & xPre & "Amt", r).Value = Transform(Math.Abs(Val(xNode(CLBAL))), "9999999999.99")
        Dg.Item("Dg" & xPre & "Type", r).Value = xNode(TYPE)
        Dg.Item("Dg" & xPre & "Srno", r).Value = xNode(SRNO)
        Dg.Item("Dg" & xPre & "ArrId", r).Value = xArrId
    End Sub

    ''' <summary>
    ''' Enter on a schedule opens its detail; on an account, its ledger.
    ''' </summary>
    Private Sub Dg_KeyDown(sender As Object, e As KeyEventArgs) Handles Dg.KeyDown
        If e.KeyCode <> Keys.Enter OrElse IsNothing(Dg.CurrentCell) Then Exit Sub
        e.Handled = True
        Dim xCred As Boolean = Dg.Columns(Dg.CurrentCell.ColumnIndex).Name.StartsWith("DgCred")
        Dim xArr As ArrayList = IIf(xCred, CrArrM, DbArrM)
        Dim xId = Dg.Item(IIf(xCred, "DgCredArrId", "DgDebArrId"), Dg.CurrentCell.RowIndex).Value
        If IsNothing(xArr) OrElse IsNothing(xId) Then Exit Sub
        PrevArr = New ArrayList
        ZoomView(xArr, CInt(xId))
    End Sub

    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        Dim xFile As String = IO.Path.Combine(IO.Path.GetTempPath, LblTitle.Text.Replace("&&", "&").Replace(" ", "_") & ".xls")
        Dim xSb As New System.Text.StringBuilder
        For Each xRow As DataGridViewRow In Dg.Rows
            xSb.AppendLine(xRow.Cells("DgDebDes").Value & vbTab & xRow.Cells("DgDebAmt").Value & vbTab & xRow.Cells("DgCredDes").Value & vbTab & xRow.Cells("DgCredAmt").Value)
        Next
        IO.File.WriteAllText(xFile, xSb.ToString)
        Try : Process.Start(xFile) : Catch : End Try
    End Sub

    Private Sub btnJV_Click(sender As Object, e As EventArgs) Handles btnJV.Click
        JVBook.FromBSheet = True
        JVBook.Show()
    End Sub

End Class
End Namespace
