Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.ComponentModel
Imports mySWTOOL
Imports App.Forms
Imports Localization
Namespace DataEntry
Partial Public Class DataSetupForm
    Inherits Form
    Private _editMode As Boolean
    Private Sub ResetToListView(ByVal sender As Object, ByVal e As EventArgs)
        'cancel
        ItemsPanel.Visible = True
        MainPanel.Visible = False
        CancelButton.Visible = False
        PrintButton.Visible = False
        _editMode = False
        ItemsView.Focus()
    End Sub
    Public Function ValidateEntry() As Boolean
        ValidateEntry = False
        If BalanceBox.Text.Trim <> StringTable.BlankText Then
            Dim existingId As Integer = DataHelpers.ReadValue(DataHelpers.DbSession.Connection, StringTable.StringAt24196 & UCase(BalanceBox.Text.Trim.Replace("'", "''")) & StringTable.GetString1059(), True)
            If existingId = 0 Or (_editMode = True And DataHelpers.CurrentId = existingId) Then
                ValidateEntry = True
                Try


                    If _editMode = False Then
                        Dim expectedTypes() As String = New String() {StringTable.StringAt24197, StringTable.StringAt24198, StringTable.LazyString2106}
                        If TypeHelpBox.Text <> expectedTypes(TypeCombo.SelectedIndex) Then
                            If MsgBox(StringTable.StringAt24199 & TypeCombo.Text & StringTable.StringAt24200 & expectedTypes(TypeCombo.SelectedIndex) & StringTable.StringAt24201, vbYesNo) <> vbNo Then
                                ValidateEntry = False
                                TypeHelpBox.Focus()
                            End If
                        End If
                    End If
                Catch
                End Try
                If ValidateEntry Then
                    ValidateEntry = DataHelpers.CheckCode(CodeBox.Text.Trim)
                End If
            Else
                MsgBox(StringTable.StringAt24202, MsgBoxStyle.Critical)
            End If
        Else
            MsgBox(StringTable.StringAt24203, MsgBoxStyle.Critical)
        End If
    End Function
    Private Sub OnSaveClick(ByVal sender As Object, ByVal e As EventArgs)
        'save
        Try
            If ValidateEntry() Then
                If _editMode = False Then
                    DataHelpers.CurrentId = DataHelpers.GetNextId(DataHelpers.DbSession.Connection, StringTable.LazyString2106, -1)

                    DataHelpers.ExecuteQuery(DataHelpers.DbSession.Connection, StringTable.StringAt24204 & DataHelpers.CurrentId & StringTable.GetString1160 & BalanceBox.Text.Trim.Replace("'", "''") & StringTable.GetString1129, True, True, StringTable.BlankText)
                End If

                Dim sql As String = StringTable.BlankText()
                sql = StringTable.StringAt24205 & BalanceBox.Text.Trim.Replace("'", "''") & StringTable.StringAt24206 & CustomerCombo.Text & StringTable.StringAt24207 & CustomerCombo.SelectedIndex + 1
                sql &= StringTable.StringAt24208 & TypeCombo.Text & StringTable.StringAt24209 & TypeCombo.SelectedIndex + 1
                sql &= StringTable.StringEntry10946 & GrandTotalBox.Text.Trim.Replace("'", "''") & StringTable.JoinText1 & UnitPriceBox.Text.Trim.Replace("'", "''") & StringTable.GetString1059
                sql &= StringTable.LazyString2240 & ProductCombo.Text.Trim.Replace("'", "''") & StringTable.JoinText2 & QuantityCombo.Text.Trim.Replace("'", "''") & StringTable.GetString1059()
                sql &= StringTable.StringAt24210 & DiscountBox.Text.Replace("'", "''") & StringTable.GetString1059
                sql &= StringTable.StringAt24211 & TaxBox.Text().Replace("'", "''") & StringTable.GetString1059
                sql &= StringTable.LazyString2244 & InsuranceBox.Text.Replace("'", "''") & StringTable.JoinText3 & SearchBox.Text.Replace("'", "''") & StringTable.GetString1059
                sql &= StringTable.LazyString2246 & ShippingBox.Text.Replace("'", "''") & StringTable.GetString1059
                sql &= StringTable.StringAt24212 & TotalBox.Text.Replace("'", "''") & StringTable.GetString1059()
                sql &= StringTable.LazyString2251 & DueDate.SetDateInSaveFormat & StringTable.LazyString2253 & ReferenceBox.Text.Replace("'", "''") & StringTable.GetString1059()
                sql &= StringTable.LazyString2255 & OrderDate.SetDateInSaveFormat & StringTable.LazyString2257 & PaymentBox.Text.Replace("'", "''") & StringTable.GetString1059()

                sql &= StringTable.LazyString2269 & ThirdDate.SetDateInSaveFormat & StringTable.StringAt24213 & ThirdDateNote.Text.Replace("'", "''") & StringTable.GetString1059()
                sql &= StringTable.LazyString2275 & FourthDate.SetDateInSaveFormat & StringTable.LazyString2277 & FourthDateNote.Text.Replace("'", "''") & StringTable.GetString1059()
                sql &= StringTable.StringAt24214 & FifthDate.SetDateInSaveFormat & StringTable.StringAt24215 & FifthDateNote.Text.Replace("'", "''") & StringTable.GetString1059()
                sql &= StringTable.StringAt24216 & SixthDate.SetDateInSaveFormat & StringTable.StringAt24217 & SixthDateNote.Text.Replace("'", "''") & StringTable.GetString1059()
                sql &= StringTable.StringAt24218 & SeventhDate.SetDateInSaveFormat & StringTable.StringAt24219 & SeventhDateNote.Text.Replace("'", "''") & StringTable.GetString1059()
                sql &= StringTable.StringAt24220 & AmountInput.Text.Replace("'", "''") & StringTable.LazyString2249 & AmountNoteBox.Text.Replace("'", "''") & StringTable.GetString1059()
                sql &= StringTable.StringAt24221 & NoteBox.Text.Replace("'", "''") & StringTable.StringAt24222 & CommentBox.Text.Trim.Replace("'", "''") & StringTable.GetString1059()
                sql &= StringTable.GetString1121 & DataHelpers.CurrentId()


                DataHelpers.ExecuteQuery(DataHelpers.DbSession.Connection, sql, True, True, StringTable.BlankText)
                DataHelpers.ExecuteQuery(DataHelpers.DbSession.Connection, StringTable.StringAt24223 & StatusBox.Text & StringTable.StringAt24224 & IIf(StatusCheck.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.CachedText1460 & DataHelpers.CurrentId, False, True, StringTable.BlankText)
                DataHelpers.ExecuteQuery(DataHelpers.DbSession.Connection, StringTable.StringAt24225 & StartDate.SetDateInSaveFormat & StringTable.StringAt24226 & EndDate.SetDateInSaveFormat & StringTable.StringAt24227 & RenewDate.SetDateInSaveFormat & StringTable.LazyString2287 & PeriodBox.Text.Replace("'", "''") & StringTable.CachedText1460 & DataHelpers.CurrentId, False, True, StringTable.BlankText)
                DataHelpers.ExecuteQuery(DataHelpers.DbSession.Connection, StringTable.StringAt24228 & PeriodBox.Text.Replace("'", "''") & StringTable.CachedText1460 & DataHelpers.CurrentId, False, True, StringTable.BlankText)
                DataHelpers.ExecuteQuery(DataHelpers.DbSession.Connection, StringTable.StringAt24229 & RenewDate.SetDateInSaveFormat & StringTable.CachedText1460 & DataHelpers.CurrentId, False, True, StringTable.BlankText)
                Try

                    DataHelpers.ExecuteQuery(DataHelpers.DbSession.Connection, StringTable.StringAt24230 & TypeHelpBox.HelpValues(TypeHelpBox.HelpValues.Length - 1) & StringTable.GetString1046 & DataHelpers.CurrentId, False, True, StringTable.BlankText)
                Catch

                End Try

                Try
                    DataHelpers.ExecuteQuery(DataHelpers.DbSession.Connection, StringTable.StringAt24231 & CategoryText.Text & StringTable.CachedText1460 & DataHelpers.CurrentId, False, True, StringTable.BlankText)
                Catch

                End Try

                Try
                    DataHelpers.ExecuteQuery(DataHelpers.DbSession.Connection, StringTable.StringAt24232 & IIf(IssueDate.IsBlankDate(StringTable.BlankText, False), StringTable.BlankText, CType(Me.IssueDate, MaskedTextBox).Text) & StringTable.StringAt24233 & IssueNumberBox.Text.Trim.Replace("'", "''") & StringTable.StringAt24234 & IssuePlaceBox.Text.Trim.Replace("'", "''") & StringTable.CachedText1460 & DataHelpers.CurrentId, True, True, StringTable.BlankText)
                Catch

                End Try

                DataHelpers.ExecuteQuery(DataHelpers.DbSession.Connection, StringTable.StringAt24235 & IIf(GetFirstRadio.Checked, StringTable.FlagText, IIf(GetThirdRadio.Checked, StringTable.GetString1018, StringTable.GetString1102)) & StringTable.StringAt24236 & ModeCombo.SelectedIndex & StringTable.StringAt24237 & ModeCombo.Text & StringTable.CachedText1460 & DataHelpers.CurrentId, False, True, StringTable.BlankText)
                DataHelpers.ExecuteQuery(DataHelpers.DbSession.Connection, StringTable.StringAt24238 & Counter & StringTable.GetString1046 & DataHelpers.CurrentId, False, True, StringTable.BlankText)
                DataHelpers.ExecuteQuery(DataHelpers.DbSession.Connection, StringTable.StringAt24239 & DetailBox.Text.Trim.Replace("'", "''") & StringTable.StringAt24240 & Replace(_detailValues(1), "'", "''") & StringTable.StringAt24241 & Replace(_detailValues(2), "'", "''") & StringTable.StringAt24242 & Replace(_detailValues(3), "'", "''") & StringTable.StringAt24243 & Replace(_detailValues(4), "'", "''") & StringTable.StringAt24244 & Replace(_detailValues(5), "'", "''") & StringTable.StringAt24245 & Replace(_detailValues(6), "'", "''") & StringTable.StringAt24246 & Replace(_detailValues(7), "'", "''") & StringTable.StringAt24247 & Replace(_detailValues(8), "'", "''") & StringTable.StringAt24248 & Replace(_detailValues(9), "'", "''") & StringTable.StringAt24249 & Replace(_detailValues(10), "'", "''") & StringTable.StringAt24250 & Replace(_buffer(1), "'", "''") & StringTable.StringAt24251 & Replace(_buffer(2), "'", "''") & StringTable.StringAt24252 & Replace(_buffer(3), "'", "''") & StringTable.StringAt24253 & Replace(_buffer(4), "'", "''") & StringTable.StringAt24254 & Replace(_buffer(5), "'", "''") & StringTable.StringAt24255 & Replace(_buffer(6), "'", "''") & StringTable.StringAt24256 & Replace(_buffer(7), "'", "''") & StringTable.StringAt24257 & Replace(_buffer(8), "'", "''") & StringTable.StringAt24258 & Replace(_buffer(9), "'", "''") & StringTable.StringAt24259 & Replace(_buffer(10), "'", "''") & StringTable.CachedText1460 & DataHelpers.CurrentId, False, True, StringTable.BlankText)
                DataHelpers.ExecuteQuery(DataHelpers.DbSession.Connection, StringTable.StringAt24260 & GetSecondTextbox.Text.Trim.Replace("'", "''") & StringTable.StringAt24261 & GetFirstTextbox.Text.Trim.Replace("'", "''") & StringTable.StringAt24262 & GetFourthTextbox.Text.Trim.Replace("'", "''") & StringTable.StringAt24263 & GetThirdTextbox.Text.Trim.Replace("'", "''") & StringTable.CachedText1460 & DataHelpers.CurrentId, False, True, StringTable.BlankText)
                DataHelpers.ExecuteQuery(DataHelpers.DbSession.Connection, StringTable.StringAt24264 & GetTwelfthTextbox.Text.Trim.Replace("'", "''") & StringTable.StringAt24265 & GetEleventhTextbox.Text.Trim.Replace("'", "''") & StringTable.StringAt24266 & GetTenthTextbox.Text.Trim.Replace("'", "''") & StringTable.StringAt24267 & GetNinthTextbox.Text.Trim.Replace("'", "''") & StringTable.StringAt24268 & GetEighthTextbox.Text.Trim.Replace("'", "''") & StringTable.StringAt24269 & GetSeventhTextbox.Text.Trim.Replace("'", "''") & StringTable.StringAt24270 & GetSixthTextbox.Text.Trim.Replace("'", "''") & StringTable.StringAt24271 & GetFifthTextbox.Text.Trim.Replace("'", "''") & StringTable.CachedText1460 & DataHelpers.CurrentId, False, True, StringTable.BlankText)
                DataHelpers.ExecuteQuery(DataHelpers.DbSession.Connection, StringTable.StringAt24272 & GetFourteenthTextbox.Text.Trim.Replace("'", "''") & StringTable.StringAt24273 & GetThirteenthTextbox.Text.Trim.Replace("'", "''") & StringTable.CachedText1460 & DataHelpers.CurrentId, False, True, StringTable.BlankText)
                DataHelpers.ExecuteQuery(DataHelpers.DbSession.Connection, StringTable.StringAt24274 & GetFifteenthTextbox.Text.Trim.Replace("'", "''") & StringTable.CachedText1460 & DataHelpers.CurrentId, False, True, StringTable.BlankText)
                DataHelpers.ExecuteQuery(DataHelpers.DbSession.Connection, StringTable.StringAt24275 & ExtraFieldBox1.Text.Trim.Replace("'", "''") & StringTable.StringAt24276 & ExtraFieldBox2.Text.Trim.Replace("'", "''") & StringTable.CachedText1460 & DataHelpers.CurrentId, False, True, StringTable.BlankText)
                DataHelpers.ExecuteQuery(DataHelpers.DbSession.Connection, StringTable.StringAt24277 & ExtraFieldBox3.Text.Trim.Replace("'", "''") & StringTable.StringAt24278 & ExtraFieldBox4.Text.Trim.Replace("'", "''") & StringTable.CachedText1460 & DataHelpers.CurrentId, False, True, StringTable.BlankText)
                DataHelpers.ExecuteQuery(DataHelpers.DbSession.Connection, StringTable.StringAt24279 & CodeBox.Text.Trim.Replace("'", "''") & StringTable.CachedText1460 & DataHelpers.CurrentId, False, True, StringTable.BlankText)

                DataHelpers.ExecuteQuery(DataHelpers.DbSession.Connection, StringTable.StringAt24280 & Val(FirstValueBox.Text) & StringTable.StringAt24281 & Val(SecondValueBox.Text) & StringTable.GetString1046 & DataHelpers.CurrentId, False, True, StringTable.BlankText)
                DataHelpers.ExecuteQuery(DataHelpers.DbSession.Connection, StringTable.StringAt24282 & RecordDate.SetDateInSaveFormat & StringTable.CachedText1460 & DataHelpers.CurrentId, False, True, StringTable.BlankText)

                Try
                    Select Case SourceCombo.SelectedIndex
                        Case 1
                            DataHelpers.ExecuteQuery(DataHelpers.DbSession.Connection, StringTable.StringAt24283 & 1 & StringTable.StringAt24284 & DataHelpers.CurrentId, False, True, StringTable.BlankText)
                        Case 2
                            DataHelpers.ExecuteQuery(DataHelpers.DbSession.Connection, StringTable.StringAt24285 & SourceHelpBox.HelpValues(SourceHelpBox.HelpValues.Length - 1) & StringTable.StringAt24286 & DataHelpers.CurrentId, False, True, StringTable.BlankText)
                        Case Else

                            If _bufferHead = 2 Then
                                If FileIO.FileSystem.DirectoryExists(DataHelpers.ArchiveRoot & StringTable.FolderPrefix & _bufferHead & StringTable.GetString1043 & DataHelpers.CurrentId) Then
                                    If FileIO.FileSystem.DirectoryExists(DataHelpers.ArchiveRoot & StringTable.GetString1043 & DataHelpers.CurrentId) = False Then
                                        FileIO.FileSystem.CreateDirectory(DataHelpers.ArchiveRoot & StringTable.GetString1043 & DataHelpers.CurrentId)
                                        FileIO.FileSystem.CopyDirectory(DataHelpers.ArchiveRoot & StringTable.FolderPrefix & ItemsView.CurrentRow.Cells(IdColumn.Name).Value & StringTable.GetString1043 & DataHelpers.CurrentId, DataHelpers.ArchiveRoot & StringTable.GetString1043 & DataHelpers.CurrentId)
                                        FileIO.FileSystem.CopyFile(DataHelpers.ArchiveRoot & StringTable.FolderPrefix & ItemsView.CurrentRow.Cells(IdColumn.Name).Value & StringTable.StringAt7164, DataHelpers.ArchiveRoot & StringTable.GetString1043() & DataHelpers.CurrentId & StringTable.StringAt7164(), True)
                                        Dim targetConnection As OleDbConnection
                                        Try
                                            targetConnection = New OleDbConnection(StringTable.GetString1037 & DataHelpers.ArchiveRoot & StringTable.GetString1043 & DataHelpers.CurrentId & StringTable.StringAt24287 & StatusFiles.TitleText)
                                            targetConnection.Open()

                                            DataHelpers.ExecuteQuery(targetConnection, StringTable.StringAt24288 & DataHelpers.CurrentId, False, True, StringTable.BlankText)
                                            DataHelpers.ExecuteQuery(targetConnection, StringTable.StringAt24289 & DataHelpers.CurrentId, False, True, StringTable.BlankText)
                                            targetConnection.Close()

                                        Catch

                                        End Try
                                        Dim sourceConnection As OleDbConnection
                                        Try
                                            sourceConnection = New OleDbConnection(StringTable.GetString1037 & DataHelpers.ArchiveRoot & StringTable.FolderPrefix & ItemsView.CurrentRow.Cells(IdColumn.Name).Value & StringTable.StringAt24287 & StatusFiles.TitleText)
                                            sourceConnection.Open()

                                            DataHelpers.ExecuteQuery(sourceConnection, StringTable.StringAt24290 & DataHelpers.CurrentId, False, True, StringTable.BlankText)
                                            sourceConnection.Close()

                                        Catch

                                        End Try
                                        Try


                                            FileIO.FileSystem.DeleteDirectory(DataHelpers.ArchiveRoot & StringTable.FolderPrefix & ItemsView.CurrentRow.Cells(IdColumn.Name).Value & StringTable.GetString1043 & DataHelpers.CurrentId, FileIO.DeleteDirectoryOption.DeleteAllContents)
                                        Catch

                                        End Try

                                    End If
                                End If
                            End If
                    End Select
                Catch

                End Try

                Dim selected As Boolean = DataHelpers.SelectComboItem(QuantityCombo, CInt(DataHelpers.QuantitySelection))

                selected = DataHelpers.SelectComboItem(ProductCombo, CInt(DataHelpers.ProductSelection))
                LoadList()
                ItemsPanel.Visible = True
                MainPanel.Visible = False
                ItemsView.Focus()
            Else
                BalanceBox.Focus()
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156)

        End Try
    End Sub
End Class
End Namespace
