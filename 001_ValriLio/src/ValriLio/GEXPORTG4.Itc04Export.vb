' Exports the job work challans as ITC-04 CSV files and keeps the direction checkboxes consistent.
' When the all-directions box is ticked, the two direction boxes are cleared and disabled. The
' export then runs once per selected direction. Each run reads the GJOBWORK headers first, then
' their GGOODDET lines over the same connection, and writes one CSV line per goods line. Files
' that end up with no rows are deleted, and the view panel shows the result.
Namespace ValriLio
Partial Public Class GEXPORTG4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The three direction checkboxes share this key handler.
    ''' </summary>
    Private Sub ChkAllJW_KeyDown(sender As Object, e As KeyEventArgs) Handles ChkAllJW.KeyDown, ChkMfgToJW.KeyDown, ChkJWToMfg.KeyDown
        Tool.ContKyDwn(sender, e.KeyCode)
    End Sub

    Private Sub ChkAllJW_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAllJW.CheckedChanged
        ' While the all box is ticked, the direction boxes are unticked and disabled, so the
        ' export sees only ChkAllJW.
        ChkMfgToJW.Enabled = IIf(ChkAllJW.Checked, False, True)
        ChkJWToMfg.Enabled = IIf(ChkAllJW.Checked, False, True)
        If ChkAllJW.Checked = True Then
            ChkMfgToJW.Checked = False
            ChkJWToMfg.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' ITC-04 of the quarter from the job work challans (GJOBWORK with their GGOODDET lines):
    ''' table 4, goods sent to job workers (outward challans, OWTABID 0), and table 5A, goods
    ''' received back (inward challans, linked to the original by OWTABID). The taxable value is
    ''' quantity times the job rate or the purchase rate as chosen. Written as CSV files
    ''' REPORTPATH\ITC04_M2JW_quarter.csv and ITC04_JW2M_quarter.csv.
    ''' </summary>
    Private Sub BtnExpJW4_Click(sender As Object, e As EventArgs) Handles BtnExpJW4.Click
        Try
            Dim xFiles As New List(Of String)
            ' True is the outward pass (table 4) and False is the inward pass (table 5A). Each
            ' pass writes its own file.
            For Each xOut As Boolean In New Boolean() {True, False}
                ' A pass runs when the all box is ticked or when its own direction box is ticked.
                If Not (ChkAllJW.Checked Or IIf(xOut, ChkMfgToJW.Checked, ChkJWToMfg.Checked)) Then Continue For
                Dim xFile As String = REPORTPATH & "\ITC04_" & IIf(xOut, "M2JW_", "JW2M_") & CboQuarter.Text & ".csv"
                ' The header is written with append False, so an earlier export for the same
                ' quarter is overwritten.
                My.Computer.FileSystem.WriteAllText(xFile, IIf(xOut, "GSTIN of Job Worker (JW),State (in case of unregistered JW),Challan Number,Challan Date,Types of Goods,Description of Goods,Unique Quantity Code (UQC),Quantity,Taxable Value,Integrated Tax Rate in (%),Central Tax Rate in (%),State/UT Tax Rate in (%),Cess", "GSTIN of Job Worker (JW),State (in case of unregistered JW),Original Challan Number,Original Challan Date,Challan Number issued by Job Worker,Challan Date issued by Job Worker,Nature of Job Work done,Description of Goods,Unique Quantity Code (UQC),Quantity,Losses & Wastes UQC,Losses & Wastes Quantity") & vbCrLf, False)
                Dim xRows As Integer = 0
                Dim Cmd As New OleDb.OleDbCommand("SELECT * FROM GJOBWORK WHERE OWTABID " & IIf(xOut, "= 0", "> 0") & " ORDER BY DATE,DOCNO", structY.Con)
                Dim Dr As OleDb.OleDbDataReader = Cmd.ExecuteReader
                While Dr.Read
                    ' Challans whose date fails CheckEntry add no lines.
                    If CheckEntry(Dr("DATE")) Then
                        ' The state column is filled only when the GSTIN is blank.
                        Dim xHead As String = Dr("PGSTNO").ToString.Trim & "," & IIf(Dr("PGSTNO").ToString.Trim = "", GetGState(Dr("PSTATE").ToString), "")
                        ' An inward challan's original number and date are read from the challan
                        ' whose SRNO equals its OWTABID, using two separate lookups.
                        If Not xOut Then xHead &= "," & GetValue(structY.Con, "SELECT DOCNO FROM GJOBWORK WHERE SRNO = " & Dr("OWTABID"), True).ToString & "," & GetXLDate(GetValue(structY.Con, "SELECT [DATE] FROM GJOBWORK WHERE SRNO = " & Dr("OWTABID"), True).ToString)
                        xHead &= "," & Dr("DOCNO").ToString & "," & GetXLDate(Dr("DATE").ToString)
                        Dim GCmd As New OleDb.OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & IIf(xOut, Transactions.JOB_OUT, Transactions.JOB_IN) & " AND SLINK = " & Dr("SRNO") & " ORDER BY SRNO", structY.Con)
                        Dim GDr As OleDb.OleDbDataReader = GCmd.ExecuteReader
                        While GDr.Read
                            Dim xUqc As String = GetGUnit(GDr("UNITSTR").ToString.Trim)
                            Dim xLine As String
                            If xOut Then
                                ' If the chosen rate is zero, RATE is used instead. For example,
                                ' quantity 10 with JGRATE 0 and RATE 25 gives a taxable value of
                                ' 250.00.
                                Dim xRate As Double = Val(GDr(IIf(rdPurchaseRate.Checked, "PRATE", "JGRATE")).ToString)
                                If xRate = 0 Then xRate = Val(GDr("RATE").ToString)
                                Dim xGst As Double = Val(GDr("GSTRATE").ToString)
                                ' BTYPE 2 puts the full GST rate in the integrated column.
                                ' Otherwise the rate is split evenly between central and state, so
                                ' 18 becomes 0, 9, 9.
                                Dim xInter As Boolean = (Val(Dr("BTYPE").ToString) = 2)
                                xLine = xHead & ",Inputs," & GDr("GNAME").ToString.Replace(",", " ") & "," & xUqc & "," & GetTotalQty(GDr) & "," & Transform(GetTotalQty(GDr) * xRate, "9999999999.99").Trim & "," & IIf(xInter, xGst, 0) & "," & IIf(xInter, 0, xGst / 2) & "," & IIf(xInter, 0, xGst / 2) & ",0"
                            Else
                                ' The nature of job work comes from the challan's REMARK. The two
                                ' loss columns are left empty.
                                xLine = xHead & "," & Dr("REMARK").ToString.Replace(",", " ") & "," & GDr("GNAME").ToString.Replace(",", " ") & "," & xUqc & "," & GetTotalQty(GDr) & ",,"
                            End If
                            My.Computer.FileSystem.WriteAllText(xFile, xLine & vbCrLf, True)
                            xRows += 1
                        End While
                        GDr.Close() : GCmd.Dispose()
                    End If
                End While
                Dr.Close() : Cmd.Dispose()
                ' A file with no data lines is deleted, so xFiles lists only files that have rows.
                If xRows = 0 Then My.Computer.FileSystem.DeleteFile(xFile) Else xFiles.Add(xFile)
            Next
            If xFiles.Count > 0 Then
                MsgBox("File genereated successfully ...", MsgBoxStyle.Information)
                ' Only the first exported file name is shown, even when both were written.
                LblFileNm.Text = xFiles(0)
                LblFileDate.Text = "File exported on " & Format(Now.Date, "dd/MM/yyyy") & " " & Now.ToShortTimeString
                PnlView.Visible = True
            Else
                PnlView.Visible = False
                MsgBox("No job work challan in the quarter !", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

End Class
End Namespace
