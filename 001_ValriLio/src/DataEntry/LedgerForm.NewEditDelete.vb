' Handles the ledger form's record lifecycle: starting a new entry, opening the selected entry for
' editing, deleting it after confirmation, loading one record into the entry panel and writing one
' record into a grid row. BeginNewRecord and BeginEditRecord both swap the grid tools for
' pnlEntry; the edit path then calls LoadRecordDetails, which reads the row for _currentRecordId.
' The two paths share _currentRecordId, _currentRowIndex, _currentColumnIndex and _isBusy. _isBusy
' is False for a new entry and True for an edit, and FillGridRow reads it to choose between
' appending a grid row and refreshing the current one. LoadRecordDetails keeps its command and
' reader in the shared DataHelpers.ConnectionHolder2 fields and closes them when it finishes.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Imports App.Forms
Imports Localization
Namespace DataEntry
Partial Public Class LedgerForm
    Inherits Form

    Private Sub BeginNewRecord(sender As Object, e As EventArgs)
        ' The limit check uses a strict greater-than and runs before anything is cleared, so a
        ' blocked attempt leaves the form untouched. With a limit of 50, a count of 50 still
        ' proceeds and 51 is refused.
        If DataHelpers.RecordLimitEnabled Then
            If _flags > DataHelpers.RecordLimit Then
                MsgBox(StringTable.StringAt20590(), MsgBoxStyle.Information)
                DGV.Focus()
                Exit Sub
            End If
        End If
        Try
            DataHelpers.ClearControls(Me, Nothing)
            ' RowCount is one past the last index, which is the index an appended row will get.
            ' The id of 0 marks the entry as not yet stored.
            _currentRowIndex = DGV.RowCount
            _currentColumnIndex = DGV.Columns(ColDateShown.Name).Index
            _currentRecordId = 0
            cboEntryKind.SelectedIndex = 0
            ' Only at Level 0 are OffsetZ and Mode reset and a document number and date proposed;
            ' at other levels the previous values stay in the controls.
            If Level = 0 Then
                OffsetZ = 0
                Mode = 0
                ' The proposed number is the numeric value of the scalar result plus one, so a
                ' result of 41 gives "42".
                txtDocNo.Text = CStr(Val(DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20591() & LegacyValue & StringTable.StringAt20053(), True)) + 1)
                ' When the configured width at DocNumberWidthIndex is positive, the number is
                ' passed with that width and '0' to PadLeftText; a width of zero or less leaves it
                ' as computed.
                If ImportModule.RecordValues(CInt(ImportModule.DocNumberWidthIndex)) > 0 Then txtDocNo.Text = DataHelpers.PadLeftText(txtDocNo.Text, CInt(ImportModule.RecordValues(CInt(ImportModule.DocNumberWidthIndex))), "0"c)
                Me.txtDate.SetDateInShowFormat(DataHelpers.WorkingDate, False)
            End If
            Me.btnSave.Text = StringTable.StringAt20592()
            Me.txtNote2.Text = StringTable.EmptyText()
            Me.txtNote1.Text = StringTable.EmptyText()
            ' Index 1 is chosen when LegacyValue equals DebitMode and index 2 for any other value.
            Me.cboEntryType.SelectedIndex = IIf(LegacyValue = DebitMode, 1, 2)
            Me.txtDate.Enabled = True
            Me.txtDocNo.Enabled = True
            Me.chkApproved.Enabled = True
            Me.hlpAccount.Enabled = True
            Me.hlpParty.Enabled = True
            Me.pnlSummary.Visible = False
            Me.cboBook.Enabled = True
            Me.lblTitle.ForeColor = Color.DarkGreen
            ' False marks new-entry mode, so a later FillGridRow appends a grid row instead of
            ' overwriting the selected one.
            _isBusy = False
            Me.pnlEntry.Visible = True
            Me.pnlEntry.BringToFront()
            Me.pnlGridTools.Visible = False
            Me.txtDate.Focus()
        Catch ex As Exception
            ' The message is built from the VB Err object rather than from ex.
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub
    Private Sub BeginEditRecord(sender As Object, e As EventArgs)
        Try
            ' True marks edit mode, so FillGridRow refreshes the current row instead of appending
            ' one.
            _isBusy = True
            Me.btnSave.Text = StringTable.LazyString2055()
            Me.lblTitle.ForeColor = Color.Maroon
            ' The grid position is remembered only when a cell is current; otherwise the previous
            ' indices stay.
            If Not IsNothing(DGV.CurrentCell) Then
                _currentRowIndex = DGV.CurrentCell.RowIndex
                _currentColumnIndex = DGV.CurrentCell.ColumnIndex
            End If
            Me.pnlEntry.Visible = True
            Me.pnlEntry.BringToFront()
            Me.pnlGridTools.Visible = False
            Me.cboBook.Enabled = False
            Me.pnlSummary.Visible = False
            ' The id comes from the selected row only while OffsetX is 0; otherwise the id already
            ' held is reloaded.
            If OffsetX = 0 Then _currentRecordId = DGV.CurrentRow.Cells(ColId.Name).Value
            ' LoadRecordDetails may assign OffsetX from the stored record, so the check below sees
            ' the loaded value, not the one tested above.
            LoadRecordDetails()
            ' A positive OffsetX locks the date, approval, account and party controls, leaving
            ' only the other fields editable.
            If OffsetX > 0 Then
                Me.txtDate.Enabled = False
                Me.chkApproved.Enabled = False
                Me.hlpAccount.Enabled = False
                Me.hlpParty.Enabled = False
            End If
            Me.txtDate.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub
    Private Sub DeleteRecord(sender As Object, e As EventArgs)
        Try
            DGV.Focus()
            ' Two Yes/No prompts must both be answered Yes, and each defaults to No, so pressing
            ' Enter twice cannot delete.
            If MsgBox(StringTable.LocalizedText7586(), vbCritical + vbYesNo + vbDefaultButton2, StringTable.CachedText1255()) = vbYes Then
                If MsgBox(StringTable.CachedText1256(), vbCritical + vbYesNo + vbDefaultButton2, StringTable.CachedText1255()) = vbYes Then
                    _currentRecordId = DGV.CurrentRow.Cells(ColId.Name).Value
                    ' Two guard queries run in order. When either count for this id is positive, a
                    ' message shows a number and a date read by two more scalar queries, and
                    ' nothing is deleted. Deletion happens only when both counts are zero or less.
                    If DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20593() & _currentRecordId, False) > 0 Then
                        Dim vMaHD As String = CStr(DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20594() & _currentRecordId, False))
                        Dim QuittedDate As String = ToolModule.SetDateInShowFormat(CStr(DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20595() & _currentRecordId, False)))
                        MsgBox(String.Concat(StringTable.StringAt20596(), vMaHD, StringTable.StringAt20597(), QuittedDate, StringTable.StringAt20598()), MsgBoxStyle.Information)
                    ElseIf DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20599() & _currentRecordId, False) > 0 Then
                        Dim vMaHD As String = CStr(DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20600() & _currentRecordId, False))
                        Dim UnDestroyDate As String = ToolModule.SetDateInShowFormat(CStr(DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20601() & _currentRecordId, False)))
                        MsgBox(String.Concat(StringTable.StringAt20602(), vMaHD, StringTable.StringAt20597(), UnDestroyDate, StringTable.StringAt20598()), MsgBoxStyle.Information)
                    Else
                        ' RecalculateCurrentRow runs while the row is still in the grid and before
                        ' the delete statement executes.
                        RecalculateCurrentRow()
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20603() & _currentRecordId, True, True, StringTable.EmptyText())
                        ' The grid row is removed only after the delete statement has run, so a
                        ' failure there jumps to the Catch with the grid unchanged.
                        _currentRowIndex = DGV.CurrentRow.Index
                        DGV.Rows.RemoveAt(_currentRowIndex)
                        UpdateButtonStates()
                    End If
                End If
            End If
        Catch
        End Try
        ' The empty Catch above discards any error silently, and focus returns to the grid either
        ' way.
        DGV.Focus()
    End Sub
    ''' <summary>
    ''' Reads one row by _currentRecordId and calls Read once. If there is no row, no control
    ''' changes. The core fields are read directly, so a failure among them reaches the outer Catch
    ''' and a message. Each optional group sits in its own empty Try, so a missing or unconvertible
    ''' column skips only that group. The Finally always closes the shared command and reader.
    ''' </summary>
    Private Sub LoadRecordDetails()
        Try
            DataHelpers.ConnectionHolder2.command = New OleDbCommand(StringTable.StringAt20604() & _currentRecordId, DataHelpers.ConnectionHolder2.connectionString)
            DataHelpers.ConnectionHolder2.reader = DataHelpers.ConnectionHolder2.command.ExecuteReader
            DataHelpers.ConnectionHolder2.reader.Read()
            If DataHelpers.ConnectionHolder2.reader.HasRows Then
                _currentRecordId = DataHelpers.ConnectionHolder2.reader(StringTable.IdField())
                OffsetZ = DataHelpers.ConnectionHolder2.reader(StringTable.CachedString784())
                OffsetY = DataHelpers.ConnectionHolder2.reader(StringTable.GetString8642())
                Me.txtDate.Text = ToolModule.SetDateInShowFormat(DataHelpers.ConnectionHolder2.reader(StringTable.DateField()))
                Me.txtDocNo.Text = DataHelpers.ConnectionHolder2.reader(StringTable.DocNoField())
                ' The stored book number is 1-based, so a stored 2 selects index 1.
                Me.cboBook.SelectedIndex = DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1315()) - 1
                Me.hlpAccount.SetHelpValue(OffsetY)
                hlpParty.SetHelpValue(OffsetZ)
                Try
                    ' Mode takes the second-to-last help value; if HelpValues has fewer than two
                    ' elements, the index is invalid and Mode keeps its previous value.
                    Mode = hlpParty.HelpValues(hlpParty.HelpValues.Length - 2)
                Catch ex As Exception

                End Try
                Me.txtDetail1.Text = DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2502())
                Me.txtDetail2.Text = DataHelpers.ConnectionHolder2.reader(StringTable.CachedString732())
                Me.txtDetail3.Text = DataHelpers.ConnectionHolder2.reader(StringTable.GetString3837())
                Me.txtDetail4.Text = DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1283())
                Me.txtDetail5.Text = DataHelpers.ConnectionHolder2.reader(StringTable.GetString3836())
                Me.txtDetail6.Text = DataHelpers.ConnectionHolder2.reader(StringTable.GetString4681())
                Me.txtDetail7.Text = DataHelpers.ConnectionHolder2.reader(StringTable.GetString8640())
                Me.txtDetail8.Text = DataHelpers.ConnectionHolder2.reader(StringTable.CachedString767())
                ' Unchecking first means a failed read below leaves the record shown as not
                ' approved.
                Me.chkApproved.Checked = False
                Try
                    ' Any stored value above zero counts as approved; approval note and approver
                    ' are filled only in that case.
                    Me.chkApproved.Checked = IIf(DataHelpers.ConnectionHolder2.reader(StringTable.StringAt6533()) > 0, True, False)
                    If Me.chkApproved.Checked Then
                        Me.txtApprovalNote.Text = DataHelpers.ConnectionHolder2.reader(StringTable.StringAt6439()).ToString.Trim
                        Me.txtApprovedBy.Text = DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7613()).ToString.Trim
                    Else
                        Me.txtApprovalNote.Text = StringTable.EmptyText()
                        Me.txtApprovedBy.Text = StringTable.EmptyText()
                        ' For an unapproved record, the party is re-set from OffsetZ when positive
                        ' and cleared otherwise.
                        If OffsetZ > 0 Then
                            hlpParty.SetHelpValue(OffsetZ)
                        Else
                            Me.hlpParty.Text = StringTable.EmptyText()
                        End If
                    End If
                Catch
                End Try
                Try
                    ' The stored value is converted with Val and shifted down by one, so a stored
                    ' "2" selects index 1.
                    Me.cboEntryType.SelectedIndex = Val(DataHelpers.ConnectionHolder2.reader(StringTable.GetCachedString7823())) - 1
                Catch
                End Try
                Try
                    Me.cboPriority.SelectedIndex = DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2388()) - 1
                Catch
                End Try
                Try
                    Me.GstCreditCheck.Checked = IIf(DataHelpers.ConnectionHolder2.reader(StringTable.GetString14429()) = 1, True, False)
                Catch
                End Try
                Try
                    Me.txtGstNo.Text = DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1303())
                    Me.TdsBox.Text = DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7603())
                    Me.hlpCategory.SetHelpValue(DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7658()))
                    Me.txtCategoryNote.Text = DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7604()).ToString.Trim
                Catch
                End Try
                Try
                    Me.txtNote1.Text = DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2417()).ToString
                    Me.txtNote2.Text = DataHelpers.ConnectionHolder2.reader(StringTable.StringAt7202()).ToString
                    ' Unlike cboEntryType, these option boxes use the stored value directly as the
                    ' index, with no shift.
                    Me.cboOption1.SelectedIndex = Val(DataHelpers.ConnectionHolder2.reader(StringTable.StringAt20605()).ToString)
                    Me.txtDetail9.Text = DataHelpers.ConnectionHolder2.reader(StringTable.DecodedText3294())
                    Me.cboOption2.SelectedIndex = Val(DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1406()).ToString)
                Catch
                End Try
                Try
                    Me.cboOption3.SelectedIndex = Val(DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1314()).ToString)
                Catch
                    ' Any failure selects the first option instead of keeping the previous
                    ' record's choice.
                    Me.cboOption3.SelectedIndex = 0
                End Try
                Try
                    ' The linked fields are blanked before the check, so a record without a link
                    ' does not show the previous record's link details.
                    Me.hlpLinkedEntry.Text = StringTable.EmptyText()
                    Me.txtLinkedInfo2.Text = StringTable.EmptyText()
                    Me.txtLinkedInfo3.Text = StringTable.EmptyText()
                    Me.txtLinkedInfo4.Text = StringTable.EmptyText()
                    Me.txtLinkedInfo5.Text = StringTable.EmptyText()
                    Me.chkLinked.Checked = False
                    ' A linked id above zero marks the record as linked and hides the standalone
                    ' option.
                    If DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1317()) > 0 Then
                        Me.chkLinked.Checked = True
                        Me.chkStandalone.Checked = False
                        Me.chkStandalone.Visible = False
                        ' A link kind of 2 uses one lookup query and fills three info boxes; any
                        ' other kind uses a different query and fills five.
                        If Val(DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7670()).ToString) = 2 Then
                            Me.rdoLinkedKind2.Checked = True
                            ' A second command and reader are opened while the main reader is
                            ' still open. The Finally disposes and closes them even when the
                            ' lookup row is missing.
                            Dim vSQLCommand As New OleDbCommand(StringTable.LazyString2191() & DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1317()), DataHelpers.ConnectionHolder2.connectionString)
                            Dim vSQLReader As OleDbDataReader = vSQLCommand.ExecuteReader
                            Try
                                vSQLReader.Read()
                                If vSQLReader.HasRows Then
                                    Me.hlpLinkedEntry.SetHelpValue(vSQLReader(StringTable.CachedString793()))
                                    Me.txtLinkedInfo3.Text = vSQLReader(StringTable.CachedString725())
                                    Me.txtLinkedInfo4.Text = vSQLReader(StringTable.CachedString730())
                                    Me.txtLinkedInfo5.Text = vSQLReader(StringTable.CachedString767()).ToString.Trim
                                End If
                            Finally
                                vSQLCommand.Dispose()
                                vSQLReader.Close()
                            End Try
                        Else
                            Me.rdoLinkedKind1.Checked = True
                            Dim vSQLCommand As New OleDbCommand(StringTable.CachedText1248() & DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1317()), DataHelpers.ConnectionHolder2.connectionString)
                            Dim vSQLReader As OleDbDataReader = vSQLCommand.ExecuteReader
                            Try
                                vSQLReader.Read()
                                If vSQLReader.HasRows Then
                                    Me.hlpLinkedEntry.SetHelpValue(vSQLReader(StringTable.CachedString793()))
                                    Me.txtLinkedInfo1.Text = vSQLReader(StringTable.CachedString763())
                                    Me.txtLinkedInfo2.Text = vSQLReader(StringTable.CachedString765())
                                    Me.txtLinkedInfo3.Text = vSQLReader(StringTable.CachedString725())
                                    Me.txtLinkedInfo4.Text = vSQLReader(StringTable.CachedString730())
                                    Me.txtLinkedInfo5.Text = vSQLReader(StringTable.CachedString767()).ToString.Trim
                                End If
                            Finally
                                vSQLCommand.Dispose()
                                vSQLReader.Close()
                            End Try
                        End If
                    End If
                Catch
                End Try
                Try
                    Me.txtRemarks.Text = DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2460())
                    Me.cboEntryKind.SelectedIndex = DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2456())
                Catch
                End Try
                Try
                    Me.AddLessBox.Text = DataHelpers.ConnectionHolder2.reader(StringTable.StringAt20606())
                Catch
                End Try
                Try
                    ' This is the OffsetX value that BeginEditRecord tests after the load to
                    ' decide which controls to lock.
                    OffsetX = DataHelpers.ConnectionHolder2.reader(StringTable.GetString11834())
                Catch
                End Try
                ' LoadDetails runs while the main reader is still open, before the Finally closes
                ' it.
                LoadDetails()
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        Finally
            DataHelpers.CloseCommand(DataHelpers.ConnectionHolder2.command, DataHelpers.ConnectionHolder2.reader, Nothing)
        End Try
    End Sub
    Private Sub HandleKeyDown2(sender As Object, e As KeyEventArgs)
        ' Only the sender and key code are passed on; modifier keys are not forwarded.
        DataHelpers.HandleShortcutKey(sender, e.KeyCode)
    End Sub
    ''' <summary>
    ''' Writes one record into a grid row. When a reader is passed in, it must already be positioned
    ''' on its row; rowIndexRefresh names the target row, and the caller keeps ownership of the
    ''' reader. Without a reader, the method appends a row in new-entry mode or uses the current
    ''' cell's row in edit mode. It then queries by that row's id, using _currentDocNo as the query
    ''' prefix.
    ''' </summary>
    Private Sub FillGridRow(Optional rowIndexRefresh As Integer = 0, Optional ByVal SQLReader As OleDbDataReader = Nothing)
        Dim SQLState As OleDbCommand = Nothing
        ' The id is captured up front and written into the id cell of an appended row, so the
        ' lookup below can find the new record.
        Dim _IDValue As Integer = _currentRecordId
        Try
            If IsNothing(SQLReader) Then
                If Not _isBusy Then
                    DGV.Rows.Add(1)
                    rowIndexRefresh = DGV.RowCount - 1
                    DGV.Item(ColId.Name, rowIndexRefresh).Value = _IDValue
                Else
                    rowIndexRefresh = DGV.CurrentCell.RowIndex
                End If
                SQLState = New OleDbCommand(_currentDocNo & StringTable.GetString1079() & DGV.Item(ColId.Name, rowIndexRefresh).Value, DataHelpers.ConnectionHolder2.connectionString)
                SQLReader = SQLState.ExecuteReader
                SQLReader.Read()
            End If
            If SQLReader.HasRows Then
                DGV.Rows(rowIndexRefresh).Cells(ColId.Name).Value = SQLReader(StringTable.IdField())
                DGV.Rows(rowIndexRefresh).Cells(ColSerial.Name).Value = SQLReader(StringTable.CachedString784())
                DGV.Rows(rowIndexRefresh).Cells(ColLockFlag.Name).Value = SQLReader(StringTable.GetString11834())
                ' A book value of 2 shows one label and any other value shows the other.
                DGV.Rows(rowIndexRefresh).Cells(ColEntryTypeText.Name).Value = IIf(SQLReader(StringTable.CachedText1315()) = 2, StringTable.GetString3807(), StringTable.CachedText1437())
                DGV.Rows(rowIndexRefresh).Cells(ColDate.Name).Value = SQLReader(StringTable.DateField())
                ' The raw date goes to ColDate and the formatted date to ColDateShown, the column
                ' that BeginNewRecord positions on.
                DGV.Rows(rowIndexRefresh).Cells(ColDateShown.Name).Value = Me.txtDate.SetDateInShowFormat(SQLReader(StringTable.DateField()), True)
                DGV.Rows(rowIndexRefresh).Cells(ColDocNo.Name).Value = SQLReader(StringTable.DocNoField())
                DGV.Rows(rowIndexRefresh).Cells(ColBookIndex.Name).Value = SQLReader(StringTable.CachedText1315())
                DGV.Rows(rowIndexRefresh).Cells(ColAccountId.Name).Value = SQLReader(StringTable.GetString8642())
                DGV.Rows(rowIndexRefresh).Cells(ColAccount2.Name).Value = SQLReader(StringTable.GetString8641())
                DGV.Rows(rowIndexRefresh).Cells(ColLinked.Name).Value = SQLReader(StringTable.LinkField())
                DGV.Rows(rowIndexRefresh).Cells(ColInfo1.Name).Value = SQLReader(StringTable.StringAt6454())
                DGV.Rows(rowIndexRefresh).Cells(ColInfo2.Name).Value = SQLReader(StringTable.CachedText6028())
                DGV.Rows(rowIndexRefresh).Cells(ColInfo3.Name).Value = SQLReader(StringTable.ResourceString14228())
                DGV.Rows(rowIndexRefresh).Cells(ColDetail1.Name).Value = SQLReader(StringTable.GetStringSlot2502())
                DGV.Rows(rowIndexRefresh).Cells(ColDetail2.Name).Value = SQLReader(StringTable.CachedString732())
                DGV.Rows(rowIndexRefresh).Cells(ColDetail3.Name).Value = SQLReader(StringTable.GetString3837())
                DGV.Rows(rowIndexRefresh).Cells(ColDetail4.Name).Value = SQLReader(StringTable.CachedText1283())
                DGV.Rows(rowIndexRefresh).Cells(ColDetail5.Name).Value = SQLReader(StringTable.GetString3836())
                DGV.Rows(rowIndexRefresh).Cells(ColDetail6.Name).Value = SQLReader(StringTable.GetString4681())
                DGV.Rows(rowIndexRefresh).Cells(ColDetail7.Name).Value = SQLReader(StringTable.GetString8640())
                DGV.Rows(rowIndexRefresh).Cells(ColBookIndex.Name).Value = SQLReader(StringTable.CachedText1315())
                DGV.Rows(rowIndexRefresh).Cells(ColDetail8.Name).Value = SQLReader(StringTable.CachedString767())
                DGV.Rows(rowIndexRefresh).Cells(ColDetail9.Name).Value = SQLReader(StringTable.DecodedText3294())
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        ' SQLState is set only when this method opened its own query, so a reader supplied by the
        ' caller is never closed here, and the button refresh is skipped in that case.
        If Not IsNothing(SQLState) Then
            Dim SQLConn As OleDbConnection = Nothing
            DataHelpers.CloseCommand(SQLState, SQLReader, SQLConn)
            UpdateButtonStates()
        End If
    End Sub

End Class
End Namespace
