' Drives a form whose three modes each set Mode, _periodId, _negativeCount, three button
' visibilities and parallel column key/label arrays, then rebuild ItemsGrid columns and reload its
' data. On load it derives the active year from DataHelpers.RunCounter, builds the seven
' HistoryGrid columns, scales the grids and writes a year range into the year combo. KeyDown
' routes function keys according to the first visible panel, checked in a fixed order.
' Assessment_Deduction refills HistoryGrid from a query on the shared ConnectionHolder3
' connection, filtered by year, month and Mode, and totals one column. It shares the _rowIndex
' field with Grand_Total_Weight, which sums that same column from the grid.
Imports App.Forms
Imports Localization
Imports mySWTOOL.melraRel

Namespace App
Partial Public Class MainForm3
    Inherits System.Windows.Forms.Form

    Friend WithEvents multiHoiButton As Button
    Friend WithEvents fHeadIncLabel As Label
    Friend WithEvents fHeadIncComboBox As ComboBox
    Friend WithEvents exitTdsTcsButton As Button
    Friend WithEvents assYearCombo As ComboBox
    Friend WithEvents proceedAYButton As Button
    ''' <summary>
    ''' Only its visibility is read in this file: when visible, KeyDown applies the main F2–F7 key
    ''' set before any other panel is checked.
    ''' </summary>
    Friend WithEvents mainPanel As Panel

#Region "Variable Declaration"

#End Region

#Region "Form Events"

    ''' <summary>
    ''' Runs on every change of Enabled but acts only when the form becomes enabled again.
    ''' </summary>
    Private Sub MainForm3_EnabledChanged(sender As Object, e As EventArgs) Handles Me.EnabledChanged

        If Me.Enabled = True Then
            ' The three loads run only when the base command text differs from
            ' StringTable.GetString0, while ItemsGrid gets focus on every re-enable.
            If Not DataHelpers.baseCommandText = StringTable.GetString0() Then
                LoadRows()
                LoadRecords()
                LoadGridData()
            End If
            ItemsGrid.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Selects mode 1. It is called from KeyDown on F2 while CloseButton is enabled.
    ''' </summary>
    Private Sub btnTadvTxF5_Click(sender As Object, e As EventArgs)
        Mode = 1
        _periodId = 10
        _negativeCount = 14

        ' When Attempts is 1, the cancel and tenth buttons show and the sixth hides; any other
        ' value gives the reverse. The other two modes repeat this using ClubbedCount and Marker.
        If Attempts = 1 Then
            GetCancelButton.Visible = True
            GetSixthButton.Visible = False
            GetTenthButton.Visible = True
        Else
            GetCancelButton.Visible = False
            GetSixthButton.Visible = True
            GetTenthButton.Visible = False
        End If
        SidePanel.Enabled = True

        ' Keys and labels are parallel arrays of equal length, one entry each here. They are
        ' replaced before ConfigureGridColumns and the loads run, so those calls see only this
        ' mode's set.
        _columnKeys = {StringTable.GetCachedText12932()}
        _columnLabels = {StringTable.GetCachedText12933()}

        SidePanel.Visible = True
        FooterPanel.Visible = False

        SidePanel.BringToFront()

        ConfigureGridColumns()

        ' Scaling runs after ConfigureGridColumns, so the columns it resizes are the ones just
        ' configured.
        ScreenScaler.ScaleGridColumns(ItemsGrid, -1)

        ' Each mode handler ends with the same load order: rows, records, grid data, then button
        ' states.
        LoadRows()
        LoadRecords()
        LoadGridData()
        UpdateButtonStates()
    End Sub

    ''' <summary>
    ''' Selects mode 2. It is called from KeyDown on F3 while ResetButton is enabled.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Mode = 2
        _periodId = 11
        _negativeCount = 15

        If ClubbedCount = 1 Then
            GetCancelButton.Visible = True
            GetSixthButton.Visible = False
            GetTenthButton.Visible = True
        Else
            GetCancelButton.Visible = False
            GetSixthButton.Visible = True
            GetTenthButton.Visible = False
        End If
        SidePanel.Enabled = True

        ' From year 2020 on, both arrays hold 23 entries. The earlier-year arrays are the same
        ' first 21 entries without the last two, so keys and labels stay paired by index in both
        ' branches.
        If DataHelpers.iActYear >= 2020 Then
            _columnKeys = {StringTable.GetString134(), StringTable.GetString135(), StringTable.GetString136(), StringTable.GetString137(),
                        StringTable.GetString138(), StringTable.GetString139(), StringTable.GetString140(), StringTable.GetString142(),
                        StringTable.GetString143(), StringTable.GetString144(), StringTable.GetString145(), StringTable.GetString146(),
                        StringTable.GetCachedText12934(), StringTable.GetString149(), StringTable.GetString157(), StringTable.GetString150(),
                        StringTable.GetString153(), StringTable.GetCachedText12935(), StringTable.GetString154(), StringTable.GetString155(),
                        StringTable.GetString156(), StringTable.GetCachedText12936(), StringTable.GetCachedText12937()}

            _columnLabels = {StringTable.GetCachedText12938(), StringTable.GetCachedText12939(), StringTable.GetCachedText12940(), StringTable.GetCachedText12941(),
                        StringTable.GetCachedText12942(), StringTable.GetCachedText12943(), StringTable.GetCachedText12944(), StringTable.GetCachedText12945(),
                        StringTable.GetString12946(), StringTable.GetString12947(), StringTable.GetString12948(), StringTable.GetString12949(),
                        StringTable.GetString12950(), StringTable.GetString12951(), StringTable.GetString12952(), StringTable.GetString12953(),
                        StringTable.GetString12954(), StringTable.GetString0(), StringTable.GetString12955(), StringTable.GetString12956(),
                        StringTable.GetString12957(), StringTable.GetString12958(), StringTable.GetString12959()}
        Else
            _columnKeys = {StringTable.GetString134(), StringTable.GetString135(), StringTable.GetString136(), StringTable.GetString137(),
                        StringTable.GetString138(), StringTable.GetString139(), StringTable.GetString140(), StringTable.GetString142(),
                        StringTable.GetString143(), StringTable.GetString144(), StringTable.GetString145(), StringTable.GetString146(),
                        StringTable.GetCachedText12934(), StringTable.GetString149(), StringTable.GetString157(), StringTable.GetString150(),
                        StringTable.GetString153(), StringTable.GetCachedText12935(), StringTable.GetString154(), StringTable.GetString155(),
                        StringTable.GetString156()}

            _columnLabels = {StringTable.GetCachedText12938(), StringTable.GetCachedText12939(), StringTable.GetCachedText12940(), StringTable.GetCachedText12941(),
                        StringTable.GetCachedText12942(), StringTable.GetCachedText12943(), StringTable.GetCachedText12944(), StringTable.GetCachedText12945(),
                        StringTable.GetString12946(), StringTable.GetString12947(), StringTable.GetString12948(), StringTable.GetString12949(),
                        StringTable.GetString12950(), StringTable.GetString12951(), StringTable.GetString12952(), StringTable.GetString12953(),
                        StringTable.GetString12954(), StringTable.GetString0(), StringTable.GetString12955(), StringTable.GetString12956(),
                        StringTable.GetString12957()}

        End If

        SidePanel.Visible = True
        FooterPanel.Visible = False

        SidePanel.BringToFront()

        ConfigureGridColumns()

        ScreenScaler.ScaleGridColumns(ItemsGrid, -1)

        LoadRows()
        LoadRecords()
        LoadGridData()
        UpdateButtonStates()
    End Sub

    ''' <summary>
    ''' Selects mode 3, reached by F4 while SaveButton is enabled. Its key and label arrays both
    ''' hold 18 entries drawn from a different set than modes 1 and 2.
    ''' </summary>
    Private Sub BtnMultiHoi_Click(sender As Object, e As EventArgs)
        Mode = 3
        _periodId = 12
        _negativeCount = 16

        If Marker = 1 Then
            GetCancelButton.Visible = True
            GetSixthButton.Visible = False
            GetTenthButton.Visible = True
        Else
            GetCancelButton.Visible = False
            GetSixthButton.Visible = True
            GetTenthButton.Visible = False
        End If

        _columnKeys = {StringTable.GetString158(), StringTable.GetString159(), StringTable.GetString160(), StringTable.GetString161(),
                    StringTable.GetString162(), StringTable.GetString163(), StringTable.GetString164(), StringTable.GetString165(),
                    StringTable.GetString166(), StringTable.GetString167(), StringTable.GetString168(), StringTable.GetString12960(),
                    StringTable.GetString12961(), StringTable.GetString12962(), StringTable.GetString12963(), StringTable.GetString12964(),
                    StringTable.GetString12965(), StringTable.GetString12966()}

        _columnLabels = {StringTable.GetString12967(), StringTable.GetString12968(), StringTable.GetString12969(), StringTable.GetString12970(),
                    StringTable.GetString12971(), StringTable.GetString12972(), StringTable.GetString12973(), StringTable.GetString12974(),
                    StringTable.GetString12975(), StringTable.GetString12976(), StringTable.GetString12977(), StringTable.GetString12978(),
                    StringTable.GetString12979(), StringTable.GetString12980(), StringTable.GetString12981(), StringTable.GetString12982(),
                    StringTable.GetString12983(), StringTable.GetString12984()}

        SidePanel.Visible = True
        FooterPanel.Visible = False

        SidePanel.BringToFront()

        ConfigureGridColumns()

        ScreenScaler.ScaleGridColumns(ItemsGrid, -1)

        LoadRows()
        LoadRecords()
        LoadGridData()
        UpdateButtonStates()
    End Sub

    ''' <summary>
    ''' On close, one of two items on Forms2.MainForm is made visible again, chosen by IsLocked: the
    ''' employees menu when it is set, otherwise the main menu panel.
    ''' </summary>
    Private Sub MainForm3_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If IsLocked Then
            Forms2.MainForm.MainMenu_Employees.Visible = True
        Else
            Forms2.MainForm.MainMenu.MenuPanel.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Escape and Alt+F4 are handled before any panel check. Alt+F4 goes to OnBackClicked and
    ''' returns at once, so the F4 cases below only ever see F4 without Alt.
    ''' </summary>
    Private Sub MainForm3_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Escape Then
            e.Handled = True
        ElseIf e.Alt And e.KeyCode = Keys.F4 Then
            e.Handled = True

            Me.OnBackClicked(sender, e)
            Exit Sub
        End If

        ' Only the first visible panel in this chain gets the key: main, content, header, detail,
        ' options, then side. If none is visible, any key goes back through OnBackClicked.
        If mainPanel.Visible = True Then

            If e.KeyCode = Keys.F2 And CloseButton.Enabled = True Then
                btnTadvTxF5_Click(sender, e)
            ElseIf e.KeyCode = Keys.F3 And ResetButton.Enabled = True Then
                Button2_Click(sender, e)
            ElseIf e.KeyCode = Keys.F4 And SaveButton.Enabled = True Then
                BtnMultiHoi_Click(sender, e)
            ElseIf e.KeyCode = Keys.F5 Then
                ShowReportView(sender, e)
            ElseIf e.KeyCode = Keys.F6 Then
                OnAddClicked(sender, e)
            ElseIf e.KeyCode = Keys.F7 And Not e.Alt Then
                SwitchToSummaryView(sender, e)
            ElseIf e.Alt And e.KeyCode = Keys.F7 And ExportButton.Enabled = True Then
                HideForm(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                OnBackClicked(sender, e)
            End If

        ElseIf ContentPanel.Visible = True Then
            If e.KeyCode = Keys.F10 Or e.KeyCode = Keys.Escape Or e.KeyCode = Keys.F6 Then
                OnCancelClicked(sender, e)
            End If
        ElseIf GetHeaderPanel.Visible = True Then
            If e.KeyCode = Keys.Escape Or e.KeyCode = Keys.F10 Then
                ResetProgress(sender, e)
            End If
        ElseIf GetDetailPanel.Visible = True Then
            If e.KeyCode = Keys.F4 Then
                DeleteRecords(sender, e)
            ElseIf e.KeyCode = Keys.Escape Or e.KeyCode = Keys.F10 Then
                HideEditPanel(sender, e)
            End If
        ElseIf GetOptionsPanel.Visible = True Then
            If e.KeyCode = Keys.F4 Then
                OnDeleteCheckedClicked(sender, e)
            ElseIf e.KeyCode = Keys.Escape Or e.KeyCode = Keys.F10 Then
                OnHideEditPanel(sender, e)
            End If
        ElseIf SidePanel.Visible = True Then
            If e.KeyCode = Keys.F4 And PrintButton.Enabled = True Then
                DeleteSelectedRow(sender, e)
            ElseIf e.KeyCode = Keys.F7 And BrowseButton.Enabled = True Then
                DeleteSelected(sender, e)
            ElseIf e.KeyCode = Keys.F10 Or e.KeyCode = Keys.Escape Then
                e.Handled = True
                SidePanel.Visible = False
                FooterPanel.Visible = True
                FooterPanel.BringToFront()
                SubmitButton.Focus()
            End If
        Else
            e.Handled = True
            OnBackClicked(sender, e)
        End If

    End Sub

    ''' <summary>
    ''' The form stays hidden while it is arranged and its grids are built, and is shown only at the
    ''' end. The combo item is added and the form is shown even if setup raised an error, because
    ''' those lines come after the outer Try.
    ''' </summary>
    Private Sub MainForm3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Hide()

            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)

            ' The active year is one past DataHelpers.RunCounter. For example, a counter of 2022
            ' gives 2023.
            DataHelpers.iActYear = DataHelpers.RunCounter + 1
            ' HistoryGrid columns must exist before ScaleGridColumns resizes them on the next
            ' line.
            Setup_Assbl_Years()

            ScreenScaler.ScaleGridColumns(HistoryGrid, -1)
            ConfigureColumns()
            ConfigureGridColumns2()

            ScreenScaler.ScaleGridColumns(GetResultsGrid, -1)

            ScreenScaler.ScaleGridColumns(GetDetailGrid, -1)

            GetRefreshButton.Visible = True

            Try
                ' Takes characters 3–4 of the year and adds one. For 2023, Mid gives "23" and Val
                ' + 1 gives 24, so the text becomes "2023", the StringTable.CachedText1480 text,
                ' then "24". Any error here is swallowed and leaves the combo text unchanged.
                assYearCombo.Text = CStr(DataHelpers.iActYear) & StringTable.CachedText1480() & CStr(Val(Mid(DataHelpers.iActYear, 3, 2)) + 1)
            Catch
            End Try

        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Err.Source)
        End Try

        fHeadIncComboBox.Items.Add(StringTable.GetString1155())

        MyBase.Show()
        proceedAYButton.Focus()
    End Sub
#End Region

#Region "TDS / TCS"
    ''' <summary>
    ''' Adds seven columns to HistoryGrid with widths 200, 90, 90, 90, 90, 280 and 50. The column
    ''' names are the same StringTable keys that Assessment_Deduction uses to address cells. The
    ''' boolean arguments vary only in the fifth to seventh positions from column to column.
    ''' </summary>
    Private Sub Setup_Assbl_Years()
        Try
            Dim fsize As Integer = 200
            Dim fCaption As String = StringTable.GetString12986()
            Dim fName As String = StringTable.GetString12985()
            DataHelpers.AddColumn(HistoryGrid, fName, fCaption, fsize, True, True, False, False, True, False, -1, True)

            fCaption = StringTable.GetString12988()
            fName = StringTable.GetString12987()
            fsize = 90
            DataHelpers.AddColumn(HistoryGrid, fName, fCaption, fsize, True, True, False, False, True, False, -1, True)

            fCaption = StringTable.GetString12990()
            fName = StringTable.GetString12989()
            fsize = 90
            DataHelpers.AddColumn(HistoryGrid, fName, fCaption, fsize, False, True, False, False, True, False, -1, True)

            fCaption = StringTable.GetString12992()
            fName = StringTable.GetString12991()
            fsize = 90
            DataHelpers.AddColumn(HistoryGrid, fName, fCaption, fsize, True, True, True, False, True, False, -1, True)

            ' This fifth column, named by GetString12993, is the numeric one that
            ' Grand_Total_Weight sums and Assessment_Deduction totals.
            fCaption = StringTable.CachedString732()
            fName = StringTable.GetString12993()
            fsize = 90
            DataHelpers.AddColumn(HistoryGrid, fName, fCaption, fsize, False, True, False, False, True, False, -1, True)

            fCaption = StringTable.GetString12995()
            fName = StringTable.GetString12994()
            fsize = 280
            DataHelpers.AddColumn(HistoryGrid, fName, fCaption, fsize, True, True, False, False, True, False, -1, True)

            fCaption = StringTable.GetString12996()
            fName = StringTable.GetCachedString2968()
            fsize = 50
            DataHelpers.AddColumn(HistoryGrid, fName, fCaption, fsize, True, False, False, False, True, False, -1, True)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Err.Source)
        End Try

    End Sub

    ''' <summary>
    ''' Sums the GetString12993 column over all grid rows, using Val so that text without a leading
    ''' number counts as 0. For example, "12.5" and "3" sum to 15.5. An empty grid returns 0. It
    ''' loops with the _rowIndex field, so it overwrites the index Assessment_Deduction leaves
    ''' behind.
    ''' </summary>
    Private Function Grand_Total_Weight() As Double
        Grand_Total_Weight = Val(0)
        For _rowIndex = 0 To HistoryGrid.Rows.Count - 1
            Grand_Total_Weight += Val(HistoryGrid.Rows(_rowIndex).Cells(StringTable.GetString12993()).Value)
        Next _rowIndex
    End Function

    ''' <summary>
    ''' Rebuilds HistoryGrid from the database for the current year, month and Mode. It then acts on
    ''' Mode and refreshes the secondary buttons.
    ''' </summary>
    Private Sub Assessment_Deduction()
        Try
            ' To Refresh Gridview ...................
            If HistoryGrid.Rows.Count > 0 Then
                ' RowCount is also reset to zero after clearing, so row indexes added below start
                ' from 0 and stay in step with _rowIndex.
                HistoryGrid.Rows.Clear()
                HistoryGrid.RowCount = 0
            End If

            ' The query text is joined from StringTable pieces and the numeric iActYear,
            ' iActFMonth and Mode values. It runs on the shared ConnectionHolder3 connection,
            ' whose command and reader fields this method replaces.
            DataHelpers.ConnectionHolder3.iActOLDb = New OleDb.OleDbCommand(StringTable.GetString12997() + CStr(DataHelpers.iActYear) + StringTable.GetString9280() + CStr(DataHelpers.iActFMonth) +
                                                     StringTable.GetString12998() + CStr(Mode), DataHelpers.ConnectionHolder3.iActOLCnnt)

            ' Excuting Query ........................
            DataHelpers.ConnectionHolder3.iActOLSDR = DataHelpers.ConnectionHolder3.iActOLDb.ExecuteReader

            ' And Find Total Value .....................
            Dim TTal As Double = Val(0)

            ' Each reader row adds one grid row, and _rowIndex points at it. If filling a row
            ' fails, the inner Catch skips the rest of that row. The index still advances, so the
            ' next record goes into the next new row.
            _rowIndex = 0 : While DataHelpers.ConnectionHolder3.iActOLSDR.Read

                Try
                    HistoryGrid.Rows.Add(1)

                    Try
                        ' Keeps characters 1–24 and everything from character 27 on, each trimmed
                        ' and joined with the CachedText1480 text, which drops characters 25 and
                        ' 26. If this throws, the whole value is stored trimmed instead.
                        HistoryGrid.Rows(_rowIndex).Cells(StringTable.GetString12985()).Value = Mid(DataHelpers.ConnectionHolder3.iActOLSDR(StringTable.GetString12999()), 1, 24).Trim & StringTable.CachedText1480() & Mid(DataHelpers.ConnectionHolder3.iActOLSDR(StringTable.GetString12999()), 27).Trim
                    Catch
                        HistoryGrid.Rows(_rowIndex).Cells(StringTable.GetString12985()).Value = DataHelpers.ConnectionHolder3.iActOLSDR(StringTable.GetString12999()).ToString.Trim
                    End Try

                    HistoryGrid.Rows(_rowIndex).Cells(StringTable.GetString12987()).Value = DataHelpers.ConnectionHolder3.iActOLSDR(StringTable.GetString13000())
                    HistoryGrid.Rows(_rowIndex).Cells(StringTable.GetString12989()).Value = DataHelpers.ConnectionHolder3.iActOLSDR(StringTable.StringAt12275())
                    ' The date is passed as text through SetDateInShowFormat before display. The
                    ' other cells take the reader values as they come.
                    HistoryGrid.Rows(_rowIndex).Cells(StringTable.GetString12991()).Value = SetDateInShowFormat(DataHelpers.ConnectionHolder3.iActOLSDR(StringTable.GetString13001()).ToString)
                    HistoryGrid.Rows(_rowIndex).Cells(StringTable.GetString12993()).Value = DataHelpers.ConnectionHolder3.iActOLSDR(StringTable.GetString13002())
                    HistoryGrid.Rows(_rowIndex).Cells(StringTable.GetString12994()).Value = DataHelpers.ConnectionHolder3.iActOLSDR(StringTable.GetStringSlot2415())
                    HistoryGrid.Rows(_rowIndex).Cells(StringTable.GetCachedString2968()).Value = DataHelpers.ConnectionHolder3.iActOLSDR(StringTable.GetString10337())

                    ' The total reads the same field written to the GetString12993 cell. A row
                    ' that fails before this line adds nothing to the total. For example, values
                    ' 100 and 250.5 give 350.5.
                    TTal += DataHelpers.ConnectionHolder3.iActOLSDR(StringTable.GetString13002())

                Catch

                End Try

                _rowIndex += 1
            End While

            ' Mode 5 shows the total in ItemLabel and copies it to NameTextBox, and Mode 4 loads
            ' subtotals. The modes 1–3 set by the button handlers do neither.
            If Mode = 5 Then
                ItemLabel.Text = CStr(TTal)
                NameTextBox.Text = ItemLabel.Text
            ElseIf Mode = 4 Then
                LoadSubtotals()
            End If

            Call UpdateSecondaryButtonStates()

            ' Both the command and the reader on the shared holder are released here, on the
            ' success path only.
            DataHelpers.ConnectionHolder3.iActOLDb.Dispose()
            DataHelpers.ConnectionHolder3.iActOLSDR.Close()

            HistoryGrid.Focus()
        Catch ex As Exception
            ' Any failure shows the GetString13003 text followed by the error description. The
            ' grid keeps whatever rows were added before the failure.
            MsgBox(StringTable.GetString13003() + Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Err.Source)
        End Try

    End Sub

#End Region

End Class
End Namespace
