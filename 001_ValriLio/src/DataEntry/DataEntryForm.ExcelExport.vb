Imports Excel = Microsoft.Office.Interop.Excel
Imports App.Forms
Imports Localization
Imports mySWTOOL.melraRel

Namespace DataEntry
    Partial Public Class DataEntryForm
        Inherits Form

        Private Sub ExportToExcel(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Dim excelApp As Excel.Application = Nothing
            Dim workbook As Excel.Workbook = Nothing
            Try
                excelApp = New Excel.ApplicationClass()
                Dim sheet As Excel.Worksheet
                Dim rowIndex, i As Integer
                Dim invoiceTotal, paidTotal As Double
                Dim lineNo As Integer
                excelApp.Workbooks.Open(DataHelpers.TemplateFolder & StringTable.StringAt20374())
                workbook = excelApp.Workbooks(1)
                sheet = workbook.Worksheets(1)
                rowIndex = 5
                lineNo = 1
                CallByName(sheet.Cells(2, StringTable.CachedString700()), StringTable.LazyString2007(), CallType.Let,
                           DataHelpers.SettingsStore(DataHelpers.SettingsIndex))
                CallByName(sheet.Cells(3, StringTable.CachedText1208()), StringTable.LazyString2007(), CallType.Let,
                           DataHelpers.RunCounter & StringTable.CachedText1480() & Mid(DataHelpers.RunCounter, 3, 2) + 1)
                If ImportModule.RecordValues(ImportModule.CurrentAccountIndex) <> StringTable.GetString0() Then CallByName(sheet.Cells(4, StringTable.CachedText1434()), StringTable.LazyString2007(), CallType.Let, ImportModule.RecordValues(ImportModule.CurrentAccountIndex)) ' Karī Hesap
                For i = 0 To GetHistoryGrid().RowCount - 1
                    Try
                        If GetHistoryGrid().Rows(i).Cells(StringTable.StringAt20286()).Value = StringTable.CachedText1210() Then
                            CallByName(sheet.Cells(3, StringTable.CachedText1436()), StringTable.LazyString2007(), CallType.Let,
                                       GetHistoryGrid()(StringTable.StringAt20287(), i).Value) 'SırırSayısı
                            CallByName(sheet.Cells(3, StringTable.LazyString2010()), StringTable.LazyString2007(), CallType.Let,
                                       GetHistoryGrid()(StringTable.StringAt20289(), i).Value)
                            invoiceTotal += Val(GetHistoryGrid()(StringTable.StringAt20293(), i).Value)
                            paidTotal += Val(GetHistoryGrid()(StringTable.StringAt20294(), i).Value)
                        Else
                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.LazyString2007(), CallType.Let,
                                       lineNo) 'SıraSayısı
                            CallByName(sheet.Cells(rowIndex, StringTable.GetColumnString()), StringTable.LazyString2007(), CallType.Let,
                                       GetHistoryGrid()(StringTable.StringAt20287(), i).Value) 'Stok
                            CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.LazyString2007(), CallType.Let,
                                       GetHistoryGrid()(StringTable.StringAt20288(), i).Value) 'Stok
                            CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.LazyString2007(), CallType.Let,
                                       GetHistoryGrid()(StringTable.StringAt20289(), i).Value) 'Tarih
                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1434()), StringTable.LazyString2007(), CallType.Let,
                                       GetHistoryGrid()(StringTable.StringAt20290(), i).Value) 'Miktar
                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.LazyString2007(), CallType.Let,
                                       GetHistoryGrid()(StringTable.GetString944(), i).Value) 'Depo
                            rowIndex += 1
                            lineNo += 1
                        End If
                    Catch
                    End Try
                Next
                If lineNo > 2 Then
                    rowIndex += 1
                    CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.LazyString2007(), CallType.Let,
                               StringTable.GetText3527()) 'Genel Toplam
                    CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.LazyString2007(), CallType.Let,
                               GetItemsGrid().CurrentRow.Cells(StringTable.StringAt20239()).Value) 'Tarih
                    CallByName(sheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.LazyString2007(), CallType.Let,
                               GetItemsGrid().CurrentRow.Cells(StringTable.StringAt20242()).Value) 'Fatura No
                End If
                If invoiceTotal > 0 Or paidTotal > 0 Then 'Eger odeme gırilmisse  Toplam Fatura Degeri Ile Kalanlarını Yazar.
                    rowIndex += 1
                    CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.LazyString2007(), CallType.Let,
                               StringTable.StringAt20375() & invoiceTotal & StringTable.GetSuffixString()) 'Fatura Degeri
                    CallByName(sheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.LazyString2007(), CallType.Let,
                               paidTotal - Val(GetItemsGrid().CurrentRow.Cells(StringTable.StringAt20242()).Value)) 'Kalan
                    rowIndex += 1

                    CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.LazyString2007(), CallType.Let,
                               StringTable.StringAt20376()) 'Alinan Odeme
                    CallByName(sheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.LazyString2007(), CallType.Let,
                               paidTotal) 'Odenen Toplam
                End If
                If My.Computer.FileSystem.FileExists(DataHelpers.ExportFolder & StringTable.StringAt20374()) Then _
                    My.Computer.FileSystem.DeleteFile(DataHelpers.ExportFolder & StringTable.StringAt20374()) ' Eğer diosya Var ise Sil
                sheet.SaveAs(DataHelpers.ExportFolder & StringTable.StringAt20374())
                workbook.Close()
                workbook = Nothing
                excelApp.Quit()
                excelApp = Nothing
                If DataHelpers.AltToolPath.Trim = StringTable.GetString0() Then DataHelpers.EnsureDocumentPath()
                If DataHelpers.AltToolPath.Trim <> StringTable.GetString0() Then _
                    Shell(DataHelpers.AltToolPath & StringTable.GetArgumentString() & DataHelpers.ExportFolder & StringTable.StringAt20377(), AppWinStyle.NormalFocus)
            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            Finally
                If workbook IsNot Nothing Then workbook.Close(False)
                If excelApp IsNot Nothing Then excelApp.Quit()
            End Try
        End Sub

        Private Function SaveRows() As Boolean
            Dim result As Boolean = False
            Try
                Dim rowId, i As Integer : rowId = 0
                For i = 0 To GetMainGrid().RowCount - 1
                    Try
                        rowId = GetMainGrid()(GetRemarkColumn().Name, i).Value
                        If rowId = 0 Then
                            rowId = DataHelpers.ExecuteScalarInteger(DataHelpers.ConnectionHolder2.connectionString, StringTable.Text6931(), -1)
                        End If
                        If IsIncoming Then
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString,
                                StringTable.GetString8962() & rowId &
                                StringTable.GetString1076() &
                                EscapeQuotes(GetMainGrid()(GetDescriptionColumn().Name, i).Value) &
                                StringTable.GetString1076() &
                                RecordId &
                                StringTable.GetString1076() &
                                EscapeQuotes(GetMainGrid()(GetStatusColumn().Name, i).Value) &
                                StringTable.GetClosingString(), False, True, StringTable.GetString0())
                            SaveSignedAmount(BalanceTools.Choice11, GetMainGrid()(GetNameColumn().Name, i).Value, GetMainGrid()(GetStatusColumn().Name, i).Value) ' Tured Stok Miktarı Duşuruyor
                        Else
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString,
                                StringTable.GetString8962() & rowId &
                                StringTable.GetString1076() &
                                RecordId &
                                StringTable.GetString8963(), False, True, StringTable.GetString0())
                        End If

                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString,
                            StringTable.GetString8964() & GetTextBox2().Text.Trim.Replace("'", "''") &
                            StringTable.GetString8965() & GetDatePicker1().SetDateInSaveFormat() &
                            StringTable.StringAt20378() & RowSequence &
                            StringTable.GetString8969() & GetHelpBox2().Text.Trim.Replace("'", "''") &
                            StringTable.GetString8970() & EscapeQuotes(GetMainGrid()(GetIdColumn().Name, i).Value) &
                            StringTable.GetString8971() & EscapeQuotes(GetMainGrid()(GetNameColumn().Name, i).Value) &
                            StringTable.GetString8972() & EscapeQuotes(GetMainGrid()(GetDateColumn().Name, i).Value) &
                            StringTable.GetString8973() & EscapeQuotes(GetMainGrid()(GetAmountColumn().Name, i).Value) &
                            StringTable.GetString8974() & EscapeQuotes(GetMainGrid()(GetCodeColumn().Name, i).Value) &
                            StringTable.GetString8975() & EscapeQuotes(GetMainGrid()(GetQuantityColumn().Name, i).Value) &
                            StringTable.GetString8976() & EscapeQuotes(GetMainGrid()(GetPriceColumn().Name, i).Value) &
                            StringTable.GetString8977() & EscapeQuotes(GetMainGrid()(GetTotalColumn().Name, i).Value) &
                            StringTable.CachedText1460() & rowId, False, True, StringTable.GetString0())

                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString,
                            StringTable.GetString8978() &
                            ToolModule.SetDateInSaveFormat(GetMainGrid()(GetUnitColumn().Name, i).Value) &
                            StringTable.CachedText1460() & rowId, False, True, StringTable.GetString0())

                    Catch
                        MsgBox(Err.Description)
                    End Try

                Next

            Catch
                MsgBox(Err.Description)
            End Try
            Return result
        End Function

        Private Shared Function EscapeQuotes(ByVal value As Object) As String
            Return Convert.ToString(value).Replace("'", "''")
        End Function

        Private Sub SumAmountTotal()
            Try
                Dim i As Integer, total As Double
                For i = 0 To GetMainGrid().RowCount - 1
                    total += Val(GetMainGrid()(GetNameColumn().Name, i).Value)
                Next
                GetTextBox13().Text = total
            Catch

            End Try
        End Sub

        Private Sub ShowSelectedRow(ByVal sender As System.Object,
                                    ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
            Try
                If IsNothing(GetMainGrid().CurrentRow) Then Exit Sub
                GetSearchTextBox2().Text = GetMainGrid().CurrentRow.Cells(GetIdColumn().Name).Value 'stok ismi
                GetReferenceTextBox().Text = GetMainGrid().CurrentRow.Cells(GetNameColumn().Name).Value 'miktar
                GetPhoneTextBox().Text = GetMainGrid().CurrentRow.Cells(GetQuantityColumn().Name).Value 'iskonto 1
                GetNoteTextBox().Text = GetMainGrid().CurrentRow.Cells(GetPriceColumn().Name).Value 'iskonto 2
                GetOrderTextBox().Text = GetMainGrid().CurrentRow.Cells(GetTotalColumn().Name).Value 'iskonto 3
                GetCustomerTextBox().Text = GetMainGrid().CurrentRow.Cells(GetCodeColumn().Name).Value 'kdv
                GetDateValue().Text = GetMainGrid().CurrentRow.Cells(GetUnitColumn().Name).Value

                If GetMainGrid()(GetStatusColumn().Name, GetMainGrid().CurrentRow.Index).Value > 0 Then
                    GetHelpBox().SetHelpValue(GetMainGrid().CurrentRow.Cells(GetStatusColumn().Name).Value) 'käyıt no
                Else
                    GetHelpBox().Text = StringTable.GetString0()
                End If
            Catch

            End Try
        End Sub

        Private Function CalculateBalance(ByVal itemId As Integer) As Double
            CalculateBalance = 0
            If GetHelpBox().Text.Trim <> StringTable.GetString0() Then
                Dim i As Integer
                CalculateBalance = GetHelpBox().HelpValues(1)

                CalculateBalance -= Val(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString,
                                                                  StringTable.GetString8980() & itemId &
                                                                  IIf(RecordId > 0,
                                                                      StringTable.GetString8981() & RecordId,
                                                                      StringTable.GetString0()), True))
                ''Varsa fatura degeri dusurulur.
                For i = 0 To GetMainGrid().RowCount - 1
                    If GetMainGrid().Item(GetStatusColumn().Name, i).Value = itemId Then _
                        CalculateBalance -= GetMainGrid()(GetNameColumn().Name, i).Value
                Next
            End If
        End Function

        Private Sub FillFieldsFromHelp(ByVal sender As System.Object, ByVal e As System.EventArgs)
            If GetHelpBox().Text.Trim() <> StringTable.GetString0() Then
                Dim balance As Double = CalculateBalance(GetHelpBox().HelpValues(GetHelpBox().HelpValues.Length - 1))
                If Not IsEditing Then
                    If GetReferenceTextBox().Value() = 0 Then GetReferenceTextBox().Text = balance
                    GetPhoneTextBox().Text = GetHelpBox().HelpValues(2)
                    GetNoteTextBox().Text = GetHelpBox().HelpValues(3)
                    GetOrderTextBox().Text = GetHelpBox().HelpValues(4)
                    GetCustomerTextBox().Text = GetHelpBox().HelpValues(5)
                    GetDateValue().Text = ToolModule.SetDateInShowFormat(GetHelpBox().HelpValues(6))
                End If
            Else
                Exit Sub
            End If
        End Sub

        Private Sub HandleFunctionKey(ByVal sender As System.Object,
                                      ByVal e As System.Windows.Forms.KeyEventArgs)
            If e.KeyCode = Keys.F2 Then
                ResetEntryFields(sender, e)
            ElseIf e.KeyCode = Keys.F3 Then
                OnEditEntryClick(sender, e)
            ElseIf e.KeyCode = Keys.F4 Then
                OnDeleteEntryClick(sender, e)
            End If
        End Sub

        Private Sub SaveOrCancelEdit(ByVal sender As System.Object, ByVal e As System.EventArgs)
            If GetHeaderPanel().Enabled Then
                EnterViewMode()
            Else
                If GetNotesTextBox().Value() > 0 And GetTextBox13().Value() = 0 Then
                    If MsgBox(StringTable.GetString8984(), MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes _
                    Then GetNotesTextBox().Text = CStr(GetTextBox13().Value())
                Else
                    GetNotesTextBox().Text = CStr(GetTextBox13().Value())
                End If
                GetPanel3().Visible = False

                GetButtonsPanel().Enabled = True
                GetTextBox1().Focus()

            End If
        End Sub

        Private Sub ForwardKeyToHandler(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
            DataHelpers.HandleNavigationKey(sender, e.KeyCode)
        End Sub

        Public Sub RecalculateTotals()
            If GetOptionCheckBox().Checked Then
                GetPaidTextBox().Text = CStr(Math.Round(GetDueTextBox().Value() * GetLimitTextbox().Value(), 2))
            Else
                NameTextBox().Text = CStr(Math.Round(SearchTextBox().Value() * GetPathTextbox().Value(), 2))
            End If
        End Sub

        Private Sub OnTotalsChanged(ByVal sender As System.Object,
                                    ByVal e As System.EventArgs)
            RecalculateTotals()
        End Sub

        Private Sub LoadSelectedHelpValues(ByVal sender As System.Object,
                                           ByVal e As System.EventArgs)
            Try
                If HelpBox().Text.Trim <> StringTable.GetString0() Then
                    If Not _isEditing2 Then
                        RemarkTextBox().Text = HelpBox().HelpValues(0)
                        If ImportModule.RecordValues(ImportModule.EntryTypeIndex) = StringTable.GetString1018() Then
                            StartDatePicker().Text = HelpBox().HelpValues(2)
                        Else
                            EndTextBox().Text = HelpBox().HelpValues(2)
                        End If
                    End If
                End If
            Catch

            End Try
        End Sub

        Private Sub ApplyHelpCondition(ByVal sender As System.Object, ByVal e As System.EventArgs)
            If NoteHelpBox().Text.Trim <> StringTable.GetString0() Then
                GetHelpBox2().DbCondition = StringTable.CachedStringAt18923() & NoteHelpBox().HelpValues(NoteHelpBox().HelpValues.Length - 1)
            Else
                GetHelpBox2().DbCondition = StringTable.GetString0()
            End If
        End Sub

    End Class
End Namespace
