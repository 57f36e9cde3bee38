' E-way bill entry form: on load it hides itself, sets the master and detail table names, fills
' the state combos, builds the SELECT text for both tables, loads the master grid and then shows
' either the grid or a fresh entry panel. FillGridDetails appends the current filter strings to
' cmdMstr, and GridColor then shades each row by whether it already has an e-way bill number.
' MasterGridHeader builds the grid columns only once, guarded by the MasterGridCol flag. Keys and
' the close button are routed to panel-specific handlers, so the same key acts differently
' depending on which panel is showing.
Namespace ValriLio
Partial Public Class CEWBILLEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The help panel's visibility is the first thing btnClose_Click checks, so an open help panel
    ''' is always closed before anything else.
    ''' </summary>
    Friend WithEvents pnlHelp As System.Windows.Forms.Panel
    Friend WithEvents btnHSelect As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents CmbHState As System.Windows.Forms.ComboBox
    Friend WithEvents Lblstate As System.Windows.Forms.Label
    Friend WithEvents CmbHType As System.Windows.Forms.ComboBox
    Friend WithEvents btnHelpModifyMore As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnHclose As System.Windows.Forms.Button
    Friend WithEvents btnHelpAddMore As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents txtHSearch As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblHcnt As System.Windows.Forms.Label
    Friend WithEvents LblACC As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents dgHelp As System.Windows.Forms.DataGridView
    Friend WithEvents btnEWBSelect As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnOnlineCEWB As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnCEWBXlsExport As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents chkTickAll As System.Windows.Forms.CheckBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents cmbQEBillType As System.Windows.Forms.ComboBox
    Friend WithEvents btnCEWBOnlinePrint As mySWTOOL.melraRel.MyButton.StylishButton

    ''' <summary>
    ''' When CallFrmFlag is -1 the MDI toolbar is re-enabled. Otherwise the GPurcSale form is
    ''' re-enabled and brought forward, but only if it is already visible.
    ''' </summary>
    Private Sub CEWBILLEntry_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If CallFrmFlag = -1 Then
            If MDISAcc.ToolStrip2.Enabled = False Then MDISAcc.ToolStrip2.Enabled = True
        Else
            If GPurcSale.Visible Then
                GPurcSale.Visible = True
                GPurcSale.Enabled = True
                GPurcSale.BringToFront()
            End If
        End If
    End Sub
    Private Sub CEWBILLEntry_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' And binds tighter than Or, so this reads as (Alt+F4) Or Escape. Plain Escape also closes
        ' one level, and Alt+F4 is caught here before the F4 remove branch below.
        If e.Alt = True And e.KeyCode = Keys.F4 Or e.KeyCode = Keys.Escape Then
            btnClose_Click(sender, e)
            e.Handled = True
            Exit Sub
        ElseIf e.KeyCode = Keys.F1 Then
            ' F1 opens party help only while the detail entry panel is up; otherwise the key is
            ' left unhandled.
            If PnlCEntry.Visible = True Then
                Call BtnPHelp_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F2 Then
            e.Handled = True
            ' F2, F3 and F4 act on the grid view when it is visible, and on the entry panel
            ' otherwise; with neither visible they do nothing but are still marked handled.
            If pnlMGrid.Visible = True Then
                Call btnNew_Click(sender, e)
            ElseIf pnlMEntry.Visible = True Then
                Call btnDnew_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F3 Then
            e.Handled = True
            If pnlMGrid.Visible = True Then
                Call btnModify_Click(sender, e)
            ElseIf pnlMEntry.Visible = True Then
                Call btnEWBSelect_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F4 Then
            e.Handled = True
            If pnlMGrid.Visible = True Then
                Call btnRemove_Click(sender, e)
            ElseIf pnlMEntry.Visible = True Then
                Call btnDRemove_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F6 Then
            ' F6 tests pnlMEntry.Enabled rather than Visible, unlike the F2–F4 branches.
            If PnlCEntry.Visible = True Then
                Call btnDBack_Click(sender, e)
            ElseIf pnlMEntry.Enabled Then
                Call btnMBack_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F10 Then
            If PnlCEntry.Visible = True Then
                Call btnDSave_Click(sender, e)
            ElseIf pnlMEntry.Enabled Then
                Call BtnSave_Click(sender, e)
            End If
            ' Handled is set even when neither panel allows a save, so F10 never reaches the
            ' default handling.
            e.Handled = True
        End If
    End Sub
    Private Sub CEWBILLEntry_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The form stays hidden while it is being laid out; both branches at the end call
            ' Show.
            Me.Hide()
            Call Tool.SetFrmLocation(Me, -1, -1, -1, False)
            ' These names must be set before cmdMstr and cmdDstr, because they are concatenated
            ' into the FROM clauses.
            MasterTable = "CEBILLMAST" : DataTable = "EBILLMAST"
            lblHeader.Text = "E-WAY BILL ENTRY"
            Try
                ' The empty Catch lets the load continue with whatever states were added if
                ' filling a list fails.
                Call Tool.FillStateList(cmbPState) : Call Tool.FillStateList(cmbQState)
                ' The placeholders are inserted after filling, so index 0 is "select" in the entry
                ' combo and "All" in the query combo.
                cmbPState.Items.Insert(0, "select") : cmbQState.Items.Insert(0, "All")
            Catch ex As Exception
            End Try
            ' No WHERE or ORDER here; FillGridDetails appends filters and ORDER BY TABID. The
            ' column names must match those configured in MasterGridHeader.
            cmdMstr = "Select CHK,STATE,PLACE,VEHICLENO,TRANSTYPEID,TRANSDOCNO,TRANSDOCDATE,TRANSDOCDATESTR,EBILLNO,EBILLDATE,EBILLDATESTR,EWBCOUNT,CMONTH,TABID"
            cmdMstr += " From " & MasterTable
            cmdDstr = "Select EBILLNO,EBILLDATE,EBILLDATESTR,PNAME,PGSTIN,PSTATE,CNAME,CGSTIN,CSTATE,DOCDATE,DOCDATESTR,DOCNO,TOTALVAL,"
            cmdDstr += "SUPTYPE,DOCTYPE,CMONTH,TABID,CEWBILLID"
            cmdDstr += " From " & DataTable
            Call FillGridDetails()
            Call MasterGridHeader()
            ' With no saved rows, the form opens straight into a new entry with focus on the
            ' transport-type combo instead of an empty grid.
            If dgMGrid.Rows.Count = 0 Then
                Call btnNew_Click(sender, e)
                Me.Show() : Call cmbTransType.Focus()
            Else
                pnlMEntry.Visible = False : pnlMGrid.Visible = True
                pnlMGrid.BringToFront() : Me.Show() : Call dgMGrid.Focus()
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub
    ''' <summary>
    ''' Backs out one level per press: help panel, then an open transport dropdown, then the detail
    ''' panel, then the master entry. The form itself closes only from the grid view.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        If pnlHelp.Visible Then
            Call BtnHclose_Click(sender, e)
        ElseIf pnlMEntry.Visible And cmbTransType.DroppedDown Then
            cmbTransType.DroppedDown = False
        ElseIf pnlMEntry.Visible And PnlCEntry.Visible Then
            Call btnDBack_Click(sender, e)
        ElseIf pnlMEntry.Visible And PnlCEntry.Visible = False Then
            Call btnMBack_Click(sender, e)
        ElseIf pnlMGrid.Visible Then
            Me.Close()
        End If
    End Sub
    Private Sub btnMini_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMini.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
    ''' <summary>
    ''' cWhere records whether a WHERE has been emitted; any non-empty RetMQuery is taken to already
    ''' contain one. Example: RetMQuery empty, TransTypeStr "A", StateTypeStr "B" and EBillTypeStr
    ''' empty give " WHERE A AND B".
    ''' </summary>
    Sub FillGridDetails()
        Try
            Dim cWhere As Boolean = False, TransStr As String = "", StaInvStr As String = "", EBillTypStr As String = ""
            If RetMQuery <> "" Then cWhere = True
            If TransTypeStr <> "" Then
                If cWhere Then
                    TransStr = " AND " & TransTypeStr
                Else
                    TransStr = " WHERE " & TransTypeStr : cWhere = True
                End If
            End If
            If StateTypeStr <> "" Then
                If cWhere Then
                    StaInvStr = " AND " & StateTypeStr
                Else
                    StaInvStr = " WHERE " & StateTypeStr : cWhere = True
                End If
            End If
            If EBillTypeStr <> "" Then
                If cWhere Then
                    EBillTypStr = " AND " & EBillTypeStr
                Else
                    EBillTypStr = " WHERE " & EBillTypeStr : cWhere = True
                End If
            End If
            ' The pieces are joined in a fixed order (base select, RetMQuery, transport, state,
            ' bill type, then ORDER BY TABID), so each filter string must be a bare condition
            ' without its own WHERE or AND.
            Call Tool.FillGridData(Tool.structY.Con, cmdMstr & RetMQuery & TransStr & StaInvStr & EBillTypStr & " ORDER BY TABID", dgMGrid) : Call GridColor()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        ' This sits outside the Try, so the count label is refreshed even when the query fails,
        ' showing whatever rows the grid still holds.
        lblInvCount.Text = dgMGrid.RowCount
    End Sub
    ''' <summary>
    ''' Marks the TRANSDOCNO cell light gray for rows without an e-way bill number and light green
    ''' for rows that have one.
    ''' </summary>
    Sub GridColor()
        Try
            Dim dgGridColor As Color = dgMGrid.DefaultCellStyle.BackColor
            For i = 0 To dgMGrid.RowCount - 1
                ' The per-row Try means a row whose EBILLNO value makes ToString throw keeps its
                ' current colour, and the loop moves on.
                Try
                    If dgMGrid.Rows(i).Cells("EBILLNO").Value.ToString.Trim = "" Then
                        dgMGrid.Rows(i).Cells("TRANSDOCNO").Style.BackColor = Color.LightGray
                    ElseIf dgMGrid.Rows(i).Cells("EBILLNO").Value.ToString.Trim <> "" Then
                        dgMGrid.Rows(i).Cells("TRANSDOCNO").Style.BackColor = Color.LightGreen
                    Else
                        dgMGrid.Rows(i).Cells("TRANSDOCNO").Style.BackColor = dgGridColor
                    End If
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' MasterGridCol makes the column setup run once per form instance, so later reloads through
    ''' FillGridDetails keep the existing columns.
    ''' </summary>
    Private Sub MasterGridHeader()
        If MasterGridCol = False Then
            Dim colIndex As Integer = 0
            ' colIndex runs from 0 to 13, placing the fourteen columns in query order.
            Call Tool.GrdColAdd(dgMGrid, "CHK", "Tick", 30, True, False, False, False, False, True, colIndex, False) : colIndex += 1
            Call Tool.GrdColAdd(dgMGrid, "STATE", "From State", 100, True, True, False, True, True, False, colIndex, False) : colIndex += 1
            Call Tool.GrdColAdd(dgMGrid, "PLACE", "Place", 100, True, True, False, True, True, False, colIndex, False) : colIndex += 1
            Call Tool.GrdColAdd(dgMGrid, "VEHICLENO", "Vehicle No", 100, True, True, False, True, True, False, colIndex, False) : colIndex += 1
            Call Tool.GrdColAdd(dgMGrid, "TRANSTYPEID", "Mode", 100, True, True, False, True, True, False, colIndex, False) : colIndex += 1
            Call Tool.GrdColAdd(dgMGrid, "TRANSDOCNO", "DOC No", 100, True, True, False, True, True, False, colIndex, False) : colIndex += 1
            Call Tool.GrdColAdd(dgMGrid, "TRANSDOCDATE", "DOC Date", 100, True, False, False, True, True, False, colIndex, False) : colIndex += 1
            Call Tool.GrdColAdd(dgMGrid, "TRANSDOCDATESTR", "DOC Date", 100, True, True, False, True, True, False, colIndex, False) : colIndex += 1
            Call Tool.GrdColAdd(dgMGrid, "EBILLNO", "EBILL No", 100, True, True, False, True, True, False, colIndex, False) : colIndex += 1
            Call Tool.GrdColAdd(dgMGrid, "EBILLDATE", "EBILL Date", 100, True, False, False, True, True, False, colIndex, False) : colIndex += 1
            Call Tool.GrdColAdd(dgMGrid, "EBILLDATESTR", "EBILL Date", 100, True, True, False, True, True, False, colIndex, False) : colIndex += 1
            Call Tool.GrdColAdd(dgMGrid, "EWBCOUNT", "EBW Count", 100, True, True, False, True, True, False, colIndex, False) : colIndex += 1
            Call Tool.GrdColAdd(dgMGrid, "CMONTH", "CM", 30, True, True, False, True, True, False, colIndex, False) : colIndex += 1
            Call Tool.GrdColAdd(dgMGrid, "TABID", "TABID", 50, True, False, False, True, True, False, colIndex, False)
            '-----------------------'
            ' Add Tick Column
            '-----------------------'
            Dim chkCol As New DataGridViewCheckBoxColumn
            ' The CHK column added above is replaced by a checkbox column named CHK1 shown first,
            ' so code reading ticks must use CHK1, not CHK.
            dgMGrid.Columns.Remove("CHK")
            chkCol.Name = "CHK1" : chkCol.HeaderText = "Tick" : chkCol.DisplayIndex = 0 : chkCol.Width = 30 : chkCol.ReadOnly = False
            dgMGrid.Columns.Add(chkCol) : MasterGridCol = True
            ' The raw date columns, CMONTH, TABID and CHK1 get False, while the display-date
            ' string columns and the other text columns get True; EWBCOUNT is not passed here.
            Call EWayModule.GrdAddExtra(dgMGrid, "STATE", True, "") : Call EWayModule.GrdAddExtra(dgMGrid, "PLACE", True, "")
            Call EWayModule.GrdAddExtra(dgMGrid, "VEHICLENO", True, "") : Call EWayModule.GrdAddExtra(dgMGrid, "TRANSTYPEID", True, "")
            Call EWayModule.GrdAddExtra(dgMGrid, "TRANSDOCNO", True, "") : Call EWayModule.GrdAddExtra(dgMGrid, "TRANSDOCDATE", False, "")
            Call EWayModule.GrdAddExtra(dgMGrid, "TRANSDOCDATESTR", True, "") : Call EWayModule.GrdAddExtra(dgMGrid, "EBILLNO", True, "")
            Call EWayModule.GrdAddExtra(dgMGrid, "EBILLDATE", False, "") : Call EWayModule.GrdAddExtra(dgMGrid, "EBILLDATESTR", True, "")
            Call EWayModule.GrdAddExtra(dgMGrid, "CMONTH", False, "") : Call EWayModule.GrdAddExtra(dgMGrid, "TABID", False, "")
            Call EWayModule.GrdAddExtra(dgMGrid, "CHK1", False, "")
            ' The skin is applied last, after every column exists, so it covers the added checkbox
            ' column too.
            Call FormSkin.DGridSkin(dgMGrid, -1.0)
        End If
    End Sub

End Class
End Namespace
