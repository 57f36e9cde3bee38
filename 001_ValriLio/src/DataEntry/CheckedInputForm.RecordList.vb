' Fills ItemsGrid from a database query filtered by FilterText and switches the form back to its
' header view. LoadRecords empties the grid, then adds one row per reader record, and closes the
' command and reader on both success and error.
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class CheckedInputForm
    Inherits Form

#Region "Ham xu ly"

    ' ham lay ds phan
    Private Sub LoadRecords()


        Try
            ItemsGrid.Rows.Clear()
            Dim i As Integer = 0

            ' Single quotes in FilterText are doubled, so O'Hara becomes O''Hara and cannot end
            ' the SQL string literal early.
            DataHelpers.DbSession.Command = New OleDb.OleDbCommand(StringTable.GetString23670() + Replace(FilterText, "'", "''") + StringTable.GetString1059(), DataHelpers.DbSession.Connection)
            DataHelpers.DbSession.Reader = DataHelpers.DbSession.Command.ExecuteReader

            While DataHelpers.DbSession.Reader.Read

                ' The grid is empty after Clear, so i always matches the index of the row just
                ' added.
                ItemsGrid.Rows.Add(1)

                ItemsGrid(GetPrimaryColumn.Name, i).Value = DataHelpers.DbSession.Reader(StringTable.StringEntry10880()).ToString().Trim()
                ItemsGrid(GetSecondaryColumn.Name, i).Value = DataHelpers.DbSession.Reader(StringTable.GetRoomCodeField())


                i += 1
            End While
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        Finally
            ' Runs even after an error, so the reader never stays open and the button states still
            ' update.
            DataHelpers.CloseDataObjects(DataHelpers.DbSession.Command, DataHelpers.DbSession.Reader, Nothing)
            UpdateButtonStates()
        End Try

        If ItemsGrid.RowCount > 0 Then ItemsGrid.Refresh()

        ItemsGrid.Focus()

    End Sub

#End Region

#Region "Xu ly su kien"

    ''' <summary>
    ''' Locks the body panel and unlocks the header, hiding the browse and test buttons.
    ''' </summary>
    Private Sub OnToggleViewClick(sender As Object, e As EventArgs)

        BodyPanel.Enabled = False
        HeaderPanel.Enabled = True
        BrowseButton.Visible = False
        TestButton.Visible = False

        ItemsGrid.Focus()

    End Sub
#End Region

End Class
End Namespace
