' Loads a list view into the record entry form for one of two modes. It fills RecordGrid from the
' database using query text built from string-table pieces, then rebuilds the grid's columns and
' the filter and category combo boxes for that mode. LoadData drives the sequence and sets Mode
' and _gridBuilt, which BuildColumns reads to decide which column set to add and whether to add
' any at all. The add and edit handlers read the same Mode to choose between two detail forms on
' the main form. They pass an id of zero for a new record, or the id from the current grid row.
Imports App.Forms
Imports Localization
Imports myGTOOL

Namespace App
Partial Public Class RecordEntryForm
    Inherits Form

    ''' <summary>
    ''' Does nothing unless EntryPanel is visible. A listMode other than 1 or 2 still stores Mode,
    ''' hides the options panel and shows the list panel, but fills no grid and sets no combo boxes.
    ''' </summary>
    Sub LoadData(ByVal listMode As Integer)
        If EntryPanel.Visible = True Then
            ' Cleared so that BuildColumns adds the column set again for the new mode instead of
            ' skipping it.
            _gridBuilt = False
            ' Stored before BuildColumns runs, because BuildColumns and the row-selection step
            ' below choose their branch from Mode rather than listMode.
            Mode = listMode
            ModeOptionsPanel.Visible = False
            ' Reset first because mode 1 appends _cachedInvNo to its query text without assigning
            ' it, so there it contributes the empty text.
            _cachedInvNo = StringTable.EmptyText
            Select Case listMode
                Case 2
                    _cachedPartyId = StringTable.GetString4031
                    ' The check box picks which of two text pieces goes into the title and the
                    ' middle of the query, so mode 2 has two query variants.
                    If ActiveOnlyCheckBox.Checked = True Then
                        TitleLabel.Text = StringTable.GetString4032
                        _cachedInvNo = StringTable.GetString4033
                    Else
                        TitleLabel.Text = StringTable.GetString4034
                        _cachedInvNo = StringTable.GetString4035
                    End If
                    ModeOptionsPanel.Visible = True
                    ' The query is the party id, the chosen middle piece and a closing piece
                    ' joined together; mode 2 reads from ConnectionHolder while mode 1 uses
                    ' ConnectionHolder2.
                    DataHelpers.FillGrid(DataHelpers.ConnectionHolder.connectionString, _cachedPartyId & _cachedInvNo & StringTable.GetString4036, RecordGrid)
                    Me.FormatGrid(RecordGrid)
                Case 1
                    TitleLabel.Text = StringTable.GetString4037
                    _cachedPartyId = StringTable.GetString4038
                    ModeOptionsPanel.Visible = True
                    DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, _cachedPartyId & _cachedInvNo & StringTable.GetString4039, RecordGrid)
                    Me.FormatGrid(RecordGrid)
            End Select
            ' Read before BuildColumns, which tries to clear the grid rows, so the label shows the
            ' row count the fill produced.
            RowCountLabel.Text = RecordGrid.RowCount
            BuildColumns()
            SearchTextBox.Text = StringTable.EmptyText
            ' Selects the key cell of the first row and seeds the search box from that mode's name
            ' box. With no rows, Rows(0) throws and the empty Catch skips both assignments,
            ' leaving the search box empty from the line above.
            Try
                Select Case Mode
                    Case 2
                        RecordGrid.Rows(0).Cells(StringTable.GridKeyName2).Selected = True
                        SearchTextBox.Text = ModeTwoNameTextBox.Text
                    Case 1
                        RecordGrid.Rows(0).Cells(StringTable.GridKeyName1).Selected = True
                        SearchTextBox.Text = ModeOneNameTextBox.Text
                End Select
            Catch
            End Try
            Select Case listMode
                Case 1
                    FilterFieldLabel.Text = StringTable.CachedString556
                    ' Items are inserted at consecutive indexes after Clear, so each index equals
                    ' its position; mode 1 ends with eight items, with index 0 as the all entry.
                    FilterFieldComboBox.Items.Clear()
                    FilterFieldComboBox.Items.Insert(0, StringTable.ComboAllItem)
                    FilterFieldComboBox.Items.Insert(1, StringTable.GetText3499)
                    FilterFieldComboBox.Items.Insert(2, StringTable.DecodedText3239)
                    FilterFieldComboBox.Items.Insert(3, StringTable.DecodedText3113)
                    FilterFieldComboBox.Items.Insert(4, StringTable.GetText3500)
                    FilterFieldComboBox.Items.Insert(5, StringTable.CachedString561)
                    FilterFieldComboBox.Items.Insert(6, StringTable.GetText3501)
                    FilterFieldComboBox.Items.Insert(7, StringTable.GetText3502)

                    CategoryLabel.Text = StringTable.CategoryCaption1
                    ' Fills categories from the database, runs PrepareComboBox, and only then
                    ' inserts the all entry at index 0, which shifts every loaded item down by
                    ' one.
                    DataHelpers.FillComboBox(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4040, CategoryComboBox, False)
                    PrepareComboBox(CategoryComboBox)
                    CategoryComboBox.Items.Insert(0, StringTable.ComboAllItem)

                Case 2
                    FilterFieldLabel.Text = StringTable.GetText3566
                    ' Mode 2 has nine filter entries, indexes 0 to 8, one more than mode 1.
                    FilterFieldComboBox.Items.Clear()
                    FilterFieldComboBox.Items.Insert(0, StringTable.ComboAllItem)
                    FilterFieldComboBox.Items.Insert(1, StringTable.FieldOption2)
                    FilterFieldComboBox.Items.Insert(2, StringTable.GetString4041)
                    FilterFieldComboBox.Items.Insert(3, StringTable.GetString4042)
                    FilterFieldComboBox.Items.Insert(4, StringTable.GetString4043)
                    FilterFieldComboBox.Items.Insert(5, StringTable.GetString4044)
                    FilterFieldComboBox.Items.Insert(6, StringTable.GetString4045)
                    FilterFieldComboBox.Items.Insert(7, StringTable.GetString4046)
                    FilterFieldComboBox.Items.Insert(8, StringTable.GetString4047)
                    CategoryLabel.Text = StringTable.GetString4048

                    ' Mode 2 categories are a fixed list of 45 entries, indexes 0 to 44, with the
                    ' all entry first; no database call is made for them.
                    CategoryComboBox.Items.Clear()
                    CategoryComboBox.Items.Insert(0, StringTable.ComboAllItem)
                    CategoryComboBox.Items.Insert(1, StringTable.GetString4049)
                    CategoryComboBox.Items.Insert(2, StringTable.GetString4050)
                    CategoryComboBox.Items.Insert(3, StringTable.GetString4051)
                    CategoryComboBox.Items.Insert(4, StringTable.GetString4052)
                    CategoryComboBox.Items.Insert(5, StringTable.GetString4053)
                    CategoryComboBox.Items.Insert(6, StringTable.GetString4054)
                    CategoryComboBox.Items.Insert(7, StringTable.GetString4055)
                    CategoryComboBox.Items.Insert(8, StringTable.GetString4056)
                    CategoryComboBox.Items.Insert(9, StringTable.GetString4057)
                    CategoryComboBox.Items.Insert(10, StringTable.GetString4058)
                    CategoryComboBox.Items.Insert(11, StringTable.GetString4059)
                    CategoryComboBox.Items.Insert(12, StringTable.GetString4060)

                    CategoryComboBox.Items.Insert(13, StringTable.GetString4061)
                    CategoryComboBox.Items.Insert(14, StringTable.GetString4062)
                    CategoryComboBox.Items.Insert(15, StringTable.GetString4063)
                    CategoryComboBox.Items.Insert(16, StringTable.GetString4064)
                    CategoryComboBox.Items.Insert(17, StringTable.GetString4065)
                    CategoryComboBox.Items.Insert(18, StringTable.GetString4066)
                    CategoryComboBox.Items.Insert(19, StringTable.GetString4067)
                    CategoryComboBox.Items.Insert(20, StringTable.GetString4068)
                    CategoryComboBox.Items.Insert(21, StringTable.GetString4069)
                    CategoryComboBox.Items.Insert(22, StringTable.GetString4070)
                    CategoryComboBox.Items.Insert(23, StringTable.GetString4071)
                    CategoryComboBox.Items.Insert(24, StringTable.GetString4072)
                    CategoryComboBox.Items.Insert(25, StringTable.GetString4073)
                    CategoryComboBox.Items.Insert(26, StringTable.GetString4074)
                    CategoryComboBox.Items.Insert(27, StringTable.GetString4075)
                    CategoryComboBox.Items.Insert(28, StringTable.GetString4076)
                    CategoryComboBox.Items.Insert(29, StringTable.GetString4077)
                    CategoryComboBox.Items.Insert(30, StringTable.GetString4078)
                    CategoryComboBox.Items.Insert(31, StringTable.GetString4079)
                    CategoryComboBox.Items.Insert(32, StringTable.GetString4080)
                    CategoryComboBox.Items.Insert(33, StringTable.GetString4081)
                    CategoryComboBox.Items.Insert(34, StringTable.GetString4082)
                    CategoryComboBox.Items.Insert(35, StringTable.GetString4083)
                    CategoryComboBox.Items.Insert(36, StringTable.GetString4084)
                    CategoryComboBox.Items.Insert(37, StringTable.GetString4085)
                    CategoryComboBox.Items.Insert(38, StringTable.GetString4086)
                    CategoryComboBox.Items.Insert(39, StringTable.GetString4087)
                    CategoryComboBox.Items.Insert(40, StringTable.GetString4088)
                    CategoryComboBox.Items.Insert(41, StringTable.GetString4089)
                    CategoryComboBox.Items.Insert(42, StringTable.GetString4090)
                    CategoryComboBox.Items.Insert(43, StringTable.GetString4091)
                    CategoryComboBox.Items.Insert(44, StringTable.GetString4092)
            End Select
            ' Disables the entry panel while the list is on top, then gives the grid focus.
            EntryPanel.Enabled = False
            ListPanel.Visible = True
            ListPanel.BringToFront()
            RecordGrid.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Clears rows, then adds five columns for the current Mode and applies the shared styling, but
    ''' only when _gridBuilt is False. Setting _gridBuilt to True makes later calls only clear rows
    ''' until LoadData resets the flag.
    ''' </summary>
    Private Sub BuildColumns()
        Dim columnIndex As Integer = 0

        ' Clearing rows can throw in some grid states; the failure is ignored so column building
        ' still proceeds.
        Try
            RecordGrid.Rows.Clear()
        Catch

        End Try

        If _gridBuilt = False Then
            Select Case Mode
                Case 2
                    ' columnIndex is the position passed to GrdColAdd. It starts at 0 and is
                    ' incremented after every column except the last, so the five columns get
                    ' positions 0 to 4.
                    Call GridTool.GrdColAdd(RecordGrid, StringTable.GridKeyName2, StringTable.HeaderName, 400, True, True, False, True, True, False, columnIndex, False)
                    Me.FormatGrid(RecordGrid)
                    columnIndex += 1

                    Call GridTool.GrdColAdd(RecordGrid, StringTable.GridKeyB2, StringTable.GetString4093, 180, True, True, False, True, True, False, columnIndex, False)
                    Me.FormatGrid(RecordGrid)
                    columnIndex += 1

                    ' Differs from the other mode 2 columns only in its fourth argument, which is
                    ' False here.
                    Call GridTool.GrdColAdd(RecordGrid, StringTable.GetString4094, StringTable.GetString4095, 120, False, True, False, True, True, False, columnIndex, False)
                    Me.FormatGrid(RecordGrid)
                    columnIndex += 1

                    Call GridTool.GrdColAdd(RecordGrid, StringTable.GetString4096, StringTable.GetString4048, 150, True, True, False, True, True, False, columnIndex, False)
                    Me.FormatGrid(RecordGrid)
                    columnIndex += 1

                    ' The id column uses the same text for key and header, and it is the only
                    ' column in this set whose fifth argument is False.
                    Call GridTool.GrdColAdd(RecordGrid, StringTable.GridKeyId, StringTable.GridKeyId, 120, True, False, False, True, True, False, columnIndex, False)
                    Me.FormatGrid(RecordGrid)

                Case 1
                    Call GridTool.GrdColAdd(RecordGrid, StringTable.GridKeyName1, StringTable.HeaderName, 350, True, True, False, True, True, False, columnIndex, False)
                    Me.FormatGrid(RecordGrid)
                    columnIndex += 1

                    Call GridTool.GrdColAdd(RecordGrid, StringTable.GetString972, StringTable.HeaderB1, 200, True, True, False, True, True, False, columnIndex, False)
                    Me.FormatGrid(RecordGrid)
                    columnIndex += 1

                    Call GridTool.GrdColAdd(RecordGrid, StringTable.LazyString2291, StringTable.CachedString556, 150, True, True, False, True, True, False, columnIndex, False)
                    Me.FormatGrid(RecordGrid)
                    columnIndex += 1

                    Call GridTool.GrdColAdd(RecordGrid, StringTable.GridKeyD1, StringTable.HeaderD1, 150, True, True, False, True, True, False, columnIndex, False)
                    Me.FormatGrid(RecordGrid)
                    columnIndex += 1

                    Call GridTool.GrdColAdd(RecordGrid, StringTable.GridKeyId, StringTable.GridKeyId, 120, True, False, False, True, True, False, columnIndex, False)
                    Me.FormatGrid(RecordGrid)
            End Select
            ' Set even when Mode matched neither case, so an unrecognised mode gets no columns
            ' until LoadData clears the flag.
            _gridBuilt = True

            ' Styling sits inside the build branch, so it is applied once per rebuild: 25-pixel
            ' rows, a 40-pixel header, and size 11 fonts from the table's font name.
            Try
                RecordGrid.RowTemplate.Height = 25
                RecordGrid.ColumnHeadersHeight = 40
                RecordGrid.ColumnHeadersDefaultCellStyle.Font = New Font(StringTable.GridFontName, 11)
                RecordGrid.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
                RecordGrid.DefaultCellStyle.Font = New Font(StringTable.GridFontName, 11, FontStyle.Regular)
            Catch

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Opens the mode's detail form for a new record: RecordId 0, editable, and flagged as opened
    ''' from the list. Every property is set before Show so it is in place when the form appears;
    ''' only mode 1 also sets RecordKind.
    ''' </summary>
    Private Sub OnAddClicked(sender As Object, e As EventArgs)
        Select Case Mode
            Case 1
                Forms2.MainForm.DetailForm1.ReadOnlyMode = False
                Forms2.MainForm.DetailForm1.OpenedFromList = True
                Forms2.MainForm.DetailForm1.RecordId = 0
                Forms2.MainForm.DetailForm1.RecordKind = BalanceTools.Choice38
                Forms2.MainForm.DetailForm1.Show()
            Case 2
                Forms2.MainForm.DetailForm2.ReadOnlyMode = False
                Forms2.MainForm.DetailForm2.OpenedFromList = True
                Forms2.MainForm.DetailForm2.RecordId = 0
                Forms2.MainForm.DetailForm2.Show()
        End Select

    End Sub

    Private Sub OnEditClicked(sender As Object, e As EventArgs)
        ' Does nothing when the grid has no current row, as when it is empty.
        If IsNothing(RecordGrid.CurrentRow) = False Then
            Select Case Mode
                Case 1
                    Forms2.MainForm.DetailForm1.ReadOnlyMode = False
                    Forms2.MainForm.DetailForm1.OpenedFromList = True
                    ' Unlike OnAddClicked, the id is the value in the current row's cell keyed by
                    ' IdCellKey, and RecordKind is left as it was.
                    Forms2.MainForm.DetailForm1.RecordId = RecordGrid.CurrentRow.Cells(StringTable.IdCellKey).Value
                    Forms2.MainForm.DetailForm1.Show()
                Case 2
                    Forms2.MainForm.DetailForm2.ReadOnlyMode = False
                    Forms2.MainForm.DetailForm2.OpenedFromList = True
                    Forms2.MainForm.DetailForm2.RecordId = RecordGrid.CurrentRow.Cells(StringTable.IdCellKey).Value
                    Forms2.MainForm.DetailForm2.Show()
            End Select

        End If
    End Sub

End Class
End Namespace
