Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form
    Private _selectedRow As Integer
    Private Shared Function SqlLiteral(value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function
    Public Function SaveChanges() As Integer
        Dim sql As String
        sql = StringTable.DefaultText()
        Try

            If IsLocked = False Then
                StepSize = DataHelpers.GetNextNumber(DataHelpers.ConnectionHolder2.connectionString, PathText, -1)
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3705() & PathText & StringTable.GetText3706() & StepSize & StringTable.GetString1076() & DataHelpers.UserCode & StringTable.ClosingText(), True, True, StringTable.DefaultText())
                Offset = DetailGrid.RowCount
                IsLocked = True
            Else

            End If

            Try
                sql = StringTable.CachedText1268() & PathText & StringTable.GetText3713()
                sql += StringTable.DetailEntryText() & SqlLiteral(EntryTextBox.Text.Trim) & StringTable.Text15994() & IIf(Val(EntryDateBox.Text.Trim) = 0, 0, DateHelper.ToCompactDate(EntryDateBox.Text.Trim)) & StringTable.GetString1076()
                sql += StringTable.Text15995() & IIf(Val(EntryDateBox.Text.Trim) = 0, StringTable.DefaultText(), SqlLiteral(EntryDateBox.Text.Trim)) & StringTable.GetString1094()
                sql += StringTable.Text15996() & ReportExporter.ParseKindCode(KindBox.Text.Trim) & StringTable.Text15997() & SqlLiteral(Mid(TypeBox.Text.Trim, 1, 1)) & StringTable.GetString1094()
                sql += StringTable.Text15998() & SqlLiteral(CodeBox.Text.Trim) & StringTable.Text15999() & SqlLiteral(TextBox4.Text.Trim) & StringTable.GetString1094()
                sql += StringTable.GetText3754() & Date.Now.Month
                sql += StringTable.GetText3753() & StepSize
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, sql, False, True, StringTable.DefaultText())

                sql = StringTable.CachedText1268() & PathText & StringTable.GetText3713()
                sql += StringTable.GetText15735() & SqlLiteral(SecondEntryTextBox.Text.Trim) & StringTable.GetText15736() & IIf(Val(SecondDateBox.Text.Trim) = 0, 0, DateHelper.ToCompactDate(SecondDateBox.Text.Trim)) & StringTable.GetString1076()
                sql += StringTable.GetText15737() & IIf(Val(SecondDateBox.Text.Trim) = 0, StringTable.DefaultText(), SqlLiteral(SecondDateBox.Text.Trim)) & StringTable.GetString1094()
                sql += StringTable.GetText15738() & SecondSelector.SelectedIndex & StringTable.Text16000() & SqlLiteral(TransactionNameBox.Text.Trim) & StringTable.GetString1094()
                sql += StringTable.Text16001() & SqlLiteral(SecondCodeTextBox.Text.Trim) & StringTable.Text16002() & RateInput.Value() & StringTable.GetString1094()
                sql += StringTable.GetText15739() & SqlLiteral(SecondNoteTextBox.Text.Trim) & StringTable.GetString1059()
                sql += StringTable.GetText3753() & StepSize

                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, sql, False, True, StringTable.DefaultText())

                sql = StringTable.CachedText1268() & PathText & StringTable.GetText3713()
                sql += StringTable.GetText15740() & IIf(Val(ThirdDateBox.Text.Trim) = 0, 0, DateHelper.ToCompactDate(ThirdDateBox.Text.Trim)) & StringTable.GetString1076()
                sql += StringTable.GetText15741() & IIf(Val(ThirdDateBox.Text.Trim) = 0, StringTable.DefaultText(), SqlLiteral(ThirdDateBox.Text.Trim)) & StringTable.GetString1094()
                sql += StringTable.GetText15742() & SqlLiteral(TextBox4.Text.Trim) & StringTable.GetString1059()
                sql += StringTable.GetText3753() & StepSize

                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, sql, False, True, StringTable.DefaultText())
                sql = StringTable.CachedText1268() & PathText & StringTable.GetText3713()
                sql += StringTable.Text16003() & SqlLiteral(LocalCurrencyAmountBox.Text.Trim) & StringTable.Text16004() & SqlLiteral(LocalCurrencyCodeBox.Text.Trim) & StringTable.GetString1059()
                sql += StringTable.GetText3710() & StepSize
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, sql, False, True, StringTable.DefaultText())

            Catch ex As Exception
                Throw
            End Try
            Try
                sql = StringTable.CachedText1268() & PathText & StringTable.GetText3713()
                sql += StringTable.GetString3999() & Val(TextBox5.Text.Trim) & StringTable.CachedString5556() & SqlLiteral(Transfer1NameBox.Text.Trim) & StringTable.GetString1094()
                If Transfer1ComboBox.SelectedIndex > 0 Then
                    sql += StringTable.CachedString5557() & SqlLiteral(Transfer1ComboBox.Text.Trim) & StringTable.CachedString5558() & Val(DataHelpers.LookupValue(Transfer1ComboBox.Text.Trim)) & StringTable.GetString1076()
                Else
                    sql += StringTable.Text16005()
                End If
                sql += StringTable.GetText3726() & SqlLiteral(Transfer1FieldA.Text.Trim) & StringTable.Text16006() & SqlLiteral(Transfer1FieldB.Text.Trim) & StringTable.GetString1094()
                sql += StringTable.Text16007() & SqlLiteral(Transfer1FieldC.Text.Trim) & StringTable.Text16008() & SqlLiteral(Transfer1FieldD.Text.Trim) & StringTable.GetString1094()
                sql += StringTable.Text16009() & Val(Transfer1ValueBox.Text.Trim)
                sql += StringTable.GetText3710() & StepSize
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, sql, False, True, StringTable.DefaultText())

                sql = StringTable.CachedText1268() & PathText & StringTable.GetText3713()
                sql += StringTable.CachedString5560() & Val(Transfer2AmountBox.Text.Trim) & StringTable.CachedString5561() & SqlLiteral(Transfer2NameBox.Text.Trim) & StringTable.GetString1094()
                If Transfer2ComboBox.SelectedIndex > 0 Then
                    sql += StringTable.CachedString5562() & SqlLiteral(Transfer2ComboBox.Text.Trim) & StringTable.CachedString5563() & Val(DataHelpers.LookupValue(Transfer2ComboBox.Text.Trim)) & StringTable.GetString1076()
                Else
                    sql += StringTable.Text15958()
                End If

                sql += StringTable.Text16011() & SqlLiteral(Transfer2FieldA.Text.Trim) & StringTable.Text16012() & SqlLiteral(Transfer2FieldB.Text.Trim) & StringTable.GetString1094()
                sql += StringTable.Text16013() & SqlLiteral(Transfer2FieldC.Text.Trim) & StringTable.Text16014() & SqlLiteral(Transfer2FieldD.Text.Trim) & StringTable.GetString1094()
                sql += StringTable.Text16015() & Val(Transfer2ValueBox.Text.Trim)
                sql += StringTable.GetText3710() & StepSize
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, sql, False, True, StringTable.DefaultText())
            Catch ex As Exception
                Throw
            End Try

            Try

                sql = StringTable.DefaultText()
                sql += StringTable.CachedText1268() & PathText & StringTable.GetText3713()
                sql += StringTable.CachedString5564() & Val(Asset1Box.Text.Trim) & StringTable.GetString1076()
                sql += StringTable.CachedString5565() & Val(TextBox3.Text.Trim) & StringTable.GetString1076()
                sql += StringTable.CachedString5428() & Val(Asset2Box.Text.Trim) & StringTable.CachedString5567() & Val(Asset3Box.Text.Trim) & StringTable.GetString1076()
                sql += StringTable.CachedString5568() & Val(TextBox1.Text.Trim) & StringTable.CachedString5569() & Val(TextBox2.Text.Trim) & StringTable.GetString1076()
                sql += StringTable.CachedString5570() & Val(Asset4Box.Text.Trim) & StringTable.GetString1076()
                sql += StringTable.CachedString5571() & Val(Asset5Box.Text.Trim) & StringTable.GetString1076()
                sql += StringTable.CachedString5583() & Val(Asset6Box.Text.Trim)
                sql += StringTable.GetText3710() & StepSize
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True, True, StringTable.DefaultText())

                Try

                    sql = StringTable.CachedText1268() & PathText & StringTable.GetText3772() & AccountComboBox.SelectedIndex & StringTable.GetText3773() & AccountValueBox.Value() & StringTable.GetText3753() & StepSize
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True, True, StringTable.DefaultText())
                Catch ex As Exception

                End Try


                Try
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() & PathText & StringTable.GetText3774() & Asset6Box.Value() & StringTable.GetText3753() & StepSize, False, True, StringTable.DefaultText())
                Catch ex As Exception

                End Try

                Try
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() & PathText & StringTable.Text16016() & SqlLiteral(TransactionTypeComboBox.Text.Trim) & StringTable.Text16017() & TransactionTypeComboBox.SelectedIndex & StringTable.GetText3753() & StepSize, False, True, StringTable.DefaultText())
                Catch ex As Exception

                End Try
            Catch ex As Exception

            End Try


            Try
                sql = StringTable.CachedText1268() & PathText & StringTable.Text16018() & IIf(VatCheckBox.Checked, StringTable.LazyString2147(), StringTable.CachedText1438()) & StringTable.GetText3757() & StepSize
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True, True, StringTable.DefaultText())
            Catch ex As Exception

            End Try
            Try
                sql = StringTable.CachedText1268() & PathText & StringTable.Text16019() & IIf(TextBox4.Text.Trim <> StringTable.DefaultText(), StringTable.StringAt6498(), StringTable.DecodedText3058()) & StringTable.GetText3757() & StepSize
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True, True, StringTable.DefaultText())
            Catch ex As Exception

            End Try
            Try
                sql = StringTable.CachedText1268() & PathText & StringTable.Text16020() & SqlLiteral(SubSupplyOtherTextBox.Text.Trim) & StringTable.GetText3757() & StepSize
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, sql, False, True, StringTable.DefaultText())
            Catch ex As Exception

            End Try
            Try
                If ItemCount > 0 Then
                    Dim documentType As String = StringTable.DefaultText()
                    Select Case Mode
                        Case 0
                            documentType = StringTable.CachedText1437()
                        Case 1
                            documentType = StringTable.CachedText1210()
                    End Select
                    sql = StringTable.CachedText1268() & PathText & StringTable.GetText3713()
                    sql += StringTable.Text16021() & documentType & StringTable.Text16022() & ItemCount
                    sql += StringTable.GetText3710() & StepSize
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True, True, StringTable.DefaultText())
                End If
            Catch ex As Exception

            End Try


            Try


                Dim result = ReadQueryResult(DataHelpers.ConnectionHolder2.connectionString, StringTable.Text15957() & PathText & StringTable.GetText3782() & StepSize)
                If result(0).ToString.Trim <> StringTable.DefaultText() And Val(result(1)) <> 0 Then
                    Select Case result(0)
                        Case StringTable.CachedText1210()
                            sql = StringTable.Text15958()
                        Case StringTable.CachedText1437()
                            sql = StringTable.Text15959()
                    End Select
                    sql += StringTable.Text16023() & IIf(TextBox4.Text.Trim <> StringTable.DefaultText(), StringTable.TransferDocumentText(), StringTable.CachedText1210()) & StringTable.GetString1094()


                    sql += StringTable.Text16024() & IIf(Val(ThirdDateBox.Text.Trim) = 0, 0, DateHelper.ToCompactDate(ThirdDateBox.Text.Trim)) & StringTable.GetString1094()
                    sql += StringTable.Text16025() & IIf(Val(ThirdDateBox.Text.Trim) = 0, StringTable.DefaultText(), SqlLiteral(ThirdDateBox.Text.Trim)) & StringTable.GetString1094()

                    sql += StringTable.Text16026() & SqlLiteral(TextBox4.Text.Trim) & StringTable.GetString1059()
                    sql += StringTable.GetText3753() & result(1)
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True, True, StringTable.DefaultText())


                    Select Case result(0)
                        Case StringTable.CachedText1210()
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.Text16027() & StepSize & StringTable.GetText3753() & result(1), True, True, StringTable.DefaultText())
                        Case StringTable.CachedText1437()
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.Text16028() & StepSize & StringTable.GetText3753() & result(1), True, True, StringTable.DefaultText())
                    End Select


                End If
            Catch ex As Exception
                Throw
            End Try

        Catch ex As Exception
            MsgBox(Err.Description, 0 + 16, Err.Source)
            Return 1
        End Try
        Return 0
    End Function
    Private Sub OnNewRecordClick(sender As Object, e As EventArgs)
        If Not ValidateInputs() Then
            _isEditing = False
            SaveChanges()
            DataHelpers.ClearPanel(Me, Panel4)
            DataHelpers.ClearPanel(Me, Panel3)
            DataHelpers.ClearPanel(Me, Panel1)

            Try
                TextBox11.Clear()
                TextBox12.Clear()
                NotesTextBox.Clear()
                CategoryComboBox.SelectedIndex = 0
                TextBox7.Clear()
                TextBox10.Clear()
                TextBox8.Clear()
                TextBox9.Clear()
                RadioButton1.Checked = True
                TextBox22.Clear()
                TextBox6.Clear()
                TextBox20.Clear()
                TextBox14.Clear()
                TextBox21.Clear()
                TextBox17.Clear()
                TextBox16.Clear()
                TextBox18.Clear()
                TextBox19.Clear()
                TextBox13.Clear()
                TextBox15.Clear()
            Catch ex As Exception

            End Try

            ActionButton.Enabled = False
            Panel1.Visible = True
            Panel1.BringToFront()
            TextBox12.Focus()
        End If
    End Sub
    Private Sub OnGridRowSelected(sender As Object, e As EventArgs)
        Try
            If RecordsGrid.RowCount >= 1 Then
                If Not IsNothing(RecordsGrid.CurrentRow) Then
                    _isEditing = True
                    _selectedRow = RecordsGrid.CurrentCell.RowIndex
                    _selectedColumn = RecordsGrid.CurrentCell.ColumnIndex
                    Level = RecordsGrid.CurrentRow.Cells(StringTable.GetText3667()).Value

                    LoadRecordDetails()
                    Panel1.Visible = True
                    Panel1.BringToFront()
                    TextBox12.Focus()
                End If

            End If
        Catch ex As Exception
            MsgBox(Err.Description, 0 + 16, Err.Source)
        End Try
    End Sub
End Class
End Namespace
