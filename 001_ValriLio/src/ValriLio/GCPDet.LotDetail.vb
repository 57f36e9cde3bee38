' Records a production entry's lot details and writes formula-based consumption rows.
' FillFormulaConsumptionN scales each formula detail line by produced quantity over formula output
' quantity, inserts one GGOODDET row per line and takes that quantity out of stock. The lot panel
' opens through BtnLotDet_Click. BtnLNew_Click and BtnLMod_Click prepare the entry boxes,
' BtnLSave_Click validates them and writes into DgLotDet, and FillLotDetail loads saved GQTYDET
' rows. DisableCtrlL refreshes totals and buttons after each grid change. LotSaleFlag chooses
' consumption lots (linked through PLINK to a production lot) or production lots, LModifyFlag
' marks editing, and LotReverse deletes stored lot rows for a goods detail id.
Imports mySWTOOL.melraRel
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports myGTOOL
Imports MessagingToolkit.QRCode.Codec

Namespace ValriLio
Partial Public Class GCPDet
    Inherits System.Windows.Forms.Form

    'New Formula
    Private Sub FillFormulaConsumptionN(ByVal xFmTabId As Integer, ByVal xPQty As Double)
        ' Any error, such as a failed query, is shown in a message box and ends the loop; GGOODDET
        ' rows already inserted by then stay in place.
        Try
            If xFmTabId > 0 Then
                Dim xFmDetTabId As Integer = 0
                Dim xQty, xAmt As Double
                ' The formula's output quantity is the base that every detail line is scaled from.
                Dim xOutQty As Double = CDbl(Tool.GetValue(Tool.structY.Con, "SELECT QTY FROM GFMMAST WHERE SRNO = " & xFmTabId, False))
                ' Replacing zero with 1 avoids dividing by zero below, so the formula lines are
                ' then scaled by the produced quantity alone.
                If xOutQty = 0 Then xOutQty = 1
                Dim xCmd As OleDbCommand = Nothing
                Dim xRd As OleDbDataReader
                Dim xCnt As Integer = 0

                xCmd = New OleDbCommand("SELECT * FROM GFMDET WHERE FMLINK = " & xFmTabId, Tool.structY.Con)
                xRd = xCmd.ExecuteReader
                Try
                While xRd.Read
                    ' Example: a formula yielding 10 with a detail line of 4, for a produced
                    ' quantity of 25, gives 4 * 25 / 10 = 10.00. The amount is scaled the same
                    ' way, and both are rounded to 2 decimals.
                    xQty = Math.Round(xRd("QTY") * xPQty / xOutQty, 2)
                    xAmt = Math.Round(xRd("AMOUNT") * xPQty / xOutQty, 2)

                    Dim xRate As Double = xRd("RATE")

                    Try
                        ' Only when formula mode and the last-rate option are both checked is the
                        ' formula rate replaced by the rate of the newest BILL_IN row for the same
                        ' goods. Errors here are swallowed, so the formula rate and the scaled
                        ' amount remain.
                        If ChkNFormula.Checked And ChkConLastRate.Checked Then
                            ' Ordering by date descending puts the most recent purchase entry for
                            ' the goods first.
                            Dim xTabId As Integer = Val(Tool.GetValue(Tool.structY.Con, "SELECT SRNO FROM GGooddet WHERE FLAG = " & BILL_IN & " AND GOODS = " & xRd("GOODS") & " ORDER BY DATE DESC", True))
                            Dim xPurRate As Double = Val(Tool.GetValue(Tool.structY.Con, "SELECT RATE FROM GGooddet WHERE SRNO = " & xTabId, True))
                            ' With no purchase row, or a zero rate, the formula rate and the
                            ' scaled amount are kept.
                            If xPurRate > 0 Then
                                xRate = xPurRate
                                ' The amount is recomputed from the scaled quantity at TxtNVal's
                                ' decimals. For example, 10 at a purchase rate of 3.5 gives 35.
                                xAmt = Math.Round(xQty * xRate, TxtNVal.DecimalsPlaces)
                            End If
                        End If
                    Catch
                    End Try

                    ' The id is taken first. The row is inserted with only its key, flags and
                    ' SLINK to Tabid, and then filled in by the UPDATE below.
                    xFmDetTabId = Tool.GetNextId(Tool.structY.Con, "GGOODDET", -1)

                    Tool.DBQuery(Tool.structY.Con, "INSERT INTO GGOODDET (SRNO,FLAG,TYPE,SLINK,PARTY) VALUES (" & xFmDetTabId & "," & PROD_OUT & "," & G_OUT & "," & Tabid & ",0)", True, True, "")
                    ' Every tax amount is 0, and the taxable, without-tax and with-tax amounts all
                    ' equal the line amount. Item code, unit and cess rate come from GGOODS
                    ' through structC, and text values have single quotes doubled.
                    Tool.DBQuery(Tool.structY.Con, "UPDATE GGOODDET SET " & _
                       "[DATE] = '" & DtNDoc.SetDateInSaveFormat & "'," & _
                       "[REFNO] = '" & TxtNDocNo.Text.Trim.Replace("'", "''") & "'," & _
                       "[AGENT] = 0," & _
                       "[GOODS] = " & xRd("GOODS") & "," & _
                       "[GNAME] = '" & xRd("GNAME").ToString.Replace("'", "''") & "'," & _
                       "[GCODE] = '" & (Tool.GetValue(Tool.structC.Con, "SELECT [GCODE] FROM GGOODS WHERE SRNO = " & xRd("GOODS"), True) & "").Replace("'", "''") & "'," & _
                       "[UNITSTR] = '" & (Tool.GetValue(Tool.structC.Con, "SELECT [UTYPESTR] FROM GGOODS WHERE SRNO = " & xRd("GOODS"), True) & "").Replace("'", "''") & "'," & _
                       "[GSTRATE] = 0," & _
                       "[PARTYNM] = ''," & _
                       "[QTY] = " & xQty & "," & _
                       "[RATE] = " & xRate & "," & _
                       "GTOT1 = " & xAmt & "," & _
                       "[GDISC] = 0," & _
                       "[DISCAMT] = 0," & _
                       "GTAXABLE = " & xAmt & "," & _
                       "TAXES = 2," & _
                       "TAXESTR = 'External'," & _
                       "CGSTRT = 0," & _
                       "SGSTRT = 0," & _
                       "IGSTRT = 0," & _
                       "CESSRT = " & Tool.GetValue(Tool.structC.Con, "SELECT [CESSRT] FROM GGOODS WHERE SRNO = " & xRd("GOODS"), True) & "," & _
                       "CGST = 0," & _
                       "SGST = 0," & _
                       "IGST = 0," & _
                       "CESS = 0," & _
                       "RATEWOTAX = " & xRate & "," & _
                       "GROSSWOTAX = " & xAmt & "," & _
                       "AMTWITHTAX = " & xAmt & _
                       " WHERE [SRNO] = " & xFmDetTabId, False, True, "")
                    ' Consumed out of stock, as ReverseConsumption takes it back.
                    UpDtGGOODMast(xRd("GOODS"), xQty, ADDITION, G_OUT, 11)
                End While
                Finally
                    ' The reader and command are released even when a line fails partway.
                    xRd.Close()
                    xCmd.Dispose()
                End Try
                ' Called once, after every formula line has been written.
                DisableCtrlN()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

#Region "Lot Entry Events"

    Private Sub BtnLotDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLotDet.Click
        ' The lot quantity boxes use the main quantity's decimal places, so lot totals compare on
        ' the same scale.
        TxtLQty.DecimalsPlaces = TxtNQty.DecimalsPlaces
        TxtTotLQty.DecimalsPlaces = TxtNQty.DecimalsPlaces

        PnlNEntry.Enabled = False
        PnlQDet.Visible = True
        PnlQDet.BringToFront()
        ' A new entry opens a blank lot entry at once. When modifying, focus goes to the existing
        ' grid instead.
        If Not GModifyFlag Then BtnLNew_Click(sender, e) Else DgLotDet.Focus()

    End Sub

    Private Sub BtnLNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLNew.Click
        LModifyFlag = False
        TxtLDesc.Text = ""
        TxtLPurcDet.Text = ""
        TxtLQty.Text = ""
        TxtLText1.Text = ""
        TxtLText2.Text = ""
        TxtLText3.Text = ""
        TxtLNum1.Text = ""
        DtLDate.Text = ""
        ' The production-lot list is limited to the goods chosen in TxtNGoods (its last help
        ' value). It shows only rows with SGSRNO 0 and PLINK 0 that still have a balance.
        TxtLPurcDet.DbCondition = "GOODS = " & TxtNGoods.HelpValues(TxtNGoods.HelpValues.Length - 1) & " AND SGSRNO=0 AND PLINK=0 AND QBAL>0"
        PnlLotGrid.Enabled = False
        PnlLEntry.Enabled = True
        If LotSaleFlag Then TxtLPurcDet.Focus() Else TxtLDesc.Focus()
    End Sub

    Private Sub BtnLMod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLMod.Click
        LModifyFlag = True
        PnlLotGrid.Enabled = False
        PnlLEntry.Enabled = True
        ' On modify, the list uses GoodsID and also includes the record whose SRNO equals the
        ' current grid row's SRNO, even if its balance is zero.
        TxtLPurcDet.DbCondition = "GOODS = " & GoodsID & " AND SGSRNO=0 AND PLINK=0 AND (QBAL>0 OR SRNO=" & DgLotDet.CurrentRow.Cells(DgLSrno.Name).Value & ")"
        If LotSaleFlag Then TxtLPurcDet.Focus() Else TxtLDesc.Focus()
    End Sub

    Private Sub BtnQRem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQRem.Click
        Try
            ' Two confirmations are asked, and the second comes only after the usage check passes.
            If MsgBox("Do you wish to remove this entry ? ", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Delete Confirmation") = MsgBoxResult.Yes Then
                Dim xFlag As Boolean = True

                ' A saved production row (SRNO above 0) that some GQTYDET row points to through
                ' PLINK cannot be removed. Unsaved rows with SRNO 0 skip the check.
                If LotSaleFlag = False Then
                    If DgLotDet.CurrentRow.Cells(DgLSrno.Name).Value > 0 Then
                        If Tool.GetValue(Tool.structY.Con, "SELECT SRNO FROM GQTYDET WHERE PLINK = " & DgLotDet.CurrentRow.Cells(DgLSrno.Name).Value, False) > 0 Then
                            xFlag = False
                            MsgBox("Production Lot detail already used in Consumption Lot detail !" & vbNewLine & vbNewLine & "You can not remove this production Lot detail !", MsgBoxStyle.Critical)
                        End If
                    End If
                End If

                If xFlag Then
                    If MsgBox("Are you sure to remove this entry ? ", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Delete Confirmation") = MsgBoxResult.Yes Then
                        ' Only the grid row is removed here; no database row is deleted.
                        DgLotDet.Rows.RemoveAt(DgLotDet.CurrentRow.Index)
                        DisableCtrlL()
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Returns from the entry panel to the grid.
    ''' </summary>
    Private Sub LotEntryBack()
        PnlLotGrid.Enabled = True
        PnlLEntry.Enabled = False
        DgLotDet.Focus()
    End Sub

    Private Sub BtnLSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLSave.Click
        ' A production lot needs a description, a consumption lot needs a selected production lot,
        ' and both need a nonzero quantity.
        If TxtLDesc.Text.Trim = "" And LotSaleFlag = False Then
            MsgBox("Please enter Lot description !", MsgBoxStyle.Information)
            TxtLDesc.Focus()
            Exit Sub
        ElseIf TxtLPurcDet.Text.Trim = "" And LotSaleFlag = True Then
            MsgBox("Please select production Lot !", MsgBoxStyle.Information)
            TxtLPurcDet.Focus()
            Exit Sub
        ElseIf TxtLQty.Value = 0 Then
            MsgBox("Please enter Lot Quantity !", MsgBoxStyle.Information)
            TxtLQty.Focus()
            Exit Sub
        Else
            Dim DGRowIndex As Integer = 0
            ' Values are copied from the controls before the grid is touched. Consumption mode
            ' overrides the description and the goods detail id below.
            Dim xGDetTabId As Integer = GDetTabID
            Dim TxtLDescVal As String = TxtLDesc.Text.Trim
            Dim TxtLQtyVal As Double = TxtLQty.Value
            Dim TxtLNum1Val As Double = TxtLNum1.Value
            Dim TxtLText1Val As String = TxtLText1.Text.Trim
            Dim TxtLText2Val As String = TxtLText2.Text.Trim
            Dim TxtLText3Val As String = TxtLText3.Text.Trim
            Dim TxtLDateVal As String = ""


            'TxtLDate : IsBlankDate
            If DtLDate.IsBlankDate("", False) = False Then
                TxtLDateVal = DtLDate.Text
            End If

            Dim PLINKVal As Integer = 0

            ' For a consumption lot, the description is the selected lot's text. The last two help
            ' values are the production lot's SRNO (stored as PLINK) and its goods detail id.
            If LotSaleFlag Then
                TxtLDescVal = TxtLPurcDet.Text.Trim
                PLINKVal = TxtLPurcDet.HelpValues(TxtLPurcDet.HelpValues.Length - 1)
                xGDetTabId = TxtLPurcDet.HelpValues(TxtLPurcDet.HelpValues.Length - 2)
                ' An edited row's old quantity is added back before the check when the row keeps
                ' the same production lot, because the balance already includes it. For example, with
                ' a balance of 50, an old quantity of 20 and a new quantity of 60: 50 + 20 - 60 = 10,
                ' so it is allowed.
                Dim PLotBal As Double = GetLotBalance(PLINKVal)
                ' The old quantity is added back only when editing a row whose PLINK matches the
                ' selected lot; choosing a different lot checks against that lot's full balance.
                If LModifyFlag AndAlso DgLotDet.CurrentRow.Cells(DgLPLINK.Name).Value = PLINKVal Then PLotBal += DgLotDet.CurrentRow.Cells(DgLQty.Name).Value
                PLotBal -= TxtLQty.Value
                If PLotBal < 0 Then
                    MsgBox("'" & TxtLPurcDet.Text & "' stock not available !", MsgBoxStyle.Information)
                    TxtLQty.Focus()
                    Exit Sub
                End If

            Else
                ' When a production lot is edited, its quantity cannot drop below the total
                ' already drawn from it. For example, with 30 consumed, a new quantity of 25 is
                ' refused and 30 is accepted.
                If LModifyFlag Then
                    Dim CQty As Double = Val(Tool.GetValue(Tool.structY.Con, "SELECT SUM(QVAL) FROM GQTYDET WHERE PLINK=" & DgLotDet.CurrentRow.Cells(DgLSrno.Name).Value, False))
                    If TxtLQty.Value < CQty Then
                        MsgBox("Production Lot detail already used in consumption Lot detail !" & vbNewLine & vbNewLine & "You can not decrease this production Lot Quantity !", MsgBoxStyle.Critical)
                        TxtLQty.Focus()
                        Exit Sub
                    End If
                End If
            End If

            If LModifyFlag = False Then
                ' New rows are appended at the end of the grid.
                DgLotDet.Rows.Add(1)
                DGRowIndex = DgLotDet.Rows.Count - 1
                ' SRNO 0 marks a grid row that is not yet saved. A consumption row starts fully
                ' cleared. A production row starts with its whole quantity as balance. On modify,
                ' a consumption row stays fully cleared and a production row keeps its cleared part.
                DgLotDet.Item(DgLSrno.Name, DGRowIndex).Value = 0
                If LotSaleFlag Then DgLotDet.Item(DgLQClr.Name, DGRowIndex).Value = TxtLQtyVal Else DgLotDet.Item(DgLQClr.Name, DGRowIndex).Value = 0
                If LotSaleFlag Then DgLotDet.Item(DgLQBal.Name, DGRowIndex).Value = 0 Else DgLotDet.Item(DgLQBal.Name, DGRowIndex).Value = TxtLQtyVal
            Else
                DGRowIndex = DgLotDet.CurrentRow.Index
                ' Example for a production row: quantity 40 with 15 cleared leaves a balance of 40
                ' - 15 = 25. If the new quantity is below the cleared part, the balance goes
                ' negative.
                If LotSaleFlag Then DgLotDet.Item(DgLQClr.Name, DGRowIndex).Value = TxtLQtyVal Else DgLotDet.Item(DgLQBal.Name, DGRowIndex).Value = TxtLQtyVal - Val(DgLotDet.Item(DgLQClr.Name, DGRowIndex).Value.ToString)
            End If

            ' PLINK stays 0 for production rows.
            DgLotDet.Item(DgLPLINK.Name, DGRowIndex).Value = PLINKVal
            DgLotDet.Item(DgLGSrno.Name, DGRowIndex).Value = xGDetTabId
            DgLotDet.Item(DgLDesc.Name, DGRowIndex).Value = TxtLDescVal
            DgLotDet.Item(DgLQty.Name, DGRowIndex).Value = TxtLQtyVal
            DgLotDet.Item(DgLNum1.Name, DGRowIndex).Value = TxtLNum1Val
            DgLotDet.Item(dgLText1.Name, DGRowIndex).Value = TxtLText1Val
            DgLotDet.Item(DgLText2.Name, DGRowIndex).Value = TxtLText2Val
            DgLotDet.Item(DgLText3.Name, DGRowIndex).Value = TxtLText3Val
            DgLotDet.Item(DgLDate.Name, DGRowIndex).Value = TxtLDateVal

        End If
        DisableCtrlL()
        ' After a new row is saved, a fresh blank entry opens for the next lot. After a modify,
        ' control returns to the grid.
        If LModifyFlag Then LotEntryBack() Else BtnLNew_Click(sender, e)

    End Sub

    Private Sub FillLotDetail()
        Try
            ' The grid is cleared first, so with no saved goods detail (GDetTabID 0) it stays
            ' empty.
            DgLotDet.Rows.Clear()
            If GDetTabID > 0 Then
                Dim xCmd As OleDbCommand
                ' Consumption rows are found by SGSRNO. Production rows are found by GSRNO with
                ' SGSRNO 0, so rows that carry an SGSRNO are excluded. Both are sorted by
                ' description.
                If LotSaleFlag Then
                    xCmd = New OleDbCommand("SELECT * FROM GQTYDET WHERE SGSRNO=" & GDetTabID & " ORDER BY QDESC", Tool.structY.Con)
                Else
                    xCmd = New OleDbCommand("SELECT * FROM GQTYDET WHERE  GSRNO=" & GDetTabID & " AND SGSRNO=0 ORDER BY QDESC", Tool.structY.Con)
                End If
                Dim xRd As OleDbDataReader = xCmd.ExecuteReader
                Try
                While xRd.Read
                    DgLotDet.Rows.Add(1)

                    DgLotDet.Item(DgLGSrno.Name, DgLotDet.RowCount - 1).Value = xRd("GSRNO")
                    DgLotDet.Item(DgLPLINK.Name, DgLotDet.RowCount - 1).Value = xRd("PLINK")
                    DgLotDet.Item(DgLSrno.Name, DgLotDet.RowCount - 1).Value = xRd("SRNO")
                    DgLotDet.Item(DgLDesc.Name, DgLotDet.RowCount - 1).Value = xRd("QDESC").ToString.Trim
                    DgLotDet.Item(DgLQty.Name, DgLotDet.RowCount - 1).Value = xRd("QVAL")
                    DgLotDet.Item(DgLQClr.Name, DgLotDet.RowCount - 1).Value = xRd("QCLR")
                    DgLotDet.Item(DgLQBal.Name, DgLotDet.RowCount - 1).Value = xRd("QBAL")
                    DgLotDet.Item(DgLNum1.Name, DgLotDet.RowCount - 1).Value = xRd("N1")
                    DgLotDet.Item(dgLText1.Name, DgLotDet.RowCount - 1).Value = xRd("T1").ToString.Trim
                    DgLotDet.Item(DgLText2.Name, DgLotDet.RowCount - 1).Value = xRd("T2").ToString.Trim
                    DgLotDet.Item(DgLText3.Name, DgLotDet.RowCount - 1).Value = xRd("T3").ToString.Trim
                    DgLotDet.Item(DgLDate.Name, DgLotDet.RowCount - 1).Value = ToolModule.SetDateInShowFormat(xRd("LDATE").ToString)
                End While
                Finally
                    ' Tool.DisposeCmd releases the command and reader. Load errors are swallowed,
                    ' and the grid keeps the rows read so far.
                    Tool.DisposeCmd(xCmd, xRd, Nothing)
                End Try
            End If
        Catch
        End Try
        ' This runs even after a failed load, so the totals and buttons match what the grid holds.
        DisableCtrlL()
    End Sub

    Private Sub DisableCtrlL()
        ' Totals are recomputed first. The main quantity box is locked while any lot row exists
        ' and unlocked once the grid is empty.
        CalTotalLotQty()
        If DgLotDet.RowCount = 0 Then
            BtnLMod.Enabled = False
            BtnQRem.Enabled = False
            TxtNQty.Enabled = True
            BtnLNew.Focus()
        Else
            BtnLMod.Enabled = True
            BtnQRem.Enabled = True
            TxtNQty.Enabled = False
            DgLotDet.Focus()
        End If
    End Sub

    Private Sub btnAddGoods_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddGoods.Click
        ' Opens the goods form with no goods id, using the same flags the edit buttons set.
        GGoods.CloseMe = False
        GGoods.InvFlag = True
        GGoods.SourceFlag = 2
        GGoods.Show()
    End Sub

    Private Sub btnEditGoods_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditGoods.Click
        ' In formula mode the formula goods is opened, otherwise the produced goods. The goods id
        ' is the last help value, and nothing opens when the box is empty.
        If ChkNFormula.Checked Then
            If TxtNFMGoods.Text.Trim <> "" Then
                GGoods.CloseMe = False
                GGoods.InvFlag = True
                GGoods.SourceFlag = 2
                GGoods.GoodsId = TxtNFMGoods.HelpValues(TxtNFMGoods.HelpValues.Length - 1)
                GGoods.Show()
            End If
        Else
            If TxtNGoods.Text.Trim <> "" Then
                GGoods.CloseMe = False
                GGoods.InvFlag = True
                GGoods.SourceFlag = 2
                GGoods.GoodsId = TxtNGoods.HelpValues(TxtNGoods.HelpValues.Length - 1)
                GGoods.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The result is set to False and is not changed on any path. Errors are shown or swallowed
    ''' rather than raised.
    ''' </summary>
    Private Function LotReverse(ByVal xGDetTabid As Integer, ByVal xLotSaleFlag As Boolean) As Boolean
        LotReverse = False
        Try
            ' For consumption rows, each row's quantity is passed with SUBTRACT to
            ' UpdtPurchaseLotBalance for its production lot (PLINK) before that row is deleted.
            If xLotSaleFlag Then
                Try
                    Dim xCmd2 As OleDbCommand = New OleDbCommand("SELECT * FROM GQTYDET WHERE SGSRNO = " & xGDetTabid, Tool.structY.Con)
                    Dim xRd2 As OleDbDataReader = xCmd2.ExecuteReader
                    While xRd2.Read
                        UpdtPurchaseLotBalance(SUBTRACT, xRd2("QVAL"), xRd2("PLINK"))
                        Tool.DBQuery(Tool.structY.Con, "DELETE FROM GQTYDET WHERE SRNO=" & xRd2("SRNO"), True, True, "")
                    End While
                    Tool.DisposeCmd(xCmd2, xRd2, Nothing)
                Catch
                    MsgBox(Err.Description)
                End Try
            Else
                ' For production rows, only rows with SGSRNO 0 are deleted, and no lot balance is
                ' updated.
                Try
                    Dim xCmd2 As OleDbCommand = New OleDbCommand("SELECT * FROM GQTYDET WHERE GSRNO = " & xGDetTabid & " AND SGSRNO=0", Tool.structY.Con)
                    Dim xRd2 As OleDbDataReader = xCmd2.ExecuteReader
                    While xRd2.Read
                        Tool.DBQuery(Tool.structY.Con, "DELETE FROM GQTYDET WHERE SRNO=" & xRd2("SRNO"), True, True, "")
                    End While
                    Tool.DisposeCmd(xCmd2, xRd2, Nothing)
                Catch
                    MsgBox(Err.Description)
                End Try
            End If
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Opens the goods form for the goods chosen in TxtPGoodsNm, but only when that box is not
    ''' empty.
    ''' </summary>
    Private Sub StylishButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StylishButton1.Click
        If TxtPGoodsNm.Text.Trim <> "" Then
            GGoods.CloseMe = False
            GGoods.InvFlag = True
            GGoods.SourceFlag = 2
            GGoods.GoodsId = TxtPGoodsNm.HelpValues(TxtPGoodsNm.HelpValues.Length - 1)
            GGoods.Show()
        End If
    End Sub

    ''' <summary>
    ''' Opens the goods form for the goods chosen in TxtGoodsNm, but only when that box is not
    ''' empty.
    ''' </summary>
    Private Sub StylishButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StylishButton2.Click
        If TxtGoodsNm.Text.Trim <> "" Then
            GGoods.CloseMe = False
            GGoods.InvFlag = True
            GGoods.SourceFlag = 2
            GGoods.GoodsId = TxtGoodsNm.HelpValues(TxtGoodsNm.HelpValues.Length - 1)
            GGoods.Show()
        End If
    End Sub

#End Region
End Class
End Namespace
