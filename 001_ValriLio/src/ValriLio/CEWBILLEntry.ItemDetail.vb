' Handles a consolidated e-way bill: one master row in MasterTable and the individual bills in
' DataTable that point to it through CEWBILLID. SaveRecord must run first so that TabId names an
' existing master row. Bills are then linked by typing a bill number and saving, and unlinked by
' removing them from dgItem, and btnDBack_Click reloads that grid from the database after each
' link. The online button passes the master's bill list to the EWBOnline dialog and writes the
' returned number and date back to the master. The JSON button marks master rows through CHK
' before building a file for the JSONCreate form. HelpBtn fills a help grid with bills that have a
' number but are not yet linked.
Imports System.IO
Imports System.Data.OleDb
Imports Newtonsoft.Json
Namespace ValriLio
Partial Public Class CEWBILLEntry
    Inherits System.Windows.Forms.Form

    Public CallFrmFlag As Integer
    Private cmdDstr As String
    ''' <summary>
    ''' False until SaveRecord has inserted the master row for TabId. After that, saves only run
    ''' UPDATEs.
    ''' </summary>
    Private ModifyFlg As Boolean
    Private CModifyFlg As Boolean
    ''' <summary>
    ''' Table names are joined straight into the SQL text. Each DataTable row is tied to a master
    ''' TABID through its CEWBILLID column.
    ''' </summary>
    Private MasterTable As String
    Private DataTable As String
    ''' <summary>
    ''' Master grid row count taken at the first insert, which is the index a new row appended at
    ''' the end would get.
    ''' </summary>
    Private Dg0RowIndex As Integer
    ''' <summary>
    ''' dgItem row count taken just before a bill is linked. If the link adds a row, the reloaded
    ''' grid has that row at this index.
    ''' </summary>
    Private Dg1RowIndex As Integer
    Private Dg1ColIndex As Integer
    ''' <summary>
    ''' TABID of the current master row. It is used in every master WHERE clause and as the
    ''' CEWBILLID value written to linked bills.
    ''' </summary>
    Private TabId As Integer
    ''' <summary>
    ''' TABID of the individual bill row in DataTable that is being linked or unlinked.
    ''' </summary>
    Private CTabId As Integer
    Public HelpSourceFlag As Integer
    Dim HelpGridCol As Boolean
    ''' <summary>
    ''' Help query kept as a select part and a separate filter part. They are joined only when the
    ''' help grid is filled.
    ''' </summary>
    Dim cmdHelpStr As String
    Dim RetHelpQueryStr As String

    ''' <summary>
    ''' On a first save this inserts the master row, then fills it with separate UPDATEs. Errors
    ''' inside each inner block are shown, and a failed column group does not stop the bill list
    ''' from being saved.
    ''' </summary>
    Public Function SaveRecord() As Integer
        Dim strQ As String = ""
        Try
            ' The first save inserts only TABID and ASSID, so the UPDATE blocks below always have
            ' a row to target.
            If ModifyFlg = False Then
                TabId = GetNextId(structY.Con, MasterTable, -1)
                DBQuery(structY.Con, "INSERT INTO " + MasterTable + " (TABID,ASSID) " + "VALUES(" + CStr(TabId) + "," + CStr(CompanyID) + ")", True, True, "")
                Dg0RowIndex = Me.dgMGrid.RowCount()
                ModifyFlg = True
            End If
            ' All three column groups share one Try. A failure in an earlier UPDATE skips the
            ' later ones here, but the bill list block below still runs.
            Try
                strQ = "UPDATE " + MasterTable + " SET "
                strQ = strQ + "STATE='" + Replace(Me.cmbPState.Text.Trim, "'", "''") + "',"
                strQ = strQ + "PLACE='" + Replace(Me.txtPPlace.Text.Trim, "'", "''") + "'"
                strQ += " WHERE Tabid=" + CStr(TabId)
                DBQuery(structY.Con, strQ, True, True, "")
                strQ = "UPDATE " + MasterTable + " SET "
                ' If Val of the date text is 0 (blank, or a leading number of zero), both the
                ' numeric date and the text copy are stored empty (0 and ''). Otherwise the
                ' save-format value is stored with the raw text.
                strQ += "TRANSDOCNO='" + Replace(Me.txtTransDocNo.Text, "'", "''") + "',TRANSDOCDATE=" & IIf(Val(Me.dtTransDocDate.Text) = 0, 0, SetDateInSaveFormat(Me.dtTransDocDate.Text)) & ","
                strQ += "TRANSDOCDATESTR = '" & IIf(Val(Me.dtTransDocDate.Text) = 0, "", Me.dtTransDocDate.Text) & "',"
                ' Stores the combo index as-is, so no selection stores -1.
                strQ = strQ + "TRANSTYPEID=" + CStr(Me.cmbTransType.SelectedIndex) + ","
                strQ = strQ + "VEHICLENO='" + Replace(Me.txtVehicleNo.Text, "'", "''") + "'"
                strQ += " WHERE Tabid=" + CStr(TabId)
                DBQuery(structY.Con, strQ, True, True, "")
                strQ = "UPDATE " + MasterTable + " SET "
                strQ += "EBILLDATE=" & IIf(Val(Me.dtEBillDate.Text) = 0, 0, SetDateInSaveFormat(Me.dtEBillDate.Text)) & ","
                strQ += "EBILLDATESTR = '" & IIf(Val(Me.dtEBillDate.Text) = 0, "", Me.dtEBillDate.Text) & "',"
                ' CMONTH comes from the system clock at each save, not from the bill date.
                strQ += "EBILLNO='" + Replace(Me.txtEBillNo.Text.Trim, "'", "''") + "',CMONTH=" + CStr(DateTime.Now.Month)
                strQ += " WHERE Tabid=" + CStr(TabId)
                DBQuery(structY.Con, strQ, True, True, "")
            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            End Try

            ' Builds comma lists from every dgItem row: non-empty EBILLNO values and non-zero
            ' TABID values. For rows (A,5), ("",7) and (B,0) this gives EWBLIST "A,B", EWBLISTID
            ' "5,7" and EWBCOUNT 3, because the count includes every row.
            Try
                Dim tStr1ewaybillno As String = ""
                Dim tStrewayid As String = ""
                Dim tStr As String = ""
                Dim kid As Integer = 0
                For k As Integer = 0 To dgItem.RowCount() - 1
                    tStr = dgItem.Rows(k).Cells("EBILLNO").Value
                    kid = dgItem.Rows(k).Cells("TABID").Value
                    If Not tStr = "" Then
                        If tStr1ewaybillno.Trim = "" Then
                            tStr1ewaybillno = tStr
                        Else
                            tStr1ewaybillno = tStr1ewaybillno + "," + tStr
                        End If
                    End If
                    If kid <> 0 Then
                        If tStrewayid.Trim = "" Then
                            tStrewayid = CStr(kid)
                        Else
                            tStrewayid = tStrewayid + "," + CStr(kid)
                        End If
                    End If
                Next
                strQ = "UPDATE " + MasterTable + " SET "
                ' EWBLISTID is not quote-escaped because it is built only from integer ids.
                strQ += "EWBLIST='" + Replace(tStr1ewaybillno, "'", "''") + "',EWBLISTID='" + tStrewayid + "',"
                strQ += "EWBCOUNT=" + CStr(dgItem.RowCount())
                strQ += " WHERE Tabid=" + CStr(TabId)
                DBQuery(structY.Con, strQ, True, True, "")
            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            End Try
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Err.Source)
        End Try
    End Function

    Private Sub btnDnew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDnew.Click
        ' Goes on only when PreValidateField returns False. Saving first guarantees that a master
        ' TabId exists before any bill is linked to it.
        If Not PreValidateField() Then
            CModifyFlg = False
            SaveRecord()
            BtnCVis(False)
            Me.txtEwayBillEntry.Text = ""
            pnlCGrid.Enabled = False
            PnlCEntry.Visible = True
            PnlCEntry.BringToFront()
            Me.txtEwayBillEntry.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Removal only unlinks the bill by setting its CEWBILLID to 0, which makes it show up again in
    ''' the help list filter. Two confirmations are asked first, and the grid row is then dropped
    ''' locally without a reload.
    ''' </summary>
    Private Sub btnDRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDRemove.Click
        Try
            If Me.dgItem.RowCount < 1 Then Exit Sub
            If MsgBox("DO YOU WISH TO REMOVE RECORD ? ", MsgBoxStyle.Information + _
             MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Delete Message") = MsgBoxResult.Yes Then
                If MsgBox("ARE YOU SURE ? ", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Delete Message") = MsgBoxResult.Yes Then
                    Me.CTabId = Me.dgItem.CurrentRow.Cells("Tabid").Value : DBQuery(structY.Con, "UPDATE " + DataTable + " SET CEWBILLID=0 WHERE TABID = " + CStr(Me.CTabId), True, True, "")
                    Me.dgItem.Rows.Remove(Me.dgItem.CurrentRow)
                    Me.lblInvCount.Text = Me.dgItem.RowCount()
                End If
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Err.Source)
        End Try
    End Sub

    Private Sub btnDSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDSave.Click
        Dim wStr As String = ""
        Try
            ' Looks up the bill by the typed EBILLNO. When no bill matches, CTabId is not above 0,
            ' so nothing is linked, yet the panel still closes through btnDBack_Click.
            Me.CTabId = GetValue(structY.Con, "SELECT TABID FROM " + DataTable + " WHERE EBILLNO='" + Replace(Me.txtEwayBillEntry.Text, "'", "''") + "'", True)
            ' Captured before the reload so btnDBack_Click can select the newly linked row.
            Dg1RowIndex = Me.dgItem.RowCount()
            Try
                ' Errors from the link UPDATE are swallowed. The reload then simply shows no new
                ' row.
                If Me.CTabId > 0 Then DBQuery(structY.Con, "UPDATE " + DataTable + " SET CEWBILLID = " + CStr(Me.TabId) + " WHERE Tabid = " + CStr(Me.CTabId), True, True, "")
            Catch
            End Try
            btnDBack_Click(sender, e)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Err.Source)
        End Try
    End Sub

    Private Sub btnDBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDBack.Click
        ' Acts only while the bill entry panel is open, so a repeated call does nothing.
        If PnlCEntry.Visible = True Then
            ' Requeries dgItem from the database by CEWBILLID rather than editing the grid, so the
            ' grid always mirrors the stored links.
            FillGridData(structY.Con, cmdDstr + " Where CEWBILLID=" & TabId, Me.dgItem)
            DataGridHeader()
            ' Selects the row only if it exists. With 2 rows before the link and 3 after, row
            ' index 2 is selected. If the link failed and there are still 2 rows, nothing is
            ' selected.
            If dgItem.RowCount > 0 And dgItem.RowCount > Dg1RowIndex Then Me.dgItem.Item(Dg1ColIndex, Dg1RowIndex).Selected = True
            PnlCEntry.Visible = False
            pnlCGrid.Enabled = True
            pnlCGrid.BringToFront()
            BtnCVis(True)
            btnMBack.Visible = True
            BtnSave.Visible = True
            dgItem.Focus()
        End If
    End Sub

    Private Sub dgItem_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgItem.CellEnter
        ClearSearchTB(e, txtCSearch, Nothing)
    End Sub
    Private Sub dgItem_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgItem.KeyDown
        ' Swallows Enter so the grid does not move to the next row.
        If e.KeyCode = Keys.Enter Then e.Handled = True
    End Sub
    Private Sub dgItem_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dgItem.KeyPress
        ' Typed characters go to the search box, which then filters on the current column through
        ' txtCSearch_TextChanged.
        DGrdForSearch(e.KeyChar, Me.txtCSearch)
    End Sub
    Private Sub txtCSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCSearch.KeyDown
        ' Navigation keys return focus from the search box to the grid.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then dgItem.Focus()
    End Sub
    Private Sub txtCSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCSearch.TextChanged
        ' Guard needed because the search uses dgItem.CurrentCell.
        If dgItem.Rows.Count < 1 Then Exit Sub
        Check4Search(dgItem, dgItem.CurrentCell.ColumnIndex, Me.txtCSearch)
    End Sub
    Private Sub CmbSupplyType_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbQState.KeyDown, cmbTransType.KeyDown, cmbPState.KeyDown, cmbQTransType.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    ''' <summary>
    ''' Works on the selected master row. Its linked bills are gathered by GetCEWBillArr and passed
    ''' to EWBOnline.
    ''' </summary>
    Private Sub btnOnlineCEWB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOnlineCEWB.Click
        Dim mTabId As Integer = 0
        Dim ChkStr As String = ""
        If dgMGrid.RowCount > 0 Then
            If Not IsNothing(dgMGrid.CurrentRow) Then
                mTabId = Me.dgMGrid.CurrentRow.Cells("TABID").Value
                Dim tArr As ArrayList = GetCEWBillArr(mTabId, False, 0)
                Try
                    ' Errors from clearing a previous input list are ignored. The list is then
                    ' filled in a fixed order: user id, password, CompArr(CGSTNO), bill array.
                    EWBOnline.xValue.Clear()
                Catch
                End Try
                EWBOnline.EWayToolFlag = False
                EWBOnline.eOption = 13
                EWBOnline.xValue.Add(EWayUserId)
                EWBOnline.xValue.Add(EWayserPass)
                EWBOnline.xValue.Add(CompArr(CGSTNO))
                EWBOnline.xValue.Add(tArr)
                ' The result list reference is taken before the dialog opens and read after it
                ' closes. Index 0 is used as the consolidated number and index 1 as its date.
                Dim RetArr As ArrayList = EWBOnline.RetValueArr
                EWBOnline.ShowDialog()
                EWBOnline.Close()
                If RetArr.Count > 0 Then
                    If MsgBox("Consolidated EWay Bill No. : " & RetArr(0) & vbCrLf & "EWay Bill Date : " & RetArr(1) & vbCrLf & "Would you like to update in invoice ?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ' Writes the result both through EWayDetail and by a direct UPDATE on
                        ' CEBILLMAST. The current grid row is then patched in place, so no reload
                        ' is needed before GridColor runs.
                        EWayDetail.UpdatEwayBillDetail(structY.Con, mTabId, RetArr(0), RetArr(1), MasterTable, True)
                        ChkStr = "UPDATE CEBILLMAST SET "
                        ChkStr += "EBILLDATE=" & IIf(Val(RetArr(1)) = 0, 0, SetDateInSaveFormat(RetArr(1))) & ","
                        ChkStr += "EBILLDATESTR = '" & Replace(CStr(RetArr(1)), "'", "''") & "',"
                        ChkStr += "EBILLNO='" & Replace(CStr(RetArr(0)), "'", "''") & "'"
                        ChkStr += " WHERE Tabid=" + CStr(mTabId)
                        DBQuery(structY.Con, ChkStr, True, True, "")
                        Me.dgMGrid.CurrentRow.Cells("EBILLNO").Value = RetArr(0)
                        Me.dgMGrid.CurrentRow.Cells("EBILLDATE").Value = SetDateInSaveFormat(RetArr(1))
                        Me.dgMGrid.CurrentRow.Cells("EBILLDATESTR").Value = RetArr(1)
                        GridColor()
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Resets CHK to 0 on every master row, then sets CHK=1 for each ticked row with a positive
    ''' TABID. If none was ticked, only the current row is marked.
    ''' </summary>
    Private Sub btnCEWBJson_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCEWBJson.Click
        Dim [cStr] As String = ""
        Dim mchk As Boolean = False
        Dim tchk As Integer = 0
        Dim ItmId As Integer = 0
        Try
            If dgMGrid.RowCount > 0 Then
                Try
                    Try
                        ' Any error in the marking loop is swallowed and skips the rows after it.
                        ' mchk still reflects the rows marked so far.
                        DBQuery(structY.Con, "UPDATE " + MasterTable + " SET CHK=0", True, True, "")
                        For i As Integer = 0 To dgMGrid.RowCount - 1
                            ItmId = Me.dgMGrid.Item("TABID", i).Value
                            If Not IsNothing(Me.dgMGrid.Item("CHK1", i).Value) Then
                                tchk = IIf(Me.dgMGrid.Item("CHK1", i).Value = True, 1, 0)
                                If ItmId > 0 And tchk = 1 Then
                                    mchk = True
                                    DBQuery(structY.Con, "UPDATE " + MasterTable + " SET CHK=" + CStr(tchk) + " WHERE TABID=" + CStr(ItmId), True, True, "")
                                End If
                            End If
                        Next
                    Catch
                    End Try
                    If Not mchk Then
                        ItmId = Me.dgMGrid.CurrentRow.Cells("TABID").Value
                        tchk = 1
                        If ItmId > 0 And tchk = 1 Then
                            mchk = True
                            DBQuery(structY.Con, "UPDATE " + MasterTable + " SET CHK=" + CStr(tchk) + " WHERE TABID=" + CStr(ItmId), True, True, "")
                        End If
                    End If
                    ' The same flag goes to GetCEWBillArr, telling it whether to use the CHK
                    ' marks.
                    EWaySelectJsonFlag = mchk
                Catch
                End Try
                Dim jpath As String = ""
                Dim tArr As ArrayList = EWayModule.GetCEWBillArr(-1, mchk, 0)
                jpath = CEWBJSONFile(tArr)
                ' The form is disabled and JSONCreate is opened modeless only when the file path
                ' returned really exists.
                If My.Computer.FileSystem.FileExists(jpath) Then
                    Me.Enabled = False
                    FrmFlag = 1000
                    JSONCreate.CallFrmFlag = 1003
                    JSONCreate.JsonFilePath = jpath
                    JSONCreate.IsEWBWebFlag = True
                    JSONCreate.SRCFLAG = 52
                    JSONCreate.Show()
                    JSONCreate.BringToFront()
                Else
                    MsgBox("Json file not Generated !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                End If
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Err.Source)
        End Try
    End Sub

    Private Sub cmbTransType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTransType.SelectedIndexChanged
        ' Changes the document number caption for indices 1 to 4. Index 0 or -1 leaves the last
        ' caption in place.
        If Me.cmbTransType.SelectedIndex > 0 Then
            Select Case Me.cmbTransType.SelectedIndex
                Case 1
                    Me.Label16.Text = "TRANSPORTER DOC NO."
                Case 2
                    Me.Label16.Text = "RR NO."
                Case 3
                    Me.Label16.Text = "AIRWAY BILL NO."
                Case 4
                    Me.Label16.Text = "BILL OF LADING NO."
            End Select
        End If
    End Sub
    Private Sub BtnPHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPHelp.Click
        HelpBtn(1)
    End Sub
    ''' <summary>
    ''' Runs only while the master entry panel is visible. Flags 1 and 2 differ only in that flag 2
    ''' adds the CHK column.
    ''' </summary>
    Sub HelpBtn(ByVal HelpFlag As Integer)
        If Not Me.pnlMEntry.Visible Then Exit Sub
        HelpGridCol = False
        Me.dgHelp.Columns.Clear()
        HelpSourceFlag = HelpFlag
        btnHelpAddMore.Visible = False
        RetHelpQueryStr = ""
        Select Case HelpFlag
            Case 1, 2
                LblTitle.Text = "EWAY BILL HELP"
                If HelpFlag = 2 Then
                    cmdHelpStr = "Select CHK,EBILLNO,EBILLDATE,EBILLDATESTR,PSTATE,DOCDATE,DOCDATESTR,DOCNO,TOTALVAL,CMONTH,TABID"
                    cmdHelpStr += " From EBILLMAST "
                Else
                    cmdHelpStr = "Select EBILLNO,EBILLDATE,EBILLDATESTR,PSTATE,DOCDATE,DOCDATESTR,DOCNO,TOTALVAL,CMONTH,TABID"
                    cmdHelpStr += " From EBILLMAST "
                End If
                ' Lists only bills that have a number and are not linked to any consolidated bill,
                ' whether CEWBILLID is 0 or null.
                RetHelpQueryStr = " Where EBILLNO<>'' AND (CEWBILLID=0 OR ISNULL(CEWBILLID))"
                btnHelpAddMore.Visible = True
                FillGridData(structY.Con, cmdHelpStr + RetHelpQueryStr + " ORDER BY TABID", Me.dgHelp)
        End Select
        HelpGridHeader()
        LblHcnt.Text = Me.dgHelp.RowCount().ToString
        ' Any other flag leaves the help grid with no columns, but the help panel is still shown.
        Select Case HelpFlag
            Case 1, 2
                Me.txtHSearch.Text = ""
                If Me.dgHelp.RowCount > 0 Then
                    dgHelp.Rows(0).Cells("EBILLNO").Selected = True
                    ' The search box is prefilled with the typed bill number only when there are
                    ' rows to search.
                    txtHSearch.Text = Me.txtEwayBillEntry.Text
                End If
                LblACC.Text = "Type of Transport"
                Me.CmbHType.Items.Clear()
                Me.CmbHType.Items.Insert(0, "All")
                Me.CmbHType.Items.Insert(1, "Road")
                Me.CmbHType.Items.Insert(2, "Rail")
                Me.CmbHType.Items.Insert(3, "Air")
                Me.CmbHType.Items.Insert(4, "Ship")
                Lblstate.Text = "State"
                FillStateList(Me.CmbHState)
                ' "All" is inserted at index 0 after the state list is filled, which moves every
                ' state down by one.
                Me.CmbHState.Items.Insert(0, "All")

        End Select
        ' The entry panel is disabled while the help panel is in front.
        Me.pnlMEntry.Enabled = False
        Me.pnlHelp.Visible = True
        Me.pnlHelp.BringToFront()
        Me.dgHelp.Focus()
    End Sub
End Class
End Namespace
