' Handles the record-editing side of a data-entry form: it loads one record into the detail text
' boxes, recalculates the derived amount and percentage fields, saves new or edited records,
' deletes rows and refreshes the summary fields. Every database read or write goes through
' DataHelpers with DataHelpers.Db.connectionString, and each command is built by joining
' StringTable fragments with FilterText and the current Level. Level is the record key shared by
' the load, save and delete paths. _isEditing and _rowIndex link saving to ReloadGrid, which
' refills RecordsGrid and reselects the saved row. Field-change handlers call RecalculateTotals or
' UpdateAmountDisplay only while their panel is visible.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grid row to reselect after ReloadGrid refills RecordsGrid; SaveRecord sets it to the row
    ''' count at the moment a new record is inserted.
    ''' </summary>
    Private _rowIndex As Integer

    ''' <summary>
    ''' Reads the record whose key is Level and copies its columns into the detail boxes; when the
    ''' query returns no row, every box keeps its current text.
    ''' </summary>
    Private Sub LoadRecordDetails()
        Try
            Dim LCommand As New OleDbCommand(StringTable.CachedString5420 & FilterText & StringTable.GetString3948 & Level, DataHelpers.Db.connectionString)
            Dim LRead As OleDbDataReader = LCommand.ExecuteReader
            ' Read is called once, so only the first matching row is shown.
            LRead.Read()
            If LRead.HasRows Then
                Try
                    ' The eight boxes are zeroed before any column is read, so if a later read
                    ' throws inside the silent inner Try they show 0 rather than values from the
                    ' previously loaded record.
                    TextBox20.Text = 0
                    TextBox14.Text = 0
                    TextBox21.Text = 0
                    TextBox17.Text = 0
                    TextBox16.Text = 0
                    TextBox18.Text = 0
                    TextBox19.Text = 0
                    TextBox13.Text = 0
                    TextBox12.Text = LRead(StringTable.Text15969).ToString
                    ItemNameTextBox.Text = LRead(StringTable.Text16029).ToString
                    TextBox11.Text = LRead(StringTable.Text16030).ToString
                    TextBox22.Text = LRead(StringTable.GetStringSlot2502).ToString
                    TextBox7.Text = LRead(StringTable.Text16031).ToString
                    UnitBox.Text = LRead(StringTable.Text16032).ToString
                    TextBox8.Text = LRead(StringTable.CachedString5421).ToString
                    TextBox10.Text = LRead(StringTable.GetStringSlot2462).ToString
                    TextBox9.Text = LRead(StringTable.DecodedText3409).ToString
                    TextBox6.Text = LRead(StringTable.GetString3835).ToString
                    TextBox22.Text = LRead(StringTable.GetStringSlot2502).ToString
                    TextBox20.Text = LRead(StringTable.GetString3951).ToString
                    TextBox14.Text = LRead(StringTable.GetString3836).ToString
                    TextBox21.Text = LRead(StringTable.GetString3953).ToString
                    TextBox17.Text = LRead(StringTable.GetString3837).ToString
                    TextBox16.Text = LRead(StringTable.GetString3954).ToString
                    TextBox18.Text = LRead(StringTable.CachedText1283).ToString
                    TextBox19.Text = LRead(StringTable.GetString3952).ToString
                    TextBox13.Text = LRead(StringTable.GetString3838).ToString
                    TextBox15.Text = LRead(StringTable.CachedString5422).ToString
                    Try
                        ' A stored value of 1 selects RadioButton2 and any other value selects
                        ' RadioButton1, which mirrors the 0/1 value SaveRecord writes; if this
                        ' column cannot be read, both buttons keep their previous state.
                        RadioButton1.Checked = IIf(LRead(StringTable.GetString3939) <> 1, True, False)
                        RadioButton2.Checked = IIf(LRead(StringTable.GetString3939) = 1, True, False)
                    Catch ex As Exception

                    End Try
                Catch ex As Exception

                End Try

            End If
            ' Runs only when nothing above it threw; the outer Catch shows the error and skips
            ' this call.
            DataHelpers.CloseResources(LCommand, LRead, Nothing)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try

    End Sub
    ''' <summary>
    ''' Asks for confirmation twice, the first prompt defaulting to No, then deletes the current
    ''' grid row's record by its key.
    ''' </summary>
    Private Sub DeleteCurrentRow(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If RecordsGrid.RowCount < 1 Then Exit Sub
            If MsgBox(StringTable.CachedString5436, MsgBoxStyle.Information + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.GetText3671) = MsgBoxResult.Yes Then
                If MsgBox(StringTable.GetString3942, MsgBoxStyle.Critical + MsgBoxStyle.YesNo, StringTable.GetText3671) = MsgBoxResult.Yes Then
                    ' Level is overwritten with the selected row's key, so later loads and saves
                    ' work on that key until it is set again.
                    Level = RecordsGrid.CurrentRow.Cells(StringTable.GetString3946).Value

                    DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.GetText3687 & FilterText & StringTable.GetText3677 & Level, True, True, StringTable.DefaultString)

                    ' The row is removed from the grid directly instead of reloading it, so the
                    ' grid matches the database only if the delete command succeeded.
                    RecordsGrid.Rows.Remove(RecordsGrid.CurrentRow)
                    Me.RefreshSummaryFields(StringTable.DefaultString, 0, StringTable.DefaultString)

                End If
            End If

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the eight summary boxes, each from its own scalar query that shares one filter
    ''' condition built here.
    ''' </summary>
    Public Sub RefreshSummaryFields(Optional title$ = "", Optional stepValue% = 0, Optional condition$ = "")
        Try
            ' A stepValue of 0, which is also the default, means the form's StepSize is used.
            If stepValue = 0 Then stepValue = StepSize
            Dim choice = BalanceTools.Choice81
            If condition.Trim = StringTable.DefaultString Then

                ' When the caller passes no condition, a default built from a StringTable fragment
                ' and BalanceTools.Choice81 is used instead.
                condition = StringTable.Text16033() & choice

            End If
            ' The step value is always appended, so a caller-supplied condition is still limited
            ' to that step.
            condition = condition & StringTable.ConditionText & stepValue
            ' If any query throws, the silent Catch stops here and the remaining boxes keep their
            ' old text.
            Me.SummaryTextBox1.Text = DataHelpers.GetScalarValue(DataHelpers.Db.connectionString, StringTable.Text16034 & condition, True)
            Me.SummaryTextBox2.Text = DataHelpers.GetScalarValue(DataHelpers.Db.connectionString, StringTable.Text16035 & condition, True)
            Me.TextBox2.Text = DataHelpers.GetScalarValue(DataHelpers.Db.connectionString, StringTable.Text16036 & condition, True)
            Me.TextBox1.Text = DataHelpers.GetScalarValue(DataHelpers.Db.connectionString, StringTable.Text16037 & condition, True)
            Me.SummaryTextBox3.Text = DataHelpers.GetScalarValue(DataHelpers.Db.connectionString, StringTable.Text16038 & condition, True)
            Me.SummaryTextBox4.Text = DataHelpers.GetScalarValue(DataHelpers.Db.connectionString, StringTable.Text16039 & condition, True)
            Me.TextBox3.Text = DataHelpers.GetScalarValue(DataHelpers.Db.connectionString, StringTable.Text16040 & condition, True)
            Me.SummaryField.Text = DataHelpers.GetScalarValue(DataHelpers.Db.connectionString, StringTable.Text16041 & condition, True)

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Index 3 of RoundingComboBox means manual rounding: only then can RoundOffTextBox be typed
    ''' into, and UpdateAmountDisplay leaves its value alone.
    ''' </summary>
    Private Sub UpdateInputAccess(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.DetailPanel.Visible Then
            If Me.RoundingComboBox.SelectedIndex = 3 Then
                Me.RoundOffTextBox.Enabled = True
                Me.RoundOffTextBox.ReadOnly = False
            Else
                Me.RoundOffTextBox.Enabled = False
                Me.RoundOffTextBox.ReadOnly = True
            End If
            UpdateAmountDisplay()
        End If
    End Sub
    ''' <summary>
    ''' Builds TextBox3 in three steps: a base amount from the database, plus ExtraChargesTextBox,
    ''' plus the round-off. For example, a base of 100.25 plus extras of 5 gives 105.25, and a typed
    ''' round-off of -0.25 under index 3 gives 105.
    ''' </summary>
    Private Sub UpdateAmountDisplay()
        ' With items present, Mode picks which query supplies the base amount, and Modes 2 and 3
        ' share one query; with none, the amount is looked up by StepSize.
        If Me.ItemCount > 0 Then
            Select Case Mode
                Case 0
                    Me.TextBox3.Text = DataHelpers.GetScalarValue(DataHelpers.Db.connectionString, StringTable.Text16042 & ItemCount, True)
                Case 1
                    Me.TextBox3.Text = DataHelpers.GetScalarValue(DataHelpers.Db.connectionString, StringTable.Text16043 & ItemCount, True)
                Case 2, 3
                    Me.TextBox3.Text = DataHelpers.GetScalarValue(DataHelpers.Db.connectionString, StringTable.Text16044 & ItemCount, True)
                Case Else
                    Me.TextBox3.Text = DataHelpers.GetScalarValue(DataHelpers.Db.connectionString, StringTable.Text16045 & ItemCount, True)
            End Select
        Else
            Me.TextBox3.Text = DataHelpers.GetScalarValue(DataHelpers.Db.connectionString, StringTable.Text16046 & StepSize, True)
        End If
        Me.TextBox3.Text = Me.TextBox3.Value + Me.ExtraChargesTextBox.Value
        ' For every other rounding choice, the round-off is recomputed from the pre-rounding total
        ' by DataHelpers.RoundFraction using the selected index.
        If Me.RoundingComboBox.SelectedIndex <> 3 Then Me.RoundOffTextBox.Text = DataHelpers.RoundFraction(Me.TextBox3.Value, Me.RoundingComboBox.SelectedIndex)
        ' The round-off is added last and the result is rounded to 2 decimals.
        Me.TextBox3.Text = Math.Round(Me.TextBox3.Value + Me.RoundOffTextBox.Value, 2)

    End Sub
    Private Sub HandlePricingModeChanged(sender As Object, e As EventArgs)
        UpdateAmountDisplay()
    End Sub
    Private Sub HandleValueChanged(sender As Object, e As EventArgs)
        UpdateAmountDisplay()
    End Sub
    ''' <summary>
    ''' Inserts a stub row the first time, then writes every field with an update; later saves only
    ''' update, because _isEditing stays True.
    ''' </summary>
    Private Sub SaveRecord(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim LTable$ = StringTable.DefaultString

        Try

            If _isEditing = False Then
                ' The new key is taken from DataHelpers.GetNextId and kept in Level, so the update
                ' below targets the row just inserted.
                Level = DataHelpers.GetNextId(DataHelpers.Db.connectionString, FilterText, -1)

                DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.GetText3705 & FilterText & StringTable.CachedString5424 & Level & StringTable.GetString1076 & DataHelpers.ActiveCode & StringTable.GetString1076 & StepSize & StringTable.ClosingText, True, True, StringTable.DefaultString)
                _isEditing = True

                ' The old row count is recorded so ReloadGrid can select the new row at that index
                ' after the refill.
                _rowIndex = RecordsGrid.RowCount

            End If
            Try
                LTable = StringTable.DefaultString

                LTable = StringTable.CachedText1268 & FilterText & StringTable.GetText3713

                ' Text fields have single quotes doubled before they are spliced into the
                ' statement; numeric fields pass through Val, so text such as "12abc" is stored as
                ' 12 and non-numeric text as 0.
                LTable = LTable & StringTable.Text16047 & ItemNameTextBox.Text.Replace("'", "''") & StringTable.GetString1094
                LTable = LTable & StringTable.Text16048 & TextBox12.Text.Replace("'", "''") & StringTable.Text16049 & TextBox11.Text.Replace("'", "''") & StringTable.GetString1094
                LTable = LTable & StringTable.Text16050 & Val(TextBox7.Text) & StringTable.Text16051 & UnitBox.Text.Replace("'", "''") & StringTable.GetString1094

                LTable = LTable & StringTable.GetString3974 & Val(TextBox10.Text) & StringTable.CachedString5427 & Val(TextBox8.Text) & StringTable.GetString1076

                LTable = LTable & StringTable.GetString3976 & Val(TextBox9.Text) & StringTable.GetString1076
                LTable = LTable & StringTable.CachedString5428 & Val(TextBox6.Text) & StringTable.GetString1076
                LTable = LTable & StringTable.CachedString5429 & Val(TextBox22.Text) & StringTable.GetString1076

                LTable = LTable & StringTable.GetString3979 & Val(TextBox20.Text) & StringTable.GetString3980 & Val(TextBox14.Text) & StringTable.GetString1076

                LTable = LTable & StringTable.GetString3986 & Val(TextBox21.Text) & StringTable.GetString3987 & Val(TextBox17.Text) & StringTable.GetString1076
                LTable = LTable & StringTable.GetString3988 & Val(TextBox16.Text) & StringTable.UpdateFragment & Val(TextBox18.Text) & StringTable.GetString1076

                LTable = LTable & StringTable.GetString3983 & Val(TextBox19.Text) & StringTable.GetString3984 & Val(TextBox13.Text) & StringTable.GetString1076

                LTable = LTable & StringTable.CachedString5430 & Val(TextBox15.Text)
                ' The update is limited to the row whose key is Level.
                LTable = LTable & StringTable.GetText3710 & Level
                DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, LTable, True, True, StringTable.DefaultString)

                Try
                    ' The radio choice is stored separately as 0 for RadioButton1 and 1 for
                    ' RadioButton2, the values LoadRecordDetails reads back.
                    LTable = StringTable.CachedText1268 & FilterText & StringTable.GetString3996 & IIf(RadioButton1.Checked, 0, 1) & StringTable.GetText3710 & Level

                    DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, LTable, True, True, StringTable.DefaultString)
                Catch ex As Exception

                End Try


            Catch ex As Exception
                ' A failure of the main update is rethrown to the outer handler, which shows the
                ' message and skips the reload below.
                Throw
            End Try

            ' The grid reloads even when the mode UPDATE failed, because its error is
            ' swallowed.
            ReloadGrid(sender, e)


        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub
    ''' <summary>
    ''' Does nothing unless Panel1 is visible; it refills the grid for the current StepSize,
    ''' refreshes the summaries, reselects the saved row, then hides Panel1 and restores the grid
    ''' toolbar.
    ''' </summary>
    Private Sub ReloadGrid(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.Panel1.Visible Then
            Dim grid As DataGridView = RecordsGrid
            DataHelpers.FillGrid(DataHelpers.Db.connectionString, _baseQuery & StringTable.CachedString5423 & StepSize, grid)
            Me.FormatGrid(grid)
            Me.ConfigureGridColumns(StringTable.GetString5121)
            Me.RefreshSummaryFields(StringTable.DefaultString, 0, StringTable.DefaultString)

            ' The row count check keeps the reselection inside the refilled grid; if the saved row
            ' is not present, nothing is selected.
            If RecordsGrid.RowCount > 0 And RecordsGrid.RowCount > _rowIndex Then RecordsGrid.Item(_selectedColumn, _rowIndex).Selected = True
            Me.Panel1.Visible = False
            DeleteButton.Enabled = True
            DeleteButton.BringToFront()
            Me.ToolButton1.Visible = True
            Me.ToolButton2.Visible = True

            RecordsGrid.Focus()
        End If
    End Sub


    Private Sub HandleCellEntry(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        DataHelpers.SetSearchColumn(e, Me.SearchTextBox, Nothing)
    End Sub

    ''' <summary>
    ''' Enter is marked handled so the control does not also act on it, and it opens the selected
    ''' row only while DetailPanel is visible.
    ''' </summary>
    Private Sub HandleEnterKey(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True

            If Me.DetailPanel.Visible Then
                Me.OnGridRowSelected(sender, e)
            End If
        End If

    End Sub

    ''' <summary>
    ''' A click opens the selected row only when ItemCount is 0 and the value looked up for StepSize
    ''' matches none of four StringTable values; any error is ignored.
    ''' </summary>
    Private Sub HandleGridMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            If ItemCount = 0 Then


                Dim LKategory = DataHelpers.GetScalarValue(DataHelpers.Db.connectionString, StringTable.Text16052 & StepSize, True)
                If LKategory <> StringTable.CachedText1210 And LKategory <> StringTable.CachedText1437 And LKategory <> StringTable.Text16053 And LKategory <> StringTable.Text16054 Then
                    If Me.RecordsGrid.RowCount > 0 Then
                        Try
                            Me.OnGridRowSelected(sender, e)
                        Catch ex As Exception

                        End Try
                    End If
                End If


            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ForwardKeyPress2(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)

        DataHelpers.HandleSearchKey(e.KeyChar, Me.SearchTextBox)
    End Sub

    ''' <summary>
    ''' Up, Down, PageUp and PageDown move focus to the grid so those keys scroll the records.
    ''' </summary>
    Private Sub HandleNavigationKeys(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then Me.RecordsGrid.Focus()
    End Sub

    ''' <summary>
    ''' Keeps the search box tied to the current cell's column and reformats the grid; it exits when
    ''' the grid is empty because CurrentCell would be Nothing.
    ''' </summary>
    Private Sub HandleGridRowEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.RecordsGrid.Rows.Count < 1 Then Exit Sub
        Dim grid As DataGridView = Me.RecordsGrid
        DataHelpers.UpdateSearchColumn(grid, RecordsGrid.CurrentCell.ColumnIndex, Me.SearchTextBox)
        Me.FormatGrid(grid)
    End Sub

    ''' <summary>
    ''' With RadioButton1, only the base amount, percentage and TextBox13 inputs are editable, and
    ''' the other boxes are disabled because RecalculateTotals fills them; with RadioButton2, all of
    ''' them can be edited by hand.
    ''' </summary>
    Private Sub ApplyDiscountMode(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.Panel1.Visible Then
            If RadioButton1.Checked Then
                TextBox22.Enabled = True
                TextBox6.Enabled = True
                TextBox19.Enabled = True
                TextBox13.Enabled = True : TextBox13.ReadOnly = False

                TextBox20.Enabled = False
                TextBox21.Enabled = False
                TextBox16.Enabled = False
                TextBox14.Enabled = False
                TextBox17.Enabled = False
                TextBox18.Enabled = False
                TextBox15.Enabled = False
            Else
                TextBox22.Enabled = True
                TextBox20.Enabled = True
                TextBox14.Enabled = True : TextBox14.ReadOnly = False
                TextBox21.Enabled = True
                TextBox17.Enabled = True : TextBox17.ReadOnly = False
                TextBox16.Enabled = True
                TextBox18.Enabled = True : TextBox18.ReadOnly = False
                TextBox19.Enabled = True
                TextBox13.Enabled = True : TextBox13.ReadOnly = False
                TextBox15.Enabled = True : TextBox15.ReadOnly = False
            End If
            RecalculateTotals()
        End If
    End Sub
    Private Sub HandleTotalsRefresh(sender As Object, e As EventArgs)
        If Me.Panel1.Visible Then
            RecalculateTotals()
        End If
    End Sub


    Private Sub HandleQuantityChanged(sender As Object, e As EventArgs)
        If Me.DetailPanel.Visible Then
            RecalculateTotals()
        End If
    End Sub

    Private Sub HandleItemChanged(sender As Object, e As EventArgs)
        If Me.DetailPanel.Visible Then
            RecalculateTotals()
        End If
    End Sub
    ''' <summary>
    ''' Computes TextBox8 = TextBox7 × TextBox10, and for RadioButton1 also TextBox6 = TextBox8 −
    ''' TextBox9. TextBox22 is a percentage that goes wholly to TextBox20 when StateBox differs from
    ''' HomeStateBox, or half each to TextBox21 and TextBox16 when they match (case and spaces
    ''' ignored). For example, 2 × 50 = 100, minus 10 gives 90, and 18 with different states gives
    ''' TextBox14 = 16.2.
    ''' </summary>
    Public Sub RecalculateTotals()
        Try
            TextBox8.Text = TextBox7.Value * TextBox10.Value
            TextBox8.Text = TextBox8.Value

            TextBox20.Text = 0
            TextBox21.Text = 0
            TextBox16.Text = 0

            If RadioButton1.Checked = True Then

                TextBox6.Text = TextBox8.Value - TextBox9.Value
                TextBox6.Text = TextBox6.Value


                TextBox14.Text = 0
                TextBox17.Text = 0
                TextBox18.Text = 0
                If TextBox19.Value > 0 Then TextBox13.Text = 0

                ' Nothing is split when the percentage is 0 or StateBox is blank after trimming,
                ' so the rate boxes stay at the 0 set above.
                If TextBox22.Value > 0 And Me.StateBox.Text.Trim <> StringTable.DefaultString Then
                    If Me.StateBox.Text.ToUpper.Trim <> HomeStateBox.Text.ToUpper.Trim Then
                        TextBox20.Text = TextBox22.Value
                        TextBox14.Text = Math.Round(TextBox6.Value * TextBox20.Value / 100, 2)
                    ElseIf Me.StateBox.Text.ToUpper.Trim = HomeStateBox.Text.ToUpper.Trim Then
                        TextBox21.Text = TextBox22.Value / 2
                        TextBox16.Text = TextBox22.Value / 2
                        TextBox17.Text = Math.Round(TextBox6.Value * TextBox21.Value / 100, 2)
                        TextBox18.Text = Math.Round(TextBox6.Value * TextBox16.Value / 100, 2)
                    End If
                End If

                If TextBox19.Value > 0 Then
                    ' For example, 90 × 5 / 100 gives 4.5.
                    TextBox13.Text = Math.Round((TextBox6.Value * TextBox19.Value) / 100, 2)
                End If
            Else

                ' In the other mode, only the percentages are split and the amount boxes keep
                ' whatever the user typed.
                If TextBox22.Value > 0 And Me.StateBox.Text.Trim <> StringTable.DefaultString Then
                    If Me.StateBox.Text.ToUpper.Trim <> HomeStateBox.Text.ToUpper.Trim Then
                        TextBox20.Text = TextBox22.Value
                    ElseIf Me.StateBox.Text.ToUpper.Trim = HomeStateBox.Text.ToUpper.Trim Then
                        TextBox21.Text = TextBox22.Value / 2
                        TextBox16.Text = TextBox22.Value / 2
                    End If
                End If


            End If

            ' The total adds TextBox6 to the four amount boxes; with the worked numbers this is 90
            ' + 16.2 + 0 + 0 + 4.5 = 110.7, and any exception leaves the fields as they were at
            ' that point.
            TextBox15.Text = TextBox6.Value + TextBox14.Value + TextBox18.Value + TextBox17.Value + TextBox13.Value
        Catch ex As Exception

        End Try
    End Sub


End Class
End Namespace
