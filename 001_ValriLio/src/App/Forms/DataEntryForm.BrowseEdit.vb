' Lets a user pick a record from a browse grid for editing, and loads one record's amounts from a
' per-period database file into caller-supplied totals and groups. Pressing Enter on a grid row or
' clicking a grid cell copies the row's name, id and sub-id into the form and switches to edit
' mode. Space or the toggle button brings the grid back. Changing the period text reopens the
' connection for that period's file and reloads the report. SelectedId, SelectedSubId and
' _loadedPeriod carry the current choice between these handlers.
Imports Localization

Namespace App.Forms
Partial Public Class DataEntryForm
    Inherits Form

    ''' <summary>
    ''' Reused by both queries in LoadRecords; each query replaces it and releases it through
    ''' CloseReader together with _reader.
    ''' </summary>
    Dim _command As OleDb.OleDbCommand

    ''' <summary>
    ''' Set by the grid selection handlers; OnDeleteClick treats 0 as no record chosen.
    ''' </summary>
    Public SelectedId As Integer
    Public SelectedSubId As Integer
    ''' <summary>
    ''' Last period successfully applied; OnIdTextChanged compares against it and puts the period
    ''' text back to it when a switch fails.
    ''' </summary>
    Dim _loadedPeriod As Integer

    ''' <summary>
    ''' Both totals and groups are late bound. Totals slots 1, 2 and 3 collect the positive
    ''' magnitude, the negative magnitude and the signed net, and groups(3) and groups(4) hold
    ''' running sums. Always returns True; errors only show a message box.
    ''' </summary>
    Public Function LoadRecords(recordId As Integer, subId As Integer, ByRef totals As Object, ByRef groups As Object, Optional ByVal period As Integer = -1) As Boolean
        Dim periodPath As String = StringTable.EmptyString
        Try
            periodPath = DataHelpers.BasePath + StringTable.GetString1043 & subId
            ' The default of -1 means the current run period.
            If period = -1 Then period = DataHelpers.RunCounter
            ' If this file is missing, nothing is loaded and totals and groups stay as they were.
            If My.Computer.FileSystem.FileExists(DataHelpers.BasePath + StringTable.GetStringSlot2319) Then
                Dim rowIndex As Integer
                Dim groupIndex As Integer = 1
                ' Ten slots, 0 to 9; slot 0 is never filled.
                Dim row(9) As Object
                Dim mainDb As DataHelpers.DataAccessor
                mainDb = New DataHelpers.DataAccessor

                Dim id As Integer = 0
                ' Looked up once and written into slot 9 of every added row.
                Dim subName As String = DataHelpers.GetScalar(DataHelpers.Accessor.connectionString, StringTable.LookupString28654 & subId, False)
                mainDb.Open(StringTable.GetString1037 + DataHelpers.BasePath + StringTable.GetStringSlot2320 + StatusFiles.TitleText)

                id = recordId
                ' A non-positive id skips loading, but mainDb is still closed below.
                If id > 0 Then

                    If My.Computer.FileSystem.FileExists(periodPath + StringTable.GetString1043 & period & StringTable.GetCachedText12601) Then
                        Dim periodDb = New DataHelpers.DataAccessor
                        periodDb.Open(StringTable.GetString1037 + periodPath + StringTable.GetString1043 & period & StringTable.GetString1044 + StatusFiles.TitleText)

                        Try
                            _command = New OleDb.OleDbCommand(StringTable.LookupString28643 & id, periodDb.connectionString)
                            _reader = _command.ExecuteReader
                            ' Only the first row is read; HasRows guards an empty result.
                            _reader.Read()
                            If _reader.HasRows Then
                                ' Example: a value of -30 adds 30 to totals(2) and -30 to
                                ' totals(3), while 0 changes only totals(3) by nothing.
                                If _reader.Item(StringTable.ResourceString14267) > 0 Then
                                    totals(1) += Math.Abs(_reader.Item(StringTable.ResourceString14267))
                                ElseIf _reader.Item(StringTable.ResourceString14267) < 0 Then
                                    totals(2) += Math.Abs(_reader.Item(StringTable.ResourceString14267))
                                End If
                                totals(3) += _reader.Item(StringTable.ResourceString14267)

                            End If

                            DataHelpers.CloseReader(_command, _reader, Nothing)
                        Catch
                            MsgBox(Err.Description, , StringTable.ErrorTitle1)
                        End Try


                        Try
                            _command = New OleDb.OleDbCommand(StringTable.LookupString28627 & id & StringTable.GetStringSlot2341, periodDb.connectionString)
                            _reader = _command.ExecuteReader
                            While _reader.Read()
                                ' A zero amount falls into the Else branch, so it counts toward
                                ' totals(2) and the second group.
                                If _reader.Item(StringTable.AmountColumnName) > 0 Then
                                    totals(1) += Math.Abs(_reader.Item(StringTable.AmountColumnName))
                                Else
                                    totals(2) += Math.Abs(_reader.Item(StringTable.AmountColumnName))
                                End If

                                If _reader.Item(StringTable.AmountColumnName) > 0 Then
                                    groupIndex = BalanceTools.Choice13
                                Else
                                    groupIndex = BalanceTools.BackupPrefix
                                End If
                                ' A fresh array per row keeps the added rows independent of each
                                ' other.
                                row = New Object(9) {}

                                ' Adds the row, then takes count minus one as its index, so the
                                ' fields below fill the row just added; this order must stay.
                                CallByName(groups(groupIndex), StringTable.AddMethodName, CallType.Method, row.Clone)
                                rowIndex = CallByName(groups(groupIndex), StringTable.GetString823, CallType.Get) - 1
                                groups(groupIndex)(rowIndex)(1) = _reader.Item(StringTable.ResourceString14245)
                                groups(groupIndex)(rowIndex)(2) = _reader.Item(StringTable.Field2Name)
                                groups(groupIndex)(rowIndex)(3) = _reader.Item(StringTable.AmountColumnName)
                                groups(groupIndex)(rowIndex)(4) = _reader.Item(StringTable.CachedStringAt18914)
                                groups(groupIndex)(rowIndex)(5) = _reader.Item(StringTable.Field5Name)
                                groups(groupIndex)(rowIndex)(6) = _reader.Item(StringTable.LookupString28628)
                                groups(groupIndex)(rowIndex)(7) = _reader.Item(StringTable.GetCachedString26770)
                                ' Runs one extra query against mainDb for every row read.
                                groups(groupIndex)(rowIndex)(8) = DataHelpers.GetScalar(mainDb.connectionString, StringTable.ItemQueryPrefix & _reader.Item(StringTable.ResourceString14245), True)
                                groups(groupIndex)(rowIndex)(9) = subName
                                ' Example: an amount of 75 selects Choice13, so groups(3) grows by
                                ' 75; an amount of -40 adds 40 to groups(4).
                                groups(IIf(groupIndex = BalanceTools.Choice13, 3, 4)) += Math.Abs(_reader.Item(StringTable.AmountColumnName))
                            End While

                            DataHelpers.CloseReader(_command, _reader, Nothing)
                        Catch
                            MsgBox(Err.Description, , StringTable.ErrorTitle2)
                        End Try


                        ' Reached even when a query failed, because both Catch blocks only show a
                        ' message.
                        periodDb.Close(periodDb)
                    End If
                End If
                mainDb.Close(mainDb)


            End If
        Catch
            MsgBox(Err.Description)
        End Try

        Return True
    End Function

    Private Sub OnGridKeyDown(sender As Object, e As KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                ' Marking the key handled keeps the grid from doing its own Enter processing. Any
                ' exception, such as having no current row, is silently ignored.
                e.Handled = True
                NameTextBox.Text = RecordGrid.CurrentRow.Cells(NameCol.Name).Value
                SelectedId = RecordGrid.CurrentRow.Cells(IdCol.Name).Value
                SelectedSubId = RecordGrid.CurrentRow.Cells(SubIdCol.Name).Value
                EnterEditMode(sender, e)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Reverse of ShowBrowsePanel: hides the grid and makes the name box editable.
    ''' </summary>
    Private Sub EnterEditMode(sender As Object, e As EventArgs)
        BrowsePanel.Visible = False
        NameTextBox.Enabled = True
        NameTextBox.Focus()

    End Sub

    Private Sub ReloadGrid(sender As Object, e As EventArgs)


        ' Index 0 of the filter combo means no filter clause. Single quotes in the filter text are
        ' doubled so the text stays inside the SQL literal.
        DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.LookupString18667 & IIf(FilterCombo.SelectedIndex > 0, StringTable.LazyString1972 + FilterCombo.Text.Replace("'", "''") + StringTable.GetString1059, StringTable.EmptyString) & StringTable.LazyString1934, RecordGrid)

        RecordGrid.Focus()
    End Sub

    Private Sub ShowBrowsePanel(sender As Object, e As EventArgs)
        BrowsePanel.Visible = True

        BrowsePanel.BringToFront()
        NameTextBox.Enabled = False

        RecordGrid.Focus()
    End Sub

    Private Sub OnIdTextChanged(sender As Object, e As EventArgs)
        Try
            ' Putting the text back to _loadedPeriod elsewhere in this handler makes this check
            ' stop at once if the handler runs again for that change.
            If _loadedPeriod = Val(PeriodTextBox.Text) Then Exit Sub
            ' Close and reset are shown only for the current run period. Both statements after
            ' Then, and both after Else, belong to their branch.
            If Val(PeriodTextBox.Text) = DataHelpers.RunCounter Then GetCloseButton.Visible = True : GetResetButton.Visible = True Else GetCloseButton.Visible = False : GetResetButton.Visible = False
            If My.Computer.FileSystem.FileExists(DataHelpers.PreviousBasePath + StringTable.GetString1043 & Val(PeriodTextBox.Text) & StringTable.GetCachedText12601) Then


                Try
                    ' When the current run period was loaded, _connection is the shared Db
                    ' connection, so it is left open.
                    If _loadedPeriod <> DataHelpers.RunCounter Then _connection.Close()
                Catch
                End Try
                If PeriodTextBox.Text = (DataHelpers.RunCounter).ToString Then
                    _connection = DataHelpers.Db.connectionString
                Else
                    _connection = New OleDb.OleDbConnection(StringTable.GetCachedText12602 + DataHelpers.PreviousBasePath + StringTable.GetString1043 & Val(PeriodTextBox.Text) & StringTable.GetString1044 + StatusFiles.TitleText)
                    _connection.Open()
                End If
                ' The report is reloaded only in view mode with details showing. Otherwise
                ' _loadedPeriod is not updated, even though the connection has switched.
                If Mode = ViewMode And GetDetailsPanel.Visible = True Then
                    If LoadReport(SelectedId, SelectedSubId, False) Then
                        _loadedPeriod = Val(PeriodTextBox.Text)
                    Else
                        PeriodTextBox.Text = _loadedPeriod
                    End If
                End If
            Else
                MsgBox(StringTable.LookupString28655 + PeriodTextBox.Text + StringTable.MissingFileSuffix, MsgBoxStyle.Information)
                PeriodTextBox.Text = _loadedPeriod
            End If
        Catch
            MsgBox(Err.Description)
        End Try

    End Sub


    Private Sub OnDeleteClick(sender As Object, e As EventArgs)
        ' With no selected record, a fixed statement runs. Otherwise the statement is built with
        ' SelectedId twice and is followed by Save.
        If SelectedId = 0 Then
            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LookupString28656, False, True, StringTable.EmptyString)

        Else
            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LookupString28657 & SelectedId & StringTable.LookupString28658 & SelectedId & StringTable.DeleteQuerySuffix, False, True, StringTable.EmptyString)
            Save(sender, e)
        End If
    End Sub

    Private Sub OnToggleClick(sender As Object, e As EventArgs)
        OptionsControl.Visible = True
        ' Acts only while the name is empty. _isBusy flips on each call, so the browse panel opens
        ' on every other call.
        If NameTextBox.Text.Trim = StringTable.EmptyString Then
            Try
                If Not _isBusy Then
                    _isBusy = True
                    ShowBrowsePanel(sender, e)
                Else
                    _isBusy = False
                End If
            Catch
            End Try
        End If
    End Sub

    Private Sub OnSpaceKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Space Then ShowBrowsePanel(sender, e)
    End Sub

    ''' <summary>
    ''' Same effect as Enter in the grid, but without a Try, so a click with no current row throws.
    ''' </summary>
    Private Sub OnGridCellClick(sender As Object, e As EventArgs)
        NameTextBox.Text = RecordGrid.CurrentRow.Cells(NameCol.Name).Value
        SelectedId = RecordGrid.CurrentRow.Cells(IdCol.Name).Value
        SelectedSubId = RecordGrid.CurrentRow.Cells(SubIdCol.Name).Value
        EnterEditMode(sender, e)
    End Sub
End Class
End Namespace
