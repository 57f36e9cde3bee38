' Defines numbered choice constants, maps one group of them to localized text, and copies rows
' from one OLE DB database into another. SyncRecords and SyncRecordsDetailed run only when a count
' query on the target returns zero. They then walk each row selected from the source, look up that
' row's key in the target, and run an insert plus follow-up statements only when the lookup
' returns no row. Both methods drive two shared command/reader holders in DataHelpers:
' DataConnection for the outer source loop and Db for the per-row lookup. SqlText doubles single
' quotes in some of the values spliced into the SQL text.
Imports System.Data.OleDb
Imports Localization

Namespace App.Forms
Partial Module BalanceTools
    ''' <summary>
    ''' The values are boxed Integers typed As Object, and the numbering restarts at 1 in several
    ''' groups: Choice01..08 are 1..8, then Choice09..10, Choice11..12 and Choice13/BackupPrefix
    ''' each run 1..2. Constants from different groups can therefore be equal, so compare them only
    ''' within their own group.
    ''' </summary>
    Public ReadOnly Choice01 As Object = 1
    Public ReadOnly Choice02 As Object = 2
    Public ReadOnly Choice03 As Object = 3
    Public ReadOnly Choice04 As Object = 4
    Public ReadOnly Choice05 As Object = 5
    Public ReadOnly Choice06 As Object = 6
    Public ReadOnly Choice07 As Object = 7
    Public ReadOnly Choice08 As Object = 8
    Public ReadOnly Choice09 As Object = 1
    Public ReadOnly Choice10 As Object = 2
    Public ReadOnly Choice11 As Object = 1
    Public ReadOnly Choice12 As Object = 2
    Public ReadOnly Choice13 As Object = 1
    Public ReadOnly BackupPrefix As Object = 2
    ''' <summary>
    ''' Another restart: Choice15..19 are 1..5, and Choice20..25 are 1..6.
    ''' </summary>
    Public ReadOnly Choice15 As Object = 1
    Public ReadOnly Choice16 As Object = 2
    Public ReadOnly Choice17 As Object = 3
    Public ReadOnly Choice18 As Object = 4
    Public ReadOnly Choice19 As Object = 5
    Public ReadOnly Choice20 As Object = 1
    Public ReadOnly Choice21 As Object = 2
    Public ReadOnly Choice22 As Object = 3
    Public ReadOnly Choice23 As Object = 4
    Public ReadOnly Choice24 As Object = 5
    Public ReadOnly Choice25 As Object = 6
    ''' <summary>
    ''' Choice26..51 run 1..26 without a gap.
    ''' </summary>
    Public ReadOnly Choice26 As Object = 1
    Public ReadOnly Choice27 As Object = 2
    Public ReadOnly Choice28 As Object = 3
    Public ReadOnly Choice29 As Object = 4
    Public ReadOnly Choice30 As Object = 5
    Public ReadOnly Choice31 As Object = 6
    Public ReadOnly Choice32 As Object = 7
    Public ReadOnly Choice33 As Object = 8
    Public ReadOnly Choice34 As Object = 9
    Public ReadOnly Choice35 As Object = 10
    Public ReadOnly Choice36 As Object = 11
    Public ReadOnly Choice37 As Object = 12
    Public ReadOnly Choice38 As Object = 13
    Public ReadOnly Choice39 As Object = 14
    Public ReadOnly Choice40 As Object = 15
    Public ReadOnly Choice41 As Object = 16
    Public ReadOnly Choice42 As Object = 17
    Public ReadOnly Choice43 As Object = 18
    Public ReadOnly Choice44 As Object = 19
    Public ReadOnly Choice45 As Object = 20
    Public ReadOnly Choice46 As Object = 21
    Public ReadOnly Choice47 As Object = 22
    Public ReadOnly Choice48 As Object = 23
    Public ReadOnly Choice49 As Object = 24
    Public ReadOnly Choice50 As Object = 25
    Public ReadOnly Choice51 As Object = 26
    ''' <summary>
    ''' In this group, AccountColumn is 1, Choice53 is 2 and AmountColumn is 4. No member holds 3,
    ''' and CategoryColumn is 8.
    ''' </summary>
    Public ReadOnly AccountColumn As Object = 1
    Public ReadOnly Choice53 As Object = 2
    Public ReadOnly AmountColumn As Object = 4
    Public ReadOnly Choice55 As Object = 5
    Public ReadOnly Choice56 As Object = 6
    Public ReadOnly Choice57 As Object = 7
    Public ReadOnly CategoryColumn As Object = 8
    Public ReadOnly Choice59 As Object = 9
    ''' <summary>
    ''' MapChoiceToText matches its input against this group (Choice60..77, values 1..18).
    ''' </summary>
    Public ReadOnly Choice60 As Object = 1
    Public ReadOnly Choice61 As Object = 2
    Public ReadOnly Choice62 As Object = 3
    Public ReadOnly Choice63 As Object = 4
    Public ReadOnly Choice64 As Object = 5
    Public ReadOnly Choice65 As Object = 6
    Public ReadOnly Choice66 As Object = 7
    Public ReadOnly Choice67 As Object = 8
    Public ReadOnly Choice68 As Object = 9
    Public ReadOnly Choice69 As Object = 10
    Public ReadOnly Choice70 As Object = 11
    Public ReadOnly Choice71 As Object = 12
    Public ReadOnly Choice72 As Object = 13
    Public ReadOnly Choice73 As Object = 14
    Public ReadOnly Choice74 As Object = 15
    Public ReadOnly Choice75 As Object = 16
    Public ReadOnly Choice76 As Object = 17
    Public ReadOnly Choice77 As Object = 18
    ''' <summary>
    ''' Numbering restarts again: Choice78..91 are 1..14, and Choice92..93 are 1..2.
    ''' </summary>
    Public ReadOnly Choice78 As Object = 1
    Public ReadOnly Choice79 As Object = 2
    Public ReadOnly Choice80 As Object = 3
    Public ReadOnly Choice81 As Object = 4
    Public ReadOnly Choice82 As Object = 5
    Public ReadOnly Choice83 As Object = 6
    Public ReadOnly Choice84 As Object = 7
    Public ReadOnly Choice85 As Object = 8
    Public ReadOnly Choice86 As Object = 9
    Public ReadOnly Choice87 As Object = 10
    Public ReadOnly Choice88 As Object = 11
    Public ReadOnly Choice89 As Object = 12
    Public ReadOnly Choice90 As Object = 13
    Public ReadOnly Choice91 As Object = 14
    Public ReadOnly Choice92 As Object = 1
    Public ReadOnly Choice93 As Object = 2

    ''' <summary>
    ''' Returns the StringTable text for a value from the Choice60..77 group. It starts from
    ''' StringTable.GetString8683 and keeps that text when nothing matches. Because choice and the
    ''' cases are Object, Select Case compares them late-bound by value. For example, 7 equals
    ''' Choice66 and gives GetString842, while 4 (Choice63), 5 (Choice64), 14 (Choice73), 18
    ''' (Choice77) and any value outside 1..18 fall through to GetString8683.
    ''' </summary>
    Public Function MapChoiceToText(choice As Object) As Object
        Dim text As String = StringTable.GetString8683
        Select Case choice
            Case Choice60 : text = StringTable.CachedString531
            Case Choice61 : text = StringTable.ChoiceText2
            Case Choice62 : text = StringTable.ChoiceText3
            Case Choice66 : text = StringTable.GetString842
            Case Choice67 : text = StringTable.ResourceString14264
            Case Choice68 : text = StringTable.ChoiceText9
            Case Choice69 : text = StringTable.ChoiceText10
            Case Choice71 : text = StringTable.ChoiceText12
            Case Choice70 : text = StringTable.ChoiceText11
            Case Choice65 : text = StringTable.ChoiceText6
            Case Choice72 : text = StringTable.ChoiceText13
            Case Choice74 : text = StringTable.ChoiceText15
            Case Choice75 : text = StringTable.ChoiceText16
            Case Choice76 : text = StringTable.CachedText6034
        End Select
        Return text
    End Function

    ''' <summary>
    ''' Copies source rows selected by filterId into the target, but only when the target count
    ''' query returns 0. It returns False if any row fails or the whole run throws; a failed row
    ''' does not stop the loop over the remaining rows.
    ''' </summary>
    Public Function SyncRecords(ByRef sourceConn As OleDbConnection, ByRef targetConn As OleDbConnection, Optional filterId As Integer = 0) As Boolean
        Dim result As Boolean
        Try
            result = True
            Dim sourceCount As Integer = CInt(Val(DataHelpers.FetchValue(sourceConn, StringTable.SyncSourceCountQuery & CStr(filterId), True)))
            ' Val reads only the leading numeric part of the fetched text. A non-numeric or empty
            ' result therefore counts as 0, which lets the copy run.
            Dim targetCount As Integer = CInt(Val(DataHelpers.FetchValue(targetConn, StringTable.SyncTargetCountQuery, True)))
            If targetCount = 0 Then
                ' The outer loop must use the DataConnection holder, because the lookup inside it
                ' reassigns the Db holder on every row. Putting both on the same holder would
                ' replace the reader still being iterated.
                DataHelpers.DataConnection.Command = New OleDbCommand(StringTable.SyncSelectQuery & CStr(filterId) & StringTable.CachedText1495, sourceConn)
                DataHelpers.DataConnection.Reader = DataHelpers.DataConnection.Command.ExecuteReader()
                While DataHelpers.DataConnection.Reader.Read()
                    Try
                        ' The lookup concatenates the source key directly into the query text, so
                        ' this string must end where a bare key value is valid.
                        DataHelpers.Db.Command = New OleDbCommand(StringTable.SyncLookupQuery & DataHelpers.DataConnection.Reader(StringTable.KeyFieldName), targetConn)
                        DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader()
                        DataHelpers.Db.Reader.Read()
                        ' Only keys missing from the target are written, which avoids duplicate
                        ' inserts when the method is run again.
                        If Not DataHelpers.Db.Reader.HasRows Then
                            ' Text fields go through SqlText so that any embedded single quote is
                            ' doubled. The StringTable fragments between the fields have to supply
                            ' the surrounding quotes and commas.
                            DataHelpers.RunSql(targetConn, StringTable.LookupString28516 & SqlText(DataHelpers.DataConnection.Reader(StringTable.KeyFieldName)) & StringTable.GetString1160 & SqlText(DataHelpers.DataConnection.Reader(StringTable.FieldName1)) & StringTable.LazyString2228 & SqlText(DataHelpers.DataConnection.Reader(StringTable.FieldName2)) & StringTable.GetString1094 & SqlText(DataHelpers.DataConnection.Reader(StringTable.GetTableString27016)) & StringTable.GetString1160 & SqlText(DataHelpers.DataConnection.Reader(StringTable.GetTableString27018)) & StringTable.GetString1129, True, True, StringTable.DefaultText)
                            ' This second statement splices in a value fetched from the source
                            ' connection by the row's StringAt27877 field. That is a separate
                            ' round trip to the source while the outer reader is still open on it.
                            DataHelpers.RunSql(targetConn, StringTable.LookupString28517 & DataHelpers.DataConnection.Reader(StringTable.StringAt27877) & StringTable.LookupString28518 & DataHelpers.FetchValue(sourceConn, StringTable.ResourceString14174 & DataHelpers.DataConnection.Reader(StringTable.StringAt27877), True) & StringTable.GetString1059 & StringTable.SyncInsertJoinText & DataHelpers.DataConnection.Reader(StringTable.FieldName3) & StringTable.LookupString28520 & DataHelpers.DataConnection.Reader(StringTable.StringAt27881) & StringTable.CachedText1460 & DataHelpers.DataConnection.Reader(StringTable.KeyFieldName), True, True, StringTable.DefaultText)
                            Try
                                ' This statement sits in its own Try with an empty Catch, so its
                                ' failure neither marks the row as failed nor stops the insert.
                                ' Unlike the inserts, it passes False as RunSql's second argument.
                                DataHelpers.RunSql(targetConn, StringTable.LookupString28521 & DataHelpers.DataConnection.Reader(StringTable.GetString4947) & StringTable.GetString1046 & DataHelpers.DataConnection.Reader(StringTable.KeyFieldName), False, True, StringTable.DefaultText)
                            Catch ex As Exception
                            End Try
                        End If
                        ' Closes the per-row lookup command and reader before the next row
                        ' reassigns the Db holder. The method reaches this line only when the
                        ' row's steps do not throw.
                        DataHelpers.CloseObjects(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
                    Catch ex As Exception
                        ' Records a row failure and continues with the next source row.
                        result = False
                    End Try
                End While
                ' Closes the outer source reader and command once every row has been read.
                DataHelpers.CloseObjects(DataHelpers.DataConnection.Command, DataHelpers.DataConnection.Reader, Nothing)
            End If
        Catch ex As Exception
            result = False
            ' Err.Description holds the caught exception's message here, so the user sees why the
            ' whole run stopped.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Works like SyncRecords, with different StringTable queries and extra follow-up updates after
    ''' each insert. The field values in this insert are spliced in without SqlText, and one field
    ''' is prefixed with StringTable.DefaultText.
    ''' </summary>
    Public Function SyncRecordsDetailed(ByRef sourceConn As OleDbConnection, ByRef targetConn As OleDbConnection, Optional filterId As Integer = 0) As Boolean
        Dim result As Boolean
        Try
            result = True
            Dim sourceCount As Integer = CInt(Val(DataHelpers.FetchValue(sourceConn, StringTable.GetTableString27062 & CStr(filterId), True)))
            Dim targetCount As Integer = CInt(Val(DataHelpers.FetchValue(targetConn, StringTable.DetailTargetCountQuery, True)))
            If targetCount = 0 Then
                DataHelpers.DataConnection.Command = New OleDbCommand(StringTable.DetailSelectQuery & CStr(filterId) & StringTable.CachedText1495, sourceConn)
                DataHelpers.DataConnection.Reader = DataHelpers.DataConnection.Command.ExecuteReader()
                While DataHelpers.DataConnection.Reader.Read()
                    Try
                        DataHelpers.Db.Command = New OleDbCommand(StringTable.DetailLookupQuery & DataHelpers.DataConnection.Reader(StringTable.KeyFieldName), targetConn)
                        DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader()
                        DataHelpers.Db.Reader.Read()
                        If Not DataHelpers.Db.Reader.HasRows Then
                            DataHelpers.RunSql(targetConn, StringTable.LazyString2223 & DataHelpers.DataConnection.Reader(StringTable.KeyFieldName) & StringTable.GetString1160 & DataHelpers.DataConnection.Reader(StringTable.FieldName2) & StringTable.GetString1094 & DataHelpers.DataConnection.Reader(StringTable.FieldName3) & StringTable.GetString1160 & DataHelpers.DataConnection.Reader(StringTable.LazyString2224) & StringTable.GetString1094 & StringTable.DefaultText & DataHelpers.DataConnection.Reader(StringTable.LazyString2225) & StringTable.GetString1076 & DataHelpers.DataConnection.Reader(StringTable.LazyString2226) & StringTable.GetString1160 & DataHelpers.DataConnection.Reader(StringTable.LazyString2227) & StringTable.LazyString2228 & DataHelpers.DataConnection.Reader(StringTable.LazyString2229) & StringTable.GetString1129, True, True, StringTable.DefaultText)
                            Try
                                ' The two follow-up updates each have their own empty Catch, so
                                ' either can fail without affecting the other or the row's result.
                                DataHelpers.RunSql(targetConn, StringTable.DetailUpdateQuery & DataHelpers.DataConnection.Reader(StringTable.GetString4947) & StringTable.GetString1046 & DataHelpers.DataConnection.Reader(StringTable.KeyFieldName), False, True, StringTable.DefaultText)
                            Catch ex As Exception
                            End Try
                            Try
                                DataHelpers.RunSql(targetConn, StringTable.DetailUpdateQuery2 & DataHelpers.DataConnection.Reader(StringTable.GetString972).ToString() & StringTable.StringEntry10764 & DataHelpers.DataConnection.Reader(StringTable.LazyString2291) & StringTable.StringEntry10765 & DataHelpers.DataConnection.Reader(StringTable.LazyString2289) & StringTable.LookupString28338 & DataHelpers.DataConnection.Reader(StringTable.LazyString2286) & StringTable.CachedText1460 & DataHelpers.DataConnection.Reader(StringTable.KeyFieldName), False, True, StringTable.DefaultText)
                            Catch ex As Exception
                            End Try
                            ' The two conditional updates share one Try block. If the first lookup
                            ' throws, the second lookup and update are skipped as well.
                            Try
                                Dim firstValue As String = StringTable.DefaultText
                                Dim secondValue As String = StringTable.DefaultText
                                ' Looks up a value in the target keyed by the row's LazyString2225
                                ' field. The result is trimmed and lowercased so that the
                                ' comparison below ignores case and surrounding spaces.
                                firstValue = Trim(CStr(DataHelpers.FetchValue(targetConn, StringTable.ResourceString14174 & DataHelpers.DataConnection.Reader(StringTable.LazyString2225), False))).ToLower()
                                ' The update runs only when the looked-up value differs both from
                                ' StringTable.DefaultText and from the row's own LazyString2227
                                ' field after the same trim and lowercase. For example, "Cash " in
                                ' the target against "cash" in the source counts as equal and no
                                ' update runs. And is not short-circuiting, so both comparisons
                                ' are always evaluated.
                                If firstValue <> StringTable.DefaultText And firstValue <> DataHelpers.DataConnection.Reader(StringTable.LazyString2227).ToString().Trim().ToLower() Then DataHelpers.RunSql(targetConn, StringTable.ResourceString14181 & SqlText(firstValue) & StringTable.CachedText1460 & DataHelpers.DataConnection.Reader(StringTable.KeyFieldName), False, True, StringTable.DefaultText)
                                secondValue = Trim(CStr(DataHelpers.FetchValue(targetConn, StringTable.ResourceString14174 & DataHelpers.DataConnection.Reader(StringTable.LazyString2226), False))).ToLower()
                                ' Same check for the LazyString2226 lookup against the
                                ' LazyString2229 field. This value is spliced into the update
                                ' without SqlText.
                                If secondValue <> StringTable.DefaultText And secondValue <> DataHelpers.DataConnection.Reader(StringTable.LazyString2229).ToString().Trim().ToLower() Then DataHelpers.RunSql(targetConn, StringTable.ResourceString14185 & secondValue & StringTable.CachedText1460 & DataHelpers.DataConnection.Reader(StringTable.KeyFieldName), False, True, StringTable.DefaultText)
                            Catch ex As Exception
                            End Try
                        End If
                        DataHelpers.CloseObjects(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
                    Catch ex As Exception
                        result = False
                    End Try
                End While
                DataHelpers.CloseObjects(DataHelpers.DataConnection.Command, DataHelpers.DataConnection.Reader, Nothing)
            End If
        Catch ex As Exception
            result = False
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Turns a value into SQL literal text by doubling each single quote, so O'Neil becomes
    ''' O''Neil. The "" &amp; concatenation makes Nothing produce an empty string. The function does
    ''' not add the enclosing quotes; the caller's SQL fragments must supply them.
    ''' </summary>
    Private Function SqlText(value As Object) As String
        Dim text As String = "" & value
        Return text.Replace("'", "''")
    End Function
End Module
End Namespace
