' Handles user actions on the advance-receipt form. The clear button and grid keys act on the
' selected row, and the button copies that row's party, document and tax amounts into GClrINVOICE
' before showing it. The radio buttons switch the entry fields between goods, services and an
' unknown kind. Leaving the goods box loads that item's decimals, cess and GST rate from GGOODS,
' then recalculates through CalTotAdvance. PrintReceipt joins PrintReceiptNEW output for each
' marked row and, with the special option, closes it with the tail of an HTML template.
Namespace ValriLio
Partial Public Class GAdvance
    Inherits System.Windows.Forms.Form

    Private Sub BtnClr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClr.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        Me.Enabled = False
        ' A BTYPE cell of 2 sets the IGST flag; any other value clears it.
        GClrINVOICE.IGSTFlag = IIf(DGrdLst.CurrentRow.Cells(DgBTYPE.Name).Value = 2, True, False)
        GClrINVOICE.PartyName = DGrdLst.CurrentRow.Cells(DgPARTYNM.Name).Value
        GClrINVOICE.DocNo = DGrdLst.CurrentRow.Cells(DgDOCNO.Name).Value
        GClrINVOICE.DocDate = DGrdLst.CurrentRow.Cells(DDgDOCDATE.Name).Value
        GClrINVOICE.AdvAmount = DGrdLst.CurrentRow.Cells(DgAMOUNT.Name).Value
        GClrINVOICE.AdvIGST = DGrdLst.CurrentRow.Cells(DgIGST.Name).Value
        GClrINVOICE.AdvSGST = DGrdLst.CurrentRow.Cells(DgSGST.Name).Value
        GClrINVOICE.AdvCGST = DGrdLst.CurrentRow.Cells(DgCGST.Name).Value
        GClrINVOICE.AdvCESS = DGrdLst.CurrentRow.Cells(DgCess.Name).Value
        GClrINVOICE.PartyID = DGrdLst.CurrentRow.Cells(DgPARTY.Name).Value
        ' The row's SRNO is passed as AlinkId so the clearing invoice refers back to this advance.
        GClrINVOICE.AlinkId = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
        GClrINVOICE.Show()
    End Sub

    Private Sub DGrdLst_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGrdLst.KeyDown
        ' An empty grid ignores keys, so CurrentRow below is never Nothing.
        If DGrdLst.Rows.Count <= 0 Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            If BtnMod.Enabled = True Then
                ' Marking the key handled stops the grid's own Enter move to the next row, so the
                ' row being modified stays current.
                e.Handled = True
                btnMod_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.Tab Then
            ' Tab toggles the row's mark instead of moving focus; PrintReceipt prints the marked
            ' rows.
            DGrdLst.CurrentRow.Cells(DgMARK.Name).Value = Not DGrdLst.CurrentRow.Cells(DgMARK.Name).Value
            e.Handled = True
        End If
    End Sub

    Private Sub RdGd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdGd.CheckedChanged, RdServ.CheckedChanged, RdUnknown.CheckedChanged
        If RdGd.Checked Then
            LblQTY.Visible = True : TxtQTY.Visible = True
            LblRATE.Visible = True : TxtRATE.Visible = True
        Else
            ' Quantity and rate are zeroed when hidden so no leftover value feeds a later amount.
            TxtQTY.Text = 0 : TxtRATE.Text = 0
            LblQTY.Visible = False : TxtQTY.Visible = False
            LblRATE.Visible = False : TxtRATE.Visible = False
        End If
        If RdUnknown.Checked Then
            TxtGoodsNm.Visible = False
            TxtDescr.Visible = True
            TxtAMOUNT.Enabled = True
            ' An unknown kind defaults to 18 percent GST and leaves amount, GST and cess open to
            ' typing.
            TxtGSTRate.Text = 18
            TxtGSTRate.Enabled = True
            TxtCessRate.Enabled = True
        Else
            TxtGoodsNm.Visible = True
            TxtDescr.Visible = False
            ' The amount is typed for services only; for goods it comes from quantity times rate
            ' in TxtQTY_Leave.
            TxtAMOUNT.Enabled = IIf(RdServ.Checked, True, False)
            TxtGoodsNm.ReadOnly = True
            ' The lookup is filtered to GTYPE=1 for services and GTYPE=0 for goods.
            TxtGoodsNm.Text = "" : TxtGoodsNm.DbCondition = "GTYPE=" & IIf(RdServ.Checked, 1, 0)
            TxtGSTRate.Enabled = False
            TxtCessRate.Enabled = False
        End If
    End Sub

    Private Sub CboTAXES1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboTAXES1.SelectedIndexChanged
        ' Only index 0 shows the exclusive-tax panel; totals are recalculated either way.
        PnlExclTax.Visible = IIf(CboTAXES1.SelectedIndex = 0, True, False)
        CalTotAdvance()
    End Sub

    Private Sub TxtQTY_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtQTY.Leave, TxtRATE.Leave
        ' For example, a quantity of 2.5 at a rate of 40 gives an amount of 100.
        TxtAMOUNT.Text = TxtQTY.Value() * TxtRATE.Value()
    End Sub

    Private Sub TxtGoodsNm_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtGoodsNm.Leave
        If RdGd.Checked = True Or RdServ.Checked = True Then
            Try
                If TxtGoodsNm.Text.Trim = "" Then Exit Sub
                Dim Cmd As New OleDb.OleDbCommand("SELECT * FROM GGOODS WHERE SRNO = ?", structC.Con)
                ' The last help value of the picked item is taken as its SRNO.
                Cmd.Parameters.AddWithValue("@SRNO", CInt(TxtGoodsNm.HelpValues(TxtGoodsNm.HelpValues.Length - 1)))
                Using RdLoc As OleDb.OleDbDataReader = Cmd.ExecuteReader
                RdLoc.Read()
                If RdLoc.HasRows Then
                    TxtQTY.DecimalsPlaces = RdLoc!QTYDEC
                    TxtRATE.DecimalsPlaces = RdLoc!RATEDEC
                    ' An item with GTYPE above zero is handled as a service: quantity is fixed at
                    ' 1 and the quantity and rate fields are hidden.
                    If RdLoc!GTYPE > 0 Then
                        LblQTY.Visible = False : TxtQTY.Visible = False
                        TxtQTY.Text = 1
                        LblRATE.Visible = False : TxtRATE.Visible = False
                    Else
                        LblQTY.Visible = True : TxtQTY.Visible = True
                        LblRATE.Visible = True : TxtRATE.Visible = True
                    End If
                    ' The item's cess rate is used only when CESSAPPL is "Y"; otherwise it is 0.
                    If RdLoc!CESSAPPL.ToString = "Y" Then
                        TxtCessRate.Text = RdLoc!CESSRT.ToString
                    Else
                        TxtCessRate.Text = 0
                    End If
                    ' When modifying, the stored GST rate is kept; otherwise it is looked up for
                    ' the item on the entry date.
                    If ModifyFlag = False Then
                        TxtGSTRate.Text = GetGSTRate(RdLoc!SRNO, DtDATE.SetDateInSaveFormat())
                    End If
                    CalTotAdvance()
                End If
                End Using
            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            End Try
        End If

    End Sub

    Public Function PrintReceipt() As Object
        Dim StrPrint As String = ""
        If PrintOpt.RdSpec.Checked Then plbs.filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\GSTREPORT\GRVOUCHER1.HTML")
        Dim MarkFound As Integer
        For RowNo As Integer = 0 To DGrdLst.RowCount - 1
            Try
                ' A failing row shows its error titled with the row number, and the loop goes on
                ' with the next row.
                If DGrdLst(DgMARK.Name, RowNo).Value Then
                    MarkFound = 1
                    StrPrint &= PrintReceiptNEW(RowNo)
                End If
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical, "B#" & RowNo)
            End Try
        Next
        ' With no marked rows, the user may print the current row instead; answering No clears the
        ' template and returns False, as does an empty list.
        If MarkFound = 0 Then
            If MsgBox("You have not selected any advance receipt !" & vbCrLf & "Do you wish to generate selected advance receipt for print ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes AndAlso DGrdLst.CurrentRow IsNot Nothing Then
                StrPrint &= PrintReceiptNEW(DGrdLst.CurrentRow.Index)
            Else
                plbs.filestr = ""
                StrPrint = ""
                Return False
            End If
        End If
        If PrintOpt.RdSpec.Checked And StrPrint.Trim <> "" Then
            ' Everything from "</body>" onward in the template is appended after the receipts.
            StrPrint = StrPrint & vbCrLf & plbs.filestr.Substring(plbs.filestr.IndexOf("</body>"))
            plbs.filestr = StrPrint
        End If
        ' True means at least one row was marked or the user chose to print the current row.
        Return True
    End Function
End Class
End Namespace
