' Shows and maintains the form's line grid (DgGoodsDet), which holds either goods lines or courier
' lines, and keeps the bill totals in step with it. FillGoodsGrid runs the shared Gcmdstr query
' for every line linked to PSTabID and passes each reader row to UpdtDgGoodRow. UpdtDgGoodRow also
' refreshes a single line after an add or edit by querying that line's SRNO. After the grid
' changes, DisableCtrlG counts the lines, sums their quantities and decides which buttons and
' fields can be used. The remaining handlers move focus between the entry panel and the order,
' export and goods panels, and call CalcTotBillAmt when a rounding, discount or tax field changes.
Namespace ValriLio
Partial Public Class GPurcSale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Logisticflag makes BtnOrdDet_Click open the export panel instead of the order panel;
    ''' CourierFlag makes UpdtDgGoodRow fill the courier columns instead of the goods columns.
    ''' </summary>
    Public Logisticflag As Boolean, CourierFlag As Boolean

    ''' <summary>
    ''' SRNO written into a row that UpdtDgGoodRow appends when GModifyFlag is off; BTNGBACK_Click
    ''' resets it to 0.
    ''' </summary>
    Private GDetTabID As Int32
    Private GModifyFlag As Boolean
    Private GoodsID As Int32
    ''' <summary>
    ''' Cell that DisableCtrlG selects again when the grid has lines, but only if the row is below
    ''' RowCount and the column is visible.
    ''' </summary>
    Private Growid As Int32, Gcolid As Int32
    ''' <summary>
    ''' A positive value makes DisableCtrlG disable new and remove at its end, overriding the
    ''' enables set earlier in that method.
    ''' </summary>
    Private DTabid As Int32
    ''' <summary>
    ''' While set, changing the round type does not recalculate totals.
    ''' </summary>
    Private ShowRecordFlag As Boolean

    Private Sub cboRndType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRndType.SelectedIndexChanged
        ' Index 4 is the only round type that lets the user type the round-off amount.
        If cboRndType.SelectedIndex = 4 Then
            TxtRNDOFF.Enabled = True
        Else
            TxtRNDOFF.Enabled = False
        End If
        If ShowRecordFlag = False Then CalcTotBillAmt()
    End Sub
    ''' <summary>
    ''' Leaving any of these boxes recalculates the bill, so totals follow each discount, tax or
    ''' round-off edit.
    ''' </summary>
    Private Sub TxtDISCV_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDISCA.Leave, TxtDISCV.Leave, TxtCGST.Leave, TxtSGST.Leave, TxtIGST.Leave, TxtRCESS.Leave, TxtRNDOFF.Leave, TxtGSTRate1.Leave
        CalcTotBillAmt()
    End Sub
    Private Sub BtnOrdDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOrdDet.Click
        ' Both branches disable the entry panel; BtnBackOrder_Click enables it again for the order
        ' panel.
        If Logisticflag Then
            PnlEntry.Enabled = False
            PnlExport.Visible = True
            PnlExport.BringToFront()
            TxtShipRefNo.Focus()
        Else
            PnlEntry.Enabled = False
            PnlOrder1.BringToFront()
            PnlOrder1.Visible = True
            DtORDDT.Focus()
        End If

    End Sub

    Private Sub BtnBackOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBackOrder.Click
        PnlEntry.Enabled = True
        PnlOrder1.Visible = False
        If PnlCash.Visible Then
            TxtCParty.Focus()
        Else
            BtnGNew.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Has two modes: with no reader it queries the row itself, otherwise it fills row i from a
    ''' reader the caller has already positioned.
    ''' </summary>
    Private Sub UpdtDgGoodRow(Optional ByVal i As Int32 = 0, Optional ByVal pDr As System.Data.OleDb.OleDbDataReader = Nothing)
        Dim Cmd As OleDb.OleDbCommand = Nothing
        Dim TabID As Int32 = GDetTabID
        Try
            If IsNothing(pDr) Then
                ' A new line is appended and stamped with GDetTabID; an edited line is taken as
                ' the current cell's row.
                If Not GModifyFlag Then
                    DgGoodsDet.Rows.Add(1)
                    i = DgGoodsDet.RowCount - 1
                    DgGoodsDet.Item("DgGSRNO", i).Value = TabID
                Else
                    i = DgGoodsDet.CurrentCell.RowIndex
                End If

                ' Rereads the one line by SRNO; the result of Read is not checked, so HasRows
                ' alone decides whether cells are filled.
                Cmd = New OleDb.OleDbCommand(Gcmdstr & " AND SRNO = " & DgGoodsDet.Item("DgGSRNO", i).Value, structY.Con)
                pDr = Cmd.ExecuteReader
                pDr.Read()
            End If
            If pDr.HasRows Then
                ' Courier lines store every value as a string; goods lines keep the raw field
                ' values, DBNull included.
                If CourierFlag Then
                    DgGoodsDet.Rows(i).Cells("DgGSRNO").Value = pDr.Item("SRNO")
                    DgGoodsDet.Rows(i).Cells("DgDate").Value = DtCDate.SetDateInShowFormat(pDr.Item("DATE").ToString, True)
                    DgGoodsDet.Rows(i).Cells("DgPartyNm").Value = pDr.Item("GNAME").ToString

                    DgGoodsDet.Rows(i).Cells("DgDocNo").Value = pDr.Item("REFNO").ToString
                    DgGoodsDet.Rows(i).Cells("DgDestin").Value = pDr.Item("GCODE").ToString
                    DgGoodsDet.Rows(i).Cells("DgCourierNm").Value = pDr.Item("UNITSTR").ToString
                    DgGoodsDet.Rows(i).Cells("DgGSTRate").Value = pDr.Item("GSTRATE").ToString
                    DgGoodsDet.Rows(i).Cells("DgWeight").Value = pDr.Item("BALNO").ToString
                    DgGoodsDet.Rows(i).Cells("DgCharges").Value = pDr.Item("GTOT1").ToString
                    DgGoodsDet.Rows(i).Cells("DgAmtwithtax").Value = pDr.Item("Amtwithtax").ToString
                    DgGoodsDet.Rows(i).Cells("DgCGST").Value = pDr.Item("CGST").ToString
                    DgGoodsDet.Rows(i).Cells("DgSGST").Value = pDr.Item("SGST").ToString
                    DgGoodsDet.Rows(i).Cells("DgIGST").Value = pDr.Item("IGST").ToString
                    DgGoodsDet.Rows(i).Cells("DgGRem").Value = pDr.Item("REMARK").ToString
                Else
                    DgGoodsDet.Rows(i).Cells("DgGSRNO").Value = pDr.Item("SRNO")
                    DgGoodsDet.Rows(i).Cells("DgGGOODS").Value = pDr.Item("Goods")
                    DgGoodsDet.Rows(i).Cells("DgGNAME").Value = pDr.Item("GNAME")
                    DgGoodsDet.Rows(i).Cells("DgGUnit").Value = pDr.Item("UNITSTR")
                    DgGoodsDet.Rows(i).Cells("DgQTY").Value = pDr.Item("QTY")
                    DgGoodsDet.Rows(i).Cells("DgRATE").Value = pDr.Item("RATE")
                    DgGoodsDet.Rows(i).Cells("DgGTOT1").Value = pDr.Item("GTOT1")
                    DgGoodsDet.Rows(i).Cells("DgGDisc").Value = pDr.Item("GDISC")
                    DgGoodsDet.Rows(i).Cells("DgDISCAMT").Value = pDr.Item("DISCAMT")
                    DgGoodsDet.Rows(i).Cells("DgGTAXABLE").Value = pDr.Item("GTAXABLE")
                    DgGoodsDet.Rows(i).Cells("DgRATEWOTAX").Value = pDr.Item("RATEWOTAX")
                    DgGoodsDet.Rows(i).Cells("DgGROSSWOTAX").Value = pDr.Item("GROSSWOTAX")
                    ' GROSSWOTAX 1000 and DISCAMT 50 give 1050; if IDISCAMT is 20, the next step
                    ' raises it to 1070.
                    If Not IsDBNull(pDr.Item("GROSSWOTAX")) AndAlso Not IsDBNull(pDr.Item("DISCAMT")) Then
                        DgGoodsDet.Rows(i).Cells("DgGTOTWOTAX").Value = pDr.Item("GROSSWOTAX") + pDr.Item("DISCAMT")
                    End If
                    DgGoodsDet.Rows(i).Cells("DgAMTWITHTAX1").Value = pDr.Item("AMTWITHTAX")
                    DgGoodsDet.Rows(i).Cells("DgTAXES1").Value = pDr.Item("Taxes")
                    DgGoodsDet.Rows(i).Cells("DgCGSTRT").Value = pDr.Item("CGSTRT")
                    DgGoodsDet.Rows(i).Cells("DgSGSTRT").Value = pDr.Item("SGSTRT")
                    DgGoodsDet.Rows(i).Cells("DgIGSTRT").Value = pDr.Item("IGSTRT")
                    DgGoodsDet.Rows(i).Cells("DgGCessRt").Value = pDr.Item("CESSRT")
                    DgGoodsDet.Rows(i).Cells("DgCGST").Value = pDr.Item("CGST")
                    DgGoodsDet.Rows(i).Cells("DgSGST").Value = pDr.Item("SGST")
                    DgGoodsDet.Rows(i).Cells("DgIGST").Value = pDr.Item("IGST")
                    DgGoodsDet.Rows(i).Cells("DgGCess").Value = pDr.Item("CESS")
                    DgGoodsDet.Rows(i).Cells("DgGSTRate").Value = pDr.Item("GSTRATE")
                    DgGoodsDet.Rows(i).Cells("DgGRem").Value = pDr.Item("REMARK")
                    ' If IDISCAMT cannot be read or added, the catch leaves the column at its
                    ' earlier value.
                    Try
                        DgGoodsDet.Rows(i).Cells("DgGTOTWOTAX").Value += pDr.Item("IDISCAMT")
                    Catch : End Try
                    Try
                        ' The group name is looked up only when the group setup flag is "Y" and
                        ' the line has a group above 0.
                        If GSetupArr(GGROUPREQ) = "Y" Then
                            If pDr.Item("GGROUP") > 0 Then
                                DgGoodsDet.Rows(i).Cells("DgGGroup").Value = GetValue(structC.Con, "SELECT GNAME FROM GGROUP WHERE SRNO=" & pDr.Item("GGROUP"), False)
                            End If
                        End If
                    Catch : End Try
                    Try
                        DgGoodsDet.Rows(i).Cells("DgGICode").Value = GetValue(structC.Con, "SELECT CCODE FROM GGOODS WHERE SRNO = " & pDr.Item("GOODS"), True)
                    Catch : End Try
                End If
            End If
        Catch : End Try
        ' Cmd is created only in self-query mode, so only then are the reader and command disposed
        ' and the controls refreshed here; FillGoodsGrid does both once after its loop.
        If Not IsNothing(Cmd) Then
            DisposeCmd(Cmd, pDr, Nothing)
            DisableCtrlG()
        End If
    End Sub

    Public Sub FillGoodsGrid()
        Dim Cmd As OleDb.OleDbCommand = Nothing
        Dim pDr As OleDb.OleDbDataReader = Nothing
        Try
            Dim BS As New BindingSource
            Dim pRowCount As Int32 = 0

            ' The grid is cleared only after ExecuteReader succeeds, so a failed query leaves the
            ' existing lines visible.
            Cmd = New OleDb.OleDbCommand(Gcmdstr & " AND SLINK = " & PSTabID, structY.Con)
            pDr = Cmd.ExecuteReader()
            DgGoodsDet.Rows.Clear()

            While pDr.Read()
                ' The row is added here, and its index is passed so that UpdtDgGoodRow does not
                ' add another.
                DgGoodsDet.Rows.Add(1)
                UpdtDgGoodRow(pRowCount, pDr)
                pRowCount = pRowCount + 1
            End While
            pDr.Close()
            Cmd.Dispose()
            DisableCtrlG()
        Catch
            ' Any failure is reported in a box titled ERR#GOODS, and the command and reader are
            ' released; rows loaded before the failure stay in the grid.
            MsgBox(Err.Description, MsgBoxStyle.Critical, "ERR#GOODS")
            DisposeCmd(Cmd, pDr, Nothing)
        End Try
    End Sub
    Private Sub DisableCtrlG()
        ' The grid entry's blank new row is no goods line; there F3 still opens the goods list.
        Dim Lines As Integer = DgGoodsDet.Rows.Count - IIf(DgGoodsDet.AllowUserToAddRows, 1, 0)
        ' With no real lines, remove is disabled, the discount value and bill type can be edited
        ' again, and the total quantity reads 0.
        If Lines <= 0 Then
            BtnGMod.Enabled = GGridEnt
            BtnGRem.Enabled = False
            TxtDISCV.ReadOnly = False
            CboBTYPE.Enabled = True
            lblTotQty.Text = 0
        Else
            ' Once lines exist, only the purchase option keeps the bill type editable.
            If OptionFlag = OPTPURCHASE Then
                CboBTYPE.Enabled = True
            Else
                CboBTYPE.Enabled = False
            End If

            TxtDISCV.ReadOnly = True
            BtnGNew.Enabled = True
            BtnGMod.Enabled = True
            BtnGRem.Enabled = True
            If Growid < DgGoodsDet.RowCount And DgGoodsDet.Columns(Gcolid).Visible = True Then
                DgGoodsDet.Item(Gcolid, Growid).Selected = True
            End If
        End If
        lblGCount.Text = Lines
        If Lines > 0 Then
            Dim i As Double = 0
            Try
                ' Every row is summed, including the blank new row, and any cell that cannot be
                ' added is skipped by the inner catch; for quantities 2, 3.5 and DBNull the total
                ' is 5.5.
                For j As Int32 = 0 To DgGoodsDet.RowCount - 1
                    Try
                        i += DgGoodsDet.Rows(j).Cells(DgQTY.Index).Value
                    Catch : End Try
                Next
            Catch : End Try
            lblTotQty.Text = i
        End If
        Try
            If DTabid > 0 Then
                BtnGNew.Enabled = False
                BtnGRem.Enabled = False
            End If
        Catch : End Try
    End Sub

    Private Sub BTNGBACK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGBack.Click
        ' Back closes the first visible sub-panel in this order, using its own back handler, and
        ' leaves goods entry only when none of them is open.
        If PnlGDComm.Visible Then
            BtnGdCommExit_Click(sender, e)
        ElseIf PnlGOtherDet.Visible Then
            BtnGOtherDetBack_Click(sender, e)
        ElseIf PnlQtyDed.Visible Then
            BtnQDedBack_Click(sender, e)
        ElseIf PnlQDet.Visible Then
            BtnQdetBack_Click(sender, e)
        Else
            ' Totals are recalculated and the line state is reset, so the next goods entry starts
            ' as a new line rather than an edit.
            CalcTotBillAmt()
            GDetTabID = 0
            GoodsID = 0
            PnlEntry.Enabled = True
            PnlGoodEntry.Visible = False
            PnlGoods.Visible = False
            GModifyFlag = False
            ' Focus goes to the grid if it has rows, otherwise to the bill type if none is chosen,
            ' otherwise to save.
            If DgGoodsDet.RowCount > 0 Then
                DgGoodsDet.Focus()
            ElseIf CboBTYPE.SelectedIndex = -1 Then
                CboBTYPE.Focus()
            Else
                Btnsave.Focus()
            End If
        End If
    End Sub
End Class
End Namespace
