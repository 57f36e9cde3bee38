' Loads the delivery challans available to the current party into the DgDCDet grid, and enables
' the select button only when at least one challan is found.
Imports mySWTOOL.ToolPak
Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Imports MessagingToolkit.Barcode

Namespace ValriLio
Partial Public Class GPurcSale
    Inherits System.Windows.Forms.Form

    Private Sub FillDCDetail()
        Dim AcmdDel As OleDbCommand = Nothing
        Dim ARdoDel As OleDbDataReader = Nothing
        Try

            Dim rcntd As Integer = 0
            ' Only challans that are still unlinked (SLINK 0) or already linked to this record
            ' (PSTabID) are picked, so challans linked to other records stay out. OleDb binds "?"
            ' by position, so the three parameters must be added in this order.
            AcmdDel = New OleDbCommand("SELECT * FROM GDELCHAL WHERE ENTFLAG = ? AND PARTY = ? AND (SLINK = 0 OR SLINK = ?)", Tool.structY.Con)
            ' ENTFLAG is 1 when OptionFlag equals OPTPURCHASE, otherwise 0.
            AcmdDel.Parameters.AddWithValue("@ENTFLAG", IIf(OptionFlag = OPTPURCHASE, 1, 0))
            AcmdDel.Parameters.AddWithValue("@PARTY", PartyID)
            AcmdDel.Parameters.AddWithValue("@SLINK", PSTabID)
            ARdoDel = AcmdDel.ExecuteReader
            ' Clearing first keeps rcntd, which starts at 0, equal to the index of the row just
            ' added.
            DgDCDet.Rows.Clear()
            Do While ARdoDel.Read
                DgDCDet.Rows.Add(1)
                DgDCDet.Rows(rcntd).Cells(DgDSRNO.Name).Value = ARdoDel.Item("SRNO")
                DgDCDet.Rows(rcntd).Cells(DgDPARTY.Name).Value = ARdoDel.Item("PARTY")
                DgDCDet.Rows(rcntd).Cells(DgDCDATE.Name).Value = ARdoDel.Item("DATE")
                ' The raw date stays in DgDCDATE; DDgDCDATE gets only the display form.
                DgDCDet.Rows(rcntd).Cells(DDgDCDATE.Name).Value = DtDATE.SetDateInShowFormat(ARdoDel.Item("DATE"), True)
                DgDCDet.Rows(rcntd).Cells(DgDCNO.Name).Value = ARdoDel.Item("CHNO")
                DgDCDet.Rows(rcntd).Cells(DDgDORDDATE.Name).Value = DtORDDT.SetDateInShowFormat(ARdoDel.Item("ORDDATE"), True)
                DgDCDet.Rows(rcntd).Cells(DgDORDNO.Name).Value = ARdoDel.Item("ORDNO")
                DgDCDet.Rows(rcntd).Cells(DgDPARTYNM.Name).Value = ARdoDel.Item("PARTYNM")
                DgDCDet.Rows(rcntd).Cells(DgDPGSTNO.Name).Value = ARdoDel.Item("PGSTNo")
                DgDCDet.Rows(rcntd).Cells(DgDPARTYAREA.Name).Value = ARdoDel.Item("PARTYAREA")
                DgDCDet.Rows(rcntd).Cells(DgDPARTYCT.Name).Value = ARdoDel.Item("PARTYCT")
                DgDCDet.Rows(rcntd).Cells(DgDTQTY.Name).Value = ARdoDel.Item("TQTY")
                DgDCDet.Rows(rcntd).Cells(DgDAMOUNT.Name).Value = ARdoDel.Item("AMOUNT")
                DgDCDet.Rows(rcntd).Cells(DgDREMARK.Name).Value = ARdoDel.Item("REMARK")
                rcntd += 1
            Loop
            ARdoDel.Close()
            AcmdDel.Dispose()

            ' With zero rows the button is disabled; after an exception this step is skipped and
            ' the button keeps its earlier state.
            If DgDCDet.RowCount > 0 Then
                BtnDSelect.Enabled = True
            Else
                BtnDSelect.Enabled = False
            End If
        Catch ex As Exception
            ' Rows added before the failure remain in the grid.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        Finally
            If ARdoDel IsNot Nothing Then ARdoDel.Close()
            If AcmdDel IsNot Nothing Then AcmdDel.Dispose()
        End Try
        DgDCDet.Focus()
    End Sub

    Private Sub BtnDCDetBack_Click(sender As Object, e As EventArgs) Handles BtnDCDetBack.Click
        ' The grid's rows are left as they are.
        PnlDCDet.Visible = False
    End Sub

End Class
End Namespace
