' Handles the data-entry buttons of a job-work challan form: saving, starting, editing and
' removing a GJOBWORK header row, and backing out of nested entry panels. OutwardFlag picks the
' mode. Outward entries take party and transport details from the form, while inward entries copy
' them from the outward row whose SRNO is held in OWTabID. Saving either inserts a bare row or
' reverses the old goods effect, then builds one UPDATE for the header, runs a few smaller UPDATEs
' and saves the goods detail. ShowRecord loads the current list row into the controls and refills
' the goods grid.
Imports mySWTOOL.melraRel
Imports myGTOOL.gSTOOL
Imports System.Data.OleDb
Imports System.Windows.Forms.DataGridView
Imports itextsharp.text
Imports System.Windows.Forms.ComboBox


Namespace ValriLio
Partial Public Class GJobwork
    Inherits System.Windows.Forms.Form
#Region "DATA ENTRY CONTROL"
    ''' <summary>
    ''' Does nothing unless CheckEntry passes. ModifyFlag, set by BtnNew_Click or BtnMod_Click,
    ''' decides whether a new row is created or the row in JWTabID is rewritten.
    ''' </summary>
    Private Sub Btnsave_Click(sender As Object, e As EventArgs) Handles Btnsave.Click
        Try
            Dim SqlStr As String
            If CheckEntry() = True Then
                If Not (ModifyFlag) Then
                    'PRIMARY KEY GENERATION
                    JWTabID = GetNextId(structY.Con, "GJOBWORK", -1)
                    ' The row is inserted with only its key and ENTFLAG so that the one UPDATE
                    ' below can fill the other columns for new and modified records alike. ENTFLAG
                    ' 0 marks outward and 1 inward, the same values that BtnNew_Click filters on
                    ' when it numbers documents.
                    DBQuery(structY.Con, "INSERT INTO GJOBWORK (SRNO,ENTFLAG) VALUES (" & JWTabID & "," & IIf(OutwardFlag = False, 1, 0) & ")", True, True, "")
                Else
                    'REVERSE EFFECT OF GOODS DETAIL
                    GoodsReverseEff(-1)
                End If
                ' Every text value is embedded with its single quotes doubled. Each piece of the
                ' SET list ends with a comma, because the REMARK, TQTY and AMOUNT columns appended
                ' after the branch close the list.
                SqlStr = "UPDATE GJOBWORK SET "
                If OutwardFlag = True Then
                    SqlStr += "[DATE] = '" & DtDATE.SetDateInSaveFormat() & "',[DOCNO] = '" & Replace(TxtBILL.Text.Trim, "'", "''") & "',[OWTABID] = 0,[OSAME]= 'N',[PARTY] = " & PartyID & ","
                    SqlStr += "[PARTYNM] = '" & Replace(TxtPartyNm.Text, "'", "''") & "',[PGSTNo] = '" & Replace(TxtPartyNm.HelpValues(2), "'", "''") & "',"
                    ' Area and city are read from PARTY through structC.Con, not structY.Con.
                    ' Appending "" turns a Nothing result into an empty string before CStr.
                    SqlStr += "[PARTYAREA] = '" & Replace(CStr(GetValue(structC.Con, "SELECT AREA FROM PARTY WHERE SRNO = " & PartyID, True) & ""), "'", "''") & "',"
                    SqlStr += "[PARTYCT] = '" & Replace(CStr(GetValue(structC.Con, "SELECT CITY FROM PARTY WHERE SRNO = " & PartyID, True) & ""), "'", "''") & "',"
                    SqlStr += "[PSTATE] = '" & Replace(cboPplace.Text, "'", "''") & "',[Transmod] = '" & Replace(TxtTransMod.Text.Trim, "'", "''") & "',[VehicleNo] = '" & Replace(TxtVehicleNo.Text, "'", "''") & "',[NPACK] = " & TxtNPack.Value & ","
                Else
                    ' OWTabID links this inward entry to its outward challan, and OSAME stores
                    ' ChkSame as Y or N.
                    SqlStr += "[DATE] = '" & DtIDATE.SetDateInSaveFormat() & "',[DOCNO] = '" & Replace(TxtIDOCNO.Text.Trim, "'", "''") & "',[OWTABID] = " & OWTabID & ",[OSAME]= '" & IIf(ChkSame.Checked = True, "Y", "N") & "',"
                    structY.Cmd = New OleDbCommand("SELECT * FROM GJOBWORK WHERE SRNO = " & OWTabID, structY.Con)
                    structY.Dr = structY.Cmd.ExecuteReader
                    structY.Dr.Read()
                    ' If the outward row is not found, the party and transport columns are left
                    ' out of the SET list and keep whatever the row already holds.
                    If structY.Dr.HasRows = True Then
                        SqlStr += "[PARTY] = " & structY.Dr("Party") & ",[PARTYNM] = '" & Replace(structY.Dr("PartyNM").ToString, "'", "''") & "',[PGSTNo] = '" & Replace(structY.Dr("PGSTNO").ToString, "'", "''") & "',"
                        SqlStr += "[PARTYAREA] = '" & Replace(structY.Dr("PartyAREA").ToString, "'", "''") & "',[PARTYCT] = '" & Replace(structY.Dr("PartyCT").ToString, "'", "''") & "',[PSTATE] = '" & Replace(structY.Dr("PSTATE").ToString, "'", "''") & "',"
                        SqlStr += "[Transmod] = '" & Replace(structY.Dr("Transmod").ToString, "'", "''") & "',[VehicleNo] = '" & Replace(structY.Dr("VehicleNo").ToString, "'", "''") & "',[NPACK] = " & structY.Dr("NPACK") & ","
                    End If
                    ' The reader is released before DBQuery runs the UPDATE on the same
                    ' connection.
                    DisposeCmd(structY.Cmd, structY.Dr, Nothing)
                End If
                ' TxtTotQty and TxtTOTGVAL hold the sums that CalcTotal writes from the goods
                ' grid.
                SqlStr += "[REMARK] = '" & Replace(TxtREMARK1.Text.Trim, "'", "''") & "',[TQTY] = " & TxtTotQty.Value & ",[AMOUNT] = " & TxtTOTGVAL.Value
                SqlStr += " WHERE [SRNO] = " & JWTabID
                DBQuery(structY.Con, SqlStr, True, True, "")
                DBQuery(structY.Con, "UPDATE GJOBWORK SET [BTYPE] = " & CboBTYPE.SelectedIndex & ",[BTYPESTR] = '" & Replace(CboBTYPE.Text, "'", "''") & "' WHERE [SRNO] = " & JWTabID, False, True, "")
                DBQuery(structY.Con, "UPDATE GJOBWORK SET [JTYPE] = '" & IIf(ChkSEZ.Checked = True, "Y", "N") & "',[JACTION] = " & CboAction.SelectedIndex & " WHERE [SRNO] = " & JWTabID, False, True, "")
                ' If CboFYr shows the current year, 0 is stored, and any other year is stored as
                ' its number. ShowRecord maps 0 back to CurrYear.
                DBQuery(structY.Con, "UPDATE GJOBWORK SET [IYEAR] = " & IIf(Val(CboFYr.Text) = CurrYear, 0, Val(CboFYr.Text)) & " WHERE [SRNO] = " & JWTabID, False, True, "")
                'SAVE GOODS DETAIL
                SaveGoodsDetail()
                UpdtDgRow(0, Nothing)
                DisableCtrl()
                BackToGrid()
            End If
        Catch ex As Exception
            ' Statements that already ran before a failure are not undone here, and the form stays
            ' on the entry panel.
            MsgBox(Err.Description, vbInformation + vbOKOnly, "Error")
        End Try
    End Sub
    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        Try
            ClearText(Me, Nothing)
            ' RowCount points one past the last list row, where the new record is expected to
            ' appear.
            rowid = DGrdLst.RowCount
            colid = DGrdLst.Columns(DDgDATE.Name).Index
            JWTabID = 0 : PartyID = 0
            LblPGstNo.Text = ""
            LblUnit.Text = ""
            TxtQTY.Text = 0
            CboAction.SelectedIndex = 0
            If OutwardFlag = True Then
                DtDATE.SetDateInShowFormat(DateTodayStr, False)
                'bill no
                TxtBILL.Text = Val(GetValue(structY.Con, "SELECT TRIM(DOCNO) FROM GJOBWORK WHERE ENTFLAG=0 ORDER BY VAL(DOCNO) DESC", True)) + 1
                If GSetupArr(GBILLPAD) > 0 Then TxtBILL.Text = Padl(TxtBILL.Text, GSetupArr(GBILLPAD), "0"c)
                DisableCtrlG()
            Else
                DtIDATE.SetDateInShowFormat(DateTodayStr, False)
                'bill no
                TxtIDOCNO.Text = Val(GetValue(structY.Con, "SELECT TRIM(DOCNO) FROM GJOBWORK WHERE ENTFLAG=1 ORDER BY VAL(DOCNO) DESC", True)) + 1
                If GSetupArr(GBILLPAD) > 0 Then TxtIDOCNO.Text = Padl(TxtIDOCNO.Text, GSetupArr(GBILLPAD), "0"c)
                ' An inward entry starts with no outward challan chosen, and both goods panels are
                ' disabled here.
                TxtOWDetail.SetHelpValue(0)
                PnlGoodsEnt.Enabled = False : PnlGoodGrid.Enabled = False
            End If

            LblTitle.ForeColor = Color.DarkGreen
            ' With ModifyFlag False, the next save inserts a new row instead of updating JWTabID.
            ModifyFlag = False
            GModifyFlag = False
            DgGoodsDet.Rows.Clear()
            PnlEntry.Visible = True
            PnlEntry.BringToFront()
            Pnlgrid.Enabled = False : BtnJWdet.Visible = False
            DtDATE.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, vbCritical + vbOKOnly, Err.Source)
        End Try
    End Sub
    Private Sub BtnMod_Click(sender As Object, e As EventArgs) Handles BtnMod.Click
        Try
            ' ModifyFlag True makes Btnsave_Click reverse the stored goods effect and then update
            ' the existing row. The current cell position is remembered for returning to the list.
            ModifyFlag = True
            LblTitle.ForeColor = Color.Maroon
            If Not IsNothing(DGrdLst.CurrentCell) Then
                rowid = DGrdLst.CurrentCell.RowIndex
                colid = DGrdLst.CurrentCell.ColumnIndex
            End If
            PnlEntry.Visible = True : PnlGoodsEnt.Enabled = False : PnlGoodGrid.Enabled = False
            PnlEntry.BringToFront()
            Pnlgrid.Enabled = False
            ShowRecord()
            DtDATE.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, vbCritical + vbOKOnly, Err.Source)
        End Try
    End Sub
    Private Sub BtnRem_Click(sender As Object, e As EventArgs) Handles BtnRem.Click
        Try
            ' Removal needs two confirmations, and each defaults to No.
            If MsgBox("Do you Really Wish to Remove this Record ?", vbCritical + vbYesNo + vbDefaultButton2, "Delete Confirmation") = vbYes Then
                If MsgBox("A R E   Y O U   S U R E ? ", vbCritical + vbYesNo + vbDefaultButton2, "Delete Confirmation") = vbYes Then
                    ' Any failure below, for example with no current row, shows its message and
                    ' ends with the list focused.
                    JWTabID = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
                    Dim Flag As Boolean = True
                    If OutwardFlag = True Then
                        ' An outward challan cannot be removed while any inward row points at it
                        ' through OWTABID. A positive SRNO from GetValue sets Flag to False.
                        Flag = IIf(GetValue(structY.Con, "SELECT SRNO FROM GJOBWORK WHERE OWTABID = " & JWTabID, True) > 0, False, True)
                    End If
                    If Flag = False Then
                        MsgBox("You can not Remove this record !" & vbNewLine & vbNewLine & "JOBWORK INWARD DETAIL ALREADY EXIST !", vbInformation + vbOKOnly)
                        'Bill This Transaction is used in anouther Transaction.
                        DGrdLst.Focus()
                    Else
                        'REVERSE EFFECT OF GOODS DETAIL
                        GoodsReverseEff(-1)
                        ' The goods effect is reversed before the header and detail rows are
                        ' deleted.
                        DBQuery(structY.Con, "DELETE FROM GJOBWORK WHERE SRNO = " & JWTabID, True, True, "")
                        'REMOVE DETAILS FROM DETAIL FILE
                        Try
                            ' A failure while deleting the GJWDET rows is ignored, so the list row
                            ' is still removed.
                            DBQuery(structY.Con, "DELETE FROM GJWDET WHERE JSRNO = " & JWTabID, False, True, "")
                        Catch xp As Exception
                        End Try
                        'REMOVE GIRD
                        rowid = DGrdLst.CurrentRow.Index
                        Me.DGrdLst.Rows.RemoveAt(rowid)
                        DisableCtrl()
                    End If
                End If
            End If
        Catch xp As Exception
            MsgBox(Err.Description, vbCritical + vbOKOnly, Err.Source)
        End Try
        DGrdLst.Focus()
    End Sub
    Private Sub ShowRecord()
        Dim I As Integer = 0
        Try
            ' The record shown is the current list row, read by its SRNO. The fields filled depend
            ' on the mode, and remark, totals, type and action are filled in both modes.
            JWTabID = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
            structY.Cmd = New OleDbCommand("SELECT * FROM GJOBWORK WHERE SRNO = " & JWTabID, structY.Con)
            structY.Dr = structY.Cmd.ExecuteReader
            structY.Dr.Read()
            If structY.Dr.HasRows = True Then
                JWTabID = structY.Dr("SRNO")
                PartyID = structY.Dr("PARTY")
                If OutwardFlag = True Then
                    DtDATE.Text = SetDateInShowFormat(structY.Dr("DATE"))
                    TxtBILL.Text = structY.Dr("DOCNO")
                    TxtTransMod.Text = structY.Dr("Transmod")
                    TxtVehicleNo.Text = structY.Dr("VehicleNo")
                    TxtNPack.Text = structY.Dr("NPACK")
                    TxtPartyNm.SetHelpValue(structY.Dr("PARTY"))
                    If TxtPartyNm.Text.Trim <> "" Then
                        LblPGstNo.Text = TxtPartyNm.HelpValues(2)
                    Else
                        LblPGstNo.Text = ""
                    End If
                    cboPplace.Text = structY.Dr("PSTATE").ToString
                Else
                    Try
                        'START YEAR..............................
                        If structY.Dr("IYEAR") = 0 Then
                            Me.CboFYr.Text = CurrYear
                        Else
                            Me.CboFYr.Text = structY.Dr("IYEAR")
                        End If
                    Catch ex As Exception

                    End Try
                    DtIDATE.Text = SetDateInShowFormat(structY.Dr("DATE"))
                    TxtIDOCNO.Text = structY.Dr("DOCNO")
                    TxtOWDetail.SetHelpValue(structY.Dr("OWTABID"))
                    ChkSame.Checked = IIf(structY.Dr("OSAME").ToString = "Y", True, False)
                End If
                TxtREMARK1.Text = structY.Dr("REMARK")
                TxtTotQty.Text = structY.Dr("TQTY")
                TxtTOTGVAL.Text = structY.Dr("AMOUNT")
                ' BTYPE, JTYPE and JACTION are read inside their own Try blocks. An invalid index
                ' or value leaves those controls as they were and does not stop the load.
                Try
                    CboBTYPE.SelectedIndex = structY.Dr("BTYPE")
                Catch ex As Exception
                End Try
                Try
                    ChkSEZ.Checked = IIf(structY.Dr("JTYPE").ToString.Trim = "Y", True, False)
                    CboAction.SelectedIndex = structY.Dr("JACTION")
                Catch ex As Exception
                End Try

                BtnJWdet.Visible = JINWorkDetFlag
            End If
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        Catch ex As Exception
            ' On error the reader is closed so later commands on structY.Con are not blocked by
            ' it.
            If structY.Dr IsNot Nothing AndAlso Not structY.Dr.IsClosed Then structY.Dr.Close()
            MsgBox(Err.Description, vbCritical + vbOKOnly, Err.Source)
        End Try
        'GOODS GRID
        FillGoodsGrid("", True, Nothing)
        ShowGoodsDetail()
    End Sub
    Private Sub DGrdLst_KeyDown(sender As Object, e As KeyEventArgs) Handles DGrdLst.KeyDown
        If DGrdLst.Rows.Count <= 0 Then Exit Sub
        ' Enter opens the record for editing only while BtnMod is enabled.
        If e.KeyCode = Keys.Enter Then
            If BtnMod.Enabled = True Then
                e.Handled = True
                BtnMod_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.Tab Then
            'MARK/UNMARK
            DGrdLst.CurrentRow.Cells(DgMARK.Name).Value = Not (DGrdLst.CurrentRow.Cells(DgMARK.Name).Value)
            e.Handled = True
        End If
    End Sub
    Private Sub CboMonth_KeyDown(sender As Object, e As KeyEventArgs) Handles CboMonth.KeyDown, cboPplace.KeyDown, ChkSame.KeyDown, CboGdType.KeyDown, CboBTYPE.KeyDown, ChkSEZ.KeyDown, CboAction.KeyDown
        ' Shared key handler for several combo boxes and check boxes, which all pass the key to
        ' ContKyDwn.
        ContKyDwn(sender, e.KeyCode)
    End Sub
    Private Sub CalcTotal()
        Try
            Dim GValue As Double = 0 : Dim TQty As Double = 0
            ' Sums the quantity and total-amount columns of the goods grid. For example, rows with
            ' quantities 2 and 3 and amounts 100 and 50 give 5 and 150. A cell that cannot be
            ' added raises an error, which is swallowed, and the totals are then left unchanged.
            For I As Integer = 0 To DgGoodsDet.RowCount - 1
                TQty += DgGoodsDet.Item(DgQTY.Name, I).Value
                GValue += DgGoodsDet.Item(DgTOTAMT.Name, I).Value
            Next
            TxtTotQty.Text = TQty : TxtTOTGVAL.Text = GValue
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click, BtnExit.Click
        Dim savflg As Boolean = True
        ' Each press backs out one level. It first leaves the goods help panel, then goes from
        ' goods entry to the goods grid, then leaves the job-work detail panel or re-enables the
        ' inward header. Only after that does it ask whether to save.
        If PnlGoodsH.Visible = True Then
            BtnGoodsBack_Click(sender, e) : Exit Sub
        End If
        If PnlEntry.Visible Then
            If PnlGoodsEnt.Enabled = True Then
                PnlGoodsEnt.Enabled = False
                PnlGoodGrid.Enabled = True
                DgGoodsDet.Focus()
            ElseIf PnlJWDet.Visible = True Then
                BtnJWExit_Click(sender, e)
            ElseIf PnlIWDet.Visible = True And PnlIWDet.Enabled = False Then
                PnlIWDet.Enabled = True
                PnlGoodsEnt.Enabled = False
                PnlGoodGrid.Enabled = False
                DtIDATE.Focus()
            Else
                ' Yes runs the full save, which returns to the list only if CheckEntry passes. No
                ' discards the edits and returns to the list.
                savflg = IIf(MsgBox("DO YOU WISH TO SAVE THIS RECORD ?", vbYesNo) = vbYes, True, False)
                If savflg = True Then
                    'UPDATE RECORD
                    Btnsave_Click(sender, e)
                Else
                    BackToGrid()
                End If
            End If
            Exit Sub
        End If
        ' The form closes only when the entry panel is not showing.
        Me.Close()
    End Sub
#End Region
End Class
End Namespace
