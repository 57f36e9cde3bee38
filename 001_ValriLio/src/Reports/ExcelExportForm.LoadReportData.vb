' Builds the in-memory totals for the Excel export. It runs six OleDb reader queries one after
' another and adds each row that Me.IsInPeriod accepts into the form's row and header arrays.
' LoadReportData first resets the accumulators. Each loop then converts a date column through
' ToolModule.GetMon and routes amounts by type and status columns into Accumulate, ApplyDelta,
' UpdateAccumulators or direct array sums. All six readers share the DataHelpers.Db.Command and
' Reader pair, so each reader is closed through DataHelpers.CloseReader before the next command
' replaces it. A failing row is skipped by its own empty Catch, while a failing query shows its
' error in a message box.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class ExcelExportForm
    Inherits Form

#Region "Count1"


    ''' <summary>
    ''' Returns nothing; its results live in the form's fields. Because the arrays below are reset
    ''' first, a repeat call recomputes them instead of adding to earlier totals.
    ''' </summary>
    Private Sub LoadReportData()

        ' RES is reused as the per-row include flag, and RESULT holds the converted date that
        ' IsInPeriod tests.
        Dim RES = True
        Dim RESULT = 0
        Dim PROOF = False


        ' DetailRows restarts with one placeholder element, an Object array of length one, since
        ' VB array bounds are upper bounds.
        DetailRows = New ArrayList From {New Object(0) {}}

        ' Resets the summary arrays the queries below add into, so amounts from an earlier load do
        ' not carry over.
        ReportHelpers.FillArrayRange(Row12Values, 0, 0)
        ReportHelpers.FillArrayRange(Row13Values, 0, 0)
        ReportHelpers.FillArrayRange(Row11Values, 0, 0)
        ReportHelpers.FillArrayRange(Row15Values, 0, 0)
        ReportHelpers.FillArrayRange(Row14Values, 0, 0)

        ReportHelpers.FillArrayRange(Row22Values, 0, 0)
        ReportHelpers.FillArrayRange(Row23Values, 0, 0)
        ReportHelpers.FillArrayRange(Row24Values, 0, 0)
        ReportHelpers.FillArrayRange(Row25Values, 0, 0)
        ReportHelpers.FillArrayRange(Row26Values, 0, 0)
        ReportHelpers.FillArrayRange(Row33Values, 0, 0)
        ReportHelpers.FillArrayRange(HeaderValuesA, 0, 0)
        ReportHelpers.FillArrayRange(HeaderValuesB, 0, 0)

        ' Row21Values is filled with the current date text instead of zero.
        ReportHelpers.FillArrayRange(Row21Values, StringTable.CurrentDateText(), 0)

        Try
            ' In the first query, type 1 rows, or type 2 rows with status CachedText1437, are
            ' counted through Accumulate. Type 2 rows with the other two statuses take the
            ' ApplyDelta(-1), Row26Values or UpdateAccumulators(-1) path.
            DataHelpers.Db.Command =
                New OleDbCommand(StringTable.LookupString18689(), DataHelpers.Db.connectionString)

            DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader

            Do While DataHelpers.Db.Reader.Read
                ' If any step for a row throws, the empty Catch skips just that row and the loop
                ' reads the next one.
                Try

                    RESULT = ToolModule.GetMon(DataHelpers.Db.Reader(StringTable.ExportDateKey()).ToString, True)

                    ' And and Or do not short-circuit in VB, so every column in this test is read
                    ' for each row. A read or comparison that throws drops the row, even when an
                    ' earlier term already decided the result.
                    RES = IIf((Me.IsInPeriod(RESULT) _
                               And (DataHelpers.Db.Reader(StringTable.GetStringSlot2364()) = 1 _
                                    Or (DataHelpers.Db.Reader(StringTable.GetStringSlot2364()) = 2 _
                                        And DataHelpers.Db.Reader(StringTable.GetStringSlot2370()).ToString = StringTable.CachedText1437()))),
                              True, False)

                    If RES = True Then

                        ' Type 2 rows with status CachedText1437 need a looked-up branch value,
                        ' while type 1 rows pass GetStringSlot2366 straight to Accumulate.
                        If DataHelpers.Db.Reader(StringTable.GetStringSlot2364()) = 2 And
                        DataHelpers.Db.Reader(StringTable.GetStringSlot2370()).ToString = StringTable.CachedText1437() Then
                            ' QueryScalar runs an extra query per row, built by appending the
                            ' row's GetStringSlot2366 value to the GetString8870 text.
                            Dim BRANCHOBJ As Integer = DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.GetString8870() & DataHelpers.Db.Reader(StringTable.GetStringSlot2366()), True)

                            Try

                                ' GetStringSlot2365 overrides the lookup only when it lies from 1
                                ' to 14. A value of 7 replaces it, while 0 or 15 keeps the lookup
                                ' result. If the comparison throws, the empty Catch also keeps the
                                ' lookup result.
                                If DataHelpers.Db.Reader(StringTable.GetStringSlot2365()) > 0 _
                                And DataHelpers.Db.Reader(StringTable.GetStringSlot2365()) < 15 Then _
                                    BRANCHOBJ = DataHelpers.Db.Reader(StringTable.GetStringSlot2365())

                            Catch
                            End Try

                            ' Adds one count under the resolved value; the third query calls
                            ' Accumulate with -1 for the same kind of row.
                            Me.Accumulate(BRANCHOBJ, 1)

                        Else

                            Me.Accumulate(DataHelpers.Db.Reader(StringTable.GetStringSlot2366()), 1)

                        End If

                    ElseIf ((Me.IsInPeriod(RESULT) And DataHelpers.Db.Reader(StringTable.GetStringSlot2364()) = 2) And (DataHelpers.Db.Reader(StringTable.GetStringSlot2370()).ToString = StringTable.CachedText1210() Or DataHelpers.Db.Reader(StringTable.GetStringSlot2370()).ToString = StringTable.CachedText1434())) Then
                        ' Reached by in-period type 2 rows with status CachedText1210 or
                        ' CachedText1434. RES is reused to test TextEntry17525, and Val turns
                        ' non-numeric text into 0.
                        RES = False
                        RES = IIf(Val(DataHelpers.Db.Reader(StringTable.TextEntry17525()).ToString) = 2, True, False) 'khi chọn sl hủy bỏ
                        If RES = True Then
                            ' When that column reads 2, ApplyDelta(-1) is the row's only effect,
                            ' and Continue Do skips the amount handling below.
                            Me.ApplyDelta(-1)
                            Continue Do
                        End If

                        Try
                            ' A LocalizedText7601 value of 1 subtracts the row's four amounts
                            ' straight from Row26Values(1) to (4), which the fourth query adds
                            ' into. Any other value calls UpdateAccumulators(-1), the opposite
                            ' sign to the third query's +1 calls.
                            If DataHelpers.Db.Reader(StringTable.LocalizedText7601()) = 1 Then
                                Row26Values(1) -= DataHelpers.Db.Reader(StringTable.DebitAmountKey())
                                Row26Values(2) -= DataHelpers.Db.Reader(StringTable.IncreaseAmountKey())
                                Row26Values(3) -= DataHelpers.Db.Reader(StringTable.ReduceAmountKey())
                                Row26Values(4) -= DataHelpers.Db.Reader(StringTable.GetStringSlot2476())
                            Else
                                Me.UpdateAccumulators(-1)
                            End If

                        Catch
                        End Try
                    End If

                Catch
                End Try

            Loop

        Catch ert As Exception
            ' Err.Description carries the same failure as ert, because VB sets the Err object when
            ' an exception is caught.
            MsgBox(Err.Description)
        Finally
            ' Closing in Finally matters because Db.Command and Db.Reader are shared fields the
            ' next query overwrites.
            DataHelpers.CloseReader(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
        End Try


        Try
            ' The second query's text is assembled around MainForm's vfn value. In-period rows add
            ' five amount columns into Row11Values(1) to (5); none of the row-array sums in this
            ' method write index 0.
            DataHelpers.Db.Command =
                New OleDbCommand(StringTable.TextEntry17436() _
                                 & App.Forms2.MainForm.DefaultInstance().vfn & StringTable.TextEntry17437(), DataHelpers.Db.connectionString)

            DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader

            Do While DataHelpers.Db.Reader.Read
                Try

                    RESULT = ToolModule.GetMon(DataHelpers.Db.Reader(StringTable.BranchDateKey()), True)

                    RES = Me.IsInPeriod(RESULT)

                    If RES = True Then
                        Row11Values(1) += DataHelpers.Db.Reader(StringTable.CachedString732())
                        Row11Values(2) += DataHelpers.Db.Reader(StringTable.GetString3836())
                        Row11Values(3) += DataHelpers.Db.Reader(StringTable.GetString3837())
                        Row11Values(4) += DataHelpers.Db.Reader(StringTable.CachedText1283())
                        Row11Values(5) += DataHelpers.Db.Reader(StringTable.GetString4681())

                    End If

                Catch
                End Try

            Loop

        Catch ert As Exception : MsgBox(Err.Description)
        Finally
            DataHelpers.CloseReader(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
        End Try

        ' BAN HANG/ CUNG CAP
        Try
            ' This Try also encloses the next three queries. An exception escaping this query's
            ' loop therefore skips them all, and the outer Catch at the end shows a single
            ' message.
            DataHelpers.Db.Command =
                New OleDbCommand(StringTable.LookupString18690(), DataHelpers.Db.connectionString)

            DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader

            Do While DataHelpers.Db.Reader.Read
                Try

                    PROOF = IIf(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.TextEntry17646() & DataHelpers.Db.Reader(StringTable.GetStringSlot2366()), True), True, False)

                    RESULT = ToolModule.GetMon(DataHelpers.Db.Reader(StringTable.StringAt7246()), True)

                    ' Included rows are type 1, or type 2 with status CachedText1210 or
                    ' CachedText1434, the statuses the first query subtracts for.
                    RES = IIf((Me.IsInPeriod(RESULT) _
                               And (DataHelpers.Db.Reader(StringTable.GetStringSlot2364()) = 1 _
                                    Or (DataHelpers.Db.Reader(StringTable.GetStringSlot2364()) = 2 _
                                        And (DataHelpers.Db.Reader(StringTable.GetStringSlot2370()).ToString = StringTable.CachedText1210() _
                                             Or DataHelpers.Db.Reader(StringTable.GetStringSlot2370()).ToString = StringTable.CachedText1434())))),
                              True, False)

                    If RES = True Then
                        ' A GetStringSlot2388 value of 2 adds one through ApplyDelta, the opposite
                        ' sign of the first query's ApplyDelta(-1).
                        If DataHelpers.Db.Reader(StringTable.GetStringSlot2388()) = 2 Then Me.ApplyDelta(1)

                        ' RSPU starts from GetStringSlot2366, and for type 2 rows a
                        ' GetStringSlot2365 value from 1 to 14 replaces it, as in the first query.
                        Dim RSPU As Integer = DataHelpers.Db.Reader(StringTable.GetStringSlot2366())

                        If DataHelpers.Db.Reader(StringTable.GetStringSlot2364()) = 2 Then
                            Try

                                If DataHelpers.Db.Reader(StringTable.GetStringSlot2365()) > 0 _
                                And DataHelpers.Db.Reader(StringTable.GetStringSlot2365()) < 15 Then _
                                    RSPU = DataHelpers.Db.Reader(StringTable.GetStringSlot2365())

                            Catch
                            End Try

                        End If


                        ' RSPU 6 adds GetPaymentAmount() into HeaderValuesB, indexed by
                        ' CachedText1315. RSPU 2 or 5, or a QueryScalar lookup returning 4, adds
                        ' it into HeaderValuesA. Because Or does not short-circuit, that lookup
                        ' runs for every row reaching the test, RSPU 2 or 5 included. For example,
                        ' RSPU 5 with CachedText1315 = 3 adds into HeaderValuesA(3). An index
                        ' outside the array throws, and only this amount is dropped.
                        Try
                            If RSPU = 6 Then
                                HeaderValuesB(DataHelpers.Db.Reader(StringTable.CachedText1315())) += Me.GetPaymentAmount()

                            ElseIf RSPU = 2 Or RSPU = 5 Or DataHelpers.QueryScalar(DataHelpers.DataConnection.Connection, StringTable.GetString8613() & DataHelpers.Db.Reader(StringTable.CachedString784()), True) = 4 Then

                                HeaderValuesA(DataHelpers.Db.Reader(StringTable.CachedText1315())) += Me.GetPaymentAmount()

                            End If
                        Catch

                        End Try

                    ElseIf ((Me.IsInPeriod(RESULT) And DataHelpers.Db.Reader(StringTable.GetStringSlot2364()) = 2) _
                            And DataHelpers.Db.Reader(StringTable.GetStringSlot2370()).ToString = StringTable.CachedText1437()) Then

                        ' Type 2 rows with status CachedText1437 resolve their branch value
                        ' exactly as in the first query, then call Accumulate with -1.
                        Dim BrChOBj As Integer = DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.GetString8870() & DataHelpers.Db.Reader(StringTable.GetStringSlot2366()), True)

                        Try

                            If (DataHelpers.Db.Reader(StringTable.GetStringSlot2365()) > 0 _
                                And DataHelpers.Db.Reader(StringTable.GetStringSlot2365()) < 15) Then _
                            BrChOBj = DataHelpers.Db.Reader(StringTable.GetStringSlot2365())

                        Catch
                        End Try

                        Me.Accumulate(BrChOBj, -1)

                    End If

                    ' This test matches the RES condition above. Every row that passed it, and did
                    ' not throw before here, also calls UpdateAccumulators(1).
                    If Me.IsInPeriod(RESULT) Then
                        If DataHelpers.Db.Reader(StringTable.GetStringSlot2364()) = 1 Then
                            Me.UpdateAccumulators(1)
                        ElseIf (DataHelpers.Db.Reader(StringTable.GetStringSlot2364()) = 2 And (DataHelpers.Db.Reader(StringTable.GetStringSlot2370()).ToString = StringTable.CachedText1210() Or DataHelpers.Db.Reader(StringTable.GetStringSlot2370()).ToString = StringTable.CachedText1434())) Then
                            Me.UpdateAccumulators(1)
                        End If
                    End If

                Catch
                End Try
            Loop

            ' Closed here rather than in a Finally. An exception in this loop's setup goes to the
            ' outer Catch, and no later command is created.
            DataHelpers.CloseReader(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)


            Try

                ' In the fourth query, CachedText1314 of 1 or 3 adds CachedString732 into
                ' HeaderValuesA, and 2 adds it into HeaderValuesB, both indexed by CachedText1315.
                ' Continue Do then ends the row. Any other value, or an exception in that test,
                ' falls through to the sums below.
                DataHelpers.Db.Command = New OleDbCommand(StringTable.TextEntry17416(), DataHelpers.Db.connectionString)
                DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader

                Do While DataHelpers.Db.Reader.Read
                    Try

                        RESULT = ToolModule.GetMon(DataHelpers.Db.Reader(StringTable.BranchDateKey()), True)

                        RES = Me.IsInPeriod(RESULT)
                        If RES = True Then
                            Try
                                If (DataHelpers.Db.Reader(StringTable.CachedText1314()) = 1 _
                                    Or DataHelpers.Db.Reader(StringTable.CachedText1314()) = 3) Then
                                    HeaderValuesA(DataHelpers.Db.Reader(StringTable.CachedText1315())) += DataHelpers.Db.Reader(StringTable.CachedString732())
                                    Continue Do
                                ElseIf DataHelpers.Db.Reader(StringTable.CachedText1314()) = 2 Then
                                    HeaderValuesB(DataHelpers.Db.Reader(StringTable.CachedText1315())) += DataHelpers.Db.Reader(StringTable.CachedString732())
                                    Continue Do
                                End If
                            Catch
                            End Try

                            ' Val of GetCachedString7823 picks the target. A value of 4 goes to
                            ' Row33Values. Anything at most 3, including 0 from non-numeric text,
                            ' goes to Row24Values when GetStringSlot2388 is 2 and to Row26Values
                            ' otherwise. Values above 4 add nothing here.
                            Select Case Val(DataHelpers.Db.Reader(StringTable.GetCachedString7823()).ToString)
                                Case 4
                                    Row33Values(1) += DataHelpers.Db.Reader(StringTable.GetString3836())
                                    Row33Values(2) += DataHelpers.Db.Reader(StringTable.GetString3837())
                                    Row33Values(3) += DataHelpers.Db.Reader(StringTable.CachedText1283())
                                    Row33Values(4) += DataHelpers.Db.Reader(StringTable.GetString4681())
                                Case Is <= 3
                                    If DataHelpers.Db.Reader(StringTable.GetStringSlot2388()) = 2 Then
                                        Row24Values(1) += DataHelpers.Db.Reader(StringTable.GetString3836())
                                        Row24Values(2) += DataHelpers.Db.Reader(StringTable.GetString3837())
                                        Row24Values(3) += DataHelpers.Db.Reader(StringTable.CachedText1283())
                                        Row24Values(4) += DataHelpers.Db.Reader(StringTable.GetString4681())
                                    Else
                                        Row26Values(1) += DataHelpers.Db.Reader(StringTable.GetString3836())
                                        Row26Values(2) += DataHelpers.Db.Reader(StringTable.GetString3837())
                                        Row26Values(3) += DataHelpers.Db.Reader(StringTable.CachedText1283())
                                        Row26Values(4) += DataHelpers.Db.Reader(StringTable.GetString4681())
                                    End If
                            End Select

                            ' Separately from that split, GetStringSlot2388 = 2 also adds five
                            ' columns into Row14Values. Such rows therefore count in both
                            ' Row14Values and Row24Values or Row33Values.
                            If DataHelpers.Db.Reader(StringTable.GetStringSlot2388()) = 2 Then
                                Row14Values(1) += DataHelpers.Db.Reader(StringTable.CachedString732())
                                Row14Values(2) += DataHelpers.Db.Reader(StringTable.GetString3836())
                                Row14Values(3) += DataHelpers.Db.Reader(StringTable.GetString3837())
                                Row14Values(4) += DataHelpers.Db.Reader(StringTable.CachedText1283())
                                Row14Values(5) += DataHelpers.Db.Reader(StringTable.GetString4681())
                            End If

                        End If
                    Catch
                    End Try
                Loop

            Catch ert As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            Finally
                DataHelpers.CloseReader(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
            End Try

            ' PAYMETHOD is declared once and rewritten per row by the last two queries.
            Dim PAYMETHOD As Integer = 0
            Try

                DataHelpers.Db.Command =
                   New OleDbCommand(StringTable.LookupString18691(), DataHelpers.Db.connectionString)

                DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader

                Do While DataHelpers.Db.Reader.Read
                    Try

                        RESULT = ToolModule.GetMon(DataHelpers.Db.Reader(StringTable.StringAt7246()), True)

                        RES = Me.IsInPeriod(RESULT)
                        If RES = True Then

                            Try
                                ' Payment slots are shifted by one, so CachedText1315 = 0 lands in
                                ' slot 1 and 2 lands in slot 3. The fourth query instead indexes
                                ' with CachedText1315 directly.
                                PAYMETHOD = DataHelpers.Db.Reader(StringTable.CachedText1315()) + 1

                                ' When CachedString789 equals BalanceTools.Choice01,
                                ' CachedString730 goes to Row15Values(1) for type 2, or to
                                ' Row13Values(1) for 1 or 3. Any other value sends it into the
                                ' header arrays, with type 4 joining 1 and 3 in HeaderValuesA.
                                If DataHelpers.Db.Reader(StringTable.CachedString789()) = BalanceTools.Choice01 Then

                                    If DataHelpers.Db.Reader(StringTable.CachedText1314()) = 2 Then

                                        Row15Values(1) += DataHelpers.Db.Reader(StringTable.CachedString730())

                                    ElseIf DataHelpers.Db.Reader(StringTable.CachedText1314()) = 1 _
                                  Or DataHelpers.Db.Reader(StringTable.CachedText1314()) = 3 Then

                                        Row13Values(1) += DataHelpers.Db.Reader(StringTable.CachedString730())

                                    End If

                                Else

                                    If DataHelpers.Db.Reader(StringTable.CachedText1314()) = 1 _
                                    Or DataHelpers.Db.Reader(StringTable.CachedText1314()) = 3 _
                                    Or DataHelpers.Db.Reader(StringTable.CachedText1314()) = 4 Then

                                        HeaderValuesA(PAYMETHOD) += DataHelpers.Db.Reader(StringTable.CachedString730())

                                    ElseIf DataHelpers.Db.Reader(StringTable.CachedText1314()) = 2 Then

                                        HeaderValuesB(PAYMETHOD) += DataHelpers.Db.Reader(StringTable.CachedString730())

                                    End If

                                End If

                            Catch
                            End Try

                        End If

                    Catch
                    End Try

                Loop

            Catch ert As Exception : MsgBox(Err.Description, MsgBoxStyle.Critical)
            Finally
                DataHelpers.CloseReader(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
            End Try


            Try

                ' The sixth query mirrors the fifth, except that the header branch requires
                ' CachedString789 to equal BalanceTools.Choice02. Rows matching neither choice add
                ' nothing.
                DataHelpers.Db.Command =
                   New OleDbCommand(StringTable.LookupString18692(), DataHelpers.Db.connectionString)

                DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader

                Do While DataHelpers.Db.Reader.Read
                    Try

                        RESULT = ToolModule.GetMon(DataHelpers.Db.Reader(StringTable.StringAt7246()), True)

                        RES = Me.IsInPeriod(RESULT)

                        If RES = True Then
                            Try
                                PAYMETHOD = DataHelpers.Db.Reader(StringTable.CachedText1315()) + 1

                                If DataHelpers.Db.Reader(StringTable.CachedString789()) = BalanceTools.Choice01 Then

                                    If DataHelpers.Db.Reader(StringTable.CachedText1314()) = 2 Then

                                        Row15Values(1) += DataHelpers.Db.Reader(StringTable.CachedString730())

                                    ElseIf DataHelpers.Db.Reader(StringTable.CachedText1314()) = 1 _
                                    Or DataHelpers.Db.Reader(StringTable.CachedText1314()) = 3 Then

                                        Row13Values(1) += DataHelpers.Db.Reader(StringTable.CachedString730())

                                    End If

                                ElseIf DataHelpers.Db.Reader(StringTable.CachedString789()) = BalanceTools.Choice02 Then

                                    If DataHelpers.Db.Reader(StringTable.CachedText1314()) = 1 _
                                        Or DataHelpers.Db.Reader(StringTable.CachedText1314()) = 3 _
                                        Or DataHelpers.Db.Reader(StringTable.CachedText1314()) = 4 Then

                                        HeaderValuesA(PAYMETHOD) += DataHelpers.Db.Reader(StringTable.CachedString730())

                                    ElseIf DataHelpers.Db.Reader(StringTable.CachedText1314()) = 2 Then

                                        HeaderValuesB(PAYMETHOD) += DataHelpers.Db.Reader(StringTable.CachedString730())

                                    End If

                                End If

                            Catch

                            End Try

                        End If

                    Catch
                    End Try

                Loop

            Catch ert As Exception : MsgBox(Err.Description, MsgBoxStyle.Critical)
            Finally
                ' This is the last close. The outer Catch below receives exceptions escaping the
                ' third query, since the later three have their own handlers.
                DataHelpers.CloseReader(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
            End Try


        Catch ert As Exception : MsgBox(Err.Description)
        End Try

    End Sub

#End Region

End Class
End Namespace
