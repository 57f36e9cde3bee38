Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports mySWTOOL.melraRel
Imports Localization

Namespace App.Forms
Partial Public Class EntryForm
    Inherits Form

    Public ReceivingCardCode As Integer 'ma the kho nhap
    Public PrimaryRangeEnd As Integer
    Public GroupCode As Integer
    Dim IsEditMode As Boolean ' True:sua, False:them
    Public NoteText As String
    Public PricingMethod As String 'phuong phap tinh gia
    Dim HasPendingRows As Boolean

    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function

    Private Function ValidateAndSave() As Boolean
        Dim detailId As Integer
        Dim saved As Boolean = False
        Try
            '******************** KIEM TRA DU LIEU ****************************
            If InputBox.Text.Trim = StringTable.EmptyText() And OptionTwo.Checked And Not OptionFour.Checked Then
                MsgBox(StringTable.CachedString28018(), MsgBoxStyle.Information, StringTable.GetString1067())
                InputBox.Focus()
                GoTo ExitSave
            ElseIf FilterBox.Text.Trim = StringTable.EmptyText() And OptionTwo.Checked And Not OptionThree.Checked Then
                MsgBox(StringTable.CachedString28019(), MsgBoxStyle.Information, StringTable.GetString1067())
                FilterBox.Focus()
                GoTo ExitSave
            ElseIf ReceivingCardCode = SecondaryCode Then
                MsgBox(StringTable.GetString1056(), MsgBoxStyle.Information, StringTable.GetString1067())
                FilterBox.Focus()
                GoTo ExitSave
            ElseIf StartDate.IsBlankDate(StringTable.EmptyText(), False) Then
                MsgBox(StringTable.GetString1069(), MsgBoxStyle.Information, StringTable.GetString1067())
                StartDate.Focus()
                GoTo ExitSave
            ElseIf DateHelper.IsDateInRange(StartDate.Text, StringTable.GetString1070() & DataHelpers.currentPeriod, StringTable.GetString1071() & DataHelpers.currentPeriod + 1) = False Then
                StartDate.Focus()
                GoTo ExitSave
            ElseIf NoteBox.Value() = 0 And OptionOne.Checked Then
                MsgBox(StringTable.GetString1072(), MsgBoxStyle.Information, StringTable.GetString1067())
                NoteBox.Focus()
                GoTo ExitSave
            End If
            Try
                'Check trung so phieu
                For rowIndex As Integer = 0 To DetailGrid.RowCount - 1
                    If ReceivingCardCode = DetailGrid.Item(PriceColumn.Index, rowIndex).Value Then
                        If MsgBox(StringTable.GetString1059() & InputBox.Text & StringTable.CachedString28020() & DetailGrid.Item(QuantityColumn.Index, rowIndex).Value & StringTable.ConfirmSeparator() & StringTable.CachedText1528() & StringTable.CachedText1528() & StringTable.CachedString28021(), MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                            InputBox.Focus()
                            GoTo ExitSave
                        End If
                    ElseIf SecondaryCode = DetailGrid.Item(PriceColumn.Index, rowIndex).Value Then
                        If MsgBox(StringTable.GetString1059() & FilterBox.Text & StringTable.CachedString28020() & DetailGrid.Item(QuantityColumn.Index, rowIndex).Value & StringTable.ConfirmSeparator() & StringTable.CachedText1528() & StringTable.CachedText1528() & StringTable.CachedString28021(), MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                            FilterBox.Focus()
                            GoTo ExitSave
                        End If
                    End If

                Next
            Catch
            End Try
            'Xu ly so phieu nhap
            If IsEditMode = False Then
                CurrentRecordId = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ReceiptIdQuery(), -1)
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ReceiptInsertStart() & CurrentRecordId & StringTable.QueryEnd(), True, True, StringTable.EmptyText())
            Else
                Call ApplyStockChanges()
                If _stockChangesFailed Then GoTo ExitSave
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1244() & CurrentRecordId, True, True, StringTable.EmptyText())
            End If
            '*************************DANG HAM CHINH********************************
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ReceiptValuesStart() & CurrentRecordId & StringTable.IdSeparator() & CurrentRecordId & StringTable.DateSeparator() & StartDate.SetDateInSaveFormat() & StringTable.NameSeparator() & SqlText(NameBox.Text.Trim) & StringTable.CreditSeparator() & SecondaryCode & StringTable.DebitSeparator() & ReceivingCardCode & StringTable.RangeSeparator() & PrimaryRangeEnd & StringTable.GroupSeparator() & GroupCode & StringTable.GetString1092() & NoteBox.Value() & StringTable.InputSeparator() & SqlText(InputBox.Text) & StringTable.NoteSeparator() & NoteText & StringTable.FilterSeparator() & SqlText(FilterBox.Text) & StringTable.PricingSeparator() & PricingMethod & StringTable.RemarkSeparator() & SqlText(TotalBox.Text.Trim) & StringTable.GetString1107() & CurrentRecordId, True, True, StringTable.EmptyText())
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString14996() & IIf(OptionOne.Checked, 0, 1) & StringTable.CachedString14997() & IIf(OptionFour.Checked, 0, 1) & StringTable.GetString1100() & CurrentRecordId, True, True, StringTable.EmptyText())
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString28022() & FxDedComboBox.SelectedIndex & StringTable.GetString1121() & CurrentRecordId, False, True, StringTable.EmptyText())
            'ket thuc luu thong tin phieu

            If OptionTwo.Checked Then
                Dim cardCode As Integer
                Dim rangeCode As Integer
                Dim itemName As String
                Dim itemNote As String
                Dim dobg As Double

                Dim matp As String = TotalBox.Text.Trim
                RowsWritten = False
                For i As Integer = 0 To DetailGrid.RowCount - 1
                    cardCode = DetailGrid.Rows(i).Cells(PriceColumn.Name).Value
                    rangeCode = DetailGrid.Rows(i).Cells(TotalColumn.Name).Value
                    itemName = DetailGrid.Rows(i).Cells(ValueColumn.Name).Value
                    itemNote = DetailGrid.Rows(i).Cells(CodeColumn.Name).Value
                    dobg = DetailGrid.Rows(i).Cells(QuantityColumn.Name).Value
                    Try
                        If Not DetailGrid.Rows(i).Cells(Rem1Column.Name).Value.ToString.Trim = StringTable.EmptyText() Then matp = DetailGrid.Rows(i).Cells(Rem1Column.Name).Value.ToString.Trim
                    Catch
                    End Try

                    detailId = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString23433(), -1)
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.DetailInsertStart() & detailId & StringTable.GetString1076() & CurrentRecordId & StringTable.QueryEnd(), True, True, StringTable.EmptyText())
                    If OptionFour.Checked Then
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString23435() & detailId & StringTable.IdSeparator() & detailId & StringTable.DateSeparator() & StartDate.SetDateInSaveFormat() & StringTable.NameSeparator() & (SqlText(NameBox.Text.Trim) & StringTable.CreditSeparator() & SecondaryCode & StringTable.DebitSeparator() & cardCode & StringTable.RangeSeparator() & rangeCode & StringTable.GroupSeparator() & GroupCode & StringTable.GetString1092() & dobg & StringTable.InputSeparator() & SqlText(itemName) & StringTable.NoteSeparator() & SqlText(itemNote) & StringTable.FilterSeparator() & SqlText(FilterBox.Text) & StringTable.PricingSeparator() & PricingMethod & StringTable.RemarkSeparator() & SqlText(matp) & StringTable.GetString1107() & detailId), True, True, StringTable.EmptyText())
                        BalanceTools.WriteAmountLine(cardCode, BalanceTools.Choice13, BalanceTools.Choice11, dobg)
                        BalanceTools.WriteAmountLine(SecondaryCode, BalanceTools.BackupPrefix, BalanceTools.Choice11, dobg)
                        Call WriteAuditLog()
                        Dim a As Object = Nothing
                        a = New Object(9) {}
                        a(BalanceTools.AccountColumn) = StartDate.SetDateInSaveFormat()
                        a(BalanceTools.CategoryColumn) = StringTable.EmptyText()
                        a(BalanceTools.Choice56) = cardCode
                        a(BalanceTools.AmountColumn) = dobg
                        a(BalanceTools.Choice55) = NameBox.Text.Trim
                        a(BalanceTools.Choice53) = SecondaryCode
                        a(BalanceTools.Choice57) = matp
                        a(BalanceTools.Choice59) = CurrentRecordId

                        BalanceTools.WriteRecord(a, IIf(RowsWritten, False, True), BalanceTools.Choice62)
                    Else
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString23435() & detailId & StringTable.IdSeparator() & detailId & StringTable.DateSeparator() & StartDate.SetDateInSaveFormat() & StringTable.NameSeparator() & (SqlText(NameBox.Text.Trim) & StringTable.CreditSeparator() & cardCode & StringTable.DebitSeparator() & ReceivingCardCode & StringTable.RangeSeparator() & PrimaryRangeEnd & StringTable.GroupSeparator() & rangeCode & StringTable.GetString1092() & dobg & StringTable.InputSeparator() & SqlText(InputBox.Text) & StringTable.NoteSeparator() & NoteText & StringTable.FilterSeparator() & SqlText(itemName) & StringTable.PricingSeparator() & SqlText(itemNote) & StringTable.RemarkSeparator() & SqlText(matp) & StringTable.GetString1107() & detailId), True, True, StringTable.EmptyText())
                        BalanceTools.WriteAmountLine(cardCode, BalanceTools.BackupPrefix, BalanceTools.Choice11, dobg)
                        BalanceTools.WriteAmountLine(ReceivingCardCode, BalanceTools.Choice13, BalanceTools.Choice11, dobg)
                        Call WriteAuditLog()
                        Dim a As Object = Nothing
                        a = New Object(9) {}
                        a(BalanceTools.AccountColumn) = StartDate.SetDateInSaveFormat()
                        a(BalanceTools.CategoryColumn) = StringTable.EmptyText()
                        a(BalanceTools.Choice56) = ReceivingCardCode
                        a(BalanceTools.AmountColumn) = dobg
                        a(BalanceTools.Choice55) = NameBox.Text.Trim
                        a(BalanceTools.Choice53) = cardCode
                        a(BalanceTools.Choice57) = matp
                        a(BalanceTools.Choice59) = CurrentRecordId
                        BalanceTools.WriteRecord(a, IIf(RowsWritten, False, True), BalanceTools.Choice62)
                        '------------------------------------------------------------
                        Dim so As Integer = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString28023() & BalanceTools.Choice62 & StringTable.CachedString14884() & a(BalanceTools.Choice59), True)
                    End If
                    RowsWritten = True
                Next
            Else
                BalanceTools.WriteAmountLine(ReceivingCardCode, BalanceTools.Choice13, BalanceTools.Choice11, NoteBox.Value())
                BalanceTools.WriteAmountLine(SecondaryCode, BalanceTools.BackupPrefix, BalanceTools.Choice11, NoteBox.Value())
                Call WriteAuditLog()
                Dim a As Object = Nothing
                a = New Object(9) {}
                a(BalanceTools.AccountColumn) = StartDate.SetDateInSaveFormat()
                a(BalanceTools.CategoryColumn) = StringTable.EmptyText()
                a(BalanceTools.Choice56) = ReceivingCardCode
                a(BalanceTools.AmountColumn) = NoteBox.Value()
                a(BalanceTools.Choice55) = NameBox.Text.Trim
                a(BalanceTools.Choice53) = SecondaryCode
                a(BalanceTools.Choice57) = TotalBox.Text.Trim
                a(BalanceTools.Choice59) = CurrentRecordId
                'Save du lieu vao bang dang su dung
                BalanceTools.WriteRecord(a, IsEditMode, BalanceTools.Choice62)

            End If
            saved = True
ExitSave:
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156())
        End Try
        ValidateAndSave = saved
    End Function
    Private Sub OnSaveClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim month As Integer = DateHelper.ParseMonth(StartDate.Text)
            If month >= 1 And month <= 12 Then
                If DataHelpers.ScoreGrid(month, 5) = 1 Then MsgBox(StringTable.GetString1065(), MsgBoxStyle.Information) : Exit Sub
            End If
            If ValidateAndSave() = True Then
                FillGridRow(0, Nothing)
                HandleCancel(sender, e)
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156())
        End Try
    End Sub
    Private Sub OnAddClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If DataHelpers.CanAdd = False Then
                MsgBox(StringTable.CachedString28024(), MsgBoxStyle.Information)
                EntryGrid.Focus()
                GoTo 1
            End If
            '******Khai bao bien******
            HasPendingChanges = False : HasPendingRows = False
            FooterLabel.Text = StringTable.CachedText1221()
            EntryPanel.Visible = True
            EntryPanel.BringToFront()
            DataHelpers.controls_Navigate(Me, EntryPanel)
            '********************neu them moi********
            If IsInitialized = False Then
                _selectedRowIndex = EntryGrid.RowCount
                SavedColumnIndex = EntryGrid.Columns(TextColumn1.Name).Index
            End If
            CurrentRecordId = 0 : ReceivingCardCode = 0 : PrimaryRangeEnd = 0 : SecondaryCode = 0 : GroupCode = 0
            DetailGrid.Rows.Clear()
            Textbox1.Text = StringTable.EmptyText()
            LimitBox.Text = 0
            RemarkTextBox.Text = StringTable.EmptyText()
            DetailPanel.Enabled = True
            OptionFour.Enabled = True
            OptionThree.Enabled = True
            OptionOne.Checked = True
            StartDate.SetDateInShowFormat(DataHelpers.CurrentDate, False)
            Try
                If ToolModule.GetDateDifference(DataHelpers.currentPeriod + 1 & StringTable.GetString4023(), DataHelpers.CurrentDate, True) >= 0 Then StartDate.Text = StringTable.GetString1071() & DataHelpers.currentPeriod + 1
            Catch
            End Try

            Dim so As Integer = Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ReceiptNumberQuery(), True))

            If so = 0 And Val(DataHelpers.TargetObject(DataHelpers.NextNumberIndex)) > 0 Then
                NameBox.Text = DataHelpers.TargetObject(DataHelpers.NextNumberTextIndex)
            Else
                If Val(DataHelpers.TargetObject(DataHelpers.NextNumberIndex)) > so + 1 Then
                    NameBox.Text = Val(DataHelpers.TargetObject(DataHelpers.NextNumberIndex))
                Else
                    NameBox.Text = so + 1
                End If
            End If

            'xu ly phieu nhap
            Try
                For i As Integer = 0 To ItemsGrid.RowCount - 1
                    ItemsGrid.Item(DateColumn.Index, i).Value = 0
                Next
            Catch
            End Try
            GridPanel.Enabled = False
            ULed1Button.Visible = False

            IsEditMode = False
            StartDate.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
1:
    End Sub
    Private Sub OnEditClick(ByVal sender As Object, ByVal e As System.EventArgs)
        If DataHelpers.CanEdit = False Then
            MsgBox(StringTable.CachedString28025(), MsgBoxStyle.Information, StringTable.CachedText1229())
            EntryGrid.Focus()
            GoTo 1
        End If

        If EntryGrid.CurrentRow Is Nothing Then GoTo 1
        Dim month As Integer = DateHelper.ParseMonth(EntryGrid.CurrentRow.Cells(TextColumn1.Name).Value)
        If month >= 1 And month <= 12 Then
            If DataHelpers.ScoreGrid(month, 5) = 1 Then MsgBox(StringTable.CachedText1230(), MsgBoxStyle.Information) : Exit Sub
        End If
        Try

            FooterLabel.Text = StringTable.CachedText1231()
            IsEditMode = True
            If IsNothing(EntryGrid.CurrentCell) = False Then
                _selectedRowIndex = EntryGrid.CurrentCell.RowIndex
                SavedColumnIndex = EntryGrid.CurrentCell.ColumnIndex
            End If
            EntryPanel.Visible = True
            EntryPanel.BringToFront()

            GridPanel.Enabled = False

            DetailPanel.Enabled = False
            OptionFour.Enabled = False
            OptionThree.Enabled = False
            ULed1Button.Visible = False

            DetailGrid.Rows.Clear()
            LoadSelectedRow()

            NameBox.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
1:
    End Sub
End Class
End Namespace
