Imports System.Data.OleDb
Imports myGTOOL
Imports mySWTOOL
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Public IsMaster As Boolean

    Friend WithEvents RecordsGrid As DataGridView
    Friend WithEvents MonthComboBox As ComboBox
    Friend WithEvents ActionButton1 As Button
    Friend WithEvents ActionButton2 As Button
    Friend WithEvents ActionButton3 As Button
    Friend WithEvents ActionButton4 As Button
    Friend WithEvents ActionButton5 As Button
    Friend WithEvents NewButton As StylishButton
    Friend WithEvents PolicyNoTextBox As MyTextbox
    Friend WithEvents CashTextBox As MyTextbox
    Friend WithEvents RateTextBox As MyTextbox
    Friend WithEvents DiscountTextBox As MyTextbox
    Friend WithEvents DetailCheckBox As CheckBox
    Friend WithEvents CommitButton As StylishButton
    Friend WithEvents DetailGrid As DataGridView
    Friend WithEvents KeyColumn As DataGridViewTextBoxColumn
    Friend WithEvents ItemIdColumn As DataGridViewTextBoxColumn
    Friend WithEvents PolicyNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents CashColumn As DataGridViewTextBoxColumn
    Friend WithEvents RateColumn As DataGridViewTextBoxColumn
    Friend WithEvents DiscountColumn As DataGridViewTextBoxColumn
    Friend WithEvents RemarkColumn As DataGridViewTextBoxColumn
    Friend WithEvents CardTypeColumn As DataGridViewTextBoxColumn
    Friend WithEvents LinkIdColumn As DataGridViewTextBoxColumn
    Friend WithEvents BalanceColumn As DataGridViewTextBoxColumn
    Friend WithEvents ReceiptColumn As DataGridViewTextBoxColumn
    Friend WithEvents RateModeCheckBox As CheckBox
    Friend WithEvents MasterDateField As MyDate
    Friend WithEvents MasterYearTextBox As MyTextbox
    Friend WithEvents HeaderTextBox As MyTextbox
    Friend WithEvents ReceiptTextBox As MyTextbox


    Public Sub LoadRecords()
        Dim conn As OleDbCommand = Nothing
        Dim rea As OleDbDataReader = Nothing
        Try
            Dim theSource As New BindingSource
            Dim theIndex As Integer = 0
            Dim did_Ok As Boolean = False
            Dim theMon As Integer = 0

            If DataHelpers.baseCommandText = StringTable.EmptyText() Then
                conn = New OleDbCommand(_baseQuery, DataHelpers.ConnectionHolder2.connectionString)
            Else
                conn = New OleDbCommand(DataHelpers.baseCommandText, DataHelpers.ConnectionHolder2.connectionString)
            End If


            rea = conn.ExecuteReader()
            Me.RecordsGrid.Rows.Clear()
            Do While rea.Read
                did_Ok = True
                If Me.MonthComboBox.SelectedIndex > 0 Then
                    theMon = imsTools.ToolModule.GetMon(rea(StringTable.StringAt7246()), True)
                    did_Ok = IIf(theMon = Me.MonthComboBox.SelectedIndex + IIf(Me.MonthComboBox.SelectedIndex > 9, -9, 3), True, False)
                End If

                If did_Ok And Me.RadioButton1.Checked And Me.HelpTextBox2.Text.Trim <> StringTable.EmptyText() Then
                    did_Ok = IIf(rea(StringTable.LazyString2009()) = Me.HelpTextBox2.HelpValues(Me.HelpTextBox2.HelpValues.Length - 1), True, False)
                End If

                If did_Ok Then
                    Me.RecordsGrid.Rows.Add(1)
                    Me.FillGridRow(theIndex, rea)
                    theIndex += 1
                End If
            Loop
            rea.Close()
            conn.Dispose()
            Me.UpdateButtonStates()
            Me.RecordsGrid.Sort(Me.TextBoxColumn1, System.ComponentModel.ListSortDirection.Ascending)
        Catch ex As Exception
            MsgBox(Err.Description, vbCritical)
        Finally
            If rea IsNot Nothing AndAlso Not rea.IsClosed Then rea.Close()
            If conn IsNot Nothing Then conn.Dispose()
        End Try
    End Sub

    Private Sub UpdateButtonStates()
        If Me.RecordsGrid.Rows.Count <= 0 Then
            Me.ActionButton1.Enabled = False
            Me.ActionButton2.Enabled = False
            Me.ActionButton3.Enabled = False
            Me.ActionButton4.Enabled = False
        Else
            Me.ActionButton5.Enabled = True
            Me.ActionButton1.Enabled = True
            Me.ActionButton2.Enabled = True
            Me.ActionButton4.Enabled = True
            Me.ActionButton3.Enabled = True
            If _pageIndex < Me.RecordsGrid.RowCount And Me.RecordsGrid.Columns(_lastRowIndex).Visible = True Then
                Me.RecordsGrid.Item(_lastRowIndex, _pageIndex).Selected = True
            End If
        End If
        Me.Label1.Text = Me.RecordsGrid.RowCount
    End Sub

    Private Sub PrepareNewRecord(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.NewButton.Enabled = False
        Me.Panel1.Enabled = True
        Me.PolicyNoTextBox.Text = StringTable.EmptyText()
        Me.Label7.Text = StringTable.EmptyText()
        Me.CashTextBox.Text = StringTable.EmptyText()
        Me.RateTextBox.Text = StringTable.EmptyText()
        Me.DiscountTextBox.Text = StringTable.EmptyText()
        Me.Textbox4.Text = StringTable.EmptyText()
        Me.Textbox3.Text = StringTable.EmptyText()
        Me.Label14.Text = StringTable.EmptyText()
        Me.DetailCheckBox.Checked = True
        Me.CommitButton.Text = StringTable.AddCaptionText()
        _editRowIndex = Me.DetailGrid.RowCount
        _editColumnIndex = 0
        _partyId = 0
        _isEditing = False
        Me.PolicyNoTextBox.Focus()
    End Sub

    Private Sub PrepareEditRecord(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not IsNothing(Me.DetailGrid.CurrentCell) Then
            _editRowIndex = Me.DetailGrid.CurrentCell.RowIndex
            _editColumnIndex = Me.DetailGrid.CurrentCell.ColumnIndex
        Else
            _editRowIndex = Me.DetailGrid.RowCount
        End If

        Me.CommitButton.Text = StringTable.StringAt20450()
        Me.NewButton.Enabled = False
        Me.Panel1.Enabled = True
        _isEditing = True
        Me.PolicyNoTextBox.Focus()
    End Sub

    Private Sub DeleteRecord(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' 刪明細
        Try
            If MsgBox(StringTable.LocalizedText7586(), MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) = MsgBoxResult.Yes Then
                If MsgBox(StringTable.CachedText1256(), MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) = MsgBoxResult.Yes Then
                    If ImportModule.RecordValues(CInt(ImportModule.CurrentIndex)) = StringTable.GetString1018() And Not IsMaster Then
                        If Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7816() & Me.DetailGrid.CurrentRow.Cells(Me.KeyColumn.Name).Value, False)) > 0 Then
                            MsgBox(StringTable.RecordInUseMessage(), MsgBoxStyle.OkOnly)
                            Me.DetailGrid.Focus()
                            Exit Sub
                        End If
                    End If

                    _editRowIndex = Me.DetailGrid.CurrentRow.Index
                    Me.DetailGrid.Rows.RemoveAt(_editRowIndex)
                    UpdateDetailState()
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description, vbCritical)
        End Try
    End Sub

    Public Sub RecalculateAmounts()
        If Me.RateModeCheckBox.Checked = True Then
            Me.DiscountTextBox.Enabled = True
            Me.DiscountTextBox.BackColor = System.Drawing.Color.White
            Me.RateTextBox.Enabled = False
            Me.RateTextBox.BackColor = System.Drawing.Color.Gainsboro
            If Me.CashTextBox.Value = 0 Then
                Me.RateTextBox.Text = 0
            Else
                Me.RateTextBox.Text = System.Math.Round(Me.DiscountTextBox.Value / Me.CashTextBox.Value, 2)
            End If
        Else
            Me.RateTextBox.Enabled = True
            Me.RateTextBox.BackColor = System.Drawing.Color.White
            Me.DiscountTextBox.Enabled = False
            Me.DiscountTextBox.BackColor = System.Drawing.Color.Gainsboro
            Me.DiscountTextBox.Text = System.Math.Round(Me.RateTextBox.Value * Me.CashTextBox.Value, 2)
        End If
    End Sub

    Private Sub OnModeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.RecalculateAmounts()
    End Sub

    Private Sub HandleGridKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        DataHelpers.ExecuteNonQuery(sender, e.KeyCode)
    End Sub

    Private Sub HandleEnterKey(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If Me.DetailGrid.Rows.Count > 0 Then
            If e.KeyCode = Keys.Enter Then
                If Me.Button2.Enabled = True Then
                    e.Handled = True
                    Me.PrepareEditRecord(sender, e)
                End If
            End If
        End If
    End Sub

    Private Sub OnRateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.RecalculateAmounts()
    End Sub

    Private Sub SaveRecords()
        Try
            Dim theNo As String = StringTable.EmptyText()
            Dim the_BillYear As String = StringTable.EmptyText()

            If IsMaster Then
                theNo = Me.MasterDateField.SetDateInSaveFormat()
                the_BillYear = Me.MasterYearTextBox.Text.Trim
            Else
                theNo = Me.DateField1.SetDateInSaveFormat()
                the_BillYear = Me.Textbox1.Text.Trim
            End If

            For i As Integer = 0 To Me.DetailGrid.RowCount - 1
                _editedGoodsIndex = Val(Me.DetailGrid.Item(Me.ItemIdColumn.Name, i).Value)

                If _editedGoodsIndex > 0 Then
                    _partyId = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.NewIdQuery(), -1)

                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.HeaderInsertSql() & CStr(_partyId) & StringTable.GetString1076() & CStr(_goodsId) & StringTable.GetString1076() & CStr(_endLimit) & StringTable.GetString1076() & CStr(_entryCounter) & StringTable.HeaderInsertSqlEnd(), True, False, StringTable.GetString1077() & CStr(_partyId))
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.DetailInsertSql() & theNo & StringTable.DetailInsertPart1() & the_BillYear.Replace("'", "''") & StringTable.GetString1087() & CStr(_docNumber) & StringTable.DetailInsertPart2() & CStr(_editedGoodsIndex) & StringTable.DetailInsertPart3() & Convert.ToString(Me.DetailGrid.Item(Me.PolicyNoColumn.Name, i).Value).Replace("'", "''") & StringTable.GetString1094() & StringTable.GetString8582() & Convert.ToString(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.ItemLookupSql() & CStr(_editedGoodsIndex), True)).Replace("'", "''") & StringTable.GetString1094() & StringTable.LocalizedText7717() & Convert.ToString(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.LocalizedText7718() & CStr(_editedGoodsIndex), True)).Replace("'", "''") & StringTable.LocalizedText7719() & Me.DetailGrid.Item(Me.CodeColumn.Name, i).Value & StringTable.GetString1076() & StringTable.DetailInsertPart4() & Me.HeaderTextBox.Text.Replace("'", "''") & StringTable.DetailInsertPart5() & Me.DetailGrid.Item(Me.CashColumn.Name, i).Value & StringTable.DetailInsertPart6() & Me.DetailGrid.Item(Me.RateColumn.Name, i).Value & StringTable.DetailInsertPart7() & Me.DetailGrid.Item(Me.DiscountColumn.Name, i).Value & StringTable.GetString1076() & StringTable.GetString8817() & Me.DetailGrid.Item(Me.DiscountColumn.Name, i).Value & StringTable.DetailInsertPart8() & StringTable.DetailInsertPart9() & StringTable.GetString1100() & _partyId, True, True, StringTable.EmptyText())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7736() & Convert.ToString(Me.DetailGrid.Item(Me.RemarkColumn.Name, i).Value).Replace("'", "''") & StringTable.LocalizedText7737() & Convert.ToString(Me.DetailGrid.Item(Me.DescriptionColumn.Name, i).Value).Replace("'", "''") & StringTable.GetString1107() & _partyId, False, True, StringTable.EmptyText())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.UpdateSql1() & CStr(Val(Me.DetailGrid.Item(Me.CardTypeColumn.Name, i).Value)) & StringTable.GetString1121() & CStr(_partyId), False, True, StringTable.EmptyText())
                    Try
                        If IsMaster Then
                            If Me.DetailGrid.Item(Me.LinkIdColumn.Name, i).Value > 0 Then
                                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.UpdateSql2() & CStr(Val(Me.DetailGrid.Item(Me.LinkIdColumn.Name, i).Value)) & StringTable.GetString1100() & CStr(_partyId), False, True, StringTable.EmptyText())
                                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7742() & Me.DetailGrid.Item(Me.CashColumn.Name, i).Value & StringTable.GetString1121() & Me.DetailGrid.Item(Me.LinkIdColumn.Name, i).Value, False, True, StringTable.EmptyText())
                            End If
                        Else
                            Dim UQIndex As Double = Me.DetailGrid.Item(Me.CashColumn.Name, i).Value - Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7743() & CStr(_partyId), False))
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7744() & CStr(UQIndex) & StringTable.GetString1121() & CStr(_partyId), False, True, StringTable.EmptyText())
                        End If
                    Catch
                    End Try

                    Try
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.UpdateSql3() & Convert.ToString(Me.DetailGrid.Item(Me.ReceiptColumn.Name, i).Value).Replace("'", "''") & StringTable.GetString1107() & _partyId, False, True, StringTable.EmptyText())
                    Catch
                    End Try

                    ImportModule.ApplyAdjustment(_editedGoodsIndex, CDbl(Me.DetailGrid.Item(Me.CashColumn.Name, i).Value), CInt(BalanceTools.Choice11), _endLimit, IIf(IsMaster, 7, 6))
                End If
            Next

        Catch ex As Exception
            MsgBox(Err.Description, vbCritical)
        End Try
    End Sub

    Private Sub CommitRecord(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Me.PolicyNoTextBox.Text.Trim = StringTable.EmptyText() Then
                MsgBox(StringTable.MissingNumberMessage(), vbInformation)
                Me.PolicyNoTextBox.Focus()
                Exit Sub
            End If

            If Me.CashTextBox.Value = 0 Then
                MsgBox(StringTable.LocalizedText7691(), vbInformation, StringTable.GetString1067())
                Me.CashTextBox.Focus()
                Exit Sub
            End If

            ' 是否會超出限額
            Dim rowIndex As Integer = 0
            Dim itemId As Integer = _editedGoodsIndex
            Dim BillID_Local As String = Me.PolicyNoTextBox.Text
            Dim Cash_Value As Double = Me.CashTextBox.Value
            Dim TheDiscountValue As Double = Me.RateTextBox.Value()
            Dim Cash_Discount As Double = Me.DiscountTextBox.Value
            Dim Remark_Local As String = Me.Textbox4.Text
            Dim Lottery_Name As String = Me.Textbox3.Text
            Dim Lottery_No As String = Me.Label14.Text
            Dim CardType As Integer = Me.ComboBox2.SelectedIndex
            Dim Pay_OK As Integer = 0
            Dim LeaveMoney As Double = 0.0
            Dim Receipt_Local As String = Me.ReceiptTextBox.Text.Trim

            Try
                If IsMaster Then
                    If Me.HelpBox.Text.Trim <> StringTable.EmptyText() Then
                        Dim Change_Cost As Double = 0
                        If _isEditing Then
                            Change_Cost = Val(Me.DetailGrid.CurrentRow.Cells(Me.CashColumn.Name).Value)
                        End If

                        If Val(Me.HelpBox.HelpValues(1)) + Change_Cost < Me.CashTextBox.Value Then
                            MsgBox(StringTable.OverLimitMessage(), vbInformation, Nothing)
                            Me.CashTextBox.Focus()
                            Exit Sub
                        End If
                        Pay_OK = Me.HelpBox.HelpValues(Me.HelpBox.HelpValues.Length - 1)
                    End If
                Else
                    LeaveMoney = Cash_Value - Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7743() & CStr(_partyId), False))
                End If
            Catch
            End Try

            If Not _isEditing Then
                Me.DetailGrid.Rows.Add(1)
                rowIndex = Me.DetailGrid.Rows.Count - 1
            Else
                rowIndex = Me.DetailGrid.CurrentRow.Index
            End If

            Me.DetailGrid.Item(Me.ItemIdColumn.Name, rowIndex).Value = itemId
            Me.DetailGrid.Item(Me.PolicyNoColumn.Name, rowIndex).Value = BillID_Local
            Me.DetailGrid.Item(Me.CashColumn.Name, rowIndex).Value = Cash_Value
            Me.DetailGrid.Item(Me.RateColumn.Name, rowIndex).Value = TheDiscountValue
            Me.DetailGrid.Item(Me.DiscountColumn.Name, rowIndex).Value = Cash_Discount
            Me.DetailGrid.Item(Me.RemarkColumn.Name, rowIndex).Value = Remark_Local
            Me.DetailGrid.Item(Me.DescriptionColumn.Name, rowIndex).Value = Lottery_Name
            Me.DetailGrid.Item(Me.CodeColumn.Name, rowIndex).Value = Lottery_No
            Me.DetailGrid.Item(Me.CardTypeColumn.Name, rowIndex).Value = CardType
            Me.DetailGrid.Item(Me.LinkIdColumn.Name, rowIndex).Value = Pay_OK
            Me.DetailGrid.Item(Me.BalanceColumn.Name, rowIndex).Value = LeaveMoney
            Me.DetailGrid.Item(Me.ReceiptColumn.Name, rowIndex).Value = Receipt_Local

            UpdateDetailTotals()
            UpdateDetailState()
            If _isEditing Then
                CloseDetailEdit(sender, e)
            Else
                Me.PrepareNewRecord(sender, e)
            End If
        Catch ex As Exception
            MsgBox(Err.Description, vbInformation, StringTable.GetString1156())
        End Try
    End Sub

End Class
End Namespace
