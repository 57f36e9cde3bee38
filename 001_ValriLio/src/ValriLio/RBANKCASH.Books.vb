Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' The bank book and the cash book reports (Flag RBANK or RCASH): daily book, statement, cheques
''' or pay-in slips only, day summary and bank reconciliation of the account chosen, for all its
''' parties or those ticked, over the period chosen; printed through PrintOpt (R_Bank).
''' </summary>
Partial Public Class RBANKCASH
    Inherits System.Windows.Forms.Form

    Public Const RBANK As Integer = 1, RCASH As Integer = 2
    Public Flag As Integer
    ' Slots of the running state of one account (OkToPrint / Form8s / SVar).
    Private Const OKPRINT As Integer = 0, FHANDLE As Integer = 1, CCDATE As Integer = 2, DATE1 As Integer = 3, DATE2 As Integer = 4,
                  DEBTOT As Integer = 5, CRDTOT As Integer = 6, BALTOT As Integer = 7, DATEDB As Integer = 8, DATECR As Integer = 9
    Private PrnOpFlg As Boolean
    Private cmdstr As String = ""

    Private Sub RBANKCASH_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            SetFrmLocation(Me, -1, -1, -1, True)
            LblTitle.Text = IIf(Flag = RBANK, "BANK BOOK", "CASH BOOK")
            MDISAcc.tStripNeMo.Text = LblTitle.Text
            LblBANK.Text = IIf(Flag = RBANK, "Bank A/c", "Cash A/c")
            RdDailyBBook.Text = IIf(Flag = RBANK, "Daily Bank Book", "Daily Cash Book")
            RdBankStat.Text = IIf(Flag = RBANK, "Bank Statement", "Cash Statement")
            RdCheque.Text = IIf(Flag = RBANK, "Only Cheques", "Only Payments")
            RdPSlip.Text = IIf(Flag = RBANK, "Only Pay-in-slips", "Only Receipts")
            RdBankReCon.Visible = (Flag = RBANK)
            txtBank.DbSourcePath = YEARPATH
            txtBank.DbCondition = "TYPE=" & IIf(Flag = RBANK, Transactions.T_BANK, Transactions.T_CASH)
            Dim xAcId As Integer = Val(SetupArr(IIf(Flag = RBANK, SBANKAC, SCASHAC)) & "")
            If xAcId > 0 Then txtBank.SetHelpValue(xAcId)
            FillPartyList()
            RdDailyBBook.Checked = True : RdAnnaul.Checked = True : RdAllP.Checked = True : rdC2B.Checked = True
            RdDailyBBook_CheckedChanged(sender, e) : RdAllP_CheckedChanged(sender, e) : RdAnnaul_CheckedChanged(sender, e)
            PnlParty.Visible = False
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub

    Private Sub FillPartyList()
        DgParty.Rows.Clear()
        Dim xCmd As New OleDbCommand("SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,SRNO FROM BALANCE ORDER BY PARTYNM", structY.Con)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        While xDr.Read
            DgParty.Rows.Add(False, xDr("PARTYNM"), xDr("TYPE"), xDr("PARTYPTY"), xDr("GSTNO"), xDr("CLBAL"), xDr("PAREA"), xDr("PCITY"), xDr("SRNO"))
        End While
        DisposeCmd(xCmd, xDr, Nothing)
    End Sub

    ''' <summary>
    ''' The report chosen on the form, into plbs.filestr: the HTML book of SpecBankState, or the text
    ''' book of R_Bank_Gen when PrintOpt prints for DOS.
    ''' </summary>
    Public Sub R_Bank()
        Dim BankArr As Object() = {Nothing, Val(txtBank.HelpValues(txtBank.DbFieldNames.Length - 1) & "")}
        Dim xParty As New List(Of Object) From {Nothing}
        If RdSingleP.Checked Then
            For Each xRow As DataGridViewRow In DgParty.Rows
                If CBool(xRow.Cells(DgPTick.Name).Value) Then xParty.Add(xRow.Cells(DgPSrNo.Name).Value)
            Next
        End If
        Dim PrArr As Object() = xParty.ToArray
        Dim RScope As Integer = IIf(RdDailyBBook.Checked, 1, IIf(RdBankStat.Checked, 2, IIf(RdCheque.Checked, 3, IIf(RdPSlip.Checked, 4, IIf(RdDaySum.Checked, 5, 6)))))
        Dim SScope As Boolean = ChkRunBal.Checked And (RScope = 2 Or RScope = 6)
        Dim xPrnOpt As PrintOpt = Application.OpenForms("PrintOpt")
        If Not IsNothing(xPrnOpt) AndAlso xPrnOpt.DosFlg Then
            For Cnt As Integer = 1 To BankArr.Length - 1
                PrnOpFlg = True
                R_Bank_Gen(BankArr(Cnt), Flag, Handle, RScope, SScope, ChkRemarks.Checked, DtFrom.SetDateInSaveFormat, DtTo.SetDateInSaveFormat, PrArr)
            Next
        Else
            SpecBankState(BankArr, Flag, 0, RScope, SScope, ChkRemarks.Checked, CurrYear & "0401", (CurrYear + 1) & "0331", PrArr)
        End If
    End Sub

    ''' <summary>
    ''' The heading of a text book page: the whole heading (HLn 1 to 11) on the first page, the
    ''' account and the column heading (HLn 8 to 11) on the pages that continue it.
    ''' </summary>
    Private Sub PrnBCHead(ByVal Handle As Object, ByVal HLn As Object, ByRef Crow As Object, ByVal FirstPage As Boolean)
        For I As Integer = IIf(FirstPage, 1, 8) To 11
            plbs.PrintLine(Handle, HLn(I) & "")
            Crow += 1
        Next
    End Sub

    ''' <summary>
    ''' The total line of a text book page: the lead text (its start replaced by "TOTAL"), then the
    ''' debit and credit totals (only the paid total for scope 3, the received one for scope 4) and,
    ''' with the running balance, the balance.
    ''' </summary>
    Private Function MakeFootStr(ByVal RScope As Object, ByVal SScope As Object, ByVal HLn As Object, ByVal SVar As Object, ByVal xLead As String) As String
        Dim xStr As String = "TOTAL" & Mid(xLead, 6)
        Select Case RScope
            Case 3 : xStr &= Transform(SVar(CRDTOT), "9999999999.99")
            Case 4 : xStr &= Transform(SVar(DEBTOT), "9999999999.99")
            Case Else
                xStr &= Transform(SVar(DEBTOT), "9999999999.99") & Transform(SVar(CRDTOT), "99999999.99")
                If SScope And (RScope = 2 Or RScope = 6) Then xStr &= Transform(Math.Abs(SVar(BALTOT)), "99999999.99") & IIf(SVar(BALTOT) > 0, "+", "-")
        End Select
        Return xStr
    End Function

    ''' <summary>
    ''' Fills a report template whose part from &lt;Tag1&gt; to &lt;/Tag2&gt; repeats: each Tag1 item of
    ''' DataArr starts a copy of that part, and the Tag2 item after it fills the same copy (a Tag2 item
    ''' with no copy waiting for it starts one of its own). An item {TAG, {rows, field1, field2 ...}}
    ''' fills the text between &lt;TAG&gt; and &lt;/TAG&gt; once per row; an item {field, value} replaces
    ''' the field. With xAddHead, xHeadText comes before the result.
    ''' </summary>
    Public Shared Function GetReportDetail(ByVal DataArr As Object, ByVal xTemplate As String, ByVal xTag1 As String, ByVal xTag2 As String, ByVal xAddHead As Boolean, ByVal xHeadText As String) As String
        Dim xText As String = xTemplate & "", xRest As New ArrayList
        Dim xBgn As Integer = xText.IndexOf("<" & xTag1 & ">"), xEnd As Integer = xText.IndexOf("</" & xTag2 & ">")
        If xBgn > -1 And xEnd > xBgn Then
            xEnd += xTag2.Length + 3
            Dim xPart As String = xText.Substring(xBgn, xEnd - xBgn), xOut As New System.Text.StringBuilder, xCur As String = Nothing
            For Each xItem In DataArr
                Dim xName As String = xItem(0).ToString
                If xName = xTag1 Or xName = xTag2 Then
                    If IsNothing(xCur) OrElse xName = xTag1 OrElse xCur.IndexOf("<" & xTag2 & ">") < 0 Then
                        If Not IsNothing(xCur) Then xOut.Append(FillBlock(FillBlock(xCur, xTag1, Nothing), xTag2, Nothing))
                        xCur = xPart
                    End If
                    xCur = FillBlock(xCur, xName, xItem(1))
                Else
                    xRest.Add(xItem)
                End If
            Next
            If Not IsNothing(xCur) Then xOut.Append(FillBlock(FillBlock(xCur, xTag1, Nothing), xTag2, Nothing))
            xText = xText.Substring(0, xBgn) & xOut.ToString & xText.Substring(xEnd)
        Else
            xRest.AddRange(DataArr)
        End If
        For Each xItem In xRest
            If IsArray(xItem(1)) Then
                xText = FillBlock(xText, xItem(0).ToString, xItem(1))
            Else
                xText = xText.Replace(xItem(0).ToString, IIf(IsDBNull(xItem(1)) Or IsNothing(xItem(1)), "", xItem(1)).ToString)
            End If
        Next
        Return IIf(xAddHead, xHeadText & "", "") & xText
    End Function

    ''' <summary>
    ''' The text between &lt;xTag&gt; and &lt;/xTag&gt; once per row of xSpec(0), field xSpec(k) taking
    ''' the row's cell k-1 (a row that is a single value fills the first field); the tags are dropped.
    ''' With no xSpec the part is dropped.
    ''' </summary>
    Private Shared Function FillBlock(ByVal xText As String, ByVal xTag As String, ByVal xSpec As Object) As String
        Dim xBgn As Integer = xText.IndexOf("<" & xTag & ">"), xEnd As Integer = xText.IndexOf("</" & xTag & ">")
        If xBgn < 0 Or xEnd < xBgn Then Return xText
        Dim xRowText As String = xText.Substring(xBgn + xTag.Length + 2, xEnd - xBgn - xTag.Length - 2), xRows As New System.Text.StringBuilder
        If Not IsNothing(xSpec) AndAlso Not IsNothing(xSpec(0)) Then
            For Each xRow In xSpec(0)
                Dim xLine As String = xRowText
                For xCol As Integer = 1 To xSpec.Length - 1
                    Dim xVal As Object = Nothing
                    If IsArray(xRow) Then
                        If xCol - 1 < xRow.Length Then xVal = xRow(xCol - 1)
                    ElseIf xCol = 1 Then
                        xVal = xRow
                    End If
                    If Not IsNothing(xSpec(xCol)) Then xLine = xLine.Replace(xSpec(xCol).ToString, IIf(IsDBNull(xVal) Or IsNothing(xVal), "", xVal).ToString)
                Next
                xRows.Append(xLine)
            Next
        End If
        Return xText.Substring(0, xBgn) & xRows.ToString & xText.Substring(xEnd + xTag.Length + 3)
    End Function

    Private Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click
        If txtBank.Text.Trim = "" OrElse Val(txtBank.HelpValues(txtBank.DbFieldNames.Length - 1) & "") = 0 Then
            MsgBox("PLEASE SELECT THE " & UCase(LblBANK.Text) & " !", MsgBoxStyle.Information) : txtBank.Focus() : Exit Sub
        End If
        If RdSingleP.Checked And TxtParty.Text.Trim = "" Then MsgBox("PLEASE SELECT THE PARTY !", MsgBoxStyle.Information) : BtnPartyHelp.Focus() : Exit Sub
        If DtFrom.IsBlankDate() Or DtTo.IsBlankDate() Then MsgBox("PLEASE ENTER THE PERIOD !", MsgBoxStyle.Information) : DtFrom.Focus() : Exit Sub
        ViewReport(PRN_BANKCASH, Me, True, False, False)
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        If PnlParty.Visible Then BtnPartyBack_Click(sender, e) Else Me.Close()
    End Sub

    ''' <summary>
    ''' The running balance goes with the statements, the bank/cash side choice with the
    ''' reconciliation.
    ''' </summary>
    Private Sub RdDailyBBook_CheckedChanged(sender As Object, e As EventArgs) Handles RdDailyBBook.CheckedChanged, RdBankStat.CheckedChanged, RdCheque.CheckedChanged, RdPSlip.CheckedChanged, RdDaySum.CheckedChanged, RdBankReCon.CheckedChanged
        ChkRunBal.Enabled = RdBankStat.Checked Or RdBankReCon.Checked
        Panel2.Enabled = RdBankReCon.Checked
    End Sub

    Private Sub RdAllP_CheckedChanged(sender As Object, e As EventArgs) Handles RdAllP.CheckedChanged, RdSingleP.CheckedChanged
        TxtParty.Enabled = RdSingleP.Checked : BtnPartyHelp.Enabled = RdSingleP.Checked
        If RdAllP.Checked Then
            TxtParty.Text = ""
            For Each xRow As DataGridViewRow In DgParty.Rows
                xRow.Cells(DgPTick.Name).Value = False
            Next
        End If
    End Sub

    Private Sub BtnPartyHelp_Click(sender As Object, e As EventArgs) Handles BtnPartyHelp.Click
        PnlParty.Visible = True : PnlParty.BringToFront() : DgParty.Focus()
    End Sub

    Private Sub TxtParty_GotFocus(sender As Object, e As EventArgs) Handles TxtParty.GotFocus
        If TxtParty.Text.Trim = "" Then BtnPartyHelp_Click(sender, e)
    End Sub

    Private Sub TxtParty_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtParty.KeyDown
        If e.KeyCode = Keys.F1 Or e.KeyCode = Keys.Space Then BtnPartyHelp_Click(sender, e) Else ContKyDwn(sender, e.KeyCode)
    End Sub

    ''' <summary>
    ''' Back from the party list: the ticked parties are the ones the report is for.
    ''' </summary>
    Private Sub BtnPartyBack_Click(sender As Object, e As EventArgs) Handles BtnPartyBack.Click
        PnlParty.Visible = False
        TxtParty.Text = String.Join(", ", DgParty.Rows.Cast(Of DataGridViewRow).Where(Function(r) CBool(r.Cells(DgPTick.Name).Value)).Select(Function(r) r.Cells(DgPName.Name).Value & ""))
        BtnProceed.Focus()
    End Sub

    Private Sub DgParty_KeyDown(sender As Object, e As KeyEventArgs) Handles DgParty.KeyDown
        If e.KeyCode = Keys.Space And Not IsNothing(DgParty.CurrentRow) Then
            e.Handled = True
            DgParty.CurrentRow.Cells(DgPTick.Name).Value = Not CBool(DgParty.CurrentRow.Cells(DgPTick.Name).Value)
        ElseIf e.KeyCode = Keys.Escape Or e.KeyCode = Keys.Enter Then
            e.Handled = True : BtnPartyBack_Click(sender, e)
        End If
    End Sub

    Private Sub ChkSelAll_CheckedChanged(sender As Object, e As EventArgs) Handles ChkSelAll.CheckedChanged
        For Each xRow As DataGridViewRow In DgParty.Rows
            If xRow.Visible Then xRow.Cells(DgPTick.Name).Value = ChkSelAll.Checked
        Next
    End Sub

    Private Sub CmbPCate_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbPCate.SelectedIndexChanged
        DgParty.CurrentCell = Nothing
        For Each xRow As DataGridViewRow In DgParty.Rows
            xRow.Visible = CmbPCate.SelectedIndex <= 0 OrElse xRow.Cells(DgPTypeStr.Name).Value & "" = CmbPCate.Text
        Next
    End Sub

    ''' <summary>
    ''' The period options: the whole year, a month, a quarter, or dates typed in.
    ''' </summary>
    Private Sub RdAnnaul_CheckedChanged(sender As Object, e As EventArgs) Handles RdAnnaul.CheckedChanged, RdMonthly.CheckedChanged, RdQtr.CheckedChanged, RdPeriod.CheckedChanged
        CboMonth.Enabled = RdMonthly.Checked : CboQrt.Enabled = RdQtr.Checked
        DtFrom.Enabled = RdPeriod.Checked : DtTo.Enabled = RdPeriod.Checked
        If RdAnnaul.Checked Then DtFrom.Text = "01/04/" & CurrYear : DtTo.Text = "31/03/" & (CurrYear + 1)
        If RdMonthly.Checked And CboMonth.SelectedIndex < 0 Then CboMonth.SelectedIndex = 0
        If RdQtr.Checked And CboQrt.SelectedIndex < 0 Then CboQrt.SelectedIndex = 0
    End Sub

    Private Sub CboMonth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboMonth.SelectedIndexChanged, CboQrt.SelectedIndexChanged
        Dim xFirst As Integer, xCount As Integer
        If sender Is CboQrt Then xFirst = CboQrt.SelectedIndex * 3 : xCount = 3 Else xFirst = CboMonth.SelectedIndex : xCount = 1
        If xFirst < 0 Then Exit Sub
        Dim xStart As New Date(CurrYear, 4, 1)
        DtFrom.Text = Format(xStart.AddMonths(xFirst), "dd/MM/yyyy")
        DtTo.Text = Format(xStart.AddMonths(xFirst + xCount).AddDays(-1), "dd/MM/yyyy")
    End Sub

    Private Sub CboMonth_KeyDown(sender As Object, e As KeyEventArgs) Handles CboMonth.KeyDown, CboQrt.KeyDown, ChkRemarks.KeyDown, ChkRunBal.KeyDown, RdAllP.KeyDown, RdAnnaul.KeyDown,
        RdBankReCon.KeyDown, RdBankStat.KeyDown, RdCheque.KeyDown, RdDailyBBook.KeyDown, RdDaySum.KeyDown, RdMonthly.KeyDown, RdPSlip.KeyDown, RdPeriod.KeyDown, RdQtr.KeyDown, RdSingleP.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

End Class
End Namespace
