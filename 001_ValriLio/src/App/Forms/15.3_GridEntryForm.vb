' Maintains a grid of records read over OLE DB, plus an entry panel for adding or editing one
' record at a time. RefreshGrid reloads every row, using FillRow with its open reader, while
' FillRow on its own re-reads a single record by the key in the GetColumn7 cell. OnAddClick and
' OnEditClick set _isEditing and open the panel; OnSaveClick checks ValidateInput, assigns a new
' id when adding, writes a chain of statements keyed by _currentId over two connections, then
' reloads the list panel and either resets or starts another add. The fields _currentId,
' _selectedRow and _pageIndex carry state between these handlers, and UpdateButtonStates uses the
' last two to restore the selection.
Imports System.Data.OleDb
Imports Localization
Imports mySWTOOL.melraRel
Namespace App.Forms
Partial Public Class GridEntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Query text that RefreshGrid runs when DataHelpers.baseCommandText is empty, and that FillRow
    ''' extends with a key condition to read one record.
    ''' </summary>
    Private _baseQuery As String
    ''' <summary>
    ''' Set to True by OnEditClick and to False by OnAddClick; ValidateInput, OnSaveClick and
    ''' FillRow all branch on it.
    ''' </summary>
    Private _isEditing As Boolean
    ''' <summary>
    ''' Works in two modes: with a reader, it copies that reader's current record into the existing
    ''' row at rowIndex, and the caller owns the reader; without one, it opens its own query for a
    ''' single record. Any exception ends the copy at that point and is discarded.
    ''' </summary>
    Private Sub FillRow(Optional ByVal rowIndex As Integer = 0, Optional ByVal reader As OleDbDataReader = Nothing)
        Dim command As OleDbCommand = Nothing
        ' Used only in add mode, to seed the key cell of the appended row.
        Dim currentId As Integer = _currentId
        Try
            If IsNothing(reader) Then
                If _isEditing = False Then
                    Grid.Rows.Add(1)
                    ' The new row is the last one, so with 5 rows Add makes RowCount 6 and
                    ' rowIndex becomes 5.
                    rowIndex = Grid.RowCount - 1

                    ' The key is written first because the query built below reads the id back
                    ' from this same cell.
                    Grid.Item(GetColumn7.Name, rowIndex).Value = currentId
                Else
                    ' In edit mode the passed rowIndex is ignored and the row under the current
                    ' cell is refreshed instead.
                    rowIndex = Grid.CurrentCell.RowIndex
                End If
                ' Builds the command from the base query, a StringTable fragment and the key cell
                ' value, in that order.
                command = New OleDbCommand(_baseQuery + StringTable.LazyString2126() & Grid.Item(GetColumn7.Name, rowIndex).Value, DataHelpers.DataConnection.connectionString)
                reader = command.ExecuteReader
                ' Only the first returned record is used.
                reader.Read()
            End If
            ' On an empty result nothing is copied, so an appended row keeps only its key cell.
            If reader.HasRows Then
                ' These column-to-field pairs are the same ones LoadSelectedRecord reads back;
                ' GetColumn9 and GetColumn8 hold the numeric type and category codes that it maps
                ' to option buttons.
                Grid.Rows(rowIndex).Cells(GetColumn7.Name).Value = reader(StringTable.IdFieldName)
                Grid.Rows(rowIndex).Cells(GetColumn1.Name).Value = reader(StringTable.CodeFieldName)
                Grid.Rows(rowIndex).Cells(GetColumn6.Name).Value = reader(StringTable.AliasFieldName)
                Grid.Rows(rowIndex).Cells(GetColumn3.Name).Value = reader(StringTable.CachedString767)
                Grid.Rows(rowIndex).Cells(GetColumn9.Name).Value = reader(StringTable.TypeFieldName)
                Grid.Rows(rowIndex).Cells(GetColumn4.Name).Value = reader(StringTable.GroupFieldName)
                Grid.Rows(rowIndex).Cells(GetColumn2.Name).Value = reader(StringTable.NameFieldName)
                Grid.Rows(rowIndex).Cells(GetColumn8.Name).Value = reader(StringTable.CategoryFieldName)
                Grid.Rows(rowIndex).Cells(GetColumn5.Name).Value = reader(StringTable.StringAt7211)
                Grid.Rows(rowIndex).Cells(GetColumn15.Name).Value = reader(StringTable.CachedString14909)
            End If
        Catch
        End Try
        ' Only a command created above is non-null, so cleanup and the button refresh are skipped
        ' when RefreshGrid passed in its own reader.
        If Not IsNothing(command) Then
            Dim connection As OleDbConnection = Nothing
            DataHelpers.CloseReader(command, reader, connection)
            UpdateButtonStates()
        End If
    End Sub
    ''' <summary>
    ''' Full reload: a non-empty DataHelpers.baseCommandText takes precedence over _baseQuery, each
    ''' record gets a new row filled by FillRow, and the result is sorted by GetColumn1.
    ''' </summary>
    Sub RefreshGrid()
        Try
            Dim command As OleDbCommand = Nothing, source As New BindingSource, reader As OleDbDataReader, rowIndex As Integer = 0

            If DataHelpers.baseCommandText = StringTable.Empty Then
                command = New OleDbCommand(_baseQuery, DataHelpers.DataConnection.connectionString)
            Else
                command = New OleDbCommand(DataHelpers.baseCommandText, DataHelpers.DataConnection.connectionString)
            End If
            reader = command.ExecuteReader
            ' Rows are cleared only after ExecuteReader succeeds, so a failing query leaves the
            ' old rows on screen.
            Grid.Rows.Clear()
            While reader.Read
                ' FillRow in reader mode does not add rows, so the row must exist before the call;
                ' rowIndex follows read order, 0 to n-1.
                Grid.Rows.Add(1)
                FillRow(rowIndex, reader)
                rowIndex += 1
            End While
            reader.Close()
            command.Dispose()
            UpdateButtonStates()

            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            'Sorting
            Grid.Sort(GetColumn1, System.ComponentModel.ListSortDirection.Ascending)
            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Catch
            ' Any failure in loading is reported with the error's description and source.
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try

    End Sub
    ''' <summary>
    ''' Enables View, Edit and Delete only when the grid has rows, then selects the cell at column
    ''' _pageIndex and row _selectedRow if that row exists.
    ''' </summary>
    Private Sub UpdateButtonStates()
        'Selecting the start cell
        If Grid.Rows.Count = 0 Then
            ViewButton.Enabled = False
            EditButton.Enabled = False
            DeleteButton.Enabled = False
        Else
            ViewButton.Enabled = True
            EditButton.Enabled = True
            DeleteButton.Enabled = True
            ' Example: OnAddClick sets _selectedRow to 5 with 5 rows; once a row is appended
            ' RowCount is 6 and row 5 is selected, but if no row was added the selection step is
            ' skipped.
            If _selectedRow < Grid.RowCount Then
                Grid.Item(_pageIndex, _selectedRow).Selected = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Doubles single quotes so the text fits inside a quoted SQL literal: O'Neil becomes O''Neil.
    ''' A Nothing value throws here.
    ''' </summary>
    Private Shared Function EscapeSqlText(ByVal value As String) As String
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' The code field must be non-blank after trimming, and its trimmed, upper-cased form must not
    ''' belong to another record.
    ''' </summary>
    Public Function ValidateInput() As Boolean
        Dim isValid As Boolean = False
        If CodeTextBox.Text.Trim <> StringTable.Empty Then
            Dim existingId As Integer = DataHelpers.ExecuteScalar(DataHelpers.DataConnection.connectionString, StringTable.StringAt27888 + EscapeSqlText(UCase(CodeTextBox.Text.Trim)) + StringTable.GetString1059, True)
            ' And binds tighter than Or, so this reads existingId = 0 Or (_isEditing And
            ' _currentId = existingId); editing id 12 passes when the code is found on 12 and
            ' fails when found on 15.
            If existingId = 0 Or _isEditing = True And _currentId = existingId Then
                isValid = True
            Else
                MsgBox(StringTable.StringAt27889, MsgBoxStyle.Critical)
            End If
        Else
            MsgBox(StringTable.StringAt27890, MsgBoxStyle.Critical)
        End If
        Return isValid
    End Function
    ''' <summary>
    ''' Add and edit share one path after the initial insert step: every statement that follows
    ''' targets _currentId, then the list panel is reloaded and the panel is either reset or readied
    ''' for the next add.
    ''' </summary>
    Private Sub OnSaveClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If ValidateInput() = True Then
                If _isEditing = False Then

                    ' The new id replaces _currentId here, so every later statement in this method
                    ' is keyed on the new record.
                    _currentId = DataHelpers.GetNextId(DataHelpers.DataConnection.connectionString, StringTable.GetStringSlot2440, -1)

                    DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.CachedString14904 & _currentId & StringTable.ValuesEnd, True, True, StringTable.Empty)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt27891 & _currentId & StringTable.GetString1160 & EscapeSqlText(CodeTextBox.Text.Trim) & StringTable.LazyString2228 & EscapeSqlText(NameTextBox.Text.Trim) & StringTable.GetString1129, True, True, StringTable.Empty)

                Else
                    ' The same insert the add path runs is done on edit only when this lookup
                    ' keyed on the id returns 0.
                    If DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString, StringTable.LookupString15367 & _currentId, True) = 0 Then
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt27891 & _currentId & StringTable.GetString1160 & EscapeSqlText(CodeTextBox.Text.Trim) & StringTable.LazyString2228 & EscapeSqlText(NameTextBox.Text.Trim) & StringTable.GetString1129, True, True, StringTable.Empty)

                    End If
                End If

                'Melakukan Query
                Dim query As String = StringTable.Empty

                ' The label of the checked type option; when none of 1, 2 or 4 is checked,
                ' TypeOption3 is used.
                Dim typeText As String = IIf(TypeOption1.Checked, TypeOption1.Text, IIf(TypeOption2.Checked, TypeOption2.Text, IIf(TypeOption4.Checked, TypeOption4.Text, TypeOption3.Text)))
                ' Text fields pass through EscapeSqlText, while numeric values such as
                ' NumberTextBox.Value are appended directly.
                query = StringTable.CachedString14905 + EscapeSqlText(CodeTextBox.Text) + StringTable.CachedString14906 + EscapeSqlText(AliasTextBox.Text) + StringTable.AliasPart + EscapeSqlText(NoteTextBox.Text) + StringTable.NotePart + EscapeSqlText(NameTextBox.Text.Trim) + StringTable.GetString1059

                ' Codes follow the fallback of the labels: type 1, 2 or 4, otherwise 3; category
                ' 1, 3 or 4, otherwise 2. TypeOption2 checked gives code 2 and typeText
                ' TypeOption2.Text, and LoadSelectedRecord reverses this mapping.
                query += StringTable.GetString1088 & IIf(TypeOption1.Checked, 1, IIf(TypeOption2.Checked, 2, IIf(TypeOption4.Checked, 4, 3))) & StringTable.CachedString14907 & IIf(CategoryOption1.Checked, 1, IIf(CategoryOption3.Checked, 3, IIf(CategoryOption4.Checked, 4, 2))) & StringTable.CachedString14908 & NumberTextBox.Value
                query += StringTable.CachedString14910 + typeText + StringTable.GetString1059
                query += StringTable.CachedString14911 & IIf(CategoryOption1.Checked, CategoryOption1.Text, IIf(CategoryOption3.Checked, CategoryOption3.Text, IIf(CategoryOption4.Checked, CategoryOption4.Text, CategoryOption2.Text))) & StringTable.GetString1059
                ' The final fragment keys the statement on _currentId.
                query += StringTable.GetString1121 & _currentId

                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, query, True, True, StringTable.Empty)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt27892 & EscapeSqlText(CodeTextBox.Text.Trim) & StringTable.LogNamePart & EscapeSqlText(NameTextBox.Text.Trim) & StringTable.LogTypePart & typeText & StringTable.GetString9022 & EscapeSqlText(NoteTextBox.Text.Trim) & StringTable.CachedText1460 & _currentId, True, True, StringTable.Empty)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt27893 & EscapeSqlText(CodeTextBox.Text.Trim) & StringTable.StringEntry10972 & EscapeSqlText(NameTextBox.Text.Trim) & StringTable.StringAt27894 & _currentId, True, True, StringTable.Empty)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt27895 & EscapeSqlText(CodeTextBox.Text.Trim) & StringTable.StringEntry10972 & EscapeSqlText(NameTextBox.Text.Trim) & StringTable.StringAt27896 & typeText & StringTable.StringAt27894 & _currentId, True, True, StringTable.Empty)

                '*********************Lembaran kerja
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.CachedString14912 & WorksheetTypeComboBox.SelectedIndex + 1 & StringTable.LocalizedText7720 & WorksheetModeComboBox.SelectedIndex + 1 & StringTable.GetString1046 & _currentId, True, True, StringTable.Empty)

                ' CustomOption is stored as 1 or 0, and GetCheckBox1 as one of two StringTable
                ' values; LoadSelectedRecord compares the stored value with GetString1018 to
                ' restore the check.
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.StringAt27897 & IIf(CustomOption.Checked, 1, 0) & StringTable.StringAt27898 & GetTextBox4.Value & StringTable.StringAt27899 & GetTextBox3.Value & StringTable.StringAt27900 & ExtraTextBox.Value & StringTable.StringAt27901 & IIf(GetCheckBox1.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1135 & _currentId, True, True, StringTable.Empty)
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.StringAt27902 & EscapeSqlText(GetTextBox5.Text.Trim) & StringTable.GetString1135 & _currentId, True, True, StringTable.Empty)
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.StringAt27903 & GetTextBox8.Value & StringTable.StringAt27904 & GetTextBox9.Value & StringTable.StringAt27905 & GetTextBox6.Value & StringTable.StringAt27906 & GetTextBox7.Value & StringTable.GetString1121 & _currentId, False, True, StringTable.Empty)
                ' This extra statement runs only in custom mode.
                If CustomOption.Checked Then
                    DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.StringAt27907 & _currentId, True, True, StringTable.Empty)
                End If
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.StringAt27908 & GetTextBox2.Value & StringTable.StringEntry10964 & GetTextBox1.Value & StringTable.GetString1046 & _currentId, False, True, StringTable.Empty)

                ' The panel is handed over as Object to SetDllGridFld and then to LoadGridList.
                Dim gridList As Object = GridListPanel
                SetDllGridFld(gridList, GridListPanel.DbSourceFile, StringTable.Empty, StatusFiles.TitleText)
                LoadGridList(gridList)

                UpdateButtonStates()

                ' After an edit the panel is reset through the reset handler; after an add,
                ' OnAddClick clears it for the next new record.
                If _isEditing Then
                    HandleResetClick(ResetButton, e)
                Else
                    OnAddClick(sender, e)
                End If
            Else
                ' ValidateInput has already shown its message, so only focus is moved.
                CodeTextBox.Focus()
            End If

        Catch
            ' All save failures are shown as an information message.
            MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156)
        End Try

    End Sub
    ''' <summary>
    ''' Opens a cleared entry panel for a new record and locks the list panel; the id is assigned
    ''' later, in OnSaveClick.
    ''' </summary>
    Private Sub OnAddClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            EntryTitleLabel.Text = StringTable.CachedText1221
            Me.EntryPanel.BringToFront()
            Me.EntryPanel.Visible = True
            Dim frm As Form = Me
            Dim pnl As Panel = Me.EntryPanel
            DataHelpers.ShowEntryPanel(frm, pnl)
            ClearEntryPanel(CObj(pnl))

            ' RowCount is the index the appended row will get, and the code column is where the
            ' selection goes, for UpdateButtonStates to use later.
            _selectedRow = Grid.RowCount
            _pageIndex = GetColumn1.Index

            GridListPanel.Enabled = False

            _isEditing = False

            ' Both worksheet combos start at their first entry, which is saved as 1.
            WorksheetTypeComboBox.SelectedIndex = 0
            WorksheetModeComboBox.SelectedIndex = 0

            CodeTextBox.Focus()

        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub
    ''' <summary>
    ''' Records the current cell so the selection can be restored later, switches to edit mode and
    ''' copies the selected row into the entry controls.
    ''' </summary>
    Private Sub OnEditClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            EntryTitleLabel.Text = StringTable.CachedText1231

            Me.EntryPanel.BringToFront()
            Me.EntryPanel.Visible = True

            ' Without a current cell the previous _selectedRow and _pageIndex are kept.
            If Not IsNothing(Grid.CurrentCell) Then
                _selectedRow = Grid.CurrentCell.RowIndex
                _pageIndex = Grid.CurrentCell.ColumnIndex
            End If
            GridListPanel.Enabled = False

            _isEditing = True
            LoadSelectedRecord()

            'Tempat focus pertama kali
            CodeTextBox.Focus()

        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub
    ''' <summary>
    ''' Asks twice, each time with No as the default button, then deletes through
    ''' BalanceTools.ProcessYearDatabases; the grid row is removed locally only when that call
    ''' returns True, with no reload.
    ''' </summary>
    Private Sub OnDeleteClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            'Memberikan focus pada grid
            Grid.Focus()

            If MsgBox(StringTable.StringAt27909, MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255) = MsgBoxResult.Yes Then
                If MsgBox(StringTable.CachedText1256, MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255) = MsgBoxResult.Yes Then
                    _currentId = Grid.CurrentRow.Cells(GetColumn7.Name).Value

                    If BalanceTools.ProcessYearDatabases(_currentId, BalanceTools.Choice17) Then
                        _selectedRow = Grid.CurrentRow.Index

                        ' _selectedRow now points at the removed index, so UpdateButtonStates
                        ' selects the row that moved up into it, or nothing if the last row was
                        ' removed.
                        Grid.Rows.RemoveAt(_selectedRow)

                        UpdateButtonStates()
                    Else
                        ' The failure message starts with the row's code, followed by the four
                        ' StringTable message parts joined by the repeated separator fragment.
                        MsgBox(Grid.CurrentRow.Cells(GetColumn1.Name).Value & StringTable.CachedText1528 & StringTable.CachedText1528 & StringTable.DeleteFailedText1 & StringTable.CachedText1528 & StringTable.DeleteFailedText2 & StringTable.CachedText1528 & StringTable.CachedText1528 & StringTable.DeleteFailedText3 & StringTable.CachedText1528 & StringTable.DeleteFailedText4, MsgBoxStyle.Critical)
                        Grid.Focus()
                    End If
                End If
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try

        ' Focus returns to the grid whether the delete ran, was cancelled or failed.
        Grid.Focus()
    End Sub
    ''' <summary>
    ''' Fills the entry controls from the current grid row, then reads the worksheet settings and
    ''' the detail record by _currentId.
    ''' </summary>
    Private Sub LoadSelectedRecord()
        Try
            _currentId = Grid.CurrentRow.Cells(GetColumn7.Name).Value
            CodeTextBox.Text = Grid.CurrentRow.Cells(GetColumn1.Name).Value
            AliasTextBox.Text = Grid.CurrentRow.Cells(GetColumn6.Name).Value
            NoteTextBox.Text = Grid.CurrentRow.Cells(GetColumn3.Name).Value

            ' The numeric type code picks the option: 1, 2 and 4 map directly, and any other
            ' value, including an empty cell, selects TypeOption3.
            Select Case (Grid.CurrentRow.Cells(GetColumn9.Name).Value)
                Case 1
                    TypeOption1.Checked = True
                Case 2
                    TypeOption2.Checked = True
                Case 4
                    TypeOption4.Checked = True
                Case Else
                    TypeOption3.Checked = True
            End Select

            Select Case (Grid.CurrentRow.Cells(GetColumn8.Name).Value)
                Case 1
                    CategoryOption1.Checked = True
                Case 3
                    CategoryOption3.Checked = True
                Case 4
                    CategoryOption4.Checked = True
                Case Else
                    CategoryOption2.Checked = True
            End Select


            NameTextBox.Text = Grid.CurrentRow.Cells(GetColumn2.Name).Value

            NumberTextBox.Text = Grid.CurrentRow.Cells(GetColumn15.Name).Value

            ' The stored value minus 1 gives the index, so 3 selects index 2, and a result of 0
            ' gives -1, which clears the selection.
            WorksheetTypeComboBox.SelectedIndex = Val(DataHelpers.ExecuteScalar(DataHelpers.DataConnection.connectionString, StringTable.StringAt27910 & _currentId, True)) - 1
            WorksheetModeComboBox.SelectedIndex = Val(DataHelpers.ExecuteScalar(DataHelpers.DataConnection.connectionString, StringTable.StringAt27911 & _currentId, True)) - 1

            ' The command and reader are the shared fields of DataHelpers.DataConnection, which is
            ' why the Catch below checks and closes that same reader.
            DataHelpers.DataConnection.command = New OleDbCommand(StringTable.CachedString14902 & _currentId, DataHelpers.DataConnection.connectionString)
            DataHelpers.DataConnection.reader = DataHelpers.DataConnection.command.ExecuteReader
            DataHelpers.DataConnection.reader.Read()
            If DataHelpers.DataConnection.reader.HasRows Then
                ' Both radio buttons come from one field: 0 selects Default and any other value
                ' selects Custom.
                DefaultOption.Checked = IIf(DataHelpers.DataConnection.reader(StringTable.GetString9046) = 0, True, False)
                CustomOption.Checked = IIf(DataHelpers.DataConnection.reader(StringTable.GetString9046) <> 0, True, False)
                GetTextBox4.Text = DataHelpers.DataConnection.reader(StringTable.StringAt27912).ToString
                GetTextBox3.Text = DataHelpers.DataConnection.reader(StringTable.StringAt27913).ToString
                ExtraTextBox.Text = DataHelpers.DataConnection.reader(StringTable.StringAt27914).ToString
                GetCheckBox1.Checked = IIf(DataHelpers.DataConnection.reader(StringTable.StringAt27915).ToString = StringTable.GetString1018, True, False)

                GetTextBox5.Text = DataHelpers.DataConnection.reader(StringTable.StringAt27916).ToString

                ' Failures reading these four fields are discarded, so the fields that follow
                ' still load.
                Try
                    GetTextBox8.Text = DataHelpers.DataConnection.reader(StringTable.StringAt27917).ToString
                    GetTextBox9.Text = DataHelpers.DataConnection.reader(StringTable.StringAt27918).ToString
                    GetTextBox6.Text = DataHelpers.DataConnection.reader(StringTable.StringAt27919).ToString
                    GetTextBox7.Text = DataHelpers.DataConnection.reader(StringTable.StringAt27920).ToString
                Catch
                End Try

                'Lokasi terakhir
                Try
                    GetTextBox2.Text = DataHelpers.DataConnection.reader(StringTable.GetString9062).ToString
                    GetTextBox1.Text = DataHelpers.DataConnection.reader(StringTable.GetString9056).ToString
                Catch
                End Try

            End If
            DataHelpers.DataConnection.command.Dispose()
            DataHelpers.DataConnection.reader.Close()

        Catch
            ' AndAlso stops before IsClosed when the reader is Nothing.
            If Not IsNothing(DataHelpers.DataConnection.reader) AndAlso Not DataHelpers.DataConnection.reader.IsClosed Then
                DataHelpers.DataConnection.reader.Close()
            End If
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub
    Private Sub OnGridKeyShortcut(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Only the key code goes to the shared grid handler.
        DataHelpers.HandleGridKey(sender, e.KeyCode)
    End Sub
    ''' <summary>
    ''' Enter opens the editor only when rows exist and Edit is enabled, and the key is marked
    ''' handled first.
    ''' </summary>
    Private Sub OnReturnKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If Grid.Rows.Count > 0 Then
            If e.KeyCode = Keys.Enter Then
                If EditButton.Enabled = True Then
                    e.Handled = True
                    OnEditClick(sender, e)
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Default mode shows the four detail controls and sets one label text; custom mode hides them
    ''' and sets the other.
    ''' </summary>
    Private Sub OnFilterCheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        If DefaultOption.Checked = True Then
            GetLabel5.Text = StringTable.GetString4093
            DetailControl1.Visible = True
            DetailControl2.Visible = True
            DetailControl3.Visible = True
            DetailControl4.Visible = True
        Else
            GetLabel5.Text = StringTable.StringAt27921
            DetailControl1.Visible = False
            DetailControl2.Visible = False
            DetailControl3.Visible = False
            DetailControl4.Visible = False
        End If
    End Sub
    Private Sub OnTypeSelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Shows the panel for combo indices 1, 2, 5 and 6, which are saved as 2, 3, 6 and 7.
        GetPanel2.Visible = IIf(WorksheetTypeComboBox.SelectedIndex = 1 Or WorksheetTypeComboBox.SelectedIndex = 2 Or WorksheetTypeComboBox.SelectedIndex = 5 Or WorksheetTypeComboBox.SelectedIndex = 6, True, False)
    End Sub
End Class
End Namespace
