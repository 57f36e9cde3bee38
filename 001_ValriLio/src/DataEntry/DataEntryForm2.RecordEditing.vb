Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class DataEntryForm2
    Inherits System.Windows.Forms.Form

    Public Sub LoadRecords(Optional ByVal Id1 As Integer = -1, Optional ByVal Id2 As Integer = -1)
        Dim Cmd1 As OleDbCommand = Nothing
        Dim rs1 As OleDbDataReader = Nothing
        Try
            If Id2 = -1 Then Id2 = _editingRowIndex
            DataHelpers.ConnectionHolder2.Cmd = New OleDbCommand(StringTable.StringAt7278() & IIf(Id1 = -1, StringTable.StringAt7279() & CStr(_editingRowIndex), StringTable.StringAt7280() & CStr(Id1)), DataHelpers.ConnectionHolder2.connectionString)
            DataHelpers.ConnectionHolder2.rsItem = DataHelpers.ConnectionHolder2.Cmd.ExecuteReader
            Cmd1 = DataHelpers.ConnectionHolder2.Cmd
            rs1 = DataHelpers.ConnectionHolder2.rsItem
            Dim BandColor() As Double
            While rs1.Read
                DataHelpers.ConnectionHolder2.Cmd = Cmd1
                DataHelpers.ConnectionHolder2.rsItem = rs1
                ImportModule.ApplyAdjustment(CInt(DataHelpers.ConnectionHolder2.rsItem(StringTable.GetStringSlot2440())), CDbl(DataHelpers.ConnectionHolder2.rsItem(StringTable.GetStringSlot2452())), CInt(BalanceTools.Choice12), CInt(DataHelpers.ConnectionHolder2.rsItem(StringTable.GoodsCountColumn())), 3)
                Try
                    If HelpLookupActive Then
                        BandColor = {CDbl(DataHelpers.ConnectionHolder2.rsItem(StringTable.StringAt7291())), CDbl(DataHelpers.ConnectionHolder2.rsItem(StringTable.StringAt7292())), CDbl(DataHelpers.ConnectionHolder2.rsItem(StringTable.StringAt7293())), CDbl(DataHelpers.ConnectionHolder2.rsItem(StringTable.StringAt7294())), CDbl(DataHelpers.ConnectionHolder2.rsItem(StringTable.StringAt7295())), CDbl(DataHelpers.ConnectionHolder2.rsItem(StringTable.StringAt7296())), CDbl(DataHelpers.ConnectionHolder2.rsItem(StringTable.StringAt7297())), CDbl(DataHelpers.ConnectionHolder2.rsItem(StringTable.StringAt7298())), CDbl(DataHelpers.ConnectionHolder2.rsItem(StringTable.StringAt7299())), CDbl(DataHelpers.ConnectionHolder2.rsItem(StringTable.StringAt7300()))}
                        ImportModule.SaveAdjustedValues(CInt(DataHelpers.ConnectionHolder2.rsItem(StringTable.GetStringSlot2440())), BandColor, CInt(BalanceTools.Choice12), StringTable.ResourceString14382())
                    End If
                    If ImportModule.RecordValues(CInt(ImportModule.DetailSetting)) = StringTable.GetString1018() Then LoadRecords(CInt(DataHelpers.ConnectionHolder2.rsItem(StringTable.ParentIdColumn())))
                Catch
                End Try
            End While
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.StringAt7305())
        Finally
            If rs1 IsNot Nothing Then DataHelpers.CloseConnect(Cmd1, rs1, Nothing)
        End Try
    End Sub

	Private Sub SaveRecord(ByVal sender As Object, ByVal e As System.EventArgs)
		Try
			If DateHelper.IsBlankDateValue(EntryDate.Text) Then
				MsgBox(StringTable.EmptyDateMessage(), MsgBoxStyle.Information)
				EntryDate.Focus()
			ElseIf HelpBox2.Text.Trim = StringTable.EmptyText() Then
				MsgBox(StringTable.LocalizedText7690(), MsgBoxStyle.Information)
				HelpBox2.Focus()
			ElseIf CodeTextBox.Value = 0 Then
				MsgBox(StringTable.LocalizedText7691(), MsgBoxStyle.Information, StringTable.GetString1067())
				CodeTextBox.Focus()
			ElseIf DescriptionTextBox.Value = 0 And OptionYesButton.Checked Then
				MsgBox(StringTable.LocalizedText7693(), MsgBoxStyle.Information, StringTable.GetString1067())
				DescriptionTextBox.Focus()
			ElseIf QuantityTextBox.Value = 0 And OptionNoButton.Checked Then
				MsgBox(StringTable.LocalizedText7692(), MsgBoxStyle.Information, StringTable.GetString1067())
				QuantityTextBox.Focus()
			Else
				If Not DateHelper.IsBlankDateValue(EntryDate.Text) Then
					If DataHelpers.RunCounter = 2017 Then
						If DateHelper.IsDateInRange(EntryDate.Text, StringTable.StringAt7317() & CStr(DataHelpers.RunCounter), StringTable.GetString1071() & CStr(DataHelpers.RunCounter + 1)) = False Then
							EntryDate.Focus()
							Exit Sub
						End If
					Else
						If DateHelper.IsDateInRange(EntryDate.Text, StringTable.GetString1070() & CStr(DataHelpers.RunCounter), StringTable.GetString1071() & CStr(DataHelpers.RunCounter + 1)) = False Then
							EntryDate.Focus()
							Exit Sub
						End If
					End If
				End If
				_currentIndex = CInt(HelpBox2.HelpValues(HelpBox2.HelpValues.Length - 1))
				If _isDirty = False Then
					_currentRecordId = DataHelpers.CntCountID(DataHelpers.ConnectionHolder2.connectionString, StringTable.NextIdQuery(), -1)
					DataHelpers.TbQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.InsertHeaderSql() & CStr(_currentRecordId) & StringTable.GetString1076() & CStr(_editingRowIndex) & StringTable.GetString1076() & CStr(_goodsCount) & StringTable.StringEntry10977(), True, True, StringTable.GetString1077() & CStr(_currentRecordId))
				Else
					LoadRecords(_currentRecordId, -1)
				End If
				DataHelpers.TbQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.InsertDetailSql() & EntryDate.SetDateInSaveFormat & StringTable.DetailSqlPart1() & CStr(_currentIndex) & StringTable.DetailSqlPart2() & Replace(HelpBox2.Text, "'", "''") & StringTable.DetailSqlPart3() & Replace(HelpBox2.HelpValues(1), "'", "''") & StringTable.LocalizedText7719() & CStr(Val(HelpBox2.HelpValues(3))) & StringTable.DetailSqlPart4() & DataHelpers.TbQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.LocalizedText7718() & CStr(_currentIndex), True) & StringTable.GetString1094() & StringTable.GetString8585() & CodeTextBox.Value & StringTable.DetailSqlPart5() & DescriptionTextBox.Value & StringTable.DetailSqlPart6() & QuantityTextBox.Value & StringTable.LocalizedText7720() & IIf(OptionNoButton.Checked, 2, 1) & StringTable.GetString1100() & _currentRecordId, True, True, StringTable.EmptyText())
				DataHelpers.TbQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7736() & Replace(TxtCh2.Text.Trim, "'", "''") & StringTable.LocalizedText7737() & IIf(ImportModule.RecordValues(CInt(ImportModule.ContactSetting)) = StringTable.GetString1018(), Replace(EndDate.Text, "'", "''"), Replace(TxtCh3.Text, "'", "''")) & StringTable.GetString1107() & _currentRecordId, False, True, StringTable.EmptyText())
				Try
					Dim wExcludeListReStock As Double = CodeTextBox.Value - Val(DataHelpers.TbQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7743() & CStr(_currentRecordId), False))
					DataHelpers.TbQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString21375() & CStr(wExcludeListReStock) & StringTable.GetString1100() & CStr(_currentRecordId), False, True, StringTable.EmptyText())
				Catch
				End Try
				ImportModule.ApplyAdjustment(_currentIndex, CodeTextBox.Value, CInt(BalanceTools.Choice11), _goodsCount, 3)
				If HelpLookupActive = True Then
					DataHelpers.TbQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7765() & CStr(LocationTextBox.Value) & StringTable.LocalizedText7766() & CStr(ContactTextBox.Value) & StringTable.LocalizedText7767() & CStr(SupplierTextBox.Value) & StringTable.LocalizedText7768() & CStr(ReferenceTextBox.Value) & StringTable.LocalizedText7769() & CStr(RemarksTextBox.Value) & StringTable.LocalizedText7770() & CStr(NotesTextBox.Value) & StringTable.LocalizedText7771() & CStr(ShippingTextBox.Value) & StringTable.LocalizedText7772() & CStr(DiscountTextBox.Value) & StringTable.LocalizedText7773() & CStr(TaxTextBox.Value) & StringTable.LocalizedText7774() & CStr(RateTextBox.Value) & StringTable.GetString1121() & CStr(_currentRecordId), False, True, StringTable.EmptyText())
					DataHelpers.TbQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20356() & CStr(_auxValue) & StringTable.GetString1046() & CStr(_currentRecordId), False, True, StringTable.EmptyText())
					Dim BandColor() As Double = {LocationTextBox.Value, ContactTextBox.Value, SupplierTextBox.Value, ReferenceTextBox.Value, RemarksTextBox.Value, NotesTextBox.Value, ShippingTextBox.Value, DiscountTextBox.Value, TaxTextBox.Value, RateTextBox.Value}
					ImportModule.SaveAdjustedValues(_currentIndex, BandColor, CInt(BalanceTools.Choice11), StringTable.ResourceString14382())
				End If
				If ImportModule.RecordValues(CInt(ImportModule.DetailSetting)) = StringTable.GetString1018() Then SaveAllRows()
				AddRowFromReader(0, Nothing)
				RefreshButtonStates()

				If _isDirty = True Then
					ResetEditState(sender, e)
				Else
					ShowAddPanel(sender, e)
				End If
			End If

		Catch ex As Exception
			MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156())
		End Try
	End Sub

	Private Sub ShowAddPanel(ByVal sender As Object, ByVal e As System.EventArgs)
		Try
			HelpLabel.Text = StringTable.CachedText1221()
			_isDirty = False
			ItemsPanel.Enabled = False
			EntryPanel.Visible = True
			EntryPanel.BringToFront()
			DataHelpers.MyOpenPnEntry(Me, EntryPanel)
			_lastIndex = EntryGrid.RowCount
			_hitCount = EntryGrid.Columns(ColumnDate.Name).Index
			ButtonPanel.Visible = False
			_currentRecordId = 0
			_auxValue = 0
			Try
				If ImportModule.RecordValues(CInt(ImportModule.DetailSetting)) = StringTable.GetString1018() Then
					ItemsGrid.Rows.Clear()
					UpdateButtonStates()
				End If
			Catch
			End Try
			EntryDate.Focus()
		Catch ex As Exception
			MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
		End Try
	End Sub
	Private Sub ShowEditPanel(ByVal sender As Object, ByVal e As System.EventArgs)
		Try

			HelpLabel.Text = StringTable.CachedText1231()
			_isDirty = True
			If IsNothing(EntryGrid.CurrentCell) = False Then
				_lastIndex = EntryGrid.CurrentCell.RowIndex
				_hitCount = EntryGrid.CurrentCell.ColumnIndex
			End If
			ItemsPanel.Enabled = False
			EntryPanel.Visible = True
			EntryPanel.BringToFront()
			LoadCurrentRecord()
			EntryDate.Focus()

		Catch ex As Exception
			MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
		End Try
	End Sub
	Private Sub DeleteRecord(ByVal Sender As System.Object, ByVal e As System.EventArgs)
		Try
			EntryGrid.Focus()
			If MsgBox(StringTable.LocalizedText7586(), MsgBoxStyle.Critical + vbYesNo + vbDefaultButton2, StringTable.CachedText1255()) = MsgBoxResult.Yes Then
				If MsgBox(StringTable.CachedText1256(), MsgBoxStyle.Critical + vbYesNo + vbDefaultButton2, StringTable.CachedText1255()) = MsgBoxResult.Yes Then
					_currentRecordId = CInt(EntryGrid.CurrentRow.Cells(ColumnStatus.Name).Value)
					LoadRecords(_currentRecordId, -1)
					DataHelpers.TbQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetCachedString7818() & CStr(_currentRecordId), True, True, StringTable.EmptyText())
					_lastIndex = EntryGrid.CurrentRow.Index
					EntryGrid.Rows.RemoveAt(_lastIndex)
					RefreshButtonStates()
				End If
			End If
		Catch
		End Try
		EntryGrid.Focus()

	End Sub
	Private Sub LoadCurrentRecord()
		Dim Cmd1 As OleDbCommand = Nothing
		Dim rs1 As OleDbDataReader = Nothing
		Try
			_currentRecordId = CInt(EntryGrid.CurrentRow.Cells(StringTable.CachedText6110()).Value)
			DataHelpers.ConnectionHolder2.Cmd = New OleDbCommand(StringTable.StringAt20333() & CStr(_currentRecordId), DataHelpers.ConnectionHolder2.connectionString)
			DataHelpers.ConnectionHolder2.rsItem = DataHelpers.ConnectionHolder2.Cmd.ExecuteReader
			Cmd1 = DataHelpers.ConnectionHolder2.Cmd
			rs1 = DataHelpers.ConnectionHolder2.rsItem
			DataHelpers.ConnectionHolder2.rsItem.Read()
			If DataHelpers.ConnectionHolder2.rsItem.HasRows Then
				_currentIndex = CType(DataHelpers.ConnectionHolder2.rsItem(StringTable.ItemIdColumn()), Integer)
				Try
					_auxValue = CType(DataHelpers.ConnectionHolder2.rsItem(StringTable.CachedText6226()), Integer)
					If _auxValue > 0 Then
						TxtGroup.SetHelpValue(_auxValue)
					Else
						TxtGroup.Text = StringTable.EmptyText()
					End If
				Catch
				End Try
				EntryDate.Text = ToolModule.SetDateInShowFormat(CStr(DataHelpers.ConnectionHolder2.rsItem(StringTable.CachedString723())))
				HelpBox2.SetHelpValue(CType(DataHelpers.ConnectionHolder2.rsItem(StringTable.ItemIdColumn()), Integer))
				CodeTextBox.Text = CStr(DataHelpers.ConnectionHolder2.rsItem(StringTable.GetString3955()))
				DescriptionTextBox.Text = CStr(DataHelpers.ConnectionHolder2.rsItem(StringTable.GetStringSlot2462()))
				QuantityTextBox.Text = CStr(DataHelpers.ConnectionHolder2.rsItem(StringTable.GetStringSlot2463()))
				OptionNoButton.Checked = CBool(IIf(DataHelpers.ConnectionHolder2.rsItem(StringTable.GetStringSlot2456()) = 2, True, False))
				OptionYesButton.Checked = CBool(IIf(DataHelpers.ConnectionHolder2.rsItem(StringTable.GetStringSlot2456()) <> 2, True, False))
				Try
					LocationTextBox.Text = DataHelpers.ConnectionHolder2.rsItem(StringTable.StringAt7291()).ToString.Trim
					ContactTextBox.Text = DataHelpers.ConnectionHolder2.rsItem(StringTable.StringAt7292()).ToString.Trim
					SupplierTextBox.Text = DataHelpers.ConnectionHolder2.rsItem(StringTable.StringAt7293()).ToString.Trim
					ReferenceTextBox.Text = DataHelpers.ConnectionHolder2.rsItem(StringTable.StringAt7294()).ToString.Trim
					RemarksTextBox.Text = DataHelpers.ConnectionHolder2.rsItem(StringTable.StringAt7295()).ToString.Trim
					NotesTextBox.Text = DataHelpers.ConnectionHolder2.rsItem(StringTable.StringAt7296()).ToString.Trim
					ShippingTextBox.Text = DataHelpers.ConnectionHolder2.rsItem(StringTable.StringAt7297()).ToString.Trim
					DiscountTextBox.Text = DataHelpers.ConnectionHolder2.rsItem(StringTable.StringAt7298()).ToString.Trim
					TaxTextBox.Text = DataHelpers.ConnectionHolder2.rsItem(StringTable.StringAt7299()).ToString.Trim
					RateTextBox.Text = DataHelpers.ConnectionHolder2.rsItem(StringTable.StringAt7300()).ToString.Trim
				Catch
				End Try
				RefreshDetailLabels()
				If ImportModule.RecordValues(CInt(ImportModule.DetailSetting)) = StringTable.GetString1018() Then LoadRows2()
				Try
					TxtCh2.Text = DataHelpers.ConnectionHolder2.rsItem(StringTable.GetStringSlot2480()).ToString.Trim
					If ImportModule.RecordValues(CInt(ImportModule.ContactSetting)) = StringTable.GetString1018() Then
						EndDate.Text = DataHelpers.ConnectionHolder2.rsItem(StringTable.StringAt7100()).ToString.Trim
					Else
						TxtCh3.Text = DataHelpers.ConnectionHolder2.rsItem(StringTable.StringAt7100()).ToString.Trim
					End If
				Catch
				End Try
			End If
		Catch ex As Exception
			MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
		Finally
			If rs1 IsNot Nothing Then DataHelpers.CloseConnect(Cmd1, rs1, Nothing)
		End Try
	End Sub
	Private Sub OnGridEnterKey(ByVal sender As Object, ByVal e As KeyEventArgs)
		If EntryGrid.Rows.Count > 0 Then
			If e.KeyCode = Keys.Enter Then
				If EditButton.Enabled = True Then
					e.Handled = True
					ShowEditPanel(sender, e)
				End If
			End If
		End If
	End Sub

	Private Sub ApplyDecimalPlaces(ByVal sender As System.Object, ByVal e As System.EventArgs)

		If HelpBox2.Text.Trim = StringTable.EmptyText() Then
		Else
			Try
				Dim Cmd1 As OleDbCommand = New OleDbCommand(StringTable.GetString8842() & CStr(CInt(HelpBox2.HelpValues(HelpBox2.HelpValues.Length - 1))), DataHelpers.ConnectionHolder.connectionString)
				Dim rs1 As OleDbDataReader = Cmd1.ExecuteReader
				rs1.Read()
				If rs1.HasRows Then
					CodeTextBox.DecimalsPlaces = CType(rs1(StringTable.GetString8843()), Short)
					DescriptionTextBox.DecimalsPlaces = CType(rs1(StringTable.GetString8848()), Short)
				End If
				RefreshDetailLabels()
				Dim Cnn1 As OleDbConnection = Nothing
				DataHelpers.CloseConnect(Cmd1, rs1, Cnn1)
			Catch
			End Try
		End If
	End Sub

	Private Sub ToggleCalculatedFields()
		If OptionNoButton.Checked = True Then
			QuantityTextBox.Enabled = True
			QuantityTextBox.BackColor = Color.White
			DescriptionTextBox.Enabled = False
			DescriptionTextBox.BackColor = Color.Gainsboro
			If CodeTextBox.Value = 0 Then
				DescriptionTextBox.Text = CStr(0)
			Else
				DescriptionTextBox.Text = CStr(Math.Round(QuantityTextBox.Value / CodeTextBox.Value, 2))
			End If
		Else
			DescriptionTextBox.Enabled = True
			DescriptionTextBox.BackColor = Color.White
			QuantityTextBox.Enabled = False
			QuantityTextBox.BackColor = Color.Gainsboro
			QuantityTextBox.Text = CStr(Math.Round(CodeTextBox.Value * DescriptionTextBox.Value, 2))
		End If
	End Sub

	Private Sub OnInputChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		ToggleCalculatedFields()
	End Sub
	Private Sub OnRadioChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		ToggleCalculatedFields()
	End Sub

	Private Sub LogKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
		DataHelpers.TbsqlCheckKey(sender, e.KeyCode)
	End Sub

End Class
End Namespace
