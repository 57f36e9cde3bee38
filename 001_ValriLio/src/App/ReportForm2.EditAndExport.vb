Imports App.Forms
Imports Localization

Namespace App
Partial Public Class ReportForm2
    Inherits Form

    Private Sub LoadSelectedRow(ByVal sender As Object, ByVal e As EventArgs)
        If Not IsNothing(MainGrid.CurrentRow) Then
            _categoryIndex = MainGrid.CurrentRow.Cells(StringTable.GetText3667).Value
            EditNameBox.Text = MainGrid.CurrentRow.Cells(StringTable.GetString3861).Value
            EditDateBox.Text = MainGrid.CurrentRow.Cells(StringTable.GetString3862).Value
            EditNoteBox.Text = MainGrid.CurrentRow.Cells(StringTable.GetString3863).Value
            MainPanel.Enabled = False
            EditPanel.Visible = True
            EditPanel.BringToFront()
            EditNameBox.Focus()
        End If
    End Sub

    Private Sub CancelEdit(ByVal sender As Object, ByVal e As EventArgs)
        MainPanel.Enabled = True
        EditPanel.Visible = False
        MainGrid.Focus()
    End Sub

    Private Sub SaveEdit(ByVal sender As Object, ByVal e As EventArgs)
        DataHelpers.ExecuteNonQuery(ConnectionHolder2.connectionString, StringTable.CachedText1268 & _filterText & StringTable.GetString3797 & EditNameBox.Text.Replace("'", "''") & StringTable.GetString3798 & DateHelper.ToCompactDate(EditDateBox.Text) & StringTable.GetString3799 & IIf(EditDateBox.IsBlankDate(StringTable.BlankText), StringTable.BlankText, EditDateBox.Text) & StringTable.GetString3800 & EditNoteBox.Text.Replace("'", "''") & StringTable.GetText3757 & _categoryIndex, False, True, StringTable.BlankText)
        MainGrid.CurrentRow.Cells(StringTable.GetString3861).Value = EditNameBox.Text
        MainGrid.CurrentRow.Cells(StringTable.GetString3862).Value = IIf(EditDateBox.IsBlankDate(StringTable.BlankText), StringTable.BlankText, EditDateBox.Text)
        MainGrid.CurrentRow.Cells(StringTable.GetString3863).Value = EditNoteBox.Text
        MsgBox(StringTable.SavedMessage)
        CancelEdit(sender, e)
    End Sub

    Private Sub ToggleEditMode(ByVal sender As Object, ByVal e As EventArgs)
        If ItemTitle = StringTable.ModeValue Then
            ModeButton.Text = StringTable.GetString5850
            ItemTitle = StringTable.BlankText
        Else
            ModeButton.Text = StringTable.GetString5851
            ItemTitle = StringTable.ModeValue
        End If
        ReloadGrid()
    End Sub


    Private Sub OnPlaceholderClick(ByVal sender As Object, ByVal e As EventArgs)
    End Sub


    Private Sub ForwardRefresh(ByVal sender As Object, ByVal e As EventArgs)
        HandleRefresh(sender, e)
    End Sub

    Private Sub HandleRefresh(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub ExportGridToFile(ByVal fileName As String, ByVal grid As DataGridView, ByVal title As String)
        Try
            Dim generatedFile As String = StringTable.BlankText
            If My.Computer.FileSystem.FileExists(fileName) Then My.Computer.FileSystem.DeleteFile(fileName)
            My.Computer.FileSystem.WriteAllText(fileName, title & StringTable.GetCachedString2820, True)
            For col As Integer = 0 To grid.ColumnCount - 1
                If grid.Columns(col).Visible Then
                    generatedFile &= grid.Columns(col).HeaderText & StringTable.GetString1076
                End If
            Next
            generatedFile &= StringTable.CachedText1528
            My.Computer.FileSystem.WriteAllText(fileName, generatedFile, True)
            My.Forms.ProgressForm.ShowProgress(StringTable.BlankText)
            My.Forms.ProgressForm.ProgressBar.Maximum = grid.RowCount
            For i As Integer = 0 To grid.RowCount - 1
                generatedFile = StringTable.BlankText
                For j As Integer = 0 To grid.ColumnCount - 1
                    If grid.Columns(j).Visible Then generatedFile &= Replace(grid.Item(j, i).Value, StringTable.GetString1076, StringTable.GetString1155) & StringTable.GetString1076
                Next
                generatedFile &= StringTable.CachedText1528
                My.Computer.FileSystem.WriteAllText(fileName, generatedFile, True)
                My.Forms.ProgressForm.PerformStep()
            Next
            My.Forms.ProgressForm.Close()
            DataHelpers.RunProgram(fileName)
        Catch ex As Exception
            My.Forms.ProgressForm.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ExportPrimaryGrid(ByVal sender As Object, ByVal e As EventArgs)
        ExportGridToFile(StringTable.GetString5852, MainGrid, TitleLabel.Text)
    End Sub

    Private Sub ExportSecondaryGrid(ByVal sender As Object, ByVal e As EventArgs)
        ExportGridToFile(StringTable.GetString5853, SecondGrid, GridTwoLabel.Text)
    End Sub

    Private Sub ExportThirdGrid(ByVal sender As Object, ByVal e As EventArgs)
        ExportGridToFile(StringTable.GetString5854, ThirdGrid, GridThreeLabel.Text)
    End Sub

    Private Sub ExportFourthGrid(ByVal sender As Object, ByVal e As EventArgs)
        ExportGridToFile(StringTable.GetString5855, FourthGrid, GridFourLabel.Text)
    End Sub

End Class
End Namespace
