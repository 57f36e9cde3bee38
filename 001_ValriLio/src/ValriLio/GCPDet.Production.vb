' Handles the production side of a manufacturing entry form. Each row of DgProdGrid is either a
' manually chosen product or one produced through a formula, and formula rows also add their
' scaled ingredient lines to the consumption grid DgConsDet. BtnPGSave_Click validates the entry
' panel and writes a grid row. SaveProduction later turns every grid row into a GGOODDET record
' and calls the goods-master update. Shared fields carry state between these routines: FMTabid
' (the current formula, 0 when none), PGoodsID, ProdTabid and the modify flags. Transaction tables
' are read through structY.Con, and goods-master details through structC.Con.
Imports ValriLio.GlobalReferences
Imports mySWTOOL.DBTOOL
Imports System.Data.Oledb
Imports myGTOOL
Namespace ValriLio
Partial Public Class GCPDet
    Inherits Form

    ''' <summary>
    ''' Needs Tabid to hold the saved main record's id, since it becomes SLINK on every inserted
    ''' row. ReverseProduction(False) runs before anything is inserted.
    ''' </summary>
    Private Sub SaveProduction()

        Try
            ReverseProduction(False)
            ' Holds the goods id of the current row; Val turns an empty cell into 0, so that row
            ' is skipped.
            Dim LBuffer As Integer = 0
            For i As Integer = 0 To DgProdGrid.RowCount - 1
                LBuffer = Val(DgProdGrid.Item(DgPGOODS.Name, i).Value)
                If LBuffer > 0 Then
                    Dim LGSTRate As Double = GetGSTRate(LBuffer, DtDATE.SetDateInSaveFormat)
                    ' Each grid row gets a fresh SRNO, which the following updates use to find the
                    ' row just inserted.
                    ProdTabid = GetNextId(structY.Con, "GGOODDET", -1)
                    ' Only the key columns are inserted here. PARTY receives whatever FMTabid
                    ' holds at save time, not a per-row value from the grid.
                    DBQuery(structY.Con, "INSERT INTO GGOODDET (SRNO,FLAG,TYPE,SLINK,PARTY)" &
                            " VALUES (" & ProdTabid & "," &
                            PROD_IN & "," & G_IN & "," & Tabid & "," & FMTabid & ")", True, True, "")
                    ' Fills the remaining columns. Text values have single quotes doubled so the
                    ' SQL literal stays valid. GCODE, UNITSTR and CESSRT are looked up in GGOODS
                    ' through structC.Con, and the money and tax columns are zeroed. Production
                    ' rows therefore carry no tax amounts.
                    DBQuery(structY.Con, "UPDATE GGOODDET SET" &
                            " [DATE] = '" & DtDATE.SetDateInSaveFormat & "'," &
                            "[REFNO] = '" & Replace(TxtBILL.Text.Trim, "'", "''") & "'," &
                            "[AGENT] = " & 0 & "," &
                            "[GOODS] = " & LBuffer & "," &
                            "[GNAME] = '" & Replace(CStr(DgProdGrid.Item(DgPGNAME.Name, i).Value), "'", "''") & "'," &
                            "[GCODE] = '" & Replace(CStr(GetValue(structC.Con, "SELECT [GCODE] FROM GGOODS WHERE SRNO = " & LBuffer, True)), "'", "''") & "'," &
                            "[UNITSTR] = '" & Replace(CStr(GetValue(structC.Con, "SELECT [UTYPESTR] FROM GGOODS WHERE SRNO = " & LBuffer, True)), "'", "''") & "'," &
                            "[GSTRATE] = " & LGSTRate & "," &
                            "[PARTYNM] = '" & "'," & 'IN PROD PARTYID = 0
                            "[QTY] = " & CDbl(DgProdGrid.Item(DgPQTY.Name, i).Value) & "," &
                            "[RATE] = " & 0 & "," &
                            "GTOT1 = " & 0 & "," &
                            "[GDISC] = " & 0 & "," &
                            "[DISCAMT] = " & 0 & "," &
                            "GTAXABLE = " & 0 & "," &
                            "TAXES = " & 2 & "," &
                            "TAXESTR = 'External'," &
                            "CGSTRT = " & 0 & "," &
                            "SGSTRT = " & 0 & "," &
                            "IGSTRT = " & 0 & "," &
                            "CESSRT = " & GetValue(structC.Con, "SELECT [CESSRT] FROM GGOODS WHERE SRNO = " & LBuffer, True) & "," &
                            "CGST = " & 0 & "," &
                            "SGST = " & 0 & "," &
                            "IGST = " & 0 & "," &
                            "CESS = " & 0 & "," &
                            "RATEWOTAX = " & 0 & "," &
                            "GROSSWOTAX = " & 0 & "," &
                            "AMTWITHTAX = " & 0 &
                            " WHERE [SRNO] = " & ProdTabid, True, True, "")
                    ' Rate and total come from the grid cells in a second update. CDbl throws on
                    ' an empty cell, which sends control to the Catch.
                    DBQuery(structY.Con, "UPDATE GGOODDET SET" &
                            " [RATE]=" & CDbl(DgProdGrid.Item(DgPRate.Name, i).Value) & "," &
                            "GTOT1 = " & CDbl(DgProdGrid.Item(DgPTot.Name, i).Value) &
                            " WHERE [SRNO] = " & ProdTabid, True, True, "")

                    ' Runs once per saved row, only after that row's GGOODDET record exists.
                    UpDtGGOODMast(LBuffer, DgProdGrid.Item(DgPQTY.Name, i).Value, ADDITION, PROD_IN, 10)

                End If
            Next
        Catch ex As Exception
            ' An error ends the loop, and rows already written in earlier iterations stay in the
            ' table.
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Appends one consumption row per GFMDET line of formula FMTabid, scaled from the formula's
    ''' own batch quantity to the quantity typed in TxtPFMQty. Rows are added without clearing the
    ''' grid, so earlier consumption lines remain.
    ''' </summary>
    Private Sub FillFormulaConsumption()
        Dim LFmQty As Double
        Dim LBuffer As Integer = 0
        LFmQty = GetValue(structY.Con, "SELECT QTY FROM GFMMAST WHERE SRNO = " & FMTabid, True)
        ' A zero or missing batch quantity is treated as 1, which keeps the divisions below from
        ' dividing by zero.
        If LFmQty = 0 Then LFmQty = 1
        Dim LCMD As OleDbCommand = Nothing
        Dim LDR As OleDbDataReader = Nothing
        Try
            LCMD = New OleDbCommand("SELECT * FROM GFMDET WHERE FMLINK = " & FMTabid, structY.Con)
            LDR = LCMD.ExecuteReader
            While LDR.Read
                DgConsDet.Rows.Add(1)
                LBuffer = DgConsDet.Rows.Count - 1
                DgConsDet.Item(DgGGOODS.Name, LBuffer).Value = LDR.Item("GOODS")
                DgConsDet.Item(DgGNAME.Name, LBuffer).Value = LDR.Item("GNAME").ToString
                DgConsDet.Item(DgUnit.Name, LBuffer).Value = LDR.Item("UNITSTR").ToString
                ' Scales quantity by production quantity over batch quantity. Example: batch QTY
                ' 10, ingredient QTY 4 and TxtPFMQty 25 give 4 * 25 / 10 = 10.
                DgConsDet.Item(DgQTY.Name, LBuffer).Value = ((LDR.Item("QTY") * TxtPFMQty.Value) / LFmQty)
                ' The rate is copied unscaled, while the amount on the next line is scaled by the
                ' same factor as the quantity.
                DgConsDet.Item(DgRATE.Name, LBuffer).Value = LDR.Item("RATE")
                DgConsDet.Item(DgTOTAMT.Name, LBuffer).Value = ((LDR.Item("AMOUNT") * TxtPFMQty.Value) / LFmQty)
            End While
            LDR.Close()
            LCMD.Dispose()
            ' Recomputes the consumption totals after the new rows are in place.
            CalcTotalC()
        Catch ex As Exception
            ' On error the reader and command are released here, because the normal close above
            ' was skipped.
            DisposeCmd(LCMD, LDR, Nothing)
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Nothing is added to the grid unless SaveMainRecord succeeds first. The entry is then read
    ''' from the manual panel or the formula panel, depending on ChkAutoP.
    ''' </summary>
    Private Sub BtnPGSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPGSave.Click
        Dim LSave As Boolean = False
        Try
            If SaveMainRecord() Then
                Dim LProdID As Integer = 0
                Dim LFMID As Integer = 0
                Dim LGoodsID As Integer = 0
                Dim LGoodsNm As String = ""
                Dim LUnit As String = ""
                Dim LPQty As Double = 0
                Dim LPRate As Double = 0
                Dim LPTot As Double = 0
                If ChkAutoP.Checked = False Then
                    If TxtPGoodsNm.Text.Trim = "" Then
                        MsgBox("PLEASE SELECT GOODS NAME FROM THE LIST !", MsgBoxStyle.Information)
                        TxtPGoodsNm.Focus()
                        Exit Sub
                    End If
                    ' A zero quantity stops the save. In manual mode FMTabid is reset to 0 so the
                    ' row carries no formula link.
                    If TxtPQTY.Value = 0 Then
                        MsgBox("PLEASE ENTER QUANTITY OF GOODS !", MsgBoxStyle.Information, "ERROR")
                        TxtPQTY.Focus()
                        Exit Sub
                    Else
                        FMTabid = 0
                    End If
                    ' In the manual lookup box, the last help value is the goods id.
                    PGoodsID = TxtPGoodsNm.HelpValues(TxtPGoodsNm.HelpValues.Length - 1)
                    LGoodsID = PGoodsID
                    ' Blocks producing an item that already appears as a consumed item in
                    ' DgConsDet.
                    For i As Integer = 0 To DgConsDet.RowCount - 1
                        If PGoodsID = DgConsDet.Item(DgGGOODS.Name, i).Value Then
                            MsgBox("'" & TxtPGoodsNm.Text & "' IS ALREADY EXIST IN '" & Label1.Text & "' !")
                            Exit Sub
                        End If
                    Next
                    LGoodsNm = TxtPGoodsNm.Text
                    LUnit = LblPUnit.Text
                    LPQty = TxtPQTY.Value
                    LPRate = TxtPRate.Value
                    LPTot = TxtPTot.Value
                    LSave = True
                Else
                    If TxtPFMGoodsNm.Text.Trim = "" Then
                        MsgBox("PLEASE SELECT GOODS NAME FROM THE LIST !", MsgBoxStyle.Information)
                        TxtPFMGoodsNm.Focus()
                        Exit Sub
                    End If
                    If TxtPFMQty.Value = 0 Then
                        MsgBox("PLEASE ENTER QUANTITY OF GOODS !", MsgBoxStyle.Information, "ERROR")
                        TxtPFMQty.Focus()
                        Exit Sub
                    End If
                    ' In the formula lookup box, the last help value is the formula id and the one
                    ' before it is the produced goods id.
                    FMTabid = TxtPFMGoodsNm.HelpValues(TxtPFMGoodsNm.HelpValues.Length - 1)
                    PGoodsID = TxtPFMGoodsNm.HelpValues(TxtPFMGoodsNm.HelpValues.Length - 2)
                    LGoodsID = PGoodsID
                    For i As Integer = 0 To DgConsDet.RowCount - 1
                        If PGoodsID = DgConsDet.Item(DgGGOODS.Name, i).Value Then
                            MsgBox("'" & TxtPFMGoodsNm.Text & "' IS ALREADY EXIST IN '" & Label1.Text & "' !")
                            Exit Sub
                        End If
                    Next
                    LFMID = FMTabid
                    LGoodsNm = TxtPFMGoodsNm.Text
                    LUnit = LblPFMUnit.Text
                    LPQty = TxtPFMQty.Value
                    LPRate = TxtPFMRate.Value
                    LPTot = TxtPFMTot.Value
                    LSave = True
                End If
                If LSave = True Then
                    LGoodsID = PGoodsID
                    ' A new entry appends a row. In modify mode the current row is overwritten in
                    ' place.
                    If PModifyFlag = False Then
                        DgProdGrid.Rows.Add(1)
                        LProdID = DgProdGrid.Rows.Count - 1
                    Else
                        LProdID = DgProdGrid.CurrentRow.Index
                    End If
                    DgProdGrid.Item(DgPGOODS.Name, LProdID).Value = LGoodsID
                    DgProdGrid.Item(DgPGNAME.Name, LProdID).Value = LGoodsNm
                    DgProdGrid.Item(DgPUnit.Name, LProdID).Value = LUnit
                    DgProdGrid.Item(DgPQTY.Name, LProdID).Value = LPQty
                    ' Manual rows store 0 here. ShowProdDetail uses this value to decide which
                    ' panel to refill.
                    DgProdGrid.Item(DgPFMLINK.Name, LProdID).Value = LFMID
                    DgProdGrid.Item(DgPRate.Name, LProdID).Value = LPRate
                    DgProdGrid.Item(DgPTot.Name, LProdID).Value = LPTot
                    ' Also refreshes the production totals through CalcTotalP.
                    DisableCtrlP()
                    ' After a modification the entry panel is locked and control returns to the
                    ' grid. Consumption is not refilled in this branch.
                    If PModifyFlag = True Then
                        PnlProdEnt.Enabled = False
                        PnlProdGrid.Enabled = True
                        pnlBtnProd.Enabled = True
                        DgProdGrid.Focus()
                    Else
                        ' Only a new formula row pulls in its ingredient lines. The entry fields
                        ' are then cleared for the next item.
                        If LFMID > 0 Then
                            FMTabid = LFMID
                            FillFormulaConsumption()
                            TxtPFMGoodsNm.Text = ""
                            TxtPFMQty.Text = ""
                            LblPFMUnit.Text = ""
                            TxtPFMRate.Text = ""
                            TxtPFMTot.Text = ""
                            TxtPFMGoodsNm.Focus()
                        Else
                            TxtPGoodsNm.Text = ""
                            TxtPQTY.Text = ""
                            LblPUnit.Text = ""
                            TxtPRate.Text = ""
                            TxtPTot.Text = ""
                            TxtPGoodsNm.Focus()
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Sums quantity and value over all production rows into the total boxes. Any error is ignored,
    ''' and in that case the total boxes are not updated.
    ''' </summary>
    Private Sub CalcTotalP()
        Try
            Dim TQty As Double = 0, TVal As Double = 0
            For i As Integer = 0 To DgProdGrid.RowCount - 1
                TQty += DgProdGrid.Item(DgPQTY.Name, i).Value
                ' Val lets an empty total cell count as 0.
                TVal += Val(DgProdGrid.Item(DgPTot.Name, i).Value)
            Next
            TxtTotPQTY.Text = TQty
            txtTotPVal.Text = TVal
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enables Modify and Remove only when rows exist. It reselects the cell at Prowid/Pcolid when
    ''' that row is in range and the column is visible, then recalculates totals.
    ''' </summary>
    Private Sub DisableCtrlP()
        DgProdGrid.ClearSelection()
        If DgProdGrid.Rows.Count <= 0 Then
            BtnPMod.Enabled = False
            BtnPRem.Enabled = False
        Else
            BtnPMod.Enabled = True
            BtnPRem.Enabled = True
            If Prowid < DgProdGrid.RowCount And DgProdGrid.Columns(Pcolid).Visible = True Then
                DgProdGrid.Item(Pcolid, Prowid).Selected = True
            End If
        End If
        CalcTotalP()
    End Sub

    ''' <summary>
    ''' Loads the current production row back into the matching entry panel. Rows with an empty SRNO
    ''' cell are skipped, and the save handler above never fills that cell.
    ''' </summary>
    Private Sub ShowProdDetail()
        Try
            If Not IsNothing(DgProdGrid.CurrentRow.Cells(DgPSRNO.Name).Value) Then
                ProdTabid = DgProdGrid.CurrentRow.Cells(DgPSRNO.Name).Value
                PGoodsID = DgProdGrid.CurrentRow.Cells(DgPGOODS.Name).Value
                FMTabid = DgProdGrid.CurrentRow.Cells(DgPFMLINK.Name).Value
                ' A nonzero formula link means the row was produced through a formula, so the
                ' formula panel is filled and the manual goods box is cleared.
                If FMTabid > 0 Then
                    TxtPGoodsNm.Text = ""
                    TxtPFMGoodsNm.SetHelpValue(FMTabid)
                    TxtPFMQty.Text = DgProdGrid.CurrentRow.Cells(DgPQTY.Name).Value
                    LblPFMUnit.Text = DgProdGrid.CurrentRow.Cells(DgPUnit.Name).Value
                    TxtPFMRate.Text = DgProdGrid.CurrentRow.Cells(DgPRate.Name).Value
                    TxtPFMTot.Text = DgProdGrid.CurrentRow.Cells(DgPTot.Name).Value
                    ' Changing the checkbox raises ChkAutoP_CheckedChanged, which re-reads FMTabid
                    ' from the lookup box set just above. That is why SetHelpValue runs first.
                    ChkAutoP.Checked = True
                Else
                    TxtPFMGoodsNm.Text = ""
                    TxtPGoodsNm.SetHelpValue(PGoodsID)
                    TxtPQTY.Text = DgProdGrid.CurrentRow.Cells(DgPQTY.Name).Value
                    LblPUnit.Text = DgProdGrid.CurrentRow.Cells(DgPUnit.Name).Value
                    TxtPRate.Text = DgProdGrid.CurrentRow.Cells(DgPRate.Name).Value
                    TxtPTot.Text = DgProdGrid.CurrentRow.Cells(DgPTot.Name).Value
                    ChkAutoP.Checked = False
                End If
            End If
        Catch

        End Try
    End Sub

    Private Sub DgProdGrid_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgProdGrid.CellEnter
        ShowProdDetail()
    End Sub

    ''' <summary>
    ''' Switches between the formula panel and the manual panel. FMTabid follows the mode: the
    ''' formula id when a formula is chosen, otherwise 0.
    ''' </summary>
    Private Sub ChkAutoP_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkAutoP.CheckedChanged
        If ChkAutoP.Checked = True Then
            If TxtPFMGoodsNm.Text.Trim <> "" Then
                FMTabid = TxtPFMGoodsNm.HelpValues(TxtPFMGoodsNm.HelpValues.Length - 1)
            Else
                FMTabid = 0
            End If
            PnlPAuto.Visible = True
            PnlProd.Visible = False
        Else
            FMTabid = 0
            PnlPAuto.Visible = False
            PnlProd.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Fills one consumption row from a GGOODDET record. When no reader is passed, the method adds
    ''' a new row with id GDetTabID, or uses the current row when GModifyFlag is set, then queries
    ''' that record itself.
    ''' </summary>
    Private Sub UpdtDgConsRow(Optional ByVal i As Integer = 0, Optional ByVal pDr As OleDbDataReader = Nothing)
        Dim LCmd As OleDbCommand = Nothing
        Dim LRid As Integer = GDetTabID
        Try
            If IsNothing(pDr) Then
                If GModifyFlag = False Then
                    DgConsDet.Rows.Add(1)
                    i = DgConsDet.RowCount - 1
                    DgConsDet.Item("DgGSRNO", i).Value = LRid
                Else
                    i = DgConsDet.CurrentCell.RowIndex
                End If
                LCmd = New OleDbCommand("SELECT * FROM GGOODDET WHERE SRNO = " & DgConsDet.Item("DgGSRNO", i).Value, structY.Con)
                pDr = LCmd.ExecuteReader()
                pDr.Read()
            End If
            ' If the query found no record, the row is left as it is.
            If pDr.HasRows = True Then
                DgConsDet.Rows(i).Cells("DgGSRNO").Value = pDr.Item("SRNO")
                DgConsDet.Rows(i).Cells("DgGGOODS").Value = pDr.Item("Goods")
                DgConsDet.Rows(i).Cells("DgGNAME").Value = pDr.Item("GNAME")
                DgConsDet.Rows(i).Cells("DgUnit").Value = pDr.Item("UNITSTR")
                DgConsDet.Rows(i).Cells("DgQTY").Value = pDr.Item("QTY")
                DgConsDet.Rows(i).Cells("DgRATE").Value = pDr.Item("RATE")
                DgConsDet.Rows(i).Cells("DgTOTAMT").Value = pDr.Item("GTOT1")
            End If
        Catch
            MsgBox(Err.Description)
        End Try
        ' Cleanup runs only when this method opened its own command. A reader passed in by
        ' FillConsGrid stays open so that its loop can continue.
        If IsNothing(LCmd) = False Then
            Dim LCon As OleDbConnection = Nothing
            DisposeCmd(LCmd, pDr, LCon)
            DisableCtrlC()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds DgConsDet from the consumption records (FLAG = PROD_OUT) linked to the current main
    ''' record Tabid.
    ''' </summary>
    Public Sub FillConsGrid()
        Try
            Dim LCMD As OleDbCommand = Nothing
            Dim LDR As OleDbDataReader
            Dim i As Integer = 0
            LCMD = New OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & PROD_OUT & " AND SLINK = " & Tabid, structY.Con)
            LDR = LCMD.ExecuteReader
            DgConsDet.Rows.Clear()
            While LDR.Read
                ' The row is added first, and UpdtDgConsRow then fills row i from the reader's
                ' current record without adding another.
                DgConsDet.Rows.Add(1)
                UpdtDgConsRow(i, LDR)
                i += 1
            End While
            LDR.Close()
            LCMD.Dispose()
            DisableCtrlC()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        DgConsDet.Focus()
    End Sub
    ''' <summary>
    ''' When a formula is chosen for a new entry, the rate defaults to the formula lines' average
    ''' RATE rounded to 2 decimals. The produced item's unit and decimal settings then come from
    ''' GGOODS.
    ''' </summary>
    Private Sub TxtPFMGoodsNm_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPFMGoodsNm.Leave
        If TxtPFMGoodsNm.Text.Trim <> "" Then
            If GModifyFlag = False Then
                TxtPFMRate.Text = Math.Round(Val(GetValue(structY.Con, "SELECT AVG(RATE) FROM GFMDET WHERE FMLINK = " & TxtPFMGoodsNm.HelpValues(TxtPFMGoodsNm.HelpValues.Length - 1), True)), 2)
            End If
            ' The goods id is the second-to-last help value; the last one is the formula id.
            Dim LCmd As New OleDbCommand("SELECT * FROM GGOODS WHERE SRNO = " & TxtPFMGoodsNm.HelpValues(TxtPFMGoodsNm.HelpValues.Length - 2), structC.Con)
            Dim LRsRead As OleDbDataReader = LCmd.ExecuteReader()
            Try
            LRsRead.Read()
            If LRsRead.HasRows = True Then
                TxtPFMQty.DecimalsPlaces = LRsRead.Item("QTYDEC")
                LblPFMUnit.Text = LRsRead.Item("UTYPESTR").ToString
                TxtPFMRate.DecimalsPlaces = LRsRead.Item("RATEDEC")
                ' Recomputes the amount now that the decimal places are known.
                CalcTotProdGoodsAmt()
            End If
            Finally
            Dim LCon As OleDbConnection = Nothing
            DisposeCmd(LCmd, LRsRead, LCon)
            End Try

        End If
    End Sub
    ''' <summary>
    ''' Takes the unit and the quantity and rate decimal places from the chosen product's GGOODS
    ''' row, then recomputes the amount.
    ''' </summary>
    Private Sub TxtPGoodsNm_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPGoodsNm.Leave
        If TxtPGoodsNm.Text.Trim <> "" Then
            Dim LCmd As New OleDbCommand("SELECT * FROM GGOODS WHERE SRNO = " & TxtPGoodsNm.HelpValues(TxtPGoodsNm.HelpValues.Length - 1), structC.Con)
            Dim LRsRead As OleDbDataReader = LCmd.ExecuteReader()
            Try
            LRsRead.Read()
            If LRsRead.HasRows = True Then
                TxtPQTY.DecimalsPlaces = LRsRead.Item("QTYDEC")
                LblPUnit.Text = LRsRead.Item("UTYPESTR").ToString
                TxtPRate.DecimalsPlaces = LRsRead.Item("RATEDEC")
                CalcTotProdGoodsAmt()
            End If
            Finally
            Dim LCon As OleDbConnection = Nothing
            DisposeCmd(LCmd, LRsRead, LCon)
            End Try

        End If
    End Sub
    ''' <summary>
    ''' Does the same for the TxtGoodsNm entry fields, using the last help value as the goods id and
    ''' recomputing through CalcTotGoodsAmt.
    ''' </summary>
    Private Sub TxtGoodsNm_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtGoodsNm.Leave
        If TxtGoodsNm.Text.Trim <> "" Then
            Dim LCmd As New OleDbCommand("SELECT * FROM GGOODS WHERE SRNO = " & TxtGoodsNm.HelpValues(TxtGoodsNm.HelpValues.Length - 1), structC.Con)
            Dim LRsRead As OleDbDataReader = LCmd.ExecuteReader()
            Try
            LRsRead.Read()
            If LRsRead.HasRows = True Then
                TxtQTY.DecimalsPlaces = LRsRead.Item("QTYDEC")
                TxtRATE.DecimalsPlaces = LRsRead.Item("RATEDEC")
                LblUnit.Text = LRsRead.Item("UTYPESTR").ToString
                CalcTotGoodsAmt()
            End If
            Finally
            ' The Finally block releases the command and reader even when reading the row fails.
            Dim LCon As OleDbConnection = Nothing
            DisposeCmd(LCmd, LRsRead, LCon)
            End Try
        End If
    End Sub
End Class
End Namespace
