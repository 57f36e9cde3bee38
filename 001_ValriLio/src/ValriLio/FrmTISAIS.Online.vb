Namespace ValriLio
''' <summary>
''' The AIS / TIS lists of the year (TISAISMast and its TISAISDet rows, as oletax.exe imports them) and
''' the import of a downloaded AIS / TIS JSON file, which hands the file to oletax.exe.
''' </summary>
Partial Public Class FrmTISAIS
    Inherits System.Windows.Forms.Form

    ''' <summary>Shows the rows of one AIS section (or the TIS categories) of this year and assessee.</summary>
    Private Sub CallAIS(ByVal xOptFlag As Integer, ByVal xTitle As String)
        OptFlag = xOptFlag
        If xTitle <> "" Then lblTitle.Text = xTitle
        Dim CondStr As String = " WHERE CYEAR=" & AssYear & " AND ASSID=" & AssId & " AND TAFLAG=" & TAFlag & " AND OPTFLAG=" & OptFlag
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
End Class
End Namespace
