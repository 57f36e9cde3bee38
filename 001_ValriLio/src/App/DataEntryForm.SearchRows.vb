' Fills the entry grid with records read through OleDb and checks the search inputs before doing
' so. OnSearchClick validates the quantity text and the filter selection, then disables Panel1,
' brings the list panel to the front and calls LoadRows2. LoadRows2 clears the grid and queries
' only when RecordId is positive. It adds each record that passes a per-key check, then enables
' the confirm button only when the grid holds rows.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class DataEntryForm
    Inherits Form

#Region "BIEN"

#End Region
#Region "KHAI BAO HAM"

    Private Sub LoadRows2()
        Try
            GetEntryGrid().Rows.Clear()
            ' With RecordId zero or negative nothing is queried, so the grid stays empty and the
            ' confirm button ends up disabled.
            If RecordId > 0 Then
                Dim cmd As OleDbCommand = Nothing
                Dim reader As OleDbDataReader = Nothing
                ' rowIndex counts grid rows added, not records read, because a skipped record adds
                ' no row. Each new row lands at rowIndex since the grid was cleared first.
                Dim rowIndex As Integer = 0
                cmd = New OleDbCommand(StringTable.GetString8923(), DataHelpers.ConnectionHolder2.connectionString)
                Try
                reader = cmd.ExecuteReader
                While reader.Read
                    ' For each record, a second command is built from a StringTable text plus the
                    ' record's key field and run. Only a result of 0 lets the record into the
                    ' grid.
                    If DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8924() & reader(StringTable.GetKeyField()), True) = 0 Then
                        GetEntryGrid().Rows.Add(1)
                        GetEntryGrid().Rows(rowIndex).Cells(StringTable.Text6840()).Value = reader(StringTable.GetStringSlot2395())
                        GetEntryGrid().Rows(rowIndex).Cells(StringTable.Text6841()).Value = ToolModule.SetDateInShowFormat(CStr(reader(StringTable.CachedString723())))
                        GetEntryGrid().Rows(rowIndex).Cells(StringTable.Text6851()).Value = reader(StringTable.GetKeyField())
                        GetEntryGrid().Rows(rowIndex).Cells(StringTable.Text6842()).Value = reader(StringTable.StringAt6445())
                        GetEntryGrid().Rows(rowIndex).Cells(StringTable.Text6843()).Value = reader(StringTable.GetStringSlot2464())
                        GetEntryGrid().Rows(rowIndex).Cells(StringTable.Text6844()).Value = reader(StringTable.GetStringSlot2501())
                        GetEntryGrid().Rows(rowIndex).Cells(StringTable.Text6849()).Value = reader(StringTable.CachedString732())
                        GetEntryGrid().Rows(rowIndex).Cells(StringTable.Text6845()).Value = reader(StringTable.GetFieldText3())
                        GetEntryGrid().Rows(rowIndex).Cells(StringTable.Text6846()).Value = reader(StringTable.GetFieldText2())
                        GetEntryGrid().Rows(rowIndex).Cells(StringTable.Text6847()).Value = reader(StringTable.GetFieldText1())
                        GetEntryGrid().Rows(rowIndex).Cells(StringTable.Text6848()).Value = reader(StringTable.GetStringSlot2476())
                        GetEntryGrid().Rows(rowIndex).Cells(StringTable.Text6850()).Value = reader(StringTable.CachedString767())
                        rowIndex = rowIndex + 1
                    End If

                End While
                Finally
                ' The reader is still Nothing if ExecuteReader threw, hence the check before
                ' Close.
                If reader IsNot Nothing Then reader.Close()
                cmd.Dispose()
                End Try
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        ' This runs after success or error alike, so rows added before a failure still enable the
        ' confirm button.
        GetConfirmButton().Enabled = IIf(GetEntryGrid().RowCount > 0, True, False)
        GetEntryGrid().Focus()
    End Sub


    Private Sub OnSearchClick(sender As Object, e As EventArgs)
        If GetQuantityTextbox().Text.Trim = StringTable.GetEmptyText() Then
            MsgBox(StringTable.GetString1066(), MsgBoxStyle.Information, StringTable.GetString1067())
            GetQuantityTextbox().Focus()
        ElseIf GetFilterCombo().SelectedIndex <= 0 Then
            MsgBox(StringTable.StringAt7311(), MsgBoxStyle.Information, StringTable.GetString1067())
            GetFilterCombo().Focus()
        Else
            ' Panel1 stays disabled after this, since this method does not re-enable it.
            Me.Panel1().Enabled = False
            GetListPanel().Visible = True
            GetListPanel().BringToFront()
            LoadRows2()
        End If

    End Sub
#End Region


End Class
End Namespace
