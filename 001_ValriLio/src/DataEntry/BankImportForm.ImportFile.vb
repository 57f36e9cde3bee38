Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class BankImportForm
    Inherits System.Windows.Forms.Form

    Private Function ImportFile() As Boolean
        Dim result As Boolean = False
        Dim index, fileName
        Dim fields(24)
        Dim emptyText As String = StringTable.BlankText()
        FileChooser.Filter = StringTable.StringAt12500()
        If FileChooser.ShowDialog() <> System.Windows.Forms.DialogResult.Cancel Then
            fileName = FileChooser.FileName
            If My.Computer.FileSystem.FileExists(CStr(fileName)) Then
                Dim lines() As String = Nothing
                lines = System.IO.File.ReadAllLines(CStr(fileName))
                Dim startInput As String = InputBox(StringTable.LookupString23525(), CStr(StringTable.LookupString23526() & IIf(IsDirty, StringTable.GetString11689(), StringTable.LookupString23527())), StringTable.BlankText(), -1, -1)
                If Not IsNumeric(startInput) Then Return result
                Dim startLine As Integer = CInt(startInput)
                startLine -= 1
                If MsgBox(StringTable.LookupString23528() & CStr(startLine + 1) & StringTable.StringEntry11083(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    For index = startLine To lines.Length - 1
                        Try
                            Try
                                Dim separatorPos As Integer = lines(index).IndexOf(StringTable.LazyString1976())
                                If separatorPos > 0 Then
                                    Dim head As String = lines(index).Substring(0, separatorPos)
                                    Dim tail As String = lines(index).Substring(separatorPos + 1).Replace(StringTable.GetStringSlot2383(), StringTable.StringEntry11084())
                                    tail = tail.Replace(StringTable.GetString1076(), StringTable.BlankText()).Replace(StringTable.StringEntry11085(), StringTable.GetString1076()).Replace(StringTable.LazyString1976(), StringTable.BlankText())
                                    lines(index) = head & tail
                                End If
                            Catch ex As Exception
                            End Try
                            Dim parts As Object = lines(index).Split(","c)
                            If CallByName(parts(1), StringTable.GetCachedString2860(), CallType.Get) <> StringTable.BlankText() Then
                                If IsDirty Then
                                    Try
                                        fields(1) = parts(0).ToString
                                        fields(2) = CallByName(parts(1), StringTable.GetCachedString2860(), CallType.Get)
                                        fields(3) = CallByName(parts(2), StringTable.GetCachedString2860(), CallType.Get)
                                        fields(4) = CallByName(parts(3), StringTable.GetCachedString2860(), CallType.Get)
                                        fields(5) = CallByName(parts(4), StringTable.GetCachedString2860(), CallType.Get)
                                        fields(6) = CallByName(parts(5), StringTable.GetCachedString2860(), CallType.Get)
                                        fields(7) = CallByName(parts(6), StringTable.GetCachedString2860(), CallType.Get)
                                        fields(8) = CallByName(parts(7), StringTable.GetCachedString2860(), CallType.Get)
                                        fields(9) = CallByName(parts(8), StringTable.GetCachedString2860(), CallType.Get)
                                        Try
                                            fields(10) = CallByName(parts(9), StringTable.GetCachedString2860(), CallType.Get)
                                        Catch ex As Exception
                                            fields(10) = StringTable.BlankText()
                                        End Try
                                        Dim joined = fields(1) + StringTable.CachedText1528()
                                        joined += fields(2) + StringTable.CachedText1528()
                                        joined += fields(3) + StringTable.CachedText1528()
                                        joined += fields(4) + StringTable.CachedText1528()
                                        joined += fields(5) + StringTable.CachedText1528()
                                        joined += fields(6) + StringTable.CachedText1528()
                                        joined += fields(7) + StringTable.CachedText1528()
                                        joined += fields(8) + StringTable.CachedText1528()
                                        joined += fields(9) + StringTable.CachedText1528()
                                        joined += fields(10) + StringTable.CachedText1528()
                                        Dim lastId As Integer = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14285(), -1)
                                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString23529() & CStr(lastId) & StringTable.GetString1160() & CStr(fields(1)).Replace("'", "''") & StringTable.GetString1129(), True, True, StringTable.BlankText())
                                        Dim dateText As String = StringTable.BlankText()
                                        If fields(3).ToString.Length = 8 Then
                                            dateText = StringTable.GetString4795() & Mid(CStr(fields(3)), 7, 2) & Mid(CStr(fields(3)), 4, 2) & Mid(CStr(fields(3)), 1, 2)
                                        Else
                                            dateText = Mid(CStr(fields(3)), 7, 4) & Mid(CStr(fields(3)), 4, 2) & Mid(CStr(fields(3)), 1, 2)
                                        End If
                                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString23530() & index + 1 & StringTable.LookupString23531() & dateText.Replace("'", "''") & StringTable.GetString1094() & StringTable.ExtraText() & CStr(fields(5)).Replace("'", "''") & StringTable.LookupString23532() & fields(4).ToString.Replace(StringTable.GetString1059(), StringTable.BlankText()) & StringTable.GetString1155() & CStr(fields(7)).Replace("'", "''") & StringTable.LookupString23533() & CStr(fields(6)).Replace("'", "''") & StringTable.GetString1094() & StringTable.LookupString23534() & fields(1) & StringTable.GetStringSlot2305() & fields(8) & StringTable.LookupString23535() & fields(9) & StringTable.GetString1100() & lastId, True, True, StringTable.BlankText())
                                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString23536() & fields(10).ToString.Replace(StringTable.GetString1059(), StringTable.BlankText()) & StringTable.GetString1155() & CStr(fields(7)).Replace("'", "''") & StringTable.GetString1107() & lastId, True, True, StringTable.BlankText())
                                    Catch ex As Exception
                                        MsgBox(CStr(index + 1) & ": " & ex.Message, MsgBoxStyle.Exclamation)
                                    End Try
                                Else
                                    fields(1) = parts(0).ToString
                                    fields(2) = CallByName(parts(1), StringTable.GetCachedString2860(), CallType.Get)
                                    fields(3) = CallByName(parts(2), StringTable.GetCachedString2860(), CallType.Get)
                                    fields(4) = CallByName(parts(4), StringTable.GetCachedString2860(), CallType.Get)
                                    fields(5) = CallByName(parts(5), StringTable.GetCachedString2860(), CallType.Get)
                                    fields(6) = CallByName(parts(6), StringTable.GetCachedString2860(), CallType.Get)
                                    fields(7) = CallByName(parts(7), StringTable.GetCachedString2860(), CallType.Get)
                                    fields(8) = CallByName(parts(8), StringTable.GetCachedString2860(), CallType.Get)
                                    Dim joined = fields(1) + StringTable.CachedText1528()
                                    joined += fields(2) + StringTable.CachedText1528()
                                    joined += fields(3) + StringTable.CachedText1528()
                                    joined += fields(4) + StringTable.CachedText1528()
                                    joined += fields(5) + StringTable.CachedText1528()
                                    joined += fields(6) + StringTable.CachedText1528()
                                    joined += fields(7) + StringTable.CachedText1528()
                                    joined += fields(8) + StringTable.CachedText1528()
                                    Dim lastId As Integer = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14285(), -1)
                                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString23529() & CStr(lastId) & StringTable.GetString1160() & CStr(fields(2)).Replace("'", "''") & StringTable.GetString1129(), True, True, StringTable.BlankText())
                                    Dim dateText As String = Mid(CStr(fields(3)), 7, 4) & Mid(CStr(fields(3)), 4, 2) & Mid(CStr(fields(3)), 1, 2)
                                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString23530() & index + 1 & StringTable.LookupString23531() & dateText.Replace("'", "''") & StringTable.GetString1094() & StringTable.ExtraText() & CStr(fields(4)).Replace("'", "''") & StringTable.LookupString23532() & CStr(fields(5)).Replace("'", "''") & StringTable.LookupString23533() & CStr(fields(6)).Replace("'", "''") & StringTable.GetString1094() & StringTable.LookupString23534() & fields(1) & StringTable.GetStringSlot2305() & fields(7) & StringTable.LookupString23535() & fields(8) & StringTable.GetString1100() & lastId, True, True, StringTable.BlankText())
                                End If
                            End If
                        Catch ex As Exception
                        End Try
                    Next
                    MsgBox(StringTable.LookupString23537() & index - startLine, MsgBoxStyle.OkOnly)
                    result = True
                End If
            Else
                MsgBox(StringTable.StringAt12514() + fileName)
            End If
        End If
        Return result
    End Function

    Private Sub OnBackClick(sender As Object, e As EventArgs)
        If PreviewPanel.Visible = True Then
            PreviewPanel.Visible = False
            FooterPanel.Enabled = True
            InfoButton.Focus()
        Else
            Me.Close()
            My.Forms.MainForm.MenuPanel.Visible = True
            If Not DataHelpers.KeepMenuClosed Then
                My.Forms.MainForm.FileMenu.ShowDropDown()
                My.Forms.MainForm.FileMenuFirstItem.Select()
            End If

        End If
    End Sub

    Private Sub OnGridKeyDown(sender As Object, e As KeyEventArgs)
        If ItemsGrid.RowCount > 0 Then
            If e.KeyCode = Keys.Space Then
                ItemsGrid.CurrentRow.Cells(SelectColumn.Name).Value = Not ItemsGrid.CurrentRow.Cells(SelectColumn.Name).Value
            Else
                If e.Alt = True And e.KeyCode = Keys.F7 Then
                    If DataHelpers.SumDisabled = False Then
                        Dim t As Double = 0
                        Dim i As Integer = 0
                        Try
                            For i = 0 To ItemsGrid.RowCount - 1
                                t = t + Val(ItemsGrid(ItemsGrid.CurrentCell.ColumnIndex, i).Value)
                            Next
                            MsgBox(StringTable.LazyString2192() + ItemsGrid.Columns(ItemsGrid.CurrentCell.ColumnIndex).HeaderText + StringTable.CachedText1521() + CStr(t))
                        Catch ex As Exception
                        End Try
                    End If
                Else
                    If e.KeyCode = Keys.Escape Then
                        OnBackClick(sender, e)
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub OnSelectAllChanged(sender As Object, e As EventArgs)
        Dim conta As Integer
        For conta = 0 To ItemsGrid.RowCount - 1
            ItemsGrid(StringTable.LookupString23538(), conta).Value = OverwriteCheck.Checked
        Next
    End Sub

    Private Sub UpdateButtons()
        If ItemsGrid.Rows.Count > 0 Then
            NextButton.Enabled = True
            SkipButton.Enabled = True
        Else
            NextButton.Enabled = False
            SkipButton.Enabled = False
        End If
    End Sub

    Private Sub HighlightRows(Optional rowIndex As Integer = -1) Handles Me.KeyDown, MyBase.Load
        If rowIndex = -1 Then
            For rowIndex = 0 To ItemsGrid.RowCount - 1 Step 1
                Try
                    If Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString23539() & Convert.ToString(ItemsGrid.Rows(rowIndex).Cells(PathColumn.Name).Value).Replace("'", "''") & StringTable.LookupString23540() & ItemsGrid.Rows(rowIndex).Cells(NameColumn.Name).Value, True)) > 0 Then
                        ItemsGrid.Rows(rowIndex).DefaultCellStyle.BackColor = Color.Azure
                    End If
                Catch
                End Try
            Next
        Else
            Try
                If Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString23539() & Convert.ToString(ItemsGrid.Rows(rowIndex).Cells(PathColumn.Name).Value).Replace("'", "''") & StringTable.LookupString23540() & ItemsGrid.Rows(rowIndex).Cells(NameColumn.Name).Value, True)) > 0 Then
                    ItemsGrid.Rows(rowIndex).DefaultCellStyle.BackColor = Color.Azure
                End If
            Catch
            End Try
        End If
    End Sub

End Class
End Namespace
