' Builds balance-report rows for one account record by querying its balance figures and appending
' a filled row when the closing balance's sign matches the requested group. CollectRows picks the
' set of amount column names from the form's up-to-date checkbox and end date. It then reads one
' result row through the command and reader shared on DataHelpers.ConnectionHolder2 and fills a
' cloned row template. It adds the row's amounts into the caller's totals and runs a follow-up
' non-query keyed by the account id. Callers pass the same rows list and totals array across calls
' so the rows and totals build up.
Imports System.Data.SqlClient

Imports myGTOOL.MGarray
Imports App.Forms2
Imports Localization


Namespace App.Forms
Partial Public Class ReportForm3
    Inherits Form

    ''' <summary>
    ''' Column fields hold the index objects used to address cells inside each row array; every row
    ''' written below is indexed through them, so they must stay within the template's bounds.
    ''' </summary>
    Private ReadOnly ColumnOpening As Object
    Private ReadOnly ColumnCredit As Object
    Private ReadOnly ColumnClosing As Object
    Private ReadOnly ColumnExtra1 As Object
    Private ReadOnly ColumnExtra2 As Object
    Private ReadOnly ColumnLevel As Object
    Private ReadOnly ColumnIndent As Object
    Private ReadOnly ColumnAccountId As Object
    Private ReadOnly ColumnGroup As Object
    Private ReadOnly ColumnCode As Object


    ''' <summary>
    ''' Appends at most one row per call and returns True whether or not a row was added or an error
    ''' was swallowed; rows and totals are mutated in place, and record must be positioned on the
    ''' account being processed.
    ''' </summary>
    Public Function CollectRows(ByRef rows As ArrayList, ByRef totals As Object, groupKind As Integer, record As OleDb.OleDbDataReader, parentCode As String) As Object
        ' The template has _columnCount + 1 empty cells; each added row is a shallow Clone of it,
        ' so every row gets its own array.
        Dim rowIndex As Integer, rowTemplate(_columnCount) As Object
        Dim useUptoColumns As Boolean = False
        ' Default debit, credit and closing column names, used unless the up-to-date mode below
        ' replaces them.
        Dim debitColumn = StringTable.GetString14470, creditColumn = StringTable.GetString14472, closingColumn = StringTable.GetString14474
        ' Up-to-date column names apply only when the checkbox is ticked and the end date is not
        ' blank; a ticked box with a blank date keeps the defaults.
        If Me.GetChkUptoDate().Checked Then
            If Not DateHelper.IsBlankDateValue(Me.GetDtTo().Text) Then
                debitColumn = StringTable.StringAt32844
                creditColumn = StringTable.StringAt32845
                closingColumn = StringTable.StringAt32925
                useUptoColumns = True
            End If
        End If

        ' Both branches follow the same steps; they differ only in the query suffix and in which
        ' debit, credit and closing column names are read.
        If useUptoColumns Then
            Try
                ' The query text is concatenated from the record's id and, in this branch, the
                ' chosen closing column name; the command and reader are stored on the shared
                ' holder, which later calls overwrite.
                DataHelpers.ConnectionHolder2.command = New OleDb.OleDbCommand(StringTable.LookupString28643() & record(StringTable.IdFieldName()) & StringTable.GetString1052() & closingColumn & StringTable.StringAt32926(), DataHelpers.ConnectionHolder2.connectionString)
                DataHelpers.ConnectionHolder2.reader = DataHelpers.ConnectionHolder2.command.ExecuteReader
                ' Only the first result row is used; HasRows then guards against an empty result
                ' before any column is read.
                DataHelpers.ConnectionHolder2.reader.Read()
                If DataHelpers.ConnectionHolder2.reader.HasRows Then
                    ' The list size is captured so a failure part-way through filling can drop the
                    ' half-built row.
                    Dim countBefore As Integer = rows.Count
                    Try
                        ' Group Choice13 keeps only accounts with a positive closing balance,
                        ' while BackupPrefix keeps only negative ones; a zero closing balance or
                        ' any other group adds nothing.
                        If groupKind = BalanceTools.Choice13 And DataHelpers.ConnectionHolder2.reader.Item(closingColumn) > 0.0 Then
                            rows.Add(rowTemplate.Clone)
                            rowIndex = rows.Count - 1
                            rows(rowIndex)(ColumnCode) = record(StringTable.CodeFieldName())
                            rows(rowIndex)(ColumnLevel) = 2
                            ' Indent is the cached text repeated once more than the normalized
                            ' parent code's length, so deeper codes give deeper indentation.
                            rows(rowIndex)(ColumnIndent) = DataHelpers.RepeatText(StringTable.CachedText1210(), Len(DataHelpers.NormalizeText(parentCode)) + 1)
                            rows(rowIndex)(ColumnAccountId) = record(StringTable.IdFieldName())
                            rows(rowIndex)(ColumnGroup) = groupKind
                            rows(rowIndex)(ColumnExtra1) = StringTable.BlankText()
                            rows(rowIndex)(ColumnExtra2) = StringTable.BlankText()
                            rows(rowIndex)(ColumnOpening) = DataHelpers.ConnectionHolder2.reader.Item(StringTable.ResourceString14267())
                            ' A positive opening balance is folded into debit; for example opening
                            ' 40 with debit 200 gives 240, while an opening of -50 leaves debit at
                            ' 200.
                            rows(rowIndex)(ColumnDebit) = DataHelpers.ConnectionHolder2.reader.Item(debitColumn) + IIf(DataHelpers.ConnectionHolder2.reader.Item(StringTable.ResourceString14267()) > 0.0, DataHelpers.ConnectionHolder2.reader.Item(StringTable.ResourceString14267()), 0.0)
                            ' Subtracting a negative opening adds its size to credit; for example
                            ' opening -50 with credit 30 gives 80, while a positive opening leaves
                            ' credit unchanged.
                            rows(rowIndex)(ColumnCredit) = DataHelpers.ConnectionHolder2.reader.Item(creditColumn) - IIf(DataHelpers.ConnectionHolder2.reader.Item(StringTable.ResourceString14267()) < 0.0, DataHelpers.ConnectionHolder2.reader.Item(StringTable.ResourceString14267()), 0.0)
                            rows(rowIndex)(ColumnClosing) = DataHelpers.ConnectionHolder2.reader.Item(closingColumn)

                            ' Totals slots 1 to 4 receive opening, debit, credit and closing in
                            ' that order; slot 0 is not touched here.
                            totals(1) = totals(1) + rows(rowIndex)(ColumnOpening)
                            totals(2) = totals(2) + rows(rowIndex)(ColumnDebit)
                            totals(3) = totals(3) + rows(rowIndex)(ColumnCredit)
                            totals(4) = totals(4) + rows(rowIndex)(ColumnClosing)

                            ' After the row and totals are recorded, a further non-query built
                            ' from a stored prefix and the account id runs on the same connection
                            ' string.
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt32922() & record(StringTable.IdFieldName()), False, True, StringTable.BlankText())
                        ElseIf groupKind = BalanceTools.BackupPrefix And DataHelpers.ConnectionHolder2.reader.Item(closingColumn) < 0.0 Then
                            rows.Add(rowTemplate.Clone)
                            rowIndex = rows.Count - 1
                            rows(rowIndex)(ColumnCode) = record(StringTable.CodeFieldName())
                            rows(rowIndex)(ColumnLevel) = 2
                            rows(rowIndex)(ColumnIndent) = DataHelpers.RepeatText(StringTable.CachedText1210(), Len(DataHelpers.NormalizeText(parentCode)) + 1)
                            rows(rowIndex)(ColumnAccountId) = record(StringTable.IdFieldName())
                            rows(rowIndex)(ColumnGroup) = groupKind
                            rows(rowIndex)(ColumnExtra1) = StringTable.BlankText()
                            rows(rowIndex)(ColumnExtra2) = StringTable.BlankText()
                            rows(rowIndex)(ColumnOpening) = DataHelpers.ConnectionHolder2.reader.Item(StringTable.ResourceString14267())
                            rows(rowIndex)(ColumnDebit) = DataHelpers.ConnectionHolder2.reader.Item(debitColumn) + IIf(DataHelpers.ConnectionHolder2.reader.Item(StringTable.ResourceString14267()) > 0.0, DataHelpers.ConnectionHolder2.reader.Item(StringTable.ResourceString14267()), 0.0)
                            rows(rowIndex)(ColumnCredit) = DataHelpers.ConnectionHolder2.reader.Item(creditColumn) - IIf(DataHelpers.ConnectionHolder2.reader.Item(StringTable.ResourceString14267()) < 0.0, DataHelpers.ConnectionHolder2.reader.Item(StringTable.ResourceString14267()), 0.0)
                            rows(rowIndex)(ColumnClosing) = DataHelpers.ConnectionHolder2.reader.Item(closingColumn)

                            totals(1) = totals(1) + rows(rowIndex)(ColumnOpening)
                            totals(2) = totals(2) + rows(rowIndex)(ColumnDebit)
                            totals(3) = totals(3) + rows(rowIndex)(ColumnCredit)
                            totals(4) = totals(4) + rows(rowIndex)(ColumnClosing)

                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt32922() & record(StringTable.IdFieldName()), False, True, StringTable.BlankText())
                        End If
                    Catch

                        ' Removes the row added in this call if any step after rows.Add threw;
                        ' amounts already added to totals stay in place.
                        If rows.Count > countBefore Then rows.RemoveAt(countBefore)
                    End Try
                End If
                ' Releases the shared command and reader whether or not a row was added; if an
                ' earlier step threw, the outer Catch skips this call.
                DataHelpers.CloseCommand(DataHelpers.ConnectionHolder2.command, DataHelpers.ConnectionHolder2.reader, Nothing)
            Catch

            End Try
        Else
            ' Default path when up-to-date mode is off: the default column names are read directly
            ' rather than through the local variables.
            Try
                ' Same query prefix and account id as above, but with a fixed suffix instead of
                ' the chosen closing column name.
                DataHelpers.ConnectionHolder2.command = New OleDb.OleDbCommand(StringTable.LookupString28643() & record(StringTable.IdFieldName()) & StringTable.StringAt32927(), DataHelpers.ConnectionHolder2.connectionString)
                DataHelpers.ConnectionHolder2.reader = DataHelpers.ConnectionHolder2.command.ExecuteReader
                DataHelpers.ConnectionHolder2.reader.Read()
                If DataHelpers.ConnectionHolder2.reader.HasRows Then
                    Dim countBefore As Integer = rows.Count
                    Try
                        ' Same sign filter as the up-to-date branch, applied to the default
                        ' closing column.
                        If groupKind = BalanceTools.Choice13 And DataHelpers.ConnectionHolder2.reader.Item(StringTable.GetString14474()) > 0.0 Then
                            rows.Add(rowTemplate.Clone)
                            rowIndex = rows.Count - 1
                            rows(rowIndex)(ColumnCode) = record(StringTable.CodeFieldName())
                            rows(rowIndex)(ColumnLevel) = 2
                            rows(rowIndex)(ColumnIndent) = DataHelpers.RepeatText(StringTable.CachedText1210(), Len(DataHelpers.NormalizeText(parentCode)) + 1)
                            rows(rowIndex)(ColumnAccountId) = record(StringTable.IdFieldName())
                            rows(rowIndex)(ColumnGroup) = groupKind
                            rows(rowIndex)(ColumnExtra1) = StringTable.BlankText()
                            rows(rowIndex)(ColumnExtra2) = StringTable.BlankText()
                            rows(rowIndex)(ColumnOpening) = DataHelpers.ConnectionHolder2.reader.Item(StringTable.ResourceString14267())
                            rows(rowIndex)(ColumnDebit) = DataHelpers.ConnectionHolder2.reader.Item(StringTable.GetString14470()) + IIf(DataHelpers.ConnectionHolder2.reader.Item(StringTable.ResourceString14267()) > 0.0, DataHelpers.ConnectionHolder2.reader.Item(StringTable.ResourceString14267()), 0.0)
                            rows(rowIndex)(ColumnCredit) = DataHelpers.ConnectionHolder2.reader.Item(StringTable.GetString14472()) - IIf(DataHelpers.ConnectionHolder2.reader.Item(StringTable.ResourceString14267()) < 0.0, DataHelpers.ConnectionHolder2.reader.Item(StringTable.ResourceString14267()), 0.0)
                            rows(rowIndex)(ColumnClosing) = DataHelpers.ConnectionHolder2.reader.Item(StringTable.GetString14474())

                            totals(1) = totals(1) + rows(rowIndex)(ColumnOpening)
                            totals(2) = totals(2) + rows(rowIndex)(ColumnDebit)
                            totals(3) = totals(3) + rows(rowIndex)(ColumnCredit)
                            totals(4) = totals(4) + rows(rowIndex)(ColumnClosing)

                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt32922() & record(StringTable.IdFieldName()), False, True, StringTable.BlankText())
                        ElseIf groupKind = BalanceTools.BackupPrefix And DataHelpers.ConnectionHolder2.reader.Item(StringTable.GetString14474()) < 0.0 Then
                            ' Negative-closing row for BackupPrefix, filled exactly as the
                            ' Choice13 row above.
                            rows.Add(rowTemplate.Clone)
                            rowIndex = rows.Count - 1
                            rows(rowIndex)(ColumnCode) = record(StringTable.CodeFieldName())
                            rows(rowIndex)(ColumnLevel) = 2
                            rows(rowIndex)(ColumnIndent) = DataHelpers.RepeatText(StringTable.CachedText1210(), Len(DataHelpers.NormalizeText(parentCode)) + 1)
                            rows(rowIndex)(ColumnAccountId) = record(StringTable.IdFieldName())
                            rows(rowIndex)(ColumnGroup) = groupKind
                            rows(rowIndex)(ColumnExtra1) = StringTable.BlankText()
                            rows(rowIndex)(ColumnExtra2) = StringTable.BlankText()
                            rows(rowIndex)(ColumnOpening) = DataHelpers.ConnectionHolder2.reader.Item(StringTable.ResourceString14267())
                            rows(rowIndex)(ColumnDebit) = DataHelpers.ConnectionHolder2.reader.Item(StringTable.GetString14470()) + IIf(DataHelpers.ConnectionHolder2.reader.Item(StringTable.ResourceString14267()) > 0.0, DataHelpers.ConnectionHolder2.reader.Item(StringTable.ResourceString14267()), 0.0)
                            rows(rowIndex)(ColumnCredit) = DataHelpers.ConnectionHolder2.reader.Item(StringTable.GetString14472()) - IIf(DataHelpers.ConnectionHolder2.reader.Item(StringTable.ResourceString14267()) < 0.0, DataHelpers.ConnectionHolder2.reader.Item(StringTable.ResourceString14267()), 0.0)
                            rows(rowIndex)(ColumnClosing) = DataHelpers.ConnectionHolder2.reader.Item(StringTable.GetString14474())

                            totals(1) = totals(1) + rows(rowIndex)(ColumnOpening)
                            totals(2) = totals(2) + rows(rowIndex)(ColumnDebit)
                            totals(3) = totals(3) + rows(rowIndex)(ColumnCredit)
                            totals(4) = totals(4) + rows(rowIndex)(ColumnClosing)

                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt32922() & record(StringTable.IdFieldName()), False, True, StringTable.BlankText())
                        End If
                    Catch

                        ' Same rollback of this call's row as in the up-to-date branch.
                        If rows.Count > countBefore Then rows.RemoveAt(countBefore)
                    End Try
                End If
                ' Closes the default-path command and reader before the progress update.
                DataHelpers.CloseCommand(DataHelpers.ConnectionHolder2.command, DataHelpers.ConnectionHolder2.reader, Nothing)
            Catch

            End Try
        End If

        ' Progress advances once per call, including calls that added no row or hit a swallowed
        ' error.
        MainForm.GetInstance().UpdateProgress()
        ' The constant result gives the caller no signal of whether a row was appended; compare
        ' rows.Count before and after the call to find out.
        Return True
    End Function


End Class
End Namespace
