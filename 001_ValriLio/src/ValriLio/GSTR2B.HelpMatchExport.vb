' Runs a party lookup panel on the GSTR2B form and matches purchase invoices and debit/credit
' notes against GSTR2BMAST rows. HelpBtn sets HelpSourceFlag and cmdHelpStr, fills dgHelp, builds
' its columns through HelpGridHeader and disables the grid behind the panel, which BtnHclose_Click
' enables again. The type and state combos store filter fragments in HPeriodStr and
' HSupplyTypeStr, and HFillGridDetails appends them to the base query. Picking a row sets
' OutGSTINStr and calls FillGridDetails before closing. BtnMatchdata_Click clears earlier match
' flags for the chosen period, then calls MatchDataWith2A month by month and stops at the first
' month that fails.
Imports System.Data.OleDb
Imports System.Net.Mail
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports WinForms = System.Windows.Forms

Namespace ValriLio
Partial Public Class GSTR2B
    Inherits Form

    ''' <summary>
    ''' Does nothing unless one of the four data panels is showing. Only the BtnHelpDlt visibility
    ''' chosen from xOutside lasts, because btnHelpAddMore is hidden again below and shown only for
    ''' HelpFlag 1.
    ''' </summary>
    Public Sub HelpBtn(ByVal HelpFlag As Integer)
        If PnlMain.Visible = True Or pnlGrid.Visible = True Or pnl2ANew.Visible = True Or PnlGrid2A.Visible = True Then
            If xOutside = True Then
                btnHelpAddMore.Visible = False
                btnHelpAddMore.Visible = False
                BtnHelpDlt.Visible = True
            Else
                btnHelpAddMore.Visible = True
                btnHelpAddMore.Visible = True
                BtnHelpDlt.Visible = False
            End If
            ' Clearing HelpGridCol makes HelpGridHeader rebuild the columns for the new
            ' HelpSourceFlag.
            HelpGridCol = False
            HelpSourceFlag = HelpFlag
            btnHelpAddMore.Visible = False
            ' RetHelpQueryStr is emptied so no extra clause from an earlier lookup is appended to
            ' the new query.
            RetHelpQueryStr = ""
            Select Case HelpFlag
                Case 1 'GSTIN
                    ' For any other PartyTable value, cmdHelpStr keeps whatever query it held
                    ' before.
                    If PartyTable = "Recepient" Then
                        Me.LblTitle.Text = "RECIPIENT MASTER"
                        ' The parentheses keep the TYPE/VIEWCS choice together, so filters later
                        ' joined with AND apply to both branches. A party with VIEWCS='Y' appears
                        ' in both the recipient and the supplier list.
                        cmdHelpStr = "Select NAME,GSTNO,GREGTYPE,STATE,SRNO from PARTY WHERE (TYPE=" & T_CUSTOMER & " OR VIEWCS = 'Y')"
                    ElseIf PartyTable = "Supplier" Then
                        Me.LblTitle.Text = "SUPPLIER MASTER"
                        cmdHelpStr = "Select NAME,GSTNO,GREGTYPE,STATE,SRNO from PARTY WHERE (TYPE=" & T_SUPPLIER & " OR VIEWCS = 'Y')"
                    End If
                    btnHelpAddMore.Visible = True
            End Select
            ' The same ORDER BY suffix is used by HFillGridDetails and pnlHelp_EnabledChanged, so
            ' the row order stays the same after every refill.
            FillGridData(structC.Con, cmdHelpStr & RetHelpQueryStr & " ORDER BY NAME,SRNO", dgHelp)
            Me.LblHcnt.Text = dgHelp.RowCount
            HelpGridHeader()
            Me.txtHSearch.Text = ""
            Select Case HelpFlag
                Case 1
                    ' Index 0 "All" means no filter, because CmbType_SelectedIndexChanged clears
                    ' the filter for index 0. The other texts go into the WHERE clause unchanged,
                    ' so they must match the GREGTYPE values stored in PARTY.
                    LblACC.Text = "Type of A/C"
                    Me.CmbType.Items.Clear()
                    Me.CmbType.Items.Insert(0, "All")
                    Me.CmbType.Items.Insert(1, "Unknown")
                    Me.CmbType.Items.Insert(2, "Regular")
                    Me.CmbType.Items.Insert(3, "Consumer")
                    Me.CmbType.Items.Insert(4, "Unregistered")
                    Me.CmbType.Items.Insert(5, "Composite")
                    Me.CmbType.Items.Insert(6, "ISD")
                    Me.CmbType.Items.Insert(7, "UIN Holder")
                    Me.Lblstate.Text = "State"
                    FillStateList(Me.CmbHState)
                    ' "All" is inserted after FillStateList, so it takes index 0 and moves every
                    ' state down by one position.
                    Me.CmbHState.Items.Insert(0, "All")
                ' Several inserts reuse the same index, so the list order is not the insertion
                ' order. Tracing it gives All, 0, 0.1, 1.5, 3, 7.5, 12, 18, 28, 5, 1, 0.25. The
                ' combo handlers build filters only for HelpSourceFlag 1, so a choice here only
                ' triggers a refill.
                Case 2
                    LblACC.Text = "GST Rate"
                    Me.CmbType.Items.Clear()
                    Me.CmbType.Items.Insert(0, "All")
                    Me.CmbType.Items.Insert(1, "0")
                    Me.CmbType.Items.Insert(2, "0.1")
                    Me.CmbType.Items.Insert(3, "0.25")
                    Me.CmbType.Items.Insert(3, "1")
                    Me.CmbType.Items.Insert(3, "1.5")
                    Me.CmbType.Items.Insert(4, "3")
                    Me.CmbType.Items.Insert(5, "5")
                    Me.CmbType.Items.Insert(5, "7.5")
                    Me.CmbType.Items.Insert(6, "12")
                    Me.CmbType.Items.Insert(7, "18")
                    Me.CmbType.Items.Insert(8, "28")
                    Me.Lblstate.Text = "Unit"
                    ' The unit list is cleared before it is filled, so repeated calls do not add
                    ' duplicate entries.
                    Me.CmbHState.Items.Clear()
                    Me.CmbHState.Items.Insert(0, "All")
                    Me.CmbHState.Items.Insert(1, " BAG - BAGS")
                    Me.CmbHState.Items.Insert(2, " BAL - BALE")
                    Me.CmbHState.Items.Insert(3, " BDL - BUNDLES")
                    Me.CmbHState.Items.Insert(4, " BKL - BUCKLES")
                    Me.CmbHState.Items.Insert(5, "BOU-BILLION OF UNITS")
                    Me.CmbHState.Items.Insert(6, " BOX - BOX")
                    Me.CmbHState.Items.Insert(7, " BTL - BOTTLES")
                    Me.CmbHState.Items.Insert(8, " BUN - BUNCHES")
                    Me.CmbHState.Items.Insert(9, " CAN - CANS")
                    Me.CmbHState.Items.Insert(10, "CBM-CUBIC METERS")
                    Me.CmbHState.Items.Insert(11, "CCM-CUBIC CENTIMETERS")
                    Me.CmbHState.Items.Insert(12, " CMS - CENTIMETERS")
                    Me.CmbHState.Items.Insert(13, " CTN - CARTONS")
                    Me.CmbHState.Items.Insert(14, " DOZ - DOZENS")
                    Me.CmbHState.Items.Insert(15, " DRM - DRUMS")
                    Me.CmbHState.Items.Insert(16, "GGK-GREAT GROSS")
                    Me.CmbHState.Items.Insert(17, " GMS - GRAMMES")
                    Me.CmbHState.Items.Insert(18, " GRS - GROSS")
                    Me.CmbHState.Items.Insert(19, "GYD-GROSS YARDS")
                    Me.CmbHState.Items.Insert(20, " KGS - KILOGRAMS")
                    Me.CmbHState.Items.Insert(21, " KLR - KILOLITRE")
                    Me.CmbHState.Items.Insert(22, " KME - KILOMETRE")
                    Me.CmbHState.Items.Insert(23, " MLT - MILILITRE")
                    Me.CmbHState.Items.Insert(24, " MTR - METERS")
                    Me.CmbHState.Items.Insert(25, "MTS-METRIC TON")
                    Me.CmbHState.Items.Insert(26, " NOS - NUMBERS")
                    Me.CmbHState.Items.Insert(27, " PAC - PACKS")
                    Me.CmbHState.Items.Insert(28, " PCS - PIECES")
                    Me.CmbHState.Items.Insert(29, " PRS - PAIRS")
                    Me.CmbHState.Items.Insert(30, " QTL - QUINTAL")
                    Me.CmbHState.Items.Insert(31, " ROL - ROLLS")
                    Me.CmbHState.Items.Insert(32, "SET-SETS")
                    Me.CmbHState.Items.Insert(33, "SQF-SQUARE FEET")
                    Me.CmbHState.Items.Insert(34, "SQM-SQUARE METERS")
                    Me.CmbHState.Items.Insert(35, "SQY-SQUARE YARDS")
                    Me.CmbHState.Items.Insert(36, " TBS - TABLETS")
                    Me.CmbHState.Items.Insert(37, "TGM-TEN GROSS")
                    Me.CmbHState.Items.Insert(38, " THD - THOUSANDS")
                    Me.CmbHState.Items.Insert(39, " TON - TONNES")
                    Me.CmbHState.Items.Insert(40, " TUB - TUBES")
                    Me.CmbHState.Items.Insert(41, "UGS-US GALLONS")
                    Me.CmbHState.Items.Insert(42, " UNT - UNITS")
                    Me.CmbHState.Items.Insert(43, " YDS - YARDS")
                    Me.CmbHState.Items.Insert(44, " OTH - OTHERS")
            End Select
            ' The grid behind the lookup is disabled. BtnHclose_Click enables it again.
            If FormFlag2A2B = 1 Then
                Me.PnlGrid2A.Enabled = False
            Else
                Me.pnlGrid.Enabled = False
            End If
            ' The panel is brought to the front so it covers the disabled grid, and the grid gets
            ' focus so arrow keys and Enter work at once.
            Me.pnlHelp.Visible = True
            Me.pnlHelp.BringToFront()
            Me.txtHSearch.Text = ""
            Me.dgHelp.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Builds the help columns only while HelpGridCol is False, then sets it True so later calls
    ''' only clear rows. The Try around Rows.Clear absorbs the exception DataGridView raises when
    ''' the grid is data-bound.
    ''' </summary>
    Private Sub HelpGridHeader()
        Dim colno As Int32 = 0
        Try
            dgHelp.Rows.Clear()
        Catch ex As Exception
        End Try
        If HelpGridCol = False Then
            Select Case HelpSourceFlag
                Case 1
                    ' colno gives the five columns positions 0 to 4 in order. SRNO passes a
                    ' different fifth argument from the other four columns.
                    GrdColAdd(dgHelp, "NAME", "Name", 350, True, True, False, True, True, False, colno, False)
                    colno = colno + 1
                    GrdColAdd(dgHelp, "GSTNO", "GSTIN", 200, True, True, False, True, True, False, colno, False)
                    colno = colno + 1
                    GrdColAdd(dgHelp, "GREGTYPE", "A/C Type", 150, True, True, False, True, True, False, colno, False)
                    colno = colno + 1
                    GrdColAdd(dgHelp, "STATE", "State", 150, True, True, False, True, True, False, colno, False)
                    colno = colno + 1
                    GrdColAdd(dgHelp, "SRNO", "SRNO", 120, True, False, False, True, True, False, colno, False)
                    GrdAddExtra(dgHelp, "NAME", True, "")
                    GrdAddExtra(dgHelp, "GSTNO", True, "")
                    GrdAddExtra(dgHelp, "GREGTYPE", True, "")
                    GrdAddExtra(dgHelp, "STATE", True, "")
                    GrdAddExtra(dgHelp, "SRNO", True, "")
            End Select
            ' The flag is set even when HelpSourceFlag matched no case, so no columns are added
            ' until HelpBtn clears the flag again.
            HelpGridCol = True
            Try
                ' Styling errors are ignored so that a font problem cannot block the lookup.
                dgHelp.RowTemplate.Height = 25
                dgHelp.ColumnHeadersHeight = 40
                dgHelp.ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 11)
                dgHelp.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.[Single]
                dgHelp.DefaultCellStyle.Font = New Font("Arial", 11, FontStyle.Regular)
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub btnHelpAddMore_Click(sender As Object, e As EventArgs) Handles btnHelpAddMore.Click
    End Sub
    Private Sub btnHelpModifyMore_Click(sender As Object, e As EventArgs) Handles btnHelpModifyMore.Click
    End Sub
    ''' <summary>
    ''' Copies NAME from the current row into TxtPartyHelp and builds OutGSTINStr with single quotes
    ''' doubled, e.g. A'B Traders becomes NAME='A''B Traders'. FillGridDetails runs before the panel
    ''' closes. Any exception, such as a null cell value, is swallowed and the panel stays open.
    ''' </summary>
    Private Sub btnHSelect_Click(sender As Object, e As EventArgs) Handles btnHSelect.Click
        Try
            If dgHelp.RowCount > 0 Then
                Me.TxtPartyHelp.Text = dgHelp.CurrentRow.Cells("NAME").Value
                If TxtPartyHelp.Text <> "" Then
                    OutGSTINStr = " NAME='" & TxtPartyHelp.Text.Trim.Replace("'", "''") & "'"
                Else
                    OutGSTINStr = ""
                End If
                Call FillGridDetails()
                BtnHclose_Click(sender, e)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' A double-click behaves exactly like the Select button.
    ''' </summary>
    Private Sub dgHelp_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgHelp.CellMouseDoubleClick
        btnHSelect_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Does nothing if the panel is already hidden, so callers such as BtnHelpDlt_Click can call it
    ''' without checking. FormFlag2A2B decides which grid to re-enable: PnlGrid2A/Dg2A when it is 1,
    ''' otherwise pnlGrid/DgGrid.
    ''' </summary>
    Private Sub BtnHclose_Click(sender As Object, e As EventArgs) Handles BtnHclose.Click
        If pnlHelp.Visible = True Then
            pnlHelp.Visible = False
            Select Case HelpSourceFlag
                Case 1, 2
                    If FormFlag2A2B = 1 Then
                        Me.PnlGrid2A.Enabled = True
                        PnlGrid2A.BringToFront()
                        Dg2A.Focus()
                    Else
                        Me.pnlGrid.Enabled = True
                        pnlGrid.BringToFront()
                        DgGrid.Focus()
                    End If
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Tests the form's Enabled state, not the panel's. The refill uses only cmdHelpStr and
    ''' RetHelpQueryStr, so the combo filters in HPeriodStr and HSupplyTypeStr are not applied here.
    ''' </summary>
    Private Sub pnlHelp_EnabledChanged(sender As Object, e As EventArgs) Handles pnlHelp.EnabledChanged
        If Me.Enabled Then
            If (PnlMain.Visible = True Or pnl2ANew.Visible = True) And pnlHelp.Visible = True Then
                FillGridData(structC.Con, cmdHelpStr & RetHelpQueryStr & " ORDER BY NAME,SRNO", dgHelp)
                Me.txtHSearch.Text = ""
            End If
            Me.LblHcnt.Text = dgHelp.RowCount
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the help query with the combo filters and refills dgHelp. Errors are swallowed, so
    ''' a failed query leaves the previous rows on screen.
    ''' </summary>
    Sub HFillGridDetails()
        Try
            Dim WhereAdd As Boolean = False
            Dim PeriodStr As String = ""
            Dim SupplyTypeStr As String = ""
            ' IndexOf > 0 is enough because the base query starts with Select, so WHERE is never
            ' at position 0. For HelpFlag 1 this is True, and both filters are joined with AND.
            If cmdHelpStr <> "" Then If cmdHelpStr.ToString.ToUpper.IndexOf("WHERE") > 0 Then WhereAdd = True
            If RetHelpQueryStr <> "" Then If WhereAdd = False Then If RetHelpQueryStr.ToString.ToUpper.IndexOf("WHERE") > 0 Then WhereAdd = True
            ' The first filter opens with WHERE when none exists yet and sets WhereAdd, so the
            ' second filter uses AND. Example: type Regular plus a state gives "... OR VIEWCS =
            ' 'Y') AND GREGTYPE='Regular' AND STATE='...'".
            If HPeriodStr <> "" Then
                If WhereAdd = True Then
                    PeriodStr = " AND " & HPeriodStr
                Else
                    PeriodStr = " WHERE " & HPeriodStr
                    WhereAdd = True
                End If
            End If
            If HSupplyTypeStr <> "" Then
                If WhereAdd = True Then
                    SupplyTypeStr = " AND " & HSupplyTypeStr
                Else
                    SupplyTypeStr = " WHERE " & HSupplyTypeStr
                    WhereAdd = True
                End If
            End If
            ' Without a base query there is nothing to refill, so the grid and the count are left
            ' as they are.
            If cmdHelpStr <> "" Then
                FillGridData(structC.Con, cmdHelpStr & RetHelpQueryStr & PeriodStr & SupplyTypeStr & " ORDER BY NAME,SRNO", dgHelp)
                LblHcnt.Text = dgHelp.RowCount
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Index 0 (All) or -1 clears the type filter; other choices are quoted with single quotes
    ''' doubled. The grid is refilled in every case.
    ''' </summary>
    Private Sub CmbType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbType.SelectedIndexChanged
        Select Case HelpSourceFlag
            Case 1
                If Me.CmbType.SelectedIndex > 0 Then
                    HPeriodStr = " GREGTYPE='" & CmbType.Text.Replace("'", "''") & "'"
                Else
                    HPeriodStr = ""
                End If
        End Select
        HFillGridDetails()
    End Sub
    ''' <summary>
    ''' Same pattern as the type combo, but writes the STATE filter into HSupplyTypeStr.
    ''' </summary>
    Private Sub CmbHState_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbHState.SelectedIndexChanged
        Select Case HelpSourceFlag
            Case 1
                If Me.CmbHState.SelectedIndex > 0 Then
                    HSupplyTypeStr = " STATE='" & CmbHState.Text.Replace("'", "''") & "'"
                Else
                    HSupplyTypeStr = ""
                End If
        End Select
        HFillGridDetails()
    End Sub
    ''' <summary>
    ''' Arrow and page keys move focus to the grid, so the user can leave the search box and browse
    ''' rows.
    ''' </summary>
    Private Sub txtHSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtHSearch.KeyDown
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
            Me.dgHelp.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The search runs on the column of the current cell, so it needs at least one row and a
    ''' current cell.
    ''' </summary>
    Private Sub txtHSearch_TextChanged(sender As Object, e As EventArgs) Handles txtHSearch.TextChanged
        If dgHelp.Rows.Count >= 1 Then
            If Not IsNothing(dgHelp.CurrentCell) Then
                Call Check4Search(dgHelp, dgHelp.CurrentCell.ColumnIndex, txtHSearch)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Keys typed in the grid are passed to the search box, so typing searches without focusing
    ''' txtHSearch first.
    ''' </summary>
    Private Sub dgHelp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles dgHelp.KeyPress
        DGrdForSearch(e.KeyChar, txtHSearch)
    End Sub
    Private Sub dgHelp_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgHelp.CellEnter
        ClearSearchTB(e, txtHSearch, Nothing)
    End Sub
    ''' <summary>
    ''' Enter selects the row; Handled stops the grid from also moving to the next row.
    ''' </summary>
    Private Sub dgHelp_KeyDown(sender As Object, e As KeyEventArgs) Handles dgHelp.KeyDown
        If e.KeyCode = Keys.Enter Then
            If pnlHelp.Visible = True Then btnHSelect_Click(sender, e)
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Clears the party box for the active mode and empties OutGSTINStr, then closes the panel and
    ''' refreshes the main grid without the party filter.
    ''' </summary>
    Private Sub BtnHelpDlt_Click(sender As Object, e As EventArgs) Handles BtnHelpDlt.Click
        If FormFlag2A2B = 1 Then
            TxtPartyHelp2A.Text = ""
        Else
            TxtPartyHelp.Text = ""
        End If
        OutGSTINStr = ""
        BtnHclose_Click(sender, e)
        FillGridDetails()
    End Sub
    ''' <summary>
    ''' cmbMonth index 13 to 16 picks a quarter, 17 the whole year, and any other index the single
    ''' month CMonth. Example: index 14 gives months 7 to 9 and a period filter IN the three strings
    ''' GetGSTRPeriodMMYYYY returns for 7, 8 and 9 of CurrYear.
    ''' </summary>
    Private Sub BtnMatchdata_Click(sender As Object, e As EventArgs) Handles BtnMatchdata.Click
        Dim PRPeriodStr As String = ""
        Dim GSTRPeriodStr As String = ""
        Dim FOMonth As Integer = CMonth
        Dim TOMonth As Integer = CMonth
        Select Case cmbMonth.SelectedIndex
            Case 13
                FOMonth = 4 : TOMonth = 6
                GSTRPeriodStr = " GSTR2BPERIOD IN ('" & GetGSTRPeriodMMYYYY(4, CurrYear) & "','" & GetGSTRPeriodMMYYYY(5, CurrYear) & "','" & GetGSTRPeriodMMYYYY(6, CurrYear) & "')"
            Case 14
                FOMonth = 7 : TOMonth = 9
                GSTRPeriodStr = " GSTR2BPERIOD IN ('" & GetGSTRPeriodMMYYYY(7, CurrYear) & "','" & GetGSTRPeriodMMYYYY(8, CurrYear) & "','" & GetGSTRPeriodMMYYYY(9, CurrYear) & "')"
            Case 15
                FOMonth = 10 : TOMonth = 12
                GSTRPeriodStr = " GSTR2BPERIOD IN ('" & GetGSTRPeriodMMYYYY(10, CurrYear) & "','" & GetGSTRPeriodMMYYYY(11, CurrYear) & "','" & GetGSTRPeriodMMYYYY(12, CurrYear) & "')"
            Case 16
                FOMonth = 1 : TOMonth = 3
                GSTRPeriodStr = " GSTR2BPERIOD IN ('" & GetGSTRPeriodMMYYYY(1, CurrYear) & "','" & GetGSTRPeriodMMYYYY(2, CurrYear) & "','" & GetGSTRPeriodMMYYYY(3, CurrYear) & "')"
            Case 17
                ' The whole year leaves GSTRPeriodStr empty, so the two resets below run without a
                ' WHERE and clear every invoice and note.
                FOMonth = 1 : TOMonth = 12
                GSTRPeriodStr = ""
            Case Else
                GSTRPeriodStr = " GSTR2BPERIOD='" & GetGSTRPeriodMMYYYY(CMonth, CurrYear) & "'"
        End Select
        Try
            ' Records stamped in an earlier run with this period are reset to 'N' and lose their
            ' period before matching runs again, so a rerun does not keep stale matches.
            DBQuery(structY.Con, "UPDATE IMPUINVMAST SET GSTR2BMATCHFLAG='N',GSTR2BPERIOD='' " & IIf(GSTRPeriodStr.Trim() = "", "", " WHERE " & GSTRPeriodStr), True, True, "")
            DBQuery(structY.Con, "UPDATE IMDBCRNOTE SET GSTR2BMATCHFLAG='N',GSTR2BPERIOD='' " & IIf(GSTRPeriodStr.Trim() = "", "", " WHERE " & GSTRPeriodStr), True, True, "")
            ' Each month resets its GSTR2BMAST rows by CMONTH just before matching that month.
            For Li As Integer = FOMonth To TOMonth
                DBQuery(structY.Con, "UPDATE GSTR2BMAST SET GSTR2BMATCHFLAG='N',GSTR2APERIOD='' WHERE CMONTH=" & Li, True, True, "")
                ' If a month fails, MatchDataWith2A has already shown the error; Exit Sub skips
                ' the grid refresh and the success message.
                If Not CBool(MatchDataWith2A(Li)) Then Exit Sub
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try
        FillGridDetails()
        MsgBox("Data matching process completed successfully ...", MsgBoxStyle.Information)
    End Sub
    ''' <summary>
    ''' Runs up to four passes for one month: B2B invoices against B2B rows (ISAMEND=0), amended
    ''' invoices against B2BA rows (ISAMEND=1), and notes against CDNR and CDNRA rows in the same
    ''' way. A pair matches when number, date, date string, GSTIN and party name are all equal. Both
    ''' sides get flag 'Y' and the local record is stamped with PeriodText.
    ''' </summary>
    Private Function MatchDataWith2A(xMonth As Integer) As Object
        Try
            ' The condition carries the b. alias for the joined updates; the COUNT checks strip it
            ' with Replace because they read GSTR2BMAST without an alias.
            Dim GSTR2Bmonth As String = " b.CMONTH=" & xMonth
            Dim PeriodText As String = GetGSTRPeriodMMYYYY(xMonth, CurrYear)
            ' A pass runs only when GSTR2BMAST holds rows of that title for the month, so empty
            ' sections cost no update.
            If GetValue(structY.Con, " SELECT COUNT(*) FROM GSTR2BMAST WHERE LBLTITLE='B2B' AND " & GSTR2Bmonth.Replace("b.", ""), True) > 0 Then
                DBQuery(structY.Con, "UPDATE IMPUINVMAST a INNER JOIN GSTR2BMAST b ON a.INVDATE=b.BILLDATE SET a.GSTR2BMATCHFLAG = 'Y',b.GSTR2BMATCHFLAG='Y',a.GSTR2BPERIOD='" & PeriodText & "' WHERE " & GSTR2Bmonth & " AND a.LBLTITLE='B2B' AND b.LBLTITLE='B2B' AND a.ISAMEND=0 AND a.INVNO=b.BILLNO AND a.INVDATESTR=b.BILLDATESTR AND a.PGSTIN=b.PGSTIN AND a.PNAME=b.PNAME ", True, True, "")
                ' UpdtGSTR2BPeriod receives a SELECT with the same join and filters as the update
                ' above, returning CMONTH and FINYEAR of each matched record with the tabid of its
                ' GSTR2BMAST row.
                UpdtGSTR2BPeriod("SELECT a.CMONTH,a.FINYEAR,b.tabid FROM IMPUINVMAST a,GSTR2BMAST b WHERE " & GSTR2Bmonth & " AND a.INVDATE=b.BILLDATE AND a.LBLTITLE='B2B' AND b.LBLTITLE='B2B' AND a.ISAMEND=0 AND a.INVNO=b.BILLNO AND a.INVDATESTR=b.BILLDATESTR AND a.PGSTIN=b.PGSTIN AND a.PNAME=b.PNAME")
            End If
            If GetValue(structY.Con, " SELECT COUNT(*) FROM GSTR2BMAST WHERE LBLTITLE='B2BA' AND " & GSTR2Bmonth.Replace("b.", ""), True) > 0 Then
                DBQuery(structY.Con, "UPDATE IMPUINVMAST a INNER JOIN GSTR2BMAST b ON a.INVDATE=b.BILLDATE SET a.GSTR2BMATCHFLAG = 'Y',b.GSTR2BMATCHFLAG='Y',a.GSTR2BPERIOD='" & PeriodText & "' WHERE " & GSTR2Bmonth & " AND a.LBLTITLE='B2B' AND b.LBLTITLE='B2BA' AND a.ISAMEND=1 AND a.INVNO=b.BILLNO AND a.INVDATESTR=b.BILLDATESTR AND a.PGSTIN=b.PGSTIN AND a.PNAME=b.PNAME ", True, True, "")
                UpdtGSTR2BPeriod("SELECT a.CMONTH,a.FINYEAR,b.tabid FROM IMPUINVMAST a,GSTR2BMAST b WHERE " & GSTR2Bmonth & " AND a.INVDATE=b.BILLDATE AND a.LBLTITLE='B2B' AND b.LBLTITLE='B2BA' AND a.ISAMEND=1 AND a.INVNO=b.BILLNO AND a.INVDATESTR=b.BILLDATESTR AND a.PGSTIN=b.PGSTIN AND a.PNAME=b.PNAME ")
            End If
            If GetValue(structY.Con, " SELECT COUNT(*) FROM GSTR2BMAST WHERE LBLTITLE='CDNR' AND " & GSTR2Bmonth.Replace("b.", ""), True) > 0 Then
                ' Notes are matched on OCDNO/OCDDATE instead of INVNO/INVDATE and only when
                ' INVTYPE is 'B2B', ASSFLAG is not 1 and OUTTYPE is 'I'.
                DBQuery(structY.Con, "UPDATE IMDBCRNOTE a INNER JOIN GSTR2BMAST b ON a.OCDDATE=b.BILLDATE SET a.GSTR2BMATCHFLAG = 'Y',b.GSTR2BMATCHFLAG='Y',a.GSTR2BPERIOD='" & PeriodText & "' WHERE " & GSTR2Bmonth & " AND a.INVTYPE='B2B' AND b.LBLTITLE='CDNR' AND a.ISAMEND=0 AND a.OCDNO=b.BILLNO AND a.OCDDATESTR=b.BILLDATESTR AND a.PGSTIN=b.PGSTIN AND a.PNAME=b.PNAME AND a.ASSFLAG<>1 AND a.OUTTYPE='I' ", True, True, "")
                UpdtGSTR2BPeriod("SELECT a.CMONTH,a.FINYEAR,b.tabid FROM IMDBCRNOTE a,GSTR2BMAST b WHERE " & GSTR2Bmonth & " AND a.OCDDATE=b.BILLDATE AND a.INVTYPE='B2B' AND b.LBLTITLE='CDNR' AND a.ISAMEND=0 AND a.OCDNO=b.BILLNO AND a.OCDDATESTR=b.BILLDATESTR AND a.PGSTIN=b.PGSTIN AND a.PNAME=b.PNAME AND a.ASSFLAG<>1 AND a.OUTTYPE='I' ")
            End If
            If GetValue(structY.Con, " SELECT COUNT(*) FROM GSTR2BMAST WHERE LBLTITLE='CDNRA' AND " & GSTR2Bmonth.Replace("b.", ""), True) > 0 Then
                DBQuery(structY.Con, "UPDATE IMDBCRNOTE a INNER JOIN GSTR2BMAST b ON a.OCDDATE=b.BILLDATE SET a.GSTR2BMATCHFLAG = 'Y',b.GSTR2BMATCHFLAG='Y',a.GSTR2BPERIOD='" & PeriodText & "' WHERE " & GSTR2Bmonth & " AND a.INVTYPE='B2B' AND b.LBLTITLE='CDNRA' AND a.ISAMEND=1 AND a.OCDNO=b.BILLNO AND a.OCDDATESTR=b.BILLDATESTR AND a.PGSTIN=b.PGSTIN AND a.PNAME=b.PNAME AND a.ASSFLAG<>1 AND a.OUTTYPE='I'", True, True, "")
                UpdtGSTR2BPeriod("SELECT a.CMONTH,a.FINYEAR,b.tabid FROM IMDBCRNOTE a,GSTR2BMAST b WHERE " & GSTR2Bmonth & " AND a.OCDDATE=b.BILLDATE AND a.INVTYPE='B2B' AND b.LBLTITLE='CDNRA' AND a.ISAMEND=1 AND a.OCDNO=b.BILLNO AND a.OCDDATESTR=b.BILLDATESTR AND a.PGSTIN=b.PGSTIN AND a.PNAME=b.PNAME AND a.ASSFLAG<>1 AND a.OUTTYPE='I'")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
        ' Returns False when a step threw, so the caller stops before the completion message.
        Return True
    End Function

    ''' <summary>
    ''' PnlMain is disabled while the export panel is open; BtnExportClose_Click enables it again.
    ''' </summary>
    Private Sub BtnExport_Click(sender As Object, e As EventArgs) Handles BtnExport.Click
        PnlMain.Enabled = False
        PnlExport.Visible = True
        PnlExport.BringToFront()
    End Sub
    Private Sub BtnExpProceed_Click(sender As Object, e As EventArgs) Handles BtnExpProceed.Click
    End Sub
    Private Sub BtnExportClose_Click(sender As Object, e As EventArgs) Handles BtnExportClose.Click
        PnlExport.Visible = False
        PnlMain.Enabled = True
    End Sub
    Private Sub btnImportGSTR2B_Click(sender As Object, e As EventArgs) Handles btnImportGSTR2B.Click
    End Sub
    ''' <summary>
    ''' The import and download controls are hidden on every change and shown again only when
    ''' FormFlag2A2B is 2, a month after index 0 is chosen, and either CurrYear is 2020 with index 4
    ''' or higher or CurrYear is 2021 or later. lblDefDPath is shown here but is not hidden at the
    ''' start of this handler.
    ''' </summary>
    Private Sub cmbMonth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMonth.SelectedIndexChanged
        btnImportGSTR2B.Visible = False
        btnDownloadGSTR2BExcel.Visible = False
        lblCopyPath.Visible = False
        If FormFlag2A2B = 2 Then
            If Me.cmbMonth.SelectedIndex > 0 Then
                If (CurrYear = 2020 And Me.cmbMonth.SelectedIndex >= 4) Or CurrYear >= 2021 Then
                    btnImportGSTR2B.Visible = True
                    btnDownloadGSTR2BExcel.Visible = True
                    lblCopyPath.Visible = True
                    lblDefDPath.Visible = True
                End If
            End If
        End If
    End Sub

End Class
End Namespace
