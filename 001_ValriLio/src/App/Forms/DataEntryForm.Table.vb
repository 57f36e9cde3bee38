' Merges grouped row lists into one combined table, and rebuilds a two-sided table for a single id
' from amounts read by database queries. Both tables have the shape InitializeTable creates: two
' lists of ten-slot rows at slots 1 and 2, and two numeric totals at slots 3 and 4. BuildTable
' folds together rows that share an id (field 1). RecalculateCells refills the shared adth field
' from two LookupValue results, placing each amount on a side chosen by its sign, then swaps the
' sides. List members are reached late-bound, through member names returned by StringTable.
Imports Localization

Namespace App.Forms
    Partial Public Class DataEntryForm
        Inherits Form

        ''' <summary>
        ''' Table used by RecalculateCells; it is replaced with a fresh table on each call, filled
        ''' there and returned to the caller.
        ''' </summary>
        Private adth As Object

        ''' <summary>
        ''' Builds a new table from Ary, walking the lists from index Choice13 to BackupPrefix and
        ''' merging each incoming row into an existing row or appending it as a new one.
        ''' </summary>
        Public Function BuildTable(ByRef Ary As Object) As Object
            Dim d = Nothing
            Call InitializeTable(d)
            ' The totals are copied from the input as they are; the merge below never changes
            ' them, even when it adds amounts into rows.
            d(3) = Ary(3)
            d(4) = Ary(4)
            Dim i As Integer, x As Integer, iId As Integer, iStt As Integer,
                y As Integer, z As Integer
            For i = BalanceTools.Choice13 To BalanceTools.BackupPrefix
                For x = 0 To CallByName(Ary(i), StringTable.GetString823(), CallType.Get) - 1
                    iId = Ary(i)(x)(1)
                    iStt = Ary(i)(x)(7)
                    ' -1 means there is no row to merge into; the scan below sets y to the index
                    ' of a matching row.
                    y = -1
                    For z = 0 To CallByName(d(i), StringTable.GetString823(), CallType.Get) - 1
                        If d(i)(z)(1) = iId Then
                            'kiêm tra
                            Select Case iStt
                                ' Rows with status Choice61 or Choice60 merge only into a row of
                                ' the same status and stop at the first one found. Any other
                                ' status accepts any row with the same id, and because there is no
                                ' Exit For, the last such row wins.
                                Case BalanceTools.Choice61
                                    If d(i)(z)(7) = BalanceTools.Choice61 Then
                                        y = z
                                        Exit For
                                    End If
                                Case BalanceTools.Choice60
                                    If d(i)(z)(7) = BalanceTools.Choice60 Then
                                        y = z
                                        Exit For
                                    End If
                                Case Else
                                    y = z
                            End Select
                        End If
                    Next

                    ' Merging also needs field 2 to be above zero; otherwise a new row is added
                    ' even when a match exists. Example: two rows for id 5 with field 2 = 1 and
                    ' amounts 10 and 15 become one row with amount 25, with both texts joined by
                    ' the GetString1155 separator.
                    If y > -1 And Ary(i)(x)(2) > 0 Then
                        d(i)(y)(3) = d(i)(y)(3) + Ary(i)(x)(3)
                        d(i)(y)(5) = d(i)(y)(5) + (StringTable.GetString1155() + Ary(i)(x)(5))
                    Else
                        ' New ten-slot row. Field 6 stays empty and field 4 gets twelve spaces.
                        Dim ary1000(9)
                        Call CallByName(d(i), StringTable.GetListMethodName(), CallType.Method, New Object() {ary1000.Clone()})
                        ' The appended row is the last one, so its index is the reported size
                        ' minus one.
                        y = CallByName(d(i), StringTable.GetString823(), CallType.Get) - 1
                        d(i)(y)(1) = iId
                        d(i)(y)(2) = Ary(i)(x)(2)
                        d(i)(y)(3) = Ary(i)(x)(3)
                        d(i)(y)(4) = Space(12)
                        d(i)(y)(5) = Ary(i)(x)(5)
                        d(i)(y)(7) = Ary(i)(x)(7)
                        d(i)(y)(8) = Ary(i)(x)(8)
                        d(i)(y)(9) = Ary(i)(x)(9)
                    End If
                Next
            Next
            Return d
        End Function

        ''' <summary>
        ''' Replaces the caller's variable with a five-slot array. Slot 0 is left unused here.
        ''' </summary>
        Private Sub InitializeTable(ByRef Ary As Object)
            Ary = New Object(4) {}
            Ary(1) = New ArrayList()
            Ary(2) = New ArrayList()
            Ary(3) = 0.0#
            Ary(4) = 0.0#
        End Sub

        Public Function RecalculateCells(ByVal key As String, ByVal xId As Integer,
                                         ByRef The_Dgv2_CellEndEdit As Double, ByRef The_Dgv3_CellEndEdit As Double,
                                         extraFlag As Boolean, recalcDifference As Boolean) As Object
            ' Resetting discards whatever adth held from the previous call, so the returned table
            ' reflects only this call.
            Call InitializeTable(adth)

            The_Dgv2_CellEndEdit = LookupValue(key, xId, False)
            The_Dgv3_CellEndEdit = LookupValue(key, xId, True)
            Call LookupValue(key, xId)

            Dim side, lastRow As Object
            Dim i As Object = 0
            Dim oldList, oldValue As Object

            ' Removes each row with this id from the list and subtracts its amount from the total.
            ' i advances only when nothing is removed, because a removal shifts the next row into
            ' position i.
            While i <= CallByName(adth(BalanceTools.Choice13), StringTable.GetString823(), CallType.Get) - 1
                If adth(BalanceTools.Choice13)(i)(1) = xId Then
                    adth(3) = adth(3) - adth(BalanceTools.Choice13)(i)(3)
                    Call CallByName(adth(BalanceTools.Choice13), StringTable.LookupString28623(), CallType.Method, New Object() {i})
                Else
                    i = i + 1
                End If
            End While

            i = 0
            While i <= CallByName(adth(BalanceTools.BackupPrefix), StringTable.GetString823(), CallType.Get) - 1
                If adth(BalanceTools.BackupPrefix)(i)(1) = xId Then
                    adth(4) = adth(4) - adth(BalanceTools.BackupPrefix)(i)(3)
                    Call CallByName(adth(BalanceTools.BackupPrefix), StringTable.LookupString28623(), CallType.Method, New Object() {i})
                Else
                    i = i + 1
                End If
            End While

            ' A non-negative first amount goes to the BackupPrefix list; a negative one goes to
            ' Choice13. Example: -30 is stored as 30 in the Choice13 list and adds 30 to the total
            ' two slots beyond it.
            side = IIf(The_Dgv2_CellEndEdit >= 0, BalanceTools.BackupPrefix, BalanceTools.Choice13)
            Call CallByName(adth(side), StringTable.StringAt17883(), CallType.Method, 0,
                            New Object() {Nothing, 0, 0, 0, StringTable.GetFieldText(), StringTable.GetFieldText(), 0, 0, StringTable.GetFieldText(), StringTable.GetFieldText()})
            adth(side)(0)(1) = xId
            ' -1 marks this row as coming from the first lookup; the row for the second lookup is
            ' marked -2.
            adth(side)(0)(2) = -1
            adth(side)(0)(3) = Math.Abs(The_Dgv2_CellEndEdit)
            adth(side + 2) = adth(side + 2) + Math.Abs(The_Dgv2_CellEndEdit)

            ' When requested, the second amount is replaced by the gap between the two totals as
            ' they stand after the first row was added.
            If recalcDifference Then The_Dgv3_CellEndEdit = adth(4) - adth(3)

            ' The sign test is reversed from the first one: a non-negative amount goes to the
            ' Choice13 list.
            side = IIf(The_Dgv3_CellEndEdit >= 0, BalanceTools.Choice13, BalanceTools.BackupPrefix)
            Call CallByName(adth(side), StringTable.GetListMethodName(), CallType.Method,
                            New Object() {New Object() {Nothing, 0, 0, 0, StringTable.GetFieldText(), StringTable.GetFieldText(), 0, 0, StringTable.GetFieldText(), StringTable.GetFieldText()}})
            lastRow = CallByName(adth(side), StringTable.GetString823(), CallType.Get) - 1
            adth(side)(lastRow)(1) = xId
            adth(side)(lastRow)(2) = -2
            adth(side)(lastRow)(3) = Math.Abs(The_Dgv3_CellEndEdit)
            adth(side + 2) = adth(side + 2) + Math.Abs(The_Dgv3_CellEndEdit)

            ' Exchanges the two lists and then the two totals, so every amount ends up on the side
            ' opposite the one chosen above.
            oldList = adth(BalanceTools.Choice13)
            adth(BalanceTools.Choice13) = CallByName(adth(BalanceTools.BackupPrefix), StringTable.GetCopyMethodName(), CallType.Get)
            adth(BalanceTools.BackupPrefix) = CallByName(oldList, StringTable.GetCopyMethodName(), CallType.Get)

            oldValue = adth(3)
            adth(3) = adth(4)
            adth(4) = oldValue

            Return adth
        End Function

        ''' <summary>
        ''' Adds the numeric results of two queries for xId: one that uses only the id, and one that
        ''' also filters on key.
        ''' </summary>
        Public Function LookupValue(ByVal key As String, ByVal xId As Integer, Optional ByVal useAlternate As Boolean = False) As Double
            Dim total As Double = 0
            total = total + DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetCachedString26769() & CStr(xId), True)
            ' Single quotes in key are doubled so the text stays inside a quoted SQL literal.
            ' useAlternate chooses which StringTable fragment is spliced into the query.
            total = total + DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString,
                                                        StringTable.LookupString28624() & CStr(xId) & StringTable.LookupString28625() &
                                                        IIf(useAlternate, StringTable.GetStringSlot2567(), StringTable.GetFieldText()) &
                                                        StringTable.LookupString28626() & Replace(key, "'", "''") & StringTable.GetString1129(), True)
            Return total
        End Function

    End Class
End Namespace
