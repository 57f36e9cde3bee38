' Exports ledger rows and updates stored balances through one shared OleDb command and reader held
' in DataHelpers.ConnectionHolder2. Each export function reads rows and writes two opposite amount
' lines per row through BalanceTools.WriteAmountLine. It then fills a ten-slot record for
' BalanceTools.WriteRecord and adds one to the caller's counter per row. RunAllReports runs a
' setup statement, ProcessPendingRecords, RecalculateBalances and the yearly export, in that
' order. Every function here replaces the shared Command and Reader, so none of them can run while
' another is still reading through them.
Imports App.Forms
Imports Localization

Namespace Reports
    Partial Public Class ReportForm
        Inherits Form


#Region "Genel Fonksiyonlar"

        ''' <summary>
        ''' Reads the rows chosen by z and turns each into two opposite amount lines plus one
        ''' record. A nonzero z changes the middle piece of the query and swaps which column is
        ''' posted with Choice13 and which with BackupPrefix. w is ByRef and is only added to, so
        ''' the caller's count carries across calls. The result is always True, returned as Object
        ''' since no type is declared.
        ''' </summary>
        Function ExportMainReport(ByRef w As Integer, z As Integer)
            ' Created once per call and reused for every row: the slots set below are overwritten
            ' on each row, and any other slot stays Nothing.
            Dim o(09) As Object
            ' The query is built from three pieces, and only the middle one depends on z.
            DataHelpers.ConnectionHolder2.Command = New OleDb.OleDbCommand(StringTable.ResourceString14246() & IIf(z <> 0, StringTable.CachedText1277(), StringTable.CachedText1276()) & StringTable.ResourceString14247(), DataHelpers.ConnectionHolder2.connectionString)
            DataHelpers.ConnectionHolder2.Reader = DataHelpers.ConnectionHolder2.Command.ExecuteReader
            While DataHelpers.ConnectionHolder2.Reader.Read
                If z <> 0 Then
                    ' With z nonzero the ResourceString14248 column is posted with Choice13 and
                    ' the LazyString2009 column with BackupPrefix; the Else branch reverses this.
                    ' Both lines carry the same AmountKey value.
                    BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.ResourceString14248()), BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountKey()))
                    BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.LazyString2009()), BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountKey()))
                Else
                    BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.LazyString2009()), BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountKey()))
                    BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.ResourceString14248()), BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountKey()))
                End If
                ' The account column and the category column both take the AccountKey value.
                o(BalanceTools.AccountColumn) = DataHelpers.ConnectionHolder2.Reader(StringTable.AccountKey())
                o(BalanceTools.CategoryColumn) = DataHelpers.ConnectionHolder2.Reader(StringTable.AccountKey())
                ' IIf evaluates both arguments, so both reader columns are read whatever z is and
                ' must exist in the result set.
                o(BalanceTools.Choice56) = IIf(z <> 0, DataHelpers.ConnectionHolder2.Reader(StringTable.ResourceString14248()), DataHelpers.ConnectionHolder2.Reader(StringTable.CachedText6029()))
                o(BalanceTools.AmountColumn) = DataHelpers.ConnectionHolder2.Reader(StringTable.AmountKey())
                o(BalanceTools.Choice55) = DataHelpers.ConnectionHolder2.Reader(StringTable.GetCachedString7866())
                o(BalanceTools.Choice53) = IIf(z <> 0, DataHelpers.ConnectionHolder2.Reader(StringTable.CachedText6029()), DataHelpers.ConnectionHolder2.Reader(StringTable.ResourceString14248()))
                o(BalanceTools.Choice57) = DataHelpers.ConnectionHolder2.Reader(StringTable.NoteKey())
                o(BalanceTools.Choice59) = DataHelpers.ConnectionHolder2.Reader(StringTable.IdKey())
                ' The third argument picks Choice66 or Choice67 from z.
                BalanceTools.WriteRecord(o, True, IIf(z <> 0, BalanceTools.Choice66, BalanceTools.Choice67))
                ' Once the record is written, the source row is updated by its account and IdKey,
                ' with Choice80 or Choice81 chosen by z. This runs while the shared reader is
                ' still positioned on that row.
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14249() & DataHelpers.ConnectionHolder2.Reader(StringTable.AccountKey()) & StringTable.ResourceString14250() & IIf(z <> 0, BalanceTools.Choice80, BalanceTools.Choice81) & StringTable.StringAt7263() & DataHelpers.ConnectionHolder2.Reader(StringTable.IdKey()), True, True, StringTable.BlankText())
                w = w + 1
            End While
            DataHelpers.CloseReader(DataHelpers.ConnectionHolder2.Command, DataHelpers.ConnectionHolder2.Reader, Nothing)
            Return True
        End Function
        ''' <summary>
        ''' Same shape as ExportMainReport, with three differences: a different middle query piece,
        ''' the opposite pairing of columns, and Choice68 or Choice69 for WriteRecord. It never runs
        ''' a statement back against the rows it reads.
        ''' </summary>
        Function ExportAlternateReport(ByRef w As Integer, z As Integer)
            Dim o(09) As Object
            DataHelpers.ConnectionHolder2.Command = New OleDb.OleDbCommand(StringTable.ResourceString14246() & IIf(z <> 0, StringTable.ResourceString14251(), StringTable.ResourceString14252()) & StringTable.ResourceString14247(), DataHelpers.ConnectionHolder2.connectionString)
            DataHelpers.ConnectionHolder2.Reader = DataHelpers.ConnectionHolder2.Command.ExecuteReader
            While DataHelpers.ConnectionHolder2.Reader.Read
                If z <> 0 Then
                    ' With z nonzero, ResourceString14248 is posted with BackupPrefix here, the
                    ' reverse of ExportMainReport for the same z.
                    BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.ResourceString14248()), BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountKey()))
                    BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.LazyString2009()), BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountKey()))
                Else
                    BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.LazyString2009()), BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountKey()))
                    BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.ResourceString14248()), BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountKey()))
                End If
                o(BalanceTools.AccountColumn) = DataHelpers.ConnectionHolder2.Reader(StringTable.AccountKey())
                o(BalanceTools.CategoryColumn) = DataHelpers.ConnectionHolder2.Reader(StringTable.AccountKey())
                ' The Choice56 and Choice53 sources are swapped compared with ExportMainReport.
                o(BalanceTools.Choice56) = IIf(z <> 0, DataHelpers.ConnectionHolder2.Reader(StringTable.CachedText6029()), DataHelpers.ConnectionHolder2.Reader(StringTable.ResourceString14248()))
                o(BalanceTools.AmountColumn) = DataHelpers.ConnectionHolder2.Reader(StringTable.AmountKey())
                o(BalanceTools.Choice55) = DataHelpers.ConnectionHolder2.Reader(StringTable.GetCachedString7866())
                o(BalanceTools.Choice53) = IIf(z <> 0, DataHelpers.ConnectionHolder2.Reader(StringTable.ResourceString14248()), DataHelpers.ConnectionHolder2.Reader(StringTable.CachedText6029()))
                o(BalanceTools.Choice57) = DataHelpers.ConnectionHolder2.Reader(StringTable.NoteKey())
                o(BalanceTools.Choice59) = DataHelpers.ConnectionHolder2.Reader(StringTable.IdKey())
                BalanceTools.WriteRecord(o, True, IIf(z <> 0, BalanceTools.Choice68, BalanceTools.Choice69))
                w = w + 1
            End While
            DataHelpers.CloseReader(DataHelpers.ConnectionHolder2.Command, DataHelpers.ConnectionHolder2.Reader, Nothing)
            Return True
        End Function
        ''' <summary>
        ''' Uses one fixed query and takes no direction parameter. Each row chooses its own
        ''' direction by comparing its ResourceString14254 column with Choice70.
        ''' </summary>
        Function ExportDetailReport(ByRef w As Integer)
            Dim s(09) As Object
            DataHelpers.ConnectionHolder2.Command = New OleDb.OleDbCommand(StringTable.ResourceString14253(), DataHelpers.ConnectionHolder2.connectionString)
            DataHelpers.ConnectionHolder2.Reader = DataHelpers.ConnectionHolder2.Command.ExecuteReader
            While DataHelpers.ConnectionHolder2.Reader.Read
                ' A row whose ResourceString14254 value equals Choice70 posts LazyString2009 with
                ' Choice13 and ResourceString14255 with BackupPrefix. Any other value posts the
                ' reverse.
                If DataHelpers.ConnectionHolder2.Reader(StringTable.ResourceString14254()) = BalanceTools.Choice70 Then
                    BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.LazyString2009()), BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountKey()))
                    BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.ResourceString14255()), BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountKey()))
                Else
                    BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.ResourceString14255()), BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountKey()))
                    BalanceTools.WriteAmountLine(DataHelpers.ConnectionHolder2.Reader(StringTable.LazyString2009()), BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.ConnectionHolder2.Reader(StringTable.AmountKey()))
                End If
                s(BalanceTools.AccountColumn) = DataHelpers.ConnectionHolder2.Reader(StringTable.AccountKey())
                s(BalanceTools.CategoryColumn) = DataHelpers.ConnectionHolder2.Reader(StringTable.AccountKey())
                s(BalanceTools.Choice56) = IIf(DataHelpers.ConnectionHolder2.Reader(StringTable.ResourceString14254()) = BalanceTools.Choice70, DataHelpers.ConnectionHolder2.Reader(StringTable.LazyString2009()), DataHelpers.ConnectionHolder2.Reader(StringTable.ResourceString14255()))
                s(BalanceTools.AmountColumn) = DataHelpers.ConnectionHolder2.Reader(StringTable.AmountKey())
                ' Unlike the other two exports, Choice55 comes from the GetString4671 column.
                s(BalanceTools.Choice55) = DataHelpers.ConnectionHolder2.Reader(StringTable.GetString4671())
                s(BalanceTools.Choice53) = IIf(DataHelpers.ConnectionHolder2.Reader(StringTable.ResourceString14254()) = BalanceTools.Choice70, DataHelpers.ConnectionHolder2.Reader(StringTable.ResourceString14255()), DataHelpers.ConnectionHolder2.Reader(StringTable.LazyString2009()))
                s(BalanceTools.Choice57) = DataHelpers.ConnectionHolder2.Reader(StringTable.NoteKey())
                s(BalanceTools.Choice59) = DataHelpers.ConnectionHolder2.Reader(StringTable.IdKey())
                ' Passes Choice70 through for matching rows and Choice71 for all others.
                BalanceTools.WriteRecord(s, True, IIf(DataHelpers.ConnectionHolder2.Reader(StringTable.ResourceString14254()) = BalanceTools.Choice70, BalanceTools.Choice70, BalanceTools.Choice71))
                w = w + 1
            End While
            DataHelpers.CloseReader(DataHelpers.ConnectionHolder2.Command, DataHelpers.ConnectionHolder2.Reader, Nothing)
            Return True
        End Function


#End Region

#Region " Bloke "
        ''' <summary>
        ''' Each step is called in sequence and its return value is ignored. A failure inside
        ''' ProcessPendingRecords is only shown to the user, so later steps still run.
        ''' </summary>
        Function RunAllReports()
            ExecuteSetupCommand()
            ProcessPendingRecords()
            RecalculateBalances()
            BalanceTools.ExportYearlyRecords(0)
            Return True
        End Function
        Function ExecuteSetupCommand()
            ' Runs one fixed statement on the shared connection before pending records are
            ' processed.
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14256(), True, True, StringTable.BlankText())
            Return True
        End Function
        ''' <summary>
        ''' For each pending row it looks up a matching record. If none is found, it inserts a new
        ''' one. If one is found, it adds the pending amount to one column of that record, and the
        ''' column is chosen by a code.
        ''' </summary>
        Function ProcessPendingRecords()
            ' Kept apart from the shared holder, which the outer loop is using. They are declared
            ' before Try so the Catch block can close v.
            Dim x As OleDb.OleDbCommand = Nothing
            Dim v As OleDb.OleDbDataReader = Nothing
            Try
                Dim e As Double = 0
                Dim d = StringTable.BlankText()
                DataHelpers.ConnectionHolder2.Command = New OleDb.OleDbCommand(StringTable.ResourceString14257(), DataHelpers.ConnectionHolder2.connectionString)
                DataHelpers.ConnectionHolder2.Reader = DataHelpers.ConnectionHolder2.Command.ExecuteReader
                While DataHelpers.ConnectionHolder2.Reader.Read
                    ' The RecordKey value is appended to the query text to look up the matching
                    ' record.
                    x = New OleDb.OleDbCommand(StringTable.ResourceString14258() & DataHelpers.ConnectionHolder2.Reader(StringTable.RecordKey()), DataHelpers.ConnectionHolder2.connectionString)
                    v = x.ExecuteReader
                    ' Read moves to the first row, if there is one. HasRows reports whether the
                    ' lookup returned any row at all.
                    v.Read()
                    If v.HasRows = False Then
                        ' TypeKey 1, 2 and 3 map to ResourceString14259, 14260 and 14261; any
                        ' other value, such as 7, maps to 14262. All branches of the nested IIf
                        ' are evaluated, so TypeKey is read three times.
                        Dim c = IIf(DataHelpers.ConnectionHolder2.Reader(StringTable.TypeKey()) = 1, StringTable.ResourceString14259(), IIf(DataHelpers.ConnectionHolder2.Reader(StringTable.TypeKey()) = 2, StringTable.ResourceString14260(), IIf(DataHelpers.ConnectionHolder2.Reader(StringTable.TypeKey()) = 3, StringTable.ResourceString14261(), StringTable.ResourceString14262())))
                        ' Single quotes are doubled so that text values placed inside the
                        ' statement's quoted literals cannot end a literal early. The RecordKey
                        ' value is inserted unquoted.
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14263() & DataHelpers.ConnectionHolder2.Reader(StringTable.RecordKey()) & StringTable.GetString1160() & DataHelpers.ConnectionHolder2.Reader(StringTable.CachedText6064()).ToString().Replace("'", "''") & StringTable.LazyString2228() & DataHelpers.ConnectionHolder2.Reader(StringTable.CodeKey()).ToString().Replace("'", "''") & StringTable.LazyString2228() & c & StringTable.GetString1129(), True, False, StringTable.StringAt7280() & DataHelpers.ConnectionHolder2.Reader(StringTable.RecordKey()))
                    Else
                        ' Reset on each matched row so that a total or column name left from the
                        ' previous row is never reused.
                        e = 0
                        d = StringTable.BlankText()
                        Dim f = (DataHelpers.ConnectionHolder2.Reader(StringTable.ResourceString14254()))
                        ' Each branch adds the pending row's GetStringSlot2452 amount to the
                        ' matched record's current value in one column, and d keeps that column's
                        ' name for the update. For example, a stored 100.5 plus a pending 20 gives
                        ' e = 120.5.
                        If (f = BalanceTools.Choice80) OrElse (f = BalanceTools.Choice78) Then
                            e = v(StringTable.GetString842()) + DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2452())
                            d = StringTable.GetString842()
                        ElseIf (f = BalanceTools.Choice81) OrElse (f = BalanceTools.Choice79) Then
                            e = v(StringTable.ResourceString14264()) + DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2452())
                            d = StringTable.ResourceString14264()
                        ElseIf f = BalanceTools.Choice84 Then
                            e = v(StringTable.ResourceString14265()) + DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2452())
                            d = StringTable.ResourceString14265()
                        ElseIf f = BalanceTools.Choice85 Then
                            e = v(StringTable.ResourceString14266()) + DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2452())
                            d = StringTable.ResourceString14266()
                        ElseIf f = BalanceTools.Choice87 Then
                            e = v(StringTable.ResourceString14267()) + DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2452())
                            d = StringTable.ResourceString14267()
                        ElseIf f = BalanceTools.Choice88 Then
                            e = v(StringTable.ResourceString14268()) + DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2452())
                            d = StringTable.ResourceString14268()
                        ElseIf f = BalanceTools.Choice89 Then
                            e = v(StringTable.ResourceString14269()) + DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2452())
                            d = StringTable.ResourceString14269()
                        End If
                        ' When f matched no branch, d still holds the value set at the start of
                        ' this block, and this check is what stops the update. "R" with the
                        ' invariant culture writes 120.5 as "120.5" even where the local decimal
                        ' separator is a comma. The update targets the looked-up record by its
                        ' IdKey.
                        If d.Trim <> StringTable.BlankText() Then DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14270() & d & StringTable.LocalizedText7801() & e.ToString("R", System.Globalization.CultureInfo.InvariantCulture) & StringTable.GetString1046() & v(StringTable.IdKey()), True, True, StringTable.BlankText())
                    End If
                    ' Closes the lookup on every row, found or not, before the next outer row
                    ' opens a new one.
                    DataHelpers.CloseReader(x, v, Nothing)
                End While
                ' Reached only when the loop finishes; on an exception, the Catch block closes
                ' whatever is still open.
                DataHelpers.CloseReader(DataHelpers.ConnectionHolder2.Command, DataHelpers.ConnectionHolder2.Reader, Nothing)

            Catch ex As Exception
                ' A failure is reported only through this message box. Readers still open are
                ' closed here, and the function still returns True, so
                ' RunAllReports carries on.
                If v IsNot Nothing AndAlso Not v.IsClosed Then v.Close()
                If DataHelpers.ConnectionHolder2.Reader IsNot Nothing AndAlso Not DataHelpers.ConnectionHolder2.Reader.IsClosed Then DataHelpers.ConnectionHolder2.Reader.Close()
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            End Try
            Return True
        End Function

#End Region

    End Class
End Namespace
