Imports System.Data.OleDb
Namespace ValriLio
Partial Public Class RPSREG
    Inherits System.Windows.Forms.Form

    Public Flag As Integer
    Private Cmd As OleDbCommand, Dr As OleDbDataReader
    Private ReadOnly cmnth() As String = {"", "January", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"}

    Private Sub RPSREG_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            SetFrmLocation(Me, -1, -1, -1, True)
            LblTitle.Text = IIf(Flag = Transactions.T_PURCHASE, "PURCHASE", "SALES") & " REGISTER"
            MDISAcc.tStripNeMo.Text = LblTitle.Text
            LblTRADACC.Text = IIf(Flag = Transactions.T_PURCHASE, "Purchase A/c", "Sales A/c")
            TxtPartyNm.DbSourcePath = YEARPATH : TxtAgentNm.DbSourcePath = YEARPATH : TxtTradAcNm.DbSourcePath = YEARPATH
            TxtAgentNm.DbCondition = "TYPE=" & Transactions.T_AGENT
            TxtTradAcNm.DbCondition = "TYPE=" & IIf(Flag = Transactions.T_PURCHASE, Transactions.T_PURCHASE, Transactions.T_SALES)
            DtFrom.Text = "01/04/" & CurrYear : DtTo.Text = "31/03/" & (CurrYear + 1)
            RdSummary.Checked = True : RdSortDate.Checked = True
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' The register chosen on the form (summary, with goods, due chart or payment list) into
    ''' plbs.filestr, through SpecPurSalReg.
    ''' </summary>
    Public Sub R_PurSal()
        Dim RScope As Integer = IIf(RdSummary.Checked, 1, IIf(RdDetail.Checked, 2, IIf(RdInvDue.Checked, 3, 4)))
        Dim PsArr As Object() = {Nothing, Val(TxtTradAcNm.HelpValues(TxtTradAcNm.DbFieldNames.Length - 1) & "")}
        SpecPurSalReg(Nothing, Flag, 0, RScope, DtFrom.SetDateInSaveFormat, DtTo.SetDateInSaveFormat, Val(TxtIntrRate.Text), IIf(Val(TxtIntDay.Text) > 0, Val(TxtIntDay.Text), 365), Nothing, Val(TxtInvDueDay.Text), PsArr)
    End Sub

    ''' <summary>
    ''' Adds the invoice in Dr to the month of its date: amount (slots 1 purchase, 2 sales), service
    ''' tax (5, 6) and VAT/CST (9, 10), with the year totals in 3, 4, 7, 8, 11, 12.
    ''' </summary>
    Private Sub AddToPsArr(ByRef Arr As Object, ByVal xType As Integer)
        Dim xMon As Integer = Val(Mid(Dr("DATE") & "", 5, 2))
        If xMon < 1 Or xMon > 12 Then Exit Sub
        Dim xSide As Integer = IIf(xType = Transactions.T_PURCHASE, 0, 1)
        Dim xAmt As Double = Val(Dr("AMOUNT") & ""), xTax As Double = Val(Dr("TAX") & "")
        Dim xSTax As Double = Val(Dr("S2") & "") + Val(Dr("S4") & "") + Val(Dr("S6") & "") + Val(Dr("S8") & "") + Val(Dr("S10") & "")
        Arr(1 + xSide)(xMon) += xAmt : Arr(3 + xSide) += xAmt
        Arr(5 + xSide)(xMon) += xSTax : Arr(7 + xSide) += xSTax
        Arr(9 + xSide)(xMon) += xTax : Arr(11 + xSide) += xTax
    End Sub

    Private Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click
        If DtFrom.IsBlankDate() Or DtTo.IsBlankDate() Then MsgBox("PLEASE ENTER THE PERIOD !", MsgBoxStyle.Information) : DtFrom.Focus() : Exit Sub
        ViewReport(PRN_PURCHSALEREG, Me, True, False, False)
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The heading fields of a report template: company, title, period (the financial year when
    ''' xPrdStr is empty) and, when asked, the company's address, PAN and GSTIN.
    ''' </summary>
    Public Sub SetReportHead(ByRef DataArr As ArrayList, ByVal xRepTitle As String, Optional ByVal PrnAddress As Boolean = False, Optional ByVal xPrdStr As String = "", Optional ByVal PrnPAN As Boolean = False, Optional ByVal PrnGSTN As Boolean = False)
        DataArr.Add(New Object() {"?compname?", CompArr(CNAME)})
        DataArr.Add(New Object() {"?reptitle?", xRepTitle})
        DataArr.Add(New Object() {"?period?", IIf(xPrdStr = "", "FY " & CurrYear & " - " & (CurrYear + 1), xPrdStr)})
        DataArr.Add(New Object() {"?fulladdress?", IIf(PrnAddress, CompArr(CADD1) & " " & CompArr(CADD2) & "<br>" & CompArr(CCITY) & ":" & CompArr(CPIN) & IIf(CompArr(CPHONE) & "" <> "", " Phone : " & CompArr(CPHONE), ""), "")})
        DataArr.Add(New Object() {"?pan?", IIf(PrnPAN And CompArr(CPAN) & "" <> "", "PAN : " & CompArr(CPAN), "")})
        DataArr.Add(New Object() {"?gstno?", IIf(PrnGSTN And CompArr(CGSTNO) & "" <> "", "GSTIN : " & CompArr(CGSTNO), "")})
    End Sub

End Class
End Namespace
