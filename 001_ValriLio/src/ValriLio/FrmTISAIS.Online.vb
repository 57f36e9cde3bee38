Namespace ValriLio
''' <summary>
''' The AIS / TIS lists of the year (TISAISMast and its TISAISDet rows, as oletax.exe imports them) and
''' the import of a downloaded AIS / TIS JSON file, which hands the file to oletax.exe.
''' </summary>
Partial Public Class FrmTISAIS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the rows of one AIS section (or the TIS categories) of this year and assessee, as oletax.exe
    ''' imports them: every row under AISDATA, the section in OPTFLAG.
    ''' </summary>
    Private Sub CallAIS(ByVal xOptFlag As Integer, ByVal xTitle As String)
        ' A category chosen in another section does not filter this one. Clearing it raises
        ' SelectedIndexChanged, which loads this section once more.
        Dim NewSection As Boolean = xOptFlag <> OptFlag
        OptFlag = xOptFlag
        If NewSection Then CboInfoCd.SelectedIndex = -1
        If xTitle <> "" Then lblTitle.Text = xTitle
        Dim CondStr As String = " WHERE CYEAR=" & AssYear & " AND ASSID=" & AssId & " AND TAFLAG=" & AISDATA & " AND OPTFLAG=" & OptFlag
        If CboInfoCd.SelectedIndex > 0 Then CondStr &= " AND INFCATE='" & CboInfoCd.Text.Replace("'", "''") & "'"
        FillGridData(structCQ.Con, "SELECT TABID AS DgMTabid,INFCATE AS [INFORMATION CATEGORY],INFCODE AS [CODE],INFDESC AS [DESCRIPTION],INFSRC AS [SOURCE],ICOUNT AS [COUNT],PROCVAL AS [PROCESSED VALUE],DERIVAL AS [DERIVED VALUE] FROM TISAISMast" & CondStr & " ORDER BY TABID", dgMain)
        Try
            dgMain.Columns("DgMTabid").Visible = False
        Catch
        End Try
        lblTotPrmt.Text = Val(GetValue(structCQ.Con, "SELECT SUM(PROCVAL) FROM TISAISMast" & CondStr, True) & "")
        PnlAIS.Enabled = False
        PnlGrid.Visible = True : PnlMGrid.Visible = True : PnlGrid.BringToFront()
        btnMCSV.Visible = True : LblInfoCd.Visible = True : CboInfoCd.Visible = True : LblFtot.Visible = True : lblTotPrmt.Visible = True
        FillAISDetGrid()
        dgMain.Focus()
    End Sub

    ''' <summary>Shows the detail rows of the current row of the list.</summary>
    Private Sub FillAISDetGrid()
        Dim xMTabid As Integer = 0
        Try
            If dgMain.RowCount > 0 Then xMTabid = Val(dgMain.CurrentRow.Cells("DgMTabid").Value & "")
        Catch
        End Try
        MTabid = xMTabid
        FillGridData(structCQ.Con, "SELECT TABID AS DgDTabid,PARTNM AS [PARTY],INFDESC AS [DESCRIPTION],INFSRC AS [SOURCE],AMTDESC AS [AMOUNT DESCRIPTION],REPVAL AS [REPORTED VALUE],PROCVAL AS [PROCESSED VALUE],DERIVAL AS [DERIVED VALUE]" &
                     IIf(ChkFullDet.Checked, ",T1,T2,T3,T4,T5,N1,N2,N3,N4,N5", "") & " FROM TISAISDet WHERE MTABID=" & MTabid & " ORDER BY TABID", DgDetail)
        Try
            DgDetail.Columns("DgDTabid").Visible = False
        Catch
        End Try
    End Sub

    Private Sub ChkFullDet_CheckedChanged(sender As Object, e As EventArgs) Handles ChkFullDet.CheckedChanged
        If PnlGrid.Visible Then FillAISDetGrid()
    End Sub

    ''' <summary>
    ''' Imports the chosen AIS / TIS JSON file: oletax.exe reads it as the target file of its AISDATA /
    ''' TISDATA option and writes TISAISMast / TISAISDet, then the AIS totals are shown again.
    ''' </summary>
    Private Sub BtnImport_Click(sender As Object, e As EventArgs) Handles BtnImport.Click
        If Not My.Computer.FileSystem.FileExists(txtPath.Text) Then
            MsgBox("Please select the JSON file !", MsgBoxStyle.Information) : btnBrowse.Focus() : Exit Sub
        End If
        If AssId = 0 Then AssId = CompanyID
        Dim AssArr(ETOLModule.PASSARRLEN) As Object
        AssArr(ETOLModule.PASSUSERID) = GSTOLModule.AssPAN : AssArr(ETOLModule.PASSUSERPASS) = GSTOLModule.AssITPassword
        AssArr(ETOLModule.PASSID) = AssId : AssArr(ETOLModule.PASSPAN) = GSTOLModule.AssPAN : AssArr(ETOLModule.PASSNAME) = GSTOLModule.AssName
        AssArr(ETOLModule.PASSSTATUS) = GSTOLModule.AssStatus : AssArr(ETOLModule.PASSDOB) = GSTOLModule.AssDob
        AssArr(ETOLModule.PASSASSUPDTPATH) = "" : AssArr(ETOLModule.PASSTARGETFILE) = txtPath.Text
        If CallOLEtaxModule(IIf(RdTIS.Checked, "TISDATA", "AISDATA"), True, AssArr) Then
            btnclose_Click(sender, e)
            BtnAISTDSTCS.Focus()
        End If
    End Sub

    Private Sub BtnAISTDSTCS_Click(sender As Object, e As EventArgs) Handles BtnAISTDSTCS.Click
        CallAIS(AIS_TDSTCS, "AIS - TDS/TCS DETAIL")
    End Sub

    Private Sub BtnAISSFT_Click(sender As Object, e As EventArgs) Handles BtnAISSFT.Click
        CallAIS(AIS_SFT, "AIS - SFT DETAIL")
    End Sub

    Private Sub BtnAISPayTaxes_Click(sender As Object, e As EventArgs) Handles BtnAISPayTaxes.Click
        CallAIS(AIS_PAYMENTOFTAXES, "AIS - PAYMENT OF TAXES DETAIL")
    End Sub

    Private Sub BtnAISDemand_Click(sender As Object, e As EventArgs) Handles BtnAISDemand.Click
        CallAIS(AIS_DEMAND, "AIS - DEMAND DETAIL")
    End Sub

    Private Sub BtnAISRefund_Click(sender As Object, e As EventArgs) Handles BtnAISRefund.Click
        CallAIS(AIS_REFUND, "AIS - REFUND DETAIL")
    End Sub
    ''' <summary>Opens the AIS / TIS of the year chosen (assessment year "2024-25" is AssYear 2024) with the count of each section.</summary>
    Private Sub btnProceedAY_Click(sender As Object, e As EventArgs) Handles btnProceedAY.Click
        If Val(Mid(cboAssYear.Text, 1, 4)) > 0 Then AssYear = Val(Mid(cboAssYear.Text, 1, 4))
        If AssId = 0 Then AssId = CompanyID
        Dim xCond As String = " FROM TISAISMast WHERE CYEAR=" & AssYear & " AND ASSID=" & AssId & " AND OPTFLAG="
        For Each xPair As Object() In {New Object() {LblTotTDS, AIS_TDSTCS}, New Object() {LblTotSFT, AIS_SFT}, New Object() {LblTotPayTax, AIS_PAYMENTOFTAXES},
                                       New Object() {LblTotDemand, AIS_DEMAND}, New Object() {LblTotRefund, AIS_REFUND}, New Object() {LblTotOther, AIS_OTHERINFO}, New Object() {LblTISCnt, TIS_DETAIL}}
            CType(xPair(0), Label).Text = Val(GetValue(structCQ.Con, "SELECT COUNT(*)" & xCond & xPair(1), True) & "")
        Next
        cboAssYear.Enabled = False : btnProceedAY.Visible = False
        PnlAIS.Visible = True : PnlAIS.BringToFront()
        BtnAISImport.Focus()
    End Sub

    ''' <summary>Downloads and imports the year's AIS and TIS through oletax.exe, then counts them again.</summary>
    Private Sub btnQuickDataAISTIS_Click(sender As Object, e As EventArgs) Handles btnQuickDataAISTIS.Click
        If CallOLEtaxModule("AISDATA,TISDATA", True) Then btnProceedAY_Click(sender, e)
    End Sub

    Private Sub btnAISPdf_Click(sender As Object, e As EventArgs) Handles btnAISPdf.Click, btnTISPdf.Click
        ViewAISPdfFile(AssId, GSTOLModule.AssName, GSTOLModule.AssDob, CmpPAN, IIf(sender Is btnTISPdf, TISDATA, AISDETAIL))
    End Sub

    ''' <summary>The AIS lines of one kind (dividends, or sales of securities / units for capital gain) as a CSV sheet.</summary>
    Private Sub ExportAISLines(ByVal xLike() As String, ByVal xFile As String, ByVal xTitle As String)
        Dim xCond As String = String.Join(" OR ", xLike.Select(Function(L) "INFDESC LIKE '%" & L & "%'"))
        FillGridData(structCQ.Con, "SELECT TABID AS DgDTabid,PARTNM AS [PARTY],INFDESC AS [DESCRIPTION],INFSRC AS [SOURCE],AMTDESC AS [AMOUNT DESCRIPTION],REPVAL AS [REPORTED VALUE],PROCVAL AS [PROCESSED VALUE],DERIVAL AS [DERIVED VALUE] FROM TISAISDet WHERE CYEAR=" &
                     AssYear & " AND ASSID=" & AssId & " AND (" & xCond & ") ORDER BY TABID", DgDetail)
        GridCSV(REPORTPATH & "\" & xFile & "_" & CmpPAN & "_" & AssYear & ".csv", DgDetail, xTitle, "DgDTabid")
    End Sub

    Private Sub btnExportDividend_Click(sender As Object, e As EventArgs) Handles btnExportDividend.Click
        ExportAISLines({"Dividend"}, "AISDIVIDEND", "AIS - DIVIDEND")
    End Sub

    Private Sub btnExportCapitalGainSheet_Click(sender As Object, e As EventArgs) Handles btnExportCapitalGainSheet.Click
        ExportAISLines({"Sale of securities", "Sale of land", "Redemption", "units"}, "AISCAPGAIN", "AIS - CAPITAL GAIN")
    End Sub
End Class
End Namespace
