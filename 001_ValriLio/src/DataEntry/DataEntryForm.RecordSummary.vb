' Form handlers that load unit and decimal settings for the item chosen in a help box, keep two
' amount fields consistent with a quantity, and fill the form from a clicked history row.
' LoadRecordDetails and LoadSummary query by a value taken from a help box's HelpValues array and
' set decimal places and the tax label. LoadRecordDetails then calls RecalculateAmounts2, which
' every amount handler also calls. The mode radio buttons and GetActiveCheckBox decide which help
' box, panels and columns are shown. Several branches depend on ImportModule.RecordValues entries
' equal to StringTable.GetString1018(). HandleGridCellClick ends by calling LoadRecord and
' sometimes LoadEntries2.
Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

#Region "Funktions"


    Private Sub LoadRecordDetails(sender As Object, e As EventArgs)
        ' A blank picker means no item is selected, so nothing is queried and the current settings
        ' stay.
        If GetHelpBox2.Text.Trim = StringTable.EmptyString() Then Exit Sub
        ' The key is the last element of HelpValues; LoadSummary uses the second-to-last element
        ' of GetHelpBox1 instead.
        Dim cmd As OleDbCommand = New OleDbCommand(StringTable.GetString8842() & GetHelpBox2.HelpValues(GetHelpBox2.HelpValues.Length - 1), DataHelpers.ConnectionHolder.connectionString)
        Dim reader As OleDbDataReader = cmd.ExecuteReader()
        Try
        reader.Read()
        If reader.HasRows Then
            ' Both quantity fields take the same decimal count from the row, so they always format
            ' alike.
            GetNotesTextBox.DecimalsPlaces = reader.Item(StringTable.GetString8843()) 'Anzahl NachKom Stellen
            NQtyProdTextBox.DecimalsPlaces = reader.Item(StringTable.GetString8843()) 'Anzahl NachKom Stellen
            GetTextBox1.DecimalsPlaces = reader.Item(StringTable.GetString8848()) 'Anzahl NachKom Stellen
            GetTaxLabel.Text = reader.Item(StringTable.StringAt7211()).ToString
            Try
                ' The HelpBox filter is narrowed only when the length option is on. This inner Try
                ' keeps a failure here from skipping the recalculation below.
                If ImportModule.RecordValues(ImportModule.LengthOption) = StringTable.GetString1018() Then
                    HelpBox.DbCondition = StringTable.StringAt20359() & GetHelpBox2.HelpValues(GetHelpBox2.HelpValues.Length - 1)
                    ' While editing with a HelpBox value present, the condition also includes that
                    ' value's key, not just the item key.
                    If _isEditing2 And Not IsNothing(HelpBox.HelpValues) Then
                        HelpBox.DbCondition = StringTable.StringAt20360() & HelpBox.HelpValues(HelpBox.HelpValues.Length - 1) & StringTable.StringAt20361() & GetHelpBox2.HelpValues(GetHelpBox2.HelpValues.Length - 1)
                    End If
                End If
            Catch
            End Try
            ' Recalculate so the amount fields use the new decimal settings.
            RecalculateAmounts2()
        End If
        Finally
        ' Runs on both the success and the exception path, so the command and reader are closed
        ' even if reading a column fails.
        DataHelpers.CloseCommand(cmd, reader, Nothing)
        End Try
    End Sub


    Private Sub LoadSummary(sender As Object, e As EventArgs)
        If GetHelpBox1.Text.Trim = StringTable.EmptyString() Then Exit Sub

        ' When editing, the stored amount is kept; otherwise the queried scalar is loaded. Val
        ' turns a non-numeric result into 0 before rounding to two decimals.
        If _isEditing2 = False Then
            GetTextBox1.Text = Math.Round(Val(DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20346() & GetHelpBox1.HelpValues(GetHelpBox1.HelpValues.Length - 1), True)), 2)
        End If

        Dim cmd As OleDbCommand = New OleDbCommand(StringTable.GetString8842() & GetHelpBox1.HelpValues(GetHelpBox1.HelpValues.Length - 2), DataHelpers.ConnectionHolder.connectionString)
        Dim reader As OleDbDataReader = cmd.ExecuteReader()
        Try
        reader.Read()
        If reader.HasRows Then
            GetNotesTextBox.DecimalsPlaces = reader.Item(StringTable.GetString8843()) 'Anzahl NachKom Stellen
            NQtyProdTextBox.DecimalsPlaces = reader.Item(StringTable.GetString8843()) 'Anzahl NachKom Stellen
            GetTaxLabel.Text = reader.Item(StringTable.StringAt7211()).ToString

        End If
        Finally
        DataHelpers.CloseCommand(cmd, reader, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' GetRadioButton4 picks which field is derived. When checked, GetTextBox1 = GetFilterTextBox /
    ''' GetNotesTextBox, e.g. 100 / 8 = 12.5. Otherwise GetFilterTextBox = GetTextBox1 *
    ''' GetNotesTextBox, e.g. 2.5 * 3 = 7.5. ThirdTextBox then adds SecondTextBox percent of
    ''' GetFilterTextBox.
    ''' </summary>
    Public Sub RecalculateAmounts2()

        If GetRadioButton4.Checked = True Then
            ' The field the user types into is enabled and white. The derived one is disabled and
            ' grey.
            GetFilterTextBox.Enabled = True : GetFilterTextBox.BackColor = Color.White

            GetTextBox1.Enabled = False : GetTextBox1.BackColor = Color.Gainsboro
            ' A zero quantity gives 0 instead of dividing by zero.
            If GetNotesTextBox.Value = 0 Then
                GetTextBox1.Text = 0
            Else
                GetTextBox1.Text = Math.Round(GetFilterTextBox.Value / GetNotesTextBox.Value, 2)
            End If
        Else
            GetTextBox1.Enabled = True : GetTextBox1.BackColor = Color.White
            GetFilterTextBox.Enabled = False : GetFilterTextBox.BackColor = Color.Gainsboro
            GetFilterTextBox.Text = Math.Round(GetTextBox1.Value * GetNotesTextBox.Value, 2)
        End If

        Try
            ' E.g. 200 with 7 in SecondTextBox gives 200 + 14 = 214. Only the percentage part is
            ' rounded.
            ThirdTextBox.Text = GetFilterTextBox.Value + Math.Round(((GetFilterTextBox.Value * SecondTextBox.Value) / 100), 2)
        Catch

        End Try

    End Sub

    Private Sub HandleCloseClick(sender As Object, e As EventArgs)
        Close()
    End Sub

    Private Sub HandleRecalculateClick(sender As Object, e As EventArgs)
        RecalculateAmounts2()
    End Sub

    Private Sub HandleModeChanged(sender As Object, e As EventArgs)
        ' The source checkbox is offered only in the first mode.
        GetActiveCheckBox.Visible = GetRadioButton1.Checked
        ' The second mode clears the checkbox and shows the HelpBox picker. The other mode zeroes
        ' both amount fields and shows the search box and the date and amount columns.
        If GetRadioButton2.Checked = True Then
            GetActiveCheckBox.Checked = False
            IsIncoming = True
            GetHelpBox.Visible = True
            GetSearchTextBox2.Visible = False
            GetDateColumn.Visible = False
            GetAmountColumn.Visible = False
        Else
            GetTextBox1.Text = 0
            GetFilterTextBox.Text = 0
            IsIncoming = False
            GetHelpBox.Visible = False
            GetSearchTextBox2.Visible = True
            GetDateColumn.Visible = True
            GetAmountColumn.Visible = True
        End If
        ' With the length option on, HelpBox belongs to the second mode and RemarkTextBox to the
        ' first.
        If ImportModule.RecordValues(ImportModule.LengthOption) = StringTable.GetString1018() Then
            HelpBox.Visible = GetRadioButton2.Checked
            RemarkTextBox.Visible = GetRadioButton1.Checked
        End If
        ' ContentPanel needs both the first mode and the panel option.
        ContentPanel.Visible = (GetRadioButton1.Checked And ImportModule.RecordValues(ImportModule.PanelOption) = StringTable.GetString1018())
    End Sub

    Private Sub HandleKeyCode(sender As Object, e As KeyEventArgs)
        DataHelpers.HandleNavigationKey(sender, e.KeyCode)
    End Sub

    Private Sub HandleValueChanged(sender As Object, e As EventArgs)
        RecalculateAmounts2()
    End Sub

    Private Sub HandleSourceToggled(sender As Object, e As EventArgs)
        ' Exactly one of the two pickers is visible, depending on the checkbox.
        GetHelpBox2.Visible = IIf(GetActiveCheckBox.Checked, False, True)
        GetHelpBox1.Visible = GetActiveCheckBox.Checked
        FooterPanel.Visible = (GetActiveCheckBox.Checked And ImportModule.RecordValues(ImportModule.PanelOption) = StringTable.GetString1018())
        ConsRtButton.Visible = GetActiveCheckBox.Checked
        NQtyProdLabel.Visible = GetActiveCheckBox.Checked
        NQtyProdTextBox.Visible = GetActiveCheckBox.Checked

        ' The hidden picker's text is cleared, so only the visible one carries a selection.
        If GetActiveCheckBox.Checked Then
            GetHelpBox2.Text = StringTable.EmptyString()
        Else
            GetHelpBox1.Text = StringTable.EmptyString()
        End If

    End Sub

    Private Sub HandleGridCellClick(sender As Object, e As DataGridViewCellEventArgs)
        Try

            RecordId = GetHistoryGrid.CurrentRow.Cells(CategoryColumn.Name).Value
            RowSequence = GetHistoryGrid.CurrentRow.Cells(SubtotalColumn.Name).Value
            _categoryId = GetHistoryGrid.CurrentRow.Cells(OwnerColumn.Name).Value

            ' Both radio buttons are set from the row type before the checkbox logic, which reads
            ' GetRadioButton1.
            GetRadioButton1.Checked = IIf(GetHistoryGrid.CurrentRow.Cells(RowColumn.Name).Value = StringTable.CachedText1210(), True, False)
            GetRadioButton2.Checked = IIf(GetHistoryGrid.CurrentRow.Cells(RowColumn.Name).Value <> StringTable.CachedText1210(), True, False)
            ' A positive category in the first mode selects through GetHelpBox1. Any other row
            ' resets _categoryId to 0 and selects RowSequence in GetHelpBox2.
            If _categoryId > 0 And GetRadioButton1.Checked = True Then
                GetActiveCheckBox.Checked = True
                GetHelpBox1.SetHelpValue(_categoryId)
            Else
                _categoryId = 0
                GetActiveCheckBox.Checked = False
                GetHelpBox2.SetHelpValue(RowSequence)
            End If

            GetTaxLabel.Text = GetHistoryGrid.CurrentRow.Cells(AmountColumn.Name).Value
            GetNotesTextBox.Text = GetHistoryGrid.CurrentRow.Cells(UnitColumn.Name).Value
            ' These values come from separate scalar queries keyed by RecordId, not from the grid.
            NQtyProdTextBox.Text = DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20362() & RecordId, False)
            _primaryRate = DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20363() & RecordId, False)
            Ratio = DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20364() & RecordId, False)
            ' Grid amounts are written after the picker is set. Any value the picker's selection
            ' handling puts in these fields is therefore replaced by the stored one.
            GetTextBox1.Text = GetHistoryGrid.CurrentRow.Cells(TaxColumn.Name).Value
            GetFilterTextBox.Text = GetHistoryGrid.CurrentRow.Cells(DiscountColumn.Name).Value
            Try
                ' A group id of 0 or a non-numeric cell clears NoteHelpBox instead of selecting an
                ' entry.
                If Val(GetHistoryGrid.CurrentRow.Cells(GroupIdColumn.Name).Value) > 0 Then
                    NoteHelpBox.SetHelpValue(Val(GetHistoryGrid.CurrentRow.Cells(GroupIdColumn.Name).Value))
                Else
                    NoteHelpBox.Text = StringTable.EmptyString()
                End If
            Catch
            End Try
            Try
                ' Each group of optional cells has its own Try, so a failure skips only the rest
                ' of that group.
                GetTextBox12.Text = GetHistoryGrid.CurrentRow.Cells(LocationColumn.Name).Value
                GetTextBox11.Text = GetHistoryGrid.CurrentRow.Cells(RatingColumn.Name).Value
                GetTextBox10.Text = GetHistoryGrid.CurrentRow.Cells(ScoreColumn.Name).Value
                GetTextBox9.Text = GetHistoryGrid.CurrentRow.Cells(WeightColumn.Name).Value
                GetTextBox8.Text = GetHistoryGrid.CurrentRow.Cells(BatchColumn.Name).Value
                GetTextBox7.Text = GetHistoryGrid.CurrentRow.Cells(LotColumn.Name).Value
                GetTextBox6.Text = GetHistoryGrid.CurrentRow.Cells(SerialColumn.Name).Value
                GetTextBox5.Text = GetHistoryGrid.CurrentRow.Cells(Q8Column.Name).Value
                GetTextBox4.Text = GetHistoryGrid.CurrentRow.Cells(Q9Column.Name).Value
                GetTextBox3.Text = GetHistoryGrid.CurrentRow.Cells(Q10Column.Name).Value
            Catch
            End Try
            Try
                SecondTextBox.Text = GetHistoryGrid.CurrentRow.Cells(ItemColumn.Name).Value
                ThirdTextBox.Text = GetHistoryGrid.CurrentRow.Cells(CommentColumn.Name).Value
                ' The checkbox is ticked only when the cell equals the same flag string used for
                ' the option checks.
                EnableCheckBox.Checked = IIf(GetHistoryGrid.CurrentRow.Cells(ReviewColumn.Name).Value = StringTable.GetString1018(), True, False)
            Catch
            End Try
            Dim laenge As Integer
            Try
                RemarkTextBox.Text = DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20365() & RecordId, False)
                ' The date option decides whether this value goes to the date picker or to the
                ' plain text box.
                If ImportModule.RecordValues(ImportModule.DateOption) = StringTable.GetString1018() Then
                    StartDatePicker.Text = DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20366() & RecordId, False)
                Else
                    EndTextBox.Text = DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20366() & RecordId, False)
                End If
                ' HelpBox is cleared first and refilled only for rows of the matching type with a
                ' positive key, so an earlier row's selection does not carry over.
                If ImportModule.RecordValues(ImportModule.LengthOption) = StringTable.GetString1018() Then
                    HelpBox.Text = StringTable.EmptyString()
                    If GetHistoryGrid.CurrentRow.Cells(RowColumn.Name).Value = StringTable.CachedString700() Then
                        laenge = DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20367() & RecordId, False)
                        If laenge > 0 Then
                            HelpBox.SetHelpValue(laenge)
                        End If
                    End If
                End If
            Catch
            End Try

            ' Runs only if nothing above threw an exception outside the inner Try blocks. Entries
            ' are loaded only when the entries option is on.
            LoadRecord()
            If ImportModule.RecordValues(ImportModule.EntriesOption) = StringTable.GetString1018() Then
                LoadEntries2()
            End If
        Catch
        End Try

    End Sub

#End Region

End Class
End Namespace
