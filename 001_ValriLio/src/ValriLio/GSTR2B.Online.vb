Imports System.Data.OleDb

Namespace ValriLio
Partial Public Class GSTR2B
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Return period of a month of the financial year as the portal writes it (MMYYYY): months 1 to
    ''' 3 fall in the next calendar year, so month 2 of 2023 gives "022024" and month 5 "052023".
    ''' </summary>
    Private Function GetGSTRPeriodMMYYYY(ByVal xMonth As Integer, ByVal xFinYear As Integer) As String
        Return CStr(xMonth).PadLeft(2, "0"c) & IIf(xMonth < 4, xFinYear + 1, xFinYear)
    End Function

    ''' <summary>Three-letter month name of the return period text (1 gives "Jan").</summary>
    Private Function GetC3Month(ByVal xMonth As Integer) As String
        Return Globalization.CultureInfo.InvariantCulture.DateTimeFormat.GetAbbreviatedMonthName(xMonth)
    End Function

    ''' <summary>Shows where the downloaded GSTR-2B Excel files of this company are kept.</summary>
    Private Sub Fill2BExelFileName()
        lblfileLocation.Text = REPORTPATH & "\" & Padl(CompanyID, 5, "0") & "_" & CmpGSTIN
    End Sub

    Private Sub btnBulkDwnldBack_Click(sender As Object, e As EventArgs) Handles btnBulkDwnldBack.Click
        pnlMonthly.Visible = False
        PnlMain.Enabled = True
    End Sub

    Private Sub BtnCreditClose_Click(sender As Object, e As EventArgs) Handles BtnCreditClose.Click
        PnlCreditTaken.Visible = False
        PnlMain.Enabled = True
    End Sub
    ' ---- filters of the 2B list --------------------------------------------------------------------

    Private Sub Filter2B_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbCreditfilter.SelectedIndexChanged, CmbMatchentry.SelectedIndexChanged, CmbPM.SelectedIndexChanged, cmbAccPeriod.SelectedIndexChanged, cmbGSTR2APeriod.SelectedIndexChanged, cmbGSTR2BMonth.SelectedIndexChanged
        CredittakenStr = IIf(CmbCreditfilter.SelectedIndex > 0, " CREDITTAKENSTATUS='" & CmbCreditfilter.Text.Replace("'", "''") & "'", "")
        MatchEntryStr = IIf(CmbMatchentry.SelectedIndex > 0, " COMPAREDATAFLAG='" & Mid(CmbMatchentry.Text, 1, 1) & "'", "")
        PMStr = IIf(CmbPM.SelectedIndex > 0, " GSTR2BMATCHFLAG='" & Mid(CmbPM.Text, 1, 1) & "'", "")
        AccPeriodStr = IIf(cmbAccPeriod.SelectedIndex > 0, " GSTR2PERIOD='" & cmbAccPeriod.Text.Trim.Replace("'", "''") & "'", "")
        G2APeriodStr = IIf(cmbGSTR2APeriod.SelectedIndex > 0, " GSTR2APERIOD='" & cmbGSTR2APeriod.Text.Trim.Replace("'", "''") & "'", "")
        G2BMonthStr = IIf(cmbGSTR2BMonth.SelectedIndex > 0, " CMONTHSTR='" & cmbGSTR2BMonth.Text.Trim.Replace("'", "''") & "'", "")
        If PnlMain.Visible And Not IsNothing(XcurrBtn) Then FillGridDetails()
    End Sub

    ''' <summary>The period of the lists (as BtnProceed counts them): one month, a quarter or the year.</summary>
    Private Function PeriodCond() As String
        Select Case Cmonth
            Case 13 : Return " CMONTH IN (4,5,6)"
            Case 14 : Return " CMONTH IN (7,8,9)"
            Case 15 : Return " CMONTH IN (10,11,12)"
            Case 16 : Return " CMONTH IN (1,2,3)"
            Case 20 : Return " CMONTH IN (4,5,6,7,8,9,10,11,12,1,2,3)"
            Case Else : Return " CMONTH=" & Cmonth
        End Select
    End Function

    ''' <summary>Lists the documents behind one of the counts (accounts or the department's 2A) in the list grid.</summary>
    Private Sub ShowCountList(ByVal xSql As String, ByVal xTitle As String)
        FillGridData(structY.Con, xSql & " AND " & PeriodCond(), DgGrid)
        lblHeader.Text = xTitle
        pnlGrid.Visible = True : pnlGrid.BringToFront()
        DgGrid.Focus()
    End Sub

    Private Sub btnPurchase_Click(sender As Object, e As EventArgs) Handles btnPurchase.Click
        ShowCountList("SELECT BILL,[DATE],PARTYNM,PGSTNO,AMTAFTDISC,IGST,CGST,SGST,CESS,AMOUNT,GSTR2BMATCHFLAG,GSTR2BPERIOD,SRNO FROM GPURCH WHERE ENTFLAG = 1 AND CNCLFLG <> 'Y' AND EXFORMAT='B2B'", "ACCOUNT - B2B PURCHASE")
    End Sub

    Private Sub btnCreditNote_Click(sender As Object, e As EventArgs) Handles btnCreditNote.Click
        ShowCountList("SELECT BILL,[DATE],PARTYNM,PGSTNO,AMTAFTDISC,IGST,CGST,SGST,CESS,AMOUNT,GSTR2BMATCHFLAG,SRNO FROM GPURCH WHERE ENTFLAG = 2 AND CNCLFLG <> 'Y' AND INVCTYPESTR='P' AND IEXFORMAT='B2B' AND IINVCTYPE<>3", "ACCOUNT - CREDIT NOTE")
    End Sub

    Private Sub btnDebitNote_Click(sender As Object, e As EventArgs) Handles btnDebitNote.Click
        ShowCountList("SELECT BILL,[DATE],PARTYNM,PGSTNO,AMTAFTDISC,IGST,CGST,SGST,CESS,AMOUNT,GSTR2BMATCHFLAG,SRNO FROM GSALE WHERE ENTFLAG = 2 AND CNCLFLG <> 'Y' AND INVCTYPESTR='P' AND IEXFORMAT='B2B' AND IINVCTYPE<>3", "ACCOUNT - DEBIT NOTE")
    End Sub

    Private Sub btnViewGSTR2A_Click(sender As Object, e As EventArgs) Handles btnViewGSTR2A.Click
        ShowCountList("SELECT INVNO,INVDATESTR,PNAME,PGSTIN,NETVAL,TOTALIGST,TOTALCGST,TOTALSGST,TOTALCESS,TOTALVAL,GSTR2BMATCHFLAG,GSTR2BPERIOD,TABID FROM IMPUINVMAST WHERE INVTYPE='1' AND ISAMEND=0", "GSTR-2A - B2B")
    End Sub

    Private Sub btnViewGSTR2ACDN_Click(sender As Object, e As EventArgs) Handles btnViewGSTR2ACDN.Click, btnViewGSTR2ADBN.Click
        ShowCountList("SELECT OCDNO,OCDDATESTR,PNAME,PGSTIN,NETVAL,TOTALIGST,TOTALCGST,TOTALSGST,TOTALCESS,TOTALVAL,GSTR2BMATCHFLAG,TABID FROM IMDBCRNOTE WHERE OUTTYPE='I' AND CDTYPE='" & IIf(sender Is btnViewGSTR2ADBN, "D", "C") &
                      "' AND (INVTYPE<>'B2BUR' AND NOT (INVTYPE='IMPORT' AND GSTYPE='S')) AND ISAMEND=0", IIf(sender Is btnViewGSTR2ADBN, "GSTR-2A - DEBIT NOTE", "GSTR-2A - CREDIT NOTE"))
    End Sub

    Private Sub btnMatchwith2_Click(sender As Object, e As EventArgs) Handles btnMatchwith2.Click
        BtnMatchdata_Click(sender, e)
    End Sub

    ''' <summary>The 2B lines of the period that found no 2A / account document.</summary>
    Private Sub Btn2ADataMismatch_Click(sender As Object, e As EventArgs) Handles Btn2ADataMismatch.Click
        CmbPM.SelectedIndex = 1
    End Sub

    ''' <summary>Input tax of the period: the department's 2B against the purchases in the accounts.</summary>
    Private Sub btnITCCompare_Click(sender As Object, e As EventArgs) Handles btnITCCompare.Click
        Dim x2B As Double = Val(GetValue(structY.Con, "SELECT SUM(TOTALIGST+TOTALCGST+TOTALSGST+TOTALCESS) FROM " & Mastertable & " WHERE" & PeriodCond(), True) & "")
        Dim xAcc As Double = Val(GetValue(structY.Con, "SELECT SUM(IGST+CGST+SGST+CESS) FROM GPURCH WHERE ENTFLAG = 1 AND CNCLFLG <> 'Y' AND" & PeriodCond(), True) & "")
        MsgBox("TAX CREDIT AS PER GSTR-2B : " & Format(x2B, "0.00") & vbCrLf & "TAX CREDIT AS PER ACCOUNT : " & Format(xAcc, "0.00") & vbCrLf & "DIFFERENCE : " & Format(x2B - xAcc, "0.00"), MsgBoxStyle.Information, "ITC COMPARISON")
    End Sub

    ''' <summary>Makes a GSTR-2A purchase document (IMPUINVMAST) of the current 2B line, to be matched later.</summary>
    Private Sub btn2BtoInvoice_Click(sender As Object, e As EventArgs) Handles btn2BtoInvoice.Click
        If IsNothing(DgGrid.CurrentRow) OrElse Not DgGrid.Columns.Contains("TABID") Then Exit Sub
        Dim xId As Integer = Val(DgGrid.CurrentRow.Cells("TABID").Value & "")
        Dim xNew As Integer = GetNextId(structY.Con, "IMPUINVMAST", -1)
        DBQuery(structY.Con, "INSERT INTO IMPUINVMAST (TABID,ASSID,INVTYPE,ISAMEND,GSTR2BMATCHFLAG) VALUES (" & xNew & "," & CompanyID & ",'1',0,'N')", True, True, "")
        DBQuery(structY.Con, "UPDATE IMPUINVMAST a INNER JOIN " & Mastertable & " b ON b.TABID=" & xId & " SET a.INVNO=b.BILLNO,a.INVDATE=b.BILLDATE,a.INVDATESTR=b.BILLDATESTR,a.PGSTIN=b.PGSTIN,a.PNAME=b.PNAME,a.NETVAL=b.NETVAL," &
                "a.TOTALIGST=b.TOTALIGST,a.TOTALCGST=b.TOTALCGST,a.TOTALSGST=b.TOTALSGST,a.TOTALCESS=b.TOTALCESS,a.TOTALVAL=b.TOTALVAL,a.CMONTH=b.CMONTH,a.LBLTITLE=b.LBLTITLE,a.FINYEAR=b.FINYEAR WHERE a.TABID=" & xNew, True, True, "")
        DBQuery(structY.Con, "UPDATE " & Mastertable & " SET GENINVFLAG='Y' WHERE TABID=" & xId, True, True, "")
        MsgBox("Document of bill " & DgGrid.CurrentRow.Cells("BILLNO").Value & " is made.", MsgBoxStyle.Information)
    End Sub

    Private Sub btn2bHelp_Click(sender As Object, e As EventArgs) Handles btn2bHelp.Click
        MsgBox("1. Download && Import GSTR-2B of the months (the GST online tool)." & vbCrLf & "2. Select the period and Proceed." & vbCrLf &
               "3. Match to Account: 2B lines are matched with the GSTR-2A documents of the same GSTIN, party, invoice no. and date." & vbCrLf &
               "4. Mark the credit taken of each line (double click).", MsgBoxStyle.Information, "GSTR-2B")
    End Sub

    ' ---- credit taken of a 2B line -------------------------------------------------------------------

    Private Sub DgGrid_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DgGrid.CellMouseDoubleClick
        If e.RowIndex < 0 OrElse Not DgGrid.Columns.Contains("CREDITTAKENSTATUS") Then Exit Sub
        CmbCreditTaken.Text = DgGrid.CurrentRow.Cells("CREDITTAKENSTATUS").Value & ""
        txtRemark.Text = If(DgGrid.Columns.Contains("REMARK2B"), DgGrid.CurrentRow.Cells("REMARK2B").Value & "", "")
        PnlMain.Enabled = False
        PnlCreditTaken.Visible = True : PnlCreditTaken.BringToFront()
        CmbCreditTaken.Focus()
    End Sub

    Private Sub BtnCreditSave_Click(sender As Object, e As EventArgs) Handles BtnCreditSave.Click
        If IsNothing(DgGrid.CurrentRow) Then Exit Sub
        Dim Cmd As New OleDbCommand("UPDATE " & Mastertable & " SET CREDITTAKENSTATUS = ?, REMARK2B = ? WHERE TABID = ?", structY.Con)
        Cmd.Parameters.AddWithValue("?", CmbCreditTaken.Text)
        Cmd.Parameters.AddWithValue("?", txtRemark.Text.Trim)
        Cmd.Parameters.AddWithValue("?", Val(DgGrid.CurrentRow.Cells("TABID").Value & ""))
        Cmd.ExecuteNonQuery() : Cmd.Dispose()
        BtnCreditClose_Click(sender, e)
        FillGridDetails()
    End Sub

    ' ---- download / import of the months (the GST online tool, olgst.exe) --------------------------------

    Private Sub btnAllGSTR2b_Click(sender As Object, e As EventArgs) Handles btnAllGSTR2b.Click
        PnlMain.Enabled = False
        pnlMonthly.Visible = True : pnlMonthly.BringToFront()
    End Sub

    Private Sub chkAllMnth_CheckedChanged(sender As Object, e As EventArgs) Handles chkAllMnth.CheckedChanged
        For Each xChk As CheckBox In New CheckBox() {chkMnth1, chkMnth2, chkMnth3, chkMnth4, chkMnth5, chkMnth6, chkMnth7, chkMnth8, chkMnth9, chkMnth10, chkMnth11, chkMnth12}
            xChk.Checked = chkAllMnth.Checked
        Next
    End Sub

    ''' <summary>GSTR-2B of the ticked months (calendar month numbers) through olgst.exe, which imports them into GSTR2BMAST.</summary>
    Private Sub btnWProceed_Click(sender As Object, e As EventArgs) Handles btnWProceed.Click
        Dim xMonths As New List(Of String)
        Dim xChks() As CheckBox = {chkMnth1, chkMnth2, chkMnth3, chkMnth4, chkMnth5, chkMnth6, chkMnth7, chkMnth8, chkMnth9, chkMnth10, chkMnth11, chkMnth12}
        For Each xM As Integer In {4, 5, 6, 7, 8, 9, 10, 11, 12, 1, 2, 3}
            If xChks(xM - 1).Checked Then xMonths.Add(xM)
        Next
        If xMonths.Count = 0 Then
            MsgBox("Please select Month(s) !", MsgBoxStyle.Information) : Exit Sub
        End If
        CallOLGSTModule("GSTR2B", String.Join(",", xMonths), , , True)
    End Sub

    ''' <summary>One month's download (btn2B1 .. btn2B12) or import (btnI1 .. btnI12); the number is the calendar month.</summary>
    Private Sub MonthButton_Click(sender As Object, e As EventArgs) Handles btn2B1.Click, btn2B2.Click, btn2B3.Click, btn2B4.Click, btn2B5.Click, btn2B6.Click, btn2B7.Click, btn2B8.Click, btn2B9.Click, btn2B10.Click, btn2B11.Click, btn2B12.Click,
            btnI1.Click, btnI2.Click, btnI3.Click, btnI4.Click, btnI5.Click, btnI6.Click, btnI7.Click, btnI8.Click, btnI9.Click, btnI10.Click, btnI11.Click, btnI12.Click
        Dim xName As String = CType(sender, Control).Name
        CallOLGSTModule("GSTR2B", Val(Mid(xName, IIf(xName.StartsWith("btnI"), 5, 7))).ToString, , , True)
    End Sub

    ''' <summary>The portal login and its captcha are done by the GST online tool itself.</summary>
    Private Sub btncaptchaRefresh_Click(sender As Object, e As EventArgs) Handles btncaptchaRefresh.Click
        btnWProceed.Focus()
    End Sub

    Private Sub btncaptchaRefresh_MouseHover(sender As Object, e As EventArgs) Handles btncaptchaRefresh.MouseHover
        Call (New ToolTip).SetToolTip(btncaptchaRefresh, "Refresh")
    End Sub

    Private Sub lblfileLocation_Click(sender As Object, e As EventArgs) Handles lblfileLocation.Click
        Fill2BExelFileName()
        If Not My.Computer.FileSystem.DirectoryExists(lblfileLocation.Text) Then My.Computer.FileSystem.CreateDirectory(lblfileLocation.Text)
        Process.Start(lblfileLocation.Text)
    End Sub
End Class
End Namespace
