' Builds an aging table from database rows and renders it into text loaded from a data-folder
' file. SaveSnapshot drives the work: it loads the file into ReportHelpers.OutputBuffer, sets the
' column header texts and calls ComputeAgingTotal to fill the rows and totals. It then appends a
' totals row and renders the section back into the buffer. ComputeAgingTotal works in two passes:
' it first sums amounts per name and rate into fifteen-slot arrays using an outer query plus one
' inner query per outer row, then it derives rate-based values, clamps them, sums totals and emits
' rows. The module-level loopIndex counter is shared by loops in both methods, and GetHeaderText
' stands apart as a simple column-to-text lookup.
Namespace DataEntry
Module AgingReport
    ''' <summary>
    ''' Module-level counter reused by the loops in SaveSnapshot and ComputeAgingTotal. SaveSnapshot
    ''' only loops after ComputeAgingTotal has returned, so the two uses never overlap.
    ''' </summary>
    Dim loopIndex As Integer = 0
    ''' <summary>
    ''' Columns 1 to 4 each get their own string. Any other column number, including 0 and
    ''' negatives, keeps the default text assigned before the Select.
    ''' </summary>
    Public Function GetHeaderText(ByVal column As Integer) As String
        Dim text As String = Localization.StringTable.GetCachedString26746()
        Select Case column
            Case 1
                text = Localization.StringTable.GetCachedString26747()
            Case 2
                text = Localization.StringTable.GetCachedString26748()
            Case 3
                text = Localization.StringTable.GetCachedString26749()
            Case 4
                text = Localization.StringTable.GetCachedString26750()
        End Select
        Return text
    End Function

    ''' <summary>
    ''' Returns the Boolean True on every path, which the String return type turns into its text
    ''' form. Failures are reported only through a message box.
    ''' </summary>
    Public Function SaveSnapshot() As String
        Try
            Dim sections As New System.Collections.ArrayList
            Dim rows As New System.Collections.ArrayList
            Dim totals(10) As Object
            Dim table(11) As Object
            Dim rowIndex As Integer = 0
            Dim columnIndex As Integer = 0
            ' When the source file is absent, the method returns before touching OutputBuffer, so
            ' no section is built or rendered.
            If My.Computer.FileSystem.FileExists(App.Forms.DataHelpers.DataFolder & Localization.StringTable.GetCachedString26751()) = False Then
                Return True
            End If
            ' The file text becomes the starting buffer, and RenderTableList later receives it
            ' together with the sections.
            App.Forms.ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(App.Forms.DataHelpers.DataFolder & Localization.StringTable.GetCachedString26751())
            ' Slots 1 to 11 hold the column header texts, and slot 0 is filled with the row list
            ' once ComputeAgingTotal has run.
            table(1) = Localization.StringTable.GetCachedString26752()
            table(2) = Localization.StringTable.GetCachedString26753()
            table(3) = Localization.StringTable.GetCachedString26754()
            table(4) = Localization.StringTable.GetCachedString26755()
            table(5) = Localization.StringTable.GetCachedString26756()
            table(6) = Localization.StringTable.GetCachedString26757()
            table(7) = Localization.StringTable.CachedText1526()
            table(8) = Localization.StringTable.GetCachedString26758()
            table(9) = Localization.StringTable.GetCachedString26759()
            table(10) = Localization.StringTable.GetCachedString26760()
            table(11) = Localization.StringTable.GetCachedString26761()
            ' The section list gets its first entry here, before the table entry is appended
            ' below.
            App.Forms.ReportBuilderForm.AddSection(sections, Localization.StringTable.GetCachedString26762(), False, Localization.StringTable.EmptyText(), False, False)
            ' The call passes rows and totals ByRef. A filter of -1 selects the unfiltered query,
            ' and the details checkbox decides whether per-item detail rows are emitted.
            ComputeAgingTotal(-1, rows, totals, App.Forms.AgingOptionsForm.chkDetails.Checked)
            ' With no items at all, a single placeholder row stands in for the table.
            If rows.Count = 0 Then
                ' ReDim without Preserve replaces totals with a fresh array of the same eleven
                ' slots, discarding the zeroed sums from ComputeAgingTotal.
                ReDim totals(totals.Length - 1)
                App.Forms.ReportHelpers.FillArrayRange(totals, App.Forms.ReportHelpers.Indent(0), 0)
                rows.Add(totals)
            ElseIf rows.Count > 1 Then
                ' Slots 0 and 1 are text columns that ComputeAgingTotal never sums, so they get a
                ' label and an empty string.
                totals(0) = Localization.StringTable.GetCachedString26763()
                totals(1) = Localization.StringTable.EmptyText()
                ' Every slot, labels included, is wrapped between the same prefix and suffix
                ' strings.
                For loopIndex = 0 To totals.Length - 1
                    totals(loopIndex) = Localization.StringTable.GetCachedString7952() & totals(loopIndex) & Localization.StringTable.GetCachedString7953()
                Next
                rows.Add(totals)
            End If
            ' The table now has its row list in slot 0 and its headers in slots 1 to 11.
            table(0) = rows
            ' Each section entry is a two-element array holding a title and the table.
            sections.Add(New Object() {Localization.StringTable.GetCachedString26764(), table})
            ' Rendering takes the sections plus the text read from the file, and its result
            ' replaces the buffer.
            App.Forms.ReportHelpers.OutputBuffer = App.Forms.ReportHelpers.RenderTableList(sections, App.Forms.ReportHelpers.OutputBuffer)
        Catch ex As Exception
            ' Any failure before this point leaves OutputBuffer as it was when the exception was
            ' thrown.
            MsgBox(Err.Description, vbCritical)
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Returns the sum of slot 9 across all items, and the optional rows and totals are filled only
    ''' when supplied. Each item array holds name (0), rate (1), a base from a query or opening
    ''' balance (2), positive amounts at 179 or more days (3), positive amounts under 179 days (4),
    ''' non-positive amounts (5), a balance (6), a full-rate value on slots 2 and 3 (7), a half-rate
    ''' value on slot 4 (8), the sum of 7 and 8 (9), 6 minus 9 (10), reductions against 2, 3 and 4
    ''' (11 to 13), and a detail list (14).
    ''' </summary>
    Public Function ComputeAgingTotal(Optional filterId As Integer = -1, Optional ByRef rows As System.Collections.ArrayList = Nothing, Optional ByRef totals() As Object = Nothing, Optional showDetails As Boolean = False) As Double
        ' There are five buckets, chosen by a group field of each outer row. A group value outside
        ' 0 to 4 raises an error that ends the first pass through the outer Catch.
        Dim groups(4) As System.Collections.ArrayList
        Dim total As Double = 0
        Dim groupIndex As Integer = 0
        Dim itemIndex As Integer = 0
        Dim command As System.Data.OleDb.OleDbCommand = Nothing
        Dim reader As System.Data.OleDb.OleDbDataReader = Nothing
        Try
            groups(0) = New System.Collections.ArrayList
            groups(1) = New System.Collections.ArrayList
            groups(2) = New System.Collections.ArrayList
            groups(3) = New System.Collections.ArrayList
            groups(4) = New System.Collections.ArrayList
            Dim found As Boolean = False
            Dim key As String = Localization.StringTable.EmptyText()
            Dim rate As Double = 0
            Dim accountId As Integer = 0
            Dim amount As Double = 0
            Dim dateText As String = Localization.StringTable.EmptyText()
            Dim accountName As String = Localization.StringTable.EmptyText()
            Dim spareText As String = Localization.StringTable.EmptyText()
            Dim detail(14) As String
            Dim include As Boolean = True
            ' This id is compared with each inner row to drop rows that match both the Choice62
            ' type and the current record.
            Dim currentId As Integer = App.Forms.DataHelpers.QueryValue(App.Forms.DataHelpers.DataConnection.connectionString, Localization.StringTable.LookupString23426() & App.Forms.DataHelpers.TargetObject(App.Forms.DataHelpers.CurrentIndex), True)
            ' A positive filterId is concatenated into a filtered query. Zero or a negative value
            ' uses the general query.
            If filterId > 0 Then
                command = New System.Data.OleDb.OleDbCommand(Localization.StringTable.SelectPrefixText() & filterId & Localization.StringTable.LazyString2124(), App.Forms.DataHelpers.DataConnection.connectionString)
            Else
                command = New System.Data.OleDb.OleDbCommand(Localization.StringTable.GetCachedString26765(), App.Forms.DataHelpers.DataConnection.connectionString)
            End If
            reader = command.ExecuteReader()
            Do While reader.Read()
                rate = reader(Localization.StringTable.LazyString2297())
                ' The group field indexes the groups array directly, so it must lie in 0 to 4.
                groupIndex = reader(Localization.StringTable.LazyString2295())
                ' One inner query runs per outer row, keyed by that row's key field. It reuses the
                ' shared Db.Command and Db.Reader, which are closed at the end of each outer
                ' iteration.
                App.Forms.DataHelpers.Db.Command = New System.Data.OleDb.OleDbCommand(Localization.StringTable.GetCachedString26766() & reader(Localization.StringTable.KeyFieldText()) & Localization.StringTable.GetStringSlot2341(), App.Forms.DataHelpers.Db.connectionString)
                App.Forms.DataHelpers.Db.Reader = App.Forms.DataHelpers.Db.Command.ExecuteReader()
                ' The first Read is done here, so the Do loop below processes the current row
                ' first and only reads the next row at its bottom.
                App.Forms.DataHelpers.Db.Reader.Read()
                If App.Forms.DataHelpers.Db.Reader.HasRows Then
                    Do
                        include = True
                        ' A row is excluded only when both conditions hold. Excluded rows fall
                        ' through to the opening-balance path in the Else branch.
                        If App.Forms.DataHelpers.Db.Reader(Localization.StringTable.GetCachedString26767()) = App.Forms.BalanceTools.Choice62 And currentId = App.Forms.DataHelpers.Db.Reader(Localization.StringTable.CachedString791()) Then include = False
                        If include Then
                            ReDim detail(14)
                            App.Forms.ReportHelpers.FillArrayRange(detail, Localization.StringTable.EmptyText(), 0)
                            ' Depending on this field, the account id, the account name and
                            ' detail(0) come from two different column sets, with the name and
                            ' description columns swapped.
                            If App.Forms.DataHelpers.Db.Reader(Localization.StringTable.CachedString14994()).ToString() = Localization.StringTable.GetString850() Then
                                accountId = App.Forms.DataHelpers.Db.Reader(Localization.StringTable.GetCachedString26768())
                                accountName = App.Forms.DataHelpers.Db.Reader(Localization.StringTable.CachedString14993()).ToString()
                                detail(0) = App.Forms.DataHelpers.Db.Reader(Localization.StringTable.StringAt6439()).ToString()
                            Else
                                accountId = App.Forms.DataHelpers.Db.Reader(Localization.StringTable.CachedText1241())
                                accountName = App.Forms.DataHelpers.Db.Reader(Localization.StringTable.StringAt6439()).ToString()
                                detail(0) = App.Forms.DataHelpers.Db.Reader(Localization.StringTable.CachedString14993()).ToString()
                            End If
                            ' Amounts are stored as absolute values, while the branches below
                            ' still test the sign of the raw field.
                            amount = Math.Abs(App.Forms.DataHelpers.Db.Reader(Localization.StringTable.AmountFieldText()))
                            dateText = App.Forms.DataHelpers.Db.Reader(Localization.StringTable.CachedString723()).ToString()
                            detail(6) = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(dateText)
                            key = accountName
                            found = False
                            ' After this loop itemIndex always points at the target item. On a
                            ' match, Exit For keeps the match index. With no match the loop ends
                            ' at the old Count, which is exactly where the new item is added:
                            ' three items leave itemIndex at 3, and the new item lands at index 3.
                            For itemIndex = 0 To groups(groupIndex).Count - 1
                                If groups(groupIndex)(itemIndex)(0) = key And groups(groupIndex)(itemIndex)(1) = rate Then
                                    found = True
                                    Exit For
                                End If
                            Next
                            If found = False Then
                                Dim newItem(14) As Object
                                App.Forms.ReportHelpers.FillArrayRange(newItem, 0, 0)
                                newItem(0) = key
                                newItem(1) = rate
                                ' Slot 14 collects the detail rows of this item, one per included
                                ' inner row.
                                newItem(14) = New System.Collections.ArrayList
                                ' Slot 2 is set once, from a query on the account id, when the
                                ' item is first created. Later rows for the same name and rate do
                                ' not refresh it.
                                newItem(2) = App.Forms.DataHelpers.QueryValue(App.Forms.DataHelpers.Db.connectionString, Localization.StringTable.GetCachedString26769() & accountId, True)
                                detail(2) = newItem(2)
                                groups(groupIndex).Add(newItem)
                            End If
                            ' A raw amount of exactly zero takes the Else branch and adds 0 to
                            ' slot 5.
                            If App.Forms.DataHelpers.Db.Reader(Localization.StringTable.AmountFieldText()) > 0 Then
                                Dim daysPassed As Integer = mySWTOOL.melraRel.ToolModule.GetDateDifference(dateText, (App.Forms.DataHelpers.RunCounter + 1) & Localization.StringTable.ResourceString14359(), True)
                                ' Ages of 179 days or more go to slot 3, which later earns the
                                ' full rate, and younger amounts go to slot 4 at half rate. For
                                ' example, 200 days lands in slot 3 and 100 days in slot 4.
                                If daysPassed >= 179 Then
                                    groups(groupIndex)(itemIndex)(3) = groups(groupIndex)(itemIndex)(3) + amount
                                    detail(3) = amount
                                Else
                                    groups(groupIndex)(itemIndex)(4) = groups(groupIndex)(itemIndex)(4) + amount
                                    detail(4) = amount
                                End If
                            Else
                                ' Slot 5 is subtracted in the balance below and does not feed
                                ' slots 7 or 8.
                                groups(groupIndex)(itemIndex)(5) = groups(groupIndex)(itemIndex)(5) + amount
                                detail(5) = amount
                            End If
                            ' Any error while assigning a reduction is swallowed, so the balance
                            ' and detail steps below still run for this row.
                            Try
                                Dim settled As Boolean = False
                                ' Only negative raw amounts are assigned to a reduction slot in 11
                                ' to 13.
                                If App.Forms.DataHelpers.Db.Reader(Localization.StringTable.AmountFieldText()) < 0 Then
                                    Dim periodIndex As Integer = 0
                                    ' Each type case looks up a period index for the row id. A
                                    ' result of 1 maps to slot 11 and 2 to slot 12, while zero or
                                    ' less leaves the row unsettled.
                                    Select Case App.Forms.DataHelpers.Db.Reader(Localization.StringTable.GetCachedString26770())
                                        Case App.Forms.BalanceTools.Choice61
                                            periodIndex = App.Forms.DataHelpers.QueryValue(App.Forms.DataHelpers.Db.connectionString, Localization.StringTable.GetCachedString26771() & App.Forms.DataHelpers.Db.Reader(Localization.StringTable.CachedString791()), False)
                                            If periodIndex > 0 Then
                                                periodIndex = periodIndex - 1
                                                groups(groupIndex)(itemIndex)(11 + periodIndex) = groups(groupIndex)(itemIndex)(11 + periodIndex) + amount
                                                settled = True
                                            End If
                                        Case App.Forms.BalanceTools.Choice60
                                            periodIndex = App.Forms.DataHelpers.QueryValue(App.Forms.DataHelpers.Db.connectionString, Localization.StringTable.GetCachedString26772() & App.Forms.DataHelpers.Db.Reader(Localization.StringTable.CachedString791()), False)
                                            If periodIndex > 0 Then
                                                periodIndex = periodIndex - 1
                                                groups(groupIndex)(itemIndex)(11 + periodIndex) = groups(groupIndex)(itemIndex)(11 + periodIndex) + amount
                                                settled = True
                                            End If
                                        Case App.Forms.BalanceTools.Choice62
                                            periodIndex = App.Forms.DataHelpers.QueryValue(App.Forms.DataHelpers.Db.connectionString, Localization.StringTable.GetCachedString26773() & App.Forms.DataHelpers.Db.Reader(Localization.StringTable.CachedString791()), False)
                                            If periodIndex > 0 Then
                                                periodIndex = periodIndex - 1
                                                groups(groupIndex)(itemIndex)(11 + periodIndex) = groups(groupIndex)(itemIndex)(11 + periodIndex) + amount
                                                settled = True
                                            End If
                                    End Select
                                    ' As a fallback, the amount is credited to the first of slots
                                    ' 2, 3 and 4 that is at least as large. If none is, the amount
                                    ' is not recorded in slots 11 to 13.
                                    If settled = False Then
                                        If groups(groupIndex)(itemIndex)(2) >= amount Then
                                            groups(groupIndex)(itemIndex)(11) = groups(groupIndex)(itemIndex)(11) + amount
                                        ElseIf groups(groupIndex)(itemIndex)(3) >= amount Then
                                            groups(groupIndex)(itemIndex)(12) = groups(groupIndex)(itemIndex)(12) + amount
                                        ElseIf groups(groupIndex)(itemIndex)(4) >= amount Then
                                            groups(groupIndex)(itemIndex)(13) = groups(groupIndex)(itemIndex)(13) + amount
                                        End If
                                    End If
                                End If
                            Catch
                            End Try
                            ' The balance is recomputed after every included row, so it always
                            ' reflects the amounts summed so far.
                            groups(groupIndex)(itemIndex)(6) = groups(groupIndex)(itemIndex)(2) + groups(groupIndex)(itemIndex)(3) + groups(groupIndex)(itemIndex)(4) - groups(groupIndex)(itemIndex)(5)
                            ' The member named by MemberNameText is invoked late-bound on the
                            ' slot-14 list, with this row's detail array as its argument.
                            CallByName(groups(groupIndex)(itemIndex)(14), Localization.StringTable.MemberNameText(), CallType.Method, New Object() {detail})
                        Else
                            ' Excluded rows take the name from the outer row, not the inner one,
                            ' and are seeded from an opening balance.
                            key = reader(Localization.StringTable.NameFieldText()).ToString().Trim()
                            ' A zero opening balance adds nothing, and no item is created for it.
                            Dim openingBalance As Double = App.Forms.DataHelpers.QueryValue(App.Forms.DataHelpers.Db.connectionString, Localization.StringTable.GetCachedString26769() & reader(Localization.StringTable.KeyFieldText()), True)
                            If openingBalance <> 0 Then
                                found = False
                                For itemIndex = 0 To groups(groupIndex).Count - 1
                                    If groups(groupIndex)(itemIndex)(0) = key And groups(groupIndex)(itemIndex)(1) = rate Then
                                        found = True
                                        Exit For
                                    End If
                                Next
                                If found = False Then
                                    Dim newItem(14) As Object
                                    App.Forms.ReportHelpers.FillArrayRange(newItem, 0, 0)
                                    newItem(0) = key
                                    newItem(1) = rate
                                    newItem(2) = openingBalance
                                    newItem(6) = openingBalance
                                    newItem(14) = New System.Collections.ArrayList
                                    ' The slot-7 value here is only provisional, since the final
                                    ' pass recomputes slot 7 for every item. For example, an
                                    ' opening balance of 1000 at rate 12 gives 120.00.
                                    If newItem(2) > 0 Then newItem(7) = Math.Round(newItem(2) * newItem(1) / 100, 2, MidpointRounding.AwayFromZero)
                                    newItem(9) = newItem(7) + newItem(8)
                                    groups(groupIndex).Add(newItem)
                                Else
                                    ' For a group that already has older debits, this sets slot 7
                                    ' from the opening balance alone. The final pass overwrites it.
                                    If groups(groupIndex)(itemIndex)(3) > 0 Then groups(groupIndex)(itemIndex)(7) = Math.Round(openingBalance * groups(groupIndex)(itemIndex)(1) / 100, 2, MidpointRounding.AwayFromZero)
                                End If
                            End If
                        End If
                    Loop While App.Forms.DataHelpers.Db.Reader.Read()
                Else
                    ' This path handles outer rows whose inner query returns nothing, using the
                    ' same opening-balance logic as excluded rows.
                    key = reader(Localization.StringTable.NameFieldText()).ToString().Trim()
                    Dim openingBalance As Double = App.Forms.DataHelpers.QueryValue(App.Forms.DataHelpers.Db.connectionString, Localization.StringTable.GetCachedString26769() & reader(Localization.StringTable.KeyFieldText()), True)
                    If openingBalance <> 0 Then
                        found = False
                        For itemIndex = 0 To groups(groupIndex).Count - 1
                            If groups(groupIndex)(itemIndex)(0) = key And groups(groupIndex)(itemIndex)(1) = rate Then
                                found = True
                                Exit For
                            End If
                        Next
                        If found = False Then
                            Dim newItem(14) As Object
                            App.Forms.ReportHelpers.FillArrayRange(newItem, 0, 0)
                            newItem(0) = key
                            newItem(1) = rate
                            newItem(2) = openingBalance
                            newItem(6) = openingBalance
                            newItem(14) = New System.Collections.ArrayList
                            If newItem(2) > 0 Then newItem(7) = Math.Round(newItem(2) * newItem(1) / 100, 2, MidpointRounding.AwayFromZero)
                            newItem(9) = newItem(7) + newItem(8)
                            groups(groupIndex).Add(newItem)
                        Else
                            If groups(groupIndex)(itemIndex)(3) > 0 Then groups(groupIndex)(itemIndex)(7) = Math.Round(openingBalance * groups(groupIndex)(itemIndex)(1) / 100, 2, MidpointRounding.AwayFromZero)
                        End If
                    End If
                End If
                ' The inner command and reader are closed at the end of each outer row, before the
                ' next one reuses them.
                App.Forms.DataHelpers.CloseAll(App.Forms.DataHelpers.Db.Command, App.Forms.DataHelpers.Db.Reader, Nothing)
            Loop
            ' Reached only when the outer loop finishes without an error. The Catch below handles
            ' closing on failure.
            App.Forms.DataHelpers.CloseAll(command, reader, Nothing)
        Catch ex As Exception
            ' A non-null reader means the outer query had started, so both the inner and the outer
            ' objects are closed.
            If reader IsNot Nothing Then
                App.Forms.DataHelpers.CloseAll(App.Forms.DataHelpers.Db.Command, App.Forms.DataHelpers.Db.Reader, Nothing)
                App.Forms.DataHelpers.CloseAll(command, reader, Nothing)
            End If
            MsgBox(Localization.StringTable.GetCachedString26774() & Err.Description)
        End Try

        Try
            ' Totals are zeroed in place, which keeps SaveSnapshot's array so that it sees the
            ' sums.
            If IsNothing(totals) = False Then App.Forms.ReportHelpers.FillArrayRange(totals, 0, 0)
            Dim remaining As Double = 0
            ' The final pass still runs after a first-pass error, using whatever items were built
            ' before the failure.
            For groupIndex = 0 To groups.Length - 1
                For itemIndex = 0 To groups(groupIndex).Count - 1
                    ' The full-rate base is slots 2 plus 3, less the reductions in 11 and 12. For
                    ' example, 1000 + 500 − 200 − 0 = 1300, which at rate 12 gives 156.00.
                    remaining = groups(groupIndex)(itemIndex)(2) + groups(groupIndex)(itemIndex)(3) - groups(groupIndex)(itemIndex)(11) - groups(groupIndex)(itemIndex)(12)
                    If remaining > 0 Then groups(groupIndex)(itemIndex)(7) = Math.Round(remaining * groups(groupIndex)(itemIndex)(1) / 100, 2, MidpointRounding.AwayFromZero) Else groups(groupIndex)(itemIndex)(7) = 0
                    ' When the remaining base is not positive, slot 7 is set to zero. It is then
                    ' floored at zero.
                    If groups(groupIndex)(itemIndex)(7) < 0 Then groups(groupIndex)(itemIndex)(7) = 0
                    ' The half-rate base is slot 4 less slot 13. If that base is not positive,
                    ' slot 8 keeps its earlier value, which is zero from creation.
                    remaining = groups(groupIndex)(itemIndex)(4) - groups(groupIndex)(itemIndex)(13)
                    ' Dividing by 200 applies half the rate. For example, 400 at rate 12 gives
                    ' 24.00.
                    If remaining > 0 Then groups(groupIndex)(itemIndex)(8) = Math.Round(remaining * groups(groupIndex)(itemIndex)(1) / 200, 2, MidpointRounding.AwayFromZero)
                    If groups(groupIndex)(itemIndex)(8) < 0 Then groups(groupIndex)(itemIndex)(8) = 0
                    ' Slot 9 is the per-item figure that is added to the returned total.
                    groups(groupIndex)(itemIndex)(9) = groups(groupIndex)(itemIndex)(7) + groups(groupIndex)(itemIndex)(8)
                    ' Slot 10 is computed from the unclamped balance, before slot 6 is floored on
                    ' the next line.
                    groups(groupIndex)(itemIndex)(10) = groups(groupIndex)(itemIndex)(6) - groups(groupIndex)(itemIndex)(9)
                    If groups(groupIndex)(itemIndex)(6) < 0 Then groups(groupIndex)(itemIndex)(6) = 0
                    If groups(groupIndex)(itemIndex)(10) < 0 Then groups(groupIndex)(itemIndex)(10) = 0
                    If IsNothing(totals) = False Then
                        ' Summing starts at slot 2 because slots 0 and 1 hold text. The length of
                        ' totals decides the last slot summed: with SaveSnapshot's eleven-slot
                        ' array that is slots 2 to 10.
                        For loopIndex = 2 To totals.Length - 1
                            totals(loopIndex) += groups(groupIndex)(itemIndex)(loopIndex)
                        Next
                    End If
                    ' Slot 1 becomes text here, which is why this happens after every calculation
                    ' that uses the rate.
                    groups(groupIndex)(itemIndex)(1) = groups(groupIndex)(itemIndex)(1) & Localization.StringTable.StringAt7184()
                    If IsNothing(rows) = False Then
                        Dim headerRow(14) As Object
                        App.Forms.ReportHelpers.FillArrayRange(headerRow, Localization.StringTable.EmptyText(), 0)
                        ' Detail rows are emitted only when details are requested and the list
                        ' count, read late-bound through GetString823, is above 1. Items with a
                        ' single detail are shown as one plain row.
                        If showDetails And CallByName(groups(groupIndex)(itemIndex)(14), Localization.StringTable.GetString823(), CallType.Get) > 1 Then
                            headerRow(0) = Localization.StringTable.GetCachedString26775() & groups(groupIndex)(itemIndex)(0) & Localization.StringTable.GetCachedString7978()
                            headerRow(6) = Localization.StringTable.GetCachedString26776()
                            rows.Add(headerRow)
                            For loopIndex = 0 To CallByName(groups(groupIndex)(itemIndex)(14), Localization.StringTable.GetString823(), CallType.Get) - 1
                                rows.Add(groups(groupIndex)(itemIndex)(14)(loopIndex))
                            Next
                            ' The item array itself is added by reference, so the next line also
                            ' overwrites the item's name in slot 0.
                            rows.Add(groups(groupIndex)(itemIndex))
                            rows(rows.Count - 1)(0) = Localization.StringTable.GetCachedString26777()
                            ReDim headerRow(14)
                            ' A row filled with Indent(0) separates this detailed item from the
                            ' next one.
                            App.Forms.ReportHelpers.FillArrayRange(headerRow, App.Forms.ReportHelpers.Indent(0), 0)
                            rows.Add(headerRow)
                        Else
                            ' The item array is added as is, with the rate text and clamped values
                            ' from above.
                            rows.Add(groups(groupIndex)(itemIndex))
                        End If
                    End If
                    ' Slot 9 has already been floored through slots 7 and 8, so each item adds
                    ' zero or more.
                    total += groups(groupIndex)(itemIndex)(9)
                Next
            Next
        Catch ex As Exception
            MsgBox(Localization.StringTable.GetCachedString26778() & Err.Description)
        End Try

        ' After a first-pass failure, the total covers only the items built before the error.
        Return total
    End Function
End Module
End Namespace
