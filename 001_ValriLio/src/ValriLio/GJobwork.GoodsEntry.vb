' Loads job-work records into the DGrdLst list grid and keeps an in-memory goods-line grid,
' DgGoodsDet, that is later written to GGOODDET. FillGrid runs RetQueryStr or cmdstr, filters the
' rows by month and party, and passes each reader row to UpdtDgRow, which can also re-query a
' single record by SRNO on its own. Goods lines are edited through BtnGNew and BtnGMod, which set
' GModifyFlag and Growid. BtnGSave then copies the entry controls into a grid row, and
' SaveGoodsDetail inserts every grid row as new GGOODDET records linked by SLINK to JWTabID.
' OutwardFlag switches between the outward path, which draws quantity from a batch, and the inward
' path, which records the remaining balance.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing
Imports mySWTOOL.melraRel.ToolModule
Namespace ValriLio
Partial Public Class GJobwork
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills one list row. When no reader is passed, it either appends a row keyed by JWTabID (when
    ''' ModifyFlag is off) or targets the current row, then opens its own reader on cmdstr filtered
    ''' to that row's SRNO. When a reader is passed, i must already point to an existing row.
    ''' </summary>
    Private Sub UpdtDgRow(Optional ByVal i As Integer = 0, Optional ByVal pDr As OleDbDataReader = Nothing)
        Dim cmdIR As OleDbCommand = Nothing
        Dim ITAB As Integer = JWTabID
        Try
            If IsNothing(pDr) Then
                If Not ModifyFlag Then
                    DGrdLst.Rows.Add(1)
                    i = DGrdLst.RowCount - 1
                    DGrdLst(DgSRNO.Name, i).Value = ITAB
                Else
                    i = DGrdLst.CurrentCell.RowIndex
                End If
                ' A WHERE found after position 0 means cmdstr already filters, so the SRNO test is
                ' joined with AND; otherwise a WHERE clause is started.
                If cmdstr.ToUpper.IndexOf("WHERE") > 0 Then
                    cmdIR = New OleDbCommand(cmdstr + " AND SRNO = " & DGrdLst.Item(DgSRNO.Name, i).Value, structY.Con)
                Else
                    cmdIR = New OleDbCommand(cmdstr + " Where SRNO = " & DGrdLst.Item(DgSRNO.Name, i).Value, structY.Con)
                End If
                pDr = cmdIR.ExecuteReader()
                ' Only the first matching record is read, because SRNO identifies a single
                ' job-work entry.
                pDr.Read()
            End If
            ' If nothing matched, the row keeps only what was set above; for a new row that is
            ' just its SRNO.
            If pDr.HasRows Then

                DGrdLst.Rows(i).Cells(DgMARK.Name).Value = pDr("MARK")
                DGrdLst.Rows(i).Cells(DgSRNO.Name).Value = pDr("SRNO")
                DGrdLst.Rows(i).Cells(DgPARTY.Name).Value = pDr("PARTY")
                DGrdLst.Rows(i).Cells(DgDATE.Name).Value = pDr("DATE")
                ' DgDATE keeps the raw value that FillGrid sorts on, while DDgDATE holds the
                ' display-formatted text.
                DGrdLst.Rows(i).Cells(DDgDATE.Name).Value = DtDATE.SetDateInShowFormat(pDr("DATE"), True)
                DGrdLst.Rows(i).Cells(DgBILL.Name).Value = pDr("DOCNO")
                DGrdLst.Rows(i).Cells(DgPARTYNM.Name).Value = pDr("PARTYNM")
                DGrdLst.Rows(i).Cells(DgPGSTNo.Name).Value = pDr("PGSTNo")
                DGrdLst.Rows(i).Cells(DgPARTYAREA.Name).Value = pDr("PARTYAREA")
                DGrdLst.Rows(i).Cells(DgPARTYCT.Name).Value = pDr("PARTYCT")
                DGrdLst.Rows(i).Cells(DgTQTY.Name).Value = pDr("TQTY")
                DGrdLst.Rows(i).Cells(DgAMOUNT.Name).Value = pDr("AMOUNT")
                DGrdLst.Rows(i).Cells(DgREMARK.Name).Value = pDr("REMARK")

                If OutwardFlag Then
                    ' Highlights the bill cell of an outward record that another GJOBWORK row
                    ' already references through OWTABID.
                    If GetValue(structY.Con, "SELECT SRNO FROM GJOBWORK WHERE OWTABID = " & pDr("SRNO"), True) > 0 Then
                        DGrdLst.Rows(i).Cells(DgBILL.Name).Style.BackColor = Color.Yellow
                    End If
                End If
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
        ' cmdIR is set only when this method opened its own reader. A reader passed in from
        ' FillGrid is therefore left open, so FillGrid's loop can keep reading.
        If Not IsNothing(cmdIR) Then
            Dim Con As OleDbConnection = Nothing
            DisposeCmd(cmdIR, pDr, Con)
            DisableCtrl()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the whole list. When RetQueryStr is non-empty it replaces cmdstr as the source
    ''' query.
    ''' </summary>
    Public Sub FillGrid()
        Dim cmdIR As OleDbCommand = Nothing
        Dim pDr As OleDbDataReader = Nothing
        Try
            Dim iFlg As Boolean = False
            Dim iMON As Integer = 0
            Dim pBind As New BindingSource
            Dim ret As Integer = 0

            If RetQueryStr = "" Then
                cmdIR = New OleDbCommand(cmdstr, structY.Con)
            Else
                cmdIR = New OleDbCommand(RetQueryStr, structY.Con)

            End If

            pDr = cmdIR.ExecuteReader()
            ' The grid is cleared first, so the running counter ret always equals the index of the
            ' row added in the loop.
            DGrdLst.Rows.Clear()
            Do While pDr.Read
                iFlg = True
                ' Index 0 means all months. Otherwise the GetMon value must equal index + 3 for
                ' indexes 1–9, or index − 9 above 9. For example, index 1 matches 4 and index 10
                ' matches 1.
                If CboMonth.SelectedIndex > 0 Then
                    iMON = GetMon(pDr("date"), True)
                    iFlg = IIf(iMON = CboMonth.SelectedIndex + IIf((CboMonth.SelectedIndex > 9), -9, 3), True, False)
                End If
                If iFlg And RdASelParty.Checked And TxtAParty.Text.Trim <> "" Then
                    ' The selected party's id is taken from the last element of the party box's
                    ' HelpValues.
                    iFlg = IIf(pDr("Party") = TxtAParty.HelpValues(TxtAParty.HelpValues.Length - 1), True, False)
                End If
                If iFlg Then
                    ' The row is added here because UpdtDgRow, when given a reader, writes into
                    ' row ret and does not add one.
                    DGrdLst.Rows.Add(1)
                    UpdtDgRow(ret, pDr)
                    ret = ret + 1
                End If
            Loop
            pDr.Close()
            cmdIR.Dispose()
            DisableCtrl()
            ' Sorting by the raw date column orders the rows by date, whatever the query's order
            ' was.
            DGrdLst.Sort(DgDATE, System.ComponentModel.ListSortDirection.Ascending)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        Finally
            ' Runs on both success and failure, so the command and reader are released even if the
            ' loop throws.
            DisposeCmd(cmdIR, pDr, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Enables or disables the list buttons from the row count. When rows exist, it reselects the
    ''' cell at rowid/colid if that row still exists and the column is visible. It also refreshes
    ''' the record count label.
    ''' </summary>
    Private Sub DisableCtrl()
        If DGrdLst.Rows.Count <= 0 Then
            BtnMod.Enabled = False
            BtnRem.Enabled = False
            BtnPrnt.Enabled = False
            BtnChallan.Enabled = False
        Else
            BtnNew.Enabled = True
            BtnMod.Enabled = True
            BtnRem.Enabled = True
            BtnChallan.Enabled = True
            BtnPrnt.Enabled = True
            If rowid < DGrdLst.RowCount And DGrdLst.Columns(colid).Visible Then
                DGrdLst.Item(colid, rowid).Selected = True
            End If
        End If
        LblTRec.Text = DGrdLst.RowCount
    End Sub

    ''' <summary>
    ''' Prepares the entry panel for a new goods line and locks the goods grid while entry is in
    ''' progress. With GModifyFlag off, BtnGSave appends a row instead of overwriting one.
    ''' </summary>
    Private Sub BtnGNew_Click(sender As Object, e As EventArgs) Handles BtnGNew.Click
        PnlGoodGrid.Enabled = False
        PnlGoodsEnt.Enabled = True
        TxtGoodsNm.Text = ""
        LblUnit.Text = ""
        TxtQTY.Text = ""
        TxtRATE.Text = ""
        TxtGTOTAL.Text = ""
        TxtCh2.Text = ""
        TxtCh3.Text = ""

        LblGSTRate.Text = ""
        RdRate.Checked = True
        BtnGSave.Text = "F5. Add"

        Growid = DgGoodsDet.RowCount
        Gcolid = 0
        GDetTabID = 0
        GModifyFlag = False
        TxtGoodsNm.Focus()
    End Sub

    ''' <summary>
    ''' Switches to edit mode for the current goods row without touching the entry controls. The
    ''' values already in them are what BtnGSave writes back to that row.
    ''' </summary>
    Private Sub BtnGMod_Click(sender As Object, e As EventArgs) Handles BtnGMod.Click
        If Not IsNothing(DgGoodsDet.CurrentCell) Then
            Growid = DgGoodsDet.CurrentCell.RowIndex
            Gcolid = DgGoodsDet.CurrentCell.ColumnIndex
        Else
            ' With no current cell, Growid points one past the last row.
            Growid = DgGoodsDet.RowCount
        End If
        BtnGSave.Text = "F5. Save"
        PnlGoodGrid.Enabled = False
        PnlGoodsEnt.Enabled = True
        GModifyFlag = True
        TxtGoodsNm.Focus()
    End Sub

    ''' <summary>
    ''' Asks for confirmation twice, then removes the line from the grid only; the database is not
    ''' changed here.
    ''' </summary>
    Private Sub BtnGRem_Click(sender As Object, e As EventArgs) Handles BtnGRem.Click
        Try
            If MsgBox("Do you Really Wish to Remove this Record ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Delete Confirmation") = MsgBoxResult.Yes Then
                If MsgBox("A R E   Y O U   S U R E ? ", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Delete Confirmation") = MsgBoxResult.Yes Then
                    ' In batch mode an inward line is blocked from removal when any GGOODDET
                    ' record uses its SRNO as BATCHID, because outward lines still draw from it.
                    If GSetupArr(GMEDBATCH) = "Y" And Not OutwardFlag Then
                        If Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GGOODDET WHERE BATCHID = " & Val(DgGoodsDet.CurrentRow.Cells(DgGSRNO.Name).Value), False)) > 0 Then
                            MsgBox("You can not remove this record !" & vbCrLf & vbCrLf & "This batch record is already used !")
                            DgGoodsDet.Focus()
                            Exit Sub
                        End If
                    End If
                    Growid = DgGoodsDet.CurrentRow.Index
                    DgGoodsDet.Rows.RemoveAt(Growid)
                    DisableCtrlG()
                End If

            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps rate and total consistent with quantity, and enables whichever of the two boxes is the
    ''' input. In value mode the rate is derived, for example 250 / 3 = 83.33. In rate mode the
    ''' total is derived, for example 12.5 × 2 = 25.
    ''' </summary>
    Public Sub CalcTotGoodsAmt()
        If RdValue.Checked Then
            TxtGTOTAL.Enabled = True
            TxtGTOTAL.BackColor = Color.White
            TxtRATE.Enabled = False
            TxtRATE.BackColor = Color.Gainsboro
            ' A zero quantity yields a rate of 0 instead of dividing by zero.
            If TxtQTY.Value = 0 Then
                TxtRATE.Text = 0
            Else
                TxtRATE.Text = Math.Round(TxtGTOTAL.Value / TxtQTY.Value, 2)
            End If

        Else
            TxtRATE.Enabled = True
            TxtRATE.BackColor = Color.White
            TxtGTOTAL.Enabled = False
            TxtGTOTAL.BackColor = Color.Gainsboro
            TxtGTOTAL.Text = Math.Round(TxtRATE.Value * TxtQTY.Value, 2)

        End If
    End Sub

    ''' <summary>
    ''' Both radio buttons share this handler, so it fires for the one checked and the one
    ''' unchecked; recalculating twice gives the same result.
    ''' </summary>
    Private Sub RdRate_CheckedChanged(sender As Object, e As EventArgs) Handles RdRate.CheckedChanged, RdValue.CheckedChanged
        CalcTotGoodsAmt()

    End Sub

    Private Sub RdRate_KeyDown(sender As Object, e As KeyEventArgs) Handles cboPplace.KeyDown, RdRate.KeyDown, RdValue.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    ''' <summary>
    ''' Enter on a goods row opens it for modification. Handled stops the grid's default move to the
    ''' next row.
    ''' </summary>
    Private Sub DgGoodsDet_KeyDown(sender As Object, e As KeyEventArgs) Handles DgGoodsDet.KeyDown
        If DgGoodsDet.Rows.Count > 0 Then
            If e.KeyCode = Keys.Enter Then
                If BtnGMod.Enabled Then
                    e.Handled = True
                    BtnGMod_Click(sender, e)
                End If
            End If
        End If
    End Sub

    Private Sub TxtQTY_Leave(sender As Object, e As EventArgs) Handles TxtGTOTAL.Leave, TxtQTY.Leave, TxtRATE.Leave
        CalcTotGoodsAmt()
    End Sub

    ''' <summary>
    ''' Writes every goods grid row as a fresh GGOODDET record. Each gets a new SRNO from GetNextId,
    ''' is inserted with only its key and link fields, and is then filled by separate updates. Date
    ''' and reference come from the outward controls or the inward ones, depending on OutwardFlag.
    ''' </summary>
    Private Sub SaveGoodsDetail()
        Try
            Dim pDate As String = ""
            Dim pRefno As String = ""
            If OutwardFlag Then
                pDate = DtDATE.SetDateInSaveFormat()
                pRefno = TxtBILL.Text.Trim
            Else
                pDate = DtIDATE.SetDateInSaveFormat()
                pRefno = TxtIDOCNO.Text.Trim
            End If
            For i As Integer = 0 To DgGoodsDet.RowCount - 1
                ' The shared GoodsID field is overwritten for each row. Rows whose goods id is
                ' zero or non-numeric are skipped.
                Me.GoodsID = Val(DgGoodsDet.Item(DgGGOODS.Name, i).Value)
                If GoodsID > 0 Then
                    GDetTabID = GetNextId(structY.Con, "GGOODDET", -1)
                    DBQuery(structY.Con, "INSERT INTO GGOODDET (SRNO,FLAG,TYPE,SLINK)" &
                               " VALUES (" & GDetTabID & "," & GFlag & "," & GType & "," & Me.JWTabID & ")", True, False, " SRNO=" & GDetTabID)

                    ' GCODE and UNITSTR are looked up in GGOODS through structC.Con rather than
                    ' the job-work connection. The taxable amount equals the line total, and every
                    ' tax rate and amount is stored as zero.
                    DBQuery(structY.Con, "UPDATE GGOODDET SET [DATE] = '" & pDate & "',[REFNO] = '" & pRefno.Replace("'", "''") & "',[PARTY] = " & Me.PartyID & ",[AGENT] = 0,[GOODS] = " & Me.GoodsID & ",[GNAME] = '" & Convert.ToString(DgGoodsDet.Item(DgGNAME.Name, i).Value).Replace("'", "''") & "'," &
                            "[GCODE] = '" & Convert.ToString(GetValue(structC.Con, "SELECT [GCODE] FROM GGOODS WHERE SRNO = " & Me.GoodsID, True)).Replace("'", "''") & "'," &
                            "[UNITSTR] = '" & Convert.ToString(GetValue(structC.Con, "SELECT [UTYPESTR] FROM GGOODS WHERE SRNO = " & Me.GoodsID, True)).Replace("'", "''") & "',[GSTRATE] = " & Val(DgGoodsDet.Item(DgGSTRT.Name, i).Value) & "," &
                            "[PARTYNM] = '" & TxtPartyNm.Text.Replace("'", "''") & "',[QTY] = " & Val(DgGoodsDet.Item(DgQTY.Name, i).Value) & ",[RATE] = " & Val(DgGoodsDet.Item(DgRATE.Name, i).Value) & ",GTOT1 = " & Val(DgGoodsDet.Item(DgTOTAMT.Name, i).Value) & "," &
                            "[GDISC] = 0,[DISCAMT] = 0,GTAXABLE = " & Val(DgGoodsDet.Item(DgTOTAMT.Name, i).Value) & ",TAXES = 2,TAXESTR = '',CGSTRT = 0,SGSTRT = 0,IGSTRT = 0,CESSRT = 0,CGST = 0,SGST = 0,IGST = 0,CESS = 0,RATEWOTAX = 0,GROSSWOTAX = 0,AMTWITHTAX = 0" &
                            " WHERE [SRNO] = " & Me.GDetTabID, True, True, "")
                    DBQuery(structY.Con, "UPDATE GGOODDET SET BALNO = '" & Convert.ToString(DgGoodsDet.Item(DgJCol1.Name, i).Value).Replace("'", "''") & "', DESNO = '" & Convert.ToString(DgGoodsDet.Item(DgJCol2.Name, i).Value).Replace("'", "''") & "' WHERE [SRNO] = " & Me.GDetTabID, False, True, "")

                    DBQuery(structY.Con, "UPDATE GGOODDET SET GDTYPE= " & Val(DgGoodsDet.Item(DgGDTYPE.Name, i).Value) & " WHERE SRNO=" & GDetTabID, False, True, "")
                    ' Batch updates sit in their own Try, so a failure there does not stop the
                    ' remark update or the stock call for this row.
                    Try
                        If OutwardFlag Then
                            If DgGoodsDet.Item(DgBatchId.Name, i).Value > 0 Then
                                ' On outward lines the chosen batch id is stored, and the source
                                ' batch record's BQTY is reduced by this line's quantity.
                                DBQuery(structY.Con, "UPDATE GGOODDET SET BATCHID = " & Val(DgGoodsDet.Item(DgBatchId.Name, i).Value) & " WHERE [SRNO] = " & GDetTabID, False, True, "")
                                DBQuery(structY.Con, "UPDATE GGOODDET SET BQTY=BQTY-" & Val(DgGoodsDet.Item(DgQTY.Name, i).Value) & " WHERE SRNO=" & Val(DgGoodsDet.Item(DgBatchId.Name, i).Value), False, True, "")
                            End If
                        Else
                            ' On inward lines BQTY is the quantity minus the total QTY already
                            ' recorded against this SRNO as BATCHID. Because the SRNO was just
                            ' issued, that total only reflects earlier rows using the same id.
                            Dim iblqty As Double = DgGoodsDet.Item(DgQTY.Name, i).Value - Val(GetValue(structY.Con, "SELECT SUM(QTY) FROM GGOODDET WHERE BATCHID=" & GDetTabID, False))
                            DBQuery(structY.Con, "UPDATE GGOODDET SET BQTY=" & iblqty & " WHERE SRNO=" & GDetTabID, False, True, "")
                        End If
                    Catch
                    End Try
                    Try
                        DBQuery(structY.Con, "UPDATE GGOODDET SET REMARK= '" & Convert.ToString(DgGoodsDet.Item(DgGRem.Name, i).Value).Replace("'", "''") & "' WHERE [SRNO] = " & Me.GDetTabID, False, True, "")
                    Catch
                    End Try
                    ' Passes the goods quantity to UpDtGGOODMast as an addition, with 7 for
                    ' outward and 6 for inward.
                    UpDtGGOODMast(Me.GoodsID, DgGoodsDet.Item(DgQTY.Name, i).Value, Transactions.ADDITION, Me.GType, IIf(OutwardFlag, 7, 6))
                End If
            Next
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Validates the entry, computes batch data, then writes the values into a new row or the
    ''' current row.
    ''' </summary>
    Private Sub BtnGSave_Click(sender As Object, e As EventArgs) Handles BtnGSave.Click
        Try
            If TxtGoodsNm.Text.Trim = "" Then
                MsgBox("PLEASE SELECT GOODS NAME FROM THE LIST !", MsgBoxStyle.Information)
                TxtGoodsNm.Focus()
            ElseIf TxtQTY.Value = 0 Then
                MsgBox("PLEASE ENTER QUANTITY OF GOODS !", MsgBoxStyle.Information, "ERROR")
                TxtQTY.Focus()
            Else
                Dim itmp As Integer = 0
                ' The goods id comes from the form's GoodsID field, not from the text in
                ' TxtGoodsNm.
                Dim gID As Integer = GoodsID
                Dim IGName As String = TxtGoodsNm.Text
                Dim tQty As Double = TxtQTY.Value
                Dim tRate As Double = TxtRATE.Value
                Dim tTotAmt As Double = TxtGTOTAL.Value
                Dim Jcol1 As String = TxtCh2.Text
                Dim Jcol2 As String = TxtCh3.Text
                Dim GSTRate As String = LblGSTRate.Text
                Dim GDTYpe As Integer = CboGdType.SelectedIndex
                Dim BatchId As Integer = 0
                Dim BalQty As Double = 0
                Dim GRem As String = txtGRem.Text.Trim
                Try
                    If OutwardFlag Then
                        If (TxtMedBatch.Text.Trim <> "") Then
                            Dim preQty As Double = 0
                            ' When modifying, the row's old quantity is added back because it is
                            ' already counted against the batch. For example, a balance of 10 plus
                            ' an old 4 allows a new quantity of up to 14.
                            If GModifyFlag Then preQty = Val(DgGoodsDet.CurrentRow.Cells(DgQTY.Name).Value)
                            If (Val(TxtMedBatch.HelpValues(1)) + preQty) < TxtQTY.Value Then
                                MsgBox("Batch balance not available !", MsgBoxStyle.Information)
                                TxtQTY.Focus()
                                Exit Sub
                            End If
                            ' The batch id is the last element of HelpValues, and the available
                            ' balance is element 1.
                            BatchId = TxtMedBatch.HelpValues(TxtMedBatch.HelpValues.Length - 1)
                        End If
                    Else
                        Dim lineId As Double = 0
                        If GModifyFlag Then lineId = Val(DgGoodsDet.CurrentRow.Cells(DgGSRNO.Name).Value)
                        BalQty = tQty
                        ' For an existing inward line, the balance is the quantity minus what
                        ' outward lines have drawn. For example, 20 entered with 5 drawn gives 15.
                        If lineId > 0 Then BalQty = tQty - Val(GetValue(structY.Con, "SELECT SUM(QTY) FROM GGOODDET WHERE BATCHID=" & lineId, False))
                    End If
                Catch
                End Try
                If Not GModifyFlag Then
                    DgGoodsDet.Rows.Add(1)
                    itmp = DgGoodsDet.Rows.Count - 1
                Else
                    itmp = DgGoodsDet.CurrentRow.Index
                End If
                DgGoodsDet.Item(DgGGOODS.Name, itmp).Value = gID
                DgGoodsDet.Item(DgGNAME.Name, itmp).Value = IGName
                DgGoodsDet.Item(DgQTY.Name, itmp).Value = tQty
                DgGoodsDet.Item(DgRATE.Name, itmp).Value = tRate
                DgGoodsDet.Item(DgTOTAMT.Name, itmp).Value = tTotAmt
                DgGoodsDet.Item(DgJCol1.Name, itmp).Value = Jcol1
                DgGoodsDet.Item(DgJCol2.Name, itmp).Value = Jcol2
                DgGoodsDet.Item(DgGSTRT.Name, itmp).Value = GSTRate
                DgGoodsDet.Item(DgGDTYPE.Name, itmp).Value = GDTYpe
                DgGoodsDet.Item(DgBatchId.Name, itmp).Value = BatchId
                DgGoodsDet.Item(dgBalQty.Name, itmp).Value = BalQty
                DgGoodsDet.Item(DgGRem.Name, itmp).Value = GRem
                CalcTotal()
                DisableCtrlG()
                ' After an edit the entry closes; after an add the panel is cleared for the next
                ' item.
                If GModifyFlag Then
                    btn_exit_Click(sender, e)
                Else
                    BtnGNew_Click(sender, e)
                End If
            End If

        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
        End Try
    End Sub

End Class
End Namespace
