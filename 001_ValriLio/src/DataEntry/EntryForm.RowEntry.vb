Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class EntryForm
    Inherits System.Windows.Forms.Form

    Public Sub LoadRecords()
        Try

            Dim aagc As OleDbCommand = Nothing
            Dim aagd As New BindingSource
            Dim aage As OleDbDataReader
            Dim lk As Integer = 0
            Dim nay As Boolean = False
            Dim agt As Integer = 0
            If DataHelpers.baseCommandText = StringTable.EmptyText Then
                aagc = New OleDbCommand(_commandText, DataHelpers.Db.connectionString)
            Else
                aagc = New OleDbCommand(DataHelpers.baseCommandText, DataHelpers.Db.connectionString)
            End If

            aage = aagc.ExecuteReader
            Try

            dtgrid.Rows.Clear()

            Do While aage.Read
                nay = True
                If cbomon.SelectedIndex > 0 Then
                    agt = GetMon(aage(StringTable.StringAt7246), True)
                    nay = IIf(agt = cbomon.SelectedIndex + IIf(cbomon.SelectedIndex > 9, -9, 3), True, False)

                End If

                If nay And ckbinv.Checked And txtst.Text.Trim <> StringTable.EmptyText Then
                    nay = IIf(aage(StringTable.LazyString2009) = txtst.HelpValues(txtst.HelpValues.Length - 1), True, False)

                End If
                Try
                    If nay And SecondHelpBox.Text.Trim <> StringTable.EmptyText Then
                        nay = IIf(aage(StringTable.StringAt6489) = SecondHelpBox.HelpValues(SecondHelpBox.HelpValues.Length - 1), True, False)

                    End If
                Catch
                End Try


                If nay = True Then
                    dtgrid.Rows.Add(1)

                    LoadRecordRow(lk, aage)
                    lk += 1

                End If

            Loop
            Finally
            aage.Close()
            aagc.Dispose()
            End Try
            UpdateButtonStates2()

            dtgrid.Sort(GetCodeColumn, System.ComponentModel.ListSortDirection.Ascending)
        Catch ex As Exception

            MsgBox(Err.Description, MsgBoxStyle.Critical)

        End Try

        CurrentCount = dtgrid.RowCount

    End Sub

    Private Sub UpdateButtonStates2()

        If dtgrid.Rows.Count <= 0 Then
            pbnew.Enabled = False
            pbed.Enabled = False
            pbref.Enabled = False
            pbsvster.Enabled = False
        Else
            pbtital.Enabled = True
            pbnew.Enabled = True
            pbed.Enabled = True
            pbsvster.Enabled = True
            pbref.Enabled = True
            If SavedRowIndex < dtgrid.RowCount And dtgrid.Columns(SavedColumnIndex).Visible = True Then
                dtgrid.Item(SavedColumnIndex, SavedRowIndex).Selected = True
            End If

        End If

        labcount.Text = dtgrid.RowCount

    End Sub

    Private Sub BeginNewRecord2(ByVal sender As Object, ByVal e As System.EventArgs)
        grpwin.Enabled = False
        grpentry.Enabled = True
        txtat.Text = StringTable.EmptyText
        txtan.Text = StringTable.EmptyText
        txtqty.Text = StringTable.EmptyText
        txtpri.Text = StringTable.EmptyText
        txtamt.Text = StringTable.EmptyText
        NinthTextBox.Text = StringTable.EmptyText
        EighthTextBox.Text = StringTable.EmptyText
        StartDate.Text = StringTable.EmptyText
        ThirdHelpBox.Text = StringTable.EmptyText
        HintLabel.Text = StringTable.EmptyText
        ckbactive.Checked = True
        _currentRowIndex = dtgriddet.RowCount
        _columnIndex = 0
        _documentNumber = 0
        _isLocked = False
        txtat.Focus()

    End Sub

    Private Sub BeginEditRecord(ByVal sender As Object, ByVal e As EventArgs)
        If Not IsNothing(dtgriddet.CurrentCell) Then
            _currentRowIndex = dtgriddet.CurrentCell.RowIndex
            _columnIndex = dtgriddet.CurrentCell.ColumnIndex
        End If

        pbok.Text = StringTable.StringAt20450
        grpwin.Enabled = False
        grpentry.Enabled = True
        _isLocked = True
        txtat.Focus()
    End Sub

    Private Sub DeleteRecord(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If MsgBox(StringTable.LocalizedText7586, MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255) = vbYes Then

                If MsgBox(StringTable.CachedText1256, MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255) = vbYes Then

                    _currentRowIndex = dtgriddet.CurrentRow.Index
                    dtgriddet.Rows.RemoveAt(_currentRowIndex)
                    UpdateButtonStates()

                    RecalculateTotals2()

                End If


            End If
        Catch ex As Exception

        End Try

    End Sub


    Public Sub RecalculateTotals()
        If ckbvat.Checked = True Then
            txtamt.Enabled = True
            txtamt.BackColor = Color.White
            txtpri.Enabled = False
            txtpri.BackColor = Color.Gainsboro
            If txtqty.Value = 0 Then
                txtpri.Text = 0
            Else
                txtpri.Text = Math.Round(txtamt.Value / txtqty.Value, 2)
            End If
        Else
            txtpri.Enabled = True
            txtpri.BackColor = Color.White
            txtamt.Enabled = False
            txtamt.BackColor = Color.Gainsboro
            txtamt.Text = Math.Round(txtpri.Value * txtqty.Value, 2)
        End If
    End Sub

    Private Sub OnTotalsChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RecalculateTotals()
    End Sub


    Private Sub HandleKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        DataHelpers.ExecuteNonQuery(sender, e.KeyCode)
    End Sub

    Private Sub HandleEnterKey(ByVal sender As Object, ByVal e As KeyEventArgs)

        If dtgriddet.Rows.Count > 0 Then

            If e.KeyCode = Keys.Enter Then
                If pbmodify.Enabled = True Then
                    e.Handled = True
                    BeginEditRecord(sender, e)
                End If
            End If

        End If


    End Sub

    Private Sub OnValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        RecalculateTotals()

    End Sub


    Private Sub SaveRows()
        Try

            Dim aahe As String = StringTable.EmptyText
            Dim aap As String = StringTable.EmptyText

            aahe = GetStartDate.SetDateInSaveFormat
            aap = GetRemarksBox.Text.Trim
            Dim lk As Integer = 0
            For lk = 0 To dtgriddet.RowCount - 1
                CurrentSequence = Val(dtgriddet.Item(CostColumn.Name, lk).Value)
                If CurrentSequence > 0 Then
                    Dim nhw As Double = DataHelpers.LookupValue(CurrentSequence, aahe)
                    _documentNumber = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.NewIdQuery, -1)

                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.HeaderInsertStart & _documentNumber & StringTable.GetString1076 & _documentKind & StringTable.GetString1076 & _documentStatus & StringTable.GetString1076 & CurrentParentId & StringTable.HeaderInsertEnd, True, True, StringTable.GetString1077 & _documentNumber)

                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.DetailInsertStart & aahe & StringTable.DetailPart1 & aap & StringTable.GetString1087 & FirstHelpValue & StringTable.DetailPart2 & CurrentSequence & StringTable.DetailPart3 & dtgriddet.Item(IdColumn.Name, lk).Value & StringTable.GetString1094 & StringTable.GetString8582 & DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.LookupQuery1 & CurrentSequence, True) & StringTable.GetString1094 & StringTable.LocalizedText7717 & DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.LocalizedText7718 & CurrentSequence, True) & StringTable.LocalizedText7719 & nhw & StringTable.GetString1076 & StringTable.DetailPart4 & GetHelpBox.Text & StringTable.DetailPart5 & dtgriddet.Item(SkuColumn.Name, lk).Value & StringTable.DetailPart6 & dtgriddet.Item(DescriptionColumn.Name, lk).Value & StringTable.DetailPart7 & dtgriddet.Item(UnitColumn.Name, lk).Value & StringTable.GetString1076 & StringTable.GetString8817 & dtgriddet.Item(UnitColumn.Name, lk).Value & StringTable.GetString8818 & StringTable.StringAt20340 & DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.StringAt20341 & CurrentSequence, True) & StringTable.StringAt20347 & dtgriddet.Item(DescriptionColumn.Name, lk).Value & StringTable.DetailPart8 & dtgriddet.Item(UnitColumn.Name, lk).Value & StringTable.DetailPart9 & dtgriddet.Item(UnitColumn.Name, lk).Value & StringTable.GetString1100 & _documentNumber, True, True, StringTable.EmptyText)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.UpdateQueryStart & dtgriddet.Item(SellColumn.Name, lk).Value & StringTable.GetString1107 & _documentNumber, False, True, StringTable.EmptyText)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LocalizedText7736 & dtgriddet.Item(StockColumn.Name, lk).Value & StringTable.LocalizedText7737 & dtgriddet.Item(ReorderColumn.Name, lk).Value & StringTable.GetString1107 & _documentNumber, False, True, StringTable.EmptyText)

                    Try

                        If ImportModule.RecordValues(ImportModule.OptionKey1) = StringTable.GetString1018 And Val(dtgriddet.Item(LocationColumn.Name, lk).Value) > 0 Then
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LocalizedText7740 & dtgriddet.Item(LocationColumn.Name, lk).Value & StringTable.GetString1121 & _documentNumber, False, True, StringTable.EmptyText)
                            If (ImportModule.RecordValues(ImportModule.OptionKey2) = StringTable.GetString1018 And AutoStart) Or (ImportModule.RecordValues(ImportModule.OptionKey3) = StringTable.GetString1018 And Not AutoStart) Then
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LocalizedText7742 & dtgriddet.Item(SkuColumn.Name, lk).Value & StringTable.GetString1121 & dtgriddet.Item(LocationColumn.Name, lk).Value, False, True, StringTable.EmptyText)
                            End If
                        Else
                            Dim nux = Val(dtgriddet.Item(SkuColumn.Name, lk).Value) - Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LocalizedText7743 & _documentNumber, False))
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LocalizedText7744 & nux & StringTable.GetString1121 & _documentNumber, False, True, StringTable.EmptyText)
                        End If

                    Catch

                    End Try

                    Try


                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LocalizedText7779 & dtgriddet.Item(BatchColumn.Name, lk).Value & StringTable.LocalizedText7780 & dtgriddet.Item(ExpiryColumn.Name, lk).Value & StringTable.LocalizedText7781 & dtgriddet.Item(WeightColumn.Name, lk).Value & StringTable.LocalizedText7782 & dtgriddet.Item(SizeColumn.Name, lk).Value & StringTable.LocalizedText7783 & dtgriddet.Item(ColorColumn.Name, lk).Value & StringTable.LocalizedText7784 & dtgriddet.Item(BrandColumn.Name, lk).Value & StringTable.LocalizedText7785 & dtgriddet.Item(ModelColumn.Name, lk).Value & StringTable.LocalizedText7786 & dtgriddet.Item(SerialColumn.Name, lk).Value & StringTable.LocalizedText7787 & Val(dtgriddet.Item(StatusColumn.Name, lk).Value) & StringTable.LocalizedText7788 & Val(dtgriddet.Item(NoteColumn.Name, lk).Value) & StringTable.LocalizedText7789 & Val(dtgriddet.Item(DueColumn.Name, lk).Value) & StringTable.LocalizedText7790 & Val(dtgriddet.Item(OwnerColumn.Name, lk).Value) & StringTable.LocalizedText7791 & SetDateInSaveFormat(dtgriddet.Item(TagColumn.Name, lk).Value) & StringTable.LocalizedText7792 & SetDateInSaveFormat(dtgriddet.Item(TotalColumn.Name, lk).Value) & StringTable.GetString1135 & _documentNumber, False, True, StringTable.EmptyText)
                    Catch ex As Exception

                    End Try


                    If (ImportModule.RecordValues(ImportModule.OptionKey2) = StringTable.GetString1018 And AutoStart) Or (ImportModule.RecordValues(ImportModule.OptionKey3) = StringTable.GetString1018 And Not AutoStart) Then
                        ImportModule.ApplyAdjustment(CurrentSequence, dtgriddet.Item(SkuColumn.Name, lk).Value, BalanceTools.Choice11, _documentStatus, IIf(AutoStart, 9, 8))
                    End If

                End If

            Next

        Catch ex As Exception
            Throw
        End Try

    End Sub

End Class

End Namespace
