' Handles the add, edit and delete commands of the data setup form by switching between the grid
' panel (ItemsPanel) and the entry panels. Add and edit share _currentRowIndex,
' _currentColumnIndex and _isEditMode, which record the grid position the entry panel works on and
' whether it is editing an existing row. Edit and delete first run a scalar query for the current
' row's id. When it returns a non-empty value, they store a mode letter in _pendingSeparator and
' open PasswordPanel instead of acting; otherwise they go straight to BeginEdit or ConfirmDelete.
' A confirmed delete runs database commands, removes an archive directory, then drops the grid row
' and refreshes.
Imports System.IO
Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class DataSetupForm
    Inherits Form

#Region "Value"
    ''' <summary>
    ''' Grid cell the entry panel relates to; for Add the row is RowCount, one past the last row, so
    ''' a grid of 5 rows gives index 5.
    ''' </summary>
    Dim _currentRowIndex%, _currentColumnIndex%
    ''' <summary>
    ''' False after Add and True after BeginEdit, so later code can tell a new record from an edited
    ''' one.
    ''' </summary>
    Dim _isEditMode As Boolean
    ''' <summary>
    ''' Trimmed result of the first scalar query for the current row's id; a non-empty value sends
    ''' edit and delete through the password panel.
    ''' </summary>
    Private _originalTitle$
    ''' <summary>
    ''' Trimmed result of the second scalar query for the same id, shown in HintBox while the
    ''' password panel is open.
    ''' </summary>
    Dim _displayTitle$
#End Region
#Region "Procedure"
    ''' <summary>
    ''' Checks the demo limit and then add permission before touching any panel, so a refused add
    ''' leaves the grid visible and focused.
    ''' </summary>
    Private Sub OnAddClick(ByVal co As Object, ByVal cp As System.EventArgs) 'Click
        'Read
        If DataHelpers.IsDemoMode Then
            ' In demo mode adding is refused once _bufferTail is 3 or more.
            If _bufferTail > 2 Then
                MsgBox(StringTable.StringAt24291(), MsgBoxStyle.Information)
                ItemsView.Focus()
                Exit Sub
            End If
        End If

        'Right
        Try
            If Not DataHelpers.CanAdd Then
                MsgBox(StringTable.CachedText24292(), MsgBoxStyle.Information, StringTable.CachedText1229())
                ItemsView.Focus()
                Exit Sub
            End If

            FormTitleLabel.Text = StringTable.CachedText1221()
            Me.MainPanel.Visible = True
            DataHelpers.CenterPanel(Me, Me.MainPanel)

            DataHelpers.CenterPanel(Me, Me.SidePanel)
            DataHelpers.CenterPanel(Me, Me.EntryPanel)

            ' The column is set to the code column so the new row is tracked by its code cell.
            _currentRowIndex = ItemsView.RowCount
            _currentColumnIndex = ItemsView.Columns(CodeColumn.Name).Index

            ' Each reset sits in its own empty Try so a failure on LookupBox or TotalBox does not
            ' stop the remaining fields from being cleared.
            Try
                LookupBox.Enabled = True
                LookupBox.SetHelpValue(0)
            Catch : End Try
            Try
                TotalBox.Text = StringTable.EmptyText()
            Catch : End Try
            RemarkBox.Text = StringTable.EmptyText()
            ' Both arrays, Counter and _bufferHead are reset so no values from a previously shown
            ' record carry over into the new one.
            ReportHelpers.FillArrayRange(_detailValues, StringTable.EmptyText(), 0)
            ReportHelpers.FillArrayRange(_buffer, StringTable.EmptyText(), 0)
            Counter = 0
            _bufferHead = 0
            ' When PageNumber is above zero, type and category are fixed: the third type entry is
            ' selected and the category picker is set to PageNumber, and both are then locked.
            If PageNumber > 0 Then

                TypeCombo.SelectedIndex = 2

                ' OnTypeSelected is called directly with the same sender and arguments, so its
                ' setup for the chosen type runs before CategoryPicker receives its value.
                Call Me.OnTypeSelected(co, cp)
                Call CategoryPicker.SetHelpValue(PageNumber)

                TypeCombo.Enabled = False
                CategoryPicker.Enabled = False

                ' The lookup and the remaining fields are prefilled from SettingsStore by their
                ' keys, and LookupBox is hidden because its value is already fixed.
                LookupBox.SetHelpValue(DataHelpers.SettingsStore(DataHelpers.LookupIdKey))
                LookupBox.Visible = False

                GrandTotalBox.Text = DataHelpers.SettingsStore(DataHelpers.GrandTotalKey)
                UnitPriceBox.Text = DataHelpers.SettingsStore(DataHelpers.UnitPriceKey)
                ProductCombo.Text = DataHelpers.SettingsStore(DataHelpers.ProductKey)
                QuantityCombo.Text = DataHelpers.SettingsStore(DataHelpers.QuantityKey)
                ExtraCombo.Text = DataHelpers.SettingsStore(DataHelpers.ExtraKey)
                DiscountBox.Text = DataHelpers.SettingsStore(DataHelpers.DiscountKey)
                TaxBox.Text = DataHelpers.SettingsStore(DataHelpers.TaxKey)

                InsuranceBox.Text = DataHelpers.SettingsStore(DataHelpers.InsuranceKey)
                ShippingBox.Text = DataHelpers.SettingsStore(DataHelpers.ShippingKey)
                ReferenceBox.Text = DataHelpers.SettingsStore(DataHelpers.ReferenceKey)
                SearchBox.Text = DataHelpers.SettingsStore(DataHelpers.SearchKey)

            Else

                ' With no page number the user chooses type, category and lookup freely.
                TypeCombo.Enabled = True
                CategoryPicker.Enabled = True

                LookupBox.Visible = True

            End If

            ' Hiding the grid and setting _isEditMode to False puts the entry panel in add mode.
            ItemsPanel.Visible = False
            _isEditMode = False
            CancelButton.Visible = True
            PrintButton.Visible = True
            BalanceBox.Focus()

        Catch : MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source) : End Try

    End Sub
    ''' <summary>
    ''' Requires edit permission; CurrentRow must not be Nothing, otherwise the failure is caught
    ''' and reported in a message box.
    ''' </summary>
    Private Sub OnEditClick(ByVal co As Object, ByVal cp As System.EventArgs) 'Click

        Try
            If Not DataHelpers.CanEdit Then
                MsgBox(StringTable.CachedText24293(), MsgBoxStyle.Information, StringTable.CachedText1229())
                ItemsView.Focus()
                Exit Sub
            End If

            _originalTitle = Trim(DataHelpers.GetScalar(DataHelpers.DbSession.Connection, StringTable.CachedText24294() & ItemsView.CurrentRow.Cells(IdColumn.Name).Value, True))
            If _originalTitle <> StringTable.EmptyText() Then

                ' "M" marks that the password panel was opened for an edit.
                _pendingSeparator = "M"c

                _displayTitle = Trim(DataHelpers.GetScalar(DataHelpers.DbSession.Connection, StringTable.CachedText24295() & ItemsView.CurrentRow.Cells(IdColumn.Name).Value, True))

                PasswordBox.Text = StringTable.EmptyText()
                HintBox.Text = _displayTitle

                ' The hint checkbox mirrors _isDirty each time the panel opens.
                ShowHintCheckBox.Checked = _isDirty

                ' The grid is disabled so the current row cannot change while the password panel
                ' is open.
                ItemsPanel.Enabled = False

                SetPasswordButton.Visible = False
                VerifyButton.Visible = True
                PasswordPanel.Visible = True
                PasswordPanel.BringToFront()

                PasswordBox.Focus()

            Else
                BeginEdit()
            End If
        Catch : MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source) : End Try

    End Sub
    ''' <summary>
    ''' Opens the entry panel in edit mode, reloads the current record into cleared buffers and
    ''' locks or unlocks type and category based on what was loaded.
    ''' </summary>
    Private Sub BeginEdit()
        FormTitleLabel.Text = StringTable.CachedText1231()
        Me.MainPanel.Visible = True
        ' With no current cell the previous row and column indices are kept.
        If Not IsNothing(ItemsView.CurrentCell) Then
            _currentRowIndex = ItemsView.CurrentCell.RowIndex
            _currentColumnIndex = ItemsView.CurrentCell.ColumnIndex
        End If
        ItemsPanel.Visible = False
        _isEditMode = True
        ReportHelpers.FillArrayRange(_detailValues, StringTable.EmptyText(), 0)
        ReportHelpers.FillArrayRange(_buffer, StringTable.EmptyText(), 0)
        ' LoadRecordDetails runs after both arrays are cleared, and _bufferHead is only tested
        ' after it has run.
        Call LoadRecordDetails()

        ' A _bufferHead of 0 or 1 locks type and category; 2 or more leaves them editable.
        If _bufferHead = 0 Or _bufferHead = 1 Then
            TypeCombo.Enabled = False
            CategoryPicker.Enabled = False
        Else
            TypeCombo.Enabled = True
            CategoryPicker.Enabled = True
        End If

        CancelButton.Visible = True
        PrintButton.Visible = True
        BalanceBox.Focus()
    End Sub
    ''' <summary>
    ''' Same gate as edit, but stores "D" and continues with ConfirmDelete when no password is
    ''' needed.
    ''' </summary>
    Private Sub OnDeleteClick(ByVal co As Object, ByVal cp As System.EventArgs) 'Click
        Try
            If Not DataHelpers.CanDelete Then
                MsgBox(StringTable.CachedText24296(), MsgBoxStyle.Information, StringTable.CachedText1229())
                ItemsView.Focus()
                Exit Sub
            End If

            Call ItemsView.Focus()

            _originalTitle = Trim(DataHelpers.GetScalar(DataHelpers.DbSession.Connection, StringTable.CachedText24294() & ItemsView.CurrentRow.Cells(IdColumn.Name).Value, True))
            If _originalTitle <> StringTable.EmptyText() Then

                _pendingSeparator = "D"c

                _displayTitle = Trim(DataHelpers.GetScalar(DataHelpers.DbSession.Connection, StringTable.CachedText24295() & ItemsView.CurrentRow.Cells(IdColumn.Name).Value, True))

                PasswordBox.Text = StringTable.EmptyText()
                HintBox.Text = _displayTitle

                ShowHintCheckBox.Checked = _isDirty

                ItemsPanel.Enabled = False

                SetPasswordButton.Visible = False
                VerifyButton.Visible = True
                PasswordPanel.Visible = True
                PasswordPanel.BringToFront()

                PasswordBox.Focus()

            Else
                ConfirmDelete(co, cp)
            End If
        Catch : MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source) : End Try

        ' Runs after the password panel is shown, after ConfirmDelete returns and after a caught
        ' error; only the permission refusal exits before it.
        ItemsView.Focus()

    End Sub
    ''' <summary>
    ''' Both Yes/No prompts must be answered Yes, and each defaults to No, before anything is
    ''' deleted.
    ''' </summary>
    Private Sub ConfirmDelete(ByVal co As Object, ByVal cp As System.EventArgs) 'Click

        If MsgBox(StringTable.CachedText24297() & ItemsView.CurrentRow.Cells(CodeColumn.Name).Value & StringTable.CachedText24298(), MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) _
        = MsgBoxResult.Yes Then
            If MsgBox(StringTable.CachedText24299() & ItemsView.CurrentRow.Cells(CodeColumn.Name).Value & StringTable.LazyString1938(), MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) _
            = MsgBoxResult.Yes Then

                ' SelectedId is set from the row before any branch so every command below uses the
                ' same id.
                DataHelpers.SelectedId = ItemsView.CurrentRow.Cells(IdColumn.Name).Value
                Try
                    ' The value in this cell chooses the delete path: 1, 2, or any other value.
                    If ItemsView.CurrentRow.Cells(StringTable.StringAt24117()).Value = 1 Then
                        ' For 1, a count query on the id runs first; any count above 0 is reported
                        ' and the method exits with nothing deleted.
                        Dim RWG As Integer = DataHelpers.GetScalar(DataHelpers.DbSession.Connection, StringTable.CachedText24300() & DataHelpers.SelectedId, False)
                        If RWG > 0 Then
                            MsgBox(StringTable.CachedText24301() & ItemsView.CurrentRow.Cells(StringTable.NameColumnText()).Value & StringTable.CachedText24302() & RWG & StringTable.CachedText24303(), MsgBoxStyle.Information)
                            Exit Sub
                        End If

                        ' After the database command, the archive directory for the id is sent to
                        ' the recycle bin; directory errors are swallowed so the row is still
                        ' removed.
                        DataHelpers.RunCommand(DataHelpers.DbSession.Connection, StringTable.CachedText24304() & DataHelpers.SelectedId, True, True, StringTable.EmptyText())
                        Try
                            If My.Computer.FileSystem.DirectoryExists(DataHelpers.ArchiveRoot & StringTable.PathText() & DataHelpers.SelectedId) Then
                                ' Delete a directory 
                                My.Computer.FileSystem.DeleteDirectory(DataHelpers.ArchiveRoot & StringTable.PathText() & DataHelpers.SelectedId, _
                                    Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, _
                                    Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, _
                                    Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
                            End If
                        Catch
                        End Try

                    ElseIf ItemsView.CurrentRow.Cells(StringTable.StringAt24117()).Value = 2 Then
                        Try
                            ' For 2, a command runs first against a separate OLE DB database whose
                            ' path is built from ArchiveRoot and the row's folder value; Using
                            ' closes the connection even when the command fails.
                            Using CBL As New OleDbConnection(StringTable.GetString1037() & DataHelpers.ArchiveRoot & StringTable.PathText() _
                                                       & ItemsView.CurrentRow.Cells(FolderColumn.Name).Value & StringTable.StringAt24287() & StatusFiles.TitleText)
                                CBL.Open()
                                DataHelpers.RunCommand(CBL, StringTable.StringAt24290() & DataHelpers.SelectedId, False, True, StringTable.EmptyText())
                                CBL.Close()
                            End Using

                            ' The main database command runs only after the folder database
                            ' command succeeded.
                            DataHelpers.RunCommand(DataHelpers.DbSession.Connection, StringTable.CachedText24304() & DataHelpers.SelectedId, True, True, StringTable.EmptyText())
                            Try
                                If My.Computer.FileSystem.DirectoryExists(DataHelpers.ArchiveRoot & StringTable.PathText() _
                                                  & ItemsView.CurrentRow.Cells(FolderColumn.Name).Value & StringTable.GetString1043() & DataHelpers.SelectedId) Then
                                    ' Delete a directory 
                                    My.Computer.FileSystem.DeleteDirectory(DataHelpers.ArchiveRoot & StringTable.PathText() _
                                                          & ItemsView.CurrentRow.Cells(FolderColumn.Name).Value _
                                                              & StringTable.GetString1043() & DataHelpers.SelectedId, _
                                        Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, _
                                        Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, _
                                        Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
                                End If
                            Catch
                            End Try

                        Catch
                            ' Rethrows to the outer Catch, which shows the error and exits, so the
                            ' grid row is kept.
                            Throw
                        End Try

                    Else
                        ' For other values, the directory path leaves out the PathText part and
                        ' the folder.
                        DataHelpers.RunCommand(DataHelpers.DbSession.Connection, StringTable.CachedText24304() & DataHelpers.SelectedId, True, True, StringTable.EmptyText())
                        Try
                            If My.Computer.FileSystem.DirectoryExists(DataHelpers.ArchiveRoot & StringTable.GetString1043() & DataHelpers.SelectedId) Then
                                ' Delete a directory 
                                My.Computer.FileSystem.DeleteDirectory(DataHelpers.ArchiveRoot & StringTable.GetString1043() _
                                                      & DataHelpers.SelectedId, _
                                    Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, _
                                    Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, _
                                    Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
                            End If
                        Catch
                        End Try
                    End If

                Catch : MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source) : Exit Sub : End Try

                ' The row is removed whenever both prompts were confirmed and the count check did
                ' not exit, and no delete step above failed.
                _currentRowIndex = ItemsView.CurrentRow.Index
                ' Removal uses the current row's index at this moment, not the index stored by an
                ' earlier add or edit.
                ItemsView.Rows.RemoveAt(_currentRowIndex)

                Try
                    ' Re-runs the cell-enter handler for the row that now holds focus; its errors
                    ' are ignored so RefreshGridState still runs.
                    Call Me.OnItemsCellEnter(co, cp)
                Catch : End Try

                Call RefreshGridState()

            End If
        End If

    End Sub

#End Region
End Class
End Namespace
