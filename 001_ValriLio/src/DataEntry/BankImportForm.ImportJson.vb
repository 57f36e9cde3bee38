Imports App
Imports App.Forms
Imports Localization
Imports Newtonsoft.Json.Linq

Namespace DataEntry

    Partial Public Class BankImportForm
        Inherits System.Windows.Forms.Form

        Public AccountId As Integer
        Private _currentStyleCode As String

        Public Overloads Function ImportJsonFile(ByVal filePath As String, ByVal targetAccountId As Integer) As Boolean

            Dim result As Boolean

            result = False
            Dim index As Integer = 0
            Dim importedCount As Integer = 0
            Dim values(25)
            Dim itemId As Integer

            Dim sql As String = StringTable.BlankString()

            If My.Computer.FileSystem.FileExists(filePath) Then
                Dim jsonText As String
                Dim root As JObject
                jsonText = My.Computer.FileSystem.ReadAllText(filePath)
                If MsgBox(StringTable.GetString23573(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    root = JObject.Parse(jsonText)
                    Dim items As JArray = CType(root(StringTable.GetCachedString2885()), JArray)
                    ImportProgress.Visible = True
                    Try
                        ImportProgress.Maximum = items.Count - 1
                        ImportProgress.Value = 1
                        ImportProgress.Step = 1
                        ImportProgress.Visible = True
                        ImportProgress.BringToFront()
                    Catch
                    End Try
                    Dim nextCode As Integer = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString23574() & targetAccountId, True)
                    For index = 0 To items.Count - 1
                        Try
                            values(1) = nextCode + 1
                            values(2) = items(index)(StringTable.GetString23575())
                            values(3) = TextFormatter.PadText(items(index)(StringTable.GetString23576()).ToString.Replace(StringTable.CachedText1480(), StringTable.BlankString()), 8, " "c).Trim
                            values(4) = values(3)
                            values(5) = items(index)(StringTable.GetString23577())
                            values(6) = items(index)(StringTable.GetString23578()).ToString + StringTable.JoinText() + items(index)(StringTable.GetString23579()).ToString + StringTable.TailText()
                            values(7) = StringTable.BlankString()
                            values(8) = StringTable.BlankString()
                            values(9) = Val(items(index)(StringTable.GetString13935()).ToString)
                            values(10) = 0
                            values(11) = Trim(items(index)(StringTable.GetString23580()).ToString + StringTable.GetString1155() + items(index)(StringTable.GetString23581()).ToString)
                            values(13) = values(9)
                            itemId = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString23582() & SqlText(IIf(values(2) = StringTable.BlankString(), values(1), values(2))) & StringTable.GetString1059(), True)
                            If itemId = 0 And OverwriteCheck.Checked Then
                                itemId = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString23583() & SqlText(values(5)) & StringTable.GetString1059(), True)
                            End If
                            If itemId = 0 Then
                                itemId = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14285(), -1)
                                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString23529() & itemId & StringTable.GetString1160() & SqlText(IIf(values(2) = StringTable.BlankString(), values(1), values(2))) & StringTable.GetString1129(), True, True, StringTable.BlankString())
                                sql = StringTable.GetString23584()
                                sql += StringTable.GetString23585() + (nextCode + 1).ToString
                                sql += StringTable.LookupString23531() & SqlText(values(3)) & StringTable.GetString1059()
                                sql += StringTable.GetString23586() & SqlText(values(5)) & StringTable.GetString1059()
                                sql += StringTable.GetString23587() & SqlText(values(6)) & StringTable.GetString1155() & SqlText(values(8)) & StringTable.GetString1059()
                                sql += StringTable.GetString23588()
                                sql += StringTable.GetString23589() & values(1)
                                sql += StringTable.GetString1092() & IIf(Val(values(13)) > 0, Val(values(13)), Val(values(9)))
                                sql += StringTable.LookupString23535() & Val(values(9))
                                sql += StringTable.NoteText() & SqlText(values(11)) & StringTable.GetString1059()
                                sql += StringTable.GetString23590() & targetAccountId
                                sql += StringTable.GetString1100() & itemId

                                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True, True, StringTable.BlankString())
                                nextCode += 1

                                importedCount += 1

                            End If
                        Catch

                        End Try
                        Try
                            If ImportProgress.Visible = True Then
                                Try
                                    ImportProgress.Value += 1
                                Catch

                                End Try
                            End If
                        Catch
                        End Try
                    Next

                    Try
                        ImportProgress.Visible = False
                    Catch
                    End Try
                    MsgBox(StringTable.LookupString23537() + importedCount.ToString)

                    result = True

                End If

            Else
                MsgBox(StringTable.StringAt12514() + filePath)
            End If
            Return result
        End Function

        Private Shared Function SqlText(ByVal value As Object) As String
            Return Convert.ToString(value).Replace("'", "''")
        End Function

        Private Sub OnSaveClick(sender As Object, e As EventArgs)

            Dim fromDate As String = CType(FromDateBox, MaskedTextBox).Text
            Dim toDate As String = CType(ToDateBox, MaskedTextBox).Text

            If Not My.Computer.FileSystem.DirectoryExists(DataHelpers.ArchiveRoot & StringTable.GetString23591()) Then
                My.Computer.FileSystem.CreateDirectory(DataHelpers.ArchiveRoot + StringTable.GetString23591())
            End If

            UpdateService2.LaunchUpdater(UpdateService2.ToolPath, StringTable.BlankString(), UpdateService2.TargetVersion, StringTable.GetCachedString11345(), fromDate,
                   -1, UpdateService2.LaunchMode,
                   toDate, StringTable.BlankString(), StringTable.BlankString(), True, 3000)

            Dim importPath As String = DataHelpers.ArchiveRoot + StringTable.GetString23592() + fromDate.Replace(StringTable.GetString1125(), StringTable.BlankString()) + StringTable.CachedText1435() + toDate.Replace(StringTable.GetString1125(), StringTable.BlankString()) + StringTable.GetCachedString2872()

            If My.Computer.FileSystem.FileExists(importPath) Then

                ImportJsonFile(importPath, AccountId)

                CloseImportPanel(sender, e)

            End If

        End Sub

        Private Sub CloseImportPanel(ByVal sender As System.Object, ByVal e As System.EventArgs)
            PanelDetailPorRevisar.SendToBack()
            PanelDetailPorRevisar.Visible = False
            LoadRecords(False)
            ItemsGrid.Focus()
        End Sub

        Private Sub ReturnToGrid(sender As Object, e As EventArgs)
            CType(ItemPickerPanel, Control).Visible = False
            HeaderPanel.Enabled = True
            txtSearchIngCod.Focus()
        End Sub

        Private Sub FilterRows(sender As Object, e As EventArgs)
            If Not IsNothing(dgvItemPorRevisar.CurrentCell) Then

                If txtSearchInPorRevisar.Text.Trim <> StringTable.BlankString() Then

                    For i = 0 To dgvItemPorRevisar.RowCount - 1

                        Try
                            dgvItemPorRevisar.Rows(i).Visible = IIf(dgvItemPorRevisar.Rows(i).Cells(dgvItemPorRevisar.CurrentCell.ColumnIndex).Value.ToString.ToUpper.IndexOf(txtSearchInPorRevisar.Text.ToUpper) > -1, True, False)
                        Catch
                        End Try

                    Next
                Else
                    MsgBox(StringTable.LazyString1993())
                End If
            End If
        End Sub

        Private Sub ShowAllRows(sender As Object, e As EventArgs)
            For i = 0 To dgvItemPorRevisar.RowCount - 1

                Try
                    dgvItemPorRevisar.Rows(i).Visible = True
                Catch
                End Try

            Next
        End Sub

        Private Sub LoadSelectedRow(sender As Object, e As DataGridViewCellEventArgs)
            _currentRecordId = dgvItemPorRevisar.CurrentRow.Cells(ItemCode.Name).Value
            _currentItemId = dgvItemPorRevisar.CurrentRow.Cells(IdItemMaster.Name).Value
            _currentStyleCode = dgvItemPorRevisar.CurrentRow.Cells(StyleCode.Name).Value
            txtSearchIngCod.Text = dgvItemPorRevisar.CurrentRow.Cells(ItemName.Name).Value
            ReturnToGrid(sender, CType(e, EventArgs))

        End Sub

    End Class

End Namespace
