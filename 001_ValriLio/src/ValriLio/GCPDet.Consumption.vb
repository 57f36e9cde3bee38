' Handles the consumption side of a goods entry form: the rate, quantity and value entry fields, a
' grid of consumed goods, and writing that grid to GGOODDET. BtnGNew and BtnGMod open the entry
' panel and set GModifyFlag, Growid and Gcolid. BtnGSave then validates the entry and writes it
' into a grid row, and DisableCtrlC enables the buttons, reselects a cell and refreshes the
' totals. SaveConsumption first undoes all earlier consumption for Tabid through
' ReverseConsumption and GoodsReverseEff. It then inserts one GGOODDET row per grid line and adds
' its stock effect back, so saving again does not count stock twice. The production-side New and
' Modify handlers reset a separate entry panel using the same row and column state.
Imports System.Data.OleDb
Namespace ValriLio
Partial Public Class GCPDet
    Inherits Form
    Public Sub CalcTotGoodsAmt()
        ' With RdValue checked, the value is typed in and the rate is derived. Otherwise the rate
        ' is typed in and the value is derived. The derived box is disabled and greyed. Example:
        ' value 250 and quantity 4 give a rate of 62.5. A quantity of 0 gives a rate of 0, so
        ' there is no division by zero.
        If RdValue.Checked = True Then
            'RATE = VALUE/QTY
            TxtGTOTAL.Enabled = True : TxtGTOTAL.BackColor = Color.White
            TxtRATE.Enabled = False : TxtRATE.BackColor = Color.Gainsboro
            If TxtQTY.Value() = 0 Then
                TxtRATE.Text = 0
            Else
                ' For example, 100 / 3 is stored as 33.33.
                TxtRATE.Text = Math.Round(TxtGTOTAL.Value() / TxtQTY.Value(), 2)
            End If
        Else
            'VALUE = RATE * QTY
            TxtRATE.Enabled = True : TxtRATE.BackColor = Color.White
            TxtGTOTAL.Enabled = False : TxtGTOTAL.BackColor = Color.Gainsboro
            ' For example, a rate of 12.5 and a quantity of 3 give a value of 37.5.
            TxtGTOTAL.Text = Math.Round(TxtRATE.Value() * TxtQTY.Value(), 2)
        End If
    End Sub
    ''' <summary>
    ''' Both radio buttons share this handler, so switching mode swaps which box is editable and
    ''' recomputes at once.
    ''' </summary>
    Private Sub RdRate_CheckedChanged(sender As Object, e As EventArgs) Handles RdRate.CheckedChanged, RdValue.CheckedChanged
        CalcTotGoodsAmt()
    End Sub
    Private Sub RdRate_KeyDown(sender As Object, e As KeyEventArgs) Handles RdRate.KeyDown, RdValue.KeyDown
        Call Tool.ContKyDwn(sender, e.KeyCode)
    End Sub
    ''' <summary>
    ''' Recomputing on leaving any of the three boxes keeps the derived field in step with the last
    ''' edit.
    ''' </summary>
    Private Sub TxtQTY_Leave(sender As Object, e As EventArgs) Handles TxtRATE.Leave, TxtQTY.Leave, TxtGTOTAL.Leave
        CalcTotGoodsAmt()
    End Sub
    ''' <summary>
    ''' Copies the current grid row into the entry controls and sets GDetTabID and GoodsID. The
    ''' empty Catch hides failures such as no current row or empty cells, leaving the controls
    ''' partly filled.
    ''' </summary>
    Private Sub ShowConsDetail()
        Try
            GDetTabID = DgConsDet.CurrentRow.Cells(DgGSRNO.Name).Value
            GoodsID = DgConsDet.CurrentRow.Cells(DgGGOODS.Name).Value
            TxtGoodsNm.SetHelpValue(GoodsID)
            LblUnit.Text = DgConsDet.CurrentRow.Cells(DgUnit.Name).Value
            TxtQTY.Text = DgConsDet.CurrentRow.Cells(DgQTY.Name).Value
            TxtRATE.Text = DgConsDet.CurrentRow.Cells(DgRATE.Name).Value
            TxtGTOTAL.Text = DgConsDet.CurrentRow.Cells(DgTOTAMT.Name).Value
        Catch
        End Try
    End Sub
    Private Sub DgConsDet_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DgConsDet.CellEnter
        ShowConsDetail()
    End Sub
    Private Sub BtnGNew_Click(sender As Object, e As EventArgs) Handles BtnGNew.Click
        GModifyFlag = False
        ' Growid is one past the last row, for example 3 when there are 3 rows. After ADD appends
        ' the row at index 3, DisableCtrlC finds Growid < RowCount and selects that new row.
        Growid = DgConsDet.RowCount : Gcolid = 0
        TxtGoodsNm.Text = "" : TxtQTY.Text = "" : TxtRATE.Text = "" : TxtGTOTAL.Text = ""
        BtnGSave.Text = "ADD"
        ' Setting RdRate puts the entry into rate-entry mode through the CheckedChanged handler
        ' whenever the check actually changes.
        RdRate.Checked = True : pnlbtnCons.Enabled = False : PnlConsEnt.Enabled = True
        TxtGoodsNm.Focus()
    End Sub
    Private Sub BtnGMod_Click(sender As Object, e As EventArgs) Handles BtnGMod.Click
        GModifyFlag = True
        ' If there is no current cell, the earlier Growid and Gcolid are kept for reselection.
        If Not IsNothing(DgConsDet.CurrentCell) Then
            Growid = DgConsDet.CurrentCell.RowIndex
            Gcolid = DgConsDet.CurrentCell.ColumnIndex
        End If
        ' The button caption tells the user whether BtnGSave will append a row (ADD) or overwrite
        ' one (SAVE).
        BtnGSave.Text = "SAVE" : pnlbtnCons.Enabled = False : PnlConsEnt.Enabled = True : TxtGoodsNm.Focus()
    End Sub
    Private Sub BtnGRem_Click(sender As Object, e As EventArgs) Handles BtnGRem.Click
        Try
            ' Two confirmations are asked, each defaulting to No. Only the grid row is removed
            ' here, and the database changes only when SaveConsumption runs.
            If MsgBox("Do you Really Wish to Remove this Record ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Delete Confirmation") = vbYes Then
                If MsgBox("A R E   Y O U   S U R E ? ", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Delete Confirmation") = vbYes Then
                    ' Growid keeps the removed index, so DisableCtrlC selects the row that moved
                    ' into its place, if there is one.
                    Growid = DgConsDet.CurrentRow.Index : DgConsDet.Rows.RemoveAt(Growid)
                    Call DisableCtrlC()
                End If
            End If
        Catch
        End Try
    End Sub
    Private Sub ReverseConsumption(Optional FromRem As Boolean = False)
        ' Passing -1 selects the rows by flag and link rather than by SRNO. Type 11 picks PROD_OUT
        ' rows and the consumption branches ("CN" and the lot flag True). This must run before the
        ' DELETE, because it reads the very rows being deleted.
        GoodsReverseEff(-1, 11, FromRem)
        DBQuery(structY.Con, "DELETE FROM GGOODDET WHERE Flag = " & PROD_OUT & " AND SLINK = " & Tabid, True)
    End Sub
    ''' <summary>
    ''' Reads either the single detail row whose SRNO is xGDetTabid, or all rows for Tabid flagged
    ''' PROD_IN (type 10) or PROD_OUT (any other type). For each row it subtracts the quantity from
    ''' the goods master and reverses the enabled optional effects: garment sizes, lots and medical
    ''' batches.
    ''' </summary>
    Private Sub GoodsReverseEff(Optional xGDetTabid As Integer = -1, Optional xFldType As Integer = 10, Optional ByVal FromRem As Boolean = False)
        Try
            structY.Cmd = New OleDbCommand("SELECT * FROM GGOODDET WHERE " & IIf(xGDetTabid = -1, " Flag = " & IIf(xFldType = 10, PROD_IN, PROD_OUT) & " AND SLINK = " & Tabid, " SRNO = " & xGDetTabid), structY.Con)
            structY.Dr = structY.Cmd.ExecuteReader : Dim DAsOn As Double()
            While structY.Dr.Read
                Call UpDtGGOODMast(structY.Dr("Goods"), structY.Dr("Qty"), SUBTRACT, structY.Dr("Type"), xFldType)
                Try
                    If GSetupArr(GGARMYN) = "Y" Then
                        ' The ten GQ columns form the size-quantity array. The inner Try lets a
                        ' failure here skip only the garment step for that row.
                        DAsOn = New Double() {structY.Dr("GQ1"), structY.Dr("GQ2"), structY.Dr("GQ3"), structY.Dr("GQ4"), structY.Dr("GQ5"), structY.Dr("GQ6"), structY.Dr("GQ7"), structY.Dr("GQ8"), structY.Dr("GQ9"), structY.Dr("GQ10")}
                        UpDtGGOODMastGarment(structY.Dr("Goods"), DAsOn, SUBTRACT, IIf(xFldType = 11, "CN", "PD"))
                    End If
                Catch
                End Try
                If GSetupArr(GQTYLOTDET) = "Y" Then
                    Call LotReverse(structY.Dr("SRNO"), IIf(xFldType = 11, True, False))
                    ' Lot detail rows are deleted only when production (type 10) rows are reversed
                    ' as part of a removal. Consumption reversal keeps them.
                    If xFldType = 10 And FromRem = True Then DBQuery(structY.Con, "DELETE FROM GQTYDET WHERE GSRNO = " & structY.Dr("SRNO"), False)
                End If
                Try
                    If GSetupArr(GMEDBATCH) = "Y" And structY.Dr("BATCHID") > 0 Then
                        ' Returns the consumed quantity to the balance of the batch row that
                        ' BATCHID points to.
                        DBQuery(structY.Con, "UPDATE GGOODDET SET BQTY=BQTY+" & structY.Dr("QTY") & " WHERE SRNO=" & structY.Dr("BATCHID"), False)
                    End If
                Catch
                End Try
            End While
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "GoodsReverseEff")
        Finally
            ' The command and reader are disposed whether or not the loop failed.
            DisposeCmd(structY.Cmd, structY.Dr)
        End Try
    End Sub
    ''' <summary>
    ''' Saving rewrites everything: it reverses and deletes all consumption rows for Tabid, then
    ''' recreates them from the grid. Each row is first inserted with only its key fields and then
    ''' filled in by an UPDATE. Tax rates and amounts are written as zero, with the taxable and
    ''' with-tax values equal to the row total. Single quotes in text are doubled before being put
    ''' into the SQL.
    ''' </summary>
    Private Sub SaveConsumption()
        Try
            Call ReverseConsumption()
            Dim DtGoodsID As Integer = 0 : Dim DGSTRate As Double
            For I As Integer = 0 To DgConsDet.RowCount - 1
                DtGoodsID = Val(DgConsDet.Item(DgGGOODS.Name, I).Value)
                ' Rows whose goods cell is empty or not numeric give Val = 0 and are skipped.
                If DtGoodsID <= 0 Then Continue For
                DGSTRate = GetGSTRate(DtGoodsID, DtDATE.SetDateInSaveFormat)
                ' A new SRNO is fetched for each row, just before its INSERT.
                GDetTabID = GetNextId(structY.Con, "GGOODDET")
                DBQuery(structY.Con, "INSERT INTO GGOODDET (SRNO,FLAG,TYPE,SLINK,PARTY) VALUES (" & GDetTabID & "," & PROD_OUT & "," & G_OUT & "," & Tabid & ",0)", True)
                Dim strGS As String = "UPDATE GGOODDET SET " & _
                                 "[DATE] = '" & DtDATE.SetDateInSaveFormat & "'," & _
                                 "[REFNO] = '" & Replace(TxtBILL.Text.Trim, "'", "''") & "'," & _
                                 "[AGENT] = " & 0 & "," & _
                                 "[GOODS] = " & DtGoodsID & "," & _
                                 "[GNAME] = '" & Replace(CStr(DgConsDet.Item(DgGNAME.Name, I).Value), "'", "''") & "'," & _
                                 "[GCODE] = '" & Replace(CStr(GetValue(structC.Con, "SELECT [GCODE] FROM GGOODS WHERE SRNO = " & DtGoodsID)), "'", "''") & "'," & _
                                 "[UNITSTR] = '" & Replace(CStr(GetValue(structC.Con, "SELECT [UTYPESTR] FROM GGOODS WHERE SRNO = " & DtGoodsID)), "'", "''") & "',[GSTRATE] = " & DGSTRate & "," & _
                                 "[PARTYNM] = '" & "" & "'," & "" & _
                                 "[QTY] = " & DgConsDet.Item(DgQTY.Name, I).Value & ",[RATE] = " & DgConsDet.Item(DgRATE.Name, I).Value & ",GTOT1 = " & DgConsDet.Item(DgTOTAMT.Name, I).Value & "," & _
                                 "[GDISC] = " & 0 & ",[DISCAMT] = " & 0 & ",GTAXABLE = " & DgConsDet.Item(DgTOTAMT.Name, I).Value & ",TAXES = 2,TAXESTR = 'External'," & _
                                "CGSTRT = " & 0 & ",SGSTRT = " & 0 & ",IGSTRT = " & 0 & ",CESSRT = " & GetValue(structC.Con, "SELECT [CESSRT] FROM GGOODS WHERE SRNO = " & DtGoodsID) & ",CGST = " & 0 & ",SGST = " & 0 & ",IGST = " & 0 & ",CESS = " & 0 & ",RATEWOTAX = " & DgConsDet.Item(DgRATE.Name, I).Value & "," & _
                                 "GROSSWOTAX = " & DgConsDet.Item(DgTOTAMT.Name, I).Value & ",AMTWITHTAX = " & DgConsDet.Item(DgTOTAMT.Name, I).Value & _
                                 " WHERE [SRNO] = " & GDetTabID
                DBQuery(structY.Con, strGS, True)
                ' The ADDITION with PROD_OUT and type 11 is the opposite of the SUBTRACT that
                ' GoodsReverseEff applies on the next save, so stock nets out.
                Call UpDtGGOODMast(DtGoodsID, DgConsDet.Item(DgQTY.Name, I).Value, ADDITION, PROD_OUT, 11)
            Next
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub BtnGSave_Click(sender As Object, e As EventArgs) Handles BtnGSave.Click
        Try
            ' The main record must be saved first. If that fails, nothing is added to the grid.
            If Not SaveMainRecord() Then Exit Sub
            ' The goods ID is the last entry of TxtGoodsNm.HelpValues.
            GoodsID = TxtGoodsNm.HelpValues(TxtGoodsNm.HelpValues.Length - 1)
            If TxtGoodsNm.Text.Trim = "" Then MsgBox("PLEASE SELECT GOODS NAME FROM THE LIST !", MsgBoxStyle.Information) : TxtGoodsNm.Focus() : Exit Sub
            If TxtQTY.Value() = 0 Then MsgBox("PLEASE ENTER QUANTITY OF GOODS !", MsgBoxStyle.Information, "ERROR") : TxtQTY.Focus() : Exit Sub
            ' A consumed line may not use the goods held in PGoodsID.
            If GoodsID = PGoodsID Then MsgBox("SAME GOODS ARE NOT ALLOWED !", MsgBoxStyle.Information, "ERROR") : TxtGoodsNm.Focus() : Exit Sub
            Dim Rid As Integer = 0
            Dim DGoodsID As Integer = GoodsID, DGoodsNm As String = TxtGoodsNm.Text, _
                DUNIT As String = LblUnit.Text, DQNTY As Double = TxtQTY.Value(), DRATE As Double = TxtRATE.Value(), _
                DGTOTAL As Double = TxtGTOTAL.Value()
            ' In add mode a row is appended at the end. In modify mode the current row is
            ' overwritten.
            If GModifyFlag = False Then DgConsDet.Rows.Add(1) : Rid = DgConsDet.Rows.Count - 1 Else Rid = DgConsDet.CurrentRow.Index
            DgConsDet.Item(DgGGOODS.Name, Rid).Value = DGoodsID : DgConsDet.Item(DgGNAME.Name, Rid).Value = DGoodsNm
            DgConsDet.Item(DgUnit.Name, Rid).Value = DUNIT : DgConsDet.Item(DgQTY.Name, Rid).Value = DQNTY : DgConsDet.Item(DgRATE.Name, Rid).Value = DRATE : DgConsDet.Item(DgTOTAMT.Name, Rid).Value = DGTOTAL
            Call DisableCtrlC()
            If GModifyFlag = True Then
                PnlConsEnt.Enabled = False : PnlConsGrid.Enabled = True : pnlbtnCons.Enabled = True
                DgConsDet.Focus()
            Else
                ' After an ADD, the entry is cleared for the next line and the panel stays open.
                ' After a modify, control returns to the grid instead.
                Call BtnGNew_Click(sender, e)
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Sums quantity and amount over all grid rows. An empty or non-numeric cell throws, and the
    ''' Catch then leaves the previous totals shown.
    ''' </summary>
    Private Sub CalcTotalC()
        Try
            Dim TotalAmt As Double = 0
            Dim TotalQty As Double = 0
            For I As Integer = 0 To DgConsDet.RowCount - 1
                TotalQty = TotalQty + DgConsDet.Item(DgQTY.Name, I).Value
                TotalAmt = TotalAmt + DgConsDet.Item(DgTOTAMT.Name, I).Value
            Next
            TxtTotQty.Text = TotalQty : TxtTOTGVAL.Text = TotalAmt
        Catch
        End Try
    End Sub
    Private Sub DisableCtrlC()
        ' With no rows, Modify and Remove are disabled. Otherwise the saved cell is reselected
        ' only if it is in range and its column is visible. Totals are recalculated in both cases.
        If DgConsDet.Rows.Count <= 0 Then
            BtnGMod.Enabled = False : BtnGRem.Enabled = False
        Else
            BtnGNew.Enabled = True : BtnGMod.Enabled = True : BtnGRem.Enabled = True
            If Growid < DgConsDet.RowCount And DgConsDet.Columns(Gcolid).Visible = True Then DgConsDet.Item(Gcolid, Growid).Selected = True
        End If
        CalcTotalC()
    End Sub
    Private Sub ChkAutoP_KeyDown(sender As Object, e As KeyEventArgs) Handles ChkAutoP.KeyDown
        Call Tool.ContKyDwn(sender, e.KeyCode)
    End Sub
    ''' <summary>
    ''' When a grid gets focus, its entry panel is disabled and its button panel is enabled.
    ''' </summary>
    Private Sub DgProdGrid_GotFocus(sender As Object, e As EventArgs) Handles DgProdGrid.GotFocus
        PnlProdEnt.Enabled = False : pnlBtnProd.Enabled = True
    End Sub
    Private Sub DgConsDet_GotFocus(sender As Object, e As EventArgs) Handles DgConsDet.GotFocus
        PnlConsEnt.Enabled = False : pnlbtnCons.Enabled = True
    End Sub
    Private Sub btnAddGoodsP_Click(sender As Object, e As EventArgs) Handles btnAddGoodsP.Click
        ' Opens the goods form with finished goods preselected. The consumption version below
        ' preselects raw material instead.
        GGoods.CloseMe = False
        GGoods.InvFlag = True : GGoods.SourceFlag = 2
        GGoods.Show() : GGoods.RdFGoods.Checked = True
    End Sub
    Private Sub btnAddGoodsC_Click(sender As Object, e As EventArgs) Handles btnAddGoodsC.Click
        GGoods.CloseMe = False
        GGoods.InvFlag = True : GGoods.SourceFlag = 2
        GGoods.Show() : GGoods.RdRawMat.Checked = True
    End Sub
    ''' <summary>
    ''' Starts a new production-side entry. It clears all entry fields, sets Lcharges and GhatShort
    ''' to zero, and clears the lot grid only when lot detail is enabled in the setup.
    ''' </summary>
    Private Sub BtnNNew_Click(sender As Object, e As EventArgs) Handles BtnNNew.Click
        GModifyFlag = False
        Growid = DgNGrid.RowCount : Gcolid = 0
        FMTabid = 0
        TxtNGoods.Text = "" : TxtNFMGoods.Text = ""
        TxtNQty.Text = "" : TxtNQtyProd.Text = "" : Lcharges = 0 : GhatShort = 0 : TxtNRate.Text = "" : TxtNVal.Text = "" : TxtGroup.Text = "" : ChkNFormula.Checked = False
        RdNRate.Checked = True : PnlNGdGrid.Enabled = False : PnlNGdEntry.Visible = True : PnlNGdEntry.BringToFront()
        Panel1.Enabled = True
        ChkNFormula.Checked = False : ChkNFormula.Enabled = True : ChkConLastRate.Checked = False
        txtPMargin.Text = "" : TxtPMTotAmt.Text = "" : TxtQ1.Text = "" : TxtQ2.Text = "" : TxtQ3.Text = "" : TxtQ4.Text = "" : TxtQ5.Text = "" : TxtQ6.Text = "" : TxtQ7.Text = "" : TxtQ8.Text = "" : TxtQ9.Text = "" : TxtQ10.Text = "" : TxtCh2.Text = "" : TxtCh3.Text = ""
        DtDateCol.Text = "" : TxtMedBatch.Text = ""
        Try
            If GSetupArr(GQTYLOTDET) = "Y" Then DgLotDet.Rows.Clear() : Call DisableCtrlL()
        Catch
        End Try
        RdProd.Focus()
    End Sub
    Private Sub BtnNMod_Click(sender As Object, e As EventArgs) Handles BtnNMod.Click
        GModifyFlag = True
        If Not IsNothing(DgNGrid.CurrentCell) Then
            Growid = DgNGrid.CurrentCell.RowIndex
            Gcolid = DgNGrid.CurrentCell.ColumnIndex
        End If
        PnlNGdGrid.Enabled = False : PnlNGdEntry.Visible = True : PnlNGdEntry.BringToFront()
        ' In modify mode, Panel1 and the formula checkbox stay locked, so the formula choice made
        ' when the line was added cannot be changed.
        Panel1.Enabled = False : ChkNFormula.Enabled = False
        TxtNGoods.Focus()
    End Sub
End Class
End Namespace
