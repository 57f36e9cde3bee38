' Saves a data-entry record along with an optional breakdown of up to ten detail amounts, and
' fills that breakdown panel from a database lookup. SaveClick checks the inputs, then either
' calls LoadRecordDetails or inserts a new row under a fresh id. It then updates that row, applies
' the quantity adjustment and, when detail entries are enabled, writes the ten part values.
' _gridIndex, _secondaryHelpId and _entryMode are set early in SaveClick and reused by every later
' statement in it. LoadDetailValues decides which part textboxes show, and UpdateTotal sums them
' back into QuantityTextBox.
Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class DataEntryForm4
    Inherits Form

    Private Sub SaveClick(ap As Object, aq As EventArgs)
        Try
            ' Each check that fails moves focus to the control at fault and ends the save, so no
            ' statement runs until all four checks pass.
            If Me.StartDate.IsBlankDate(StringTable.EmptyText(), False) Then
                MsgBox(StringTable.DateRequiredMessage(), MsgBoxStyle.Information, StringTable.GetString1067())
                Me.StartDate.Focus()
            ElseIf Not DateHelper.IsDateInRange(Me.StartDate.Text, StringTable.GetString1070() & DataHelpers.RunCounter, StringTable.GetString1071() & (DataHelpers.RunCounter + 1)) Then
                Me.StartDate.Focus()
            ElseIf Me.ExampleHelpBox.Text.Trim = StringTable.EmptyText() Then
                MsgBox(StringTable.CodeRequiredMessage(), MsgBoxStyle.Information)
                Me.ExampleHelpBox.Focus()
            ElseIf Me.QuantityTextBox.Value = 0 Then
                MsgBox(StringTable.LocalizedText7691(), MsgBoxStyle.Information, StringTable.GetString1067())
                Me.QuantityTextBox.Focus()
            Else
                ' The last element of HelpValues is used as the numeric id. If the array is empty
                ' or the value is not numeric, the exception goes to the outer Catch and nothing
                ' is saved.
                Me._gridIndex = CInt(Me.ExampleHelpBox.HelpValues(Me.ExampleHelpBox.HelpValues.Length - 1))
                ' This is reset on every save so that a blank HelpBox stores 0 instead of a value
                ' left over from an earlier save.
                Me._secondaryHelpId = 0
                If Not Me.HelpBox.Text.Trim = StringTable.EmptyText() Then
                    Me._secondaryHelpId = CInt(Me.HelpBox.HelpValues(Me.HelpBox.HelpValues.Length - 1))
                End If

                If Me._isAdding Then
                    Me.LoadRecordDetails(Me._entryMode)
                Else
                    ' A new id is fetched and a row is inserted under it before the update below,
                    ' because that update targets _entryMode and would match nothing without this
                    ' row.
                    Me._entryMode = DataHelpers.GetNextId(DataHelpers.ConnectionHolder2.connectionString, StringTable.NextIdSql(), -1)
                    ' Category index 1 selects the Choice85/Choice10 pair, and any other index
                    ' selects Choice84/Choice09. The same pairing is repeated in the statements
                    ' below, so they have to change together.
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.InsertSqlStart() & Me._entryMode & StringTable.GetString1076() &
                        IIf(Me.CategoryComboBox.SelectedIndex = 1, BalanceTools.Choice85, BalanceTools.Choice84) & StringTable.GetString1076() &
                        IIf(Me.CategoryComboBox.SelectedIndex = 1, BalanceTools.Choice10, BalanceTools.Choice09) & StringTable.StringEntry10977(), True, True, StringTable.GetString1077() & Me._entryMode)

                End If

                ' IshDay comes from the chosen grid index and the save-format date, and it is
                ' embedded in the update that follows.
                Dim IshDay As Double = DataHelpers.LookupValue(Me._gridIndex, Me.StartDate.SetDateInSaveFormat)

                ' Single quotes in free-text fields are doubled so that they stay inside SQL
                ' string literals. The numeric box values and the two scalar lookups, which run on
                ' the other connection, are concatenated as they are.
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.UpdateSqlStart() & Me.StartDate.SetDateInSaveFormat & StringTable.LazyString21594() & Me._secondaryHelpId & StringTable.UpdateSqlPart2() & Me._gridIndex & StringTable.UpdateSqlPart3() & Me.ExampleHelpBox.Text.Replace("'", "''") & StringTable.UpdateSqlPart4() &
                    DataHelpers.GetScalar(DataHelpers.ConnectionHolder.Connection, StringTable.LookupSqlStart() & Me._gridIndex, True) & StringTable.GetString1094() & StringTable.LocalizedText7717() &
                    DataHelpers.GetScalar(DataHelpers.ConnectionHolder.Connection, StringTable.LocalizedText7718() & Me._gridIndex, True) & StringTable.LocalizedText7719() & IshDay & StringTable.GetString1076() &
                    StringTable.UpdateSqlPart5() & Me.HelpBox.Text.Replace("'", "''") & StringTable.UpdateSqlPart6() & Me.QuantityTextBox.Value & StringTable.UpdateSqlPart7() & Me.CodeTextBox.Value & StringTable.UpdateSqlPart8() & Me.PriceTextBox.Value & StringTable.GetString1076() &
                    StringTable.GetString8817() & Me.PriceTextBox.Value & StringTable.LocalizedText7720() &
                    IIf(Me.FemaleRadio.Checked, 1, 0) & StringTable.LocalizedText7721() & Me.CategoryComboBox.Text.Replace("'", "''") & StringTable.GetString9022() & Me.NoteTextBox.Text.Trim.Replace("'", "''") & StringTable.GetString1094() & StringTable.UpdateSqlPart9() & StringTable.GetString1100() & Me._entryMode, True, True, StringTable.EmptyText())

                ' This second statement stores the same category pair chosen above against the row
                ' for _entryMode.
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString,
                    StringTable.LazyString21595() & IIf(Me.CategoryComboBox.SelectedIndex = 1, BalanceTools.Choice85, BalanceTools.Choice84) &
                    StringTable.StringEntry10943() & IIf(Me.CategoryComboBox.SelectedIndex = 1, BalanceTools.Choice10, BalanceTools.Choice09) & StringTable.GetString1100() & Me._entryMode, False, True, StringTable.EmptyText())

                ' The last argument is 13 for category index 1 and 12 otherwise, in line with the
                ' Choice10/Choice09 choice passed before it.
                ImportModule.ApplyAdjustment(Me._gridIndex, Me.QuantityTextBox.Value, CInt(BalanceTools.Choice11), CInt(IIf(Me.CategoryComboBox.SelectedIndex = 1, BalanceTools.Choice10, BalanceTools.Choice09)), IIf(Me.CategoryComboBox.SelectedIndex = 1, 13, 12))


                ' Any error in the detail writes is swallowed here, so the save still goes on to
                ' refresh totals and the grid, and the outer error message is not shown for it.
                Try

                    If Me.HasDetailEntries Then
                        ' The detail selection is identified by the last element of
                        ' DetailHelpBox.HelpValues and is stored against _entryMode.
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20356() &
                              Me.DetailHelpBox.HelpValues(Me.DetailHelpBox.HelpValues.Length - 1) &
                              StringTable.GetString1046() & Me._entryMode, False, True, StringTable.EmptyText())
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString,
                                StringTable.LocalizedText7765() & Me.LocationTextbox.Value & StringTable.LocalizedText7766() & Me.SupplierTextbox.Value & StringTable.LocalizedText7767() & Me.CategoryTextbox.Value & StringTable.LocalizedText7768() & Me.TotalTextbox.Value & StringTable.LocalizedText7769() & Me.StatusTextbox.Value & StringTable.LocalizedText7770() & Me.NoteDetailTextbox.Value & StringTable.LocalizedText7771() & Me.CodeDetailTextbox.Value & StringTable.LocalizedText7772() & Me.AmountTextbox.Value & StringTable.LocalizedText7773() & Me.DescriptionTextbox.Value & StringTable.LocalizedText7774() & Me.ReferenceTextbox.Value & StringTable.GetString1121() & Me._entryMode, False, True, StringTable.EmptyText())
                        ' The array order matches the column order of the statement above and the
                        ' DetailKey1 to DetailKey10 label order in LoadDetailValues. So element 0
                        ' pairs with LocationLabel and element 9 pairs with HeaderLabel.
                        Dim detailValues() As Double = {Me.LocationTextbox.Value, Me.SupplierTextbox.Value, Me.CategoryTextbox.Value, Me.TotalTextbox.Value, Me.StatusTextbox.Value, Me.NoteDetailTextbox.Value, Me.CodeDetailTextbox.Value, Me.AmountTextbox.Value, Me.DescriptionTextbox.Value, Me.ReferenceTextbox.Value}
                        ImportModule.SaveAdjustedValues(Me._gridIndex, detailValues, CInt(BalanceTools.Choice11), CStr(IIf(Me.CategoryComboBox.SelectedIndex = 1, StringTable.ResourceString14385(), StringTable.ResourceString14386())))

                    End If
                Catch

                End Try


                ' After the writes, the totals are recomputed and the grid row is refilled. Then,
                ' when _isAdding is set, the form goes back; otherwise the new-entry panel opens
                ' for the next record.
                Me.UpdateTotals()


                Me.FillGridRow(0, Nothing)
                If Me._isAdding Then
                    HandleBackClick(ap, aq)
                Else
                    Me.ShowNewEntryPanel(ap, aq)

                End If
            End If


        Catch
            ' Statements that already ran before the exception stay applied, because nothing here
            ' rolls them back.
            MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156())
        End Try
    End Sub

    ''' <summary>
    ''' The whole method does nothing when HasDetailEntries is false.
    ''' </summary>
    Private Sub LoadDetailValues()
        If Me.HasDetailEntries Then
            Try
                ' Defaults are applied first: the panel is hidden, the quantity is editable and
                ' the labels come from RecordValues. If the lookup below finds no row or fails,
                ' these defaults remain.
                DetailPanel.Visible = False
                Me.QuantityTextBox.Enabled = True
                Me.QuantityTextBox.BackColor = Color.White
                Me.LocationLabel.Text = ImportModule.RecordValues(ImportModule.DetailKey1)
                Me.OwnerLabel.Text = ImportModule.RecordValues(ImportModule.DetailKey2)
                Me.NoteLabel.Text = ImportModule.RecordValues(ImportModule.DetailKey3)
                Me.AmountLabel.Text = ImportModule.RecordValues(ImportModule.DetailKey4)
                Me.CodeLabel.Text = ImportModule.RecordValues(ImportModule.DetailKey5)
                Me.DateLabel.Text = ImportModule.RecordValues(ImportModule.DetailKey6)
                Me.StatusLabel.Text = ImportModule.RecordValues(ImportModule.DetailKey7)
                Me.TotalLabel.Text = ImportModule.RecordValues(ImportModule.DetailKey8)
                Me.SubtitleLabel.Text = ImportModule.RecordValues(ImportModule.DetailKey9)
                Me.HeaderLabel.Text = ImportModule.RecordValues(ImportModule.DetailKey10)
                If Not Me.DetailHelpBox.Text.Trim = StringTable.EmptyText() Then
                    ' The lookup key is the last element of HelpIDArr, not the HelpValues array
                    ' that SaveClick reads.
                    Dim cmd As New OleDbCommand(StringTable.GetString8862() & Me.DetailHelpBox.HelpIDArr(Me.DetailHelpBox.HelpIDArr.Length - 1), DataHelpers.ConnectionHolder.Connection)
                    Dim reader As OleDbDataReader = cmd.ExecuteReader
                    ' Read is called before HasRows is tested, and only the first returned row
                    ' fills the labels.
                    reader.Read()
                    If reader.HasRows Then
                        ' When a row is found, the panel is shown and the quantity box is locked
                        ' and greyed, since UpdateTotal then derives it from the ten parts.
                        DetailPanel.Visible = True
                        Me.QuantityTextBox.Enabled = False
                        Me.QuantityTextBox.BackColor = Color.Gainsboro
                        Me.LocationLabel.Text = reader(StringTable.StringAt7291()).ToString.Trim
                        Me.OwnerLabel.Text = reader(StringTable.StringAt7292()).ToString.Trim
                        Me.NoteLabel.Text = reader(StringTable.StringAt7293()).ToString.Trim
                        Me.AmountLabel.Text = reader(StringTable.StringAt7294()).ToString.Trim
                        Me.CodeLabel.Text = reader(StringTable.StringAt7295()).ToString.Trim
                        Me.DateLabel.Text = reader(StringTable.StringAt7296()).ToString.Trim
                        Me.StatusLabel.Text = reader(StringTable.StringAt7297()).ToString.Trim
                        Me.TotalLabel.Text = reader(StringTable.StringAt7298()).ToString.Trim
                        Me.SubtitleLabel.Text = reader(StringTable.StringAt7299()).ToString.Trim
                        Me.HeaderLabel.Text = reader(StringTable.StringAt7300()).ToString.Trim
                    End If

                    ' The connection argument is passed as Nothing, so only the command and reader
                    ' are handed over for closing and the shared ConnectionHolder connection is
                    ' not.
                    Dim conn As OleDbConnection = Nothing
                    DataHelpers.CloseObjects(cmd, reader, conn)

                End If
            Catch

            End Try

            ' Visibility is worked out even if the lookup threw, using whatever label text is set
            ' at that point. Each label shows only when it is non-empty.
            Me.LocationLabel.Visible = IIf(Me.LocationLabel.Text <> StringTable.EmptyText(), True, False)
            Me.OwnerLabel.Visible = IIf(Me.OwnerLabel.Text <> StringTable.EmptyText(), True, False)
            Me.NoteLabel.Visible = IIf(Me.NoteLabel.Text <> StringTable.EmptyText(), True, False)
            Me.AmountLabel.Visible = IIf(Me.AmountLabel.Text <> StringTable.EmptyText(), True, False)
            Me.CodeLabel.Visible = IIf(Me.CodeLabel.Text <> StringTable.EmptyText(), True, False)
            Me.DateLabel.Visible = IIf(Me.DateLabel.Text <> StringTable.EmptyText(), True, False)
            Me.StatusLabel.Visible = IIf(Me.StatusLabel.Text <> StringTable.EmptyText(), True, False)
            Me.TotalLabel.Visible = IIf(Me.TotalLabel.Text <> StringTable.EmptyText(), True, False)
            Me.SubtitleLabel.Visible = IIf(Me.SubtitleLabel.Text <> StringTable.EmptyText(), True, False)
            Me.HeaderLabel.Visible = IIf(Me.HeaderLabel.Text <> StringTable.EmptyText(), True, False)
            ' Each textbox follows its paired label, in the same one-to-one order as the
            ' detailValues array in SaveClick. For example, SupplierTextbox is paired with
            ' OwnerLabel.
            Me.LocationTextbox.Visible = IIf(Me.LocationLabel.Text <> StringTable.EmptyText(), True, False)
            Me.SupplierTextbox.Visible = IIf(Me.OwnerLabel.Text <> StringTable.EmptyText(), True, False)
            Me.CategoryTextbox.Visible = IIf(Me.NoteLabel.Text <> StringTable.EmptyText(), True, False)
            Me.TotalTextbox.Visible = IIf(Me.AmountLabel.Text <> StringTable.EmptyText(), True, False)
            Me.StatusTextbox.Visible = IIf(Me.CodeLabel.Text <> StringTable.EmptyText(), True, False)
            Me.NoteDetailTextbox.Visible = IIf(Me.DateLabel.Text <> StringTable.EmptyText(), True, False)
            Me.CodeDetailTextbox.Visible = IIf(Me.StatusLabel.Text <> StringTable.EmptyText(), True, False)
            Me.AmountTextbox.Visible = IIf(Me.TotalLabel.Text <> StringTable.EmptyText(), True, False)
            Me.DescriptionTextbox.Visible = IIf(Me.SubtitleLabel.Text <> StringTable.EmptyText(), True, False)
            Me.ReferenceTextbox.Visible = IIf(Me.HeaderLabel.Text <> StringTable.EmptyText(), True, False)
            ' The parts are given the quantity box's precision so that their sum, shown in
            ' QuantityTextBox, uses the same number of decimals.
            Me.LocationTextbox.DecimalsPlaces = Me.QuantityTextBox.DecimalsPlaces
            Me.SupplierTextbox.DecimalsPlaces = Me.QuantityTextBox.DecimalsPlaces
            Me.CategoryTextbox.DecimalsPlaces = Me.QuantityTextBox.DecimalsPlaces
            Me.TotalTextbox.DecimalsPlaces = Me.QuantityTextBox.DecimalsPlaces
            Me.StatusTextbox.DecimalsPlaces = Me.QuantityTextBox.DecimalsPlaces
            Me.NoteDetailTextbox.DecimalsPlaces = Me.QuantityTextBox.DecimalsPlaces
            Me.CodeDetailTextbox.DecimalsPlaces = Me.QuantityTextBox.DecimalsPlaces
            Me.AmountTextbox.DecimalsPlaces = Me.QuantityTextBox.DecimalsPlaces
            Me.DescriptionTextbox.DecimalsPlaces = Me.QuantityTextBox.DecimalsPlaces
            Me.ReferenceTextbox.DecimalsPlaces = Me.QuantityTextBox.DecimalsPlaces
        End If
    End Sub

    ''' <summary>
    ''' Changing the detail selection rebuilds the labels, the visibility and the quantity lock
    ''' through LoadDetailValues.
    ''' </summary>
    Private Sub HandleDetailChanged(ap As Object, aq As EventArgs)
        LoadDetailValues()
    End Sub

    Private Sub UpdateTotal(ap As Object, aq As EventArgs)

        ' All ten values are summed, hidden ones included, and the Double is converted to text.
        ' For example, 2.5 and 1 with the rest at zero give "3.5". ToggleCalculationMode runs
        ' after the new text is set.
        Me.QuantityTextBox.Text = Me.LocationTextbox.Value + Me.SupplierTextbox.Value + Me.CategoryTextbox.Value + Me.TotalTextbox.Value + Me.StatusTextbox.Value + Me.NoteDetailTextbox.Value + Me.CodeDetailTextbox.Value + Me.AmountTextbox.Value + Me.DescriptionTextbox.Value + Me.ReferenceTextbox.Value
        Me.ToggleCalculationMode()
    End Sub
End Class
End Namespace
