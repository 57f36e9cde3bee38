' Lists the saved import formats in the DgForm grid and switches the form from entry mode back to
' grid browsing. Both paths share the structM command, reader and connection fields, and both end
' with focus on the grid.
Namespace ValriLio
Partial Public Class ImpFormat
    Inherits System.Windows.Forms.Form

    ''''''''''''''''''''''''''' Filling Grid Details =============================
    Private Sub FillGrid()
        Try
            DgForm.Rows.Clear()
            Dim iRowCnt As Integer = 0

            ' The single positional parameter filters rows on IOPT; OleDb binds parameters by
            ' order, not by name.
            structM.Cmd = New OleDb.OleDbCommand("SELECT * FROM IMPFORMAT WHERE IOPT = ?", structM.Con)
            ' A Nothing iOptFlag is replaced so the bound value is never null.
            structM.Cmd.Parameters.AddWithValue("?", If(iOptFlag, ""))
            structM.Dr = structM.Cmd.ExecuteReader
            Do While structM.Dr.Read()
                ' The grid was cleared first, so iRowCnt always equals the index of the row just
                ' added.
                DgForm.Rows.Add(1)
                DgForm.Item(DgFormNm.Name, iRowCnt).Value = structM.Dr("FORMNM").ToString.Trim
                DgForm.Item(DgSrno.Name, iRowCnt).Value = structM.Dr("SRNO")
                iRowCnt += 1
            Loop
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' This runs even after an error, so the reader is released and DisableControl runs
            ' whether or not the query succeeded.
            DisposeCmd(structM.Cmd, structM.Dr, Nothing)
            Call DisableControl()
        End Try
        If DgForm.RowCount > 0 Then
            DgForm.Refresh()
        End If
        DgForm.Focus()
    End Sub

    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        ' Locks the entry panel and unlocks the grid panel, the reverse of entry mode.
        PnlEnt.Enabled = False
        PnlGrd.Enabled = True

        BtnBack.Visible = False
        BtnSave.Visible = False
        DgForm.Focus()
    End Sub

End Class
End Namespace
