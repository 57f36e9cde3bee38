Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class BankImportForm
    Inherits System.Windows.Forms.Form

    Public Sub LoadRecords(Optional unmatchedOnly As Boolean = False)
        Dim command As OleDbCommand = Nothing
        Dim reader As OleDbDataReader = Nothing
        Try
            Dim bindingSource As New BindingSource
            Dim rowIndex As Integer = 0
            Dim total As Integer = 0
            _queryText = _queryText.Replace(StringTable.LookupString23541(), StringTable.LookupString23453())

            If _queryText.IndexOf(StringTable.GetStringSlot2361()) > 0 Then
                total = DataHelpers.QueryScalar(DataHelpers.ConnectionHolder2.connectionString, _queryText.Substring(0, _queryText.IndexOf(StringTable.GetString1045()) - 1).Replace(StringTable.GetStringSlot2361(), StringTable.LookupString23542()), True)
            ElseIf _queryText.IndexOf(StringTable.GetString1045()) > 0 Then
                total = DataHelpers.QueryScalar(DataHelpers.ConnectionHolder2.connectionString, _queryText.Substring(0, 6) & StringTable.LookupString23543() & _queryText.Substring(_queryText.IndexOf(StringTable.GetText16611()), _queryText.IndexOf(StringTable.GetString1045()) - _queryText.IndexOf(StringTable.GetText16611()) - 1), True)
            Else
                total = DataHelpers.QueryScalar(DataHelpers.ConnectionHolder2.connectionString, _queryText.Substring(0, 6) & StringTable.LookupString23543() & _queryText.Substring(_queryText.IndexOf(StringTable.GetText16611())), True)
            End If

            command = New OleDbCommand(_queryText, DataHelpers.ConnectionHolder2.connectionString)
            reader = command.ExecuteReader
            ItemsGrid.Rows.Clear()
            ImportProgress.Visible = True
            Try
                ImportProgress.Maximum = total
                ImportProgress.Value = 1
                ImportProgress.Step = 1
                ImportProgress.Visible = True
                ImportProgress.BringToFront()
            Catch
            End Try
            Dim include As Boolean = False

            Do While reader.Read
                If unmatchedOnly = True Then
                    If Val(DataHelpers.QueryScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString23539() & reader(StringTable.Text19419()).ToString.Replace("'", "''") & StringTable.LookupString23540() & reader(StringTable.LookupString23449()).ToString.Replace("'", "''") & StringTable.LookupString23544() & reader(StringTable.GetString14763()).ToString.Replace("'", "''"), True)) = 0.0 Then
                        include = True
                    Else
                        include = False
                    End If
                Else
                    include = True
                End If

                If include = True Then
                    ItemsGrid.Rows.Add(1)
                    Try
                        ItemsGrid.Rows(rowIndex).Cells(IdColumn.Name).Value = reader(StringTable.IdField()).ToString
                        ItemsGrid.Rows(rowIndex).Cells(PathColumn.Name).Value = reader(StringTable.Text19419()).ToString
                        ItemsGrid.Rows(rowIndex).Cells(DateColumn.Name).Value = reader(StringTable.LookupString23453()).ToString
                        ItemsGrid.Rows(rowIndex).Cells(StatusColumn.Name).Value = reader(StringTable.CachedString725()).ToString
                        ItemsGrid.Rows(rowIndex).Cells(ErrorColumn.Name).Value = reader(StringTable.LookupString23458()).ToString
                        ItemsGrid.Rows(rowIndex).Cells(NoteColumn.Name).Value = reader(StringTable.LookupString23459()).ToString
                        ItemsGrid.Rows(rowIndex).Cells(AmountColumn.Name).Value = reader(StringTable.CachedString732()).ToString
                        ItemsGrid.Rows(rowIndex).Cells(CodeColumn.Name).Value = reader(StringTable.CodeField()).ToString
                        ItemsGrid.Rows(rowIndex).Cells(TypeColumn.Name).Value = reader(StringTable.TypeField()).ToString
                        ItemsGrid.Rows(rowIndex).Cells(AccountColumn.Name).Value = reader(StringTable.GetString3816()).ToString
                        Try
                            ItemsGrid.Rows(rowIndex).Cells(ValueColumn.Name).Value = reader(StringTable.CachedString767()).ToString
                            ItemsGrid.Rows(rowIndex).Cells(GroupColumn.Name).Value = reader(StringTable.GetString14763()).ToString
                            ItemsGrid.Rows(rowIndex).Cells(NameColumn.Name).Value = reader(StringTable.LookupString23449()).ToString
                            ItemsGrid.Rows(rowIndex).Cells(SizeColumn.Name).Value = Mid(reader(StringTable.LookupString23453()).ToString, 7, 2) & StringTable.GetString1125() & Mid(reader(StringTable.LookupString23453()).ToString, 5, 2) & StringTable.GetString1125() & Mid(reader(StringTable.LookupString23453()).ToString, 1, 4)
                            ItemsGrid.Rows(rowIndex).Cells(RefColumn.Name).Value = reader(StringTable.RefField()).ToString
                            ItemsGrid.Rows(rowIndex).Cells(MemoColumn.Name).Value = reader(StringTable.LookupString23467()).ToString
                            ItemsGrid.Rows(rowIndex).Cells(FlagColumn.Name).Value = reader(StringTable.LookupString23470()).ToString
                        Catch
                        End Try
                        If DataHelpers.IsRestricted = False Then
                            Try
                                If Val(DataHelpers.QueryScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString23539() & reader(StringTable.Text19419()).ToString.Replace("'", "''") & StringTable.LookupString23540() & reader(StringTable.LookupString23449()).ToString.Replace("'", "''") & StringTable.LookupString23544() & reader(StringTable.GetString14763()).ToString.Replace("'", "''"), True)) > 0.0 Then
                                    ItemsGrid.Rows(rowIndex).DefaultCellStyle.BackColor = Color.Azure
                                End If

                            Catch
                            End Try
                        End If

                        If Val(ItemsGrid.Rows(rowIndex).Cells(FlagColumn.Name).Value) = 1 Then
                            Dim wasMatched As Boolean = ItemsGrid.Rows(rowIndex).DefaultCellStyle.BackColor = Color.Azure
                            ItemsGrid.Rows(rowIndex).DefaultCellStyle.BackColor = Color.LemonChiffon
                            If wasMatched Then
                                ItemsGrid.Rows(rowIndex).DefaultCellStyle.ForeColor = Color.DarkGreen
                            Else
                                ItemsGrid.Rows(rowIndex).DefaultCellStyle.ForeColor = Color.Red
                            End If

                        End If
                    Catch
                    End Try
                    rowIndex += 1
                End If
                Try
                    ImportProgress.Value += 1
                Catch
                End Try
            Loop
            ProgressLabel.Text = total
            reader.Close()
            command.Dispose()
            ImportProgress.Visible = False
            UpdateButtons()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        Finally
            If reader IsNot Nothing Then reader.Close()
            If command IsNot Nothing Then command.Dispose()
        End Try
    End Sub
End Class
End Namespace
