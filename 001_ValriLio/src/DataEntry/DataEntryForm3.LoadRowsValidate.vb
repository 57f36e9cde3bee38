' Fills the form's entry grid from the database and checks the entry fields before a save.
' LoadRows runs one query for the current RecordId, clears the grid and hands its open reader to
' LoadRow once per record. Called without a reader, LoadRow instead queries a single record by the
' id held in a grid row. Grid loads end in UpdateButtonStates, which sets the buttons from the row
' count, restores the saved cell selection and recalculates totals. ValidateInput checks either
' the edit or the alternate field set depending on CurrentMode, ending with a duplicate-name count
' query, and CollectSelectedItems joins report text for the checked rows of KeyboardGrid.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel.ToolModule
Imports App.Forms
Imports Localization

Namespace DataEntry
    Partial Public Class DataEntryForm3
        Inherits Form

        ''' <summary>
        ''' Copies one database record into row rowIndex of EntryGrid. With a caller's reader it
        ''' uses that reader's current record and leaves closing it to the caller. Without one it
        ''' picks or creates the row itself, queries the record by the id in the row's key column,
        ''' then cleans up its own command and refreshes the buttons.
        ''' </summary>
        Private Sub LoadRow(Optional rowIndex As Integer = 0, Optional reader As OleDbDataReader = Nothing)
            Dim command As OleDbCommand = Nothing
            Dim newKey As Integer = PendingKey
            Try
                If IsNothing(reader) Then
                    ' Without pending changes a blank row is appended and stamped with PendingKey
                    ' so the query below can find that record; with changes, the row under the
                    ' current cell is reloaded instead.
                    If Not HasChanges Then
                        EntryGrid.Rows.Add(1)
                        rowIndex = EntryGrid.RowCount - 1
                        EntryGrid.Item(StringTable.CachedText6110, rowIndex).Value = newKey
                    Else
                        rowIndex = EntryGrid.CurrentCell.RowIndex
                    End If
                    ' The filter value is the row's key cell, so the row must already hold an id
                    ' here; only the first record returned is read.
                    command = New OleDbCommand(BaseQuery & StringTable.GetString1046 & EntryGrid.Item(StringTable.CachedText6110, rowIndex).Value, DataHelpers.ConnectionHolder2.connectionString)
                    reader = command.ExecuteReader
                    reader.Read()
                End If
                ' HasRows is tested rather than the result of Read, so with LoadRows' reader this
                ' holds for every record of its loop.
                If reader.HasRows Then

                    EntryGrid.Rows(rowIndex).Cells(StringTable.CachedText6110).Value = reader(StringTable.IdFieldName)
                    EntryGrid.Rows(rowIndex).Cells(StringTable.CachedText6107).Value = reader(StringTable.GetStringSlot2440)
                    EntryGrid.Rows(rowIndex).Cells(StringTable.CachedText6066).Value = reader(StringTable.CachedText6064)
                    EntryGrid.Rows(rowIndex).Cells(StringTable.LookupString17302).Value = reader(StringTable.GetStringSlot2502)

                    EntryGrid.Rows(rowIndex).Cells(StringTable.CachedText6068).Value = reader(StringTable.GetString3955)
                    EntryGrid.Rows(rowIndex).Cells(StringTable.CachedText6098).Value = reader(StringTable.GetStringSlot2462)
                    EntryGrid.Rows(rowIndex).Cells(StringTable.StringAt20197).Value = reader(StringTable.GetStringSlot2463)
                    EntryGrid.Rows(rowIndex).Cells(StringTable.CachedText6081).Value = reader(StringTable.OwnerFieldName)
                    EntryGrid.Rows(rowIndex).Cells(StringTable.CachedText6079).Value = reader(StringTable.RowFieldName)
                    EntryGrid.Rows(rowIndex).Cells(StringTable.CachedText6080).Value = reader(StringTable.ZoneFieldName)
                    EntryGrid.Rows(rowIndex).Cells(StringTable.StringAt20004).Value = reader(StringTable.GetStringSlot2476)
                    EntryGrid.Rows(rowIndex).Cells(StringTable.StringAt20005).Value = reader(StringTable.GetString8640)
                    ' These two cells have their own empty Catch, so a failing date conversion or
                    ' field read leaves them unfilled without stopping the rest of the row.
                    Try
                        EntryGrid.Rows(rowIndex).Cells(StringTable.LazyString21397).Value = SetDateInShowFormat(reader(StringTable.StringAt6539).ToString)
                        EntryGrid.Rows(rowIndex).Cells(StringTable.CachedText6084).Value = reader(StringTable.CachedString767)
                    Catch
                    End Try

                    ' Text columns are trimmed; the next four values are copied as read, and the
                    ' last two are converted with SetDateInShowFormat.
                    EntryGrid.Rows(rowIndex).Cells(StringTable.StringAt20410).Value = reader(StringTable.StringAt20482).ToString.Trim
                    EntryGrid.Rows(rowIndex).Cells(StringTable.StringAt20411).Value = reader(StringTable.StringAt20483).ToString.Trim
                    EntryGrid.Rows(rowIndex).Cells(StringTable.StringAt20412).Value = reader(StringTable.StringAt20484).ToString.Trim
                    EntryGrid.Rows(rowIndex).Cells(StringTable.StringAt20413).Value = reader(StringTable.StringAt20485).ToString.Trim
                    EntryGrid.Rows(rowIndex).Cells(StringTable.StringAt20414).Value = reader(StringTable.StringAt20486).ToString.Trim
                    EntryGrid.Rows(rowIndex).Cells(StringTable.StringAt20415).Value = reader(StringTable.StringAt20487).ToString.Trim
                    EntryGrid.Rows(rowIndex).Cells(StringTable.StringAt20416).Value = reader(StringTable.StringAt20488).ToString.Trim
                    EntryGrid.Rows(rowIndex).Cells(StringTable.StringAt20417).Value = reader(StringTable.StringAt20489).ToString.Trim
                    EntryGrid.Rows(rowIndex).Cells(StringTable.StringAt20418).Value = reader(StringTable.StringAt20490)
                    EntryGrid.Rows(rowIndex).Cells(StringTable.StringAt20419).Value = reader(StringTable.StringAt20491)
                    EntryGrid.Rows(rowIndex).Cells(StringTable.StringAt20420).Value = reader(StringTable.StringAt20492)
                    EntryGrid.Rows(rowIndex).Cells(StringTable.StringAt20421).Value = reader(StringTable.StringAt20493)
                    EntryGrid.Rows(rowIndex).Cells(StringTable.StringAt20422).Value = SetDateInShowFormat(reader(StringTable.StringAt20494).ToString.Trim)
                    EntryGrid.Rows(rowIndex).Cells(StringTable.StringAt20423).Value = SetDateInShowFormat(reader(StringTable.StringAt20495).ToString.Trim)

                    Try
                        ' Only in AdjustmentMode or EditState is the summary cell rebuilt from the
                        ' detail records for RecordId and this row's id; other modes leave it
                        ' untouched. Detail failures are swallowed so the main row still counts as
                        ' loaded.
                        Select Case CurrentMode
                            Case AdjustmentMode, EditState
                                EntryGrid.Rows(rowIndex).Cells(StringTable.LazyString21400).Value = StringTable.EmptyString
                                Dim detailCommand As OleDbCommand = New OleDbCommand(StringTable.LazyString21511 & RecordId & StringTable.CachedStringAt18876 & EntryGrid.Rows(rowIndex).Cells(StringTable.CachedText6110).Value & StringTable.CachedStringAt18877, DataHelpers.ConnectionHolder2.connectionString),
                                    detailReader As OleDbDataReader = detailCommand.ExecuteReader
                                Do While detailReader.Read()
                                    ' Each detail record adds two trimmed fields joined by
                                    ' LazyString1978, and GetString1076 goes before every entry
                                    ' except the first, so three detail records give entry1,
                                    ' separator, entry2, separator, entry3.
                                    EntryGrid.Rows(rowIndex).Cells(StringTable.LazyString21400).Value += IIf(EntryGrid.Rows(rowIndex).Cells(StringTable.LazyString21400).Value <> StringTable.EmptyString, StringTable.GetString1076, StringTable.EmptyString) & detailReader(StringTable.LazyString21448).ToString.Trim & StringTable.LazyString1978 & detailReader(StringTable.GetString3955).ToString.Trim
                                Loop
                                ' Hands the detail command and reader to the same helper this
                                ' method uses for its own command at the end.
                                DataHelpers.ExecuteNonQuery(detailCommand, detailReader, Nothing)
                        End Select
                    Catch
                    End Try

                End If
            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.LocalizedText7687)
            End Try
            ' The outer Catch reports and absorbs all errors, so this cleanup also runs after a failed or
            ' partial load.
            If Not IsNothing(command) Then
                ' command is set only when this method opened its own reader, so a reader passed
                ' in by LoadRows is not handed over here, and LoadRows refreshes the buttons once
                ' instead of once per row.
                DataHelpers.ExecuteNonQuery(command, reader, Nothing)
                UpdateButtonStates()
            End If
        End Sub

        Public Sub LoadRows()
            Try
                Dim _daCm As OleDbCommand = Nothing,
                _BindSource As New BindingSource
                Dim _daRd As OleDbDataReader,
                _Cnt As Integer = 0
                _daCm = New OleDbCommand(BaseQuery & StringTable.Text19432 & RecordId, DataHelpers.ConnectionHolder2.connectionString)
                _daRd = _daCm.ExecuteReader
                ' The grid is cleared before reading so the counter _Cnt always equals the index
                ' of the row just added: the third record goes to row 2.
                EntryGrid.Rows.Clear()
                Do While _daRd.Read()
                    EntryGrid.Rows.Add(1)
                    ' LoadRow receives the shared reader positioned on the current record and,
                    ' since its own command stays Nothing, does not clean up this reader in the
                    ' middle of the loop.
                    LoadRow(_Cnt, _daRd)
                    _Cnt += 1
                Loop
                _daRd.Close()
                _daCm.Dispose()
                UpdateButtonStates()
            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.LocalizedText7687)
            End Try
        End Sub

        ''' <summary>
        ''' An empty grid disables Edit, Delete and the tertiary button and enables Add; a filled
        ''' grid does the reverse and also enables Print. In the empty case Print keeps whatever
        ''' state it had.
        ''' </summary>
        Private Sub UpdateButtonStates()
            If EntryGrid.Rows.Count <= 0 Then
                EditButton.Enabled = False
                DeleteButton.Enabled = False
                TertiaryButton.Enabled = False
                AddButton.Enabled = True
            Else
                TertiaryButton.Enabled = True
                AddButton.Enabled = False
                PrintButton.Enabled = True
                EditButton.Enabled = True
                DeleteButton.Enabled = True
                ' The remembered cell is reselected only when its row still exists and its column
                ' is shown; for example SelectedRow 5 with 3 rows leaves the selection as it is.
                If SelectedRow < EntryGrid.RowCount And EntryGrid.Columns(SelectedColumn).Visible Then
                    EntryGrid(SelectedColumn, SelectedRow).Selected = True
                End If
            End If
            ' Totals are recalculated on every call, including for an empty grid.
            RecalculateTotals()
        End Sub

        ''' <summary>
        ''' Returns True only when every check passes and no matching name is found. Checks run in
        ''' order and stop at the first failure, which focuses the offending control; every failure
        ''' except the date-range one also shows a message here.
        ''' </summary>
        Private Function ValidateInput() As Boolean
            Dim isValid As Boolean = False,
            blankText As String
            If CurrentMode = EditState Or CurrentMode = AdjustmentMode Then
                With EntryDate
                    blankText = StringTable.EmptyString
                    If .IsBlankDate(blankText, False) Then
                        MsgBox(StringTable.DateRequiredText, MsgBoxStyle.Information, StringTable.GetString1067)
                        EntryDate.Focus()
                    ElseIf NameBox.Text.Trim = StringTable.EmptyString Then
                        MsgBox(StringTable.LazyString21512, MsgBoxStyle.Critical)
                        NameBox.Focus()
                    ElseIf AccountBox.Text.Trim = StringTable.EmptyString Then
                        MsgBox(StringTable.GetString1066, MsgBoxStyle.Information, StringTable.GetString1067)
                        AccountBox.Focus()
                    ElseIf AmountBox.Value() = 0 Then
                        MsgBox(StringTable.LazyString21513, MsgBoxStyle.Information, StringTable.GetString1067)
                        PrintButton.Focus()
                    ElseIf Not DateHelper.IsDateInRange(EntryDate.Text, StringTable.GetString1070 & DataHelpers.currentPeriod, StringTable.GetString1071 & (DataHelpers.currentPeriod + 1)) Then
                        EntryDate.Focus()
                    Else
                        ' The query counts existing records matching CurrentMode and the name,
                        ' limited to RecordId when HasParent is set; a count above zero makes
                        ' isValid False. Single quotes are doubled so a name like A'B enters the
                        ' SQL as A''B and stays one literal.
                        isValid = IIf(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString21514 & CurrentMode & StringTable.NameFilterText & NameBox.Text.Trim.Replace("'", "''") & StringTable.GetString1059 &
                                     IIf(HasParent, StringTable.StringAt7324 & RecordId, StringTable.EmptyString), True) > 0, False, True)
                        If Not isValid Then
                            MsgBox(StringTable.LazyString21515, MsgBoxStyle.Critical, StringTable.GetString1067)
                            NameBox.Focus()
                        End If
                    End If
                End With
            Else
                With AltEntryDate
                    blankText = StringTable.EmptyString
                    If .IsBlankDate(blankText, False) Then
                        MsgBox(StringTable.LazyString21516, MsgBoxStyle.Information, StringTable.GetString1067)
                        AltEntryDate.Focus()
                    ElseIf AltNameBox.Text.Trim = StringTable.EmptyString Then
                        MsgBox(StringTable.LazyString21517, MsgBoxStyle.Critical)
                        AltNameBox.Focus()
                    ElseIf InputBox14.Text.Trim = StringTable.EmptyString And OptionCheck2.Checked Then
                        MsgBox(StringTable.GetString9016, MsgBoxStyle.Information, StringTable.GetString1067)
                        InputBox14.Focus()
                    ElseIf AccountBox.Text.Trim = StringTable.EmptyString And Not OptionCheck2.Checked Then
                        MsgBox(StringTable.GetString1066, MsgBoxStyle.Information, StringTable.GetString1067)
                        AccountBox.Focus()
                    ElseIf AmountBox.Value() = 0 Then
                        MsgBox(StringTable.LazyString21513, MsgBoxStyle.Information, StringTable.GetString1067)
                        PrintButton.Focus()
                    ElseIf Not DateHelper.IsDateInRange(AltEntryDate.Text, StringTable.GetString1070 & DataHelpers.currentPeriod, StringTable.GetString1071 & (DataHelpers.currentPeriod + 1)) Then
                        AltEntryDate.Focus()
                    Else
                        ' Same duplicate-name count as the edit branch, but filtered through
                        ' LazyString21518 on AltNameBox.
                        isValid = IIf(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString21514 & CurrentMode & StringTable.LazyString21518 & AltNameBox.Text.Trim.Replace("'", "''") & StringTable.GetString1059 &
                                     IIf(HasParent, StringTable.StringAt7324 & RecordId, StringTable.EmptyString), True) > 0, False, True)
                        If Not isValid Then
                            MsgBox(StringTable.LazyString21519, MsgBoxStyle.Critical, StringTable.GetString1067)
                            AltNameBox.Focus()
                        End If
                    End If
                End With
            End If
            Return isValid
        End Function

        ''' <summary>
        ''' Builds report text from the checked rows of KeyboardGrid. Returns False only when no row
        ''' is checked and the user either declines to use the current row or there is none.
        ''' </summary>
        Public Function CollectSelectedItems() As Boolean
            CollectSelectedItems = False
            Dim selection As String = StringTable.EmptyString, found As Integer = 0
            ReportHelpers.OutputBuffer = StringTable.EmptyString
            For _I As Integer = 0 To KeyboardGrid.RowCount - 1
                Try
                    ' found stays 1 after the first hit, so DefaultSlot goes before each later
                    ' entry: with rows 0 and 2 checked the text is row 0, DefaultSlot, row 2.
                    If KeyboardGrid.Item(SelectColumn.Name, _I).Value Then
                        If found = 1 Then selection += ReportHelpers.DefaultSlot
                        found = 1
                        selection += BuildReportText(_I)
                    End If

                Catch
                    ' A row that fails is reported with its index, and the loop carries on with
                    ' the next row.
                    MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.GetCachedString7870 & _I)
                End Try
            Next
            If found = 0 Then
                ' AndAlso stops a Yes answer with no current row from reading CurrentRow.Index;
                ' that case falls to the Else branch and returns False.
                If MsgBox(StringTable.LazyString21520, MsgBoxStyle.YesNo) = MsgBoxResult.Yes AndAlso KeyboardGrid.CurrentRow IsNot Nothing Then
                    selection += BuildReportText(KeyboardGrid.CurrentRow.Index)
                Else
                    selection = StringTable.EmptyString
                    ReportHelpers.OutputBuffer = StringTable.EmptyString
                    Exit Function
                End If
            End If
            ' Only in this path is selection written to OutputBuffer, followed by CachedText1528
            ' and the part of OutputBuffer starting at the GetCachedString7872 marker.
            If App.Forms2.MainForm.OptionsForm.AppendCheck.Checked And selection.Trim <> StringTable.EmptyString Then
                selection += StringTable.CachedText1528 + ReportHelpers.OutputBuffer.Substring(ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7872))
                ReportHelpers.OutputBuffer = selection
            End If
            CollectSelectedItems = True
        End Function
    End Class
End Namespace
