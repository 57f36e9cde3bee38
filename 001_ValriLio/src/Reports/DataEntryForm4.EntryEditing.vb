' Runs the lookup panel and entry editing for this form. Three text fields can each open a shared
' grid panel in one mode (Choice29, Choice38 or Choice50) by click, space key or leaving the field
' empty, all through LoadEntries. LoadEntries stores the mode in _currentMode, refills the grid,
' preselects a row, colors the panel and disables the main panel. Pressing Enter in the grid
' copies the chosen row back into that mode's field, and HideEditPanel restores the main panel and
' focus. Other handlers open the detail or item forms and reload the grid with a category filter.
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class DataEntryForm4
    Inherits Form

#Region "Deklarasi"

#End Region

#Region "SortirDataGrid"
    Private Sub OnGridMouseUp(sender As Object, e As MouseEventArgs)
        ' Any mouse release on the grid turns auto-advance off; nothing in this handler turns it
        ' back on.
        _autoAdvanceEnabled = False
    End Sub
#End Region

#Region "Proses Transaksi"
    Private Sub RecalculateDateDifference(sender As System.Object, e As System.EventArgs)
        ' The owner box gets the value GetDateDifference returns for the start date and the date
        ' field, both passed in save format. The next line then rebuilds the date field as the
        ' start date plus that value, so the date field ends up derived from the start date.
        GetOwnerTextBox().Text = mySWTOOL.melraRel.ToolModule.GetDateDifference(GetStartDate().SetDateInSaveFormat(), GetDateField().SetDateInSaveFormat(), True)
        GetDateField().Text = GetStartDate().AddDaysInDate(GetOwnerTextBox().Value(), GetStartDate().Text)
    End Sub
#End Region

#Region "DaftarFakturTitip"
    Private Sub OnAddClicked(sender As System.Object, e As System.EventArgs)
        ' RecordId is cleared and EntryType takes _currentMode, which is the mode of whichever
        ' lookup ran most recently.
        My.Forms.EntryDetailForm.IsViewOnly = Nothing
        My.Forms.EntryDetailForm.IsFromList = True
        My.Forms.EntryDetailForm.RecordId = Nothing
        My.Forms.EntryDetailForm.EntryType = _currentMode
        My.Forms.EntryDetailForm.Show()
    End Sub
#End Region

#Region "Lama"
    Private Sub OnEditClicked(sender As System.Object, e As System.EventArgs)
        ' Does nothing without a current row. Otherwise RecordId comes from the row's Note column
        ' and EntryType from its Name column, unlike OnAddClicked, which uses _currentMode.
        If IsNothing(GetGridView().CurrentRow) = False Then
            My.Forms.EntryDetailForm.IsViewOnly = Nothing
            My.Forms.EntryDetailForm.IsFromList = True
            My.Forms.EntryDetailForm.RecordId = GetGridView().CurrentRow.Cells(GetNoteColumn().Name).Value
            My.Forms.EntryDetailForm.EntryType = GetGridView().CurrentRow.Cells(GetNameColumn().Name).Value
            My.Forms.EntryDetailForm.Show()
        End If
    End Sub
#End Region

#Region "SupplierErmPemWrn"
    Private Sub OnGridKeyDown2(sender As Object, e As KeyEventArgs)
        ' With no current row the cell access throws and the empty Catch absorbs it, so
        ' HideEditPanel is never reached and the panel stays open.
        Try
            If e.KeyCode = Keys.Enter Then
                ' The mode set by LoadEntries picks the target. The Note column goes into the
                ' stored value (OwnerId, LinkedRecordId or SortOrder) and the Id column into the
                ' visible text box.
                If _currentMode = BalanceTools.Choice29 Then
                    OwnerId = GetGridView().CurrentRow.Cells(GetNoteColumn().Name).Value
                    GetSecondTextBox().Text = GetGridView().CurrentRow.Cells(GetIdColumn().Name).Value
                    ' Details are reloaded only while _isDirty is False.
                    If _isDirty = False Then
                        RefreshDetails()
                    End If
                ElseIf _currentMode = BalanceTools.Choice38 Then
                    LinkedRecordId = GetGridView().CurrentRow.Cells(GetNoteColumn().Name).Value
                    GetFirstTextBox().Text = GetGridView().CurrentRow.Cells(GetIdColumn().Name).Value
                    If _isDirty = False Then
                        LoadLinkedDetails()
                    End If
                ElseIf _currentMode = BalanceTools.Choice50 Then
                    SortOrder = GetGridView().CurrentRow.Cells(GetNoteColumn().Name).Value
                    GetNameTextBox2().Text = GetGridView().CurrentRow.Cells(GetIdColumn().Name).Value
                End If
                ' Reached for every mode, including unmatched ones, so Enter always closes the
                ' panel.
                HideEditPanel(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                ' Escape is marked handled and closes the panel without copying anything.
                e.Handled = True
                HideEditPanel(sender, e)
            End If
        Catch
        End Try
    End Sub
#End Region

#Region "Lihat"
    Private Sub HideEditPanel(sender As Object, e As EventArgs)
        ' Clearing _isEditing lets the next Leave of an empty field open the lookup again.
        _isEditing = False
        GetItemsPanel().Visible = False
        Me.GetMainPanel().Enabled = True

        ' Focus returns to a fixed box per mode; any other mode falls back to the name box.
        If _currentMode = BalanceTools.Choice38 Then
            GetTextbox54().Focus()
        ElseIf _currentMode = BalanceTools.Choice29 Then
            GetCustGroupTextBox().Focus()
        ElseIf _currentMode = BalanceTools.Choice50 Then
            GetMyTextBox1().Focus()
        Else
            GetNameTextBox2().Focus()
        End If

    End Sub

#End Region

#Region "SiapkanDaftarTransaksi"
    Private Sub ReloadGridData(sender As System.Object, e As System.EventArgs)
        Dim filterText As String = StringTable.DefaultText()
        ' Index 0 means no category filter. A higher index appends its value minus one after the
        ' filter prefix, e.g. SelectedIndex 3 appends 2.
        filterText = IIf(GetCategoryComboBox2().SelectedIndex > 0, StringTable.GetString8649() & CStr(GetCategoryComboBox2().SelectedIndex - 1), StringTable.DefaultText())
        Dim grid As DataGridView = GetGridView()
        ' The query joins a prefix, the mode number, an extra part only for Choice29 or Choice38,
        ' the clause, the filter and a tail. The filled grid is then stored back.
        DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString17224() & CStr(_currentMode) & IIf(_currentMode = BalanceTools.Choice29 Or _currentMode = BalanceTools.Choice38, StringTable.StringAt7196(), StringTable.DefaultText()) & StringTable.ClauseText() & filterText & StringTable.LazyString1934(), grid)
        SetGridView(grid)
    End Sub
#End Region

#Region "LihatToko"
    Private Sub OnPrimaryTextLeave(sender As Object, e As EventArgs)
        ' Only an empty field opens the lookup. _isEditing alternates: a Leave with the flag clear
        ' sets it and opens the panel, while a Leave with it still set only clears it.
        If GetSecondTextBox().Text.Trim = StringTable.DefaultText() Then
            Try
                If _isEditing = False Then
                    _isEditing = True
                    LoadEntries(BalanceTools.Choice29, OwnerId)
                Else
                    _isEditing = False
                End If

            Catch ex As Exception
                ' A failed load resets the flag so the next Leave can retry, then shows the error
                ' text.
                _isEditing = False
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub
    Private Sub OnSecondaryTextLeave(sender As Object, e As EventArgs)
        If GetFirstTextBox().Text.Trim = StringTable.DefaultText() Then
            Try
                If _isEditing = False Then
                    _isEditing = True
                    LoadEntries(BalanceTools.Choice38, LinkedRecordId)
                Else
                    _isEditing = False
                End If

            Catch ex As Exception
                _isEditing = False
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Same pattern for Choice50, except that a failure shows no message and leaves _isEditing as
    ''' set.
    ''' </summary>
    Private Sub OnTertiaryTextLeave(sender As Object, e As EventArgs)
        If GetNameTextBox2().Text.Trim = StringTable.DefaultText() Then
            Try
                If _isEditing = False Then
                    _isEditing = True
                    LoadEntries(BalanceTools.Choice50, SortOrder)
                Else
                    _isEditing = False
                End If
            Catch
            End Try
        End If
    End Sub
#End Region

#Region "JikaTokoTerpilih"
    Private Sub LoadEntries(mode As Integer, recordId As Integer)

        ' The mode is stored first because OnGridKeyDown2 and HideEditPanel later branch on it.
        _currentMode = mode
        Dim grid As DataGridView = GetGridView()
        ' Same mode-dependent shape as ReloadGridData, but with a different prefix and no clause
        ' or category filter.
        DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetCachedString2912() & CStr(mode) & IIf(mode = BalanceTools.Choice29 Or mode = BalanceTools.Choice38, StringTable.StringAt7196(), StringTable.DefaultText()) & StringTable.LazyString1934(), grid)
        SetGridView(grid)
        ' A positive id goes to SelectMatchingRow with the Id and Note column indexes and the id
        ' as text. Zero or less selects the Id cell of the first row, if any rows exist.
        If recordId > 0 Then
            grid = GetGridView()
            Dim nameIndex As Integer = GetGridView().Columns(GetIdColumn().Name).Index
            Dim idIndex As Integer = GetGridView().Columns(GetNoteColumn().Name).Index
            Dim key As String = CStr(recordId)
            DataHelpers.SelectMatchingRow(grid, nameIndex, idIndex, key)

            recordId = CInt(key)
            SetGridView(grid)
        Else
            If GetGridView().RowCount > 0 Then GetGridView().Item(GetIdColumn().Name, 0).Selected = True
        End If
        ' Each mode gets its own caption and panel color, and the grid background then copies that
        ' color.
        If _currentMode = BalanceTools.Choice29 Then
            GetLabel52().Text = StringTable.Text19484()
            GetItemsPanel().BackColor = Color.LightYellow
        ElseIf _currentMode = BalanceTools.Choice38 Then
            GetLabel52().Text = StringTable.GetString4037()
            GetItemsPanel().BackColor = Color.MintCream
        ElseIf _currentMode = BalanceTools.Choice50 Then
            GetLabel52().Text = StringTable.Text19485()
            GetItemsPanel().BackColor = Color.GhostWhite
        End If

        GetGridView().BackgroundColor = GetItemsPanel().BackColor
        GetItemsPanel().Visible = True
        GetItemsPanel().BringToFront()
        ' The main panel stays disabled while the lookup is open, until HideEditPanel re-enables
        ' it.
        Me.GetMainPanel().Enabled = False
        GetGridView().Focus()
    End Sub
#End Region

#Region "JikaTabNyanyap"
    ''' <summary>
    ''' Space opens the Choice29 lookup with OwnerId preselected; the next two handlers do the same
    ''' for their modes.
    ''' </summary>
    Private Sub OnPrimarySpaceKey(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Space Then
            LoadEntries(BalanceTools.Choice29, OwnerId)
        End If
    End Sub
    Private Sub OnSecondarySpaceKey(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Space Then
            LoadEntries(BalanceTools.Choice38, LinkedRecordId)
        End If
    End Sub
    Private Sub OnTertiaryKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Space Then
            LoadEntries(BalanceTools.Choice50, SortOrder)
        ElseIf e.KeyCode = Keys.Delete Then
            ' Clearing SortOrder passes 0 to LoadEntries on the next lookup, so the first row is
            ' selected instead of a match.
            GetNameTextBox2().Text = StringTable.DefaultText()
            SortOrder = Nothing
        End If
    End Sub
#End Region

#Region "LihatTokoSSE"
    ''' <summary>
    ''' Clicks reach the same LoadEntries path as the space keys.
    ''' </summary>
    Private Sub OnPrimaryClick(sender As System.Object, e As System.EventArgs)
        LoadEntries(BalanceTools.Choice29, OwnerId)
    End Sub
    Private Sub OnSecondaryClick(sender As System.Object, e As System.EventArgs)
        LoadEntries(BalanceTools.Choice38, LinkedRecordId)
    End Sub
    Private Sub OnTertiaryClick(sender As System.Object, e As System.EventArgs)
        LoadEntries(BalanceTools.Choice50, SortOrder)
    End Sub
#End Region

#Region "KatalogProduk"
    Private Sub OnResetClicked(sender As System.Object, e As System.EventArgs)
        ' Reset only reruns RunSearch.
        RunSearch()
    End Sub
#End Region

#Region "TambahProdukBaru"
    Private Sub OnOpenFirstDocument(sender As System.Object, e As System.EventArgs)
        ' The form is disabled before ItemEditForm shows, and nothing in this file re-enables it.
        ' This differs from OnOpenSecondDocument only in FormTitle.
        Me.Enabled = False
        FormTitle = StringTable.CachedString700()
        My.Forms.ItemEditForm.Show()
    End Sub

#End Region

#Region "EditProduk"
    Private Sub OnOpenSecondDocument(sender As System.Object, e As System.EventArgs)
        Me.Enabled = False
        FormTitle = StringTable.CachedText1437()
        My.Forms.ItemEditForm.Show()
    End Sub

    Private Sub OnPartnerKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Space Then
            ' Space reuses the second-document handler and passes it this key event.
            OnOpenSecondDocument(sender, e)
        ElseIf e.KeyCode = Keys.Delete Then
            GetTextbox54().Text = StringTable.DefaultText()
            ' Delete clears the box and Capacity together.
            Capacity = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Mirrors OnPartnerKeyDown. Space opens the first document, and Delete clears the group box
    ''' and ItemCount.
    ''' </summary>
    Private Sub OnContactKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Space Then
            OnOpenFirstDocument(sender, e)
        ElseIf e.KeyCode = Keys.Delete Then
            GetCustGroupTextBox().Text = StringTable.DefaultText()
            ItemCount = Nothing
        End If
    End Sub
#End Region

End Class
End Namespace
