' Runs a data-entry form with a list view (ItemsPanel holding ItemsGrid) and a detail view
' (MainPanel holding the record fields). On load it sets up the lookup boxes' data sources, field
' lists and scaled column widths, then fills the grid and shows the form. Function keys act on the
' list or the detail view depending on which panel is visible. LoadRecord takes the selected row's
' key, queries through the shared DataHelpers.Db command and reader, and copies the columns into
' the detail controls. ResetDisplayState zeroes the record keys and returns to the list.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel.MyHelpTextBox
Imports mySWTOOL.melraRel.myTextbox1
Imports App.Forms
Imports Localization

Namespace DataEntry
    Partial Public Class DataEntryForm4
        Inherits Form

        ''' <summary>
        ''' Makes the main window's navigation panel visible again, then opens and selects the
        ''' detail menu entry when HasDetailEntries is set, or the list menu entry otherwise.
        ''' </summary>
        Private Sub HandleFormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
            App.Forms2.MainForm.Instance.NavigationPanel.Visible = True
            If HasDetailEntries Then
                Call App.Forms2.MainForm.Instance.DetailMenuItem.ShowDropDown()
                Call App.Forms2.MainForm.Instance.DetailEntryItem.Select()
            Else
                Call App.Forms2.MainForm.Instance.ListMenuItem.ShowDropDown()
                Call App.Forms2.MainForm.Instance.ListEntryItem.Select()
            End If
        End Sub

        ''' <summary>
        ''' A shortcut acts only when its panel is visible and its gating button is enabled. F2 is
        ''' gated by SearchButton, F3 by ClearButton, F4 by PrintButton and F5 by CancelButton, so
        ''' the keys follow the buttons' enabled state.
        ''' </summary>
        Private Sub HandleFunctionKeys(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

            If e.KeyCode = Keys.F2 Then
                If ItemsPanel.Visible = True Then
                    If SearchButton.Enabled = True Then Call ShowNewEntryPanel(sender, e)
                End If
            ElseIf e.KeyCode = Keys.F3 Then
                If ItemsPanel.Visible = True Then
                    ' A non-empty grid is also required, so BeginEdit always has a row to work on.
                    If ItemsGrid.Rows.Count > 0 And ClearButton.Enabled = True Then Call BeginEdit(sender, e)
                End If
            ElseIf e.KeyCode = Keys.F4 And e.Alt = False Then
                If ItemsPanel.Visible = True Then
                    If ItemsGrid.Rows.Count > 0 And PrintButton.Enabled = True Then Call DeleteSelected(sender, e)
                End If
            ElseIf e.KeyCode = Keys.F5 Then
                If ItemsPanel.Visible = True And CancelButton.Enabled = True Then Call SaveClick(sender, e)
            ElseIf e.KeyCode = Keys.F10 Then
                ' F10 and F5 both call SaveClick. F10 applies in the detail view, while F5 applies
                ' in the list view only when CancelButton is enabled.
                If MainPanel.Visible = True Then Call SaveClick(sender, e)
            ElseIf e.KeyCode = Keys.Escape Or (e.Alt = True And e.KeyCode = Keys.F4) Then
                ' Marks the key as consumed before handing it to HandleBackClick.
                e.Handled = True
                Call HandleBackClick(sender, e)
            ElseIf e.Control = True And e.KeyCode = Keys.R Then
                If MainPanel.Visible = True And NoteTextBox.Enabled = True Then NoteTextBox.Focus()
            End If
        End Sub

        ''' <summary>
        ''' The first Try applies a display format to one grid column when a record setting matches.
        ''' Any failure there is ignored so that loading continues.
        ''' </summary>
        Private Sub ShowEntryForm(sender As Object, e As EventArgs) Handles MyBase.Load
            Try
                If ImportModule.RecordValues(CInt(ImportModule.FormatKeyIndex)) = StringTable.GetString1018() Then
                    ItemsGrid.Columns(StringTable.StringAt20197()).DefaultCellStyle.Format = StringTable.GetString1019()
                End If
            Catch

            End Try
            Try
                ' Keeps the form hidden while it is positioned and filled. If anything below
                ' throws, MyBase.Show is skipped and the form stays hidden behind the message box.
                Call Me.Hide()
                Call DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
                ' The same caption value is used for both the label and the column header.
                AddressLabel.Text = ImportModule.RecordValues(CInt(ImportModule.CaptionKeyIndex))
                DiscountColumn.HeaderText = ImportModule.RecordValues(CInt(ImportModule.CaptionKeyIndex))
                App.Forms2.MainForm.Instance.CaptionLabel.Text = TitleLabel.Text
                _baseQuery = StringTable.GetStringSlot2438()
                ' The list panel reads a file under CurrentPath, while ExampleHelpBox and txtGroup
                ' below read from BasePath.
                ItemsPanel.DbSourceFile = DataHelpers.CurrentPath & StringTable.GetString1020()
                HelpBox.DbSourcePath = DataHelpers.CurrentPath
                HelpBox.DbFieldNames = {StringTable.ListField1(), StringTable.ListField2(), StringTable.GetString972(), StringTable.ListField3(), StringTable.ListField4(), StringTable.ListField5(), StringTable.ListField6()}
                ' The name, width and header arrays line up by position, with seven entries each
                ' here and nine for ExampleHelpBox. Widths are scaled, so 150 becomes 225 at a
                ' ScaleFactor of 1.5. Width-1 entries keep a field in the lookup while giving it
                ' almost no room.
                HelpBox.DbFieldWidth = {150 * DataHelpers.ScaleFactor, 80 * DataHelpers.ScaleFactor, 60 * DataHelpers.ScaleFactor, 80 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 1, 1}
                HelpBox.DbGridHeadText = {StringTable.StringAt7197(), StringTable.CachedString528(), StringTable.StringAt7198(), StringTable.ListHeader1(), StringTable.ListHeader2(), StringTable.GetString1035(), StringTable.ListField6()}

                ExampleHelpBox.DbSourcePath = DataHelpers.BasePath
                ExampleHelpBox.DbFieldNames = {StringTable.DetailField1(), StringTable.DetailField2(), StringTable.GetString4094(), StringTable.GetStringSlot2474(), StringTable.DetailField3(), StringTable.DetailField4(), StringTable.ListField5(), StringTable.DetailField5(), StringTable.ListField6()}
                ExampleHelpBox.DbFieldWidth = {200 * DataHelpers.ScaleFactor, 60 * DataHelpers.ScaleFactor, 50 * DataHelpers.ScaleFactor, 50 * DataHelpers.ScaleFactor, 50 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 1, 1, 15 * DataHelpers.ScaleFactor}
                ExampleHelpBox.DbGridHeadText = {StringTable.DetailHeader1(), StringTable.DetailHeader2(), StringTable.StringAt7214(), StringTable.LookupString17162(), StringTable.ListField5(), StringTable.DetailField4(), StringTable.ListField5(), StringTable.DetailField5(), StringTable.ListField6()}

                txtGroup.DbSourcePath = DataHelpers.BasePath
                ' The group lookup is shown only for detail entries. LoadRecord fills txtGroup and
                ' the txtQ fields only in that same case.
                If HasDetailEntries Then
                    lblGroup.Visible = True
                    txtGroup.Visible = True
                Else
                    lblGroup.Visible = False
                    txtGroup.Visible = False
                End If
                ' Column widths are scaled before LoadGrid fills the rows.
                Call ScreenScaler.ScaleGridColumns(ItemsGrid, -1)
                Call LoadGrid()

                Call MyBase.Show()
                Call ItemsGrid.Focus()
                MainPanel.Enabled = True

            Catch
                MsgBox(Err.Description, MsgBoxStyle.Information)
            End Try
        End Sub

        ''' <summary>
        ''' Zeroes the batch key, the record index and the lookup id, and clears the add flag so no
        ''' half-finished entry state remains when the list comes back.
        ''' </summary>
        Private Sub ResetDisplayState()

            _gridIndex = 0
            _entryMode = 0
            _secondaryHelpId = 0
            MainPanel.Visible = False
            ItemsPanel.Visible = True
            ItemsPanel.BringToFront()
            _isAdding = False
            Call ItemsGrid.Focus()
        End Sub

        Private Sub LoadRecord()
            ' Set only while the reader is open, so that Finally disposes the reader after an
            ' exception but not a second time after a normal close.
            Dim readerOpened As Boolean = False
            Try
                ' Reads the key from the current row's BatchColumn. With no current row this
                ' throws, and the outer Catch reports it.
                _entryMode = ItemsGrid.CurrentRow.Cells(BatchColumn.Name).Value
                ' The key value is appended directly to the base query text.
                DataHelpers.Db.Command = New OleDbCommand(_baseQuery & StringTable.GetString1046() & _entryMode, DataHelpers.Db.connectionString)
                DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader()
                readerOpened = True
                ' Only the first returned row is used. HasRows guards the field reads when the
                ' query matched nothing.
                DataHelpers.Db.Reader.Read()
                If (DataHelpers.Db.Reader.HasRows) Then
                    _secondaryHelpId = DataHelpers.Db.Reader(StringTable.CachedString784())
                    _gridIndex = DataHelpers.Db.Reader(StringTable.DetailHeader1())
                    CategoryComboBox.Text = DataHelpers.Db.Reader(StringTable.GetString8590())
                    ' A bad or missing date is ignored, leaving StartDate as it was.
                    Try
                        StartDate.SetDateInShowFormat(DataHelpers.Db.Reader(StringTable.CachedString723()), False)
                    Catch

                    End Try
                    ' HelpBox is blanked first, so when the stored id is 0 the check below also
                    ' blanks DateLabel instead of keeping the previous record's value.
                    HelpBox.Text = StringTable.BlankText()
                    If _secondaryHelpId > 0 Then HelpBox.SetHelpValue(_secondaryHelpId)

                    If HelpBox.Text.Trim <> StringTable.BlankText() Then
                        DateLabel.Text = HelpBox.HelpValues(2)
                    Else
                        DateLabel.Text = StringTable.BlankText()
                    End If

                    ExampleHelpBox.SetHelpValue(_gridIndex)
                    ' A stored value of 1 checks FemaleRadio and any other value checks MaleRadio.
                    ' Both are assigned, so exactly one is checked.
                    FemaleRadio.Checked = IIf(DataHelpers.Db.Reader(StringTable.GetStringSlot2456()) = 1, True, False)
                    MaleRadio.Checked = IIf(DataHelpers.Db.Reader(StringTable.GetStringSlot2456()) <> 1, True, False)

                    QuantityTextBox.Text = DataHelpers.Db.Reader(StringTable.GetString3955())
                    CodeTextBox.Text = DataHelpers.Db.Reader(StringTable.GetStringSlot2462())
                    PriceTextBox.Text = DataHelpers.Db.Reader(StringTable.GetStringSlot2463())
                    ' Filled by a separate scalar query on the DataConnection, keyed by the record
                    ' index rather than the batch key.
                    TimeLabel.Text = DataHelpers.ReadScalar(DataHelpers.DataConnection.connectionString, StringTable.LocalizedText7718() & _gridIndex, True)
                    NoteTextBox.Text = DataHelpers.Db.Reader(StringTable.CachedString767())
                    ' The inner Try isolates the group lookup, so a bad group value still lets the
                    ' txtQ fields fill. An error in the txtQ reads is swallowed and can leave them
                    ' partly filled.
                    Try
                        If HasDetailEntries Then
                            Try
                                ' Val returns 0 for non-numeric text, so an empty group column
                                ' blanks txtGroup.
                                _currentPageIndex = Val(DataHelpers.Db.Reader(StringTable.CachedText6226()).ToString)
                                If _currentPageIndex > 0 Then
                                    txtGroup.SetHelpValue(_currentPageIndex)
                                Else
                                    txtGroup.Text = StringTable.BlankText()
                                End If
                            Catch
                            End Try

                            txtQ1.Text = DataHelpers.Db.Reader(StringTable.StringAt7291()).ToString.Trim
                            txtQ2.Text = DataHelpers.Db.Reader(StringTable.StringAt7292()).ToString.Trim
                            txtQ3.Text = DataHelpers.Db.Reader(StringTable.StringAt7293()).ToString.Trim
                            txtQ4.Text = DataHelpers.Db.Reader(StringTable.StringAt7294()).ToString.Trim
                            txtQ5.Text = DataHelpers.Db.Reader(StringTable.StringAt7295()).ToString.Trim
                            txtQ6.Text = DataHelpers.Db.Reader(StringTable.StringAt7296()).ToString.Trim
                            txtQ7.Text = DataHelpers.Db.Reader(StringTable.StringAt7297()).ToString.Trim
                            txtQ8.Text = DataHelpers.Db.Reader(StringTable.StringAt7298()).ToString.Trim
                            txtQ9.Text = DataHelpers.Db.Reader(StringTable.StringAt7299()).ToString.Trim
                            txtQ10.Text = DataHelpers.Db.Reader(StringTable.StringAt7300()).ToString.Trim
                        End If
                    Catch

                    End Try

                    ' Runs only after every detail control has been filled from the reader.
                    LoadDetailValues()

                End If
                ' Normal close of the command and reader. The flag is cleared next so that Finally
                ' skips a second dispose.
                Call DataHelpers.OleDbDisposeByParam(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
                readerOpened = False
                ' Button states are refreshed only when the load succeeds. After an error they
                ' keep their previous state.
                Call UpdateButtonStates()

            Catch
                MsgBox(Err.Description, MsgBoxStyle.Information)
            Finally
                If readerOpened Then Call DataHelpers.OleDbDisposeByParam(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
            End Try
        End Sub
    End Class
End Namespace
