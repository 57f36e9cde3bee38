' Runs the e-way bill entry form's events. The close handler puts the parent MDI window's menus or
' the calling form back in front. The key handler maps Escape and F-keys to the handlers of
' whichever panel is showing. Load sets the table names, grid styling, state lists, transporter
' lookup and base SELECT strings, then opens in amend, new-entry or list mode. FillGridDetails
' depends on MasterTable and cmdMstr having been set in Load first, because it adds the filter
' strings to cmdMstr to fill the master grid and its summary.
Imports mySWTOOL.Tool
Namespace ValriLio
Partial Public Class EBILLEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The checks run in a fixed order. CloseMe only brings ToolStrip2 back, and both menu-return
    ''' branches exit early. Because of that, GPurcSale and CEWBILLEntry are brought forward only
    ''' when neither CallFrmFlag -1000 nor IsButtFlag is set.
    ''' </summary>
    Private Sub EBILLEntry_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If CloseMe Then
            CloseMe = False
            MDISAcc.ToolStrip2.Visible = True
        End If
        ' A CallFrmFlag of -1000 sends focus back to the E-way bill item in the Online drop-down
        ' and skips the calling-form branches below.
        If CallFrmFlag = -1000 Then
            MDISAcc.ToolStripOnline.ShowDropDown()
            MDISAcc.EWAYBILLToolStripMenuItem.Select()
            Exit Sub
        End If
        If IsButtFlag Then
            MDISAcc.toolstripMaintenance.ShowDropDown()
            MDISAcc.TourPurchaseInvoice.Select()
            Exit Sub
        End If
        ' A visible GPurcSale is refilled with FillGrid(-1) before it is enabled and brought to
        ' the front.
        If GPurcSale.Visible Then
            GPurcSale.FillGrid(-1)
            GPurcSale.Visible = True
            GPurcSale.Enabled = True
            GPurcSale.BringToFront()
        ElseIf CEWBILLEntry.Visible Then
            CEWBILLEntry.Visible = True
            CEWBILLEntry.Enabled = True
            CEWBILLEntry.BringToFront()
        End If
    End Sub

    Private Sub EBILLEntry_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Alt+F4 and Escape go through btnClose_Click rather than closing the form. That handler
        ' first closes open drop-downs or backs out one panel, so the form closes only from the
        ' master grid.
        If (e.Alt And e.KeyCode = Windows.Forms.Keys.F4) Or e.KeyCode = Windows.Forms.Keys.Escape Then
            Call btnClose_Click(sender, e)
            e.Handled = True
            Exit Sub
        End If
        ' F1 in the goods name box on the item entry panel, or in the party name boxes on the
        ' master entry panel, leaves the handler without doing anything else.
        If (e.KeyCode = Windows.Forms.Keys.F1 And (PnlCEntry.Visible And txtGsname.Focused)) Then
            Exit Sub
        End If
        If (e.KeyCode = Windows.Forms.Keys.F1 And pnlMEntry.Visible) Then

            If txtPName.Focused Then
                Exit Sub
            ElseIf txtCName.Focused Then
                Exit Sub
            ElseIf txtTransName.Focused Then
            End If
        ElseIf e.KeyCode = Keys.F2 Then
            ' F2, F3 and F4 mean new, modify and remove. Each checks the Part B grid first, then
            ' the master grid, and only then the item buttons on the entry panel, which must also
            ' be enabled.
            e.Handled = True
            If pnlBGrid.Visible = True Then
                Call btnBNew_Click(sender, e)
            ElseIf pnlMGrid.Visible = True Then
                Call btnNew_Click(sender, e)
            ElseIf (pnlMEntry.Visible And btnDnew.Enabled) Then
                Call btnDnew_Click(sender, e)
            End If

        ElseIf e.KeyCode = Keys.F3 Then
            e.Handled = True
            If pnlBGrid.Visible = True Then
                Call btnBModify_Click(sender, e)
            ElseIf pnlMGrid.Visible Then
                Call btnModify_Click(sender, e)
            ElseIf (pnlMEntry.Visible And btnDModify.Enabled) Then
                Call btnDModify_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F4 Then
            e.Handled = True
            If pnlBGrid.Visible = True Then
                Call btnBRemove_Click(sender, e)
            ElseIf pnlMGrid.Visible Then
                Call btnRemove_Click(sender, e)
            ElseIf (pnlMEntry.Visible And btnDRemove.Enabled) Then
                Call btnDRemove_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F6 Then
            ' F6 backs out of the innermost open level first: item entry, then Part B entry, then
            ' master entry.
            If PnlCEntry.Visible Then
                Call btnDBack_Click(sender, e)
            ElseIf pnlPartBEntry.Enabled Then
                Call btnMBack1_Click(sender, e)
            ElseIf pnlMEntry.Enabled Then
                Call btnMBack_Click(sender, e)
            End If
        ElseIf ((e.KeyCode = Keys.F7) And BtnMNext.Visible) Then
            If pnlMEntry.Enabled Then
                Call BtnMNext_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F10 Then
            ' F10 saves the item entry when it is open and otherwise saves the master entry. It is
            ' marked handled either way.
            If PnlCEntry.Visible Then
                Call btnDSave_Click(sender, e)
            ElseIf pnlMEntry.Enabled Then
                Call BtnSave_Click(sender, e)
            End If
            e.Handled = True
        End If
    End Sub

    Private Sub EBILLEntry_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' The form stays hidden while panels and data are prepared. Each branch below calls
            ' Me.Show only after choosing its panel.
            Me.Hide()
            Call SetFrmLocation(Me, -1, -1, -1, False)
            ' These table names must be set before the SELECT strings further down are built from
            ' them.
            MasterTable = "EBILLMAST"
            DataTable = "EBILLDATA"
            PartBTable = "EWBPARTB"
            lblHeader.Text = "E-WAY BILL ENTRY"
            Try
                ' Each grid is styled inside its own empty Try, so a failure on one grid does not
                ' stop the others being styled.
                dgBGrid.RowTemplate.Height = 25
                dgBGrid.ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 11, FontStyle.Bold)
                dgBGrid.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
                dgBGrid.DefaultCellStyle.Font = New Font("Arial", 11, FontStyle.Regular)

            Catch
            End Try
            Try
                dgMGrid.RowTemplate.Height = 25
                dgMGrid.ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 11, FontStyle.Bold)
                dgMGrid.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
                dgMGrid.DefaultCellStyle.Font = New Font("Arial", 11, FontStyle.Regular)
            Catch
            End Try

            Try
                dgItem.RowTemplate.Height = 30
                dgItem.ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 11, FontStyle.Bold)
                dgItem.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
                dgItem.DefaultCellStyle.Font = New Font("Arial", 11, FontStyle.Regular)

            Catch
            End Try
            Try
                Call FillStateList(cmbPState)
                Call FillStateList(cmbCState)
                Call FillStateList(cmbQState)
                Call FillStateList(cmbDispatchState)
                Call FillStateList(cmbShipState)

                ' The placeholder is inserted at index 0 after the states are filled, so it is the
                ' first entry. The query filter combo gets "All" instead of "select".
                cmbPState.Items.Insert(0, "select")
                cmbCState.Items.Insert(0, "select")
                cmbQState.Items.Insert(0, "All")
                cmbDispatchState.Items.Insert(0, "select")
                cmbShipState.Items.Insert(0, "select")
                'Part B Details
                Call FillStateList(cmbBState)
                cmbBState.Items.Insert(0, "select")
            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            End Try
            txtTransName.DbSourcePath = YEARPATH
            ' The transporter lookup shows only accounts whose TYPE is the transporter type.
            ' Widths are scaled by DGCELLWIDTHRATIO; with a ratio of 1.2 the name column is
            ' CInt(180) and the type column CInt(84). TYPEID and SRNO get a width of 1.
            txtTransName.DbCondition = " TYPE = " & Transactions.T_TRANSPORTER
            txtTransName.DbFieldNames = {"PARTYNM", "PARTYPTY", "GSTNO", "TYPE", "SRNO"}
            txtTransName.DbFieldWidth = {CInt(150 * DGCELLWIDTHRATIO), CInt(70 * DGCELLWIDTHRATIO), CInt(100 * DGCELLWIDTHRATIO), 1, 1}
            txtTransName.DbGridHeadText = {"A/C NAME", "A/C TYPE", "GST NO.", "TYPEID", "SRNO"}
            ' cmdMstr has no WHERE or ORDER BY here, because FillGridDetails adds both.
            cmdMstr = "Select CHK,STATUS,DOCDATE,DOCDATESTR,DOCNO,EBILLDATE,EBILLDATESTR,EBILLNO,PNAME,PGSTIN,PSTATE,PPIN,CNAME,CGSTIN,CSTATE,CPIN,GOODSVAL,TOTALDISC,NETVAL,TOTALSGST,TOTALCGST,TOTALIGST,TOTALCESS,TOTALVAL,GSCOUNT,"
            cmdMstr &= "SUPTYPE,DOCTYPE,TADDVAL,RNDOF,TRANSTYPEID,TRANSNAME,TGSTIN,TRANSDOCDATE,TRANSDOCDATESTR,TRANSDOCNO,CMONTH,CEWBILLID,CREASON,TABID"
            cmdMstr &= " From " & MasterTable
            cmdDstr = "Select " & "PRODNAME,NETVAL,GSTRATE,IRATE,IAMT,CRATE,CAMT,SRATE,SAMT,CERATE,CEAMT,TGSVAL,TABID,INVOICEID" & " From " & DataTable
            cmdBstr = "Select TRANSTYPE,VEHICLETYPE,STATUS,VEHICLENO,STATE,PLACE,TRANSDOCNO,TRANSDOCDATE,TRANSDOCDATESTR,REASON,REMARK,LSTCHNG,TABID,INVOICEID From " & PartBTable
            ' A non-zero AmTabId opens amend mode for one invoice. The lookup filters on supply
            ' type, and for credit notes also on document type, according to EWBSUPPLYFLAG.
            If AmTabId <> 0 Then
                Dim sStr As String = ""
                Select Case EWBSUPPLYFLAG
                    Case EwayBillSupplyFlag.Oneway
                        sStr = " WHERE SUPTYPE='O' AND INVTABID=" & AmTabId
                    Case EwayBillSupplyFlag.Inward
                        sStr = " WHERE SUPTYPE='I' AND INVTABID=" & AmTabId
                    Case EwayBillSupplyFlag.OnewayCrNote
                        sStr = " WHERE SUPTYPE='O' AND DOCTYPE='Credit Note' AND INVTABID=" & AmTabId
                    Case EwayBillSupplyFlag.InwardCrNote
                        sStr = " WHERE SUPTYPE='I' AND DOCTYPE='Credit Note' AND INVTABID=" & AmTabId
                End Select
                Dim iTabId As Integer = Val(GetValue(structY.Con, "SELECT TABID FROM " & MasterTable & sStr, True))

                ' Val turns an empty or non-numeric result into 0, which means no e-way bill was
                ' found. The entry is then started from PSEWBShowRecord as a new record. Otherwise
                ' the found TABID is loaded for modifying.
                If iTabId = 0 Then
                    ModifyFlg = False
                    BModifyFlg = False
                    CModifyFlg = False
                    PSEWBShowRecord(AmTabId)
                Else
                    ModifyFlg = True
                    BModifyFlg = False
                    CModifyFlg = True
                    Me.TabId = iTabId
                    Call MASTERSHOWRECORD()
                End If
                ' In amend mode the supply, sub-supply and document types are locked, JSON
                ' generation is hidden, and the master entry panel is shown directly.
                btnJsonGenerate1.Visible = False
                cmbSupplyType.Enabled = False
                cmbSubSupplyType.Enabled = False
                cmbDocType.Enabled = False
                pnlPartBEntry.Visible = False
                pnlMGrid.Visible = False
                pnlMEntry.Enabled = True
                pnlCGrid.Visible = True
                PnlCEntry.Visible = False
                pnlMEntry.Visible = True
                pnlMEntry.BringToFront()
                Me.Show()
                txtDocNo.Focus()
            ElseIf AmEntryFlag = True And AmTabId = 0 Then
                Call btnNew_Click(sender, e)
                Me.Show()
                cmbSupplyType.Focus()
            Else
                Call FillGridDetails()
                Call MasterGridHeader()
                Call GridColor()
                ' An empty list opens a new entry instead of an empty grid.
                If dgMGrid.Rows.Count = 0 Then
                    Call btnNew_Click(sender, e)
                    Me.Show()
                    cmbSupplyType.Focus()
                    Exit Sub
                End If
                pnlPartBEntry.Visible = False
                pnlCGrid.Visible = True
                PnlCEntry.Visible = False
                pnlMEntry.Visible = False
                pnlMGrid.Visible = True
                pnlMGrid.BringToFront()
                Me.Show()
                Call GridColor()
                dgMGrid.Focus()
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    Private Sub btnClose_Click(sender As Object, e As System.EventArgs) Handles btnClose.Click
        ' Escape or Close first closes any open drop-down on the master entry panel, then steps
        ' back one panel at a time. Me.Close is reached only when the master grid is showing.
        If pnlMEntry.Visible And cmbSupplyType.DroppedDown = True Then
            cmbSupplyType.DroppedDown = False
            Exit Sub
        ElseIf pnlMEntry.Visible And cmbSubSupplyType.DroppedDown = True Then
            cmbSubSupplyType.DroppedDown = False
            Exit Sub
        ElseIf pnlMEntry.Visible And cmbDocType.DroppedDown = True Then
            cmbDocType.DroppedDown = False
            Exit Sub
        ElseIf pnlMEntry.Visible And cmbTransType.DroppedDown = True Then
            cmbTransType.DroppedDown = False
            Exit Sub
        ElseIf pnlPartB.Visible Then
            Call btnBBack_Click(sender, e)
            Exit Sub
        ElseIf pnlPartBEntry.Visible Then
            Call btnMBack1_Click(sender, e)
        ElseIf pnlMEntry.Visible And PnlCEntry.Visible Then
            Call btnDBack_Click(sender, e)
            Exit Sub
        ElseIf pnlMEntry.Visible And PnlCEntry.Visible = False Then
            Call btnMBack_Click(sender, e)
            Exit Sub
        ElseIf pnlCancelEWB.Visible Then
            Call btnCancelBack_Click(sender, e)
            Exit Sub
        ElseIf pnlMGrid.Visible = True Then
            Me.Close()
            Exit Sub
        End If
    End Sub

    Private Sub btnMini_Click(sender As Object, e As EventArgs) Handles btnMini.Click
        Me.WindowState = FormWindowState.Minimized
        Exit Sub
    End Sub

    ''' <summary>
    ''' Builds one filter clause and uses it for both the grid and MasterSummary; only the grid
    ''' query adds ORDER BY PGSTIN. Each non-empty filter is added in a fixed order. The first one
    ''' starts with WHERE unless RetMQuery is non-empty; after that each starts with AND. For
    ''' example, an empty RetMQuery with PeriodStr "A" and DocTypeStr "B" gives " WHERE A AND B".
    ''' </summary>
    Public Sub FillGridDetails()
        Try
            Dim Where As Boolean = False
            Dim PrdStr As String = ""
            Dim SupplyStr As String = ""
            Dim DocStr As String = ""
            Dim StateStr As String = ""
            Dim EBillStr As String = ""

            ' A non-empty RetMQuery is treated as already starting the WHERE clause, so every
            ' filter after it is joined with AND.
            If RetMQuery <> "" Then Where = True

            If PeriodStr <> "" Then
                If Where = True Then
                    PrdStr = " AND " & PeriodStr
                Else
                    PrdStr = " WHERE " & PeriodStr
                    Where = True
                End If
            End If

            If SupplyTypeStr <> "" Then
                If Where = True Then
                    SupplyStr = " AND " & SupplyTypeStr
                Else
                    SupplyStr = " WHERE " & SupplyTypeStr
                    Where = True
                End If
            End If

            If DocTypeStr <> "" Then
                If Where = True Then
                    DocStr = " AND " & DocTypeStr
                Else
                    DocStr = " WHERE " & DocTypeStr
                    Where = True
                End If
            End If

            If StateTypeStr <> "" Then
                If Where = True Then
                    StateStr = " AND " & StateTypeStr
                Else
                    StateStr = " WHERE " & StateTypeStr
                    Where = True
                End If
            End If

            If EBillTypeStr <> "" Then
                If Where = True Then
                    EBillStr = " AND " & EBillTypeStr
                Else
                    EBillStr = " WHERE " & EBillTypeStr
                    Where = True
                End If
            End If

            Call FillGridData(structY.Con, cmdMstr & RetMQuery & PrdStr & SupplyStr & DocStr & StateStr & EBillStr & " ORDER BY PGSTIN", dgMGrid)
            Call MasterSummary(RetMQuery & PrdStr & SupplyStr & DocStr & StateStr & EBillStr)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        ' The count and grid colouring run after the Try block. They still update when the query
        ' fails, and then show whatever the grid already held.
        lblInvCount.Text = dgMGrid.RowCount
        Call GridColor()
    End Sub
End Class
End Namespace
