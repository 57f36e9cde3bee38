' Lists records in a lookup grid, filters them with two combo boxes, copies a picked row's key
' into an entry panel, runs month-by-month database updates and exports a report file.
' RefreshReport sets FormMode and _baseQuery, fills DgvList, builds columns through SetupGrid,
' fills both filter combos, disables the panel chosen by EditMode and shows PnlLookup on top;
' HideDetailPanel reverses that. The filter handlers build _firstFilter and _cookieValue, which
' ApplyFilters inserts between _baseQuery/_groupClause and the shared trailing fragment. Row
' selection and ResetFilters set _currentFilter and call SaveReport. InsertPeriodRecords runs
' SaveMonthRecords for each month and stops at the first failure, while GenerateReportFile turns
' radio-button choices into text arguments for GenerateReport.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports mySWTOOL.melraRel
Imports mySWTOOL.melraRel.myButton1
Imports mySWTOOL.melraRel.myDataGridView
Imports myGTOOL.imsCombobox
Imports mySWTOOL.imsReports
Imports mySWTOOL.imsExcel
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json.Schema
Imports myGTOOL.GLBConvert
Imports myGTOOL.GLBStringTool
Imports myGTOOL
Imports Newtonsoft.Json.Linq.Extensions
Imports Localization
Imports App.Forms
Imports Reports

Namespace App
Partial Public Class ReportForm3
    Inherits Form

    ''' <summary>
    ''' RefreshReport does anything only while one of these four panels is visible; Panel2 or
    ''' PnlEntry is the one it disables, picked by EditMode.
    ''' </summary>
    Friend WithEvents PnlMain As Panel
    Friend WithEvents PnlEntry As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents BtnEdit As mySWTOOL.melraRel.myButton1.MyButton
    Friend WithEvents BtnView As mySWTOOL.melraRel.myButton1.MyButton
    Friend WithEvents LblTitle As Label
    Friend WithEvents DgvList As DataGridView
    Friend WithEvents LblCount As Label
    Friend WithEvents TxtSearch As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblFilter1 As Label
    Friend WithEvents CboFilter1 As ComboBox
    Friend WithEvents LblFilter2 As Label
    Friend WithEvents CboFilter2 As ComboBox
    ''' <summary>
    ''' Lookup overlay: RefreshReport shows it, HideDetailPanel hides it, and its visibility gates
    ''' the Enter key handler and ReloadGrid.
    ''' </summary>
    Friend WithEvents PnlLookup As Panel
    Friend WithEvents PrgExport As ProgressBar
    Friend WithEvents LblProgress As Label
    ''' <summary>
    ''' TextBox1 (EditMode 1) or TxtCode (any other EditMode) receives the key of the row picked in
    ''' the lookup grid.
    ''' </summary>
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents TxtCode As TextBox
    ''' <summary>
    ''' These two get focus back when the lookup closes, again chosen by EditMode.
    ''' </summary>
    Friend WithEvents TxtEditCode As TextBox
    Friend WithEvents TxtEntryCode As TextBox
    Friend WithEvents CboPeriod As ComboBox
    Friend WithEvents PnlExport As Panel
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents RdoRange1 As RadioButton
    Friend WithEvents RdoRange2 As RadioButton
    Friend WithEvents RdoRange3 As RadioButton
    Friend WithEvents RdoFormat1 As RadioButton
    Friend WithEvents RdoFormat2 As RadioButton
    Friend WithEvents RdoOutput1 As RadioButton
    Friend WithEvents RdoOutput2 As RadioButton

    ''' <summary>
    ''' Rebuilds the lookup for the given mode; the order matters, because the grid must be filled
    ''' before SetupGrid styles it and the combos are refilled after the search box is cleared.
    ''' </summary>
    Public Sub RefreshReport(ByVal mode As Integer)
        If PnlMain.Visible Or PnlEntry.Visible Or Panel1.Visible Or Panel2.Visible Then
            If _forceReload Then
                BtnEdit.Visible = False
                BtnEdit.Visible = False
                BtnView.Visible = True

            Else
                BtnEdit.Visible = True
                BtnEdit.Visible = True
                BtnView.Visible = False
            End If
            _gridLoaded = False
            FormMode = mode
            ' This overrides the earlier BtnEdit settings, so only BtnView keeps the
            ' _forceReload-dependent value; mode 1 makes BtnEdit visible again further down.
            BtnEdit.Visible = False
            ' Cleared so a group clause from an earlier call is not carried into the new query.
            _groupClause = StringTable.EmptyValue
            ' Only mode 1 assigns _baseQuery here; any other mode reuses whatever _baseQuery
            ' already holds, and a DefaultPath matching neither branch leaves the title and query
            ' unchanged too.
            Select Case mode
                Case 1
                    If DefaultPath = StringTable.GetText3618 Then
                        LblTitle.Text = StringTable.GetString10226
                        _baseQuery = StringTable.GetString10227 & BalanceTools.Choice29 & StringTable.StringAt7196
                    ElseIf DefaultPath = StringTable.GetString847 Then
                        LblTitle.Text = StringTable.GetString4037
                        _baseQuery = StringTable.GetString10227 & BalanceTools.Choice38 & StringTable.StringAt7196
                    End If
                    BtnEdit.Visible = True
            End Select

            ' The query is always base + group + this trailing fragment; ApplyFilters slots its
            ' filter clauses between the group clause and the trailing fragment.
            DataHelpers.FillGrid(DataHelpers.ConnectionHolder.connection, _baseQuery & _groupClause & StringTable.GetString4036, DgvList)
            LblCount.Text = DgvList.RowCount
            ' _gridLoaded was reset above, so SetupGrid adds the columns again for this refresh.
            SetupGrid()
            TxtSearch.Text = StringTable.EmptyValue
            Select Case mode
                Case 1
                    LblFilter1.Text = StringTable.GetText3508
                    CboFilter1.Items.Clear()
                    ' Index 0 is a placeholder; the filter handlers treat SelectedIndex 0 as no
                    ' filter.
                    CboFilter1.Items.Insert(0, StringTable.FirstItem)
                    CboFilter1.Items.Insert(1, StringTable.GetText3499)
                    CboFilter1.Items.Insert(2, StringTable.DecodedText3239)
                    CboFilter1.Items.Insert(3, StringTable.GetText3500)
                    CboFilter1.Items.Insert(4, StringTable.DecodedText3113)
                    CboFilter1.Items.Insert(5, StringTable.CachedString561)
                    CboFilter1.Items.Insert(6, StringTable.GetText3501)
                    CboFilter1.Items.Insert(7, StringTable.GetText3502)
                    LblFilter2.Text = StringTable.CachedString652
                    DataHelpers.PopulateComboBox(CboFilter2)
                    ' Inserted after PopulateComboBox so the placeholder ends up first whatever
                    ' that call added.
                    CboFilter2.Items.Insert(0, StringTable.FirstItem)


                ' Insert shifts later items down, so repeated indices change the order: tracing
                ' these twelve calls gives FirstItem, FilterItem1, 4041, FilterItem3, 4043,
                ' FilterItem4, 4045, 4046, 4047, 4044, FilterItem2, 4042. The filter handlers act
                ' only for FormMode 1, so picks made in mode 2 change no filter.
                Case 2
                    LblFilter1.Text = StringTable.GetText3566
                    CboFilter1.Items.Clear()
                    CboFilter1.Items.Insert(0, StringTable.FirstItem)
                    CboFilter1.Items.Insert(1, StringTable.FilterItem1)
                    CboFilter1.Items.Insert(2, StringTable.GetString4041)
                    CboFilter1.Items.Insert(3, StringTable.GetString4042)
                    CboFilter1.Items.Insert(3, StringTable.FilterItem2)
                    CboFilter1.Items.Insert(3, StringTable.FilterItem3)
                    CboFilter1.Items.Insert(4, StringTable.GetString4043)
                    CboFilter1.Items.Insert(5, StringTable.GetString4044)
                    CboFilter1.Items.Insert(5, StringTable.FilterItem4)
                    CboFilter1.Items.Insert(6, StringTable.GetString4045)
                    CboFilter1.Items.Insert(7, StringTable.GetString4046)
                    CboFilter1.Items.Insert(8, StringTable.GetString4047)
                    LblFilter2.Text = StringTable.GetString4048

                    ' Here the indices run 0 to 44 without repeats, giving 45 items in inserted
                    ' order.
                    CboFilter2.Items.Clear()
                    CboFilter2.Items.Insert(0, StringTable.FirstItem)
                    CboFilter2.Items.Insert(1, StringTable.GetString10228)
                    CboFilter2.Items.Insert(2, StringTable.GetString10229)
                    CboFilter2.Items.Insert(3, StringTable.GetString10230)
                    CboFilter2.Items.Insert(4, StringTable.GetString10231)
                    CboFilter2.Items.Insert(5, StringTable.GetText3419)
                    CboFilter2.Items.Insert(6, StringTable.GetString10232)
                    CboFilter2.Items.Insert(7, StringTable.GetString10233)
                    CboFilter2.Items.Insert(8, StringTable.GetString10234)
                    CboFilter2.Items.Insert(9, StringTable.GetString10235)
                    CboFilter2.Items.Insert(10, StringTable.GetText3424)
                    CboFilter2.Items.Insert(11, StringTable.GetText3425)
                    CboFilter2.Items.Insert(12, StringTable.GetString10236)
                    CboFilter2.Items.Insert(13, StringTable.GetString10237)
                    CboFilter2.Items.Insert(14, StringTable.GetString10238)
                    CboFilter2.Items.Insert(15, StringTable.GetString10239)

                    CboFilter2.Items.Insert(16, StringTable.GetText3430)
                    CboFilter2.Items.Insert(17, StringTable.GetString10240)
                    CboFilter2.Items.Insert(18, StringTable.GetString10241)
                    CboFilter2.Items.Insert(19, StringTable.GetText3433)
                    CboFilter2.Items.Insert(20, StringTable.GetString10242)
                    CboFilter2.Items.Insert(21, StringTable.GetString10243)
                    CboFilter2.Items.Insert(22, StringTable.GetString10244)
                    CboFilter2.Items.Insert(23, StringTable.GetString10245)
                    CboFilter2.Items.Insert(24, StringTable.GetString10246)
                    CboFilter2.Items.Insert(25, StringTable.GetText3440)
                    CboFilter2.Items.Insert(26, StringTable.GetString10247)
                    CboFilter2.Items.Insert(27, StringTable.GetString10248)

                    CboFilter2.Items.Insert(28, StringTable.GetString10249)
                    CboFilter2.Items.Insert(29, StringTable.GetString10250)
                    CboFilter2.Items.Insert(30, StringTable.GetString10251)
                    CboFilter2.Items.Insert(31, StringTable.GetString10252)

                    CboFilter2.Items.Insert(32, StringTable.GetText3447)
                    CboFilter2.Items.Insert(33, StringTable.GetText3448)
                    CboFilter2.Items.Insert(34, StringTable.GetText3449)
                    CboFilter2.Items.Insert(35, StringTable.GetText3450)
                    CboFilter2.Items.Insert(36, StringTable.GetString10253)
                    CboFilter2.Items.Insert(37, StringTable.GetText3452)
                    CboFilter2.Items.Insert(38, StringTable.GetString10254)
                    CboFilter2.Items.Insert(39, StringTable.GetString10255)
                    CboFilter2.Items.Insert(40, StringTable.GetString10256)
                    CboFilter2.Items.Insert(41, StringTable.GetText3456)
                    CboFilter2.Items.Insert(42, StringTable.GetString10257)
                    CboFilter2.Items.Insert(43, StringTable.GetString10258)
                    CboFilter2.Items.Insert(44, StringTable.GetString10259)
            End Select

            ' HideDetailPanel re-enables the same panel under the same EditMode test, so the two
            ' must stay in step.
            If EditMode = 1 Then
                Panel2.Enabled = False
            Else
                PnlEntry.Enabled = False
            End If


            PnlLookup.Visible = True
            PnlLookup.BringToFront()

            TxtSearch.Text = StringTable.EmptyValue
            DgvList.Focus()

        End If
    End Sub
    ''' <summary>
    ''' Adds the mode's columns and styles the grid once per RefreshReport; _gridLoaded keeps later
    ''' calls from adding columns again.
    ''' </summary>
    Private Sub SetupGrid()
        Dim columnIndex As Integer = 0

        ' Any exception from clearing rows is swallowed so column setup still runs.
        Try
            DgvList.Rows.Clear()
        Catch ex As Exception
        End Try

        If Not _gridLoaded Then
            Select Case FormMode
                Case 1
                    ' columnIndex goes 0 to 4, placing the five columns in the order they are
                    ' added.
                    DataHelpers.AddColumn(DgvList, StringTable.KeyColumn, StringTable.KeyHeader, 350, True, True, False, True, True, False, columnIndex, False)
                    columnIndex += 1
                    DataHelpers.AddColumn(DgvList, StringTable.GetString972, StringTable.SecondHeader, 200, True, True, False, True, True, False, columnIndex, False)
                    columnIndex += 1
                    DataHelpers.AddColumn(DgvList, StringTable.LazyString2291, StringTable.GetString10260, 150, True, True, False, True, True, False, columnIndex, False)
                    columnIndex += 1
                    DataHelpers.AddColumn(DgvList, StringTable.FourthColumn, StringTable.CachedString652, 150, True, True, False, True, True, False, columnIndex, False)
                    columnIndex += 1
                    ' Differs from the four columns above in the sixth argument and uses its name
                    ' as its header text.
                    DataHelpers.AddColumn(DgvList, StringTable.FifthColumn, StringTable.FifthColumn, 120, True, False, False, True, True, False, columnIndex, False)

                    ' Each tooltip call finds its column by the same name string used in
                    ' AddColumn, so renaming one means renaming both.
                    ReportExporter.SetColumnTooltip(DgvList, StringTable.KeyColumn, True, StringTable.EmptyValue)
                    ReportExporter.SetColumnTooltip(DgvList, StringTable.GetString972, True, StringTable.EmptyValue)
                    ReportExporter.SetColumnTooltip(DgvList, StringTable.LazyString2291, True, StringTable.EmptyValue)
                    ReportExporter.SetColumnTooltip(DgvList, StringTable.FourthColumn, True, StringTable.EmptyValue)
                    ReportExporter.SetColumnTooltip(DgvList, StringTable.FifthColumn, True, StringTable.EmptyValue)


            End Select

            ' Set even when no Case matched, so in mode 2 no columns are added until RefreshReport
            ' resets the flag.
            _gridLoaded = True
            ' A new Font is created on every call; any styling error is swallowed.
            Try

                DgvList.RowTemplate.Height = 25

                DgvList.ColumnHeadersHeight = 40
                DgvList.ColumnHeadersDefaultCellStyle.Font = New Font(StringTable.GridFontName, 11)
                DgvList.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
                DgvList.DefaultCellStyle.Font = New Font(StringTable.GridFontName, 11, FontStyle.Regular)
            Catch
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Sets DisplayMode before Show so the cost entry form has it when it appears; unlike
    ''' RefreshReport, the Else covers every DefaultPath other than GetText3618.
    ''' </summary>
    Private Sub OpenDetailPanel(sender As Object, e As EventArgs)
        Select Case FormMode
            Case 1
                If DefaultPath = StringTable.GetText3618 Then

                    My.Forms.CostEntryForm.DisplayMode = BalanceTools.Choice29
                Else
                    My.Forms.CostEntryForm.DisplayMode = BalanceTools.Choice38
                End If
                My.Forms.CostEntryForm.Show()
                My.Forms.CostEntryForm.BringToFront()
        End Select
    End Sub
    ''' <summary>
    ''' Same steps as OpenDetailPanel, on the same default form instance.
    ''' </summary>
    Private Sub OpenCostDialog(sender As Object, e As EventArgs)
        Select Case FormMode
            Case 1
                If DefaultPath = StringTable.GetText3618 Then

                    My.Forms.CostEntryForm.DisplayMode = BalanceTools.Choice29
                Else
                    My.Forms.CostEntryForm.DisplayMode = BalanceTools.Choice38
                End If
                My.Forms.CostEntryForm.Show()
                My.Forms.CostEntryForm.BringToFront()
        End Select
    End Sub
    ''' <summary>
    ''' Copies the current row's key into the active code box, builds _currentFilter from it, saves
    ''' and closes the lookup; any exception, such as no current row, makes the whole pick a silent
    ''' no-op.
    ''' </summary>
    Private Sub HandleRowSelection(sender As Object, e As EventArgs)
        Try

            If DgvList.RowCount > 0 Then

                If EditMode = 1 Then


                    ' The cell value is an Object and is converted implicitly to text.
                    TextBox1.Text = DgvList.CurrentRow.Cells(StringTable.KeyColumn).Value

                    ' A blank key gives an empty filter rather than prefix + suffix around
                    ' nothing.
                    If TextBox1.Text <> StringTable.EmptyValue Then
                        _currentFilter = StringTable.GetString10261 & TextBox1.Text.Trim & StringTable.GetString1059
                    Else
                        _currentFilter = StringTable.EmptyValue
                    End If
                Else
                    TxtCode.Text = DgvList.CurrentRow.Cells(StringTable.KeyColumn).Value
                    If TxtCode.Text <> StringTable.EmptyValue Then
                        _currentFilter = StringTable.GetString10261 & TxtCode.Text.Trim & StringTable.GetString1059
                    Else
                        _currentFilter = StringTable.EmptyValue
                    End If
                End If


                ' SaveReport runs while the lookup is still visible; HideDetailPanel then closes
                ' it and focuses the edit box.
                SaveReport()
                HideDetailPanel(sender, e)
            End If
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' A mouse click on a cell is treated the same as pressing Enter in the grid.
    ''' </summary>
    Private Sub OnCellMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)
        HandleRowSelection(sender, e)
    End Sub
    ''' <summary>
    ''' Does nothing when the lookup is already hidden, so a second call has no effect.
    ''' </summary>
    Private Sub HideDetailPanel(sender As Object, e As EventArgs)
        If PnlLookup.Visible Then
            PnlLookup.Visible = False
            Select Case FormMode
                ' Modes 1 and 2 re-enable and focus the panel RefreshReport disabled; any other
                ' mode only hides the lookup.
                Case 1, 2
                    If EditMode = 1 Then
                        Panel2.Enabled = True
                        Panel2.BringToFront()
                        TxtEditCode.Focus()
                    Else
                        PnlEntry.Enabled = True
                        PnlEntry.BringToFront()
                        TxtEntryCode.Focus()
                    End If
            End Select
        End If


    End Sub
    ''' <summary>
    ''' Re-runs the unfiltered query (base + group + trailing) only while the form is enabled and
    ''' the lookup is open over PnlMain or Panel1.
    ''' </summary>
    Private Sub ReloadGrid(sender As Object, e As EventArgs)
        If Enabled Then
            If (PnlMain.Visible Or Panel1.Visible) And PnlLookup.Visible Then

                DataHelpers.FillGrid(DataHelpers.ConnectionHolder.connection, _baseQuery & _groupClause & StringTable.GetString4036, DgvList)

                TxtSearch.Text = StringTable.EmptyValue
            End If
            ' The count refreshes whenever the form is enabled, even if the grid was not reloaded.
            LblCount.Text = DgvList.RowCount
        End If
    End Sub
    ''' <summary>
    ''' Decides whether each filter needs GetString1053 or GetString1052 as its joiner, based on
    ''' whether the query already contains ClauseMarker.
    ''' </summary>
    Public Sub ApplyFilters()
        Try
            Dim hasClause As Boolean = False
            Dim firstClause, secondClause As String

            firstClause = StringTable.EmptyValue
            secondClause = StringTable.EmptyValue
            If _baseQuery <> StringTable.EmptyValue Then

                ' The text is upper-cased before the search, and IndexOf > 0 means a marker at
                ' position 0 is not counted.
                If _baseQuery.ToString.ToUpper.IndexOf(StringTable.ClauseMarker) > 0 Then
                    hasClause = True

                End If


            End If
            ' The group clause is searched only if the base query had no marker.
            If _groupClause <> StringTable.EmptyValue Then
                If Not hasClause Then
                    If _groupClause.ToString.ToUpper.IndexOf(StringTable.ClauseMarker) > 0 Then
                        hasClause = True
                    End If

                End If
            End If

            ' Example: no marker and both filters set gives firstClause = 1053 + _firstFilter and
            ' secondClause = 1052 + _cookieValue, because the first join sets hasClause.
            If _firstFilter <> StringTable.EmptyValue Then
                If hasClause Then
                    firstClause = StringTable.GetString1052 & _firstFilter

                Else
                    firstClause = StringTable.GetString1053 & _firstFilter
                    hasClause = True
                End If
            End If
            If _cookieValue <> StringTable.EmptyValue Then
                If hasClause Then
                    secondClause = StringTable.GetString1052 & _cookieValue

                Else
                    secondClause = StringTable.GetString1053 & _cookieValue
                    hasClause = True
                End If

            End If

            ' With an empty _baseQuery no query runs; any FillGrid error is swallowed and the grid
            ' stays as it was.
            If _baseQuery <> StringTable.EmptyValue Then
                DataHelpers.FillGrid(DataHelpers.ConnectionHolder.connection, _baseQuery & _groupClause & firstClause & secondClause & StringTable.GetString4036, DgvList)
                LblCount.Text = DgvList.RowCount
            End If
        Catch
        End Try
    End Sub

    Private Sub OnFirstFilterChanged(sender As Object, e As EventArgs)
        Select Case FormMode
            Case 1

                If CboFilter1.SelectedIndex > 0 Then
                    ' Doubling single quotes escapes apostrophes in the item text the way SQL
                    ' string literals require.
                    _firstFilter = StringTable.FirstFilterPrefix & CboFilter1.Text.Replace("'", "''") & StringTable.GetString1059

                Else
                    _firstFilter = StringTable.EmptyValue
                End If
        End Select

        ' Runs in every mode, so outside mode 1 the previously stored _firstFilter is applied
        ' again.
        ApplyFilters()
    End Sub

    Private Sub OnSecondFilterChanged(sender As Object, e As EventArgs)
        Select Case FormMode
            Case 1
                If CboFilter2.SelectedIndex > 0 Then
                    ' Same pattern as the first filter, with its own prefix and the shared suffix.
                    _cookieValue = StringTable.GetString10262 & CboFilter2.Text.Replace("'", "''") & StringTable.GetString1059

                Else
                    _cookieValue = StringTable.EmptyValue
                End If
        End Select


        ApplyFilters()
    End Sub
    ''' <summary>
    ''' Up, Down, PageDown (Next) and PageUp (Prior) move focus to the grid so those keys scroll it.
    ''' </summary>
    Private Sub OnNavigationKeyDown(sender As Object, e As KeyEventArgs)
        If (e.KeyCode = Keys.Up) Or (e.KeyCode = Keys.Down) Or (e.KeyCode = Keys.Next) Or (e.KeyCode = Keys.Prior) Then
            DgvList.Focus()
        End If
    End Sub
    Private Sub PrepareEditCell(sender As Object, e As EventArgs)
        ' Needs at least one row and a current cell before reading its column index.
        If DgvList.Rows.Count >= 1 AndAlso IsNothing(DgvList.CurrentCell) = False Then
            Dim columnIndex As Integer

            columnIndex = DgvList.CurrentCell.ColumnIndex

            DataHelpers.ShowCellValue(DgvList, columnIndex, TxtSearch)
        End If

    End Sub
    Private Sub OnEditKeyPress(sender As Object, e As KeyPressEventArgs)
        DataHelpers.AppendSearchKey(e.KeyChar, TxtSearch)


    End Sub
    Private Sub OnCellEnter(sender As Object, e As DataGridViewCellEventArgs)
        DataHelpers.ResetCellSearch(e, TxtSearch, Nothing)
    End Sub
    ''' <summary>
    ''' Enter picks the current row only while the lookup is open.
    ''' </summary>
    Private Sub OnEnterKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            If PnlLookup.Visible Then

                HandleRowSelection(sender, e)
            End If


            ' Marked handled for every Enter press so the control does no default Enter handling.
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Clears the code box chosen by EditMode and _currentFilter, closes the lookup, then saves;
    ''' unlike HandleRowSelection, it hides before saving.
    ''' </summary>
    Private Sub ResetFilters(sender As Object, e As EventArgs)
        If EditMode = 1 Then
            TextBox1.Text = StringTable.EmptyValue
        Else
            TxtCode.Text = StringTable.EmptyValue
        End If


        _currentFilter = StringTable.EmptyValue
        HideDetailPanel(sender, e)
        SaveReport()
    End Sub

    ''' <summary>
    ''' Maps the period choice to a month range and an optional filter, runs two statements over
    ''' that filter, then processes each month in turn.
    ''' </summary>
    Private Sub InsertPeriodRecords(sender As Object, e As EventArgs)
        Dim startMonth, endMonth As Integer
        Dim periodFilter As String
        ' Any index without its own Case keeps a single-month range equal to _selectedCode.
        startMonth = _selectedCode
        endMonth = _selectedCode
        periodFilter = StringTable.EmptyValue
        ' Example: index 14 sets months 7 to 9 and a filter listing FormatPeriod for 7, 8 and 9
        ' joined by LazyString2228.
        Select Case CboPeriod.SelectedIndex
            Case 13
                startMonth = 4 : endMonth = 6
                periodFilter = StringTable.GetString10263 & PeriodHelpers.FormatPeriod(4, DataHelpers.currentPeriod) & StringTable.LazyString2228 & PeriodHelpers.FormatPeriod(5, DataHelpers.currentPeriod) & StringTable.LazyString2228 & PeriodHelpers.FormatPeriod(6, DataHelpers.currentPeriod) & StringTable.GetString1129
            Case 14
                startMonth = 7 : endMonth = 9
                periodFilter = StringTable.GetString10263 & PeriodHelpers.FormatPeriod(7, DataHelpers.currentPeriod) & StringTable.LazyString2228 & PeriodHelpers.FormatPeriod(8, DataHelpers.currentPeriod) & StringTable.LazyString2228 & PeriodHelpers.FormatPeriod(9, DataHelpers.currentPeriod) & StringTable.GetString1129
            Case 15
                startMonth = 10 : endMonth = 12
                periodFilter = StringTable.GetString10263 & PeriodHelpers.FormatPeriod(10, DataHelpers.currentPeriod) & StringTable.LazyString2228 & PeriodHelpers.FormatPeriod(11, DataHelpers.currentPeriod) & StringTable.LazyString2228 & PeriodHelpers.FormatPeriod(12, DataHelpers.currentPeriod) & StringTable.GetString1129
            Case 16
                startMonth = 1 : endMonth = 3
                periodFilter = StringTable.GetString10263 & PeriodHelpers.FormatPeriod(1, DataHelpers.currentPeriod) & StringTable.LazyString2228 & PeriodHelpers.FormatPeriod(2, DataHelpers.currentPeriod) & StringTable.LazyString2228 & PeriodHelpers.FormatPeriod(3, DataHelpers.currentPeriod) & StringTable.GetString1129
            Case 17
                startMonth = 1 : endMonth = 12
                ' Index 17 covers months 1 to 12 with no filter, so the two statements below run
                ' with nothing appended.
                periodFilter = StringTable.EmptyValue
            Case Else
                ' The single-month filter uses _selectedCode, not the combo index.
                periodFilter = StringTable.GetString10264 & PeriodHelpers.FormatPeriod(_selectedCode, DataHelpers.currentPeriod) & StringTable.GetString1059
        End Select

        Try


            ' The IIf appends GetString1053 and the filter only when the filter is non-blank.
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10265 & IIf(periodFilter.Trim = StringTable.EmptyValue, StringTable.EmptyValue, StringTable.GetString1053 & periodFilter), True, True, StringTable.EmptyValue)
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10266 & IIf(periodFilter.Trim = StringTable.EmptyValue, StringTable.EmptyValue, StringTable.GetString1053 & periodFilter), True, True, StringTable.EmptyValue)


            For month As Integer = startMonth To endMonth
                ' The month number is appended as text, e.g. month 7 appends "7".
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10267 & month, True, True, StringTable.EmptyValue)

                ' A False result stops the loop, so later months are not processed and neither
                ' SaveReport nor the success message runs.
                If Not CBool(SaveMonthRecords(month)) Then
                    Exit Sub
                End If
            Next


        Catch ex As Exception
            ' Any exception shows its message and leaves before SaveReport.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try
        ' This runs after the Try and is reached only when every step above succeeded.
        SaveReport()
        MsgBox(StringTable.GetString4849, MsgBoxStyle.Information)
    End Sub


    ''' <summary>
    ''' This is declared without a type, so it returns Object. It returns True, or False when a
    ''' step inside failed.
    ''' </summary>
    Private Function SaveMonthRecords(ByVal month As Integer)
        ' Runs up to four check-then-update blocks for one month, each skipped when its count
        ' query finds no rows.
        Try
            Dim monthKey, periodText As String


            ' Example: month 7 gives GetString10268 + "7"; periodText is FormatPeriod(7,
            ' currentPeriod).
            monthKey = StringTable.GetString10268 & month
            periodText = PeriodHelpers.FormatPeriod(month, DataHelpers.currentPeriod)

            ' The count query uses monthKey with GetString10270 removed, while the update below
            ' uses the full monthKey.
            If DataHelpers.GetRecordCount(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10269 & monthKey.Replace(StringTable.GetString10270, StringTable.EmptyValue), True) > 0 Then


                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10271 & periodText & StringTable.GetString10272 & monthKey & StringTable.GetString10273, True, True, StringTable.EmptyValue)
                LoadRecords(StringTable.GetString10274 & monthKey & StringTable.GetString10275)

            End If

            ' Blocks one and two share the update and load prefixes and differ only in their
            ' suffixes.
            If DataHelpers.GetRecordCount(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10276 & monthKey.Replace(StringTable.GetString10270, StringTable.EmptyValue), True) > 0 Then


                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10271 & periodText & StringTable.GetString10272 & monthKey & StringTable.GetString10277, True, True, StringTable.EmptyValue)
                LoadRecords(StringTable.GetString10274 & monthKey & StringTable.GetString10278)

            End If

            ' Blocks three and four use the GetString10280/GetString10282 prefixes instead.
            If DataHelpers.GetRecordCount(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10279 & monthKey.Replace(StringTable.GetString10270, StringTable.EmptyValue), True) > 0 Then


                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10280 & periodText & StringTable.GetString10272 & monthKey & StringTable.GetString10281, True, True, StringTable.EmptyValue)
                LoadRecords(StringTable.GetString10282 & monthKey & StringTable.GetString10283)

            End If
            If DataHelpers.GetRecordCount(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10284 & monthKey.Replace(StringTable.GetString10270, StringTable.EmptyValue), True) > 0 Then


                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10280 & periodText & StringTable.GetString10272 & monthKey & StringTable.GetString10285, True, True, StringTable.EmptyValue)
                LoadRecords(StringTable.GetString10282 & monthKey & StringTable.GetString10286)

            End If


        Catch ex As Exception
            ' Any exception in any block shows its message and returns False, which stops
            ' InsertPeriodRecords.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
        Return True

    End Function

    ''' <summary>
    ''' Disables PnlMain so input goes only to the export panel shown on top.
    ''' </summary>
    Private Sub ShowOverlayPanel(sender As Object, e As EventArgs)
        PnlMain.Enabled = False

        PnlExport.Visible = True
        PnlExport.BringToFront()
    End Sub
    ''' <summary>
    ''' Turns the export radio buttons into text arguments for GenerateReport, then opens the file
    ''' it returns.
    ''' </summary>
    Private Sub GenerateReportFile(sender As Object, e As EventArgs)
        Dim exportType, formatText, periodText As String
        Dim optionText As String

        exportType = StringTable.EmptyValue
        formatText = StringTable.EmptyValue
        periodText = StringTable.EmptyValue
        optionText = StringTable.EmptyValue

        ' exportType stays empty when neither radio button is checked.
        If RadioButton3.Checked Then

            exportType = StringTable.ExportTypeOne
        ElseIf RadioButton2.Checked Then


            exportType = StringTable.GetStringSlot2561
        End If


        ' periodText is built only when a range option is checked; otherwise it stays empty.
        If RdoRange1.Checked Or RdoRange2.Checked Or RdoRange3.Checked Then
            ' For code 20 the text depends only on whether currentPeriod equals 2020, not on which
            ' range option is checked.
            If _selectedCode = 20 Then
                If DataHelpers.currentPeriod = 2020 Then
                    periodText = StringTable.GetString10139
                Else
                    periodText = StringTable.GetString10140
                End If


            ElseIf _selectedCode = 13 Then
                ' For code 13 the first two range options yield the same text.
                If RdoRange1.Checked Then
                    periodText = StringTable.CachedString9664
                ElseIf RdoRange2.Checked Then
                    periodText = StringTable.CachedString9664
                Else
                    ' GetString10287 is shared by code 13's third option and code 14's second;
                    ' 10288 and 10289 repeat the same pattern across codes 14–15 and 15–16.
                    periodText = StringTable.GetString10287
                End If
            ElseIf _selectedCode = 14 Then
                If RdoRange1.Checked Then
                    periodText = StringTable.GetString10136
                ElseIf RdoRange2.Checked Then
                    periodText = StringTable.GetString10287
                Else
                    periodText = StringTable.GetString10288
                End If
            ElseIf _selectedCode = 15 Then
                If RdoRange1.Checked Then
                    periodText = StringTable.GetString10137
                ElseIf RdoRange2.Checked Then
                    periodText = StringTable.GetString10288
                Else
                    periodText = StringTable.GetString10289
                End If
            ElseIf _selectedCode = 16 Then
                If RdoRange1.Checked Then
                    periodText = StringTable.GetString10138
                ElseIf RdoRange2.Checked Then
                    periodText = StringTable.GetString10289
                Else
                    periodText = StringTable.GetString10290
                End If
            Else

                ' Any other code appends the number to a prefix, e.g. code 5 with the second range
                ' option gives GetString10292 + "5".
                If RdoRange1.Checked Then
                    periodText = StringTable.GetString10291 & _selectedCode
                ElseIf RdoRange2.Checked Then
                    periodText = StringTable.GetString10292 & _selectedCode
                Else
                    periodText = StringTable.GetString10293 & _selectedCode
                End If
            End If

        End If

        ' With neither format option checked the default GetString10296 is used.
        If RdoFormat1.Checked Then

            formatText = StringTable.GetString10294

        ElseIf RdoFormat2.Checked Then

            formatText = StringTable.GetString10295
        Else
            formatText = StringTable.GetString10296

        End If
        ' optionText stays empty when neither output option is checked.
        If RdoOutput1.Checked Then
            optionText = StringTable.GetString10297
        ElseIf RdoOutput2.Checked Then
            optionText = StringTable.CachedString9999

        End If


        Dim filePath As String = StringTable.EmptyValue
        ' The progress bar and label are passed in so GenerateReport can report progress on this
        ' form.
        filePath = GenerateReport(_selectedCode, exportType, periodText, formatText, optionText, PrgExport, LblProgress)

        ' The file is opened only if the returned path exists; otherwise the path is shown in a
        ' message.
        If My.Computer.FileSystem.FileExists(filePath) Then
            DataHelpers.RunProgram(filePath)
        Else
            MsgBox((StringTable.GetString1059 & filePath & StringTable.MessageSuffix), MsgBoxStyle.Information)
        End If
    End Sub

End Class
End Namespace
