' Event handlers for a jobwork entry form. Choosing a party or goods item fills the GST number,
' place of supply, unit and rate details, and sets the bill type. Inward goods can be copied from
' an outward jobwork entry of any financial year, reading older years through their own database
' connection. A work-detail panel manages GJWDET rows linked to the saved job through JWTabID, and
' the JWAddFlag, wTabID and JWrowid fields carry state from the New and Modify buttons to
' BtnJWAdd_Click and DisableCtrlJW. Two challan reports are printed, told apart by PFormatNo.
Imports System.Data.OleDb
Imports mySWTOOL
Imports myGTOOL
Namespace ValriLio
Partial Public Class GJobwork
    Inherits System.Windows.Forms.Form

    Private Sub BtnChallan_Click(sender As Object, e As EventArgs) Handles BtnChallan.Click

        ' The shared format number is 0 for the plain challan, while the group challan handler
        ' sets it to 1 before viewing the same report.
        PFormatNo = 0
        plbs.ViewReport(PRN_JOBCHALLAN, Me, True, False, False)

    End Sub

    Private Sub BtnAddParty_Click(sender As Object, e As EventArgs) Handles BtnAddParty.Click

        ' Opens the party form to add a new party of customer type.
        Party.CloseMe = False
        Party.InvFlag = True
        Party.PartyTypeID = T_CUSTOMER
        Party.Show()

    End Sub

    Private Sub CboMonth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboMonth.SelectedIndexChanged

        FillGrid()

    End Sub

    Private Sub CboFYr_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboFYr.SelectedIndexChanged

        ' The outward-detail lookup is pointed at that year's folder under the company path (a
        ' year text of 12 gives GCOMPPATH\12), and the earlier choice is cleared because it
        ' belonged to the old year.
        TxtOWDetail.DbSourcePath = GCOMPPATH & "\" & Val(CboFYr.Text)
        TxtOWDetail.Text = ""

    End Sub

    Private Sub TxtPartyNm_Leave(sender As Object, e As EventArgs) Handles TxtPartyNm.Leave

        ' Runs only for new entries. Help value 2 is the party's GST number and the last help
        ' value is its SRNO, which is used to read the state and transport detail from PARTY.
        ' Transport is filled only when the box is still blank.
        If ModifyFlag = False And TxtPartyNm.Text.Trim <> "" Then
            LblPGstNo.Text = CStr(TxtPartyNm.HelpValues(2))
            cboPplace.Text = CStr(GetValue(structC.Con, "SELECT state FROM PARTY WHERE SRNO = " & TxtPartyNm.HelpValues(TxtPartyNm.HelpValues.Length - 1), True))
            If TxtTransMod.Text.Trim = "" Then TxtTransMod.Text = GetValue(structC.Con, "SELECT TRANSDET FROM PARTY WHERE SRNO = " & TxtPartyNm.HelpValues(TxtPartyNm.HelpValues.Length - 1), False)
            ' Bill type 1 is chosen when the place of supply differs from the company state or the
            ' party is SEZ. A same-state, non-SEZ party gets 0.
            If cboPplace.Text <> CompArr(CSTATE) Or ChkSEZ.Checked = True Then
                CboBTYPE.SelectedIndex = 1
            Else
                CboBTYPE.SelectedIndex = 0
            End If
        End If

    End Sub

    Private Sub TxtGoodsNm_Leave(sender As Object, e As EventArgs) Handles TxtGoodsNm.Leave
        If TxtGoodsNm.Text.Trim <> "" Then
            Dim cmd As New OleDbCommand("SELECT * FROM GGOODS WHERE SRNO = " & GoodsID, structC.Con)
            Dim RDr As OleDbDataReader
            RDr = cmd.ExecuteReader
            Try
            ' Read is called before HasRows is checked, so if the goods SRNO is not found, none of
            ' the fields below change.
            RDr.Read()
            If RDr.HasRows Then
                TxtQTY.DecimalsPlaces = RDr.Item("QTYDEC")
                TxtRATE.DecimalsPlaces = RDr.Item("RATEDEC")
                LblUnit.Text = RDr.Item("UTYPESTR").ToString.Trim
                ' The GST rate is looked up for this goods item as of the entry date, so changing
                ' the date afterwards does not refresh it.
                LblGSTRate.Text = GetGSTRate(CInt(RDr.Item("SRNO")), DtDATE.SetDateInSaveFormat)
                CalcTotGoodsAmt()
                Try
                    ' For outward entries a new record offers only batches with a positive
                    ' balance. When modifying, the batch already chosen (its SRNO is the last help
                    ' value) stays selectable even at zero balance. Errors here, such as missing
                    ' help values, are ignored.
                    If OutwardFlag = True Then
                        If GModifyFlag = False Then
                            TxtMedBatch.Text = ""
                            TxtMedBatch.DbCondition = " BQTY > 0 AND GOODS = " & GoodsID
                        Else
                            TxtMedBatch.DbCondition = " (BQTY > 0 OR SRNO=" & TxtMedBatch.HelpValues(TxtMedBatch.HelpValues.Length - 1) & ") AND GOODS = " & GoodsID
                        End If
                    End If
                Catch

                End Try
            End If
            Finally
                ' Disposes the command and reader even if reading the goods row failed.
                DisposeCmd(cmd, RDr, Nothing)
            End Try
        End If
    End Sub

    Private Sub RdAAllParty_CheckedChanged(sender As Object, e As EventArgs) Handles RdAAllParty.CheckedChanged, RdASelParty.CheckedChanged

        ' Both statements after Then belong to the If, so nothing happens while cmdstr is blank.
        ' Otherwise the party filter is enabled only for the selected-party option, and the grid
        ' is reloaded.
        If cmdstr.Trim <> "" Then TxtAParty.Enabled = RdASelParty.Checked : FillGrid()

    End Sub

    Private Sub TxtAParty_TextChanged(sender As Object, e As EventArgs) Handles TxtAParty.TextChanged

        FillGrid()

    End Sub

    Private Sub BtnFillGoods_Click(sender As Object, e As EventArgs) Handles BtnFillGoods.Click
        Try
            If CheckEntry() = True Then
                ' The inward panel is locked before filling, and the Catch below unlocks it again
                ' if the fill fails.
                PnlIWDet.Enabled = False
                If ChkSame.Checked Then
                    Dim StrCon As OleDbConnection = Nothing
                    Try
                        ' A separate connection is opened only for a positive year other than
                        ' CurrYear. Otherwise StrCon stays Nothing when it is passed to
                        ' FillGoodsGrid.
                        If Val(CboFYr.Text) <> CurrYear And Val(CboFYr.Text) > 0 Then
                            StrCon = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GCOMPPATH & "\" & Val(CboFYr.Text) & "\ACCYEAR.MDB;Jet OLEDB:Database Password=" & MstrPswd & ";")
                            StrCon.Open()
                        End If
                    Catch
                        Throw
                    End Try
                    Try
                        ' Copies the goods rows of the chosen outward entry, which are those
                        ' flagged JOB_OUT whose SLINK equals that entry's SRNO (the last help
                        ' value).
                        FillGoodsGrid("SELECT * FROM GGOODDET WHERE FLAG = " & JOB_OUT & " AND SLINK = " & TxtOWDetail.HelpValues(TxtOWDetail.HelpValues.Length - 1), True, StrCon)
                    Finally
                        ' Uses the same test as the open, so a connection left as Nothing is never
                        ' closed.
                        If Val(CboFYr.Text) <> CurrYear And Val(CboFYr.Text) > 0 Then StrCon.Close()
                    End Try
                Else
                    DisableCtrlG()
                End If
            End If
        Catch
            MsgBox(Err.Description)
            PnlIWDet.Enabled = True
        End Try
    End Sub

    Private Sub btnAddGoods_Click(sender As Object, e As EventArgs) Handles btnAddGoods.Click

        GGoods.CloseMe = False
        GGoods.InvFlag = True
        GGoods.SourceFlag = 1
        GGoods.Show()

    End Sub

    Private Sub ChkSEZ_CheckedChanged(sender As Object, e As EventArgs) Handles ChkSEZ.CheckedChanged

        If ModifyFlag = False Then
            ' Applies the same bill-type rule as leaving the party name, again only for new
            ' entries.
            If cboPplace.Text <> CompArr(CSTATE) Or ChkSEZ.Checked = True Then
                CboBTYPE.SelectedIndex = 1
            Else
                CboBTYPE.SelectedIndex = 0
            End If
        End If

    End Sub

    Private Sub TxtMedBatch_Leave(sender As Object, e As EventArgs) Handles TxtMedBatch.Leave
        Try
            If TxtMedBatch.Text.Trim <> "" Then
                If GModifyFlag = False Then
                    ' Help values 0 and 2 of the chosen batch are copied only for new entries, so
                    ' a modified record keeps its stored values.
                    TxtCh2.Text = TxtMedBatch.HelpValues(0)
                    TxtCh3.Text = TxtMedBatch.HelpValues(2)
                End If
            End If
        Catch

        End Try
    End Sub

    Private Sub FillWorkGrid()
        Try
            ' Loads the work rows of the current job by JSRNO. Each row's SRNO is later read
            ' through the DgJWSRNO column for modify and delete.
            FillGridData(structY.Con, "SELECT DESCR,PARTYNM,JDATE,QTY,RATE,TOTAL,RECON,STATUS,REMARK,PARTY,JSRNO,SRNO FROM GJWDET WHERE JSRNO=" & JWTabID, DgJwDet)
            DisableCtrlJW()
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub BtnJWdet_Click(sender As Object, e As EventArgs) Handles BtnJWdet.Click

        ' A positive JWTabID means the job has been saved; work rows cannot be written without
        ' that parent id.
        If JWTabID > 0 Then
            PnlEntry.Enabled = False
            PnlJWDet.Visible = True
            PnlJWDet.BringToFront()
            FillWorkGrid()
        Else
            MsgBox("Please Save jobwork work detail !")
            Btnsave.Focus()
        End If

    End Sub

    Private Sub BtnJWNew_Click(sender As Object, e As EventArgs) Handles BtnJWNew.Click

        Try
            JWAddFlag = True
            ' wTabID stays 0 until BtnJWAdd_Click assigns a new id. JWrowid is set to the current
            ' row count, so with 3 rows it becomes 3, and DisableCtrlJW selects index 3 once the
            ' reload shows four rows.
            wTabID = 0
            TxtJWDesc.Text = ""
            TxtJWParty.Text = ""
            DtJwDate.SetDateInShowFormat(DateTodayStr, False)
            TxtJWQty.Text = ""
            TxtJWRate.Text = ""
            TxtJWTotal.Text = ""
            DtJwDateRcvd.Text = ""
            TxtJWRemark.Text = ""
            CboJWStatus.SelectedIndex = 0
            JWrowid = DgJwDet.RowCount
            PnlJwGrid.Enabled = False
            PnlJwEnt.Enabled = True
            TxtJWDesc.Focus()
        Catch
            MsgBox(Err.Description)
        End Try

    End Sub

    Private Sub BtnJWMod_Click(sender As Object, e As EventArgs) Handles BtnJWMod.Click

        Try
            If IsNothing(DgJwDet.CurrentCell) = False Then
                ' If no row is current, CurrentRow below throws and the Catch shows the message.
                JWrowid = DgJwDet.CurrentCell.RowIndex
            End If
            JWAddFlag = False
            wTabID = DgJwDet.CurrentRow.Cells(DgJWSRNO.Name).Value
            PnlJwGrid.Enabled = False
            PnlJwEnt.Enabled = True
            TxtJWDesc.Focus()
        Catch
            MsgBox(Err.Description)
        End Try

    End Sub

    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click

        PrintColSet.EnblFrm = Me
        PrintColSet.DGrdCom = DGrdLst
        PrintColSet.Show()

    End Sub

    Private Sub BtnJWRem_Click(sender As Object, e As EventArgs) Handles BtnJWRem.Click
        Try
            If MsgBox("Do you Wish to Remove this Work detail Record ?", MsgBoxStyle.YesNo, "Delete record") = MsgBoxResult.Yes Then
                wTabID = DgJwDet.CurrentRow.Cells(DgJWSRNO.Name).Value
                ' The record is deleted from the database first, then its row is removed from the
                ' grid directly instead of reloading the grid.
                DBQuery(structY.Con, "DELETE FROM GJWDET WHERE SRNO = " & wTabID, False, True, "")
                JWrowid = DgJwDet.CurrentRow.Index
                DgJwDet.Rows.RemoveAt(JWrowid)
                DisableCtrlJW()
            End If
        Catch
            MsgBox(Err.Description)
        End Try

    End Sub

    Private Sub DisableCtrlJW()
        Try
            If DgJwDet.Rows.Count <= 0 Then
                ' An empty grid leaves nothing to modify or remove, so entry of a new row is
                ' started at once.
                BtnJWMod.Enabled = False : BtnJWRem.Enabled = False : BtnJWNew.PerformClick()
            Else
                BtnJWMod.Enabled = True : BtnJWRem.Enabled = True : DgJwDet.Focus()
                ' This guard skips the selection when JWrowid points past the last row, for
                ' example after the last row was removed.
                If JWrowid < DgJwDet.RowCount Then DgJwDet(0, JWrowid).Selected = True
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub BtnJWAdd_Click(sender As Object, e As EventArgs) Handles BtnJWAdd.Click

        Try
            If TxtJWDesc.Text.Trim = "" Then
                MsgBox("Please enter work description !")
                TxtJWDesc.Focus()
                Exit Sub
            End If
            ' A zero quantity is rejected, but a zero rate is accepted.
            If TxtJWQty.Value = 0 Then
                MsgBox("Please enter Quantity !")
                TxtJWQty.Focus()
                Exit Sub
            End If
            If JWAddFlag = True Then
                ' When adding, a bare row holding only the new id and the parent job id is
                ' inserted. The single UPDATE below then fills every column, so add and modify
                ' share one write path.
                wTabID = GetNextId(structY.Con, "GJWDET", -1)
                DBQuery(structY.Con, "INSERT INTO GJWDET (SRNO,JSRNO) VALUES (" & wTabID & "," & JWTabID & ")", False, True, " SRNO=" & wTabID)
            End If
            ' Quotes in text are doubled for SQL, blank dates are stored as empty strings, and N1
            ' to T2 are reset on each save. The party id is the last help value of the party box.
            DBQuery(structY.Con, "UPDATE GJWDET SET DESCR='" & TxtJWDesc.Text.Trim.Replace("'", "''") & "',PARTY=" & TxtJWParty.HelpValues(TxtJWParty.HelpValues.Length - 1) & ",PARTYNM='" & TxtJWParty.Text.Trim.Replace("'", "''") & "',JDATE='" & IIf(DtJwDate.IsBlankDate("", False) = True, "", DtJwDate.Text) & "',QTY=" & TxtJWQty.Value & ",RATE=" & TxtJWRate.Value & ",TOTAL=" & TxtJWTotal.Value & ",RECON='" & IIf(DtJwDateRcvd.IsBlankDate("", False) = True, "", DtJwDateRcvd.Text) & "',STATUS='" & CboJWStatus.Text.Trim.Replace("'", "''") & "',REMARK='" & TxtJWRemark.Text.Trim.Replace("'", "''") & "',N1=0,N2=0,D1='',D2='',T1='',T2='' WHERE SRNO=" & wTabID, False, True, "")
            FillWorkGrid()
            ' After saving, the grid is reloaded and the form returns to grid mode.
            BtnJWBack_Click(sender, e)
        Catch
            MsgBox(Err.Description)
        End Try

    End Sub

    Private Sub btnGroupChallan_Click(sender As Object, e As EventArgs) Handles btnGroupChallan.Click

        PFormatNo = 1

        Try
            ' Selects the goods rows of the highlighted challan that have no group yet (null or
            ' 0).
            Dim Cmd As New OleDbCommand("SELECT * FROM GGOODDET WHERE SLINK=" & DGrdLst.CurrentRow.Cells("DgSRNO").Value & " AND (ISNULL(GGROUP) OR GGROUP=0)", structY.Con)
            Dim myReader As OleDbDataReader = Cmd.ExecuteReader
            Dim GGR As Integer
            Try
            Do While (myReader.Read() = True)

                ' Each such row takes its goods item's GGROUP from GGOODS. A goods item without a
                ' positive group leaves the row ungrouped.
                GGR = GetValue(structC.Con, "select GGROUP FROM GGOODS WHERE srno=" & myReader.Item("goods"), True)
                If GGR > 0 Then
                    DBQuery(structY.Con, "UPDATE GGOODDET SET GGROUP=" & GGR & " WHERE SRNO = " & myReader.Item("SRNO"), True, True, "")
                End If

            Loop
            Finally
                DisposeCmd(Cmd, myReader, Nothing)
            End Try
        Catch
            MsgBox(Err.Description)
        End Try

        ' The report runs even if the grouping pass failed; its error is shown first.
        plbs.ViewReport(PRN_JOBCHALLAN, Me, False, False, False)

    End Sub

    Private Sub BtnJWF1_Click(sender As Object, e As EventArgs) Handles BtnJWF1.Click
        Try
            ' Attaches the work-list help to the description box, then moves focus on to the
            ' party.
            SetHlp(TxtJWDesc, SmartText.JOBWORKLIST, "WORK LIST", "Work description", Me, Nothing)
            TxtJWParty.Focus()
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub BtnJWBack_Click(sender As Object, e As EventArgs) Handles BtnJWBack.Click

        PnlJwGrid.Enabled = True
        PnlJwEnt.Enabled = False
        DgJwDet.Focus()

    End Sub

    Private Sub BtnJWExit_Click(sender As Object, e As EventArgs) Handles BtnJWExit.Click

        ' The first Exit press leaves row entry and returns to the grid. A second press closes the
        ' work panel and unlocks the main entry.
        If PnlJwEnt.Enabled = True Then
            BtnJWBack_Click(sender, e)
        Else
            PnlJWDet.Visible = False
            PnlEntry.Enabled = True
            Btnsave.Focus()
        End If

    End Sub

    Private Sub TxtJWQty_Leave(sender As Object, e As EventArgs) Handles TxtJWRate.Leave, TxtJWQty.Leave
        Try
            ' Runs when either quantity or rate is left. The total is rounded to 2 places, so 2.5
            ' × 4.333 = 10.8325 gives 10.83.
            TxtJWTotal.Text = Math.Round(TxtJWQty.Value * TxtJWRate.Value, 2)
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub CboJWStatus_KeyDown(sender As Object, e As KeyEventArgs) Handles CboJWStatus.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    Private Sub DgJwDet_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DgJwDet.CellEnter
        Try
            ' Copies the current row into the entry fields, so Modify starts from the stored
            ' values. A party id of 0 clears the party box instead of looking it up, and any error
            ' is ignored.
            If IsNothing(DgJwDet.CurrentRow) = False Then
                TxtJWDesc.Text = DgJwDet.CurrentRow.Cells(DgJWDesc.Name).Value
                If DgJwDet.CurrentRow.Cells(DgJWParty.Name).Value > 0 Then
                    TxtJWParty.SetHelpValue(DgJwDet.CurrentRow.Cells(DgJWParty.Name).Value)
                Else
                    TxtJWParty.Text = ""
                End If
                DtJwDate.Text = DgJwDet.CurrentRow.Cells(DgJWDate.Name).Value
                TxtJWQty.Text = DgJwDet.CurrentRow.Cells(DgJWQty.Name).Value
                TxtJWRate.Text = DgJwDet.CurrentRow.Cells(DgJWRt.Name).Value
                TxtJWTotal.Text = DgJwDet.CurrentRow.Cells(DgJWTotAmt.Name).Value
                DtJwDateRcvd.Text = DgJwDet.CurrentRow.Cells(DgJWRecOn.Name).Value
                CboJWStatus.Text = DgJwDet.CurrentRow.Cells(DgJWstatus.Name).Value
                TxtJWRemark.Text = DgJwDet.CurrentRow.Cells(DgJWRemark.Name).Value
            End If
        Catch

        End Try
    End Sub

    Private Sub ChkAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkAll.CheckedChanged

        For x As Integer = 0 To DGrdLst.RowCount - 1
            ' Sets the mark cell of every list row to match the check-all box.
            DGrdLst.Item(DgMARK.Name, x).Value = chkAll.Checked
        Next

    End Sub

    Private Sub BtnEditParty_Click(sender As Object, e As EventArgs) Handles btnEditParty.Click

        If TxtPartyNm.Text.Trim <> "" Then
            Party.CloseMe = False
            Party.InvFlag = True
            ' The last help value is the party id, and the one before it is the party type.
            Party.PartyID = TxtPartyNm.HelpValues(TxtPartyNm.HelpValues.Length - 1)
            Party.PartyTypeID = TxtPartyNm.HelpValues(TxtPartyNm.HelpValues.Length - 2)
            Party.Show()
        Else
            MsgBox("Please select party from help for Editing !", MsgBoxStyle.Information)
        End If

    End Sub

    Private Sub btnEditGoods_Click(sender As Object, e As EventArgs) Handles btnEditGoods.Click

        If TxtGoodsNm.Text.Trim <> "" Then
            GGoods.CloseMe = False
            GGoods.InvFlag = True
            GGoods.SourceFlag = 1
            ' Opens the goods form on the current GoodsID for editing. Nothing happens when the
            ' goods name is blank.
            GGoods.GoodsId = GoodsID
            GGoods.Show()
        End If

    End Sub

End Class
End Namespace
