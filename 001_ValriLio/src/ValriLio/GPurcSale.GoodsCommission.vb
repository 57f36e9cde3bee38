' Handles the slab-wise goods commission entry on the purchase/sale form, along with a few helpers
' for bill numbering, control locking and the party grid. Commission slabs are listed in DgGDComm
' and edited through text boxes in an entry panel. LModifyFlag, shared by New, Mod and Save,
' decides whether Save appends a row or overwrites the current one. FillGdCommDetail loads GQTYDET
' rows for GDetTabID into the grid, SaveGdCommDetail writes the grid back, and Exit totals the
' slab amounts into TxtRATE.
Imports mySWTOOL.melraRel
Imports System.Data.OleDb
Namespace ValriLio
Partial Public Class GPurcSale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' False after New and True after Mod; Save reads it to choose between appending a row and
    ''' overwriting the current row, and to decide where focus goes afterwards.
    ''' </summary>
    Dim LModifyFlag As Boolean

#Region "Goods Details"
    Private Sub DgGoods_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgGoods.CellDoubleClick
        GoodsSelection(sender, e)
    End Sub
#End Region

#Region "Cash Entry"
    Private Sub DgPartyMast_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles DgPartyMast.MouseDoubleClick
        PartySelection(sender, e)
    End Sub
#End Region

#Region "Total Entry"
    Private Sub ChkDBManual_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkDBManual.CheckedChanged
        ' Acts only when EntType is 2 and CurrYear is 2020 or later; otherwise toggling the
        ' checkbox leaves the panel as it is.
        If EntType = 2 And CurrYear >= 2020 Then
            If chkDBManual.Checked = True Then
                PnlLogDNoteOpt.Visible = True
                PnlLogDNoteOpt.BringToFront()
            Else
                PnlLogDNoteOpt.SendToBack()
                PnlLogDNoteOpt.Visible = False
            End If
        End If
    End Sub
    Private Sub TxtTransMod_TextChanged(sender As Object, e As System.EventArgs) Handles TxtTransMod.TextChanged
        txtTransporter.Text = TxtTransMod.Text
    End Sub
    Private Sub ChkTdsApl_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkTDSApl.CheckedChanged
        ' Totals are recalculated only in insert or modify mode, so toggling the checkbox while
        ' browsing does not change them.
        If ModifyFlag Or InsertFlag Then CalcTotBillAmt()
    End Sub

#End Region

#Region "GDComm"
    ''' <summary>
    ''' Opens the commission panel only when setup flag SINVGDCOMM is "Y" and a goods item is
    ''' selected. The goods entry panel is disabled, so the user has to leave through Exit. Unless
    ''' GModifyFlag is set, it goes straight into a new slab entry.
    ''' </summary>
    Private Sub btnRateDet_Click(sender As System.Object, e As System.EventArgs) Handles btnRateDet.Click
        If SetupArr(SINVGDCOMM) = "Y" Then
            If GoodsID > 0 Then
                PnlGoodEntry.Enabled = False
                PnlGDComm.Visible = True
                PnlGDComm.BringToFront()
                If Not GModifyFlag Then
                    BtnGdCommNew_Click(sender, e)
                Else
                    DgGDComm.Focus()
                End If
            Else
                MsgBox("Select Goods Name !", MsgBoxStyle.Information)
                TxtGoodsNm.Focus()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Clears the entry boxes and locks the grid; the grid stays disabled until Save or Exit calls
    ''' GdCommEntryBack.
    ''' </summary>
    Private Sub BtnGdCommNew_Click(sender As System.Object, e As System.EventArgs) Handles BtnGdCommNew.Click
        LModifyFlag = False
        TxtGdCommSlab.Text = ""
        TxtGdCommEligible.Text = ""
        TxtGdCommRate.Text = ""
        TxtGdCommAmt.Text = ""
        PnlGDCommGrd.Enabled = False
        PnlGDCommEnt.Enabled = True
        TxtGdCommSlab.Focus()
    End Sub

    ''' <summary>
    ''' The boxes are not cleared here, because CellEnter has already filled them from the current
    ''' row.
    ''' </summary>
    Private Sub BtnGdCommMod_Click(sender As System.Object, e As System.EventArgs) Handles BtnGdCommMod.Click
        LModifyFlag = True
        PnlGDCommGrd.Enabled = False
        PnlGDCommEnt.Enabled = True
        TxtGdCommSlab.Focus()
    End Sub

    ''' <summary>
    ''' Copies the current row into the entry boxes on every cell entry, which is what prefills them
    ''' for Mod. Any error, such as a null cell value, is swallowed.
    ''' </summary>
    Private Sub DgGDComm_CellEnter(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgGDComm.CellEnter
        Try
            If IsNothing(DgGDComm.CurrentRow) = False Then
                TxtGdCommSlab.Text = DgGDComm.CurrentRow.Cells(DgGdComSlab.Name).Value
                TxtGdCommEligible.Text = DgGDComm.CurrentRow.Cells(DgGdComElg.Name).Value
                TxtGdCommRate.Text = DgGDComm.CurrentRow.Cells(DgGdComRt.Name).Value
                TxtGdCommAmt.Text = DgGDComm.CurrentRow.Cells(DgGdComAmt.Name).Value
            End If
        Catch : End Try
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts: F2 starts a new entry, F3 or Enter modifies, F4 removes and F10 exits.
    ''' </summary>
    Private Sub DgGDComm_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DgGDComm.KeyDown
        If e.KeyCode = Keys.F2 Then
            BtnGdCommNew_Click(sender, e)
        ElseIf e.KeyCode = Keys.F3 Or e.KeyCode = Keys.Enter Then
            BtnGdCommMod_Click(sender, e)
        ElseIf e.KeyCode = Keys.F4 Then
            BtnGdCommRem_Click(sender, e)
        ElseIf e.KeyCode = Keys.F10 Then
            BtnGdCommExit_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Asks twice, with No as the default, then deletes the GQTYDET row by its SRNO straight away
    ''' instead of waiting for a save. It then drops the grid row and refreshes the button state.
    ''' Errors, such as having no current row, are swallowed.
    ''' </summary>
    Private Sub BtnGdCommRem_Click(sender As System.Object, e As System.EventArgs) Handles BtnGdCommRem.Click
        Try
            If MsgBox("Do you wish to remove this entry ? ", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Delete Confirmation") = MsgBoxResult.Yes Then
                If MsgBox("Are you sure to remove this entry ? ", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Delete Confirmation") = MsgBoxResult.Yes Then
                    DBQuery(structY.Con, "DELETE FROM GQTYDET WHERE SRNO=" & DgGDComm.CurrentRow.Cells("DgGdComSrno").Value, False, True, "")
                    DgGDComm.Rows.RemoveAt(DgGDComm.CurrentRow.Index)
                    DisableCtrlGdCom()
                End If
            End If
        Catch : End Try
    End Sub
    ''' <summary>
    ''' Val turns blank cells into 0. For example, amounts 150 and 75 give 225 in TxtGdTotRate.
    ''' </summary>
    Private Sub CalGdCommTotalRate()
        Try
            Dim CNT As Integer = 0
            Dim TOTBILL As Integer = 0
            For CNT = 0 To DgGDComm.RowCount - 1
                TOTBILL = TOTBILL + Val(DgGDComm(DgGdComAmt.Name, CNT).Value)
            Next
            TxtGdTotRate.Text = TOTBILL
        Catch : End Try
    End Sub

    ''' <summary>
    ''' Exit works in two stages. While the entry panel is active, it only returns to the grid.
    ''' Otherwise it totals the slabs: a total above 0 is copied into TxtRATE and locks it, and a
    ''' zero total unlocks TxtRATE for manual entry.
    ''' </summary>
    Private Sub BtnGdCommExit_Click(sender As System.Object, e As System.EventArgs) Handles BtnGdCommExit.Click
        If PnlGDCommEnt.Enabled Then
            GdCommEntryBack()
        Else
            CalGdCommTotalRate()
            If TxtGdTotRate.Value > 0 Then
                TxtRATE.Text = TxtGdTotRate.Text
                TxtRATE.Enabled = False
            Else
                TxtRATE.Enabled = True
            End If

            PnlGoodEntry.Enabled = True
            PnlGDComm.Visible = False
            TxtGDISC.Focus()
        End If
    End Sub

    Private Sub GdCommEntryBack()
        PnlGDCommGrd.Enabled = True
        PnlGDCommEnt.Enabled = False
        DgGDComm.Focus()
    End Sub

    ''' <summary>
    ''' Loads the slabs of the current goods detail GDetTabID, ordered by description and then
    ''' amount. QDESC maps to slab, QVAL to eligible, QCLR to rate and QBAL to amount. On error it
    ''' shows the message and still disposes the command and reader.
    ''' </summary>
    Private Sub FillGdCommDetail()
        Try
            Dim CurrRow As Integer = 0
            DgGDComm.Rows.Clear()
            structY.Cmd = New OleDbCommand("SELECT QDESC,QVAL,QCLR,QBAL,GSRNO,SRNO FROM GQTYDET WHERE GSRNO=" & GDetTabID & " ORDER BY QDESC,QBAL", structY.Con)
            structY.Dr = structY.Cmd.ExecuteReader
            Do While structY.Dr.Read
                DgGDComm.Rows.Add(1)
                CurrRow = DgGDComm.Rows.Count - 1
                DgGDComm(DgGdComSlab.Name, CurrRow).Value = structY.Dr("QDESC").ToString
                DgGDComm(DgGdComElg.Name, CurrRow).Value = structY.Dr("QVAL")
                DgGDComm(DgGdComRt.Name, CurrRow).Value = structY.Dr("QCLR")
                DgGDComm(DgGdComAmt.Name, CurrRow).Value = structY.Dr("QBAL")
                DgGDComm(DgGdComGSrno.Name, CurrRow).Value = structY.Dr("GSRNO")
                DgGDComm(DgGdComSrno.Name, CurrRow).Value = structY.Dr("SRNO")
            Loop
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
            DisableCtrlGdCom()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information)
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Button state and the TxtRATE lock follow the row count: with no rows the rate is entered by
    ''' hand and Mod and Rem are disabled.
    ''' </summary>
    Private Sub DisableCtrlGdCom()
        If DgGDComm.RowCount = 0 Then
            TxtRATE.Enabled = True
            BtnGdCommMod.Enabled = False
            BtnGdCommRem.Enabled = False
            BtnGdCommNew.Focus()
        Else
            TxtRATE.Enabled = False
            BtnGdCommMod.Enabled = True
            BtnGdCommRem.Enabled = True
            DgGDComm.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Requires a non-blank slab and a non-zero rate. The values are read into locals before the
    ''' grid is touched.
    ''' </summary>
    Private Sub BtnGdCommSave_Click(sender As System.Object, e As System.EventArgs) Handles BtnGdCommSave.Click
        If TxtGdCommSlab.Text.Trim = "" Then
            MsgBox("Please enter Slab !", MsgBoxStyle.Information)
            TxtGdCommSlab.Focus()
        ElseIf TxtGdCommRate.Value = 0 Then
            MsgBox("Please enter Rate !", MsgBoxStyle.Information)
            TxtGdCommRate.Focus()
        Else
            Dim CurrRow As Integer = 0
            Dim Slab As String
            Dim Eligible, CRate, AmtBal As Double
            Slab = TxtGdCommSlab.Text.Trim
            Eligible = TxtGdCommEligible.Value
            CRate = TxtGdCommRate.Value
            AmtBal = TxtGdCommAmt.Value

            If Not LModifyFlag Then
                DgGDComm.Rows.Add(1)
                CurrRow = DgGDComm.Rows.Count - 1
                ' New rows start with SRNO and GSRNO of 0; SaveGdCommDetail assigns fresh ids for
                ' every row when it writes.
                DgGDComm(DgGdComSrno.Name, CurrRow).Value = 0
                DgGDComm(DgGdComGSrno.Name, CurrRow).Value = 0
                DgGDComm(DgGdComElg.Name, CurrRow).Value = 0
                DgGDComm(DgGdComRt.Name, CurrRow).Value = 0
                DgGDComm(DgGdComAmt.Name, CurrRow).Value = 0
            Else
                CurrRow = DgGDComm.CurrentRow.Index
            End If
            DgGDComm(DgGdComSlab.Name, CurrRow).Value = Slab
            DgGDComm(DgGdComElg.Name, CurrRow).Value = Eligible
            DgGDComm(DgGdComRt.Name, CurrRow).Value = CRate
            DgGDComm(DgGdComAmt.Name, CurrRow).Value = AmtBal
            DisableCtrlGdCom()
            ' After a modify, focus returns to the grid; after a new entry, the boxes are cleared
            ' for the next slab.
            If LModifyFlag Then
                GdCommEntryBack()
            Else
                BtnGdCommNew_Click(sender, e)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Amount is eligible × rate / 100, rounded to a whole number with halves away from zero. For
    ''' example, 12,345 at 2.5 gives 308.625, which becomes 309, and 1,225 at 2 gives 24.5, which
    ''' becomes 25 rather than 24.
    ''' </summary>
    Private Sub CalGdCommAmt()
        TxtGdCommAmt.Text = System.Math.Round(TxtGdCommEligible.Value * TxtGdCommRate.Value / 100, 0, MidpointRounding.AwayFromZero)
    End Sub

    ''' <summary>
    ''' Replaces the saved set as a whole. It deletes every GQTYDET row for GDetTabID, then inserts
    ''' one row per grid row with a new SRNO from GetNextId. Each inserted row is then updated with
    ''' the party, the goods and the slab values.
    ''' </summary>
    Private Function SaveGdCommDetail() As Boolean
        SaveGdCommDetail = False
        Try
            Dim SrNo As Integer = 0
            Dim CRow As Integer = 0
            DBQuery(structY.Con, "DELETE FROM GQTYDET WHERE GSRNO=" & GDetTabID, False, True, "")
            For CRow = 0 To DgGDComm.RowCount - 1
                Try
                    SrNo = GetNextId(structY.Con, "GQTYDET", -1)
                    DBQuery(structY.Con, "INSERT INTO GQTYDET (SRNO,GSRNO) VALUES (" & SrNo & "," & GDetTabID & ")", False, True, " SRNO=" & SrNo)
                    ' Text values have their single quotes doubled; the numeric cells are
                    ' concatenated into the SQL as they stand.
                    DBQuery(structY.Con, "UPDATE GQTYDET SET PARTY=" & PartyID & ",PARTYNM='" & Replace(TxtPartyNm.Text.Trim, "'", "''") & "',GOODS=" & GoodsID & ",GOODSNM='" & Replace(TxtGoodsNm.Text.Trim, "'", "''") & "',QDESC = '" & Replace(Convert.ToString(DgGDComm(DgGdComSlab.Name, CRow).Value), "'", "''") & "',QVAL = " & DgGDComm(DgGdComElg.Name, CRow).Value & ",QCLR = " & DgGDComm(DgGdComRt.Name, CRow).Value & ",QBAL=" & DgGDComm(DgGdComAmt.Name, CRow).Value & " WHERE SRNO = " & SrNo, False, True, "")
                Catch ex As Exception
                    ' A failing row shows its error and the loop goes on with the next row.
                    MsgBox(Err.Description)
                End Try
            Next
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Function

    ''' <summary>
    ''' One handler serves all three boxes, so leaving the amount box also recomputes it and
    ''' replaces any amount typed by hand.
    ''' </summary>
    Private Sub TxtGdCommEligible_LostFocus(sender As Object, e As System.EventArgs) Handles TxtGdCommAmt.LostFocus, TxtGdCommRate.LostFocus, TxtGdCommEligible.LostFocus
        CalGdCommAmt()
    End Sub
#End Region

    ''' <summary>
    ''' For each marked bill it builds the full bill number and writes it to PREBILLPOST in
    ''' PSTbName, matched by SRNO. The number is made of the prefix, then optionally GetMon's value
    ''' for the bill date left-padded with "0" to two characters, then optionally "/", then the bill
    ''' number and the postfix.
    ''' </summary>
    Private Sub RectifyWholeBillNo()
        Try
            If MsgBox("Prepare Invoice Whole No. with Prefix and Postfix ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim Preval As String = ""
                With My.Forms.PrgBar.ProgressBar1
                    .Maximum = DGrdLst.RowCount
                    .Value = 0
                    .Step = 1
                End With
                ' The progress bar maximum is the grid's row count, and it steps once per row
                ' whether or not the row is marked.
                My.Forms.PrgBar.ShowPrgsForm("")
                For I As Integer = 0 To DGrdLst.RowCount - 1
                    My.Forms.PrgBar.ShowProgress()
                    Try
                        If DGrdLst(DgMARK.Name, I).Value Then
                            Try
                                Preval = GstTool.GSetupArr(GBPREFIX)
                                If SetupArr(SGINVPFXMONTH) = 1 Then Preval = Preval & Padl(mySWTOOL.melraRel.ToolModule.GetMon(DGrdLst(DDgDATE.Name, I).Value, False), 2, "0"c)
                                If SetupArr(SGINVPFXSEPTR) = 1 Then Preval = Preval & "/"
                                Preval = Preval & DGrdLst(DgBILL.Name, I).Value.ToString
                                Preval = Preval + GstTool.GSetupArr(GBPOSTFIX)
                            Catch ex As Exception
                                ' If building the number fails, it falls back to prefix, bill
                                ' number and postfix, without the month or the separator.
                                Preval = GstTool.GSetupArr(GBPREFIX) & DGrdLst(DgBILL.Name, I).Value & GstTool.GSetupArr(GBPOSTFIX)
                            End Try
                            DBQuery(structY.Con, "UPDATE " & PSTbName & " SET PREBILLPOST='" & Replace(Preval, "'", "''") & "' WHERE [SRNO] = " & DGrdLst(DgSRNO.Name, I).Value, False, True, "")
                        End If
                    Catch ex As Exception
                        ' A failing row is reported with "B#" and its row index, and the loop
                        ' continues.
                        MsgBox(Err.Description, MsgBoxStyle.Critical, "B#" & I)
                    End Try
                Next
            End If
        Catch
        End Try
        ' Runs even when the outer block swallowed an error, so the progress form is closed in
        ' every case.
        My.Forms.PrgBar.Close()
    End Sub

    ''' <summary>
    ''' From CurrYear 2023, for sales, credit notes and debit notes only, sets the date, bill,
    ''' party, tax, discount and rounding controls to flg. The default False locks them and passing
    ''' True unlocks them.
    ''' </summary>
    Private Sub DisableIfIRN(Optional flg As Boolean = False)
        If CurrYear >= 2023 Then
            If OptionFlag = OPTSALES Or OptionFlag = OPTCREDITNOTE Or OptionFlag = OPTDEBITNOTE Then
                DtDATE.Enabled = flg
                TxtBILL.Enabled = flg
                ChkPCash.Enabled = flg
                TxtPartyNm.Enabled = flg
                PnlCash.Enabled = flg
                CboInvType.Enabled = flg
                CboCategory.Enabled = flg
                CboExpFormat.Enabled = flg
                ChkShipAddr.Enabled = flg
                BtnShipDet.Enabled = flg
                BtnPartyHelp.Enabled = flg
                BtnGNew.Enabled = flg
                BtnGSave.Enabled = flg
                PnlDbCrNote.Enabled = flg
                CboAPRate.Enabled = flg
                txtTCSRt.Enabled = flg
                txtTCS.Enabled = flg
                TxtTCSAc.Enabled = flg
                CboTCSSect.Enabled = flg
                TxtTDSRt.Enabled = flg
                TxtTDS.Enabled = flg
                TxtTDSAc.Enabled = flg
                CboTDSSect.Enabled = flg
                TxtDiscR.Enabled = flg
                BtnAddLs.Enabled = flg
                cboRndType.Enabled = flg
            End If
        End If

    End Sub

    Private Sub DgPartyMast_RowEnter(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgPartyMast.RowEnter
        Try
            If IsNothing(DgPartyMast.CurrentRow) = False Then
                ' Uses e.RowIndex, the row being entered, rather than CurrentRow, which may still
                ' point at the previous row.
                Lblqdymreg.Text = DgPartyMast("DgPUDYMREGNO", e.RowIndex).Value
            End If
        Catch : End Try
    End Sub

    ''' <summary>
    ''' Rows with a non-blank registration number are tinted MintCream and the rest White. A null
    ''' value makes ToString throw, so that row keeps its previous colour.
    ''' </summary>
    Private Sub SetUdayamColor()
        For I As Integer = 0 To DgPartyMast.RowCount - 1
            Try
                If DgPartyMast("DgPUDYMREGNO", I).Value.ToString.Trim <> "" Then
                    DgPartyMast.Rows(I).DefaultCellStyle.BackColor = Color.MintCream
                Else
                    DgPartyMast.Rows(I).DefaultCellStyle.BackColor = Color.White
                End If
            Catch : End Try
        Next
    End Sub
End Class
End Namespace
