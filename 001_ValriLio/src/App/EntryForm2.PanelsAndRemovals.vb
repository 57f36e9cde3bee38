Imports System.Data.OleDb
Imports App.Forms
Imports Localization
Namespace App
Partial Public Class EntryForm2
    Inherits Form

    Public Function BuildReportText2() As String
        BuildReportText2 = StringTable.DefaultText
        Try
            BatchNumber = EntryGrid.Rows.Item(EntryGrid.CurrentRow.Index).Cells(ColorColumn.Name).Value
            CurrentId = EntryGrid.Rows.Item(EntryGrid.CurrentRow.Index).Cells(PartyIdColumn.Name).Value
            DataHelpers.Db.Command = New OleDbCommand(StringTable.LazyString2191 & BatchNumber, DataHelpers.Db.connectionString)
            DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader
            DataHelpers.Db.Reader.Read()
            If DataHelpers.Db.Reader.HasRows Then
                Dim firstPart, secondPart As String
                Try
                    If ViewMode = BalanceTools.Choice01 Then
                        _codeValue = StringTable.DefaultText
                        _displayName = StringTable.DefaultText
                        Try
                            _codeValue = DataHelpers.ReadScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedText1412 & CurrentId, False).ToString.Trim
                            _displayName = DataHelpers.ReadScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedText1413 & CurrentId, False).ToString.Trim
                        Catch
                        End Try
                        Try
                            firstPart = StringTable.DefaultText
                            firstPart &= StringTable.CachedText1448
                            firstPart = firstPart + IIf(DataHelpers.Db.Reader(StringTable.CachedText1321), StringTable.CachedText1434, StringTable.DefaultText)
                            firstPart = firstPart + IIf(DataHelpers.Db.Reader(StringTable.CachedText1322), StringTable.CachedText1416, StringTable.DefaultText)
                            firstPart = firstPart + IIf(DataHelpers.Db.Reader(StringTable.CachedText1323), StringTable.CachedText1436, StringTable.DefaultText)
                            firstPart = firstPart + IIf(DataHelpers.Db.Reader(StringTable.CachedText1326), StringTable.CachedString700, StringTable.DefaultText)
                            firstPart = firstPart + IIf(DataHelpers.Db.Reader(StringTable.CachedText1356).ToString.Trim <> StringTable.DefaultText And firstPart <> StringTable.DefaultText, StringTable.PrefixText & DataHelpers.Db.Reader(StringTable.CachedText1356).ToString.Trim & DataHelpers.Db.Reader(StringTable.CachedText1351).ToString.Trim & StringTable.SuffixText, StringTable.DefaultText)
                            firstPart &= StringTable.GetString1155
                            firstPart = firstPart + IIf(DataHelpers.Db.Reader(StringTable.FieldKeyText), StringTable.CachedText1449 & DataHelpers.Db.Reader(StringTable.CachedText1352).ToString.Trim, StringTable.DefaultText)
                            firstPart = firstPart + IIf(DataHelpers.Db.Reader(StringTable.CachedText1325), StringTable.CachedText1450 & _displayName.Trim & StringTable.SuffixText, StringTable.DefaultText)
                            firstPart = firstPart + IIf(DataHelpers.Db.Reader(StringTable.CachedText1328), StringTable.CachedText1451 & _codeValue.Trim & StringTable.SuffixText, StringTable.DefaultText)

                            secondPart = StringTable.DefaultText
                            secondPart &= StringTable.CachedText1452
                            secondPart = secondPart + IIf(DataHelpers.Db.Reader(StringTable.CachedText1330), StringTable.CachedText1434, StringTable.DefaultText)
                            secondPart = secondPart + IIf(DataHelpers.Db.Reader(StringTable.CachedText1331), StringTable.CachedText1416, StringTable.DefaultText)
                            secondPart = secondPart + IIf(DataHelpers.Db.Reader(StringTable.CachedText1332), StringTable.CachedText1436, StringTable.DefaultText)
                            secondPart = secondPart + IIf(DataHelpers.Db.Reader(StringTable.CachedText1335), StringTable.CachedString700, StringTable.DefaultText)
                            secondPart = secondPart + IIf(DataHelpers.Db.Reader(StringTable.CachedText1356).ToString.Trim <> StringTable.DefaultText And secondPart <> StringTable.DefaultText, StringTable.PrefixText & DataHelpers.Db.Reader(StringTable.CachedText1356).ToString.Trim & DataHelpers.Db.Reader(StringTable.CachedText1351).ToString.Trim & StringTable.SuffixText, StringTable.DefaultText)
                            secondPart = secondPart + IIf(DataHelpers.Db.Reader(StringTable.CachedText1339), StringTable.CachedText1449 & DataHelpers.Db.Reader(StringTable.CachedText1352).ToString.Trim, StringTable.DefaultText)
                            secondPart = secondPart + IIf(DataHelpers.Db.Reader(StringTable.CachedText1334), StringTable.CachedText1450 & _displayName.Trim & StringTable.SuffixText, StringTable.DefaultText)
                            secondPart = secondPart + IIf(DataHelpers.Db.Reader(StringTable.CachedText1337), StringTable.CachedText1451 & _codeValue.Trim & StringTable.SuffixText, StringTable.DefaultText)

                            BuildReportText2 = IIf(firstPart.Trim <> StringTable.CachedText1453, firstPart.Trim, StringTable.DefaultText) + StringTable.GetString1155 & IIf(secondPart.Trim <> StringTable.CachedText1454, secondPart.Trim, StringTable.DefaultText)
                            _currentValue = DataHelpers.Db.Reader(StringTable.ValueKeyText).ToString.Trim
                        Catch
                        End Try
                    End If
                Catch
                End Try
            End If
        Catch
        Finally
            DataHelpers.CloseResources(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
        End Try
    End Function

    Private Sub ShowDetailPanel(ByVal sender As Object, ByVal e As EventArgs)
        PanelTwo.Visible = True
        PanelTwo.BringToFront()
        ItemList.Visible = False
        MyTextboxFive.Focus()
    End Sub

    Private Sub SaveRecords(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim wmsql As OleDbCommand = Nothing
            Dim wmdr As OleDbDataReader = Nothing
            Dim wmxh, wmcno As Integer
            wmxh = 0
            wmcno = MyTextboxThree.Value
            Dim wmCidTemp As String = StringTable.DefaultText
            Dim wmsql2 As String = _baseQuery & StringTable.GetString1048 & ViewMode

            wmsql = New OleDbCommand(wmsql2 & IIf(MyDateOne.IsBlankDate(StringTable.DefaultText, False), StringTable.DefaultText, StringTable.GetStringSlot2340 & MyDateOne.SetDateInSaveFormat & StringTable.GetString1059) & StringTable.GetStringSlot2341, DataHelpers.Db.connectionString)
            wmdr = wmsql.ExecuteReader
            Try
            While wmdr.Read
                wmCidTemp = (MyTextboxFive.Text.Trim & wmcno & MyTextboxFour.Text.Trim).Replace("'", "''")
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetStringSlot2342 & wmCidTemp & StringTable.GetString1135 & wmdr(StringTable.GetStringSlot2343), True, True, StringTable.DefaultText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetStringSlot2344 & wmCidTemp & StringTable.GetStringSlot2345 & BalanceTools.Choice61 & StringTable.GetStringSlot2337 & wmdr(StringTable.GetStringSlot2343), True, True, StringTable.DefaultText)
                wmcno = wmcno + 1
            End While
            Finally
            wmdr.Close()
            wmsql.Dispose()
            End Try
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        RefreshGrid()
        HideDetailPanel(sender, e)
    End Sub

    Private Sub HideDetailPanel(ByVal sender As Object, ByVal e As EventArgs)
        PanelTwo.Visible = False
        ItemList.Visible = True
        EntryGrid.Focus()
    End Sub

    Private Sub CloseSidePanel(ByVal sender As Object, ByVal e As EventArgs)
        SecondPanel.SendToBack()
        SecondPanel.Visible = False
        PanelItem37.Enabled = True
    End Sub

    Private Sub OpenSidePanel(ByVal sender As Object, ByVal e As EventArgs)
        SecondPanel.Visible = True
        SecondPanel.BringToFront()
        PanelItem37.Enabled = False
        FourthTextBox.Focus()
    End Sub

    Private Sub BeginEditRecord(ByVal sender As Object, ByVal e As EventArgs)
        If CurrentId > 0 Then
            DataHelpers.SelectMatchingRow(GridOne, GridOne.Columns(KeyColumn.Name).Index, GridOne.Columns(DateColumn.Name).Index, CurrentId)
        ElseIf GridOne.RowCount > 0 Then
            GridOne.Item(KeyColumn.Name, 0).Selected = True
        End If
        GridListOne.Visible = True
        GridListOne.BringToFront()
        EntryPanel.Enabled = False
        GridOne.Focus()
    End Sub

    Private Sub ToggleFilterPanel(ByVal sender As Object, ByVal e As EventArgs)
        SecondaryButton.Visible = True
        If ValueTextbox.Text.Trim = StringTable.DefaultText Then
            Try
                If Not _editPanelToggled Then
                    _editPanelToggled = True
                    BeginEditRecord(sender, e)
                Else
                    _editPanelToggled = False
                End If
            Catch
            End Try
        End If
    End Sub

    Private Sub OnKeyDownStartEdit(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Space Then BeginEditRecord(sender, e)
    End Sub

    Private Sub ReloadGrid(ByVal sender As Object, ByVal e As EventArgs)
        Dim wmConn As OleDbConnection = DataHelpers.Db.connectionString
        Dim wmsql As String = StringTable.LazyString1973 & IIf(ComboBoxFive.SelectedIndex > 0, StringTable.LazyString1972 & ComboBoxFive.Text.Replace("'", "''") & StringTable.GetString1059, StringTable.DefaultText) & StringTable.LazyString1934
        DataHelpers.FillGrid(wmConn, wmsql, GridOne)
        GridOne.Focus()
    End Sub

    Private Sub RemoveCodeIn2019(ByVal sender As Object, ByVal e As EventArgs)
        If DataHelpers.IsAdmin Or DataHelpers.IsSupervisor Then
            Dim wmComName As String = GrandTotalLabel.Text.Trim
            Dim wmComid As String = SecondaryCodeTextBox.Text.Trim
            If wmComid <> StringTable.DefaultText Then
                If MsgBox(StringTable.LazyString1941 & wmComName & StringTable.LazyString1937 & wmComid & StringTable.LazyString1938, MsgBoxStyle.YesNo, StringTable.LazyString1942) = MsgBoxResult.Yes Then StatusFiles.WriteSecondaryStatusFile(wmComid, 2019)
            Else
                MsgBox(StringTable.LazyString1943)
            End If
        End If
    End Sub

    Private Sub RemoveSecondaryIn2019(ByVal sender As Object, ByVal e As EventArgs)
        If DataHelpers.IsAdmin Or DataHelpers.IsSupervisor Then
            If _displayName <> StringTable.DefaultText Then
                If MsgBox(StringTable.LazyString1941 & _currentValue & StringTable.LazyString1937 & _displayName & StringTable.LazyString1938, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then StatusFiles.WriteSecondaryStatusFile(_displayName, 2019)
            Else
                MsgBox(StringTable.LazyString1974)
            End If
        End If
    End Sub

    Private Sub RemoveNameIn2019(ByVal sender As Object, ByVal e As EventArgs)
        If DataHelpers.IsAdmin Or DataHelpers.IsSupervisor Then
            If _codeValue <> StringTable.DefaultText Then
                If MsgBox(StringTable.LazyString1944 & _currentValue & StringTable.LazyString1937 & _codeValue & StringTable.LazyString1938, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then StatusFiles.WriteStatusFile(_codeValue, 2019)
            Else
                MsgBox(StringTable.LazyString1940)
            End If
        End If
    End Sub

    Private Sub OpenDetailWindow(ByVal sender As Object, ByVal e As EventArgs)
        Forms2.MainForm.GetInstance().counM = False
        Forms2.MainForm.GetInstance().CBack = True
        If ComboBoxFive.SelectedIndex > 0 Then Forms2.MainForm.GetInstance().CBackTwlx = ComboBoxFive.SelectedIndex
        Forms2.MainForm.GetInstance().Show()
    End Sub

    Private Sub RemoveCodeIn2020(ByVal sender As Object, ByVal e As EventArgs)
        If DataHelpers.IsAdmin Or DataHelpers.IsSupervisor Then
            Dim wmComName As String = GrandTotalLabel.Text.Trim
            Dim wmComid As String = PrimaryCodeTextBox.Text.Trim
            If wmComid <> StringTable.DefaultText Then
                If MsgBox(StringTable.LazyString1944 & wmComName & StringTable.LazyString1937 & wmComid & StringTable.LazyString1938, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then StatusFiles.WriteStatusFile(wmComid, 2020)
            Else
                MsgBox(StringTable.LazyString1940)
            End If
        End If
    End Sub

    Private Sub RemoveCodeWithCaption2020(ByVal sender As Object, ByVal e As EventArgs)
        If DataHelpers.IsAdmin Or DataHelpers.IsSupervisor Then
            Dim wmComName As String = GrandTotalLabel.Text.Trim
            Dim wmComid As String = SecondaryCodeTextBox.Text.Trim
            If wmComid <> StringTable.DefaultText Then
                If MsgBox(StringTable.LazyString1941 & wmComName & StringTable.LazyString1937 & wmComid & StringTable.LazyString1938, MsgBoxStyle.YesNo, StringTable.LazyString1942) = MsgBoxResult.Yes Then StatusFiles.WriteSecondaryStatusFile(wmComid, 2020)
            Else
                MsgBox(StringTable.LazyString1943)
            End If
        End If
    End Sub

    Private Sub RemoveNameIn2020(ByVal sender As Object, ByVal e As EventArgs)
        If DataHelpers.IsAdmin Or DataHelpers.IsSupervisor Then
            If _codeValue <> StringTable.DefaultText Then
                If MsgBox(StringTable.LazyString1944 & _currentValue & StringTable.LazyString1937 & _codeValue & StringTable.LazyString1938, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then StatusFiles.WriteStatusFile(_codeValue, 2020)
            Else
                MsgBox(StringTable.LazyString1940)
            End If
        End If
    End Sub

    Private Sub RemoveSecondaryIn2020(ByVal sender As Object, ByVal e As EventArgs)
        If DataHelpers.IsAdmin Or DataHelpers.IsSupervisor Then
            If _displayName <> StringTable.DefaultText Then
                If MsgBox(StringTable.LazyString1941 & _currentValue & StringTable.LazyString1937 & _displayName & StringTable.LazyString1938, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then StatusFiles.WriteSecondaryStatusFile(_displayName, 2020)
            Else
                MsgBox(StringTable.LazyString1974)
            End If
        End If
    End Sub

    Private Sub OpenDetailForCurrentRow(ByVal sender As Object, ByVal e As EventArgs)
        If Not IsNothing(GridOne.CurrentRow) Then
            Forms2.MainForm.GetInstance().counM = False
            Forms2.MainForm.GetInstance().CBack = True
            Forms2.MainForm.GetInstance().CwmRow = GridOne.CurrentRow.Cells(DateColumn.Name).Value
            Forms2.MainForm.GetInstance().CBackTwlx = GridOne.CurrentRow.Cells(ValueColumn.Name).Value
            Forms2.MainForm.GetInstance().Show()
        End If
    End Sub

    Private Sub RefreshGridView(ByVal sender As Object, ByVal e As EventArgs)
        Dim wmConn As OleDbConnection = DataHelpers.Db.connectionString
        Dim wmsql As String = StringTable.LazyString1973 & IIf(ComboBoxFive.SelectedIndex > 0, StringTable.LazyString1972 & ComboBoxFive.Text.Replace("'", "''") & StringTable.GetString1059, StringTable.DefaultText) & StringTable.LazyString1934
        DataHelpers.FillGrid(wmConn, wmsql, GridOne)
    End Sub

    Private Sub OnGridKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If EntryPanel.Visible Or ItemList.Visible Then
                If e.KeyCode = Keys.Enter Then
                    e.Handled = True
                    CurrentId = GridOne.CurrentRow.Cells(DateColumn.Name).Value
                    CurrentCount = GridOne.CurrentRow.Cells(ValueColumn.Name).Value
                    Remark = GridOne.CurrentRow.Cells(TypeColumn.Name).Value
                    If EntryPanel.Visible Then
                        ValueTextbox.Text = GridOne.CurrentRow.Cells(KeyColumn.Name).Value
                    ElseIf ItemList.Visible Then
                        FilterTextbox.Text = GridOne.CurrentRow.Cells(KeyColumn.Name).Value
                    End If
                    ClosePanelAndRestore(sender, e)
                ElseIf e.KeyCode = Keys.Escape Then
                    ClosePanelAndRestore(sender, e)
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub ClosePanelAndRestore(ByVal sender As Object, ByVal e As EventArgs)
        InputTextBox.Text = StringTable.DefaultText
        GridListOne.Visible = False
        If EntryPanel.Visible Then
            ComboBoxFive.SelectedIndex = 0
            EntryPanel.Enabled = True
            ValueTextbox.Focus()
        Else
            ItemList.Enabled = True
            FilterTextbox.Focus()
        End If
    End Sub

    Private Sub FilterRows(ByVal sender As Object, ByVal e As EventArgs)
        If Not IsNothing(GridOne.CurrentCell) Then
            If InputTextBox.Text.Trim <> StringTable.DefaultText Then
                Dim coun As Integer = GridOne.RowCount - 1
                For No As Integer = 0 To coun
                    Try
                        GridOne.Rows(No).Visible = IIf(GridOne.Rows(No).Cells(GridOne.CurrentCell.ColumnIndex).Value.ToString.ToUpper.IndexOf(InputTextBox.Text.ToUpper) > -1, True, False)
                    Catch
                    End Try
                Next
            Else
                MsgBox(StringTable.LazyString1993)
            End If
        End If
    End Sub

    Private Sub RemoveSecondaryIn2022(ByVal sender As Object, ByVal e As EventArgs)
        If DataHelpers.IsAdmin Or DataHelpers.IsSupervisor Then
            If _displayName <> StringTable.DefaultText Then
                If MsgBox(StringTable.LazyString1941 & _currentValue & StringTable.LazyString1937 & _displayName & StringTable.LazyString1938, MsgBoxStyle.YesNo, StringTable.LazyString1999) = MsgBoxResult.Yes Then StatusFiles.WriteSecondaryStatusFile(_displayName, 2022)
            Else
                MsgBox(StringTable.LazyString1974)
            End If
        End If
    End Sub

    Private Sub RemoveNameIn2022(ByVal sender As Object, ByVal e As EventArgs)
        If DataHelpers.IsAdmin Or DataHelpers.IsSupervisor Then
            If _codeValue <> StringTable.DefaultText Then
                If MsgBox(StringTable.LazyString1944 & _currentValue & StringTable.LazyString1937 & _codeValue & StringTable.LazyString1938, MsgBoxStyle.YesNo, StringTable.LazyString1998) = MsgBoxResult.Yes Then StatusFiles.WriteStatusFile(_codeValue, 2022)
            Else
                MsgBox(StringTable.LazyString1940)
            End If
        End If
    End Sub

End Class
End Namespace
