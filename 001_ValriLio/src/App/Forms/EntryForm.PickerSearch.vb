' Runs a record picker on the form and writes paired balance records through OleDb.
' ShowSearchPanel or ShowEditPanel sets _currentMode, preselects a row in RecordsGrid and floats
' FilterPanel over a disabled GridPanel. Enter or a cell click copies the current row's code,
' range end and note columns into the fields for that mode and its text box. RestoreFocus then
' hides the panel and re-enables and focuses the host panel. FilterRows and ShowAllRows hide and
' show grid rows. SQL text is built by joining StringTable fragments with values, and string
' values have their single quotes doubled by EscapeText.
Imports System.Data.OleDb
Imports Localization

Namespace App.Forms
Partial Public Class EntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checked with Trim by both option-changed handlers to decide whether LoadGridRows runs.
    ''' </summary>
    Private filterText As String
    ''' <summary>
    ''' Filled only in the LazyString2147 mode, the picker mode whose host is HeaderPanel and
    ''' Textbox1.
    ''' </summary>
    Private tertiaryCode As Integer
    Private tertiaryRangeEnd As Integer
    Private tertiaryNoteText As String
    ''' <summary>
    ''' Toggled by OnEditButtonClick so that ShowEditPanel opens on alternate clicks.
    ''' </summary>
    Private hasPendingEdit As Boolean

    ''' <summary>
    ''' Enter copies the current picker row into the active mode's fields and closes the picker.
    ''' Escape closes it without copying. Any exception, such as having no current row, is shown in
    ''' a message box.
    ''' </summary>
    Private Sub OnGridKeyDown(ByVal bb As Object, ByVal bc As KeyEventArgs)
        Try
            If (bc.KeyCode = Keys.Enter) Then
                ' Marks the key handled, so the grid's own Enter handling, which moves to the next
                ' row, does not change the row being read.
                bc.Handled = True

                If (_currentMode = StringTable.CachedString700()) Then
                    SecondaryCode = RecordsGrid.CurrentRow.Cells(TextColumn30.Name).Value
                    SecondaryRangeEnd = RecordsGrid.CurrentRow.Cells(TextColumn24.Name).Value
                    SecondaryNoteText = RecordsGrid.CurrentRow.Cells(TextColumn25.Name).Value

                    ' The code goes to FilterBox when the picker was opened from EntryPanel, and
                    ' to Textbox3 when it was opened from GridPanel.
                    If (EntryPanel.Visible) Then
                        FilterBox.Text = RecordsGrid.CurrentRow.Cells(TextColumn23.Name).Value
                    ElseIf (GridPanel.Visible) Then
                        Textbox3.Text = RecordsGrid.CurrentRow.Cells(TextColumn23.Name).Value
                    End If
                ElseIf (_currentMode = StringTable.LazyString2010()) Then
                    PrimaryCode = RecordsGrid.CurrentRow.Cells(TextColumn30.Name).Value
                    PrimaryRangeEnd = RecordsGrid.CurrentRow.Cells(TextColumn24.Name).Value
                    NoteText = RecordsGrid.CurrentRow.Cells(TextColumn25.Name).Value

                    If (EntryPanel.Visible) Then
                        InputBox.Text = RecordsGrid.CurrentRow.Cells(TextColumn23.Name).Value
                    ElseIf (GridPanel.Visible) Then
                        Textbox2.Text = RecordsGrid.CurrentRow.Cells(TextColumn23.Name).Value
                    End If
                ElseIf (_currentMode = StringTable.LazyString2147()) Then
                    tertiaryCode = RecordsGrid.CurrentRow.Cells(TextColumn30.Name).Value
                    tertiaryRangeEnd = RecordsGrid.CurrentRow.Cells(TextColumn24.Name).Value
                    tertiaryNoteText = RecordsGrid.CurrentRow.Cells(TextColumn25.Name).Value

                    ' Unlike OnCellClick, this mode also copies TextColumn27 into TitleLabel.
                    Textbox1.Text = RecordsGrid.CurrentRow.Cells(TextColumn23.Name).Value
                    TitleLabel.Text = RecordsGrid.CurrentRow.Cells(TextColumn27.Name).Value
                End If
                RestoreFocus(bb, bc)
            ElseIf (bc.KeyCode = Keys.Escape) Then
                RestoreFocus(bb, bc)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the picker and hands input back to whichever panel opened it. It clears NotesBox, the
    ''' filter text used by FilterRows, but rows that FilterRows hid stay hidden.
    ''' </summary>
    Private Sub RestoreFocus(ByVal bb As Object, ByVal bc As EventArgs)

        NotesBox.Text = StringTable.EmptyText()
        FilterPanel.Visible = False
        ' With neither EntryPanel nor HeaderPanel showing, GridPanel is the host. ShowSearchPanel
        ' and ShowEditPanel disabled it, so it must be re-enabled here or the form stays locked.
        If (EntryPanel.Visible = False And HeaderPanel.Visible = False) Then
            GridPanel.Enabled = True
            If (_currentMode = StringTable.CachedString700()) Then
                Textbox3.Focus()
            Else
                Textbox2.Focus()
            End If
        Else
            ' Index 0 makes FillGridFromDatabase leave out the category condition the next time it
            ' builds its query.
            CategoryCombo.SelectedIndex = 0

            If (_currentMode = StringTable.LazyString2147()) Then
                HeaderPanel.Enabled = True

                Textbox1.Focus()
            Else

                EntryPanel.Enabled = True

                If (_currentMode = StringTable.CachedString700()) Then
                    FilterBox.Focus()
                Else
                    InputBox.Focus()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hides every row whose cell in the current cell's column does not contain NotesBox's text.
    ''' The match ignores case. For example, a search for "ab" keeps "CAB" because
    ''' "CAB".IndexOf("AB") is 1.
    ''' </summary>
    Private Sub FilterRows(ByVal bb As Object, ByVal bc As EventArgs)

        If (Not IsNothing(RecordsGrid.CurrentCell)) Then
            ' The emptiness test trims the text, but the match at the next step uses the untrimmed
            ' text, so leading or trailing spaces must match too.
            If NotesBox.Text.Trim <> StringTable.EmptyText() Then
                For i = 0 To RecordsGrid.RowCount - 1
                    Try
                        ' If reading or hiding a row throws, for example because its cell value is
                        ' Nothing, the exception is swallowed and that row keeps its previous
                        ' visibility.
                        RecordsGrid.Rows(i).Visible = IIf(RecordsGrid.Rows(i).Cells(RecordsGrid.CurrentCell.ColumnIndex).Value.ToString().ToUpper().IndexOf(NotesBox.Text.ToUpper()) > -1, True, False)
                    Catch

                    End Try
                Next
            Else
                MsgBox(StringTable.LazyString1993())
            End If
        End If
    End Sub

    ''' <summary>
    ''' Undoes FilterRows by making every row visible again. Any row that throws is skipped.
    ''' </summary>
    Private Sub ShowAllRows(ByVal bb As Object, ByVal bc As EventArgs)
        For i = 0 To RecordsGrid.RowCount - 1
            Try
                RecordsGrid.Rows(i).Visible = True
            Catch

            End Try
        Next
    End Sub

    ''' <summary>
    ''' Does the same copying as the Enter branch of OnGridKeyDown, with no try block and no
    ''' TitleLabel update. It returns early when the grid has no current row.
    ''' </summary>
    Private Sub OnCellClick(ByVal bb As Object, ByVal bc As DataGridViewCellEventArgs)
        If (IsNothing(RecordsGrid.CurrentRow)) Then Return

        If (_currentMode = StringTable.CachedString700()) Then
            SecondaryCode = RecordsGrid.CurrentRow.Cells(TextColumn30.Name).Value
            SecondaryRangeEnd = RecordsGrid.CurrentRow.Cells(TextColumn24.Name).Value
            SecondaryNoteText = RecordsGrid.CurrentRow.Cells(TextColumn25.Name).Value

            If (EntryPanel.Visible) Then
                FilterBox.Text = RecordsGrid.CurrentRow.Cells(TextColumn23.Name).Value
            ElseIf (GridPanel.Visible) Then
                Textbox3.Text = RecordsGrid.CurrentRow.Cells(TextColumn23.Name).Value
            End If
        ElseIf (_currentMode = StringTable.LazyString2010()) Then
            PrimaryCode = RecordsGrid.CurrentRow.Cells(TextColumn30.Name).Value
            PrimaryRangeEnd = RecordsGrid.CurrentRow.Cells(TextColumn24.Name).Value
            NoteText = RecordsGrid.CurrentRow.Cells(TextColumn25.Name).Value

            If (EntryPanel.Visible) Then
                InputBox.Text = RecordsGrid.CurrentRow.Cells(TextColumn23.Name).Value
            ElseIf (GridPanel.Visible) Then
                Textbox2.Text = RecordsGrid.CurrentRow.Cells(TextColumn23.Name).Value
            End If
        ElseIf (_currentMode = StringTable.LazyString2147()) Then
            tertiaryCode = RecordsGrid.CurrentRow.Cells(TextColumn30.Name).Value
            tertiaryRangeEnd = RecordsGrid.CurrentRow.Cells(TextColumn24.Name).Value
            tertiaryNoteText = RecordsGrid.CurrentRow.Cells(TextColumn25.Name).Value

            Textbox1.Text = RecordsGrid.CurrentRow.Cells(TextColumn23.Name).Value
        End If

        RestoreFocus(bb, bc)
    End Sub

    ''' <summary>
    ''' Opens the picker in the LazyString2010 mode, whose selection fills PrimaryCode,
    ''' PrimaryRangeEnd, NoteText and InputBox or Textbox2.
    ''' </summary>
    Private Sub ShowSearchPanel(ByVal bb As Object, ByVal bc As EventArgs)
        _currentMode = StringTable.LazyString2010()
        Label2.Text = StringTable.CachedString28003()

        ' A positive PrimaryCode means an earlier pick exists. DataHelpers.SelectMatchingRow gets
        ' the display and code column indexes and that code. When there is no earlier pick, the
        ' first row's TextColumn23 cell is selected instead, if the grid has any rows.
        If (PrimaryCode > 0) Then
            DataHelpers.SelectMatchingRow(RecordsGrid, RecordsGrid.Columns(TextColumn23.Name).Index, RecordsGrid.Columns(TextColumn30.Name).Index, PrimaryCode)
        Else
            If (RecordsGrid.RowCount > 0) Then
                RecordsGrid(TextColumn23.Name, 0).Selected = True
            End If
        End If

        FilterPanel.Visible = True
        FilterPanel.BringToFront()
        ' GridPanel stays disabled while the picker is open. Only RestoreFocus enables it again.
        GridPanel.Enabled = False
        RecordsGrid.Focus()
    End Sub

    ''' <summary>
    ''' Loads the selected EntryGrid cell into MainForm's shared default instance, shows it and
    ''' starts an edit there. TextColumn4 brings the sequence and row-index values from TextColumn18
    ''' and TextColumn19. TextColumn6 brings them from TextColumn20 and TextColumn21.
    ''' </summary>
    Private Sub OpenDetailForm2(ByVal bb As Object, ByVal bc As EventArgs)
        Try
            If (IsNothing(EntryGrid.CurrentRow) = False) Then
                ' EditMode is set from PendingMode whichever column is current. In any other
                ' column, only this value changes before the form is shown.
                Global.App.Forms2.MainForm.DefaultInstance().EditMode = CInt(Global.App.Forms2.MainForm.DefaultInstance().PendingMode)

                If (EntryGrid.CurrentCell.ColumnIndex = TextColumn4.Index) Then
                    Global.App.Forms2.MainForm.DefaultInstance().TitleBox.Text = EntryGrid.Rows(EntryGrid.CurrentRow.Index).Cells(TextColumn4.Name).Value

                    Global.App.Forms2.MainForm.DefaultInstance().SequenceNo = EntryGrid.Rows(EntryGrid.CurrentRow.Index).Cells(TextColumn18.Name).Value
                    Global.App.Forms2.MainForm.DefaultInstance().RowIndexValue = EntryGrid.Rows(EntryGrid.CurrentRow.Index).Cells(TextColumn19.Name).Value
                    Global.App.Forms2.MainForm.DefaultInstance().ValueBox.Text = EntryGrid.Rows(EntryGrid.CurrentRow.Index).Cells(TextColumn4.Name).Value

                ElseIf (EntryGrid.CurrentCell.ColumnIndex = TextColumn6.Index) Then
                    Global.App.Forms2.MainForm.DefaultInstance().TitleBox.Text = EntryGrid.Rows(EntryGrid.CurrentRow.Index).Cells(TextColumn6.Name).Value

                    Global.App.Forms2.MainForm.DefaultInstance().SequenceNo = EntryGrid.Rows(EntryGrid.CurrentRow.Index).Cells(TextColumn20.Name).Value
                    Global.App.Forms2.MainForm.DefaultInstance().RowIndexValue = EntryGrid.Rows(EntryGrid.CurrentRow.Index).Cells(TextColumn21.Name).Value
                    Global.App.Forms2.MainForm.DefaultInstance().ValueBox.Text = EntryGrid.Rows(EntryGrid.CurrentRow.Index).Cells(TextColumn6.Name).Value
                End If

                Global.App.Forms2.MainForm.DefaultInstance().Show()
                Global.App.Forms2.MainForm.DefaultInstance().BeginEdit(bb, bc)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Works only while Textbox2 is blank. HasPendingChanges alternates, so the first click opens
    ''' the picker, the second only resets the flag, and the third opens it again.
    ''' </summary>
    Private Sub OnSearchButtonClick(ByVal bb As Object, ByVal bc As EventArgs)
        StylishButton2.Visible = True
        If (Textbox2.Text.Trim = StringTable.EmptyText()) Then
            Try
                If (HasPendingChanges = False) Then
                    HasPendingChanges = True
                    ShowSearchPanel(bb, bc)
                Else
                    HasPendingChanges = False
                End If
            Catch
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Space opens the picker directly, whatever the value of HasPendingChanges.
    ''' </summary>
    Private Sub OnSearchKeyDown2(ByVal bb As Object, ByVal bc As KeyEventArgs)
        If (bc.KeyCode = Keys.Space) Then
            ShowSearchPanel(bb, bc)
        End If
    End Sub

    ''' <summary>
    ''' Does the same as ShowSearchPanel for the CachedString700 mode, using SecondaryCode as the
    ''' earlier pick.
    ''' </summary>
    Private Sub ShowEditPanel(ByVal bb As Object, ByVal bc As EventArgs)
        _currentMode = StringTable.CachedString700()
        Label2.Text = StringTable.CachedString28043()

        If (SecondaryCode > 0) Then
            DataHelpers.SelectMatchingRow(RecordsGrid, RecordsGrid.Columns(TextColumn23.Name).Index, RecordsGrid.Columns(TextColumn30.Name).Index, SecondaryCode)
        Else
            If (RecordsGrid.RowCount > 0) Then
                RecordsGrid(TextColumn23.Name, 0).Selected = True
            End If
        End If

        FilterPanel.Visible = True
        FilterPanel.BringToFront()
        GridPanel.Enabled = False

        RecordsGrid.Focus()
    End Sub

    ''' <summary>
    ''' Does the same as OnSearchButtonClick for Textbox3, StylishButton3 and hasPendingEdit.
    ''' </summary>
    Private Sub OnEditButtonClick(ByVal bb As Object, ByVal bc As EventArgs)
        StylishButton3.Visible = True
        If (Textbox3.Text.Trim = StringTable.EmptyText()) Then
            Try
                If (hasPendingEdit = False) Then
                    hasPendingEdit = True
                    ShowEditPanel(bb, bc)
                Else
                    hasPendingEdit = False
                End If
            Catch
            End Try
        End If
    End Sub

    Private Sub OnEditKeyDown(ByVal bb As Object, ByVal bc As KeyEventArgs)
        If (bc.KeyCode = Keys.Space) Then
            ShowEditPanel(bb, bc)
        End If
    End Sub

    ''' <summary>
    ''' Reloads RecordsGrid from the database. The category condition is added only when
    ''' CategoryCombo is past index 0, and the category text has its quotes doubled, so O'Neil
    ''' becomes O''Neil and stays inside the SQL literal.
    ''' </summary>
    Private Sub FillGridFromDatabase(ByVal bb As Object, ByVal bc As EventArgs)
        DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.LazyString1973() & IIf(CategoryCombo.SelectedIndex > 0, StringTable.LazyString1972() & CategoryCombo.Text.Replace("'", "''") & StringTable.GetString1059(), StringTable.EmptyText()) & StringTable.LazyString1934(), RecordsGrid)
        RecordsGrid.Focus()
    End Sub

    ''' <summary>
    ''' RadioButton2 decides whether Textbox2 and its button can be used. The grid is reloaded only
    ''' when filterText is not blank.
    ''' </summary>
    Private Sub OnSearchOptionChanged(ByVal bb As Object, ByVal bc As EventArgs)
        Textbox2.Enabled = RadioButton2.Checked
        StylishButton2.Enabled = RadioButton2.Checked

        If (filterText.Trim <> StringTable.EmptyText()) Then
            LoadGridRows()
        End If

        If (Textbox2.Text = StringTable.EmptyText()) Then
            Textbox2.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Does the same as OnSearchOptionChanged for RadioButton4, Textbox3 and StylishButton3.
    ''' </summary>
    Private Sub OnEditOptionChanged(ByVal bb As Object, ByVal bc As EventArgs)
        Textbox3.Enabled = RadioButton4.Checked
        StylishButton3.Enabled = RadioButton4.Checked

        If (filterText.Trim <> StringTable.EmptyText()) Then
            LoadGridRows()
        End If

        If (Textbox3.Text = StringTable.EmptyText()) Then
            Textbox3.Focus()
        End If
    End Sub

    Private Sub UpdateControlVisibility(ByVal bb As Object, ByVal bc As EventArgs)
        ' The FxDed label and combo box appear only when the picked secondary range end equals
        ' BalanceTools.Choice43.
        If (SecondaryRangeEnd = BalanceTools.Choice43) Then
            FxDedLabel.Visible = True
            FxDedComboBox.Visible = True
        Else
            FxDedLabel.Visible = False
            FxDedComboBox.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Writes a mirrored pair of rows taken from the late-bound row bb. When bc is True, a
    ''' statement built from bd and the row's Choice59 value runs first. The two inserts then take
    ''' ids bf and bf+1.
    ''' </summary>
    Private Sub SaveRecordRow(ByVal bb As Object, ByVal bc As Boolean, ByVal bd As Integer, ByRef be As OleDbConnection)
        If (bc = True) Then
            DataHelpers.ExecuteNonQuery(be, StringTable.StringEntry11099() & bd & StringTable.CachedString14884() & bb(BalanceTools.Choice59), True, True, StringTable.EmptyText())
        End If

        ' If the id query returns nothing, bf falls back to -1, and the pair then uses ids -1 and
        ' 0.
        Dim bf As Integer = DataHelpers.GetScalarInt(be, StringTable.IdQueryString(), -1)
        ' Runs two lookup queries for each side of the pair, Choice56 and Choice53, and keeps the
        ' results for the inserts.
        Dim bg As String = DataHelpers.GetScalarValue(DataHelpers.DataConnection.connectionString, StringTable.LookupQueryPrefix() & bb(BalanceTools.Choice56), True)
        Dim bh As String = DataHelpers.GetScalarValue(DataHelpers.DataConnection.connectionString, StringTable.GetString8767() & bb(BalanceTools.Choice56), True)
        Dim bi As String = DataHelpers.GetScalarValue(DataHelpers.DataConnection.connectionString, StringTable.LookupQueryPrefix() & bb(BalanceTools.Choice53), True)
        Dim bj As String = DataHelpers.GetScalarValue(DataHelpers.DataConnection.connectionString, StringTable.GetString8767() & bb(BalanceTools.Choice53), True)

        ' This insert puts Choice56 first and then Choice53, with the amount unchanged and the
        ' lookups in the order bg, bh, bi, bj.
        DataHelpers.ExecuteNonQuery(be, StringTable.CachedString14885() & bf & StringTable.GetString1160() & EscapeText(bb(BalanceTools.AccountColumn)) & StringTable.LazyString2228() & EscapeText(bb(BalanceTools.CategoryColumn)) & StringTable.GetString1094() & EscapeText(bb(BalanceTools.Choice56)) & StringTable.GetString1076() & bb(BalanceTools.AmountColumn) & StringTable.GetString1076() & StringTable.GetString1059() & EscapeText(bb(BalanceTools.Choice55)) & StringTable.GetString1094() & EscapeText(bb(BalanceTools.Choice53)) & StringTable.GetString1160() & EscapeText(bb(BalanceTools.Choice57)) & StringTable.GetString1094() & EscapeText(bb(BalanceTools.Choice59)) & StringTable.GetString1076() & bd & StringTable.CachedString14886() & StringTable.GetString1059() & EscapeText(bg) & StringTable.LazyString2228() & EscapeText(bh) & StringTable.LazyString2228() & EscapeText(bi) & StringTable.LazyString2228() & EscapeText(bj) & StringTable.GetString1129(), True, True, StringTable.EmptyText())
        ' This mirror row swaps Choice56 with Choice53 and bg/bh with bi/bj, and negates the
        ' amount. An amount of 250 gives 250 and -250, so the pair sums to zero.
        DataHelpers.ExecuteNonQuery(be, StringTable.CachedString14885() & (bf + 1) & StringTable.GetString1160() & EscapeText(bb(BalanceTools.AccountColumn)) & StringTable.LazyString2228() & EscapeText(bb(BalanceTools.CategoryColumn)) & StringTable.GetString1094() & EscapeText(bb(BalanceTools.Choice53)) & StringTable.GetString1076() & -bb(BalanceTools.AmountColumn) & StringTable.GetString1076() & StringTable.GetString1059() & EscapeText(bb(BalanceTools.Choice55)) & StringTable.GetString1094() & EscapeText(bb(BalanceTools.Choice56)) & StringTable.GetString1160() & EscapeText(bb(BalanceTools.Choice57)) & StringTable.GetString1094() & EscapeText(bb(BalanceTools.Choice59)) & StringTable.GetString1076() & bd & StringTable.CachedString14886() & StringTable.GetString1059() & EscapeText(bi) & StringTable.LazyString2228() & EscapeText(bj) & StringTable.LazyString2228() & EscapeText(bg) & StringTable.LazyString2228() & EscapeText(bh) & StringTable.GetString1129(), True, True, StringTable.EmptyText())

    End Sub

    ''' <summary>
    ''' Doubles single quotes in strings so they can sit inside a quoted SQL literal. Values that
    ''' are not strings, including Nothing, come back unchanged.
    ''' </summary>
    Private Shared Function EscapeText(ByVal value As Object) As Object
        If TypeOf value Is String Then
            Return DirectCast(value, String).Replace("'", "''")
        End If
        Return value
    End Function

    Private Sub InsertAmountRecord(ByVal bb As Integer, ByVal bc As Integer, ByVal bd As Integer, ByVal be As Double, ByRef bf As OleDbConnection)
        ' The amount keeps its sign only when bd equals BalanceTools.Choice11. With be = 100 and
        ' any other bd, -100 is written.
        Dim bg As Double = IIf(bd = BalanceTools.Choice11, be, -be)

        ' bc picks which of two statement prefixes receives the signed amount for record bb. The
        ' third statement runs after it on the same connection.
        If (bc = BalanceTools.Choice13) Then
            DataHelpers.ExecuteNonQuery(bf, StringTable.CachedString14882() & bg & StringTable.GetString1046() & bb, True, True, StringTable.EmptyText())
        Else
            DataHelpers.ExecuteNonQuery(bf, StringTable.CachedString14883() & bg & StringTable.GetString1046() & bb, True, True, StringTable.EmptyText())
        End If

        DataHelpers.ExecuteNonQuery(bf, StringTable.CachedString14881() & bb, True, True, StringTable.EmptyText())
    End Sub
End Class
End Namespace
