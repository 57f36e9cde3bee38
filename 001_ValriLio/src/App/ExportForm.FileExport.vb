' Writes the rows of one of this form's grids to a text file, one line per row, and then opens
' that file. The two export click handlers choose the grid, path, title and excluded columns; the
' export of the second grid also adds a header block taken from the current row of the main grid.
' ExportGridToFile rebuilds the file from scratch and appends each line with a separate write,
' advancing the shared ProgressForm as it goes. The file also holds a reset that needs two
' confirmations, a refresh of the info code combo box, and a helper that splits text around a pair
' of markers.
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class ExportForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appended to the end of the combo box query in OnRefreshClicked2.
    ''' </summary>
    Private InfoFilter As Integer

    Private Sub OnExitConfirmed(sender As Object, e As EventArgs)
        If MsgBox(StringTable.GetString13872(), MsgBoxStyle.YesNo) = vbYes Then
        End If
    End Sub

    Public Sub ExportGridToFile(filePath As String, grid As DataGridView, title As String, Optional excludedColumns As String = "",
                                 Optional headerGrid As DataGridView = Nothing, Optional headerRow As Integer = 0)
        Try
            Dim line As String = StringTable.GetInitialText()
            ' The file is deleted first, but the title write below opens with append set to False,
            ' so it replaces any old content even when the delete fails.
            If My.Computer.FileSystem.FileExists(filePath) Then
                Try
                    My.Computer.FileSystem.DeleteFile(filePath)
                Catch
                    MsgBox(Err.Description)
                End Try

            End If
            My.Computer.FileSystem.WriteAllText(filePath, title & StringTable.GetCachedString2820(), False)
            ' The header block is optional. It writes the visible header texts of headerGrid, then
            ' the values of its row headerRow when that index is within range.
            If Not IsNothing(headerGrid) Then
                For headerCol = 0 To headerGrid.ColumnCount - 1
                    If headerGrid.Columns(headerCol).Visible Then line &= headerGrid.Columns(headerCol).HeaderText & StringTable.GetString1076()
                Next
                line &= StringTable.CachedText1528()
                My.Computer.FileSystem.WriteAllText(filePath, line, True)
                ' A headerRow of -1, as passed when no row is current, skips the value line and
                ' leaves only the header names.
                If headerRow >= 0 AndAlso headerRow < headerGrid.RowCount Then
                    line = StringTable.GetInitialText()
                    For valueCol = 0 To headerGrid.ColumnCount - 1
                        ' Every value is followed by the GetString1076 string. Any copy of that
                        ' string inside a value is replaced by GetString1155 first, so a value
                        ' cannot split into extra fields.
                        If headerGrid.Columns(valueCol).Visible Then line &= Replace(CStr(headerGrid(valueCol, headerRow).Value), StringTable.GetString1076(), StringTable.GetString1155()) & StringTable.GetString1076()
                    Next
                    line &= StringTable.GetCachedString2820()
                    My.Computer.FileSystem.WriteAllText(filePath, line, True)
                End If

                ' Clears the buffer so the main grid header line does not carry over the header
                ' block's text.
                line = StringTable.GetInitialText()
            End If
            For col = 0 To grid.ColumnCount - 1
                ' A column is skipped when its upper-cased name occurs anywhere inside the
                ' upper-cased exclusion string. This is a substring test, not a match against list
                ' items.
                If grid.Columns(col).Visible And excludedColumns.ToUpper().IndexOf(grid.Columns(col).Name.ToUpper()) = -1 Then
                    line &= grid.Columns(col).HeaderText & StringTable.GetString1076()
                End If
            Next
            line &= StringTable.CachedText1528()
            My.Computer.FileSystem.WriteAllText(filePath, line, True)

            My.Forms.ProgressForm.StartProgress(StringTable.GetInitialText())
            ' The bar's maximum equals the row count and is stepped once per written row, so it
            ' fills exactly when the loop ends.
            My.Forms.ProgressForm.GetProgressBar().Maximum = grid.RowCount
            For rowIndex = 0 To grid.RowCount - 1
                line = StringTable.GetInitialText()
                For colIndex = 0 To grid.ColumnCount - 1
                    If grid.Columns(colIndex).Visible And excludedColumns.ToUpper().IndexOf(grid.Columns(colIndex).Name.ToUpper()) = -1 Then
                        line &= Replace(CStr(grid(colIndex, rowIndex).Value), StringTable.GetString1076(), StringTable.GetString1155()) & StringTable.GetString1076()
                    End If
                Next
                line &= StringTable.CachedText1528()
                My.Computer.FileSystem.WriteAllText(filePath, line, True)
                My.Forms.ProgressForm.StepProgress()
            Next
            My.Forms.ProgressForm.Close()
            ' The file is opened with its associated program only after every row has been written
            ' without an exception.
            If My.Computer.FileSystem.FileExists(filePath) Then DataHelpers.RunProgram(filePath)
        Catch
            MsgBox(Err.Description)
        End Try
        ' Closes the progress form a second time so that it does not stay open after an exception
        ' in the loop. Errors from closing it twice are ignored.
        Try
            My.Forms.ProgressForm.Close()
        Catch
        End Try
    End Sub

    Private Sub OnExportAllClicked(sender As Object, e As EventArgs)
        ' The file path combines the data folder, the company code and the year code. The main
        ' grid is exported with the first label as its title.
        ExportGridToFile(DataHelpers.DataFolder & StringTable.GetString13873() & DataHelpers.CompanyCode & StringTable.CachedText1435() & DataHelpers.YearCode & StringTable.GetCachedString2867(), GetMainGrid(), GetFirstLabel().Text, StringTable.GetString13874())
    End Sub

    Private Sub OnExportSelectedClicked(sender As Object, e As EventArgs)
        ' Stays -1 when the main grid is hidden, or when reading CurrentRow throws because no row
        ' is current.
        Dim selectedRow As Integer = -1
        Try
            If GetMainGrid().Visible Then selectedRow = GetMainGrid().CurrentRow.Index
        Catch
        End Try
        ' Exports the second grid and puts the main grid's selected row above it as the header
        ' block.
        ExportGridToFile(DataHelpers.DataFolder & StringTable.GetString13875() & DataHelpers.CompanyCode & StringTable.CachedText1435() & DataHelpers.YearCode & StringTable.GetCachedString2867(), GetSecondGrid(), GetFirstLabel().Text, StringTable.GetString13876(), GetMainGrid(), selectedRow)
    End Sub

    Private Sub OnResetClicked(sender As Object, e As EventArgs)
        ' Both prompts default to No, so pressing Enter twice does not run the reset.
        If MsgBox(StringTable.GetString13877(), MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = vbYes Then
            If MsgBox(StringTable.GetString13878(), MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = vbYes Then
                ' The three statements run in order on the same connection. They are built from
                ' the year code, BatchNumber and either ExpectedValue or AltSuffix.
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13816() & DataHelpers.YearCode & StringTable.GetString9280() & BatchNumber & StringTable.GetString13817() & ExpectedValue & StringTable.GetSqlSuffix(), True, True, StringTable.GetInitialText())
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13818() & DataHelpers.YearCode & StringTable.GetString9280() & BatchNumber & StringTable.GetString13817() & ExpectedValue & StringTable.GetSqlSuffix(), True, True, StringTable.GetInitialText())
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13816() & DataHelpers.YearCode & StringTable.GetString9280() & BatchNumber & StringTable.GetString13817() & AltSuffix & StringTable.GetSqlSuffix(), True, True, StringTable.GetInitialText())
                GetNinthButton().Focus()
                ' Zeroes the six counter labels, then hides the first panel and brings the fifth
                ' panel to the front.
                GetFourteenthLabel().Text = 0
                GetThirteenthLabel().Text = 0
                GetTwelfthLabel().Text = 0
                GetEleventhLabel().Text = 0
                GetTenthLabel().Text = 0
                GetNinthLabel().Text = 0
                GetFirstPanel().Visible = False
                GetFifthPanel().BringToFront()
            End If
        End If

    End Sub

    Public Sub OnRefreshClicked2(sender As Object, e As EventArgs)
        ApplyMode(ModeBrowse, StringTable.GetString13879())
        DataHelpers.FillComboBox(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13802() & DataHelpers.YearCode & StringTable.GetString9280() & BatchNumber & StringTable.GetString13763() & ChosenIndex & StringTable.GetString13764() & InfoFilter, InfoCodeCombo, False)
        ' The fixed first item is inserted after the fill and then selected, so the combo box
        ' always starts on it.
        InfoCodeCombo.Items.Insert(0, StringTable.GetFirstItemText())
        InfoCodeCombo.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Returns a four-slot array: slot 1 holds the text between the markers, slot 2 the text before
    ''' the start marker and slot 3 the text after the end marker. Slot 0 is never set. Example:
    ''' with text "ab[cd]ef" and markers "[" and "]", startIndex is 2 and endIndex is 6, so slot 1
    ''' is Mid(text, 4, 2) = "cd", slot 2 is "ab" and slot 3 is "ef".
    ''' </summary>
    Private Function SplitAroundMarker(startMarker As String, endMarker As String, Optional text As String = "") As Object()
        Dim parts As Object() = New Object(3) {}
        Try
            Dim startIndex As Integer = text.IndexOf(startMarker)
            ' When the start marker is absent, every slot stays Nothing.
            If startIndex > -1 Then
                ' A missing end marker gives IndexOf -1, which makes the Mid length negative. Mid
                ' then throws, the exception is caught, and every slot stays Nothing.
                Dim endIndex As Integer = text.IndexOf(endMarker) + endMarker.Length()
                parts(1) = Mid(text, startIndex + startMarker.Length + 1, endIndex - (startIndex + startMarker.Length) - endMarker.Length)
                parts(2) = Mid(text, 1, startIndex)
                parts(3) = Mid(text, endIndex + 1)

            End If
        Catch
        End Try

        Return parts
    End Function

End Class
End Namespace
