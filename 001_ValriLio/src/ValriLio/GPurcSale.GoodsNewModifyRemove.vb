' Adds, edits and removes the goods lines of a purchase or sale bill on this form, in one of two
' modes. With GGridEnt False a line is entered in a panel: PnlCourierDet when CourierFlag is set,
' otherwise PnlGoodEntry. With GGridEnt True the line is edited directly in DgGoodsDet. New sets
' GDetTabID to 0, Growid to the grid's row count and GModifyFlag to False. Modify takes Growid and
' Gcolid from the current cell, sets GModifyFlag to True and loads the line with ShowGoodRecord.
' Remove deletes the line, and in panel mode its database row too, then recalculates the bill
' totals.
Imports MessagingToolkit.Barcode
Imports mySTOCK.Tool
Imports myPOSTOOL
Imports myRTOOL.RTool
Imports mySTOCK.Tool2

Namespace ValriLio
Partial Public Class GPurcSale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When False, New and Modify send focus to the GST rate box before the goods name (unless a
    ''' group is required first).
    ''' </summary>
    Dim GdNameFlag As Boolean
    ''' <summary>
    ''' BatchId and BatchBalQty are reset to 0 each time New is pressed.
    ''' </summary>
    Dim BatchId As Int32
    Dim BatchBalQty As Double
    ''' <summary>
    ''' A positive value becomes the default line discount when New opens the goods panel.
    ''' </summary>
    Dim PartyDiscRate As Double
    ''' <summary>
    ''' When True, New does nothing and Modify edits the current DgGoodsDet cell in place instead of
    ''' opening a panel.
    ''' </summary>
    Public GGridEnt As Boolean
    ''' <summary>
    ''' Both hold the line's quantity before editing: 0 for a new line, and the loaded TxtQTY value
    ''' on Modify.
    ''' </summary>
    Dim xOldQty As Double
    Dim xOldGoodQty As Double
    ''' <summary>
    ''' The bill's discount rate and amount as they stood when New opened the goods panel.
    ''' </summary>
    Dim OldDiscRate As Double
    Dim OldDiscAmt As Double

    Private Sub BTNGNEW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGNew.Click

        Try
            BatchId = 0
            BatchBalQty = 0
            ' Panel mode requires an interstate or intrastate choice first; CboBTYPE index 0
            ' counts as no choice.
            If GGridEnt = False Then
                If CboBTYPE.SelectedIndex <= 0 Then
                    MsgBox("PLEASE SELECT INTERSTATE / INTRASTATE FROM THE LIST !", MsgBoxStyle.Information, "ERROR")
                    CboBTYPE.Focus()
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
            If CourierFlag = True Then
                PnlEntry.Enabled = False
                PnlCourierDet.Visible = True
                PnlCourierDet.BringToFront()
                ClearText(Me, PnlCourierDet)
                ' Growid equals RowCount, so with a RowCount of 5 the new line's position is 5,
                ' past every current index; GDetTabID 0 marks a line with no database row yet.
                Me.Growid = DgGoodsDet.RowCount
                Me.Gcolid = 0
                Me.GDetTabID = 0
                xOldQty = 0
                GModifyFlag = False
                TxtCGSTRt.Text = TxtGSTRate1.Text
                DtCDate.SetDateInShowFormat(Tool.DateTodayStr, False)
                DtCDate.Focus()
            Else
                PnlEntry.Enabled = False
                PnlGoodEntry.Visible = True
                PnlGoodEntry.BringToFront()

                ClearText(Me, PnlGoodEntry)
                ClearText(Me, PnlGOtherDet)
                Me.Growid = DgGoodsDet.RowCount
                Me.Gcolid = 0
                Me.GDetTabID = 0
                GModifyFlag = False
                xOldGoodQty = 0
                xOldQty = 0
                CboTAXES1.SelectedIndex = 1


                ' The round-off setup value is used directly as the list index.
                CboGRndOffVal.SelectedIndex = Val(GSetupArr(GROUNDTAX))
                PnlGarm.Visible = False
                LblQStock.Visible = False
                LblTourPNo.Visible = False

                txtGRemark.Enabled = True
                txtGRemark1.Enabled = True
                OldDiscRate = TxtDiscR.Value
                OldDiscAmt = TxtDiscAmtI.Value

                TxtPerQty.Text = GSetupArr(GPERQVL)
                If Me.PartyDiscRate > 0 Then TxtGDISC.Text = Me.PartyDiscRate
                Try
                    ' If this comparison throws, the exception is swallowed and neither radio
                    ' button is changed.
                    If GSetupArr(GRTVALOPT) = 1 Then
                        Me.RdValue.Checked = True
                    Else
                        Me.RdRate.Checked = True
                    End If
                Catch

                End Try
                BtnGSave.Text = "Save &" & vbNewLine & "Next" & vbNewLine & "F10"
                ' For sales with goods commission enabled, the rate is unlocked and the commission
                ' grid starts empty.
                If SetupArr(SINVGDCOMM) = "Y" And Me.OptionFlag = OPTSALES Then
                    TxtRATE.Enabled = True
                    DgGDComm.Rows.Clear()
                    DisableCtrlGdCom()
                End If
                Try
                    If GSetupArr(GQTYLOTDET) = "Y" And (Me.OptionFlag = OPTPURCHASE Or Me.OptionFlag = OPTSALES) Then
                        DgLotDet.Rows.Clear()
                        DisableCtrlL()
                    End If
                Catch

                End Try

                ' For logistic settings 2 or 3, the pieces count replaces the per-quantity default
                ' set above.
                If Logisticflag = True And (GSetupArr(GLOGISTIC) = 2 Or GSetupArr(GLOGISTIC) = 3) Then
                    TxtPerQty.Text = TxtPieces.Value
                End If

                LblJEChalDet.Text = ""
                If TxtOWDetail.Text.Trim = "" Then
                    BtnJExpGdet.Visible = False
                Else
                    BtnJExpGdet.Visible = True
                End If

                LblClStock.Text = ""
                ' Focus order: the group box when groups are required, else the GST rate when
                ' GdNameFlag is False, else the goods name.
                If GSetupArr(GGROUPREQ) = "Y" Then
                    TxtGroup.Focus()
                    Exit Sub
                End If

                If GdNameFlag = False Then
                    TxtGSTRt.Text = TxtGSTRate1.Value
                    TxtGSTRt.Focus()
                    Exit Sub
                End If
                HlpOpenFlag = False

                TxtGoodsNm.Focus()

            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub
    ''' <summary>
    ''' In panel mode focus goes to the first field still needing input. In grid mode the goods-name
    ''' column opens the goods picker, and any other column is edited in place.
    ''' </summary>
    Private Sub btnGMod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGMod.Click
        Try
            If Me.CourierFlag = True Then
                PnlEntry.Enabled = False
                Me.GModifyFlag = True
                If IsNothing(DgGoodsDet.CurrentCell) = False Then
                    Me.Growid = DgGoodsDet.CurrentCell.RowIndex
                    Me.Gcolid = DgGoodsDet.CurrentCell.ColumnIndex
                End If
                PnlEntry.Enabled = False
                PnlCourierDet.Visible = True
                PnlCourierDet.BringToFront()

                ShowGoodRecord()
            ElseIf Me.GGridEnt = False Then
                Me.GModifyFlag = True
                If IsNothing(DgGoodsDet.CurrentCell) = False Then
                    Me.Growid = DgGoodsDet.CurrentCell.RowIndex
                    Me.Gcolid = DgGoodsDet.CurrentCell.ColumnIndex
                End If
                BtnGSave.Text = "Save" & vbNewLine & "F10"
                PnlEntry.Enabled = False
                PnlGoodEntry.Visible = True
                PnlGoodEntry.BringToFront()
                ShowGoodRecord()
                ' These are read after ShowGoodRecord, so they hold the stored quantity of the
                ' line being modified rather than an empty box.
                xOldGoodQty = TxtQTY.Value
                xOldQty = TxtQTY.Value
                ' A positive DTabid sends focus straight to the rate, skipping group, GST rate and
                ' goods name.
                If Me.DTabid > 0 Then
                    TxtRATE.Focus()
                    Exit Sub
                End If

                If GSetupArr(GGROUPREQ) = "Y" Then
                    TxtGroup.Focus()
                    Exit Sub
                End If
                If GdNameFlag = False And TxtGSTRt.Enabled = True Then
                    TxtGSTRt.Focus()
                    Exit Sub
                End If
                TxtGoodsNm.Focus()
            Else

                ' In grid mode the goods name is chosen from the DgGoods list panel rather than
                ' typed into the cell.
                If DgGoodsDet.CurrentCell.ColumnIndex = DgGNAME.Index Then
                    PnlGoods.Visible = True
                    PnlGoods.BringToFront()
                    ' A line that already has a goods value passes it to DgRowFocus together with
                    ' the list's name and serial-number columns.
                    If DgGoodsDet.CurrentRow.Cells(DgGGOODS.Name).Value > 0 Then
                        DgRowFocus(DgGoods, DgGoods.Columns(DgHGName.Name).Index, DgGoods.Columns(DgHGSrNo.Name).Index, DgGoodsDet.CurrentRow.Cells(DgGGOODS.Name).Value)
                    Else
                        If DgGoods.RowCount > 0 Then
                            ' On the grid's new row a blank row is added before it and becomes the
                            ' current row, which the goods picked fill. With 5 rows and current index
                            ' 4, adding one gives 6 rows, and RowCount - 2 is index 4 again.
                            If DgGoodsDet.CurrentRow.Index = DgGoodsDet.RowCount - 1 Then
                                DgGoodsDet.Rows.Add(1)
                                DgGoodsDet.CurrentCell = DgGoodsDet.Item(DgGNAME.Name, DgGoodsDet.RowCount - 2)
                                TxtMSearch.Text = ""
                            Else
                                TxtMSearch.Text = ""
                                DgGoods.Item(DgHGName.Name, 0).Selected = True
                            End If
                        End If

                    End If

                    DgGoods.Focus()
                    Exit Sub
                End If

                DgGoodsDet.Focus()
                ' Read-only cells are skipped with TAB; an editable cell gets F2, which starts
                ' editing it in the grid.
                If DgGoodsDet.CurrentCell.ReadOnly = True Then
                    SendKeys.Send("{TAB}")
                Else
                    SendKeys.Send("{F2}")
                End If



            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub
    ''' <summary>
    ''' Removal needs two Yes answers, each defaulting to No. In panel mode the stored line is
    ''' reversed and deleted before the grid row is dropped.
    ''' </summary>
    Private Sub btnGRem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGRem.Click
        Try

            DgGoodsDet.Focus()
            If MsgBox("Do you Really Wish to Remove this Record ?", MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Delete Confirmation") = MsgBoxResult.Yes Then
                If MsgBox("A R E   Y O U   S U R E ? ", MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Delete Confirmation") = MsgBoxResult.Yes Then

                    ' For medicine batches outside batch-sale and garment modes, a line whose SRNO
                    ' is referenced as BATCHID by any GGOODDET row cannot be removed; any count
                    ' above 0 refuses.
                    If Me.GarmFlag = False And GSetupArr(GMEDBATCH) = "Y" And Me.MedBSaleFlag = False Then

                        If Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GGOODDET WHERE BATCHID = " & CInt(DgGoodsDet.CurrentRow.Cells(Me.DgGSRNO.Name).Value), False)) > 0 Then
                            MsgBox("You can not remove this record !" & vbNewLine & vbNewLine & "Sale record is link is already exist !")
                            DgGoodsDet.Focus()
                            Exit Sub
                        End If

                    End If
                    ' Only panel mode touches the database. GoodsReverseEff gets the line's SRNO
                    ' while its GGOODDET row still exists, and the delete follows.
                    If Me.GGridEnt = False Then
                        Me.GDetTabID = DgGoodsDet.CurrentRow.Cells(DgGSRNO.Name).Value
                        GoodsReverseEff(Me.GDetTabID, True)
                        DBQuery(structY.Con, "DELETE FROM GGOODDET WHERE SRNO = " & Me.GDetTabID & "", True, True, "")
                    End If
                    ' The grid row is removed in both modes. Totals are recalculated only after
                    ' removal, so the removed line no longer counts; with the last line gone (the
                    ' grid entry's blank new row is no line) the bill's values are those of a bill
                    ' with no lines.
                    Me.Growid = DgGoodsDet.CurrentRow.Index
                    DgGoodsDet.Rows.RemoveAt(Me.Growid)
                    ' With AllowUserToAddRows set, the blank new row is subtracted, so a grid
                    ' showing only that row counts as 0 lines and the discount, GST and cess boxes
                    ' are zeroed before CalcTotBillAmt.
                    If DgGoodsDet.Rows.Count - IIf(DgGoodsDet.AllowUserToAddRows, 1, 0) <= 0 Then TxtDISCV.Text = 0 : TxtDISCA.Text = 0 : TxtCGST.Text = 0 : TxtSGST.Text = 0 : TxtIGST.Text = 0 : TxtRCESS.Text = 0
                    CalcTotBillAmt()
                    DisableCtrlG()

                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        ' Reached after a declined confirmation, a completed removal or a caught error; the
        ' batch-link refusal focuses the grid itself before leaving.
        DgGoodsDet.Focus()

    End Sub

End Class
End Namespace
