' Keeps a detail grid of a data-entry form in step with the database and the edit fields, and
' collects output for the checked rows of a print list. LoadRows queries every child row of
' CurrentParentId and passes each open reader to AddRowFromReader, which can also append or
' refresh a single row by running its own query. Clicking a row copies its cells into the edit
' controls, and _documentNumber and CurrentSequence are set along the way. UpdateButtonStates runs
' after grid loads and recomputes totals. LoadDetailRows reposts balances, ValidateInput checks
' the header before saving, and SaveCheckedRows concatenates the documents built for the checked
' print rows.
Imports System.Data.OleDb
Imports myGTOOL.UICommon
Imports myGTOOL
Imports System.Math
Imports mySWTOOL.melraRel
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class EntryForm
    Inherits System.Windows.Forms.Form

#Region "私有變數"
#End Region

#Region "程式主進入點"
    ''' <summary>
    ''' Copies the grid's current row into the edit controls. Any exception is swallowed, so a
    ''' missing current row or a failed conversion leaves the fields filled so far unchanged. CInt
    ''' fails on an empty or non-numeric key cell, and that stops the copy before any text field is
    ''' touched.
    ''' </summary>
    Private Sub LoadCurrentRowIntoFields()
        Try
            ' _documentNumber is later read by AddRowFromReader as the key stamped into newly
            ' appended rows.
            _documentNumber = CInt(dgvMyDataGrid.CurrentRow.Cells(SupplierColumn.Name).Value)
            CurrentSequence = CInt(dgvMyDataGrid.CurrentRow.Cells(CostColumn.Name).Value)
            hlpItem.SetHelpValue(CurrentSequence)
            txtItemNo.Text = CStr(dgvMyDataGrid.CurrentRow.Cells(SkuColumn.Name).Value)
            txtItemText.Text = CStr(dgvMyDataGrid.CurrentRow.Cells(DescriptionColumn.Name).Value)
            txtItemUnit.Text = CStr(dgvMyDataGrid.CurrentRow.Cells(UnitColumn.Name).Value)
            ' The balance comes from a scalar query whose text ends with CurrentSequence. For
            ' example, a sequence of 42 yields the looked-up SQL text followed by 42.
            lblItemBalance.Text = CStr(DataHelpers.GetScalar(DataHelpers.DataConnection.connectionString, StringTable.LocalizedText7718() & CurrentSequence, True))
            GetFilterBox.Text = CStr(dgvMyDataGrid.CurrentRow.Cells(SellColumn.Name).Value)
            NinthTextBox.Text = CStr(dgvMyDataGrid.CurrentRow.Cells(StockColumn.Name).Value)
            ' The date-mode flag decides whether the reorder cell goes into StartDate or into
            ' EighthTextBox; only one of the two is written per click.
            If ImportModule.RecordValues(CInt(ImportModule.DateModeKey)) = StringTable.GetString1018() Then
                StartDate.Text = CStr(dgvMyDataGrid.CurrentRow.Cells(ReorderColumn.Name).Value)
            Else
                EighthTextBox.Text = CStr(dgvMyDataGrid.CurrentRow.Cells(ReorderColumn.Name).Value)
            End If
            ' Val gives 0 for an empty or non-numeric cell, so such rows clear ThirdHelpBox
            ' instead of setting a help value.
            If Val(dgvMyDataGrid.CurrentRow.Cells(LocationColumn.Name).Value) > 0 Then
                ThirdHelpBox.SetHelpValue(CInt(Val(dgvMyDataGrid.CurrentRow.Cells(LocationColumn.Name).Value)))
            Else
                ThirdHelpBox.Text = StringTable.EmptyText()
            End If
            ' The inner Try lets the core fields above survive when this later group fails; a
            ' failure here stops only the remaining assignments in this group.
            Try
                ShippingInput.Text = CStr(dgvMyDataGrid.CurrentRow.Cells(BatchColumn.Name).Value)
                TaxInput.Text = CStr(dgvMyDataGrid.CurrentRow.Cells(ExpiryColumn.Name).Value)
                RegionInput.Text = CStr(dgvMyDataGrid.CurrentRow.Cells(WeightColumn.Name).Value)
                VendorInput.Text = CStr(dgvMyDataGrid.CurrentRow.Cells(SizeColumn.Name).Value)
                QuantityInput.Text = CStr(dgvMyDataGrid.CurrentRow.Cells(ColorColumn.Name).Value)
                CodeInput.Text = CStr(dgvMyDataGrid.CurrentRow.Cells(BrandColumn.Name).Value)
                NameInput.Text = CStr(dgvMyDataGrid.CurrentRow.Cells(ModelColumn.Name).Value)
                TenthTextBox.Text = CStr(dgvMyDataGrid.CurrentRow.Cells(SerialColumn.Name).Value)
                CategoryInput.Text = CStr(dgvMyDataGrid.CurrentRow.Cells(StatusColumn.Name).Value)
                DateInput.Text = CStr(dgvMyDataGrid.CurrentRow.Cells(NoteColumn.Name).Value)
                NotesInput.Text = CStr(dgvMyDataGrid.CurrentRow.Cells(DueColumn.Name).Value)
                DiscountInput.Text = CStr(dgvMyDataGrid.CurrentRow.Cells(OwnerColumn.Name).Value)
                DueDate.Text = CStr(dgvMyDataGrid.CurrentRow.Cells(TagColumn.Name).Value)
                EndDate.Text = CStr(dgvMyDataGrid.CurrentRow.Cells(TotalColumn.Name).Value)
            Catch
            End Try
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Every cell click reloads the edit fields from the row that is now current.
    ''' </summary>
    Private Sub HandleGridCellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        LoadCurrentRowIntoFields()
    End Sub

    ''' <summary>
    ''' Works in two modes. With a reader, the caller has already positioned it on a record and
    ''' rowIndex names an existing row. Without one, the method either appends a row stamped with
    ''' _documentNumber (not locked) or reuses the current row (locked), then queries that row's key
    ''' and reads the first record.
    ''' </summary>
    Private Sub AddRowFromReader(Optional ByVal rowIndex As Integer = 0, Optional ByVal reader As OleDbDataReader = Nothing)
        Dim cmd As OleDbCommand = Nothing
        Dim nowBillID As Integer = _documentNumber
        Try
            If IsNothing(reader) Then
                If Not _isLocked Then
                    dgvMyDataGrid.Rows.Add(1)
                    rowIndex = dgvMyDataGrid.RowCount - 1
                    dgvMyDataGrid(StringTable.CachedText6110(), rowIndex).Value = nowBillID
                Else
                    rowIndex = dgvMyDataGrid.CurrentCell.RowIndex
                End If
                ' The key cell value is concatenated into the SQL, so the cell must hold the
                ' numeric key written just above or loaded earlier.
                cmd = New OleDbCommand(_baseSelectSql & StringTable.GetString1079() & dgvMyDataGrid(StringTable.CachedText6110(), rowIndex).Value, DataHelpers.Db.connectionString)
                reader = cmd.ExecuteReader()
                reader.Read()
            End If
            ' If the query finds no record, an appended row keeps only its key cell.
            If reader.HasRows Then
                dgvMyDataGrid.Rows(rowIndex).Cells(StringTable.CachedText6110()).Value = reader(StringTable.BillFieldName())
                dgvMyDataGrid.Rows(rowIndex).Cells(StringTable.CachedText6107()).Value = reader(StringTable.GetStringSlot2440())
                dgvMyDataGrid.Rows(rowIndex).Cells(StringTable.CachedText6066()).Value = reader(StringTable.CachedText6064())
                dgvMyDataGrid.Rows(rowIndex).Cells(StringTable.CachedText6068()).Value = reader(StringTable.GetString3955())
                dgvMyDataGrid.Rows(rowIndex).Cells(StringTable.CachedText6098()).Value = reader(StringTable.GetStringSlot2462())
                dgvMyDataGrid.Rows(rowIndex).Cells(StringTable.StringAt20197()).Value = reader(StringTable.GetStringSlot2463())
                dgvMyDataGrid.Rows(rowIndex).Cells(StringTable.CachedText6084()).Value = reader(StringTable.CachedString767()).ToString.Trim
                ' Each Try group fails on its own, so an error in one group skips only the rest of
                ' that group and the rows above stay filled.
                Try
                    dgvMyDataGrid.Rows(rowIndex).Cells(StringTable.CachedString15120()).Value = reader(StringTable.GetStringSlot2480()).ToString.Trim
                    dgvMyDataGrid.Rows(rowIndex).Cells(StringTable.CachedString15122()).Value = reader(StringTable.StringAt7100()).ToString.Trim
                    dgvMyDataGrid.Rows(rowIndex).Cells(StringTable.StringAt20481()).Value = reader(StringTable.GetStringSlot2479())
                Catch
                End Try
                Try
                    dgvMyDataGrid.Rows(rowIndex).Cells(StringTable.StringAt20410()).Value = reader(StringTable.StringAt20482()).ToString.Trim
                    dgvMyDataGrid.Rows(rowIndex).Cells(StringTable.StringAt20411()).Value = reader(StringTable.StringAt20483()).ToString.Trim
                    dgvMyDataGrid.Rows(rowIndex).Cells(StringTable.StringAt20412()).Value = reader(StringTable.StringAt20484()).ToString.Trim
                    dgvMyDataGrid.Rows(rowIndex).Cells(StringTable.StringAt20413()).Value = reader(StringTable.StringAt20485()).ToString.Trim
                    dgvMyDataGrid.Rows(rowIndex).Cells(StringTable.StringAt20414()).Value = reader(StringTable.StringAt20486()).ToString.Trim
                    dgvMyDataGrid.Rows(rowIndex).Cells(StringTable.StringAt20415()).Value = reader(StringTable.StringAt20487()).ToString.Trim
                    dgvMyDataGrid.Rows(rowIndex).Cells(StringTable.StringAt20416()).Value = reader(StringTable.StringAt20488()).ToString.Trim
                    dgvMyDataGrid.Rows(rowIndex).Cells(StringTable.StringAt20417()).Value = reader(StringTable.StringAt20489()).ToString.Trim
                    dgvMyDataGrid.Rows(rowIndex).Cells(StringTable.StringAt20418()).Value = reader(StringTable.StringAt20490())
                    dgvMyDataGrid.Rows(rowIndex).Cells(StringTable.StringAt20419()).Value = reader(StringTable.StringAt20491())
                    dgvMyDataGrid.Rows(rowIndex).Cells(StringTable.StringAt20420()).Value = reader(StringTable.StringAt20492())
                    dgvMyDataGrid.Rows(rowIndex).Cells(StringTable.StringAt20421()).Value = reader(StringTable.StringAt20493())
                    ' The two date fields are trimmed and passed through SetDateInShowFormat
                    ' before display; the other values in this group are stored as read.
                    dgvMyDataGrid.Rows(rowIndex).Cells(StringTable.StringAt20422()).Value = SetDateInShowFormat(reader(StringTable.StringAt20494()).ToString.Trim)
                    dgvMyDataGrid.Rows(rowIndex).Cells(StringTable.StringAt20423()).Value = SetDateInShowFormat(reader(StringTable.StringAt20495()).ToString.Trim)
                Catch
                End Try
            End If
        Catch
        End Try
        ' Only a call that built its own command closes it and refreshes the buttons. When
        ' LoadRows passes a reader, the caller owns it and refreshes once after the loop.
        If IsNothing(cmd) = False Then
            Call DataHelpers.cmdClose(cmd, reader, Nothing)
            UpdateButtonStates()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from all child records of CurrentParentId. The counter i follows the rows
    ''' added in order, so record n lands in row n.
    ''' </summary>
    Public Sub LoadRows()
        Try
            Dim cmd As OleDbCommand = Nothing
            Dim bindingSource1 As New BindingSource
            Dim reader As OleDbDataReader
            Dim i As Integer = 0
            cmd = New OleDbCommand(_baseSelectSql & StringTable.StringAt7263() & CurrentParentId, DataHelpers.Db.connectionString)
            reader = cmd.ExecuteReader()
            ' The grid is cleared only after the query opens, so a failing query leaves the
            ' previous rows on screen and shows the error text instead.
            dgvMyDataGrid.Rows.Clear()
            Do While reader.Read
                dgvMyDataGrid.Rows.Add(1)
                AddRowFromReader(i, reader)
                i = i + 1
            Loop
            reader.Close()
            cmd.Dispose()
            UpdateButtonStates()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.LocalizedText7687())
        End Try
    End Sub
    ''' <summary>
    ''' With an empty grid, add, delete and save are disabled and send is enabled. With rows, this
    ''' is reversed and the remembered cell is reselected when its row still exists and its column
    ''' is visible.
    ''' </summary>
    Private Sub UpdateButtonStates()
        If Not (dgvMyDataGrid.Rows.Count > 0) Then
            btnAdd.Enabled = False
            btnDel.Enabled = False
            btnSave.Enabled = False
            btnSend.Enabled = True
        Else
            btnSave.Enabled = True
            btnSend.Enabled = False
            btnConservation.Enabled = True
            btnAdd.Enabled = True
            btnDel.Enabled = True
            ' And evaluates both sides, so Columns(_columnIndex) is read even when the row index
            ' is out of range.
            If (_currentRowIndex < dgvMyDataGrid.RowCount) And dgvMyDataGrid.Columns(_columnIndex).Visible Then
                dgvMyDataGrid(_columnIndex, _currentRowIndex).Selected = True
            End If
        End If
        ' Totals are recomputed on every call, whether the grid is empty or not.
        RecalculateTotals2()
    End Sub
    ''' <summary>
    ''' 新增時自動給帳，修改時自動重給帳
    ''' </summary>
    Private Sub LoadDetailRows(Optional ByVal selectRowIndex As Integer = -1)
        ' Reposting runs when the edit flag is set with AutoStart on, or the new-record flag is
        ' set with AutoStart off. A selectRowIndex of -1 selects every row of _documentKind under
        ' CurrentParentId; any other value selects that single row.
        Try
            If (ImportModule.RecordValues(CInt(ImportModule.EditModeKey)) = StringTable.GetString1018() And AutoStart) Or (ImportModule.RecordValues(CInt(ImportModule.NewModeKey)) = StringTable.GetString1018() And Not AutoStart) Then
                DataHelpers.Db.command = New OleDbCommand(StringTable.StringAt7278() & IIf(selectRowIndex = -1, StringTable.StringAt7279() & _documentKind & StringTable.StringAt7263() & CurrentParentId, StringTable.StringAt7280() & selectRowIndex), DataHelpers.Db.connectionString)
                DataHelpers.Db.reader = DataHelpers.Db.command.ExecuteReader
                Do While DataHelpers.Db.reader.Read
                    ' The last argument is 9 when AutoStart is on and 8 otherwise, and each record
                    ' read is posted once.
                    Call ImportModule.ApplyAdjustment(DataHelpers.Db.reader(StringTable.GetStringSlot2440()), DataHelpers.Db.reader(StringTable.GetStringSlot2452()), BalanceTools.Choice12, DataHelpers.Db.reader(StringTable.AccountFieldName()), IIf(AutoStart, 9, 8))
                    Try
                        ' The per-record Try means a bad value, for example a null in the compared
                        ' field, skips only this record's update and the loop goes on.
                        If ImportModule.RecordValues(CInt(ImportModule.InvoiceModeKey)) = StringTable.GetString1018() And DataHelpers.Db.reader(StringTable.GetStringSlot2479()) > 0 Then
                            Call DataHelpers.UpdateDb(DataHelpers.Db.connectionString, StringTable.StringAt7304() & DataHelpers.Db.reader(StringTable.GetString3955()) & StringTable.GetString1121() & DataHelpers.Db.reader(StringTable.GetStringSlot2479()), False, True, StringTable.EmptyText())
                        End If
                    Catch ex As Exception
                    End Try
                Loop
                Call DataHelpers.cmdClose(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)
            End If
            ' This update runs on every call, even when the flags skip the reposting block above.
            Call DataHelpers.UpdateDb(DataHelpers.Db.connectionString, StringTable.LocalizedText7587() & _documentKind & StringTable.StringAt7263() & CurrentParentId, True, True, StringTable.EmptyText())
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.StringAt7305())
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure, which focuses the offending control and
    ''' returns False. Only when all pass are FirstHelpValue and ReferenceNumber set and the
    ''' duplicate lookup made.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Dim result As Boolean = False
        If GetStartDate.IsBlankDate(StringTable.EmptyText(), False) Then
            MsgBox(StringTable.StringAt20496(), MsgBoxStyle.Information, StringTable.GetString1067())
            GetStartDate.Focus()
        ElseIf GetRemarksBox.Text.Trim = StringTable.EmptyText() Then
            MsgBox(StringTable.StringAt20497(), MsgBoxStyle.Critical)
            GetRemarksBox.Focus()
        ElseIf GetHelpBox.Text.Trim = StringTable.EmptyText() Then
            MsgBox(StringTable.GetString1066(), MsgBoxStyle.Information, StringTable.GetString1067())
            GetHelpBox.Focus()
        ElseIf Not DateHelper.IsDateInRange(GetStartDate.Text, StringTable.GetString1070() & DataHelpers.RunCounter, StringTable.GetString1071() & (DataHelpers.RunCounter + 1)) Then
            GetStartDate.Focus()
        Else
            ' The last entry of HelpValues is taken as the chosen value.
            FirstHelpValue = CInt(GetHelpBox.HelpValues(GetHelpBox.HelpValues.Length - 1))
            If GetNotesHelpBox.Text.Trim <> StringTable.EmptyText() Then
                ReferenceNumber = CInt(GetNotesHelpBox.HelpValues(GetNotesHelpBox.HelpValues.Length - 1))
            Else
                ReferenceNumber = 0
            End If
            ' Single quotes in the remarks are doubled so the text stays inside its SQL string
            ' literal. A count above 0 means a match exists and validation fails. When editing, a
            ' clause with CurrentParentId is added to the lookup.
            result = CBool(IIf(DataHelpers.GetScalar(DataHelpers.Db.connectionString, StringTable.StringAt20498() & DocumentNumber & StringTable.StringAt20499() & GetRemarksBox.Text.Trim.Replace("'", "''") & StringTable.GetString1059() & IIf(IsEditingRecord, StringTable.StringAt7324() & CurrentParentId, StringTable.EmptyText()), True) > 0, False, True))
            If Not result Then
                MsgBox(StringTable.StringAt20500(), MsgBoxStyle.Critical, StringTable.GetString1067())
                GetRemarksBox.Focus()
            End If
        End If
        Return result
    End Function

    ''' <summary>
    ''' Builds one document per checked print row and joins them with DefaultSlot; for example, rows
    ''' 0 and 2 checked give doc0, separator, doc2. An error on a row shows its index and the loop
    ''' goes on to the next row.
    ''' </summary>
    Public Function SaveCheckedRows() As Boolean
        Dim output As String = StringTable.EmptyText()
        Dim hasSelection As Integer = 0
        ReportHelpers.OutputBuffer = StringTable.EmptyText()
        For i As Integer = 0 To dgvPrintList.RowCount - 1
            Try
                If CBool(dgvPrintList(GetSelectColumn.Name, i).Value) Then
                    If hasSelection = 1 Then
                        hasSelection = 0
                        output = output + ReportHelpers.DefaultSlot
                    End If
                    hasSelection = 1
                    output &= BuildDocument(i)
                End If
            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.GetCachedString7870() & i)
            End Try
        Next
        ' With nothing checked, the user may print just the current row. Declining, or having no
        ' current row, empties the buffer and returns False.
        If hasSelection = 0 Then
            If MsgBox(StringTable.StringAt20501(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes AndAlso dgvPrintList.CurrentRow IsNot Nothing Then
                output &= BuildDocument(dgvPrintList.CurrentRow.Index)
            Else
                output = StringTable.EmptyText()
                ReportHelpers.OutputBuffer = StringTable.EmptyText()
                Return False
            End If
        End If
        ' With the append option on and some output built, the part of OutputBuffer from the
        ' marker string onward is added after a separator and the result is stored back.
        ' OutputBuffer was emptied at the start of this method, so that part comes from whatever
        ' it holds by now.
        If Global.App.Forms2.MainForm.CurrentOptions.chkAppendOutput.Checked And output.Trim <> StringTable.EmptyText() Then
            output = output & StringTable.CachedText1528() & ReportHelpers.OutputBuffer.Substring(ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7872()))
            ReportHelpers.OutputBuffer = output
        End If
        Return True
    End Function

#End Region
End Class
End Namespace
