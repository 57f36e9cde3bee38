Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' The general ledger report: the accounts chosen (one, those ticked, those of a schedule, or all
''' with the balance asked for) over the period chosen, printed through PrintOpt.
''' </summary>
Partial Public Class RGLEDGER
    Inherits System.Windows.Forms.Form

    ' Slots of the per-account totals of the ledger printouts.
    Private ReadOnly DBTOTAL As Integer = 1, CRTOTAL As Integer = 2, DBOPBAL As Integer = 3, CROPBAL As Integer = 4

    Private Sub RGLEDGER_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            SetFrmLocation(Me, -1, -1, -1, True)
            MDISAcc.tStripNeMo.Text = LblTitle.Text
            FillList(structC.Con, "SELECT NAME FROM ACCOUNT ORDER BY NAME", CboSchedule, False)
            CboSchedule.Items.Insert(0, "")
            FillPartyList("")
            RdAnnaul.Checked = True : RdAllAcc.Checked = True
            PnlParty.Visible = False
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub

    Private Sub FillPartyList(ByVal xCond As String)
        DgParty.Rows.Clear()
        Dim xCmd As New OleDbCommand("SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,SRNO FROM BALANCE" & xCond & " ORDER BY PARTYNM", structY.Con)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        While xDr.Read
            DgParty.Rows.Add(False, xDr("PARTYNM"), xDr("TYPE"), xDr("PARTYPTY"), xDr("GSTNO"), xDr("CLBAL"), xDr("PAREA"), xDr("PCITY"), xDr("SRNO"))
        End While
        DisposeCmd(xCmd, xDr, Nothing)
        lblLedgCnt.Text = DgParty.RowCount
    End Sub

    ''' <summary>
    ''' The BALANCE condition of the balance option: 1 a closing balance, 2 a debit one, 3 a credit
    ''' one, else every account.
    ''' </summary>
    Private Function GetCondStr(ByVal xOpt As Object) As String
        Select Case Val(xOpt & "")
            Case 1 : Return " AND CLBAL <> 0"
            Case 2 : Return " AND CLBAL > 0"
            Case 3 : Return " AND CLBAL < 0"
            Case Else : Return ""
        End Select
    End Function

    ''' <summary>
    ''' The heading of the text ledger: 1 the whole heading, 2 the account line only, 3 the heading
    ''' of a continued page. HLn(1) holds the period, HLn(2) the account.
    ''' </summary>
    Private Sub PrnGlHd(ByVal Handle As Object, ByVal HLn As Object, ByVal xKind As Integer)
        If xKind <> 2 Then
            plbs.PrintLine(Handle, CompArr(CNAME) & "")
            plbs.PrintLine(Handle, "GENERAL LEDGER " & HLn(1))
        End If
        plbs.PrintLine(Handle, "A/C : " & HLn(2))
        plbs.PrintLine(Handle, Replicate("-", 80))
        plbs.PrintLine(Handle, Padr("DATE", 11) & Padr("REF.NO.", 11) & Padr("PARTICULARS", 30) & Padl("DEBIT", 14) & Padl("CREDIT", 14))
        plbs.PrintLine(Handle, Replicate("-", 80))
    End Sub

    ''' <summary>
    ''' The same account in the other companies of the group (CsArr): a heading for each.
    ''' </summary>
    Private Sub HLedgComp(ByVal Handle As Object, ByRef HFlag As Object, ByVal HLn As Object, ByVal CArr As Object, ByVal Dt As Object, ByVal ChBlock As Object, ByVal TMnt As Object, ByVal SrNo As Object, ByVal CsArr As Object, ByVal PWidth As Object)
        For Each xComp In CsArr
            If IsNothing(xComp) Then Continue For
            HLn(1) = GetValueP(structM.Con, "SELECT NAME FROM COMPANY WHERE SRNO = ?", xComp) & ""
            PrnGlHd(Handle, HLn, 2)
        Next
    End Sub

    ''' <summary>
    ''' The ledger of xAcId, or (-1) of the accounts chosen on the form, into plbs.filestr.
    ''' </summary>
    Public Sub R_GLedg(ByVal xAcId As Integer)
        Dim xIds As New List(Of Object) From {Nothing}
        If xAcId > 0 Then
            xIds.Add(xAcId)
        Else
            For Each xRow As DataGridViewRow In DgParty.Rows
                If RdAllAcc.Checked OrElse CBool(xRow.Cells(DgPTick.Name).Value) Then xIds.Add(xRow.Cells(DgPSrNo.Name).Value)
            Next
        End If
        Dim xOpt As Integer = IIf(RdHavingClBal.Checked, 1, IIf(RdHaveDBal.Checked, 2, IIf(RdHaveCrBal.Checked, 3, 4)))
        Dim CArr As Object() = {Nothing, ChkBankCash.Checked, ChkRemark.Checked, xOpt, ChkSepAcc.Checked, ChkIndexPG.Checked}
        Dim Dt As Object() = {Nothing, IIf(RdAnnaul.Checked, "01/04/" & CurrYear, DtFrom.Text), IIf(RdAnnaul.Checked, "31/03/" & (CurrYear + 1), DtTo.Text)}
        Dim PWidth As Object() = {Nothing, 35, 15, 10}
        plbs.Page = 1 : plbs.filestr = ""
        SpecStdLedg(xIds.ToArray, CArr, Dt, New ArrayList, PWidth)
    End Sub

    Private Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click
        If Not RdAnnaul.Checked AndAlso (DtFrom.IsBlankDate() Or DtTo.IsBlankDate()) Then MsgBox("PLEASE ENTER THE PERIOD !", MsgBoxStyle.Information) : DtFrom.Focus() : Exit Sub
        ViewReport(PRN_GLEDGER, Me, True, False, False)
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        If PnlParty.Visible Then BtnPartyBack_Click(sender, e) Else Me.Close()
    End Sub

    Private Sub BtnPartyHelp_Click(sender As Object, e As EventArgs) Handles BtnPartyHelp.Click
        PnlParty.Visible = True : PnlParty.BringToFront() : PnlLedgAcc.Enabled = False : DgParty.Focus()
    End Sub

    Private Sub BtnPartyBack_Click(sender As Object, e As EventArgs) Handles BtnPartyBack.Click
        PnlParty.Visible = False : PnlLedgAcc.Enabled = True
        RdAllAcc.Checked = Not DgParty.Rows.Cast(Of DataGridViewRow).Any(Function(r) CBool(r.Cells(DgPTick.Name).Value))
        BtnProceed.Focus()
    End Sub

    Private Sub DgParty_KeyDown(sender As Object, e As KeyEventArgs) Handles DgParty.KeyDown
        If e.KeyCode = Keys.Space And Not IsNothing(DgParty.CurrentRow) Then
            e.Handled = True
            DgParty.CurrentRow.Cells(DgPTick.Name).Value = Not CBool(DgParty.CurrentRow.Cells(DgPTick.Name).Value)
        ElseIf e.KeyCode = Keys.Escape Then
            BtnPartyBack_Click(sender, e)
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

    Private Sub CboSchedule_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboSchedule.SelectedIndexChanged
        Dim xSch As Integer = Val(GetValueP(structC.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME = ?", CboSchedule.Text))
        FillPartyList(IIf(xSch > 0, " WHERE DBID = " & xSch & " OR CRID = " & xSch, ""))
    End Sub

    Private Sub TxtAccSch_TextChanged(sender As Object, e As EventArgs) Handles TxtAccSch.TextChanged
        For Each xRow As DataGridViewRow In DgParty.Rows
            If xRow.Visible AndAlso UCase(xRow.Cells(DgPName.Name).Value & "").StartsWith(UCase(TxtAccSch.Text.Trim)) Then DgParty.CurrentCell = xRow.Cells(DgPName.Name) : Exit For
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

    Private Sub CboLedgAcc_KeyDown(sender As Object, e As KeyEventArgs) Handles CboLedgAcc.KeyDown, CboMonth.KeyDown, CboQrt.KeyDown, CboSchedule.KeyDown, ChkBankCash.KeyDown, ChkIndexPG.KeyDown, ChkPurSal.KeyDown, ChkRemark.KeyDown, ChkSepAcc.KeyDown,
        RdAllAcc.KeyDown, RdAnnaul.KeyDown, RdHaveCrBal.KeyDown, RdHaveDBal.KeyDown, RdHavingClBal.KeyDown, RdMonthly.KeyDown, RdPeriod.KeyDown, RdQtr.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

End Class
End Namespace
