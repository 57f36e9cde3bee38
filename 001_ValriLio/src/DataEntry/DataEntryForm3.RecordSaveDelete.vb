' Saves, prepares, opens for editing and deletes records for a partial data-entry form, running
' every database write as a statement string built from StringTable fragments and control values.
' PrepareNewRecord clears the editor and sets HasParent to False, and BeginEdit2 sets it to True
' and loads the selected row; SaveRecord reads that flag together with RecordId to choose between
' creating a row and updating the existing one. After saving, SaveRecord refreshes the grid and
' buttons and resets the form. RecordId, _selectedId, GridRowIndex and GridColumnIndex are shared
' by all four handlers.
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class DataEntryForm3
    Inherits Form

    ''' <summary>
    ''' CurrentMode is compared with AddModeValue in PrepareNewRecord, and with AdjustmentMode and
    ''' EditState in SaveRecord, to choose which fields are filled and saved.
    ''' </summary>
    Public ReadOnly AddModeValue, EditState, AdjustmentMode As Object : Public CurrentMode As Integer
    ''' <summary>
    ''' NoteText is escaped and saved with the main statement; RowLimit is compared with
    ''' DataHelpers.MaxRows before a new record may be started.
    ''' </summary>
    Dim NoteText As String : Dim RowLimit As Integer

    ''' <summary>
    ''' Makes text safe to place inside a quoted SQL literal: Nothing becomes an empty string and
    ''' each single quote is doubled, so O'Neil becomes O''Neil. No surrounding quotes are added.
    ''' </summary>
    Private Shared Function SqlLiteral(ByVal value As String) As String
        Return If(value, String.Empty).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Saves the editor only after ValidateInput passes. It then runs the main statement, the
    ''' five-slot quantity statement and its totals, the text and option statements, and finally
    ''' refreshes the grid. Any failure outside the inner quantity block stops the remaining steps
    ''' and shows Err.Description.
    ''' </summary>
    Private Sub SaveRecord(ByVal da As Object, ByVal db As EventArgs)
        Try
            Dim Flg As String = Nothing
            If ValidateInput() = True Then
                ' HasParent is False for a new record, as set by PrepareNewRecord. A new id is
                ' fetched and a row inserted first, so every later statement in this method has a
                ' RecordId to target. BeginEdit2 sets HasParent to True, so editing writes to the
                ' RecordId already in place. A retry after a failed save keeps the RecordId already
                ' inserted, and HasParent stays False so AddRecordRow still appends its row.
                If HasParent = False And RecordId = 0 Then
                    RecordId = DataHelpers.GetNextId(DataHelpers.Db.connectionString, StringTable.CachedText6155(), -1)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString21480() & CStr(RecordId) & StringTable.GetString1076() & CStr(CurrentMode) & StringTable.QueryText01(), True, True, StringTable.GetString1077() & CStr(RecordId))
                End If

                Flg = StringTable.LazyString21481()
                ' Both date pairs go through SetDateInSaveFormat, and the free-text numbers go
                ' through SqlLiteral; _selectedId is written as a bare number.
                Flg += StringTable.LazyString21482() & FirstDateInput.SetDateInSaveFormat() & StringTable.LazyString21483() & SqlLiteral(FirstNumberBox.Text.Trim) & StringTable.StringAt20456() & SecondDateInput.SetDateInSaveFormat & StringTable.QueryText02() & SqlLiteral(SecondNumberBox.Text.Trim) & StringTable.GetString1087() & CStr(_selectedId) & StringTable.GetString1076()
                Flg &= StringTable.GetString8751() & StartDateInput.SetDateInSaveFormat() & StringTable.LazyString21484() & EndDateInput.SetDateInSaveFormat & StringTable.GetString1094()
                Flg &= StringTable.QueryText03() & SqlLiteral(TextEntry3.Text) & StringTable.StringAt7346() & SqlLiteral(NoteText) & StringTable.StringEntry10839() & ModeCombo.SelectedIndex & StringTable.GetString1076()

                ' The two scalar lookups use DataConnection, not Db, and are keyed by _selectedId.
                ' Their results are joined into the statement as they come back, without escaping.
                Flg += StringTable.QueryText04() & DataHelpers.ExecuteScalar(DataHelpers.DataConnection.connectionString, StringTable.GetString1144() & CStr(_selectedId), True) & StringTable.GetString1094()
                Flg += StringTable.QueryText05() & DataHelpers.ExecuteScalar(DataHelpers.DataConnection.connectionString, StringTable.GetString1145() & CStr(_selectedId), True) & StringTable.GetString1094()

                Flg += StringTable.GetString1097() & SqlLiteral(TextEntry1.Text.Trim) & StringTable.LazyString21485() & SqlLiteral(TextEntry2.Text.Trim) & StringTable.GetString1094()
                Flg += StringTable.LazyString21486() & CStr(ValueInput1.Value) & StringTable.GetString1092() & CStr(ValueInput2.Value) & StringTable.GetString1076()

                Flg += StringTable.QueryText06() & CStr(AmountInput1.Value) & StringTable.QueryText07() & CStr(AmountInput2.Value) & StringTable.QueryText08() & CStr(AmountInput3.Value) & StringTable.LocalizedText7723() & CStr(AmountInput4.Value) & StringTable.GetString1076()

                Flg += StringTable.LazyString21469() & CStr(AmountInput5.Value())

                ' RecordId is added last, so the statement targets the row created above or the
                ' row opened by BeginEdit2.
                Flg += StringTable.GetString1100() & CStr(RecordId)

                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, Flg, True, True, StringTable.EmptyText())

                Try
                    ' The locals start at zero, so a slot whose HelpBox is empty writes 0 for its
                    ' id and quantity and adds nothing to either total.
                    Dim OpQ1, OpQ2, OpQ3, OpQ4, OpQ5, InQ1, InQ2, InQ3, InQ4, InQ5 As Integer
                    Dim OpQA1, OpQA2, OpQA3, OpQA4, OpQA5 As Double
                    Dim OpQW1, OpQW2, OpQW3, OpQW4, OpQW5 As Double
                    If HelpBox05.Text.Trim() <> StringTable.EmptyText() Then
                        ' The last entry in HelpValues gives the OpQ id and the one before it
                        ' gives the InQ id, so HelpValues must hold at least two entries.
                        ' HelpBox05 feeds slot 1, and HelpBox01 feeds slot 5.
                        OpQ1 = CInt(HelpBox05.HelpValues(HelpBox05.HelpValues.Length - 1))
                        InQ1 = CInt(HelpBox05.HelpValues(HelpBox05.HelpValues.Length - 2))
                        OpQA1 = EditBox03.Value : OpQW1 = Math.Abs(EditBox23.Value)
                    End If
                    If HelpBox04.Text.Trim() <> StringTable.EmptyText() Then
                        OpQ2 = CInt(HelpBox04.HelpValues(HelpBox04.HelpValues.Length - 1))
                        InQ2 = CInt(HelpBox04.HelpValues(HelpBox04.HelpValues.Length - 2))
                        OpQA2 = EditBox02.Value : OpQW2 = Math.Abs(EditBox22.Value)
                    End If
                    If HelpBox03.Text.Trim() <> StringTable.EmptyText() Then
                        OpQ3 = CInt(HelpBox03.HelpValues(HelpBox03.HelpValues.Length - 1))
                        InQ3 = CInt(HelpBox03.HelpValues(HelpBox03.HelpValues.Length - 2))
                        OpQA3 = QtyInput3.Value : OpQW3 = Math.Abs(EditBox21.Value)
                    End If
                    If HelpBox02.Text.Trim() <> StringTable.EmptyText() Then
                        OpQ4 = CInt(HelpBox02.HelpValues(HelpBox02.HelpValues.Length - 1))
                        InQ4 = CInt(HelpBox02.HelpValues(HelpBox02.HelpValues.Length - 2))
                        OpQA4 = QtyInput4.Value : OpQW4 = Math.Abs(EditBox20.Value)
                    End If
                    If HelpBox01.Text.Trim() <> StringTable.EmptyText() Then
                        OpQ5 = CInt(HelpBox01.HelpValues(HelpBox01.HelpValues.Length - 1))
                        InQ5 = CInt(HelpBox01.HelpValues(HelpBox01.HelpValues.Length - 2))
                        OpQA5 = QtyInput5.Value : OpQW5 = Math.Abs(EditBox19.Value)
                    End If
                    ' Writes all five slots in one statement: id, quantity, signed value and three
                    ' more edit values for each slot, then the five unit combo indexes. Each slot
                    ' uses its own EditBox group.
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString21487() & CStr(OpQ1) & StringTable.LocalizedText7478() & CStr(OpQA1) & StringTable.LocalizedText7479() & CStr(EditBox23.Value) & _
                                            StringTable.LocalizedText7480() & CStr(EditBox16.Value) & StringTable.LocalizedText7481() & CStr(EditBox18.Value) & StringTable.LocalizedText7482() & CStr(EditBox17.Value) & StringTable.LocalizedText7483() & CStr(OpQ2) & StringTable.LocalizedText7484() & CStr(OpQA2) & StringTable.LocalizedText7485() & CStr(EditBox22.Value) & _
                                            StringTable.LocalizedText7486() & CStr(EditBox13.Value) & StringTable.LocalizedText7487() & CStr(EditBox15.Value) & StringTable.LocalizedText7488() & CStr(EditBox14.Value) & StringTable.LocalizedText7489() & CStr(OpQ3) & StringTable.LocalizedText7490() & CStr(OpQA3) & StringTable.LocalizedText7491() & CStr(EditBox21.Value()) & _
                                            StringTable.LocalizedText7492() & CStr(EditBox10.Value) & StringTable.LocalizedText7493() & CStr(EditBox12.Value) & StringTable.LocalizedText7494() & CStr(EditBox11.Value) & StringTable.LocalizedText7495() & CStr(OpQ4) & StringTable.LocalizedText7496() & CStr(OpQA4) & StringTable.LocalizedText7497() & CStr(EditBox20.Value()) & _
                                            StringTable.LocalizedText7498() & CStr(EditBox07.Value()) & StringTable.LocalizedText7499() & CStr(EditBox09.Value()) & StringTable.LocalizedText7500() & CStr(EditBox08.Value()) & StringTable.LocalizedText7501() & CStr(OpQ5) & StringTable.LocalizedText7502() & CStr(OpQA5) & StringTable.LocalizedText7503() & CStr(EditBox19.Value()) & _
                                            StringTable.LocalizedText7504() & CStr(EditBox04.Value()) & StringTable.LocalizedText7505() & CStr(EditBox06.Value) & StringTable.LocalizedText7506() & CStr(EditBox05.Value()) & _
                                    StringTable.LazyString21488() & CStr(UnitCombo1.SelectedIndex) & StringTable.StringAt7444() & CStr(UnitCombo2.SelectedIndex) & StringTable.StringAt7445() & CStr(UnitCombo3.SelectedIndex) & StringTable.StringAt7446() & CStr(UnitCombo4.SelectedIndex) & StringTable.StringAt7447() & CStr(UnitCombo5.SelectedIndex) & StringTable.GetString1100() & CStr(RecordId), True, True, StringTable.EmptyText())

                    ' TotalD counts a slot's absolute value only when its HelpBox has text and its
                    ' quantity is above zero. Example: slot 1 with quantity 3 and value -2.5 adds
                    ' 2.5; slot 2 with quantity 0 and value 4 adds nothing, so TotalD is 2.5.
                    Dim TotalD As Double = 0
                    TotalD += IIf(HelpBox05.Text.Trim() <> StringTable.EmptyText() And OpQA1 > 0, OpQW1, 0)
                    TotalD += IIf(HelpBox04.Text.Trim() <> StringTable.EmptyText() And OpQA2 > 0, OpQW2, 0)
                    TotalD += IIf(HelpBox03.Text.Trim() <> StringTable.EmptyText() And OpQA3 > 0, OpQW3, 0)
                    TotalD += IIf(HelpBox02.Text.Trim() <> StringTable.EmptyText() And OpQA4 > 0, OpQW4, 0)
                    TotalD += IIf(HelpBox01.Text.Trim() <> StringTable.EmptyText() And OpQA5 > 0, OpQW5, 0)

                    ' TotalA adds every OpQW, including slots whose quantity is zero or negative.
                    ' With the example above, TotalA is 2.5 + 4 = 6.5, while TotalD stays 2.5.
                    Dim TotalA As Double = 0
                    TotalA += OpQW1 : TotalA += OpQW2 : TotalA += OpQW3 : TotalA += OpQW4 : TotalA += OpQW5
                    ' Formatting with InvariantCulture keeps a period as the decimal separator
                    ' whatever the user's locale. An error anywhere in this block is swallowed by
                    ' the empty Catch, so the statements after it still run.
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString21489() & TotalD.ToString(System.Globalization.CultureInfo.InvariantCulture) & StringTable.LocalizedText7508() & TotalA.ToString(System.Globalization.CultureInfo.InvariantCulture) & StringTable.GetString1046() & CStr(RecordId), False, True, StringTable.EmptyText())
                Catch : End Try

                ' Saves the three TextboxOne–Three values for every mode.
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString21490() & SqlLiteral(TextboxThree.Text.Trim) & StringTable.LazyString21491() & SqlLiteral(TextboxTwo.Text.Trim) & StringTable.LazyString21492() & SqlLiteral(TextboxOne.Text.Trim) & StringTable.GetString1107() & CStr(RecordId), False, True, StringTable.EmptyText())

                ' The extra descriptive fields and the OptionCheck1 flag are saved only in
                ' adjustment or edit mode.
                If CurrentMode = AdjustmentMode Or CurrentMode = EditState Then
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString21493() & SqlLiteral(TextboxEight.Text.Trim) & StringTable.StringAt20462() & SqlLiteral(TextboxSeven.Text.Trim) & StringTable.StringAt20463() & SqlLiteral(TextboxTen.Text.Trim) & StringTable.StringAt20464() & SqlLiteral(ComboThree.Text.Trim) & StringTable.StringAt20465() & SqlLiteral(TextboxEleven.Text.Trim) & StringTable.StringAt20466() & SqlLiteral(ComboFour.Text.Trim) & StringTable.StringAt20467() & SqlLiteral(ComboFive.Text.Trim) & StringTable.StringAt20468() & SqlLiteral(TextboxNine.Text.Trim) & StringTable.StringAt20469() _
                                      & SqlLiteral(ComboTwo.Text.Trim) & StringTable.StringAt20470() & SqlLiteral(TextboxSix.Text.Trim) & StringTable.GetString1135() & CStr(RecordId), False, True, StringTable.EmptyText())

                    ' OptionCheck1 chooses which of two fixed fragments is written.
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString21494() & IIf(OptionCheck1.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.CachedText1460() & RecordId, False, True, StringTable.EmptyText())
                End If

                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString21495() & SqlLiteral(InputBox1.Text.Trim) & StringTable.CachedText1460() & CStr(RecordId), False, True, StringTable.EmptyText())
                ' When OptionCheck2 is checked, two statements use InputBox14 and InputBox15.
                ' Otherwise one statement uses _selectedId and TextEntry3 instead.
                If OptionCheck2.Checked = True Then
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString21496() & SqlLiteral(InputBox14.Text.Trim) & StringTable.StringAt7346() & SqlLiteral(InputBox15.Text.Trim) & StringTable.CachedText1460() & CStr(RecordId), False, True, StringTable.EmptyText())
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString21497() & SqlLiteral(InputBox14.Text.Trim) & StringTable.LazyString21498() & CStr(RecordId), False, True, StringTable.EmptyText())
                Else
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString21499() & CStr(_selectedId) & StringTable.LazyString2284() & SqlLiteral(TextEntry3.Text) & StringTable.LazyString21498() & CStr(RecordId), False, True, StringTable.EmptyText())
                End If

                ' Refreshing runs only after every statement has been executed, so an exception
                ' above leaves the form open in its current state.
                SaveRecords()
                AddRecordRow(0, Nothing)
                UpdateButtonStates2()
                ResetState()
            End If
        Catch : MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156()) : End Try
    End Sub

    ''' <summary>
    ''' Clears the editor for a new record. It fills the help boxes, the next number and the default
    ''' text from ImportModule.RecordValues, and marks the record as new so SaveRecord inserts a
    ''' row.
    ''' </summary>
    Private Sub PrepareNewRecord(ByVal da As Object, ByVal db As EventArgs)
        ' When the limit is active and RowLimit is already above MaxRows, the user is told and the
        ' grid is focused, and nothing else is prepared.
        If DataHelpers.LimitActive Then : If RowLimit > DataHelpers.MaxRows Then : MsgBox(StringTable.LazyString21500(), MsgBoxStyle.Information) : RecordsGrid.Focus() : Exit Sub : End If : End If
        Try
            DataHelpers.PositionPanel(Me, EditPanel) : DataHelpers.PositionPanel(Me, HeaderPanel) : DataHelpers.PositionPanel(Me, HeaderPanel) : DataHelpers.PositionPanel(Me, GridListPanel) : DataHelpers.PositionPanel(Me, FooterPanel) : DataHelpers.PositionPanel(Me, OptionsPanel)
            ' Each HelpBox is seeded from its own RecordValues index, in the same reversed order
            ' in which SaveRecord reads the slots.
            HelpBox05.SetHelpValue(CInt(ImportModule.RecordValues(ImportModule.HelpIndex1))) : HelpBox04.SetHelpValue(CInt(ImportModule.RecordValues(ImportModule.HelpIndex2))) : HelpBox03.SetHelpValue(CInt(ImportModule.RecordValues(ImportModule.HelpIndex3))) : HelpBox02.SetHelpValue(CInt(ImportModule.RecordValues(ImportModule.HelpIndex4))) : HelpBox01.SetHelpValue(CInt(ImportModule.RecordValues(ImportModule.HelpIndex5)))
            ' GridRowIndex is set to RowCount, the position just past the last grid row.
            GridRowIndex = RecordsGrid.RowCount : GridColumnIndex = RecordsGrid.Columns(EntryColumn.Name).Index
            RecordId = 0 : _selectedId = 0
            InfoField1.Text = StringTable.EmptyText() : LinesGrid.Rows.Clear()
            InfoField2.Text = StringTable.EmptyText() : InfoField3.Text = StringTable.EmptyText() : OptionCheck2.Checked = False
            If CurrentMode = AddModeValue Then
                ' The next number is Val of the scalar result plus one; for example, a result of
                ' "41" gives 42. Add mode fills the first date and number pair, and other modes
                ' fill the second pair.
                FirstDateInput.SetDateInShowFormat(DataHelpers.TodayDate, False) : FirstNumberBox.Text = Val(DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString, StringTable.LazyString21501() & CStr(CurrentMode) & StringTable.LazyString21502(), True)) + 1
                ' A width greater than zero in RecordValues makes PadText pad the number with '0'
                ' characters up to that width.
                If ImportModule.RecordValues(ImportModule.NumberWidthIndex) > 0 Then : FirstNumberBox.Text = DataHelpers.PadText(FirstNumberBox.Text, CInt(ImportModule.RecordValues(ImportModule.NumberWidthIndex)), "0"c) : End If
                TextEntry2.Text = CStr(ImportModule.RecordValues(ImportModule.DefaultTextIndex1))
            Else
                SecondDateInput.SetDateInShowFormat(DataHelpers.TodayDate, False) : SecondNumberBox.Text = Val(DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString, StringTable.LazyString21503() & CStr(CurrentMode) & StringTable.LazyString21504(), True)) + 1
                If ImportModule.RecordValues(ImportModule.NumberWidthIndex) > 0 Then : SecondNumberBox.Text = DataHelpers.PadText(SecondNumberBox.Text, CInt(ImportModule.RecordValues(ImportModule.NumberWidthIndex)), "0"c) : End If
                TextEntry2.Text = CStr(ImportModule.RecordValues(ImportModule.DefaultTextIndex2))
            End If
            OptionCheck1.Checked = True
            InputBox1.Text = StringTable.EmptyText()
            ' Clearing EntryGrid is wrapped in its own Try, so a failure there does not stop the
            ' rest of the preparation.
            Try : EntryGrid.Rows.Clear() : Catch : End Try
            UpdateButtonStates()
            ' Mode selection stays enabled for a new record, and search is disabled while the
            ' editor panel is open.
            ModeCaption.ForeColor = Color.DarkGreen : HasParent = False : HasChanges = False : EditPanel.Visible = True : EditPanel.BringToFront() : SearchControl.Enabled = False : ModeCombo.Enabled = True : SecondDateInput.Focus()
        Catch : MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source) : End Try
    End Sub

    ''' <summary>
    ''' Opens the selected record for editing. It sets HasParent so SaveRecord updates the existing
    ''' RecordId, then loads the record through LoadSelectedRecord.
    ''' </summary>
    Private Sub BeginEdit2(ByVal da As Object, ByVal db As EventArgs)
        Try
            HasParent = True : ModeCaption.ForeColor = Color.Maroon
            ' The cell position is kept only when a current cell exists; otherwise the previous
            ' GridRowIndex and GridColumnIndex stay as they were.
            If Not IsNothing(RecordsGrid.CurrentCell) Then : GridRowIndex = RecordsGrid.CurrentCell.RowIndex : GridColumnIndex = RecordsGrid.CurrentCell.ColumnIndex : End If
            ' The header, grid list, search and mode selection are disabled, so the record and its
            ' mode cannot change while it is being edited.
            EditPanel.Visible = True : HeaderPanel.Enabled = False : GridListPanel.Enabled = False : EditPanel.BringToFront() : SearchControl.Enabled = False : ModeCombo.Enabled = False
            Try : EntryGrid.Rows.Clear() : Catch : End Try
            ' LoadSelectedRecord runs after EntryGrid is cleared, so the rows it loads are not
            ' mixed with older ones.
            LoadSelectedRecord() : SecondDateInput.Focus()
        Catch : MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source) : End Try
    End Sub

    ''' <summary>
    ''' Deletes the current grid record after two confirmations. Each prompt has No as its default
    ''' button.
    ''' </summary>
    Private Sub DeleteRecord(ByVal da As Object, ByVal db As EventArgs)
        Try
            If MsgBox(StringTable.LocalizedText7586(), MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) = MsgBoxResult.Yes Then
                If MsgBox(StringTable.CachedText1256(), MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) = MsgBoxResult.Yes Then
                    ' If there is no current row, this throws. The Catch then skips the
                    ' delete, shows no message, and only refocuses the grid.
                    RecordId = RecordsGrid.CurrentRow.Cells(GridColumnTen.Name).Value
                    ' The extra statement runs only while CancelButton is visible, and it runs
                    ' before the other two deletes.
                    If CancelButton.Visible = True Then : DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString21466() & CStr(RecordId), False, True, StringTable.EmptyText()) : End If
                    ' Both statements are keyed by the RecordId read from the current row's
                    ' GridColumnTen cell.
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString21465() & CStr(RecordId), True, True, StringTable.EmptyText())
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString21505() & CStr(RecordId), True, True, StringTable.EmptyText())
                    ' The grid row is removed only after all the delete statements succeed. An
                    ' exception in any of them leaves the row in the grid.
                    GridRowIndex = RecordsGrid.CurrentRow.Index : RecordsGrid.Rows.RemoveAt(GridRowIndex) : UpdateButtonStates2()
                End If
            End If
        Catch
            ' The error is shown only when a current row exists, so a failure caused by having no
            ' row stays silent.
            If Not IsNothing(RecordsGrid.CurrentRow) Then MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        ' Runs on every path, including a No answer or an error.
        RecordsGrid.Focus()
    End Sub

End Class
End Namespace
