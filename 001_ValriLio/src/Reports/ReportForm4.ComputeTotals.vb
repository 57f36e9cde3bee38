' Adds one data-reader record's amounts into the form's yearly total arrays, or subtracts them
' when mode is -1. It first sums up to five optional extra amount sets, then checks that all
' twelve main amount columns convert to numbers, and only then picks the target arrays from the
' record's category codes. Each array has four slots, filled from three column families
' (8561-8564, 8566-8569, 8571-8574) in the order second, third, first, fourth. The arrays are form
' fields, so each call builds on whatever earlier calls left in them. Errors are shown in a
' message box rather than raised to the caller.
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class ReportForm4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The reader must already sit on a record, because columns are read by name and the reader is
    ''' never advanced. Mode -1 subtracts, and any other value, including the default 1, adds.
    ''' Column values compared or summed here are late-bound objects, so a non-numeric value throws
    ''' and ends in the outer Catch.
    ''' </summary>
    Private Sub ComputeTotals(ByRef reader As OleDb.OleDbDataReader, Optional mode As Integer = 1)
        Try

            ' Three running sums indexed 0 to 2. They are added only to slots 0 to 2 of the target
            ' arrays and only alongside the 8561 family, so slot 3 never receives an extra amount.
            Dim extraAmounts(2) As Double
            Try
                ' Column names are built by appending the index to each prefix, so the record
                ' needs all five numbered sets of columns.
                For index = 1 To 5
                    ' And does not short-circuit, so both columns are read for every index. For
                    ' example, a set with amount 40 and flag 1 joins the sums, while a set with
                    ' flag 0 is skipped even when its amount is positive.
                    If reader(StringTable.GetStringSlot2491 & index) > 0 And reader(StringTable.GetFilterColumnPrefix & index) <> 0 Then
                        extraAmounts(0) += reader(StringTable.GetStringSlot2494 & index)
                        extraAmounts(1) += reader(StringTable.GetStringSlot2493 & index)
                        extraAmounts(2) += reader(StringTable.GetStringSlot2495 & index)
                    End If
                Next
            Catch
                ' After an error the loop stops and the record is left out of the totals below.
                MsgBox(Err.Description)
                Exit Sub
            End Try

            ' Every amount column is read as a number before any total changes, so a bad value
            ' stops the record before it is partly applied.
            For Each amountColumn In {StringTable.GetString8561, StringTable.GetString8562, StringTable.GetString8563, StringTable.GetString8564, StringTable.GetString8566, StringTable.GetString8567, StringTable.GetString8568, StringTable.GetString8569, StringTable.GetString8571, StringTable.GetString8572, StringTable.GetString8573, StringTable.GetString8574}
                Dim amount As Double = CDbl(reader(amountColumn))
            Next

            If mode = -1 Then
                ' The value is replaced in both the Try and the Catch, so this default only holds
                ' until one of them assigns.
                Dim kind As Integer = 1
                Try
                    ' If this column is missing or cannot be converted, the Catch asks the
                    ' database through the second connection, keyed on the record's slot2366
                    ' value, and uses the number that helper returns. A failure there ends in the
                    ' outer Catch.
                    kind = reader(StringTable.TextEntry17525)
                Catch
                    kind = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.TextEntry17646 & reader(StringTable.GetStringSlot2366), True)
                End Try
                ' In subtract mode the category split uses this looked-up kind, while the add path
                ' reads slot2388 directly.
                If kind = 2 Then
                    ' Any slot2365 code other than 3 or 4 sends each column family to its own
                    ' array. Codes 3 and 4 lead to the tax split below.
                    If reader(StringTable.GetStringSlot2365) <> 3 And reader(StringTable.GetStringSlot2365) <> 4 Then
                        ' Extra amounts go only with the 8561 family, so _yearInvoices and
                        ' _yearNotes never include them.
                        _yearNonGst(0) -= (reader(StringTable.GetString8562) + extraAmounts(0))
                        _yearNonGst(1) -= (reader(StringTable.GetString8563) + extraAmounts(1))
                        _yearNonGst(2) -= (reader(StringTable.GetString8561) + extraAmounts(2))
                        _yearNonGst(3) -= (reader(StringTable.GetString8564))
                        _yearInvoices(0) -= (reader(StringTable.GetString8567))
                        _yearInvoices(1) -= (reader(StringTable.GetString8568))
                        _yearInvoices(2) -= (reader(StringTable.GetString8566))
                        _yearInvoices(3) -= (reader(StringTable.GetString8569))
                        _yearNotes(0) -= (reader(StringTable.GetString8572))
                        _yearNotes(1) -= (reader(StringTable.GetString8573))
                        _yearNotes(2) -= (reader(StringTable.GetString8571))
                        _yearNotes(3) -= (reader(StringTable.GetString8574))
                    Else
                        ' When the trimmed StringAt7202 value differs from GetExcludedCode, the
                        ' three families stay apart across _yearIgst, _yearCgst and _yearSgst. A
                        ' match folds all of them into _yearCess.
                        If reader(StringTable.StringAt7202).ToString.Trim <> StringTable.GetExcludedCode Then
                            _yearIgst(0) -= (reader(StringTable.GetString8562) + extraAmounts(0))
                            _yearIgst(1) -= (reader(StringTable.GetString8563) + extraAmounts(1))
                            _yearIgst(2) -= (reader(StringTable.GetString8561) + extraAmounts(2))
                            _yearIgst(3) -= (reader(StringTable.GetString8564))
                            _yearCgst(0) -= (reader(StringTable.GetString8567))
                            _yearCgst(1) -= (reader(StringTable.GetString8568))
                            _yearCgst(2) -= (reader(StringTable.GetString8566))
                            _yearCgst(3) -= (reader(StringTable.GetString8569))
                            _yearSgst(0) -= (reader(StringTable.GetString8572))
                            _yearSgst(1) -= (reader(StringTable.GetString8573))
                            _yearSgst(2) -= (reader(StringTable.GetString8571))
                            _yearSgst(3) -= (reader(StringTable.GetString8574))
                        Else
                            ' Every family lands in the same slots. With 8562 = 100,
                            ' extraAmounts(0) = 5, 8567 = 18 and 8572 = 9, slot 0 drops by 132.
                            _yearCess(0) -= (reader(StringTable.GetString8562) + extraAmounts(0))
                            _yearCess(1) -= (reader(StringTable.GetString8563) + extraAmounts(1))
                            _yearCess(2) -= (reader(StringTable.GetString8561) + extraAmounts(2))
                            _yearCess(3) -= (reader(StringTable.GetString8564))
                            _yearCess(0) -= (reader(StringTable.GetString8567))
                            _yearCess(1) -= (reader(StringTable.GetString8568))
                            _yearCess(2) -= (reader(StringTable.GetString8566))
                            _yearCess(3) -= (reader(StringTable.GetString8569))
                            _yearCess(0) -= (reader(StringTable.GetString8572))
                            _yearCess(1) -= (reader(StringTable.GetString8573))
                            _yearCess(2) -= (reader(StringTable.GetString8571))
                            _yearCess(3) -= (reader(StringTable.GetString8574))

                        End If


                    End If
                ElseIf reader(StringTable.GetStringSlot2365) = 3 Or reader(StringTable.GetStringSlot2365) = 4 Then
                    ' Only slots 2 and 3 change here. Slots 0 and 1 of _yearTaxes, _yearCounts and
                    ' _yearDiscounts are not changed anywhere in this method.
                    _yearTaxes(2) -= (reader(StringTable.GetString8561) + extraAmounts(2))
                    _yearTaxes(3) -= (reader(StringTable.GetString8564))
                    _yearCounts(2) -= (reader(StringTable.GetString8566))
                    _yearCounts(3) -= (reader(StringTable.GetString8569))
                    _yearDiscounts(2) -= (reader(StringTable.GetString8571))
                    _yearDiscounts(3) -= (reader(StringTable.GetString8574))
                ElseIf DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString8613 & reader(StringTable.CachedString784), True) = 5 Then
                    ' Reached only when the helper's result for this record's CachedString784
                    ' value equals 5, so each such record costs a database round trip. All three
                    ' families collapse into one sum per slot.
                    _yearRates(0) -= (reader(StringTable.GetString8562) + reader(StringTable.GetString8567) + reader(StringTable.GetString8572) + extraAmounts(0))
                    _yearRates(1) -= (reader(StringTable.GetString8563) + reader(StringTable.GetString8568) + reader(StringTable.GetString8573) + extraAmounts(1))
                    _yearRates(2) -= (reader(StringTable.GetString8561) + reader(StringTable.GetString8566) + reader(StringTable.GetString8571) + extraAmounts(2))
                    _yearRates(3) -= (reader(StringTable.GetString8564) + reader(StringTable.GetString8569) + reader(StringTable.GetString8574))
                Else
                    ' Catches every remaining category and sums the families the same way as
                    ' _yearRates.
                    _yearReverse(0) -= (reader(StringTable.GetString8562) + reader(StringTable.GetString8567) + reader(StringTable.GetString8572) + extraAmounts(0))
                    _yearReverse(1) -= (reader(StringTable.GetString8563) + reader(StringTable.GetString8568) + reader(StringTable.GetString8573) + extraAmounts(1))
                    _yearReverse(2) -= (reader(StringTable.GetString8561) + reader(StringTable.GetString8566) + reader(StringTable.GetString8571) + extraAmounts(2))
                    _yearReverse(3) -= (reader(StringTable.GetString8564) + reader(StringTable.GetString8569) + reader(StringTable.GetString8574))
                End If
            Else
                ' Runs for every added record before classification, so each _yearTotals slot
                ' equals the sum over all categories. The subtract path never changes _yearTotals.
                ' Using the figures above, slot 0 grows by 132.
                _yearTotals(0) += (reader(StringTable.GetString8562) + reader(StringTable.GetString8567) + reader(StringTable.GetString8572) + extraAmounts(0))
                _yearTotals(1) += (reader(StringTable.GetString8563) + reader(StringTable.GetString8568) + reader(StringTable.GetString8573) + extraAmounts(1))
                _yearTotals(2) += (reader(StringTable.GetString8561) + reader(StringTable.GetString8566) + reader(StringTable.GetString8571) + extraAmounts(2))
                _yearTotals(3) += (reader(StringTable.GetString8564) + reader(StringTable.GetString8569) + reader(StringTable.GetString8574))

                ' The category comes straight from slot2388 with no fallback. If it fails to read,
                ' the outer Catch runs after _yearTotals has already changed, and that change
                ' stays.
                If reader(StringTable.GetStringSlot2388) = 2 Then
                    If reader(StringTable.GetStringSlot2365) <> 3 And reader(StringTable.GetStringSlot2365) <> 4 Then
                        _yearNonGst(0) += (reader(StringTable.GetString8562) + extraAmounts(0))
                        _yearNonGst(1) += (reader(StringTable.GetString8563) + extraAmounts(1))
                        _yearNonGst(2) += (reader(StringTable.GetString8561) + extraAmounts(2))
                        _yearNonGst(3) += (reader(StringTable.GetString8564))
                        _yearInvoices(0) += (reader(StringTable.GetString8567))
                        _yearInvoices(1) += (reader(StringTable.GetString8568))
                        _yearInvoices(2) += (reader(StringTable.GetString8566))
                        _yearInvoices(3) += (reader(StringTable.GetString8569))
                        _yearNotes(0) += (reader(StringTable.GetString8572))
                        _yearNotes(1) += (reader(StringTable.GetString8573))
                        _yearNotes(2) += (reader(StringTable.GetString8571))
                        _yearNotes(3) += (reader(StringTable.GetString8574))
                    Else
                        ' This is the same exclusion test as in the subtract path, so a record
                        ' moves between the tax arrays and _yearCess identically in both modes.
                        If reader(StringTable.StringAt7202).ToString.Trim <> StringTable.GetExcludedCode Then
                            _yearIgst(0) += (reader(StringTable.GetString8562) + extraAmounts(0))
                            _yearIgst(1) += (reader(StringTable.GetString8563) + extraAmounts(1))
                            _yearIgst(2) += (reader(StringTable.GetString8561) + extraAmounts(2))
                            _yearIgst(3) += (reader(StringTable.GetString8564))
                            _yearCgst(0) += (reader(StringTable.GetString8567))
                            _yearCgst(1) += (reader(StringTable.GetString8568))
                            _yearCgst(2) += (reader(StringTable.GetString8566))
                            _yearCgst(3) += (reader(StringTable.GetString8569))
                            _yearSgst(0) += (reader(StringTable.GetString8572))
                            _yearSgst(1) += (reader(StringTable.GetString8573))
                            _yearSgst(2) += (reader(StringTable.GetString8571))
                            _yearSgst(3) += (reader(StringTable.GetString8574))
                        Else
                            ' Mirrors the subtract branch slot for slot, so adding and then
                            ' subtracting the same record leaves _yearCess unchanged.
                            _yearCess(0) += (reader(StringTable.GetString8562) + extraAmounts(0))
                            _yearCess(1) += (reader(StringTable.GetString8563) + extraAmounts(1))
                            _yearCess(2) += (reader(StringTable.GetString8561) + extraAmounts(2))
                            _yearCess(3) += (reader(StringTable.GetString8564))
                            _yearCess(0) += (reader(StringTable.GetString8567))
                            _yearCess(1) += (reader(StringTable.GetString8568))
                            _yearCess(2) += (reader(StringTable.GetString8566))
                            _yearCess(3) += (reader(StringTable.GetString8569))
                            _yearCess(0) += (reader(StringTable.GetString8572))
                            _yearCess(1) += (reader(StringTable.GetString8573))
                            _yearCess(2) += (reader(StringTable.GetString8571))
                            _yearCess(3) += (reader(StringTable.GetString8574))

                        End If

                    End If
                ElseIf reader(StringTable.GetStringSlot2366) = 3 Or reader(StringTable.GetStringSlot2366) = 4 Then

                    ' This branch tests slot2366 for 3 or 4, while the matching subtract branch
                    ' tests slot2365. As in subtract mode, only slots 2 and 3 change.
                    _yearTaxes(2) += (reader(StringTable.GetString8561) + extraAmounts(2))
                    _yearTaxes(3) += (reader(StringTable.GetString8564))
                    _yearCounts(2) += (reader(StringTable.GetString8566))
                    _yearCounts(3) += (reader(StringTable.GetString8569))
                    _yearDiscounts(2) += (reader(StringTable.GetString8571))
                    _yearDiscounts(3) += (reader(StringTable.GetString8574))
                ElseIf DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString8613 & reader(StringTable.CachedString784), True) = 5 Then
                    ' The category query runs again for every added record that reaches this
                    ' branch. A record with the same figures and category gives the same slot sums
                    ' as in the subtract path, with the sign reversed.
                    _yearRates(0) += (reader(StringTable.GetString8562) + reader(StringTable.GetString8567) + reader(StringTable.GetString8572) + extraAmounts(0))
                    _yearRates(1) += (reader(StringTable.GetString8563) + reader(StringTable.GetString8568) + reader(StringTable.GetString8573) + extraAmounts(1))
                    _yearRates(2) += (reader(StringTable.GetString8561) + reader(StringTable.GetString8566) + reader(StringTable.GetString8571) + extraAmounts(2))
                    _yearRates(3) += (reader(StringTable.GetString8564) + reader(StringTable.GetString8569) + reader(StringTable.GetString8574))
                Else
                    ' Any record that matches none of the earlier tests lands here, so every added
                    ' record changes exactly one category group besides _yearTotals.
                    _yearReverse(0) += (reader(StringTable.GetString8562) + reader(StringTable.GetString8567) + reader(StringTable.GetString8572) + extraAmounts(0))
                    _yearReverse(1) += (reader(StringTable.GetString8563) + reader(StringTable.GetString8568) + reader(StringTable.GetString8573) + extraAmounts(1))
                    _yearReverse(2) += (reader(StringTable.GetString8561) + reader(StringTable.GetString8566) + reader(StringTable.GetString8571) + extraAmounts(2))
                    _yearReverse(3) += (reader(StringTable.GetString8564) + reader(StringTable.GetString8569) + reader(StringTable.GetString8574))
                End If
            End If
        Catch
            ' A null or non-numeric amount column stops the record before any total changes. Other
            ' failures can still stop the record part way through, and totals updated before them
            ' keep their change.
            MsgBox(Err.Description)
        End Try
    End Sub

End Class


End Namespace
