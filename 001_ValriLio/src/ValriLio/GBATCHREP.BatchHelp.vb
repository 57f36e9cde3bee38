' Lists goods-receipt batch rows in the DgBatch grid as a lookup for the lot description box.
' FillBatchHelp builds a filter from the goods box and option buttons, then fills the grid from
' GGOODDET. Space or focusing an empty lot box opens the lookup. Enter on a grid row copies its
' bale number back, ticks the row and leaves through the batch back button.
Imports mySWTOOL.melraRel
Imports System.Data.OleDb
Namespace ValriLio
Partial Public Class GBATCHREP
    Inherits System.Windows.Forms.Form

#Region " Variables & Enumerations "

#End Region

#Region " Methods & Functions "

    Private Sub FillBatchHelp()
        Try
            Dim stStr As String = ""
            If TxtGoods.Text.Trim <> "" And RdGSelected.Checked = True Then
                ' The goods filter is added only when the goods box has text and the
                ' selected-goods option is on, and it uses the last entry of HelpValues.
                stStr += " WHERE GOODS = " + TxtGoods.HelpValues(TxtGoods.HelpValues.Length - 1)
            End If

            ' With no goods filter and the balance option on, the clause becomes " WHERE
            ' TYPE=<G_IN> AND BQTY<>0".
            stStr += IIf(stStr.Trim = "", " WHERE ", " AND ") & "TYPE=" & Transactions.G_IN & _
                    IIf(RdLIN.Checked = True, " AND BATCHID=0 AND BALNO<>''", IIf(RdLBalance.Checked = True, " AND BQTY<>0", ""))

            Tool.FillGridData(Tool.structY.Con, "SELECT BALNO,BQTY,DESNO,REFNO,GOODS,SRNO FROM GGOODDET" + stStr + " ORDER BY BALNO,DATE", DgBatch)
            ' Selecting the first row's bale cell lets Enter pick a row at once.
            If DgBatch.RowCount > 0 Then DgBatch.Item(DgHBBALNO.Name, 0).Selected = True
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
#End Region

#Region " Events "

    Private Sub TxtHLotDesc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtHLotDesc.KeyDown
        If e.KeyCode = Keys.Space Then
            BtnHLotDesc_Click(sender, e)
        End If
    End Sub

    Private Sub TxtHLotDesc_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtHLotDesc.GotFocus
        Try
            If TxtHLotDesc.Text.Trim = "" Then
                ' Each focus on an empty box flips HlpOpenFlag, so the lookup opens on one focus
                ' and the next focus only clears the flag.
                If HlpOpenFlag = False Then
                    HlpOpenFlag = True
                    Call BtnHLotDesc_Click(sender, e)
                Else
                    HlpOpenFlag = False
                End If
            End If
        Catch

        End Try
    End Sub

    Private Sub DgBatch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DgBatch.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                ' The row is ticked before the back button handler runs.
                TxtHLotDesc.Text = DgBatch.CurrentRow.Cells(DgHBBALNO.Name).Value
                DgBatch.CurrentRow.Cells(DgHBTick.Name).Value = True
                BtnBacthBack_Click(sender, e)
            End If
        Catch
        End Try
    End Sub

    Private Sub ChkBatchAll_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ChkBatchAll.KeyDown
        Call Tool.ContKyDwn(sender, e.KeyCode)
    End Sub
#End Region

End Class
End Namespace
