' Event handlers for a data-entry grid: opening a detail form for the chosen row, re-running
' result filtering, bulk-checking rows, keeping two checkboxes mutually exclusive, and a
' twice-confirmed batch pass over records. The batch pass reads records from the main connection
' and, for each one, probes numbered database files 24 down to 18. It builds a text list in konda
' of the numbers that matched, each with a suffix that depends on which query hit, and writes that
' list back to the record. ProgressBar1 and Label16 are shown during the pass and hidden once it
' finishes or fails.
Imports App.Forms
Imports App.Forms2
Imports Localization

Namespace App
Partial Public Class DataEntryForm2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the detail form only for rows whose Column29 value parses to a positive number,
    ''' because Val gives 0 for blank or non-numeric text. Mode, name, ids and title are set before
    ''' Show and LoadDetails, so loading sees the chosen record. Any exception is swallowed
    ''' silently.
    ''' </summary>
    Private Sub RowSelected(sender As Object, e As EventArgs)
        If Not IsNothing(DataGridView1.CurrentRow) Then
            Try
                If Val(DataGridView1.CurrentRow.Cells(Column29.Name).Value) > 0 Then
                    MainForm.DetailForm.Mode = MainForm.DetailForm.EditMode
                    CType(MainForm.DetailForm.NameField, TextBox).Text = DataGridView1.CurrentRow.Cells(DataGridViewTextBoxColumn42.Name).Value
                    MainForm.DetailForm.RecordId = DataGridView1.CurrentRow.Cells(Column29.Name).Value
                    ' ParentId comes from a scalar lookup whose query text is the string entry
                    ' with the row's Column29 value appended.
                    MainForm.DetailForm.ParentId = DataHelpers.LookupScalar(DataHelpers.DataConnection.connectionString, StringTable.StringAt7245 & DataGridView1.CurrentRow.Cells(Column29.Name).Value, True)
                    MainForm.DetailForm.TitleBox.Text = DataGridView1.CurrentRow.Cells(DataGridViewTextBoxColumn42.Name).Value.ToString.Trim
                    MainForm.DetailForm.Show()
                    MainForm.DetailForm.LoadDetails(sender, e)
                End If
            Catch
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Both filter handlers defer to RefreshResults and differ only in the Boolean they pass.
    ''' </summary>
    Private Sub ShowFilterOn(sender As Object, e As EventArgs)
        RefreshResults(True)
    End Sub

    Private Sub ShowFilterOff(sender As Object, e As EventArgs)
        RefreshResults(False)
    End Sub

    Private Sub CheckAllRows(sender As Object, e As EventArgs)
        ' Copies CheckBox25's state into the check column, named by the string entry, for every
        ' row index from 0 to RowCount - 1.
        For i As Integer = 0 To DataGridView1.RowCount - 1 Step 1
            DataGridView1.Item(StringTable.StringAt6430, i).Value = CheckBox25.Checked
        Next
    End Sub

    Private Sub ToggleEnabledState(sender As Object, e As EventArgs)
        MyTextbox36.Enabled = EnableCheckBox.Checked
    End Sub

    Private Sub ClearSecondCheckAndFilter(sender As Object, e As EventArgs)
        ' Checking CheckBox1 clears CheckBox2, while unchecking it leaves CheckBox2 alone. Results
        ' are refreshed in both cases.
        If CheckBox1.Checked Then CheckBox2.Checked = False
        RefreshResults(False)
    End Sub

    Private Sub ClearFirstCheckAndFilter(sender As Object, e As EventArgs)
        ' Mirror of the handler above, with CheckBox1 and CheckBox2 swapped.
        If CheckBox2.Checked Then CheckBox1.Checked = False
        RefreshResults(False)
    End Sub

    Private Sub RunImportWithConfirmation(sender As Object, e As EventArgs)
        ' Two Yes/No prompts must both be answered Yes, and DefaultButton2 makes No the default on
        ' each.
        If MsgBox(StringTable.GetCachedText12595, MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
            If MsgBox(StringTable.GetCachedText12596, MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                Try
                    ProgressBar1.Visible = True
                    ProgressBar1.BringToFront()
                    Label16.Visible = True
                    Label16.BringToFront()
                    ProgressBar1.Value = 0
                    ProgressBar1.Step = 1
                    ProgressBar1.Maximum = Val(DataHelpers.LookupScalar(DataHelpers.DataConnection.connectionString, StringTable.GetCachedText12597 & BalanceTools.Choice29, True))
                    Dim command As OleDb.OleDbCommand = Nothing
                    Dim reader As OleDb.OleDbDataReader = Nothing
                    Dim konda As String = StringTable.EmptyText
                    Dim konta As OleDb.OleDbConnection
                    ' Indexes 0 to 8 exist and x - 17 uses 1 to 7, for example x = 24 maps to 7
                    ' and x = 18 maps to 1.
                    Dim kontaba(8) As Boolean
                    ' Runs once before any record is read.
                    DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.GetCachedText12598, False, True, StringTable.EmptyText)
                    command = New OleDb.OleDbCommand(StringTable.GetCachedText12599 & BalanceTools.Choice29, DataHelpers.DataConnection.connectionString)
                    reader = command.ExecuteReader
                    Try
                    While reader.Read
                        Try
                            ProgressBar1.Value += 1
                            Label16.Text = reader(StringTable.RecordNameField)
                            Label16.Update()
                        Catch
                        End Try

                        ' konda and kontaba are reset for each record, so results never carry over
                        ' between records.
                        konda = StringTable.EmptyText
                        ReportHelpers.FillArrayRange(CObj(kontaba), False, 0)

                        Dim tival As String
                        For x As Integer = 24 To 18 Step -1
                            tival = DataHelpers.BasePath & StringTable.GetCachedText12600 & x
                            ' When the active setting parses above zero, the path includes
                            ' FolderId, so the folder-qualified file is probed instead.
                            If Val(DataHelpers.SettingsStore(DataHelpers.ActiveSettingKey)) > 0 Then tival = DataHelpers.BasePath & StringTable.GetString1043 & DataHelpers.FolderId & StringTable.GetCachedText12600 & x
                            If FileHelper.FileSystem.FileExists(tival & StringTable.GetCachedText12601) Then
                                If StringTable.GetString4795 & x = DataHelpers.RunCounter Then
                                    konta = DataHelpers.Db.connectionString
                                Else
                                    konta = New OleDb.OleDbConnection(StringTable.GetCachedText12602 & tival & StringTable.GetString1044 & StatusFiles.TitleText)
                                    konta.Open()
                                End If
                                Try
                                ' The Choice60 query is tried first and Choice61 only when it
                                ' returns nothing positive, so each number is added at most once
                                ' per record with one of two suffixes. A separator is added only
                                ' when konda already has text, for example hits at 24 then 21 give
                                ' "24" & suffix, separator, "21" & suffix.
                                If Val(DataHelpers.LookupScalar(konta, StringTable.GetCachedText12603 & reader(StringTable.RecordIdField) & StringTable.GetCachedText12604 & BalanceTools.Choice60, True)) > 0 Then
                                    konda += IIf(konda.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.GetString1076) & x.ToString & StringTable.PrimarySuffix
                                    kontaba(x - 17) = True
                                ElseIf Val(DataHelpers.LookupScalar(konta, StringTable.GetCachedText12603 & reader(StringTable.RecordIdField) & StringTable.GetCachedText12604 & BalanceTools.Choice61, True)) > 0 Then
                                    konda += IIf(konda.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.GetString1076) & x.ToString & StringTable.CachedString700
                                    kontaba(x - 17) = True
                                End If

                                Finally
                                    If StringTable.GetString4795 & x <> DataHelpers.RunCounter Then konta.Close()
                                End Try
                            End If
                        Next

                        If Val(DataHelpers.SettingsStore(DataHelpers.ActiveSettingKey)) > 0 Then
                            ' The second pass runs only when at least one number from 18 to 24 had
                            ' no hit in the record's own files.
                            If Not kontaba(1) Or Not kontaba(2) Or Not kontaba(3) Or Not kontaba(4) Or Not kontaba(5) Or Not kontaba(6) Or Not kontaba(7) Then
                                DataHelpers.Accessor.Command = New OleDb.OleDbCommand(StringTable.GetCachedText12605 & DataHelpers.FolderId & StringTable.GetCachedText12606 & DataHelpers.SettingsStore(DataHelpers.ActiveSettingKey), DataHelpers.Accessor.connectionString)
                                DataHelpers.Accessor.Reader = DataHelpers.Accessor.Command.ExecuteReader
                                Try
                                While DataHelpers.Accessor.Reader.Read
                                    For x As Integer = 24 To 18 Step -1
                                        tival = DataHelpers.BasePath & StringTable.GetString1043 & DataHelpers.Accessor.Reader(StringTable.GetStringSlot2343) & StringTable.GetCachedText12600 & x
                                        ' Numbers whose text already appears in konda are skipped,
                                        ' so numbers found earlier are not probed again.
                                        If konda.IndexOf(CStr(x)) = -1 Then
                                            If FileHelper.FileSystem.FileExists(tival & StringTable.GetCachedText12601) Then
                                                konta = New OleDb.OleDbConnection(StringTable.GetCachedText12602 & tival & StringTable.GetString1044 & StatusFiles.TitleText)
                                                konta.Open()
                                                If Val(DataHelpers.LookupScalar(konta, StringTable.GetCachedText12603 & reader(StringTable.RecordIdField) & StringTable.GetCachedText12604 & BalanceTools.Choice60, True)) > 0 Then
                                                    ' Hits from other folders use their own two
                                                    ' suffixes, so they can be told apart from the first
                                                    ' pass.
                                                    konda += IIf(konda.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.GetString1076) & x.ToString & StringTable.GetCachedText12607
                                                ElseIf Val(DataHelpers.LookupScalar(konta, StringTable.GetCachedText12603 & reader(StringTable.RecordIdField) & StringTable.GetCachedText12604 & BalanceTools.Choice61, True)) > 0 Then
                                                    konda += IIf(konda.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.GetString1076) & x.ToString & StringTable.GetCachedText12608
                                                End If
                                                ' Each connection opened here is closed right after
                                                ' its two lookups.
                                                konta.Close()
                                            End If
                                        End If
                                    Next
                                End While
                                Finally
                                    ' The folder reader and command are closed even when a lookup
                                    ' throws.
                                    DataHelpers.CloseReader(DataHelpers.Accessor.Command, DataHelpers.Accessor.Reader, Nothing)
                                End Try
                            End If
                        End If

                        ' The record's row, matched by RecordKeyField, is written only when at
                        ' least one number was found.
                        If konda <> StringTable.EmptyText Then DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.GetCachedText12609 & konda & StringTable.GetString1135 & reader(StringTable.RecordKeyField), False, True, StringTable.EmptyText)
                    End While
                    Finally
                        ' The main reader is closed before the completion message or the error
                        ' handler runs.
                        DataHelpers.CloseReader(command, reader, Nothing)
                    End Try
                    ' Shown only when the whole pass finishes without an exception.
                    MsgBox(StringTable.GetCachedText12610, MsgBoxStyle.Information)
                Catch ex As Exception
                    ' Any failure, including a failed connection open, ends the pass and shows
                    ' Err.Description. The cleanup below still runs.
                    MsgBox(Err.Description)
                End Try
                ' ProgressBar1 and Label16 are hidden in both the success and the failure case.
                Label16.SendToBack()
                Label16.Visible = False
                ProgressBar1.SendToBack()
                ProgressBar1.Visible = False
            End If
        End If
    End Sub

End Class
End Namespace
