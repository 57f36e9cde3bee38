' Shows a grid of records loaded through GridPanel from a data file, filtered by option buttons,
' help-box ids and a combo, and lets the user open, save, cancel or delete a record using buttons
' or function keys. Editing runs from HandleEditRecord, which shows EntryPanel and disables
' GridPanel, to HandleSaveRecord, which writes the values with three non-query statements,
' recalculates, reloads the grid through RefreshTotals and hides the editor again. The handlers
' share _currentRecordId, the _currentIndex/_lastIndex cell position that UpdateButtonStates
' reselects, and _isAddingRecord, which decides whether LoadRow appends a new row or refreshes the
' current one. Closing the form hands control back to the main window's navigation panel and
' menus.
Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace DataEntry
    Partial Public Class ConfigurationForm
        Inherits Form

#Region "Windows Form Designer generated code"

        ''' <summary>
        ''' Grid text columns declared WithEvents so that Handles clauses can attach to their
        ''' events.
        ''' </summary>
        Friend WithEvents ItemCodeColumn As DataGridViewTextBoxColumn
        Friend WithEvents ItemNameColumn As DataGridViewTextBoxColumn
        Friend WithEvents QuantityColumn As DataGridViewTextBoxColumn
        Friend WithEvents UnitPriceColumn As DataGridViewTextBoxColumn
        Friend WithEvents AmountColumn As DataGridViewTextBoxColumn
        Friend WithEvents DiscountColumn As DataGridViewTextBoxColumn
        Friend WithEvents TaxColumn As DataGridViewTextBoxColumn
        Friend WithEvents TotalColumn As DataGridViewTextBoxColumn
        Friend WithEvents NoteColumn As DataGridViewTextBoxColumn
        Friend WithEvents CheckColumn As DataGridViewTextBoxColumn
        Friend WithEvents IdColumn As DataGridViewTextBoxColumn

#End Region
#Region "Definizioni"
#End Region
#Region "Carico MASK elenco e dettaglio"
        ''' <summary>
        ''' Runs only when the main window's detail form is hidden: the navigation panel is shown
        ''' again and, depending on IsLoaded, either the notes menu or the entry menu is opened and
        ''' its item selected.
        ''' </summary>
        Private Sub HandleFormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
            If Not App.Forms2.MainForm.DetailForm.Visible Then
                App.Forms2.MainForm.MainWindow.NavigationPanel.Visible = True
                If IsLoaded Then
                    App.Forms2.MainForm.MainWindow.NotesMenu.ShowDropDown()
                    App.Forms2.MainForm.MainWindow.NotesMenuItem.Select()
                Else
                    App.Forms2.MainForm.MainWindow.EntryMenu.ShowDropDown()
                    App.Forms2.MainForm.MainWindow.EntryMenuItem.Select()
                End If
            End If
        End Sub
#End Region
#Region "Apro Tabelle Varie"
        ''' <summary>
        ''' Function-key map, each key gated by the same control state as its button. F2 needs
        ''' SearchButton enabled, F3 and F4 need at least one row plus ResetButton or ApplyButton
        ''' enabled. F8 and F9 click Save and Cancel only while GridPanel is enabled, which is false
        ''' while the editor is open.
        ''' </summary>
        Private Sub HandleKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
            If e.KeyCode = Keys.F2 And Me.SearchButton.Enabled Then
                Me.HandleNewRecord(sender, e)
            Else
                If e.KeyCode = Keys.F3 Then
                    If Me.ResultsGrid.Rows.Count > 0 And Me.ResetButton.Enabled Then HandleEditRecord(sender, e)
                Else
                    ' Alt+F4 fails this test because of the Not e.Alt check and falls through to
                    ' the Escape branch below.
                    If e.KeyCode = Keys.F4 And Not e.Alt Then
                        If Me.ResultsGrid.Rows.Count > 0 And Me.ApplyButton.Enabled Then Me.HandleDeleteRecord(sender, e)
                    Else
                        ' F6 acts only when RefreshButton is visible, and calls CalculateAllRows
                        ' or ShowOverlay depending on whether ContentPanel is showing.
                        If e.KeyCode = Keys.F6 And Me.RefreshButton.Visible Then
                            If Me.ContentPanel.Visible Then
                                Me.CalculateAllRows(sender, e)
                            Else
                                Me.ShowOverlay(sender, e)
                            End If
                        ElseIf e.KeyCode = Keys.F8 Then
                            If Me.GridPanel.Enabled Then Me.SaveButton.PerformClick()
                        Else
                            If e.KeyCode = Keys.F9 Then
                                If Me.GridPanel.Enabled Then Me.CancelButton.PerformClick()
                            ElseIf e.KeyCode = Keys.F10 Then
                                ' F10 saves when the entry panel is open; otherwise it behaves
                                ' like cancel and closes the form.
                                If Me.EntryPanel.Visible Then
                                    Me.HandleSaveRecord(sender, e)
                                Else
                                    Me.HandleCancel(sender, e)
                                End If
                            Else
                                ' Marking the event handled stops Alt+F4 from also closing the
                                ' form the default way; HandleCancel then either hides the editor
                                ' or closes the form.
                                If (e.KeyCode = Keys.F4 And e.Alt) Or e.KeyCode = Keys.Escape Then
                                    e.Handled = True
                                    Me.HandleCancel(sender, e)
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End Sub
        ''' <summary>
        ''' The form is hidden while it is laid out and filled, then shown at the end. If any step
        ''' throws, the message is shown and Me.Show is skipped, so the form stays hidden.
        ''' </summary>
        Private Sub HandleLoad(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
            Try

                Me.Hide()
                Call DataHelpers.ArrangeChildForm(Me, -1, -1, -1, False)
                App.Forms2.MainForm.MainWindow.CaptionLabel.Text = Me.HeaderLabel.Text

                ' This value becomes the leading text of the query that LoadRow builds for a
                ' single row.
                _selectedGarmentCode = StringTable.StringAt23146
                ' DbSourceFile must be set before RefreshTotals, which passes it to SetDllGridFld
                ' to fill the grid.
                Me.GridPanel.DbSourceFile = DataHelpers.CurrentPath & StringTable.GetString1020
                '''''''''''''''''''''''''''''''''''''''''''''''''''
                'modifica x cambio font in grid
                '''''''''''''''''''''''''''''''''''''''''''''''''''
                Try
                    ' Font failures are swallowed so the grid just keeps its default fonts.
                    Me.ResultsGrid.ColumnHeadersDefaultCellStyle.Font = New Font(StringTable.FontFamilyName, 10, FontStyle.Bold)

                    Me.ResultsGrid.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
                    Me.ResultsGrid.DefaultCellStyle.Font = New Font(StringTable.FontFamilyName, 10, FontStyle.Regular)
                Catch ex As Exception
                End Try
                ' RowTemplate height applies only to rows added afterwards, which is why it is set
                ' before RefreshTotals fills the grid.
                Me.ResultsGrid.RowTemplate.Height = 25
                '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                Me.RefreshTotals()
                Me.FilterComboBox.SelectedIndex = 0

                Me.HelpBox.DbSourcePath = DataHelpers.BasePath

                ' The three HelpBox arrays are parallel, with five entries each, so names, widths
                ' and headers line up by position.
                Me.HelpBox.DbFieldNames = New String() {StringTable.LazyString2231, StringTable.CachedText6064, StringTable.SubgroupField, StringTable.GetStringSlot2502, StringTable.IdField}
                ' Widths scale with ScaleFactor, except the last, which is fixed at 1. With
                ' ScaleFactor 1.5 this gives 30, 375, 150, 120 and 1.
                Me.HelpBox.DbFieldWidth = New Integer() {CInt(20 * DataHelpers.ScaleFactor), CInt(250 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor), CInt(80 * DataHelpers.ScaleFactor), 1}

                Me.HelpBox.DbGridHeadText = New String() {StringTable.CachedText1416, StringTable.CachedText6224, StringTable.CachedText6225, StringTable.GetText3566, StringTable.LastHeaderText}
                ' The four extra options appear only when IsDirty is true.
                Me.ExtraOption1.Visible = IsDirty
                Me.ExtraOption2.Visible = IsDirty
                Me.ExtraOption3.Visible = IsDirty
                Me.ExtraOption4.Visible = IsDirty
                If IsDirty Then
                    ReportHelpers.FillArrayRange(Me._columnVisibilityFlags, False, 0)
                    Me.ExtraOption1.Checked = True
                    Try
                        ' Ten columns get display positions after the anchor column, using the
                        ' anchor's Index (not its DisplayIndex) plus 0 to 9. With anchor Index 4
                        ' they land at display positions 4 to 13. A missing column name throws,
                        ' and the remaining moves are skipped because all of them share one Try.
                        Me.ResultsGrid.Columns(StringTable.StringAt22943).DisplayIndex = Me.ResultsGrid.Columns(StringTable.LookupString15250).Index
                        Me.ResultsGrid.Columns(StringTable.StringAt22946).DisplayIndex = Me.ResultsGrid.Columns(StringTable.LookupString15250).Index + 1
                        Me.ResultsGrid.Columns(StringTable.StringAt22949).DisplayIndex = Me.ResultsGrid.Columns(StringTable.LookupString15250).Index + 2
                        Me.ResultsGrid.Columns(StringTable.StringAt22952).DisplayIndex = Me.ResultsGrid.Columns(StringTable.LookupString15250).Index + 3
                        Me.ResultsGrid.Columns(StringTable.StringAt22955).DisplayIndex = Me.ResultsGrid.Columns(StringTable.LookupString15250).Index + 4
                        Me.ResultsGrid.Columns(StringTable.StringAt22958).DisplayIndex = Me.ResultsGrid.Columns(StringTable.LookupString15250).Index + 5
                        Me.ResultsGrid.Columns(StringTable.StringAt22961).DisplayIndex = Me.ResultsGrid.Columns(StringTable.LookupString15250).Index + 6
                        Me.ResultsGrid.Columns(StringTable.StringAt22964).DisplayIndex = Me.ResultsGrid.Columns(StringTable.LookupString15250).Index + 7
                        Me.ResultsGrid.Columns(StringTable.StringAt22967).DisplayIndex = Me.ResultsGrid.Columns(StringTable.LookupString15250).Index + 8
                        Me.ResultsGrid.Columns(StringTable.StringAt22970).DisplayIndex = Me.ResultsGrid.Columns(StringTable.LookupString15250).Index + 9
                    Catch ex As Exception
                    End Try
                End If
                SeventhChoice.Checked = True
                Me.Show()
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
            End Try
        End Sub

        ''' <summary>
        ''' Two-level cancel: the open editor is hidden first, and only when no editor is showing
        ''' does cancel close the form.
        ''' </summary>
        Private Sub HandleCancel(ByVal sender As Object, ByVal e As EventArgs)
            If EntryPanel.Visible Then
                Me.HandleHideEditor(sender, e)
            Else
                Me.Close()
            End If
        End Sub
        ''' <summary>
        ''' An open PanelSection1 is closed on its own first. Only a second call clears the record
        ''' id, re-enables the grid, hides EntryPanel and resets _isAddingRecord.
        ''' </summary>
        Private Sub HandleHideEditor(ByVal sender As Object, ByVal e As EventArgs)
            If Me.PanelSection1.Visible Then
                Me.PanelSection1.Visible = False
            Else
                _currentRecordId = 0

                Me.GridPanel.Enabled = True
                Me.EntryPanel.Visible = False

                _isAddingRecord = False
                Me.ResultsGrid.Focus()
            End If
        End Sub
        ''' <summary>
        ''' With a reader supplied, fills row rowIndex from it, and the caller must already have
        ''' called Read. Without one, it looks up the row by the id in Column7. When _isAddingRecord
        ''' is False, a new row is appended and stamped with _currentRecordId. When it is True, the
        ''' row under the current cell is reused. Only the first record the query returns is used.
        ''' </summary>
        Private Sub LoadRow(Optional ByVal rowIndex As Integer = 0, Optional ByVal reader As OleDbDataReader = Nothing)
            Dim command As OleDbCommand = Nothing
            Dim recordId As Integer = _currentRecordId
            Try
                If IsNothing(reader) Then
                    If Not _isAddingRecord Then
                        Me.ResultsGrid.Rows.Add(1)
                        rowIndex = Me.ResultsGrid.RowCount - 1

                        Me.ResultsGrid(Me.Column7.Name, rowIndex).Value = recordId
                    Else
                        rowIndex = Me.ResultsGrid.CurrentCell.RowIndex
                    End If

                    ' The query text is _selectedGarmentCode, then a string-table fragment, then
                    ' the row's id taken from Column7.
                    command = New OleDbCommand(_selectedGarmentCode & StringTable.LazyString2126 & Me.ResultsGrid(Me.Column7.Name, rowIndex).Value, DataHelpers.ConnectionHolder2.connectionString)
                    reader = command.ExecuteReader
                    reader.Read()
                End If

                ' When nothing matches, an appended row keeps only the id it was stamped with.
                If reader.HasRows Then
                    ' Column7 is rewritten with the id read back, and FlagColumn is set True for
                    ' every row loaded this way.
                    Me.ResultsGrid.Rows(rowIndex).Cells(Me.Column7.Name).Value = reader(StringTable.IdField)
                    Me.ResultsGrid.Rows(rowIndex).Cells(Me.FlagColumn.Name).Value = True
                    Me.ResultsGrid.Rows(rowIndex).Cells(Me.DescriptionColumn.Name).Value = reader(StringTable.CachedText6064)
                    Me.ResultsGrid.Rows(rowIndex).Cells(Me.AltCodeColumn.Name).Value = reader(StringTable.AltCodeField)
                    Me.ResultsGrid.Rows(rowIndex).Cells(Me.Column6.Name).Value = reader(StringTable.SubgroupField)
                    Me.ResultsGrid.Rows(rowIndex).Cells(Me.SequenceColumn.Name).Value = reader(StringTable.GetStringSlot2502)

                    Me.ResultsGrid.Rows(rowIndex).Cells(Me.FirstQuantityColumn.Name).Value = reader(StringTable.CachedString14890)

                    Me.ResultsGrid.Rows(rowIndex).Cells(Me.UnitColumn.Name).Value = reader(StringTable.CachedString14895)

                    Me.ResultsGrid.Rows(rowIndex).Cells(Me.FactorColumn.Name).Value = reader(StringTable.CachedString14896)

                    Me.ResultsGrid.Rows(rowIndex).Cells(Me.Column5.Name).Value = reader(StringTable.CachedString767)

                    Me.ResultsGrid.Rows(rowIndex).Cells(Me.FirstDiscountColumn.Name).Value = reader(StringTable.LookupString15248)

                    Me.ResultsGrid.Rows(rowIndex).Cells(Me.SecondDiscountColumn.Name).Value = reader(StringTable.LookupString15264)

                    Me.ResultsGrid.Rows(rowIndex).Cells(Me.ThirdDiscountColumn.Name).Value = reader(StringTable.LookupString15253)

                    Me.ResultsGrid.Rows(rowIndex).Cells(Me.RateColumn.Name).Value = reader(StringTable.LookupString15258)

                    Me.ResultsGrid.Rows(rowIndex).Cells(Me.ShippedColumn.Name).Value = reader(StringTable.CachedString14889)

                    Me.ResultsGrid.Rows(rowIndex).Cells(Me.SoldColumn.Name).Value = reader(StringTable.GetString14551)

                    Me.ResultsGrid.Rows(rowIndex).Cells(Me.VolumeColumn.Name).Value = reader(StringTable.CachedText1276)

                    Me.ResultsGrid.Rows(rowIndex).Cells(Me.FirstMeasureColumn.Name).Value = reader(StringTable.ResourceString14251)

                    Me.ResultsGrid.Rows(rowIndex).Cells(Me.FirstValueColumn.Name).Value = reader(StringTable.ResourceString14252)

                    Me.ResultsGrid.Rows(rowIndex).Cells(Me.KilogramColumn.Name).Value = reader(StringTable.ResourceString14373)

                    Me.ResultsGrid.Rows(rowIndex).Cells(Me.KilogramQuantityColumn.Name).Value = reader(StringTable.ResourceString14375)

                    Me.ResultsGrid.Rows(rowIndex).Cells(Me.InputColumn.Name).Value = reader(StringTable.ResourceString14376)

                    Me.ResultsGrid.Rows(rowIndex).Cells(Me.ContainerColumn.Name).Value = reader(StringTable.ResourceString14377)

                    Me.ResultsGrid.Rows(rowIndex).Cells(Me.Column2.Name).Value = reader(StringTable.ResourceString14378)
                    Me.ResultsGrid.Rows(rowIndex).Cells(Me.Column1.Name).Value = reader(StringTable.ResourceString14281)
                    Me.ResultsGrid.Rows(rowIndex).Cells(Me.Column3.Name).Value = reader(StringTable.ResourceString14379)
                    Me.ResultsGrid.Rows(rowIndex).Cells(Me.Column4.Name).Value = reader(StringTable.ResourceString14380)
                End If
            Catch
            End Try
            ' Cleanup and button refresh happen only when this method created the command itself.
            ' A reader passed in by the caller is left for the caller to close. Any error during
            ' the fill is swallowed above, so a row can be left partly filled.
            If Not IsNothing(command) Then
                Dim connection As OleDbConnection = Nothing
                Call DataHelpers.CloseRecordset(command, reader, connection)
                UpdateButtonStates()
            End If
        End Sub
#End Region
        ''' <summary>
        ''' Builds a filter string, reloads the grid through SetDllGridFld, sums ThirdDiscountColumn
        ''' into TotalLabel, refreshes buttons, and sorts the grid by description.
        ''' </summary>
        Public Sub RefreshTotals()
            Dim filter As String
            Dim total As Double
            Dim i As Integer
            Dim row As Integer

            Try
                filter = StringTable.BlankText
                ' FifthChoice leaves the filter blank. Otherwise it starts with the GetString1053
                ' prefix followed by one of two clauses chosen by SixthChoice.
                filter = IIf(Me.FifthChoice.Checked, StringTable.BlankText, StringTable.GetString1053 & IIf(Me.SixthChoice.Checked, StringTable.FilterText, StringTable.LookupString17099))

                '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                'aggiungo gli eventuali ulteriori HelpColumnID's impostati dal CFG
                '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                If Me.HelpFilterCheckBox.Checked Then
                    Try
                        ' Element 0 of HelpIDArr is skipped, so ids are added only when the array
                        ' has at least two entries. For a length of 3, elements 1 and 2 are
                        ' appended, with the GetString1076 separator before the second only.
                        ' Errors such as a missing array are swallowed.
                        If Me.HelpBox.HelpIDArr.Length > 1 Then
                            ' The joiner is GetString1052 when the filter already has text and
                            ' GetString1053 when it is still blank; the combo clause below uses
                            ' the same rule.
                            filter += IIf(filter.Trim <> StringTable.BlankText, StringTable.GetString1052, StringTable.GetString1053)
                            filter += StringTable.LookupString18740
                            For i = 1 To Me.HelpBox.HelpIDArr.Length - 1
                                filter += IIf(i = 1, StringTable.BlankText, StringTable.GetString1076) + Me.HelpBox.HelpIDArr(i).ToString
                            Next
                            filter += StringTable.FilterSuffix
                        End If
                    Catch
                    End Try

                End If
                If FilterComboBox.SelectedIndex > 0 Then
                    ' Val reads only the leading number of the combo text, so "12 abc" gives 12.
                    filter += IIf(filter.Trim <> StringTable.BlankText, StringTable.GetString1052, StringTable.GetString1053) + StringTable.GetString3977 & Val(Me.FilterComboBox.Text)
                End If
                Call mySWTOOL.melraRel.ToolModule.SetDllGridFld(Me.GridPanel, Me.GridPanel.DbSourceFile, filter, StatusFiles.TitleText)
                total = 0
                ' Val turns each cell into a number before adding, so cells of 2.5 and 4 give a
                ' total of 6.5.
                For row = 0 To Me.ResultsGrid.RowCount - 1
                    total += Val(Me.ResultsGrid(Me.ThirdDiscountColumn.Name, row).Value)
                Next
                Me.TotalLabel.Text = total
                UpdateButtonStates()
                Try
                    ' The grid is sorted by description after each reload. A sort failure is
                    ' ignored and leaves the loaded order.
                    Me.ResultsGrid.Sort(Me.ResultsGrid.Columns(Me.DescriptionColumn.Name), System.ComponentModel.ListSortDirection.Ascending)
                Catch
                End Try
            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            End Try


        End Sub
        ''' <summary>
        ''' An empty grid disables Reset, Apply and Save, which also switches off the F3 and F4
        ''' shortcuts. Otherwise these, plus Search, are enabled, and the remembered cell is
        ''' reselected if its row still exists and its column is visible.
        ''' </summary>
        Private Sub UpdateButtonStates()
            If Me.ResultsGrid.Rows.Count <= 0 Then
                Me.ResetButton.Enabled = False
                Me.ApplyButton.Enabled = False
                Me.SaveButton.Enabled = False
            Else
                Me.SearchButton.Enabled = True
                Me.ResetButton.Enabled = True
                Me.ApplyButton.Enabled = True
                Me.SaveButton.Enabled = True
                If _currentIndex < Me.ResultsGrid.RowCount And Me.ResultsGrid.Columns(_lastIndex).Visible Then Me.ResultsGrid(_lastIndex, _currentIndex).Selected = True
            End If
        End Sub

#Region "Modi rec"
        ''' <summary>
        ''' Writes the editor's values for _currentRecordId in three statements. The first carries
        ''' the unit text, with single quotes doubled so they stay inside a SQL string literal, plus
        ''' the path, value and owner fields. Any exception stops the later statements, but the ones
        ''' already run stay applied.
        ''' </summary>
        Private Sub HandleSaveRecord(ByVal sender As Object, ByVal e As EventArgs)
            Try
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt23147 & Me.UnitTextBox.Text.Trim.Replace("'", "''") & StringTable.StringAt23148 & Me.PathTextBox.Value & StringTable.LookupString15349 & Me.ValueTextBox.Value & StringTable.LookupString15350 & Me.OwnerTextBox.Value & StringTable.GetString1121 & _currentRecordId, True, True, StringTable.BlankText)
                'Aggiorno pesi
                Dim total As Double = Me.TitleTextBox.Value + Me.SizeTextBox.Value + Me.NotesTextBox.Value + Me.Input1.Value + Me.Input5.Value + Me.Input4.Value - (Me.DateTextBox.Value + Me.TagTextBox.Value + Me.Input2.Value + Me.Input6.Value + Me.Input3.Value)
                ' Total is six inputs added, minus five subtracted, plus Input7 minus Input8.
                ' Example: Title 10 and Size 5 with Date 3 and the rest 0 gives 12.
                total += Me.Input7.Value - Me.Input8.Value
                ' Math.Round to 2 places uses banker's rounding by default. Title 10 times Path
                ' 1.234 gives cima 12.34, and a total of 12 with ValueTextBox 1.5 gives cspPex 18.
                Dim cima As Double = Math.Round(Me.TitleTextBox.Value * Me.PathTextBox.Value, 2)
                Dim cspPex As Double = Math.Round(total * Me.ValueTextBox.Value, 2)
                Dim cspWex As Double = Math.Round(total * Me.OwnerTextBox.Value, 2)
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt22907 & total & StringTable.CachedString14898 & cima & StringTable.CachedString14899 & cspPex & StringTable.CachedString14900 & cspWex & StringTable.GetString1121 & _currentRecordId, True, True, StringTable.BlankText)
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt23149 & Me.Input1.Value & StringTable.StringAt23150 & Me.Input2.Value & StringTable.GetString1121 & _currentRecordId, False, True, StringTable.BlankText)

                ' Statistics are recalculated for the saved record before the grid is reloaded, so
                ' the reloaded rows show the new values.
                ImportModule.RecalculateStatistics(_currentRecordId)
                RefreshTotals()
                UpdateButtonStates()
                Me.HandleHideEditor(sender, e)
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156)
            End Try
        End Sub

#Region "war aggiorno anche il record in tableinput"
        ''' <summary>
        ''' The whole form is disabled and the separate record editor is opened straight into add
        ''' mode by clicking its AddButton. Clearing _isAddingRecord means a later LoadRow appends a
        ''' new row.
        ''' </summary>
        Private Sub HandleNewRecord(ByVal sender As Object, ByVal e As EventArgs)
            _isAddingRecord = False
            Me.Enabled = False

            App.Forms2.MainForm.RecordEditorForm.Show()
            App.Forms2.MainForm.RecordEditorForm.AddButton.PerformClick()
        End Sub
#End Region
#Region "cao faccio apparire det x inserire nuovo articolo"
        ''' <summary>
        ''' Remembers the current cell so UpdateButtonStates can reselect it, then locks the grid
        ''' and sets _isAddingRecord so LoadRow refreshes the current row instead of appending one.
        ''' Focus goes to PathTextBox when it is enabled, otherwise to OwnerTextBox.
        ''' </summary>
        Private Sub HandleEditRecord(ByVal sender As Object, ByVal e As EventArgs)
            '''''''''''''''''''''''''
            'imposto manage del det
            '''''''''''''''''''''''''
            Try
                Me.EntryPanel.BringToFront()

                Me.EntryPanel.Visible = True
                If Not IsNothing(Me.ResultsGrid.CurrentCell) Then
                    _currentIndex = Me.ResultsGrid.CurrentCell.RowIndex
                    _lastIndex = Me.ResultsGrid.CurrentCell.ColumnIndex
                End If
                Me.GridPanel.Enabled = False
                _isAddingRecord = True
                LoadSelectedRow()
                If Me.PathTextBox.Enabled Then
                    Me.PathTextBox.Focus()
                Else
                    Me.OwnerTextBox.Focus()
                End If

            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            End Try
        End Sub
#End Region
#Region "Cancella x elimina un mov dell'articolo selezionato"
        ''' <summary>
        ''' Asks for confirmation twice, with No as the default button each time. A row is deleted
        ''' only when its Shipped, Sold and Volume cells are all 0; otherwise a message is shown and
        ''' nothing is removed.
        ''' </summary>
        Private Sub HandleDeleteRecord(ByVal sender As Object, ByVal e As EventArgs)
            Try
                Me.ResultsGrid.Focus()
                If MsgBox(StringTable.LookupString15351, MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255) = MsgBoxResult.Yes Then
                    If MsgBox(StringTable.CachedText1256, MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255) = MsgBoxResult.Yes Then
                        ' The id is stored in _currentRecordId before the zero check, so it stays
                        ' set even when the delete is refused.
                        _currentRecordId = Me.ResultsGrid.CurrentRow.Cells(Me.Column7.Name).Value
                        If Me.ResultsGrid.CurrentRow.Cells(Me.ShippedColumn.Name).Value = 0 And Me.ResultsGrid.CurrentRow.Cells(Me.SoldColumn.Name).Value = 0 And Me.ResultsGrid.CurrentRow.Cells(Me.VolumeColumn.Name).Value = 0 Then
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt23151 & _currentRecordId, True, True, StringTable.BlankText)
                            _currentIndex = Me.ResultsGrid.CurrentRow.Index

                            ' The row is removed from the grid directly rather than by reloading,
                            ' so the totals label is not recalculated here.
                            Me.ResultsGrid.Rows.RemoveAt(_currentIndex)
                            UpdateButtonStates()

                        Else
                            MsgBox(StringTable.StringAt23152, MsgBoxStyle.Critical)
                            Me.ResultsGrid.Focus()
                        End If
                    End If
                End If

            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            End Try
            ' Focus returns to the grid on every path, including after an error.
            Me.ResultsGrid.Focus()
        End Sub

#End Region
#End Region


    End Class
End Namespace
