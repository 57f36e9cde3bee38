' Sets up a data entry form's ten optional captioned numeric fields, copies item lines from a
' source record into new scaled records, and opens an entry panel. LoadRecord runs only in one
' mode. It takes the ten captions from ImportModule.RecordValues and may replace them with a
' database row found through RowSequence. It then shows or hides each field's grid column, label
' and text box by that caption. RecalculateTotal sums the ten boxes into the notes box.
' ApplyItemDiscounts reads the source's item rows, scales their amounts, may swap in a looked-up
' rate, and inserts two records per row before RefreshGridTotals runs. ShowEntryPanel either
' resets the entry fields or focuses the grid.
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class DataEntryForm
    Inherits Form

    Private Sub LoadRecord()
        ' Everything in this method, including the visibility and decimals setup after the Try,
        ' runs only when the mode value equals StringTable.GetString1018; otherwise the form is
        ' left untouched.
        If ImportModule.RecordValues(ImportModule.ModeIndex) = StringTable.GetString1018 Then
            Try
                ' Default state is panel hidden and notes box editable; both branches below may
                ' switch this to panel shown and notes box locked.
                GetPanel2().Visible = False
                GetNotesTextBox.Enabled = True
                GetNotesTextBox.BackColor = Color.White
                ' Captions pair in reverse label order: Caption1 goes to Label12 and Caption10 to
                ' Label3, and the columns below follow the same Caption1..Caption10 order.
                GetLabel12.Text = ImportModule.RecordValues(ImportModule.Caption1Index)
                GetLabel11.Text = ImportModule.RecordValues(ImportModule.Caption2Index)
                GetLabel10.Text = ImportModule.RecordValues(ImportModule.Caption3Index)
                GetLabel9.Text = ImportModule.RecordValues(ImportModule.Caption4Index)
                GetLabel8.Text = ImportModule.RecordValues(ImportModule.Caption5Index)
                GetLabel7.Text = ImportModule.RecordValues(ImportModule.Caption6Index)
                GetLabel6.Text = ImportModule.RecordValues(ImportModule.Caption7Index)
                GetLabel5.Text = ImportModule.RecordValues(ImportModule.Caption8Index)
                GetLabel4.Text = ImportModule.RecordValues(ImportModule.Caption9Index)
                GetLabel3.Text = ImportModule.RecordValues(ImportModule.Caption10Index)

                LocationColumn.HeaderText = ImportModule.RecordValues(ImportModule.Caption1Index)
                RatingColumn.HeaderText = ImportModule.RecordValues(ImportModule.Caption2Index)
                ScoreColumn.HeaderText = ImportModule.RecordValues(ImportModule.Caption3Index)
                WeightColumn.HeaderText = ImportModule.RecordValues(ImportModule.Caption4Index)
                BatchColumn.HeaderText = ImportModule.RecordValues(ImportModule.Caption5Index)
                LotColumn.HeaderText = ImportModule.RecordValues(ImportModule.Caption6Index)
                SerialColumn.HeaderText = ImportModule.RecordValues(ImportModule.Caption7Index)
                get_Q8Column.HeaderText = ImportModule.RecordValues(ImportModule.Caption8Index)
                get_Q9Column.HeaderText = ImportModule.RecordValues(ImportModule.Caption9Index)
                get_Q10Column.HeaderText = ImportModule.RecordValues(ImportModule.Caption10Index)

                ' When the help box text differs from GetString0, RowSequence becomes the last
                ' element of HelpValues; otherwise it keeps whatever value it already had.
                If GetHelpBox2.Text.Trim() <> StringTable.GetString0 Then
                    RowSequence = GetHelpBox2.HelpValues(GetHelpBox2.HelpValues.Length - 1)
                End If

                ' The lookup query is built by appending RowSequence. A result of 0 keeps the
                ' RecordValues captions; any other value is used as the id of the caption row read
                ' below.
                Dim configId As Integer = DataHelpers.LookupScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString8840 & RowSequence, True)
                If configId = 0 Then
                    ' The panel is shown if even one of the ten captions differs from GetString0.
                    ' While it shows, the notes box cannot be typed in and its text comes from
                    ' RecalculateTotal.
                    If ImportModule.RecordValues(ImportModule.Caption1Index) <> StringTable.GetString0 _
                                       Or ImportModule.RecordValues(ImportModule.Caption2Index) <> StringTable.GetString0 _
                                        Or ImportModule.RecordValues(ImportModule.Caption3Index) <> StringTable.GetString0 _
                                        Or ImportModule.RecordValues(ImportModule.Caption4Index) <> StringTable.GetString0 _
                                        Or ImportModule.RecordValues(ImportModule.Caption5Index) <> StringTable.GetString0 _
                                        Or ImportModule.RecordValues(ImportModule.Caption6Index) <> StringTable.GetString0 _
                                        Or ImportModule.RecordValues(ImportModule.Caption7Index) <> StringTable.GetString0 _
                                        Or ImportModule.RecordValues(ImportModule.Caption8Index) <> StringTable.GetString0 _
                                        Or ImportModule.RecordValues(ImportModule.Caption9Index) <> StringTable.GetString0 _
                                        Or ImportModule.RecordValues(ImportModule.Caption10Index) <> StringTable.GetString0 Then
                        GetPanel2().Visible = True
                        GetPanel2().BringToFront()
                        GetNotesTextBox.Enabled = False
                        GetNotesTextBox.BackColor = Color.Gainsboro
                    End If
                Else
                    ' The config row is read by id, and Read is called once, so only the first
                    ' matching row is used.
                    Dim command As New OleDb.OleDbCommand(StringTable.GetString8862 & configId, DataHelpers.ConnectionHolder.connectionString)
                    Dim reader As OleDb.OleDbDataReader = command.ExecuteReader
                    reader.Read()
                    ' HasRows is checked after the single Read. With no row, the RecordValues
                    ' captions stay in place and the panel stays hidden.
                    If reader.HasRows Then
                        GetPanel2().Visible = True
                        GetPanel2().BringToFront()
                        GetNotesTextBox.Enabled = False
                        GetNotesTextBox.BackColor = Color.Gainsboro

                        ' Database captions are trimmed and overwrite the ones taken from
                        ' RecordValues, in the same Label12..Label3 order.
                        GetLabel12.Text = reader(StringTable.StringAt7291).ToString.Trim
                        GetLabel11.Text = reader(StringTable.StringAt7292).ToString.Trim
                        GetLabel10.Text = reader(StringTable.StringAt7293).ToString.Trim
                        GetLabel9.Text = reader(StringTable.StringAt7294).ToString.Trim
                        GetLabel8.Text = reader(StringTable.StringAt7295).ToString.Trim
                        GetLabel7.Text = reader(StringTable.StringAt7296).ToString.Trim
                        GetLabel6.Text = reader(StringTable.StringAt7297).ToString.Trim
                        GetLabel5.Text = reader(StringTable.StringAt7298).ToString.Trim
                        GetLabel4.Text = reader(StringTable.StringAt7299).ToString.Trim
                        GetLabel3.Text = reader(StringTable.StringAt7300).ToString.Trim

                        ' Columns copy the label texts, so grid headers and field captions stay
                        ' identical.
                        LocationColumn.HeaderText = GetLabel12.Text
                        RatingColumn.HeaderText = GetLabel11.Text
                        ScoreColumn.HeaderText = GetLabel10.Text
                        WeightColumn.HeaderText = GetLabel9.Text
                        BatchColumn.HeaderText = GetLabel8.Text
                        LotColumn.HeaderText = GetLabel7.Text
                        SerialColumn.HeaderText = GetLabel6.Text
                        get_Q8Column.HeaderText = GetLabel5.Text
                        get_Q9Column.HeaderText = GetLabel4.Text
                        get_Q10Column.HeaderText = GetLabel3.Text
                    End If
                    DataHelpers.CloseResources(command, reader, Nothing)
                End If
            Catch

            End Try
            ' Each field's label text is the only switch for its column, label and text box. For
            ' example, if Label10's text equals GetString0, then ScoreColumn, Label10 and
            ' TextBox10 are all hidden.
            LocationColumn.Visible = IIf(GetLabel12.Text <> StringTable.GetString0, True, False)
            RatingColumn.Visible = IIf(GetLabel11.Text <> StringTable.GetString0, True, False)
            ScoreColumn.Visible = IIf(GetLabel10.Text <> StringTable.GetString0, True, False)
            WeightColumn.Visible = IIf(GetLabel9.Text <> StringTable.GetString0, True, False)
            BatchColumn.Visible = IIf(GetLabel8.Text <> StringTable.GetString0, True, False)
            LotColumn.Visible = IIf(GetLabel7.Text <> StringTable.GetString0, True, False)
            SerialColumn.Visible = IIf(GetLabel6.Text <> StringTable.GetString0, True, False)
            get_Q8Column.Visible = IIf(GetLabel5.Text <> StringTable.GetString0, True, False)
            get_Q9Column.Visible = IIf(GetLabel4.Text <> StringTable.GetString0, True, False)
            get_Q10Column.Visible = IIf(GetLabel3.Text <> StringTable.GetString0, True, False)

            GetLabel12.Visible = IIf(GetLabel12.Text <> StringTable.GetString0, True, False)
            GetLabel11.Visible = IIf(GetLabel11.Text <> StringTable.GetString0, True, False)
            GetLabel10.Visible = IIf(GetLabel10.Text <> StringTable.GetString0, True, False)
            GetLabel9.Visible = IIf(GetLabel9.Text <> StringTable.GetString0, True, False)
            GetLabel8.Visible = IIf(GetLabel8.Text <> StringTable.GetString0, True, False)
            GetLabel7.Visible = IIf(GetLabel7.Text <> StringTable.GetString0, True, False)
            GetLabel6.Visible = IIf(GetLabel6.Text <> StringTable.GetString0, True, False)
            GetLabel5.Visible = IIf(GetLabel5.Text <> StringTable.GetString0, True, False)
            GetLabel4.Visible = IIf(GetLabel4.Text <> StringTable.GetString0, True, False)
            GetLabel3.Visible = IIf(GetLabel3.Text <> StringTable.GetString0, True, False)

            GetTextBox12.Visible = IIf(GetLabel12.Text <> StringTable.GetString0, True, False)
            GetTextBox11.Visible = IIf(GetLabel11.Text <> StringTable.GetString0, True, False)
            GetTextBox10.Visible = IIf(GetLabel10.Text <> StringTable.GetString0, True, False)
            GetTextBox9.Visible = IIf(GetLabel9.Text <> StringTable.GetString0, True, False)
            GetTextBox8.Visible = IIf(GetLabel8.Text <> StringTable.GetString0, True, False)
            GetTextBox7.Visible = IIf(GetLabel7.Text <> StringTable.GetString0, True, False)
            GetTextBox6.Visible = IIf(GetLabel6.Text <> StringTable.GetString0, True, False)
            GetTextBox5.Visible = IIf(GetLabel5.Text <> StringTable.GetString0, True, False)
            GetTextBox4.Visible = IIf(GetLabel4.Text <> StringTable.GetString0, True, False)
            GetTextBox3.Visible = IIf(GetLabel3.Text <> StringTable.GetString0, True, False)

            ' The ten field boxes take the notes box's precision, so each part and their sum are
            ' shown with the same number of decimals.
            GetTextBox12.DecimalsPlaces = GetNotesTextBox.DecimalsPlaces
            GetTextBox11.DecimalsPlaces = GetNotesTextBox.DecimalsPlaces
            GetTextBox10.DecimalsPlaces = GetNotesTextBox.DecimalsPlaces
            GetTextBox9.DecimalsPlaces = GetNotesTextBox.DecimalsPlaces
            GetTextBox8.DecimalsPlaces = GetNotesTextBox.DecimalsPlaces
            GetTextBox7.DecimalsPlaces = GetNotesTextBox.DecimalsPlaces
            GetTextBox6.DecimalsPlaces = GetNotesTextBox.DecimalsPlaces
            GetTextBox5.DecimalsPlaces = GetNotesTextBox.DecimalsPlaces
            GetTextBox4.DecimalsPlaces = GetNotesTextBox.DecimalsPlaces
            GetTextBox3.DecimalsPlaces = GetNotesTextBox.DecimalsPlaces
        End If
    End Sub
    ''' <summary>
    ''' Event handler that adds the Value of all ten field boxes, hidden ones included, and writes
    ''' the sum into the notes box. It then calls RecalculateAmounts2 so amounts depending on that
    ''' box are recomputed.
    ''' </summary>
    Private Sub RecalculateTotal(sender As Object, e As EventArgs)
        GetNotesTextBox.Text = GetTextBox12.Value() + GetTextBox11.Value() + GetTextBox10.Value() + GetTextBox9.Value() + GetTextBox8.Value() + GetTextBox7.Value() + GetTextBox6.Value() + GetTextBox5.Value() + GetTextBox4.Value() + GetTextBox3.Value()
        RecalculateAmounts2()
    End Sub
    ''' <summary>
    ''' Nothing happens when sourceId is 0 or negative. Otherwise each item row of the source yields
    ''' one new id and two inserted records.
    ''' </summary>
    Private Sub ApplyItemDiscounts(sourceId As Integer, factor As Double)
        Try
            If sourceId > 0 Then
                Dim newId As Integer = 0
                Dim quantity As Double
                Dim total As Double

                ' A divisor of 0 is replaced by 1 so the scaling below never divides by zero.
                Dim divisor As Double = DataHelpers.LookupScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt7289 & sourceId, False)
                If divisor = 0 Then divisor = 1

                Dim command As OleDb.OleDbCommand = Nothing
                Dim reader As OleDb.OleDbDataReader

                ' Reader over the source's item rows; each row read produces the two inserts
                ' below.
                command = New OleDb.OleDbCommand(StringTable.StringAt7290 & sourceId, DataHelpers.ConnectionHolder2.connectionString)
                reader = command.ExecuteReader
                Try
                While reader.Read()
                    ' Quantity and total are both multiplied by factor, divided by divisor, and
                    ' rounded to 2 decimals; price is not scaled. Example: quantity 10, factor
                    ' 0.5, divisor 2 gives 2.5.
                    quantity = Math.Round((reader(StringTable.GetString3955) * factor) / divisor, 2)
                    total = Math.Round((reader(StringTable.CachedString732) * factor) / divisor, 2)

                    Dim price As Double = reader(StringTable.GetStringSlot2462)

                    ' The rate override applies only when both check boxes are checked. It finds a
                    ' rate id from the item key, then the rate itself. If the rate is above 0, it
                    ' becomes the price and total is recomputed as quantity times price. Example:
                    ' quantity 2.5 at rate 4 gives total 10. Any lookup failure is ignored and the
                    ' scaled values are kept.
                    Try
                        If GetActiveCheckBox.Checked And EnableCheckBox.Checked Then
                            Dim rateId As Integer = Val(DataHelpers.LookupScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20368 & BalanceTools.Choice80 & StringTable.GetString8799 & reader(StringTable.ItemKeyField) & StringTable.CachedText1267, True))
                            Dim rate As Double = Val(DataHelpers.LookupScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString9058 & rateId, True))
                            If rate > 0 Then
                                price = rate
                                total = Math.Round(quantity * price, GetFilterTextBox.DecimalsPlaces)
                            End If
                        End If
                    Catch
                    End Try

                    ' A new id is drawn per row before both inserts. The first statement uses it
                    ' with _classId, and the second ends with it, which ties the two records
                    ' together.
                    newId = DataHelpers.GetNextId(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlText1, -1)

                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, (StringTable.StringAt20336 & newId & StringTable.GetString1076 & BalanceTools.Choice83 & StringTable.GetString1076 & BalanceTools.Choice10 & StringTable.GetString1076 & _classId & StringTable.StringEntry10977), True, True, StringTable.GetString0)

                    ' Single quotes in the text box value and the item text are doubled so they
                    ' stay inside the SQL string literals. Three further values are looked up per
                    ' item key through the first connection, and total is written into several
                    ' places.
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, (StringTable.SqlText2 & GetDatePicker1.SetDateInSaveFormat & StringTable.SqlText3 & GetTextBox2.Text.Trim.Replace("'", "''") & StringTable.StringAt20337 & reader(StringTable.ItemKeyField) & StringTable.SqlText4 & reader(StringTable.CachedText6064).ToString.Replace("'", "''") & StringTable.GetString1094 & StringTable.GetString8582 & DataHelpers.LookupScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.SqlText5 & reader(StringTable.ItemKeyField), True) & StringTable.GetString1094 & StringTable.LocalizedText7717 & DataHelpers.LookupScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.LocalizedText7718 & reader(StringTable.ItemKeyField), True) & StringTable.StringAt20369 & StringTable.StringAt20338 & quantity & StringTable.SqlText6 & price & StringTable.SqlText7 & total & StringTable.GetString1076 & StringTable.GetString8817 & total & StringTable.GetString8818 & StringTable.StringAt20340 & DataHelpers.LookupScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt20341 & reader(StringTable.ItemKeyField), True) & StringTable.StringAt20347 & price & StringTable.GetString1076 & StringTable.StringAt20348 & total & StringTable.SqlText8 & total & StringTable.GetString1100 & newId), False, True, StringTable.GetString0)
                End While
                Finally
                    ' The Finally closes the reader and disposes the command even when an insert
                    ' throws. That exception then reaches the outer Catch, and RefreshGridTotals
                    ' is skipped.
                    reader.Close()
                    command.Dispose()
                End Try

                ' Grid totals are refreshed once, after every row has been copied.
                RefreshGridTotals()
            End If
        Catch ex As Exception
            ' Err.Description reports the exception just caught, so the message box shows its text
            ' and nothing is rethrown.
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Matches both entry boxes to the notes box's precision, then disables the buttons panel while
    ''' Panel3 is shown on top. When not editing, the entry fields are reset for a new entry; when
    ''' editing, focus moves to the main grid.
    ''' </summary>
    Private Sub ShowEntryPanel(sender As Object, e As EventArgs)
        GetReferenceTextBox.DecimalsPlaces = GetNotesTextBox.DecimalsPlaces
        GetTextBox13.DecimalsPlaces = GetNotesTextBox.DecimalsPlaces

        GetButtonsPanel.Enabled = False
        GetPanel3.Visible = True
        GetPanel3.BringToFront()
        If Not _isEditing2 Then
            ResetEntryFields(sender, e)
        Else
            GetMainGrid.Focus()
        End If
    End Sub
End Class
End Namespace
