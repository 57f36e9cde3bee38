' Drives the master grid of an entry form: it builds the grid's columns once, tints cells in each
' row by that row's values and a database count, and switches the form between the grid and the
' entry panel. MasterGridHeader has to run before GridColor, because GridColor looks cells up by
' the column names that MasterGridHeader adds, and the MasterGridCol flag stops the columns being
' added twice. btnNew_Click clears the entry panel for a fresh record. btnModify_Click stores the
' current grid position and TABID in form fields and then calls MASTERSHOWRECORD to fill the
' panel. Both handlers set ModifyFlg and BModifyFlg.
Namespace ValriLio
Partial Public Class EBILLEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recolours the DOCNO, EBILLNO and STATUS cells of every row. Each part sits in its own empty
    ''' Try, so an error in one part (for example ToString on a Nothing value) skips only that part
    ''' for that row, and the outer Try swallows anything left.
    ''' </summary>
    Sub GridColor()
        Try
            Dim BackClr As Color
            ' Cell styles persist between calls, so rows that no longer match a condition are set
            ' back to the grid's default back colour captured here.
            BackClr = dgMGrid.DefaultCellStyle.BackColor
            Dim CreateCount As Integer = 0
            For i As Integer = 0 To dgMGrid.RowCount - 1
                Try
                    ' Val returns 0 for empty or non-numeric text, so only a positive value tints
                    ' DOCNO. For example "12" becomes 12 and gives LightCyan, while "" becomes 0
                    ' and gives the default colour.
                    If Val(dgMGrid.Rows(i).Cells("CEWBILLID").Value) > 0 Then
                        dgMGrid.Rows(i).Cells("DOCNO").Style.BackColor = Color.LightCyan
                    Else
                        dgMGrid.Rows(i).Cells("DOCNO").Style.BackColor = BackClr
                    End If
                Catch ex As Exception
                End Try
                Try
                    ' Runs one query per row, counting rows in PartBTable whose INVOICEID equals
                    ' this row's TABID. A Nothing TABID becomes "" and then 0. If the query
                    ' throws, the EBILLNO styling below is skipped for this row, which keeps its
                    ' earlier style.
                    CreateCount = GetValue(structY.Con, "Select Count(*) FROM " & PartBTable & " WHERE INVOICEID=" & Val(Convert.ToString(dgMGrid.Rows(i).Cells("TABID").Value)), True)
                    Try
                        ' A non-empty CREASON takes precedence over the count and gives red with
                        ' white text. Otherwise a count above 1, such as 2, gives LightSkyBlue,
                        ' and a count of 0 or 1 gives the default. Color.Empty clears the fore
                        ' colour so it is inherited again.
                        If dgMGrid.Rows(i).Cells("CREASON").Value.ToString.Trim <> "" Then
                            dgMGrid.Rows(i).Cells("EBILLNO").Style.BackColor = Color.Red
                            dgMGrid.Rows(i).Cells("EBILLNO").Style.ForeColor = Color.White
                        ElseIf CreateCount > 1 Then
                            dgMGrid.Rows(i).Cells("EBILLNO").Style.BackColor = Color.LightSkyBlue
                            dgMGrid.Rows(i).Cells("EBILLNO").Style.ForeColor = Color.Empty
                        Else
                            dgMGrid.Rows(i).Cells("EBILLNO").Style.BackColor = BackClr
                            dgMGrid.Rows(i).Cells("EBILLNO").Style.ForeColor = Color.Empty
                        End If
                    Catch ex As Exception
                    End Try
                Catch ex As Exception
                End Try
                Try
                    ' And does not short-circuit, so both values are always read. EBILLNO set with
                    ' no reason gives LightGreen, EBILLNO set with a reason gives MistyRose, and
                    ' an empty EBILLNO gives LightGray whatever the reason. If a Nothing value
                    ' throws, STATUS keeps its old colour.
                    If dgMGrid.Rows(i).Cells("EBILLNO").Value.ToString.Trim <> "" And dgMGrid.Rows(i).Cells("CREASON").Value.ToString.Trim = "" Then
                        dgMGrid.Rows(i).Cells("STATUS").Style.BackColor = Color.LightGreen
                    ElseIf dgMGrid.Rows(i).Cells("EBILLNO").Value.ToString.Trim <> "" And dgMGrid.Rows(i).Cells("CREASON").Value.ToString.Trim <> "" Then
                        dgMGrid.Rows(i).Cells("STATUS").Style.BackColor = Color.MistyRose
                    Else
                        dgMGrid.Rows(i).Cells("STATUS").Style.BackColor = Color.LightGray
                    End If
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Adds every master-grid column and its extra settings exactly once per form instance.
    ''' </summary>
    Private Sub MasterGridHeader()
        ' The guard makes repeated calls harmless. Without it, each call would append a second set
        ' of columns with the same names.
        If MasterGridCol = True Then Exit Sub
        ' dgIndex is passed to each GrdColAdd call and increased after it, so the columns receive
        ' consecutive indices starting at 0.
        Dim dgIndex As Integer = 0
        GrdColAdd(dgMGrid, "CHK", "Tick", 30, True, False, False, False, False, True, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "STATUS", "Status", 100, True, True, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        ' Each date appears twice, as a raw column and a STR column that share one header text.
        ' Later GrdAddExtra calls give them opposite flags.
        GrdColAdd(dgMGrid, "DOCDATE", "Document Date", 100,  True, False, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "DOCDATESTR", "Document Date", 100,  True, True, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "DOCNO", "Document No", 70,  True, True, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "EBILLDATE", "EWB Date", 100, True, False, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "EBILLDATESTR", "EWB Date", 100, True, True, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "EBILLNO", "EWB NO.", 130,  True, True, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "PNAME", "From Name", 150, True, True, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "PGSTIN", "From GSTIN", 150, True, True, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "PSTATE", "From State", 125, True, True, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "PPIN", "F-Pin", 70, True, True, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "CNAME", "To Name", 150, True, True, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "CGSTIN", "To GSTIN", 150, True, True, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "CSTATE", "To State", 125, True, True, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "CPIN", "T-Pin", 70, True, True, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "GOODSVAL", "Goods Value", 120, False, False, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "TOTALDISC", "Discount", 70, False, True, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "NETVAL", "Net Value", 100,  False, True, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "TOTALSGST", "SGST", 80, False, True, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "TOTALCGST", "CGST", 80, False, True, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "TOTALIGST", "IGST", 80, False, True, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "TOTALCESS", "CESS", 80, False, True, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "TOTALVAL", "Total Value", 100,  False, True, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "GSCOUNT", "TG", 30, False, True, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "SUPTYPE", "Supply Type", 100, True, True, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "DOCTYPE", "Document Type", 150, True, True, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "TADDVAL", "Charges", 100, False, True, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "RNDOF", "Rnd Off", 100, False, True, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "TRANSTYPEID", "Trans Type", 100, True, True, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "TRANSNAME", "Transport Name", 200, True, True, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "TGSTIN", "Trans. ID", 150, True, True, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "TRANSDOCDATE", "Trans.Date", 110, True, False, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "TRANSDOCDATESTR", "Trans.Date", 110, True, True, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "TRANSDOCNO", "Trans.Doc No.", 100, True, True, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "CMONTH", "CM", 30, True, True, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "CEWBILLID", "CEWB?", 50, True, True, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "CREASON", "Cancel Reason", 150, True, True, False, True, True, False, dgIndex, False)
        dgIndex = dgIndex + 1
        GrdColAdd(dgMGrid, "TABID", "TABID", 50, True, False, False, True, True, False, dgIndex, False)
        ' CHK1 is built directly as a checkbox column rather than through GrdColAdd. It is
        ' editable and asks for display position 0.
        Dim COLChk1 As New DataGridViewCheckBoxColumn()
        COLChk1.Name = "CHK1"
        COLChk1.HeaderText = "Tick"
        COLChk1.DisplayIndex = 0
        COLChk1.Width = 30
        COLChk1.ReadOnly = False
        dgMGrid.Columns.Add(COLChk1)
        ' The flag is set before the GrdAddExtra calls. If one of those calls fails, a later call
        ' still will not try to add the columns again.
        MasterGridCol = True
        GrdAddExtra(dgMGrid, "STATUS", True, "")
        GrdAddExtra(dgMGrid, "DOCDATE", False, "")
        GrdAddExtra(dgMGrid, "DOCDATESTR", True, "")
        GrdAddExtra(dgMGrid, "DOCNO", True, "")
        GrdAddExtra(dgMGrid, "PNAME", True, "")
        GrdAddExtra(dgMGrid, "PGSTIN", True, "")
        GrdAddExtra(dgMGrid, "PSTATE", True, "")
        GrdAddExtra(dgMGrid, "PPIN", False, "")
        GrdAddExtra(dgMGrid, "CNAME", True, "")
        GrdAddExtra(dgMGrid, "CGSTIN", True, "")
        GrdAddExtra(dgMGrid, "CSTATE", True, "")
        GrdAddExtra(dgMGrid, "CPIN", False, "")
        GrdAddExtra(dgMGrid, "EBILLDATE", False, "")
        GrdAddExtra(dgMGrid, "EBILLDATESTR", True, "")
        GrdAddExtra(dgMGrid, "EBILLNO", True, "")

        ' "N2" is the .NET numeric format with two decimals and group separators, so 12345.6 shows
        ' as 12,345.60 under an English culture.
        GrdAddExtra(dgMGrid, "GOODSVAL", False, "N2")
        GrdAddExtra(dgMGrid, "TOTALDISC", False, "N2")
        GrdAddExtra(dgMGrid, "NETVAL", False, "N2")
        GrdAddExtra(dgMGrid, "TOTALSGST", False, "N2")
        GrdAddExtra(dgMGrid, "TOTALCGST", False, "N2")
        GrdAddExtra(dgMGrid, "TOTALIGST", False, "N2")
        GrdAddExtra(dgMGrid, "TOTALCESS", False, "N2")
        GrdAddExtra(dgMGrid, "TOTALVAL", False, "N2")
        GrdAddExtra(dgMGrid, "GSCOUNT", False, "")
        GrdAddExtra(dgMGrid, "PSTATE", True, "")
        GrdAddExtra(dgMGrid, "SUPTYPE", True, "")
        GrdAddExtra(dgMGrid, "DOCTYPE", True, "")
        GrdAddExtra(dgMGrid, "RNDOF", False, "")
        GrdAddExtra(dgMGrid, "TADDVAL", False, "")
        GrdAddExtra(dgMGrid, "CMONTH", False, "")
        GrdAddExtra(dgMGrid, "TRANSDOCDATE", False, "")
        GrdAddExtra(dgMGrid, "TRANSDOCDATESTR", True, "")
        GrdAddExtra(dgMGrid, "TRANSDOCNO", True, "")
        GrdAddExtra(dgMGrid, "CEWBILLID", False, "")
        GrdAddExtra(dgMGrid, "CREASON", True, "")
        GrdAddExtra(dgMGrid, "TABID", False, "")
        GrdAddExtra(dgMGrid, "CHK1", False, "")
    End Sub
    ''' <summary>
    ''' Starts a new record by clearing both modify flags and the entry panel, then showing the
    ''' entry panel in place of the master grid.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ModifyFlg = False
        BModifyFlg = False
        LblCount.Text = ""
        ClearText(Me, pnlMEntry)
        PnlCEntry.Visible = False
        ' pnlCGrid is set again further down, and that later True is the value that stays.
        pnlCGrid.Visible = False
        BtnMNext.Visible = True
        pnlPartBEntry.Visible = False
        PnlCEntry.Visible = False
        pnlCGrid.Visible = True
        btnJsonGenerate1.Visible = False
        btnDnew.Enabled = True
        btnDModify.Enabled = True
        btnDRemove.Enabled = True
        BtnSave.Visible = True
        btnMBack.Visible = True
        pnlMGrid.Visible = False
        pnlMEntry.Visible = True
        pnlMEntry.Enabled = True
        VehicleVisible(True)
        pnlMEntry.BringToFront()
        ' Focus goes to the supply type box as the first field of the new entry.
        cmbSupplyType.Focus()
    End Sub
    ''' <summary>
    ''' Passes one visibility flag to SetBtnVis together with the detail buttons, the save and back
    ''' buttons, and the search label and box.
    ''' </summary>
    Public Sub BtnCVis(ByVal VisTr As Boolean)
        SetBtnVis(VisTr, btnDnew, btnDModify, btnDRemove, BtnSave, BtnSave, btnMBack, lblCSearch, TxtSearch, Nothing, Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Acts only when the grid has rows and a current row, so an empty grid makes the button do
    ''' nothing.
    ''' </summary>
    Private Sub btnModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModify.Click
        If dgMGrid.RowCount > 0 Then
            If Not IsNothing(dgMGrid.CurrentRow) Then
                ' The current cell's row and column are stored in form fields before the grid is
                ' hidden.
                Dg0RowIndex = dgMGrid.CurrentCell.RowIndex
                Dg0ColIndex = dgMGrid.CurrentCell.ColumnIndex
                ' TabId is taken from the hidden TABID column before MASTERSHOWRECORD is called.
                TabId = dgMGrid.CurrentRow.Cells("TABID").Value
                Try
                    ' Marks the master record as being modified while clearing the Part B modify
                    ' flag.
                    ModifyFlg = True
                    BModifyFlg = False
                    pnlBEntry.Visible = False
                    pnlMGrid.Visible = False
                    btnJsonGenerate1.Visible = False
                    pnlMEntry.Enabled = True
                    pnlMEntry.Visible = True
                    pnlMEntry.BringToFront()
                    MASTERSHOWRECORD()
                    ' This check runs after MASTERSHOWRECORD, so it sees the loaded record. A
                    ' record with an EWB number hides BtnMNext, and because of Trim a number made
                    ' only of spaces counts as empty.
                    If txtEBillNo.Text.Trim <> "" Then
                        BtnMNext.Visible = False
                    Else
                        BtnMNext.Visible = True
                    End If
                    cmbSupplyType.Focus()
                Catch ex As Exception
                    ' Any failure while switching panels or loading the record is shown in a
                    ' message box. The flags and panels set before the failure stay as they are.
                    MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
                End Try
            End If
        End If
    End Sub
End Class
End Namespace
