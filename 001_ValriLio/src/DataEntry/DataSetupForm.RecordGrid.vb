' Fills the ItemsView grid and the form's edit panels from an OLE DB connection, using field and
' column names taken from StringTable. LoadGrid runs either the shared DataHelpers.baseCommandText
' or the form's own _baseQuery, and passes its open reader row by row to FillGridRow, which copies
' named fields into grid cells. RefreshGridState then sets which buttons are enabled, restores the
' selected cell and colours each row's code cell. LoadRecordDetails reads the id from the grid's
' current row, queries that one record and copies its fields into the panels, or clears the panels
' when no row comes back. FillGridRow can also run without a reader to append a new row or refresh
' the current one, depending on _editExisting.
Imports System.Data.OleDb
Imports System.ComponentModel
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class DataSetupForm
    Inherits Form

    ''' <summary>
    ''' Decides FillGridRow's mode when it runs its own query: True re-reads the row under the
    ''' current cell, False appends a new row for DataHelpers.CurrentRecordId.
    ''' </summary>
    Dim _editExisting As Boolean

    ''' <summary>
    ''' Stores the current grid row's id in DataHelpers.CurrentRecordId, where other code can read
    ''' it. When the id is positive, it queries that record and fills the controls. When the id is
    ''' zero or less, the controls are left untouched, but Cancel and Print are still hidden.
    ''' </summary>
    Private Sub LoadRecordDetails()
        Dim db As OleDbCommand = Nothing
        Dim md As OleDbDataReader = Nothing
        Try
            Dim msSQL As String = StringTable.BlankText()

            ' The id is written to shared state before any query, so it stays set even if the
            ' query below fails.
            DataHelpers.CurrentRecordId = ItemsView.CurrentRow.Cells(IdColumn.Name).Value

            If DataHelpers.CurrentRecordId > 0 Then
                ' The id is appended directly after the StringTable prefix, so an id of 42 gives
                ' the prefix followed by "42".
                msSQL = StringTable.CachedText24305() & DataHelpers.CurrentRecordId

                db = New OleDbCommand(msSQL, DataHelpers.Accessor.Connection)
                md = db.ExecuteReader()
                ' The result of Read is not checked; HasRows then chooses between filling the
                ' controls and clearing the panels.
                md.Read()

                If md.HasRows = True Then
                    ' This line and the two combo lines sit outside any inner Try, so a failure in
                    ' any of them ends the whole load in the outer handler with a message box.
                    BalanceBox.Text = md(StringTable.CodeFieldName())
                    ' The stored values are treated as 1-based while SelectedIndex is 0-based, so
                    ' a stored 3 selects item index 2, and a stored 0 gives -1, which clears the
                    ' selection.
                    CustomerCombo.SelectedIndex = md(StringTable.StringEntry10890()) - 1
                    SecondaryCombo.SelectedIndex = md(StringTable.GetStringSlot2388()) - 1

                    GrandTotalBox.Text = md(StringTable.GrandTotalFieldName()).ToString
                    UnitPriceBox.Text = md(StringTable.UnitPriceFieldName()).ToString
                    ProductCombo.Text = md(StringTable.ProductFieldName()).ToString
                    QuantityCombo.Text = md(StringTable.QuantityFieldName()).ToString
                    DiscountBox.Text = md(StringTable.DiscountFieldName()).ToString
                    TaxBox.Text = md(StringTable.TaxFieldName()).ToString
                    InsuranceBox.Text = md(StringTable.LazyString2245()).ToString
                    SearchBox.Text = md(StringTable.SearchFieldName()).ToString
                    ShippingBox.Text = md(StringTable.CachedText1478()).ToString
                    TotalBox.Text = md(StringTable.LazyString2248()).ToString
                    ' Called with False as a plain statement whose result is unused; FillGridRow
                    ' calls the same method with True and stores the returned value as cell text.
                    DueDate.SetDateInShowFormat(md(StringTable.LazyString2252()), False)
                    ReferenceBox.Text = md(StringTable.LazyString2254()).ToString
                    OrderDate.SetDateInShowFormat(md(StringTable.LazyString2256()), False)
                    PaymentBox.Text = md(StringTable.LazyString2258()).ToString

                    FirstExtraDate.SetDateInShowFormat(md(StringTable.LazyString2270()), False)
                    FirstExtraBox.Text = md(StringTable.LazyString2272()).ToString

                    SecondExtraDate.SetDateInShowFormat(md(StringTable.LazyString2276()), False)
                    SecondExtraBox.Text = md(StringTable.LazyString2278()).ToString

                    ThirdExtraDate.SetDateInShowFormat(md(StringTable.CachedText24306()), False)
                    ThirdExtraBox.Text = md(StringTable.CachedText24307()).ToString


                    FourthExtraDate.SetDateInShowFormat(md(StringTable.CachedText24308()), False)
                    FourthExtraBox.Text = md(StringTable.CachedText24309()).ToString

                    FifthExtraDate.SetDateInShowFormat(md(StringTable.CachedText24310()), False)
                    FifthExtraBox.Text = md(StringTable.CachedText24311()).ToString

                    ExtraInfoBox.Text = md(StringTable.ExtraInfoFieldName()).ToString
                    DescriptionInput.Text = md(StringTable.LazyString2250()).ToString
                    AmountInput.Text = md(StringTable.GetString13380()).ToString

                    NoteBox.Text = md(StringTable.StringAt24097()).ToString


                    ' From here on, each group of fields has its own Try with an empty Catch. A
                    ' missing or unconvertible field stops only the rest of its own group, and
                    ' loading continues with the next group.
                    Try
                        RemarkInput.Text = md(StringTable.StringAt24073()).ToString
                        ' The box is checked only when the field's text equals the GetString1018
                        ' entry; any other text, including blank, unchecks it.
                        ActiveCheck.Checked = If(md(StringTable.StringAt23962()).ToString = StringTable.GetString1018(), True, False)
                    Catch ex As Exception
                    End Try

                    Try
                        ContactBox.Text = md(StringTable.GetString972()).ToString

                        FirstPeriodDate.SetDateInShowFormat(md(StringTable.CachedText24312()), False)
                        SecondPeriodDate.SetDateInShowFormat(md(StringTable.CachedText24313()), False)
                        ThirdPeriodDate.SetDateInShowFormat(md(StringTable.CachedText24314()), False)
                    Catch ex As Exception
                    End Try

                    Try
                        LinkedCodeBox.Enabled = False
                        ' Val gives 0 for blank or non-numeric text, so SetHelpValue always
                        ' receives a number. The box is disabled first, so the value is shown but
                        ' cannot be edited.
                        LinkedCodeBox.SetHelpValue(Val(md(StringTable.CachedText24315()).ToString))
                    Catch ex As Exception
                    End Try

                    Try
                        StatusInput.Text = md(StringTable.StatusFieldName()).ToString

                    Catch ex As Exception
                    End Try


                    Try

                        ' All three radios read the same field. GetThirdRadio is checked for the
                        ' GetString1018 value, GetFirstRadio for AlternateFlag, and GetSecondRadio
                        ' for anything else, so exactly one of them ends up checked.
                        GetThirdRadio.Checked = If(md(StringTable.GetString9046()).ToString = StringTable.GetString1018(), True, False)
                        GetFirstRadio.Checked = If(md(StringTable.GetString9046()).ToString = StringTable.AlternateFlag(), True, False)
                        GetSecondRadio.Checked = If(md(StringTable.GetString9046()).ToString <> StringTable.GetString1018() And md(StringTable.GetString9046()).ToString <> StringTable.AlternateFlag(), True, False)

                        ' A string is assigned to SelectedIndex and converted implicitly.
                        ' Non-numeric text throws here, but by then the three radios above are
                        ' already set.
                        ModeCombo.SelectedIndex = md(StringTable.CachedText24316()).ToString
                    Catch ex As Exception
                    End Try

                    Try
                        ' Unlike the other groups, this one has a fallback: Counter becomes 0 when
                        ' the field is missing or cannot be converted.
                        Counter = md(StringTable.CachedText24317())
                    Catch ex As Exception
                        Counter = 0
                    End Try

                    ' Both arrays are reset before they are refilled, so values from the
                    ' previously shown record do not survive a read that fails partway. Only slots
                    ' 1 to 10 are filled below.
                    ReportHelpers.FillArrayRange(_detailValues, StringTable.BlankText(), 0)
                    ReportHelpers.FillArrayRange(_buffer, StringTable.BlankText(), 0)

                    Try
                        ' If the summary field fails, both arrays stay blank, because this line
                        ' comes first in the group.
                        DetailSummaryBox.Text = md(StringTable.CachedText24318()).ToString.Trim
                        _detailValues(1) = md(StringTable.CachedText24319()).ToString.Trim
                        _detailValues(2) = md(StringTable.CachedText24320()).ToString.Trim
                        _detailValues(3) = md(StringTable.CachedText24321()).ToString.Trim
                        _detailValues(4) = md(StringTable.CachedText24322()).ToString.Trim
                        _detailValues(5) = md(StringTable.CachedText24323()).ToString.Trim
                        _detailValues(6) = md(StringTable.CachedText24324()).ToString.Trim
                        _detailValues(7) = md(StringTable.CachedText24325()).ToString.Trim
                        _detailValues(8) = md(StringTable.CachedText24326()).ToString.Trim
                        _detailValues(9) = md(StringTable.CachedText24327()).ToString.Trim
                        _detailValues(10) = md(StringTable.CachedText24328()).ToString.Trim

                        _buffer(1) = md(StringTable.CachedText24329()).ToString.Trim
                        _buffer(2) = md(StringTable.CachedText24330()).ToString.Trim
                        _buffer(3) = md(StringTable.CachedText24331()).ToString.Trim
                        _buffer(4) = md(StringTable.CachedText24332()).ToString.Trim
                        _buffer(5) = md(StringTable.CachedText24333()).ToString.Trim
                        _buffer(6) = md(StringTable.CachedText24334()).ToString.Trim
                        _buffer(7) = md(StringTable.CachedText24335()).ToString.Trim
                        _buffer(8) = md(StringTable.CachedText24336()).ToString.Trim
                        _buffer(9) = md(StringTable.CachedText24337()).ToString.Trim
                        _buffer(10) = md(StringTable.CachedText24338()).ToString.Trim
                    Catch ex As Exception
                    End Try


                    Try
                        GetSecondTextbox.Text = md(StringTable.CachedText24339()).ToString.Trim
                        GetFirstTextbox.Text = md(StringTable.CachedText24340()).ToString.Trim
                        GetFourthTextbox.Text = md(StringTable.CachedText24341()).ToString.Trim
                        GetThirdTextbox.Text = md(StringTable.CachedText24342()).ToString.Trim

                    Catch ex As Exception
                    End Try

                    Try
                        GetTwelfthTextbox.Text = md(StringTable.CachedText24343()).ToString.Trim
                        GetEleventhTextbox.Text = md(StringTable.CachedText24344()).ToString.Trim
                        GetTenthTextbox.Text = md(StringTable.CachedText24345()).ToString.Trim
                        GetNinthTextbox.Text = md(StringTable.CachedText24346()).ToString.Trim
                        GetEighthTextbox.Text = md(StringTable.CachedText24347()).ToString.Trim
                        GetSeventhTextbox.Text = md(StringTable.CachedText24348()).ToString.Trim
                        GetSixthTextbox.Text = md(StringTable.CachedText24349()).ToString.Trim
                        GetFifthTextbox.Text = md(StringTable.CachedText24350()).ToString.Trim
                    Catch ex As Exception
                    End Try

                    Try
                        FirstPairBox.Text = md(StringTable.CachedText24351()).ToString.Trim
                        SecondPairBox.Text = md(StringTable.CachedText24352()).ToString.Trim
                    Catch ex As Exception
                    End Try

                    Try
                        ThirdPairBox.Text = md(StringTable.CachedText24353()).ToString.Trim
                        FourthPairBox.Text = md(StringTable.CachedText24354()).ToString.Trim
                    Catch ex As Exception
                    End Try

                    Try
                        ExtraCodeBox.Text = md(StringTable.StringAt6434()).ToString.Trim
                    Catch ex As Exception
                    End Try

                    Try
                        GetFourteenthTextbox.Text = md(StringTable.CachedText24355()).ToString.Trim
                        GetThirteenthTextbox.Text = md(StringTable.GetString22768()).ToString.Trim
                    Catch ex As Exception
                    End Try
                    Try
                        GetFifteenthTextbox.Text = md(StringTable.CachedText24356()).ToString.Trim
                    Catch ex As Exception
                    End Try


                    Try
                        ' The stored value is used as SourceCombo's 0-based index as it stands,
                        ' with no -1 shift, unlike the customer and secondary combos. It is also
                        ' kept in _bufferHead.
                        _bufferHead = md(StringTable.StringAt24116())
                        SourceCombo.SelectedIndex = _bufferHead

                        ' A positive code goes to SourceCodeBox through SetHelpValue, while zero
                        ' or a negative code blanks the text. In both cases the box is then
                        ' disabled.
                        If md(StringTable.StringAt24114()) > 0 Then
                            SourceCodeBox.SetHelpValue(md(StringTable.StringAt24114()))
                        Else
                            SourceCodeBox.Text = StringTable.BlankText()
                        End If
                        SourceCodeBox.Enabled = False

                    Catch ex As Exception
                    End Try

                    Try
                        FirstNoteInput.Text = md(StringTable.StringAt24118()).ToString.Trim
                        SecondNoteInput.Text = md(StringTable.LazyString2282()).ToString.Trim
                    Catch ex As Exception
                    End Try

                    Try
                        SignedDate.SetDateInShowFormat(md(StringTable.CachedText24357()), False)
                    Catch ex As Exception
                    End Try

                    Try
                        Try
                            MaskedCodeBox.Text = md(StringTable.CachedText24358()).ToString.Trim
                            FirstTrailingBox.Text = md(StringTable.CachedText24359()).ToString.Trim
                            SecondTrailingBox.Text = md(StringTable.CachedText24360()).ToString.Trim
                        Catch ex As Exception
                        End Try

                    Catch ex As Exception
                    End Try
                Else
                    ' No row was found for the id, so all three panels are emptied and both arrays
                    ' are reset, leaving the form blank.
                    DataHelpers.ClearPanel(Me, MainPanel)

                    DataHelpers.ClearPanel(Me, GetSidePanel)

                    DataHelpers.ClearPanel(Me, DetailPanel)

                    ReportHelpers.FillArrayRange(_detailValues, StringTable.BlankText(), 0)
                    ReportHelpers.FillArrayRange(_buffer, StringTable.BlankText(), 0)
                End If

                ' The command and reader are created only on this positive-id path, so they are
                ' closed here and not after the If.
                DataHelpers.CloseDbObjects(db, md, Nothing)
            End If
            CancelButton.Visible = False
            PrintButton.Visible = False
        Catch ex As Exception
            ' The command and reader are closed only if the command was created. The error is then
            ' shown using the description and source from VB's Err object.
            If IsNothing(db) = False Then DataHelpers.CloseDbObjects(db, md, Nothing)
            MsgBox(Err.Description, vbCritical, Err.Source)
        End Try
    End Sub
    ''' <summary>
    ''' Works in two modes. When LoadGrid passes a reader, the row at rowIndex must already exist,
    ''' and the reader's current record is copied into it. With no reader, the method builds its own
    ''' query from the id cell of either a newly appended row or the current row, then fills that
    ''' row.
    ''' </summary>
    Private Sub FillGridRow(Optional ByVal rowIndex As Integer = 0 _
                  , Optional ByVal reader As OleDbDataReader = Nothing)
        Dim db As OleDbCommand = Nothing
        ' The current record id is captured on entry and becomes the id of a newly appended row.
        Dim ctrl As Integer = DataHelpers.CurrentRecordId
        Try
            If IsNothing(reader) Then
                If _editExisting = False Then
                    ItemsView.Rows.Add(1)
                    rowIndex = ItemsView.RowCount - 1

                    ItemsView(StringTable.CachedString773(), rowIndex).Value = ctrl
                Else
                    rowIndex = ItemsView.CurrentCell.RowIndex
                End If


                ' The row's id cell value is appended after _baseQuery and the LazyString2126
                ' fragment, so the query selects that single record.
                db = New OleDbCommand(_baseQuery + StringTable.LazyString2126() & ItemsView(StringTable.CachedString773(), rowIndex).Value, DataHelpers.Accessor.Connection)
                reader = db.ExecuteReader()
                reader.Read()
            End If

            ' When no record matches, the row keeps its existing cells; for a newly appended row,
            ' that means only its id.
            If reader.HasRows = True Then

                ItemsView.Rows(rowIndex).Cells(IdColumn.Name).Value = reader(StringTable.IdFieldName())

                ItemsView.Rows(rowIndex).Cells(CodeColumn.Name).Value = reader(StringTable.CodeFieldName())

                ItemsView.Rows(rowIndex).Cells(AltCodeColumn.Name).Value = reader(StringTable.StringAt6685())

                ItemsView.Rows(rowIndex).Cells(TypeColumn.Name).Value = reader(StringTable.LookupString15505())

                ItemsView.Rows(rowIndex).Cells(CustomerColumn.Name).Value = reader(StringTable.StringEntry10890())

                ItemsView.Rows(rowIndex).Cells(SecondaryColumn.Name).Value = reader(StringTable.GetStringSlot2388())

                ItemsView.Rows(rowIndex).Cells(GrandTotalColumn.Name).Value = reader(StringTable.GrandTotalFieldName())

                ItemsView.Rows(rowIndex).Cells(UnitPriceColumn.Name).Value = reader(StringTable.UnitPriceFieldName())

                ItemsView.Rows(rowIndex).Cells(QuantityColumn.Name).Value = reader(StringTable.QuantityFieldName())

                ItemsView.Rows(rowIndex).Cells(ProductColumn.Name).Value = reader(StringTable.ProductFieldName())

                ItemsView.Rows(rowIndex).Cells(DiscountColumn.Name).Value = reader(StringTable.DiscountFieldName())

                ItemsView.Rows(rowIndex).Cells(TaxColumn.Name).Value = reader(StringTable.TaxFieldName())

                ItemsView.Rows(rowIndex).Cells(InsuranceColumn.Name).Value = reader(StringTable.LazyString2245())

                ItemsView.Rows(rowIndex).Cells(SearchColumn.Name).Value = reader(StringTable.SearchFieldName())

                ItemsView.Rows(rowIndex).Cells(ShippingColumn.Name).Value = reader(StringTable.CachedText1478())

                ItemsView.Rows(rowIndex).Cells(TotalColumn.Name).Value = reader(StringTable.LazyString2248())


                ItemsView.Rows(rowIndex).Cells(DescriptionColumn.Name).Value = reader(StringTable.LazyString2250())

                ItemsView.Rows(rowIndex).Cells(ExtraInfoColumn.Name).Value = reader(StringTable.ExtraInfoFieldName())

                ItemsView.Rows(rowIndex).Cells(DueDateColumn.Name).Value = reader(StringTable.LazyString2252())
                ' The raw date goes into DueDateColumn and the formatted text returned by
                ' DueDate.SetDateInShowFormat(..., True) goes into DueDateTextColumn; the order
                ' date below is handled the same way.
                ItemsView.Rows(rowIndex).Cells(DueDateTextColumn.Name).Value = Me.DueDate.SetDateInShowFormat(reader(StringTable.LazyString2252()), True)

                ItemsView.Rows(rowIndex).Cells(ReferenceColumn.Name).Value = reader(StringTable.LazyString2254())

                ItemsView.Rows(rowIndex).Cells(OrderDateColumn.Name).Value = reader(StringTable.LazyString2256())
                ItemsView.Rows(rowIndex).Cells(OrderDateTextColumn.Name).Value = Me.OrderDate.SetDateInShowFormat(reader(StringTable.LazyString2256()), True)

                ItemsView.Rows(rowIndex).Cells(PaymentColumn.Name).Value = reader(StringTable.LazyString2258())

                ItemsView.Rows(rowIndex).Cells(AmountColumn.Name).Value = reader(StringTable.GetString13380())

                ItemsView.Rows(rowIndex).Cells(NoteColumn.Name).Value = reader(StringTable.StringAt24097())

                ItemsView.Rows(rowIndex).Cells(ContactColumn.Name).Value = reader(StringTable.GetString972())

                'Header
                ItemsView.Rows(rowIndex).HeaderCell.Value = reader(StringTable.IdFieldName())

            End If
        Catch ex As Exception
        End Try

        ' Cleanup runs only when this method opened its own command. On the LoadGrid path db stays
        ' Nothing, so the caller's reader stays open for its next Read, and LoadGrid calls
        ' RefreshGridState once at the end.
        If IsNothing(db) = False Then
            DataHelpers.CloseDbObjects(db, reader, Nothing)
            RefreshGridState()
        End If

    End Sub

    ''' <summary>
    ''' Sets the button states from the row count, restores the remembered selected cell, and then
    ''' rewrites every row's header and code-cell colours.
    ''' </summary>
    Private Sub RefreshGridState()

        ' An empty grid disables seven buttons. ConfirmButton is not touched in this branch,
        ' although the non-empty branch enables it.
        If ItemsView.Rows.Count <= 0 Then
            ResetButton.Enabled = False
            CloseButton.Enabled = False
            AddButton.Enabled = False
            BrowseButton.Enabled = False
            EditButton.Enabled = False
            DeleteButton.Enabled = False
            RemoveButton.Enabled = False
        Else

            ConfirmButton.Enabled = True
            ResetButton.Enabled = True
            CloseButton.Enabled = True
            AddButton.Enabled = True
            BrowseButton.Enabled = True
            EditButton.Enabled = True
            DeleteButton.Enabled = True
            RemoveButton.Enabled = True

            ' The remembered cell is reselected only when its row still exists and its column is
            ' visible.
            If _currentRowIndex < ItemsView.RowCount And ItemsView.Columns(_currentColumnIndex).Visible = True Then
                ItemsView(_currentColumnIndex, _currentRowIndex).Selected = True
            End If
        End If

        Try
            ' Each row has its own Try, so a row whose cells cannot be read is skipped while the
            ' rest are still coloured.
            For i As Integer = 0 To ItemsView.RowCount - 1
                Try
                    ' The header and colours are reset on every pass, so colouring from an earlier
                    ' call does not linger once a row's values change.
                    ItemsView.Rows(i).HeaderCell.Value = ItemsView.Rows(i).Cells(IdColumn.Name).Value
                    ItemsView(CodeColumn.Name, i).Style.ForeColor = Color.Empty
                    ItemsView(CodeColumn.Name, i).Style.BackColor = Color.Empty


                    ' Type 1 and type 2 get distinct back colours; other types keep the default. An
                    ' out-of-range row then overrides the colour below.
                    If ItemsView(StringTable.StringAt24117(), i).Value = 1 Then
                        ItemsView(CodeColumn.Name, i).Style.BackColor = Color.LightYellow
                    ElseIf ItemsView(StringTable.StringAt24117(), i).Value = 2 Then
                        ItemsView(CodeColumn.Name, i).Style.BackColor = Color.Lavender
                    End If

                    ' Val turns blank or non-numeric cells into 0, and 0 means that side of the
                    ' range has no bound.
                    Dim HanTuCMT As Integer = Val(ItemsView(StringTable.StringAt24120(), i).Value)
                    Dim hanDenCMT As Integer = Val(ItemsView(StringTable.StringAt24121(), i).Value)

                    ' And binds tighter than Or, so a row is flagged when the lower bound exceeds
                    ' RunCounter or the upper bound is below it. With RunCounter 5: bounds 7 and 0
                    ' flag the row, bounds 2 and 4 flag it, and bounds 2 and 9 leave it normal.
                    If HanTuCMT <> 0 And HanTuCMT > DataHelpers.RunCounter Or hanDenCMT <> 0 And hanDenCMT < DataHelpers.RunCounter Then
                        ItemsView(CodeColumn.Name, i).Style.ForeColor = Color.DarkRed
                        ItemsView(CodeColumn.Name, i).Style.BackColor = Color.White
                        ' A flagged row shows the AlternateFlag text in its header instead of its
                        ' id.
                        ItemsView.Rows(i).HeaderCell.Value = StringTable.AlternateFlag()
                    End If

                Catch ex As Exception

                End Try
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the whole grid from a query, then sorts it by the code column and records the final
    ''' row count in _bufferTail.
    ''' </summary>
    Public Sub LoadGrid()
        Try

            Dim db As OleDbCommand = Nothing
            Dim bs As New BindingSource
            Dim md As OleDbDataReader
            Dim rowIndex As Integer = 0

            ' A non-blank shared DataHelpers.baseCommandText takes precedence over the form's own
            ' _baseQuery.
            If DataHelpers.baseCommandText = StringTable.BlankText() Then
                db = New OleDbCommand(_baseQuery, DataHelpers.Accessor.Connection)
            Else
                db = New OleDbCommand(DataHelpers.baseCommandText, DataHelpers.Accessor.Connection)
            End If

            md = db.ExecuteReader()

            ' The rows are cleared only after ExecuteReader succeeds, so a failing query leaves
            ' the previous rows on screen.
            ItemsView.Rows.Clear()
            While md.Read()

                If DataHelpers.LimitRecordTypes = True Then
                    ' With the limit on, only ids up to 3 and the id 6 are kept, so ids 1, 2, 3
                    ' and 6 are added while 4, 5 and 7 are skipped. rowIndex advances only for
                    ' added rows, so it always matches the row just appended.
                    If md(StringTable.IdFieldName()) <= 3 Or md(StringTable.IdFieldName()) = 6 Then
                        ItemsView.Rows.Add(1)
                        FillGridRow(rowIndex, md)
                        rowIndex = rowIndex + 1
                    End If
                Else
                    ItemsView.Rows.Add(1)
                    FillGridRow(rowIndex, md)
                    rowIndex = rowIndex + 1
                End If

            End While
            ' The reader is closed and the command disposed here, because FillGridRow skips
            ' cleanup when it is given a reader.
            md.Close()

            db.Dispose()

            RefreshGridState()
            ' The sort runs after the headers and colours are set; those styles belong to the rows
            ' and move with them when the rows are reordered.
            ItemsView.Sort(ItemsView.Columns(CodeColumn.Name), ListSortDirection.Ascending)
        Catch ex As Exception
            MsgBox(Err.Description, vbCritical, Err.Source)
        End Try

        ' The count is taken even after a failed load, so in that case it reflects whatever rows
        ' the grid still holds.
        _bufferTail = ItemsView.RowCount
    End Sub


    ''' <summary>
    ''' Only the first focused control in the order quantity, amount, product is turned yellow.
    ''' </summary>
    Private Sub HighlightFocusedField(sender As Object, e As System.EventArgs)
        If QuantityCombo.Focused = True Then
            QuantityCombo.BackColor = Color.Yellow
        ElseIf AmountInput.Focused = True Then
            AmountInput.BackColor = Color.Yellow
        ElseIf ProductCombo.Focused = True Then
            ProductCombo.BackColor = Color.Yellow
        End If
    End Sub

    ''' <summary>
    ''' All three controls are reset to white, whichever of them had focus.
    ''' </summary>
    Private Sub ClearFieldHighlight(sender As Object, e As System.EventArgs)
        QuantityCombo.BackColor = Color.White
        AmountInput.BackColor = Color.White
        ProductCombo.BackColor = Color.White
    End Sub

    Private Sub HandleKeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
    End Sub
End Class
End Namespace
