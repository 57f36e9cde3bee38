Namespace App.Forms
Partial Public Class EntryForm2
    Inherits Form

    Private _batchSequence As Integer


    Private Sub SaveRecord2(ByVal sender As Object, ByVal e As EventArgs)

        Try

            RecalculateTotals2()

            If _currentId = 0 Then

                _currentId = DataHelpers.GetIntScalar(DataHelpers.Db.connectionString, _recordKey, True)

            End If

            _discountCode = Me.ItemHelpBox.HelpValues(Me.ItemHelpBox.HelpValues.Length - 1)

            If Me.ItemHelpBox.Text.Trim = Localization.StringTable.EmptyText() Then

                MsgBox(Localization.StringTable.LocalizedText7690, MsgBoxStyle.Information)

                Me.ItemHelpBox.Focus()

            ElseIf Me.QuantityBox.Value() = 0 And Me.ExtraQtyBox1.Value() = 0 And Me.ExtraQtyBox2.Value() = 0 And Me.ExtraQtyBox3.Value() = 0 And Me.EntryTypeCombo.SelectedIndex <> 3 Then

                MsgBox(Localization.StringTable.LocalizedText7691, MsgBoxStyle.Information, Localization.StringTable.GetString1067)

                Me.QuantityBox.Focus()

            ElseIf Me.RateBox.Value() = 0 And Me.ExtraRateBox.Value() = 0 And Me.EntryTypeCombo.SelectedIndex <> 3 Then

                MsgBox(Localization.StringTable.LocalizedText7693, MsgBoxStyle.Information, Localization.StringTable.GetString1067)

                Me.RateBox.Focus()

            ElseIf Me.AmountBox.Value() = 0 And Me.EntryTypeCombo.SelectedIndex = 3 Then

                MsgBox(Localization.StringTable.CachedString29140, MsgBoxStyle.Information, Localization.StringTable.GetString1067)

                Me.AmountBox.Focus()

            Else

                If Me.EntryTypeCombo.SelectedIndex = 3 Then

                    Me.QuantityBox.Text = 1

                    Me.RateBox.Text = Me.AmountBox.Text

                End If


                If Not _hasChanges Then

                    _currentRecordId = DataHelpers.GetIntScalar(DataHelpers.Db.connectionString, Localization.StringTable.CachedText6159(), True)

                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, Localization.StringTable.CachedString14913() & _currentRecordId & Localization.StringTable.GetString1076() & PeriodId & Localization.StringTable.GetString1076() & _columnWidthB & Localization.StringTable.GetString1076() & _currentId & Localization.StringTable.SqlClose(), True, True, Localization.StringTable.EmptyText())

                Else

                    LoadDetail(_currentRecordId)

                End If

                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, Localization.StringTable.CachedString14914() & Me.NameTextBox.Text.Trim.Replace("'", "''") & Localization.StringTable.GetString1087() & _batchNumber & Localization.StringTable.LocalizedText7715() & _batchSequence & Localization.StringTable.LocalizedText7716() & _discountCode & Localization.StringTable.SqlPart01() & Me.ItemHelpBox.Text.Replace("'", "''") & Localization.StringTable.SqlPart02() & DataHelpers.LookupScalar(DataHelpers.DataConnection.connectionString, Localization.StringTable.LookupString15184() & _discountCode, True) & Localization.StringTable.GetString1094() & Localization.StringTable.SqlPart03() & Me.DescriptionBox.Text.Replace("'", "''") & Localization.StringTable.GetString1094() & Localization.StringTable.GetString8585() & Me.QuantityBox.Value() & Localization.StringTable.SqlPart04() & Me.RateBox.Value() & Localization.StringTable.GetString1076() & Localization.StringTable.CachedString14919() & Me.ExtraQtyBox1.Value() & Localization.StringTable.CachedString14921() & Me.ExtraQtyBox2.Value() & Localization.StringTable.CachedString14923() & Me.ExtraQtyBox3.Value() & Localization.StringTable.GetString1076() & Localization.StringTable.CachedString14929() & Me.ExtraRateBox.Value() & Localization.StringTable.SqlPart05() & Me.ExtraValueBox.Value() & Localization.StringTable.GetString1076() & Localization.StringTable.GetString1097() & Me.Remarks1Box.Text.Trim.Replace("'", "''") & Localization.StringTable.GetString1094() & Localization.StringTable.CachedString14936() & Me.Remarks2Box.Text.Trim.Replace("'", "''") & Localization.StringTable.GetString1059() & Localization.StringTable.GetString1100() & _currentRecordId, True, True, Localization.StringTable.EmptyText())

                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, Localization.StringTable.ResourceString14249() & Me.EntryDate.SetDateInSaveFormat & Localization.StringTable.CachedText1460() & _currentRecordId, True, True, Localization.StringTable.EmptyText())

                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, Localization.StringTable.CachedString14941() & Me.SelectionCombo1.SelectedIndex + 1 & Localization.StringTable.LocalizedText7720() & Me.SelectionCombo2.SelectedIndex + 1 & Localization.StringTable.CachedString14942() & Me.EntryBox13.Value() & Localization.StringTable.CachedString14943() & Me.EntryBox12.Value() & Localization.StringTable.CachedString14944() & Me.EntryBox10.Value() & Localization.StringTable.CachedString14945() & Me.EntryBox09.Value() & Localization.StringTable.CachedString14946() & Me.EntryBox30.Value() & Localization.StringTable.CachedString14947() & Me.EntryBox29.Value() & Localization.StringTable.CachedString14948() & Me.EntryBox20.Value() & Localization.StringTable.CachedString14949() & Me.EntryBox18.Value() & Localization.StringTable.CachedString14950() & Me.EntryBox26.Value() & Localization.StringTable.CachedString14951() & Me.EntryBox24.Value() & Localization.StringTable.CachedString14952() & Me.EntryBox25.Value() & Localization.StringTable.CachedString14953() & Me.EntryBox23.Value() & Localization.StringTable.SqlPart06() & Me.EntryBox04.Value() & Localization.StringTable.GetString1046() & _currentRecordId, True, True, Localization.StringTable.EmptyText())

                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, Localization.StringTable.CachedString14954() & Me.EntryBox02.Value() & Localization.StringTable.CachedString29141() & Me.EntryBox00.Value() & Localization.StringTable.GetString1046() & _currentRecordId, True, True, Localization.StringTable.EmptyText())

                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, Localization.StringTable.CachedString29142() & Me.EntryBox45.Value() & Localization.StringTable.CachedString29143() & Me.EntryBox44.Value() & Localization.StringTable.GetString1046() & _currentRecordId, True, True, Localization.StringTable.EmptyText())

                If Me.ApplyAmountsCheck.Checked Then

                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, Localization.StringTable.CachedString14955() & _amounts(1) & Localization.StringTable.CachedString14956() & _amounts(2) & Localization.StringTable.CachedString14958() & _amounts(3) & Localization.StringTable.CachedString14960() & _amounts(4) & Localization.StringTable.CachedString14962() & _amounts(5) & Localization.StringTable.CachedString14963() & _amounts(6) & Localization.StringTable.GetString1046() & _currentRecordId, True, True, Localization.StringTable.EmptyText())

                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, Localization.StringTable.CachedString29144() & _amounts(7) & Localization.StringTable.GetString1046() & _currentRecordId, True, True, Localization.StringTable.EmptyText())

                Else

                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, Localization.StringTable.CachedString29145() & _currentRecordId, True, True, Localization.StringTable.EmptyText())

                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, Localization.StringTable.CachedString29146() & _currentRecordId, True, True, Localization.StringTable.EmptyText())

                End If

                BalanceTools.UpdateBalance(_discountCode, Me.QuantityBox.Value, CInt(BalanceTools.Choice11), _columnWidthB, Nothing)

                Me.LoadRowFromReader(0, Nothing)

                UpdateButtonStates()

                Me.LoadSavedTotals(sender, e)

            End If

        Catch ex As Exception

            MsgBox(Err.Description, MsgBoxStyle.Information, Localization.StringTable.GetString1156)

        End Try

    End Sub

    Private Sub StartNewRecord(ByVal sender As Object, ByVal e As EventArgs)
        Try

            Me.ModeLabel.Text = Localization.StringTable.CachedString598()

            Me.BrowsePanel.Enabled = False

            Me.EntryPanel.Visible = True

            Me.EntryPanel.BringToFront()

            DataHelpers.PositionPanel(Me, Me.EntryPanel)

            _clearanceCode = Me.ItemsGrid.RowCount

            _currentRecordId = 0

            _rowCounter = 0

            _hasChanges = False

            Me.ExtraQtyBox2.Text = 0

            Me.ExtraQtyBox1.Text = 0

            Me.ExtraQtyBox3.Text = 0

            Me.ExtraRateBox.Text = 0

            Me.ExtraValueBox.Text = 0

            Me.SelectionCombo1.SelectedIndex = 1

            Me.SelectionCombo2.SelectedIndex = 1

            Me.ItemHelpBox.Focus()

        Catch ex As Exception

            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)

        End Try

    End Sub

    Private Sub StartEditRecord(ByVal sender As Object, ByVal e As EventArgs)

        Try

            Me.ModeLabel.Text = Localization.StringTable.CachedString29147()

            _hasChanges = True

            If Not IsNothing(Me.ItemsGrid.CurrentCell) Then

                _clearanceCode = Me.ItemsGrid.CurrentCell.RowIndex

                _eighthCounter = Me.ItemsGrid.CurrentCell.ColumnIndex

            End If

            Me.BrowsePanel.Enabled = False

            Me.EntryPanel.Visible = True

            Me.EntryPanel.BringToFront()

            LoadRecordFromGrid()

            Me.ItemHelpBox.Focus()

        Catch ex As Exception

            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)

        End Try

    End Sub

    Private Sub DeleteRecord(ByVal sender As Object, ByVal e As EventArgs)

        Try

            Me.ItemsGrid.Focus()

            If MsgBox(Localization.StringTable.LocalizedText7586, MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Localization.StringTable.CachedText1255()) = MsgBoxResult.Yes Then

                If MsgBox(Localization.StringTable.CachedText1256, MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Localization.StringTable.CachedText1255()) = MsgBoxResult.Yes Then

                    _currentRecordId = Me.ItemsGrid.CurrentRow.Cells(Me.RecordIdColumn.Name).Value

                    Me.LoadDetail(_currentRecordId)

                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, Localization.StringTable.CachedString14965() & _currentRecordId, True, True, Localization.StringTable.EmptyText())

                    _clearanceCode = Me.ItemsGrid.CurrentRow.Index

                    Me.ItemsGrid.Rows.RemoveAt(_clearanceCode)

                    UpdateButtonStates()

                End If

            End If

        Catch ex As Exception

            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)

        End Try

        Me.ItemsGrid.Focus()

    End Sub

    Private Sub LoadRecordFromGrid()

        Try

            _currentRecordId = Me.ItemsGrid.CurrentRow.Cells(Me.RecordIdColumn.Name).Value

            _discountCode = Me.ItemsGrid.CurrentRow.Cells(Me.ItemIdColumn.Name).Value

            Me.ItemHelpBox.SetHelpValue(Me.ItemsGrid.CurrentRow.Cells(Me.ItemIdColumn.Name).Value)

            Me.QuantityBox.Text = Me.ItemsGrid.CurrentRow.Cells(Me.GridColumn49.Name).Value

            Me.RateBox.Text = Me.ItemsGrid.CurrentRow.Cells(Me.GridColumn50.Name).Value

            Me.AmountBox.Text = Math.Round(Me.QuantityBox.Value * Me.RateBox.Value, 2)

            Me.ExtraQtyBox1.Text = Me.ItemsGrid.CurrentRow.Cells(Me.GridColumn54.Name).Value

            Me.ExtraQtyBox2.Text = Me.ItemsGrid.CurrentRow.Cells(Me.GridColumn55.Name).Value

            Me.ExtraQtyBox3.Text = Me.ItemsGrid.CurrentRow.Cells(Me.GridColumn56.Name).Value

            Me.ExtraRateBox.Text = Me.ItemsGrid.CurrentRow.Cells(Me.GridColumn57.Name).Value

            Me.ExtraValueBox.Text = Me.ItemsGrid.CurrentRow.Cells(Me.GridColumn58.Name).Value

            Me.Remarks1Box.Text = Me.ItemsGrid.CurrentRow.Cells(Me.GridColumn52.Name).Value

            Me.Remarks2Box.Text = Me.ItemsGrid.CurrentRow.Cells(Me.GridColumn53.Name).Value

            Dim command As OleDb.OleDbCommand = Nothing

            Dim reader As OleDb.OleDbDataReader = Nothing

            command = New OleDb.OleDbCommand(_baseQuery & Localization.StringTable.GetString1079 & _currentRecordId, DataHelpers.Db.connectionString)

            Try

            reader = command.ExecuteReader()

            reader.Read()

            If reader.HasRows Then

                Me.SelectionCombo1.SelectedIndex = reader.Item(Localization.StringTable.CachedText1315) - 1

                Me.SelectionCombo2.SelectedIndex = reader.Item(Localization.StringTable.CachedText6108) - 1

                Me.EntryBox10.Text = reader.Item(Localization.StringTable.CachedString29096)

                Me.EntryBox09.Text = reader.Item(Localization.StringTable.CachedString29097)

                Me.EntryBox13.Text = reader.Item(Localization.StringTable.CachedString29094)

                Me.EntryBox12.Text = reader.Item(Localization.StringTable.CachedString29095)

                Me.EntryBox30.Text = reader.Item(Localization.StringTable.CachedString14839)

                Me.EntryBox29.Text = reader.Item(Localization.StringTable.CachedString14841)

                Me.EntryBox20.Text = reader.Item(Localization.StringTable.CachedString14846)

                Me.EntryBox18.Text = reader.Item(Localization.StringTable.CachedString14848)

                Me.EntryBox26.Text = reader.Item(Localization.StringTable.CachedString14850)

                Me.EntryBox24.Text = reader.Item(Localization.StringTable.CachedString14852)

                Me.EntryBox25.Text = reader.Item(Localization.StringTable.CachedString14854)

                Me.EntryBox23.Text = reader.Item(Localization.StringTable.CachedString14856)

                Me.EntryBox04.Text = reader.Item(Localization.StringTable.GetStringSlot2478)

                Me.EntryBox45.Text = reader.Item(Localization.StringTable.CachedString14860)

                Me.EntryBox44.Text = reader.Item(Localization.StringTable.CachedString14862)

            End If

            RecalculateTotals2()

            Finally

            If reader IsNot Nothing Then reader.Close()

            command.Dispose()

            End Try

        Catch ex As Exception

            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)

        End Try

    End Sub

    Private Sub GridKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)

        If Me.ItemsGrid.Rows.Count > 0 Then

            If e.KeyCode = Keys.Enter Then

                If Me.EditButton.Enabled Then

                    e.Handled = True

                    Me.StartEditRecord(sender, e)

                End If

            End If

        End If

    End Sub

    Private Sub CategoryChanged(ByVal sender As Object, ByVal e As EventArgs)

        If Me.CategoryCombo.SelectedIndex = 0 Then

            Me.LinkedPanel.Enabled = False

            Me.LinkedCheck.Enabled = False

            Me.LinkedCheck.Checked = False

        Else

            Me.LinkedCheck.Checked = True

            Me.LinkedPanel.Enabled = True

            Me.LinkedCheck.Enabled = True

        End If

    End Sub

End Class
End Namespace
