' Drives a record-entry screen that loads, shows and saves status, date and reference fields for
' one period, in one of two layouts picked by a form type read from settings. On load the form
' runs a one-time SQL setup batch guarded by a marker file, reads its settings and builds
' _sessionTag from DefaultWidth and DefaultHeight, which every later query appends to scope its
' rows. RefreshPeriodView sets the period label, runs CaptureRecordState and then LoadRecord, and
' shows the panel that matches form type and period. Saving gathers control text into fixed slots
' of a 50-element array, and UpsertRecord maps those slots onto columns through
' AppendFieldHistory, creating the row first when its lookup finds none.
Imports Localization
Imports App.Forms
Imports mySWTOOL.melraRel

Namespace App
Partial Public Class MainForm2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Receives 9 or 1 from the IIf in OnFormLoad and serves both as the combo index and as the
    ''' Select Case key that picks layouts; the code here tests only for 1 and 9.
    ''' </summary>
    Private _formType As String

    ''' <summary>
    ''' Order matters here: the setup batch must have run, the settings must be read and _sessionTag
    ''' must be built before RefreshPeriodView issues its queries.
    ''' </summary>
    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Hide()
        DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)

        ' The marker file is written only after ExecuteSql reports success, so a failed batch is
        ' tried again on the next load and a successful one runs once per AppDataPath.
        If Forms2.FileHelper.FileSystem.FileExists(DataHelpers.AppDataPath & StringTable.GetCachedString9648) = False Then
            ' The batch is five string-table fragments joined in order into one SQL text.
            Dim sql As String = StringTable.EmptyText
            sql = StringTable.GetCachedString9649
            sql += StringTable.GetCachedString9650
            sql += StringTable.GetCachedString9651
            sql += StringTable.GetCachedString9652
            sql += StringTable.GetCachedString9653
            If (DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder3.Connection, sql, False, True, StringTable.EmptyText)) Then
                Forms2.FileHelper.FileSystem.WriteAllText(DataHelpers.AppDataPath & StringTable.GetCachedString9648, StringTable.EmptyText, False)
            End If
        End If

        ' Every query in this file appends _sessionTag, which keeps rows apart for each
        ' DefaultWidth/DefaultHeight pair; the tag is built once, so later changes to either value
        ' leave queries pointed at the old pair.
        _sessionTag = StringTable.CachedString9654 & DefaultWidth & StringTable.CachedString9655 & DefaultHeight

        _codeValue = DataHelpers.SettingsStore(DataHelpers.CodeKey)
        _gstinNumber = DataHelpers.SettingsStore(DataHelpers.GstinKey)
        _addressValue = DataHelpers.SettingsStore(DataHelpers.AddressKey)
        ' A stored setting equal to GetString1018 yields 9; any other value, including an empty
        ' one, yields 1.
        _formType = IIf(DataHelpers.SettingsStore(DataHelpers.FormTypeKey) = StringTable.GetString1018, 9, 1)
        _returnFilePath = DataHelpers.SettingsStore(DataHelpers.ReturnPathKey)
        _categoryValue = DataHelpers.SettingsStore(DataHelpers.CategoryKey)
        _filterText = DataHelpers.SettingsStore(DataHelpers.FilterKey)
        _groupValue = DataHelpers.SettingsStore(DataHelpers.GroupKey)

        _exportFileName = StringTable.EmptyText
        ' The combo is positioned by the same number, so with form type 9 it needs at least ten
        ' items or the assignment throws.
        cboFormType.SelectedIndex = _formType


        ' Locked so the layout chosen from settings cannot be switched while the form is open.
        cboFormType.Enabled = False

        ' The entry panel opens at once only when the main view is showing; in that case
        ' RefreshPeriodView relies on _selectedIndex already holding a period, since nothing in
        ' this method sets it.
        If (Forms2.MainForm.MainView.Visible = True) Then
            RefreshPeriodView()
        End If
        cboMonth.Focus()
    End Sub

    ''' <summary>
    ''' Copies the pending _selectedIndex into _currentMonth, which SaveFormData also reads, so a
    ''' save targets the period last shown here.
    ''' </summary>
    Private Sub RefreshPeriodView()
        _currentMonth = _selectedIndex
        ' Period 20 selects the annual text and the annual panels; any other value names a single
        ' period.
        If (_currentMonth = 20) Then
            cboMonth.Text = StringTable.GetString4017
        Else
            Select Case _formType
                Case 1
                    ' With form type 1 the built-in MonthName gives the full month name, e.g. 3
                    ' gives "March" under an English culture.
                    cboMonth.Text = MonthName(_currentMonth, False)

                Case 9
                    cboMonth.Text = GetPeriodName(_currentMonth, False)
            End Select
        End If
        ' Stays disabled while the entry panel is open; OnReturnClicked enables it again.
        btnShow.Enabled = False

        ' With monthIndex -1, LogRecordChanges skips both of its UpsertRecord calls, so this call
        ' runs only the session-wide statements and reaches no UpsertRecord.
        Call CaptureRecordState(DefaultHeight, -1, True)
        ' LoadRecord must come next so the controls show the stored row or the defaults, and the
        ' lock rules are applied, before a panel takes focus.
        Call LoadRecord(DefaultHeight, _currentMonth, _formType)

        pnlEntry.Visible = True
        lblPeriod.Text = cboMonth.Text.ToUpper
        ' The label is raised again after the panel so it stays drawn on top of it.
        lblPeriod.BringToFront()
        pnlEntry.BringToFront()
        lblPeriod.BringToFront()
        ' Form type 1 with period 20 shows both annual panels, form type 9 with period 20 shows
        ' the first and hides the second, and any other period shows the monthly or alternate
        ' monthly panel.
        Select Case _formType
            Case 1
                If (_currentMonth = 20) Then
                    pnlAnnual.Visible = True
                    pnlAnnual.BringToFront()
                    pnlAnnualSecond.Visible = True
                    pnlAnnualSecond.BringToFront()
                    cboAnnualStatus1.Focus()
                Else
                    pnlMonthly.Visible = True
                    pnlMonthly.BringToFront()
                    cboMonthlyStatus1.Focus()
                End If

            Case 9
                If (_currentMonth = 20) Then
                    pnlAnnual.Visible = True
                    pnlAnnual.BringToFront()
                    pnlAnnualSecond.Visible = False
                    cboAltAnnualStatus.Focus()
                Else
                    pnlAltMonthly.Visible = True
                    pnlAltMonthly.BringToFront()
                    ' LoadRecord may have disabled this combo for certain months, and a disabled
                    ' control cannot take focus, so focus moves to the first date box instead.
                    If (cboAltStatus1.Enabled) Then
                        cboAltStatus1.Focus()
                    Else
                        mtbAltDate1.Focus()
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Expects the list built by CaptureRecordState and reads it by position: 2 is the form type
    ''' and 8 is DataHelpers.ActiveGstin, which is also passed to UpsertRecord as its category.
    ''' </summary>
    Private Sub LogRecordChanges(periodKey As Integer, values As ArrayList, Optional monthIndex As Integer = -1)
        Dim mode As Integer = Nothing

        ' Any exception ends the method quietly, and the statements after the failing one do not
        ' run.
        Try
            mode = periodKey

            ' periodKey 0 passes skipValues True and any other key passes False; neither branch
            ' passes a values array, so UpsertRecord performs only its create-if-missing step.
            ' Both branches also require monthIndex above zero.
            If mode = 0 Then
                If monthIndex > 0 Then
                    Call UpsertRecord(0, periodKey, _formType, monthIndex, , True, values(8))
                    Call UpsertRecord(1, periodKey, _formType, monthIndex, , True, values(8))
                End If
            Else
                If monthIndex > 0 Then
                    Call UpsertRecord(0, periodKey, _formType, monthIndex, , False, values(8))
                    Call UpsertRecord(1, periodKey, _formType, monthIndex, , False, values(8))
                End If
            End If

            ' Writes the form type and category taken from the list, scoped by _sessionTag.
            DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder3.Connection, StringTable.CachedString9656 & values(2) & StringTable.CachedString9657 & values(8) & StringTable.GetString1059 & _sessionTag, False, True, StringTable.EmptyText)
            ' Header textbox values go through SqlText, so a code typed as O'Neil is written as
            ' O''Neil inside the literal.
            DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder3.Connection, StringTable.CachedString9658 & SqlText(txtCode.Text) & StringTable.GetCachedString9287 & SqlText(txtGstin.Text) & StringTable.GetCachedString9288 & SqlText(txtAddress.Text) & StringTable.GetString1059 & _sessionTag, False, True, StringTable.EmptyText)

            ' Extra statements run only for the GetText3649 category, and DefaultWidth decides
            ' which ones: below 2021 one statement runs, at 2021 or above two run.
            If values(8) = StringTable.GetText3649 Then
                If DefaultWidth < 2021 Then
                    DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder3.Connection, StringTable.CachedString9659 & _sessionTag & StringTable.CachedString9660, False, True, StringTable.EmptyText)

                ElseIf DefaultWidth >= 2021 Then
                    DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder3.Connection, StringTable.CachedString9661 & _sessionTag & StringTable.CachedString9662, False, True, StringTable.EmptyText)
                    DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder3.Connection, StringTable.CachedString9663 & _sessionTag & StringTable.CachedString9660, False, True, StringTable.EmptyText)
                End If
            End If

            ' A DefaultWidth of exactly 2017 adds two more statements, which pass True as the
            ' third argument where the other calls in this method pass False.
            If DefaultWidth = 2017 Then
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder3.Connection, StringTable.CachedString9663 & _sessionTag & StringTable.CachedString9664, True, True, StringTable.EmptyText)
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder3.Connection, StringTable.CachedString9665 & _sessionTag & StringTable.CachedString9666, True, True, StringTable.EmptyText)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Index 0 counts as no choice and shows a message instead of refreshing. cboFormType at index
    ''' 2 selects GetText3649 as the category for GetPeriodNumber; any other index selects
    ''' GetText3650.
    ''' </summary>
    Private Sub OnMonthSelected(sender As System.Object, e As System.EventArgs)
        If (cboMonth.SelectedIndex > 0) Then
            _selectedIndex = GetPeriodNumber(cboMonth.SelectedIndex, IIf(cboFormType.SelectedIndex = 2, StringTable.GetText3649, StringTable.GetText3650))
            RefreshPeriodView()
        Else
            MsgBox(StringTable.CachedString9667, MsgBoxStyle.Information)
            cboMonth.Focus()
        End If
    End Sub

    ''' <summary>
    ''' With the entry panel open, Cancel goes back to the month picker instead of closing the form.
    ''' </summary>
    Private Sub OnCancelClicked(sender As System.Object, e As System.EventArgs)
        If (pnlEntry.Visible = True) Then
            OnReturnClicked(sender, e)
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' SaveFormData catches its own errors, so OnReturnClicked runs and the panel closes even when
    ''' the save failed.
    ''' </summary>
    Private Sub OnSaveClicked(sender As System.Object, e As System.EventArgs)
        Try
            Call SaveFormData()
            OnReturnClicked(sender, e)

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Slots are fixed: annual uses 32–34 and 38–40, alternate annual 35–37, monthly 1, 2, 13 / 3,
    ''' 4, 14 / 24, 25, 26, and alternate monthly 18–20 and 24–26. Slots that are not filled stay
    ''' Nothing. These numbers must match the indexes UpsertRecord reads, so changing one side alone
    ''' sends a field to the wrong column.
    ''' </summary>
    Public Sub SaveFormData()
        Dim values(49) As String

        Try
            Select Case _formType
                Case 1
                    If _currentMonth = 20 Then
                        values(32) = cboAnnualStatus1.Text
                        values(33) = mtbAnnualDate1.Text
                        values(34) = txtAnnualRef1.Text
                        values(38) = cboAnnualStatus2.Text
                        values(39) = mtbAnnualDate2.Text
                        values(40) = txtAnnualRef2.Text
                    Else
                        values(1) = cboMonthlyStatus1.Text
                        values(2) = mtbMonthlyDate1.Text
                        values(13) = txtMonthlyRef1.Text
                        values(3) = cboMonthlyStatus2.Text
                        values(4) = mtbMonthlyDate2.Text
                        values(14) = txtMonthlyRef2.Text
                        values(24) = cboMonthlyStatus3.Text
                        values(25) = mtbMonthlyDate3.Text
                        values(26) = txtMonthlyRef3.Text
                    End If

                Case 9
                    If _currentMonth = 20 Then
                        values(35) = cboAltAnnualStatus.Text
                        values(36) = mtbAltAnnualDate.Text
                        values(37) = txtAltAnnualRef.Text
                    Else
                        values(18) = cboAltStatus1.Text
                        values(19) = mtbAltDate1.Text
                        values(20) = txtAltRef1.Text
                        values(24) = cboAltStatus2.Text
                        values(25) = mtbAltDate2.Text
                        values(26) = txtAltRef2.Text
                    End If
            End Select

            ' DefaultHeight is the period key, and the category is the _currentGstin cached by the
            ' last LoadRecord call.
            Call UpsertRecord(1, DefaultHeight, _formType, _currentMonth, values, , _currentGstin)

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Fills the header boxes from the settings cached at load, then looks up the row for
    ''' _sessionTag and monthIndex. When the row exists, its columns are copied into the active
    ''' layout; otherwise the layout is reset to combo index 0 and empty text. Month rules then lock
    ''' some status combos and override what was loaded.
    ''' </summary>
    Public Sub LoadRecord(periodKey As Integer, monthIndex As Integer, formType As Integer)
        Try
            txtCode.Text = _codeValue
            txtGstin.Text = _gstinNumber
            txtAddress.Text = _addressValue

            ' Cached here for SaveFormData and for the lock rules below.
            _currentGstin = DataHelpers.ActiveGstin

            Try
                _dbCommand = New OleDb.OleDbCommand(StringTable.CachedString9668 & _sessionTag & StringTable.CachedString9669 & monthIndex, DataHelpers.ConnectionHolder3.Connection)
                _dataReader = _dbCommand.ExecuteReader

                ' The return value of Read is ignored; HasRows below tells whether the query
                ' returned anything, and only the first row is used.
                _dataReader.Read()

                Select Case formType
                    Case 1
                        ' Each column group has its own inner Try, so a missing column stops that
                        ' group partway and keeps the assignments already made.
                        If _dataReader.HasRows Then
                            If monthIndex = 20 Then
                                Try
                                    cboAnnualStatus1.Text = _dataReader(StringTable.CachedString9670).ToString
                                    cboAnnualStatus2.Text = _dataReader(StringTable.CachedString9671).ToString
                                    mtbAnnualDate1.Text = _dataReader(StringTable.CachedString9672).ToString
                                    mtbAnnualDate2.Text = _dataReader(StringTable.CachedString9673).ToString
                                    ' Reference columns are trimmed, while status and date text
                                    ' are copied as stored.
                                    txtAnnualRef1.Text = _dataReader(StringTable.CachedString9674).ToString.Trim
                                    txtAnnualRef2.Text = _dataReader(StringTable.CachedString9675).ToString.Trim

                                Catch sqlex As Exception

                                End Try
                            Else
                                Try
                                    cboMonthlyStatus2.Text = _dataReader(StringTable.CachedString9676).ToString
                                    cboMonthlyStatus1.Text = _dataReader(StringTable.CachedString9677).ToString
                                    mtbMonthlyDate2.Text = _dataReader(StringTable.CachedString9678).ToString
                                    mtbMonthlyDate1.Text = _dataReader(StringTable.CachedString9679).ToString
                                    txtMonthlyRef1.Text = _dataReader(StringTable.CachedString9680).ToString.Trim
                                    txtMonthlyRef2.Text = _dataReader(StringTable.CachedString9681).ToString.Trim
                                    cboMonthlyStatus3.Text = _dataReader(StringTable.CachedString9682).ToString
                                    mtbMonthlyDate3.Text = _dataReader(StringTable.CachedString9683).ToString
                                    txtMonthlyRef3.Text = _dataReader(StringTable.CachedString9684).ToString.Trim

                                Catch sqlex As Exception

                                End Try
                            End If
                        Else
                            If monthIndex = 20 Then
                                Try
                                    cboAnnualStatus1.SelectedIndex = 0
                                    cboAnnualStatus2.SelectedIndex = 0
                                    mtbAnnualDate1.Text = StringTable.EmptyText
                                    mtbAnnualDate2.Text = StringTable.EmptyText
                                    txtAnnualRef1.Text = StringTable.EmptyText
                                    txtAnnualRef2.Text = StringTable.EmptyText
                                Catch sqlex As Exception

                                End Try
                            Else
                                cboMonthlyStatus2.SelectedIndex = 0
                                cboMonthlyStatus1.SelectedIndex = 0
                                mtbMonthlyDate2.Text = StringTable.EmptyText
                                mtbMonthlyDate1.Text = StringTable.EmptyText
                                txtMonthlyRef1.Text = StringTable.EmptyText
                                txtMonthlyRef2.Text = StringTable.EmptyText
                                cboMonthlyStatus3.SelectedIndex = 0
                                mtbMonthlyDate3.Text = StringTable.EmptyText
                                txtMonthlyRef3.Text = StringTable.EmptyText
                            End If
                        End If

                    Case 9
                        If _dataReader.HasRows Then
                            If monthIndex = 20 Then
                                Try
                                    cboAltAnnualStatus.Text = _dataReader(StringTable.CachedString9685).ToString
                                    mtbAltAnnualDate.Text = _dataReader(StringTable.CachedString9686).ToString
                                    txtAltAnnualRef.Text = _dataReader(StringTable.CachedString9687).ToString.Trim
                                Catch sqlex As Exception

                                End Try
                            Else
                                cboAltStatus1.Text = _dataReader(StringTable.CachedString9688).ToString
                                mtbAltDate1.Text = _dataReader(StringTable.CachedString9689).ToString
                                txtAltRef1.Text = _dataReader(StringTable.CachedString9690).ToString.Trim
                                ' The second alternate group reads the same three column keys as
                                ' the third monthly group.
                                cboAltStatus2.Text = _dataReader(StringTable.CachedString9682).ToString
                                mtbAltDate2.Text = _dataReader(StringTable.CachedString9683).ToString
                                txtAltRef2.Text = _dataReader(StringTable.CachedString9684).ToString.Trim
                            End If
                        Else
                            If monthIndex = 20 Then
                                Try
                                    cboAltAnnualStatus.SelectedIndex = 0
                                    mtbAltAnnualDate.Text = StringTable.EmptyText
                                    txtAltAnnualRef.Text = StringTable.EmptyText
                                Catch sqlex As Exception

                                End Try
                            Else
                                cboAltStatus1.SelectedIndex = 0
                                mtbAltDate1.Text = StringTable.EmptyText
                                txtAltRef1.Text = StringTable.EmptyText
                                cboAltStatus2.SelectedIndex = 0
                                mtbAltDate2.Text = StringTable.EmptyText
                                txtAltRef2.Text = StringTable.EmptyText
                            End If
                        End If
                End Select

                ' Releases the command and reader opened above before the lock rules run.
                DataHelpers.CloseReader(_dbCommand, _dataReader, Nothing)

            Catch ex As Exception

            End Try

            ' These rules run whether or not a row was found, and for locked months they overwrite
            ' any loaded status text with CachedText1201.
            Select Case formType
                Case 1
                    Select Case _currentGstin
                        Case StringTable.GetText3649
                            ' And binds tighter than Or, so month 7 counts only when DefaultWidth
                            ' exceeds 2017, while months 4, 5, 8, 10, 11, 1 and 2 count at any
                            ' width.
                            If monthIndex = 4 Or monthIndex = 5 Or monthIndex = 7 And DefaultWidth > 2017 Or monthIndex = 8 Or monthIndex = 10 Or monthIndex = 11 Or monthIndex = 1 Or monthIndex = 2 Then
                                ' The lock then applies to every listed month below 2020, and to
                                ' all except months 1 and 2 at exactly 2020; for example, width
                                ' 2020 and month 1 leave the combo's text and Enabled state as
                                ' they were.
                                If DefaultWidth < 2020 Or (DefaultWidth = 2020 And monthIndex <> 1 And monthIndex <> 2) Then
                                    cboMonthlyStatus2.Text = StringTable.CachedText1201
                                    cboMonthlyStatus2.Enabled = False
                                End If
                            Else
                                cboMonthlyStatus2.Enabled = True
                            End If

                        ' The GetText3650 category never locks the second status.
                        Case StringTable.GetText3650
                            cboMonthlyStatus2.Enabled = True
                    End Select

                    ' The third status is locked for these months whatever the category or width.
                    If monthIndex = 4 Or monthIndex = 5 Or monthIndex = 8 Or monthIndex = 10 Or monthIndex = 11 Or monthIndex = 1 Or monthIndex = 2 Then
                        cboMonthlyStatus3.Text = StringTable.CachedText1201
                        cboMonthlyStatus3.Enabled = False
                    Else
                        cboMonthlyStatus3.Enabled = True
                    End If

                Case 9
                    ' Form type 9 locks both alternate statuses for the same set of months.
                    If monthIndex = 4 Or monthIndex = 5 Or monthIndex = 8 Or monthIndex = 10 Or monthIndex = 11 Or monthIndex = 1 Or monthIndex = 2 Then
                        cboAltStatus1.Text = StringTable.CachedText1201
                        cboAltStatus1.Enabled = False
                        cboAltStatus2.Text = StringTable.CachedText1201
                        cboAltStatus2.Enabled = False
                    Else
                        cboAltStatus1.Enabled = True
                        cboAltStatus2.Enabled = True
                    End If
            End Select

        Catch ex As Exception
            ' Errors outside the inner Try are shown with the error description and source.
            MsgBox(StringTable.GetCachedString9407 & Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing unless periodKey is positive, so the default of -1 is a no-op. Positions are
    ''' fixed and read by position in LogRecordChanges: 0 _codeValue, 1 _gstinNumber, 2 _formType, 3
    ''' _returnFilePath, 4 _categoryValue, 5 _filterText, 6 _groupValue, 7 _exportFileName, 8
    ''' ActiveGstin, then a string-table entry and four more copies of ActiveGstin.
    ''' </summary>
    Public Sub CaptureRecordState(Optional ByVal periodKey As Integer = -1, Optional ByVal monthIndex As Integer = -1, Optional ByVal refresh As Boolean = True)
        Dim values As New ArrayList

        Try
            If periodKey > 0 Then
                values = New ArrayList
                values.Add(_codeValue)
                values.Add(_gstinNumber)

                values.Add(_formType)
                values.Add(_returnFilePath)
                values.Add(_categoryValue)
                values.Add(_filterText)
                values.Add(_groupValue)
                values.Add(_exportFileName)
                values.Add(DataHelpers.ActiveGstin)
                ' If GetString1102 throws, the adds after it still run; only positions 9 onward
                ' would shift, so 2 and 8 stay where LogRecordChanges reads them.
                Try
                    values.Add(StringTable.GetString1102)

                Catch ex As Exception

                End Try

                values.Add(DataHelpers.ActiveGstin)
                values.Add(DataHelpers.ActiveGstin)
                values.Add(DataHelpers.ActiveGstin)
                values.Add(DataHelpers.ActiveGstin)

                Call LogRecordChanges(periodKey, values, monthIndex)
            End If

        Catch ex As Exception
            MsgBox(StringTable.CachedString9691 & Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub
    ''' <summary>
    ''' Forwards key presses to the shared handler, passing only the key code.
    ''' </summary>
    Private Sub OnKeyDownForward(sender As System.Object, e As System.Windows.Forms.KeyEventArgs)
        DataHelpers.ProcessKeyDown(sender, e.KeyCode)
    End Sub

    ''' <summary>
    ''' When the main view is showing, the form was opened straight into the entry panel, so
    ''' returning closes it instead of going back to the picker.
    ''' </summary>
    Private Sub OnReturnClicked(sender As System.Object, e As System.EventArgs)
        If Forms2.MainForm.MainView.Visible = False Then
            cboFormType.Enabled = False
            cboMonth.Enabled = True
            pnlEntry.Visible = False
            btnShow.Enabled = True
            btnShow.BringToFront()
            cboMonth.Focus()
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Writes the status, the converted date and the raw date text in one statement, then the
    ''' reference in a second, both filtered by recordId. Column names are concatenated as given,
    ''' while values go through SqlText. The date passes through SetDateInSaveFormat and then Val,
    ''' which yields 0 for text that does not start with a number.
    ''' </summary>
    Public Sub AppendFieldHistory(ByRef connection As OleDb.OleDbConnection, recordId As Integer, statusColumn As String, statusValue As String, dateColumn As String, dateValue As String, refColumn As String, refValue As String)
        Try
            ' A blank status skips the whole group, reference included; a Nothing status throws on
            ' Trim, and the empty catch drops the call.
            If statusValue.Trim <> StringTable.EmptyText Then
                DataHelpers.ExecuteSql(connection, StringTable.CachedString9692 & statusColumn & StringTable.CachedString9693 & SqlText(statusValue) & StringTable.GetString1094 & dateColumn & StringTable.GetStringSlot2567 & Val(ToolModule.SetDateInSaveFormat(dateValue)) & StringTable.GetString1076 & dateColumn & StringTable.CachedString9694 & SqlText(dateValue) & StringTable.GetText3712 & recordId, True, True, StringTable.EmptyText)

                ' The reference is written only when a column is named and the value differs from
                ' CachedString9695.
                If refColumn <> StringTable.EmptyText And refValue <> StringTable.CachedString9695 Then
                    DataHelpers.ExecuteSql(connection, StringTable.CachedString9692 & refColumn & StringTable.CachedString9693 & SqlText(refValue) & StringTable.GetText3712 & recordId, True, True, StringTable.EmptyText)
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Finds the row for _sessionTag and monthIndex; when none exists, it inserts one with the next
    ''' counter id and seeds default statuses. It then writes the supplied values unless skipValues
    ''' is set or values is Nothing. periodKey and formType are stored only when a row is inserted.
    ''' </summary>
    Public Sub UpsertRecord(action As Integer, periodKey As Integer, formType As Integer, monthIndex As Integer, Optional values As String() = Nothing, Optional skipValues As Boolean = False, Optional category As String = "M")
        Dim recordId As Integer = Nothing

        Try
            recordId = DataHelpers.GetScalar(DataHelpers.ConnectionHolder3.Connection, StringTable.CachedString9696 & _sessionTag & StringTable.CachedString9669 & monthIndex, False)
            ' recordId is an Integer, so comparing it to Nothing tests for 0, and a lookup that
            ' yields 0 is treated as a missing row.
            If recordId = Nothing Then
                recordId = DataHelpers.GetNextId(DataHelpers.ConnectionHolder3.Connection, StringTable.CachedString9697, -1)

                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder3.Connection, StringTable.CachedString9698 & recordId & StringTable.GetString1076 & DefaultWidth & StringTable.GetString1076 & periodKey & StringTable.GetString1076 & monthIndex & StringTable.GetString1076 & formType & StringTable.StatementSuffix, True, True, StringTable.EmptyText)
                ' The counter is saved after the insert, with the new id appended to
                ' GetString9284.
                DataHelpers.SaveCounter(DataHelpers.ConnectionHolder3.Connection, StringTable.CachedString9697, StringTable.GetString9284 & recordId)

                ' Both seeds start as DecodedText3058. For form type 1 with the GetText3649
                ' category, the status seeded into the first two groups becomes CachedText1201 in
                ' the listed months, and month 7 joins them when DefaultWidth is not 2017;
                ' otherStatus keeps the default throughout.
                Dim firstStatus As String = StringTable.DecodedText3058
                Dim otherStatus As String = StringTable.DecodedText3058

                If formType = 1 And category = StringTable.GetText3649 Then
                    If DefaultWidth = 2017 Then
                        If monthIndex = 4 Or monthIndex = 5 Or monthIndex = 8 Or monthIndex = 10 Or monthIndex = 11 Or monthIndex = 1 Or monthIndex = 2 Then
                            firstStatus = StringTable.CachedText1201
                        End If
                    Else
                        If monthIndex = 4 Or monthIndex = 5 Or monthIndex = 7 Or monthIndex = 8 Or monthIndex = 10 Or monthIndex = 11 Or monthIndex = 1 Or monthIndex = 2 Then
                            firstStatus = StringTable.CachedText1201
                        End If
                    End If
                End If
                ' Seeding writes empty dates and references; form type 9 seeds only with
                ' otherStatus.
                Select Case formType
                    Case 1

                        If monthIndex = 20 Then
                            AppendFieldHistory(DataHelpers.ConnectionHolder3.Connection, recordId, StringTable.CachedString9670, firstStatus, StringTable.CachedString9699, StringTable.EmptyText, StringTable.CachedString9674, StringTable.EmptyText)
                            AppendFieldHistory(DataHelpers.ConnectionHolder3.Connection, recordId, StringTable.CachedString9671, firstStatus, StringTable.CachedString9700, StringTable.EmptyText, StringTable.CachedString9675, StringTable.EmptyText)
                        Else
                            AppendFieldHistory(DataHelpers.ConnectionHolder3.Connection, recordId, StringTable.CachedString9677, firstStatus, StringTable.CachedString9701, StringTable.EmptyText, StringTable.CachedString9680, StringTable.EmptyText)
                            AppendFieldHistory(DataHelpers.ConnectionHolder3.Connection, recordId, StringTable.CachedString9676, firstStatus, StringTable.ExtraColumn1, StringTable.EmptyText, StringTable.CachedString9681, StringTable.EmptyText)
                            AppendFieldHistory(DataHelpers.ConnectionHolder3.Connection, recordId, StringTable.CachedString9682, otherStatus, StringTable.CachedString9702, StringTable.EmptyText, StringTable.CachedString9684, StringTable.EmptyText)
                        End If

                    Case 9
                        If monthIndex = 20 Then
                            AppendFieldHistory(DataHelpers.ConnectionHolder3.Connection, recordId, StringTable.CachedString9685, otherStatus, StringTable.CachedString9703, StringTable.EmptyText, StringTable.CachedString9687, StringTable.EmptyText)
                        Else
                            AppendFieldHistory(DataHelpers.ConnectionHolder3.Connection, recordId, StringTable.CachedString9688, otherStatus, StringTable.ExtraColumn2, StringTable.EmptyText, StringTable.CachedString9690, StringTable.EmptyText)
                        End If
                End Select
            End If

            ' The slot indexes below mirror those filled by SaveFormData; alternate monthly reads
            ' only slots 18–20.
            If skipValues = False Then
                If Not IsNothing(values) Then
                    Select Case formType
                        Case 1
                            If monthIndex = 20 Then
                                AppendFieldHistory(DataHelpers.ConnectionHolder3.Connection, recordId, StringTable.CachedString9670, values(32), StringTable.CachedString9699, values(33), StringTable.CachedString9674, values(34))
                                AppendFieldHistory(DataHelpers.ConnectionHolder3.Connection, recordId, StringTable.CachedString9671, values(38), StringTable.CachedString9700, values(39), StringTable.CachedString9675, values(40))
                            Else
                                AppendFieldHistory(DataHelpers.ConnectionHolder3.Connection, recordId, StringTable.CachedString9677, values(1), StringTable.CachedString9701, values(2), StringTable.CachedString9680, values(13))
                                AppendFieldHistory(DataHelpers.ConnectionHolder3.Connection, recordId, StringTable.CachedString9676, values(3), StringTable.ExtraColumn1, values(4), StringTable.CachedString9681, values(14))
                                AppendFieldHistory(DataHelpers.ConnectionHolder3.Connection, recordId, StringTable.CachedString9682, values(24), StringTable.CachedString9702, values(25), StringTable.CachedString9684, values(26))
                            End If

                        Case 9
                            If monthIndex = 20 Then
                                AppendFieldHistory(DataHelpers.ConnectionHolder3.Connection, recordId, StringTable.CachedString9685, values(35), StringTable.CachedString9703, values(36), StringTable.CachedString9687, values(37))
                            Else
                                AppendFieldHistory(DataHelpers.ConnectionHolder3.Connection, recordId, StringTable.CachedString9688, values(18), StringTable.ExtraColumn2, values(19), StringTable.CachedString9690, values(20))
                            End If
                    End Select
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub OnExitClicked(sender As System.Object, e As System.EventArgs)
        HandleExit()
    End Sub

    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a SQL literal, e.g. a'b becomes a''b;
    ''' Nothing is returned unchanged.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function

End Class
End Namespace
