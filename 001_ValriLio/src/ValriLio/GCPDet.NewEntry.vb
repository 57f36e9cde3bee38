' Loads, totals, deletes and closes the production entry grid for the current record.
' FillNewPCGrid reads GGOODDET rows flagged PROD_IN or PROD_OUT whose SLINK equals Tabid, then
' calls DisableCtrlN. DisableCtrlN sets button states, reselects the cell at Growid and Gcolid,
' and recomputes the produced and consumed totals. BtnNRem_Click sets Growid before deleting a row
' so that DisableCtrlN can reselect that index. BtnNSave_Click may save, then switches back to the
' list panel and resets the shared ID fields.
Imports System.Data.OleDb
Imports Word = Microsoft.Office.Interop.Word
Imports Excel = Microsoft.Office.Interop.Excel
Namespace ValriLio
Partial Public Class GCPDet
    Inherits System.Windows.Forms.Form

    Private Sub DisableCtrlN()
        Try
            ' BtnNNew is not touched when the grid is empty; it is only re-enabled once rows
            ' exist.
            If DgNGrid.Rows.Count <= 0 Then
                BtnNMod.Enabled = False
                BtnNRem.Enabled = False
            Else
                BtnNNew.Enabled = True
                BtnNMod.Enabled = True
                BtnNRem.Enabled = True
                ' The selection is restored only when Growid is still inside the grid and the
                ' column is visible, so after a removal the row that moved into the deleted index
                ' is selected.
                If Growid < DgNGrid.RowCount And DgNGrid.Columns(Gcolid).Visible = True Then DgNGrid.Item(Gcolid, Growid).Selected = True
            End If
        Catch ex As Exception

        End Try
        Try
            Dim Rqa As Double = 0
            Dim Tra As Double = 0
            Dim Rq As Double = 0
            Dim Tr As Double = 0
            For I As Integer = 0 To DgNGrid.RowCount - 1
                ' Any row whose DgPC is not "P" counts as consumed. For example, a P row with qty
                ' 5 and amount 50 and a C row with qty 2 and amount 20 give produced 5/50 and
                ' consumed 2/20.
                If DgNGrid.Item(DgPC.Name, I).Value = "P" Then
                    Tr += DgNGrid.Item(DgNQTY.Name, I).Value
                    Tra += DgNGrid.Item(DgNAmt.Name, I).Value
                Else
                    Rq += DgNGrid.Item(DgNQTY.Name, I).Value
                    Rqa += DgNGrid.Item(DgNAmt.Name, I).Value
                End If
            Next
            TxtNTotProdQ.Text = Tr
            TxtNTotProdV.Text = Tra
            TxtNTotConsQ.Text = Rq
            TxtNTotConsV.Text = Rqa
        Catch
        End Try
    End Sub
    Private Sub BtnNRem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNRem.Click
        Try
            If MsgBox("Do you Really Wish to Remove this Record ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Delete Confirmation") = MsgBoxResult.Yes Then
                If MsgBox("A R E   Y O U   S U R E ? ", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Delete Confirmation") = MsgBoxResult.Yes Then
                    ' The index is captured before RemoveAt so that DisableCtrlN can reselect the
                    ' same position.
                    Growid = DgNGrid.CurrentRow.Index
                    ' This runs before the DELETE and before the grid row is removed, because all
                    ' three steps read values from CurrentRow. The second argument is 11 for a C
                    ' row and 10 otherwise.
                    GoodsReverseEff(DgNGrid.CurrentRow.Cells(DgNSrNo.Name).Value, IIf(DgNGrid.CurrentRow.Cells(DgPC.Name).Value = "C", 11, 10), False)
                    DBQuery(structY.Con, "DELETE FROM GGOODDET WHERE SRNO = " & CLng(DgNGrid.CurrentRow.Cells(DgNSrNo.Name).Value), False, True, "")
                    DgNGrid.Rows.RemoveAt(Growid)
                    DisableCtrlN()
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "ERR#GOODS")
        End Try
    End Sub
    Private Sub BtnNSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNSave.Click
        ' When ModifyFlag is False, or the user answers No, the panel closes without saving.
        If ModifyFlag = True Then
            Dim Check As Boolean = IIf(MsgBox("DO YOU WISH TO SAVE THIS RECORD ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes, True, False)
            If Check = True Then
                ' Only a failed save keeps the entry panel open.
                If SaveMainRecord() = False Then Exit Sub
            End If
        End If
        FillGrid()
        PnlNEntry.Visible = False
        Pnlgrid.Visible = True
        ' These IDs are cleared so that the next entry starts without links to this record.
        FMTabid = 0
        PGoodsID = 0
        GoodsID = 0
        ProdTabid = 0
        GDetTabID = 0
        DGrdLst.Focus()
    End Sub
    Public Sub FillNewPCGrid()
        Try
            Dim Cmd As OleDbCommand = Nothing
            Dim DR As OleDbDataReader
            Dim UPd As Integer = 0, ACnt As Integer = 0
            Cmd = New OleDbCommand("SELECT * FROM GGOODDET WHERE (FLAG = " & PROD_IN & " OR FLAG = " & PROD_OUT & ") AND SLINK = " & Tabid & " ORDER BY GNAME,SRNO", structY.Con)
            DR = Cmd.ExecuteReader()
            Try
            DgNGrid.Rows.Clear()
            Do While DR.Read
                ' UPd tracks the row just added, because rows are appended in reader order.
                DgNGrid.Rows.Add(1)
                DgNGrid.Rows.Item(UPd).Cells("DgNSrNo").Value = DR!SRNO
                DgNGrid.Rows.Item(UPd).Cells("DgNFMLINK").Value = DR!PARTY
                DgNGrid.Rows.Item(UPd).Cells("DgNGid").Value = DR!Goods
                ' A flag equal to PROD_OUT shows as "C"; any other flag shows as "P".
                DgNGrid.Rows.Item(UPd).Cells("DgPC").Value = IIf(DR!FLAG = PROD_OUT, "C", "P")
                DgNGrid.Rows.Item(UPd).Cells("DgNGoods").Value = DR!GNAME
                DgNGrid.Rows.Item(UPd).Cells("DgNUnit").Value = DR!UNITSTR
                DgNGrid.Rows.Item(UPd).Cells("DgNQTY").Value = DR!QTY
                DgNGrid.Rows.Item(UPd).Cells("DgNRate").Value = DR!RATE
                DgNGrid.Rows.Item(UPd).Cells("DgNAmt").Value = DR!GTOT1
                Try
                    DgNGrid.Rows(UPd).Cells("DgNGrpId").Value = DR!GGROUP
                Catch
                End Try
                'qty
                Try
                    ' The ten quantity columns are filled only when the GGARMYN setup flag is "Y".
                    If GSetupArr(GGARMYN) = "Y" Then
                        DgNGrid.Rows.Item(UPd).Cells("DgNQ1").Value = DR!GQ1
                        DgNGrid.Rows.Item(UPd).Cells("DgNQ2").Value = DR!GQ2
                        DgNGrid.Rows.Item(UPd).Cells("DgNQ3").Value = DR!GQ3
                        DgNGrid.Rows.Item(UPd).Cells("DgNQ4").Value = DR!GQ4
                        DgNGrid.Rows.Item(UPd).Cells("DgNQ5").Value = DR!GQ5
                        DgNGrid.Rows.Item(UPd).Cells("DgNQ6").Value = DR!GQ6
                        DgNGrid.Rows.Item(UPd).Cells("DgNQ7").Value = DR!GQ7
                        DgNGrid.Rows.Item(UPd).Cells("DgNQ8").Value = DR!GQ8
                        DgNGrid.Rows.Item(UPd).Cells("DgNQ9").Value = DR!GQ9
                        DgNGrid.Rows.Item(UPd).Cells("DgNQ10").Value = DR!GQ10
                    End If
                Catch

                End Try
                Try
                    DgNGrid.Rows.Item(UPd).Cells("DgNCNRATE").Value = DR!ROPT.ToString
                    DgNGrid.Rows.Item(UPd).Cells("DgNMARGINRT").Value = DR!GDISC
                    DgNGrid.Rows.Item(UPd).Cells("DgNTOTVALM").Value = DR!DISCAMT
                Catch

                End Try

                Try
                    ' ACnt counts the produced rows and decides, below, whether Refresh and Excel
                    ' are shown.
                    ACnt += IIf(DR!FLAG = PROD_IN, 1, 0)
                Catch

                End Try
                Try
                    If DR!FLAG = PROD_IN Then DgNGrid.Rows.Item(UPd).DefaultCellStyle.BackColor = Color.LightGreen
                Catch

                End Try
                UPd += 1
            Loop
            Finally
            DR.Close()
            Cmd.Dispose()
            End Try
            ' Both buttons are shown only for exactly one PROD_IN row with GPRODMARGIN "Y". Two
            ' produced rows hide them.
            btnRefresh.Visible = IIf(ACnt = 1 And GSetupArr(GPRODMARGIN) = "Y", True, False)
            BtnExcel.Visible = IIf(ACnt = 1 And GSetupArr(GPRODMARGIN) = "Y", True, False)
            DisableCtrlN()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "ERR#GOODS")
        End Try
        ' Focus moves to the grid even after a load error.
        DgNGrid.Focus()
    End Sub
End Class
End Namespace
