' Fills the items grid from a database reader and enables the search button only when rows come
' back; a separate handler hides the second grid panel. LoadRecords2 builds one query from
' string-table pieces, the current mode flag and two ids, then copies each result row into
' ItemsGrid. Any error is reported in a message box, and focus always returns to the grid.
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Drawing.Printing
Imports Microsoft.Office.Interop

#Disable Warning BC42016 ' 隐式转换从 "String" 转换到 "Integer"。
#Disable Warning BC42016 ' 隐式转换从 "Date" 转换到 "Boolean"。
#Disable Warning BC42016 ' 隐式转换从 "Object" 转换到 "String"。
#Disable Warning BC42016 ' 隐式转换从 "Object" 转换到 "Integer"。
#Disable Warning BC42016 ' 隐式转换从 "Object" 转换到 "Boolean"。
#Disable Warning BC42016 ' 隐式转换从 "Integer" 转换到 "Boolean"。
#Disable Warning BC42016 ' 隐式转换从 "ComboBox" 转换到 "OleDbCommand"。
#Disable Warning BC42016 ' 隐式转换从 "Decimal" 转换到 "Boolean"。
#Disable Warning BC42016 ' 隐式转换从 "Double" 转换到 "Boolean"。

Namespace App
Partial Public Class DataEntryForm
    Inherits Form

    Private Sub LoadRecords2()
        Dim cmd As OleDbCommand = Nothing
        Dim Dr As OleDbDataReader = Nothing
        Try
            Dim Rowindex As Integer = 0
            ' The query text joins fixed string-table pieces with 1 when CurrentMode equals
            ' AdminRole and 0 otherwise, followed by RecordId and CurrentId. For example, an admin
            ' viewing record 5 gets 1 and 5 spliced into the text, along with CurrentId.
            cmd = New OleDbCommand($"{Localization.StringTable.GetString8792()}{IIf(CurrentMode = AdminRole, 1, 0)}{Localization.StringTable.CachedText1235()}{RecordId}{Localization.StringTable.GetString8793()}{CurrentId}{Localization.StringTable.QueryEnd()}",
                                       Global.App.Forms.DataHelpers.ConnectionHolder2.connectionString)

            Dr = cmd.ExecuteReader()
            ' Clearing first makes a reload replace the rows instead of appending, so Rowindex
            ' starting at 0 matches the first row added.
            ItemsGrid.Rows.Clear()
            Do While Dr.Read()
                ' Rows.Add(1) appends one empty row whose index equals Rowindex, since the grid
                ' starts empty and each pass adds exactly one row.
                ItemsGrid.Rows.Add(1)
                ItemsGrid.Rows(Rowindex).Cells(ActionColumn.Name).Value = Dr(Localization.StringTable.ActionFieldName())
                ItemsGrid.Rows(Rowindex).Cells(TypeColumn.Name).Value = Dr(Localization.StringTable.CachedString784())
                ItemsGrid.Rows(Rowindex).Cells(NameColumn.Name).Value = Dr(Localization.StringTable.CachedString723())
                ' Two cells pass the raw field values through the date pickers' display-format
                ' conversion instead of storing them as read.
                ItemsGrid.Rows(Rowindex).Cells(CodeColumn.Name).Value = DatePicker1.SetDateInShowFormat(Dr(Localization.StringTable.CachedString723()), True)
                ItemsGrid.Rows(Rowindex).Cells(DescriptionColumn.Name).Value = Dr(Localization.StringTable.CachedText1306())
                ItemsGrid.Rows(Rowindex).Cells(PriceColumn.Name).Value = DatePicker2.SetDateInShowFormat(Dr(Localization.StringTable.Text6784()), True)
                ItemsGrid.Rows(Rowindex).Cells(TotalColumn.Name).Value = Dr(Localization.StringTable.StringAt6474())
                ItemsGrid.Rows(Rowindex).Cells(DateColumn.Name).Value = Dr(Localization.StringTable.DateFieldName())
                ItemsGrid.Rows(Rowindex).Cells(StatusColumn.Name).Value = Dr(Localization.StringTable.GetStringSlot2642())
                ItemsGrid.Rows(Rowindex).Cells(ReferenceColumn.Name).Value = Dr(Localization.StringTable.StringAt6454())
                ItemsGrid.Rows(Rowindex).Cells(NoteColumn.Name).Value = Dr(Localization.StringTable.CachedText6028())
                ItemsGrid.Rows(Rowindex).Cells(OwnerColumn.Name).Value = Dr(Localization.StringTable.Text6791())
                ItemsGrid.Rows(Rowindex).Cells(CreatedColumn.Name).Value = Dr(Localization.StringTable.CachedString732())
                ItemsGrid.Rows(Rowindex).Cells(ModifiedColumn.Name).Value = Dr(Localization.StringTable.CachedString767())
                Rowindex = Rowindex + 1
            Loop
            Dr.Close()
            cmd.Dispose()

            ' This check runs only when loading succeeds; after an exception the button keeps its
            ' previous state.
            If ItemsGrid.RowCount > 0 Then
                SearchButton.Enabled = True

            Else
                SearchButton.Enabled = False
            End If

        Catch ex As Exception
            ' Any failure while querying or filling shows a critical message, and rows added
            ' before the failure stay in the grid.
            MsgBox(Err.Description, vbCritical)
        Finally
            ' The close and dispose are repeated here so the reader and command are also released
            ' on the error path.
            If Dr IsNot Nothing Then Dr.Close()
            If cmd IsNot Nothing Then cmd.Dispose()
        End Try
        ' Focus moves to the grid whether or not loading succeeded.
        ItemsGrid.Focus()

    End Sub
    ''' <summary>
    ''' Only hides GridPanel2; the grid's contents are left unchanged.
    ''' </summary>
    Private Sub HideSearchPanel(sender As Object, e As EventArgs)

        GridPanel2.Visible = False
    End Sub
End Class
End Namespace
