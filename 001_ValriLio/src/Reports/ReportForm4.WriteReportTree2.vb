' Writes one section of a nested, indented text report from an OleDb query, grouping the main rows
' by a trimmed column whose first two characters head each group. Under each accepted row it nests
' per-key totals that a second query sums in SumOfPeopleList. TABCount is passed by reference and
' carries the indentation depth in and out, so the caller's next section continues at the depth
' this one leaves. The shared progress form is sized from a count query, stepped once per main row
' and closed when the section ends normally.
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class ReportForm4
    Inherits Form

#Region "成本核算"

    ''' <summary>
    ''' Returns TABStr unchanged when no row passes the filter, and GetString1076 once at least one
    ''' row was written, so the caller can tell whether this section produced output. Every written
    ''' line is indented by TABCount * 2 spaces when Expand is true and gets CachedText1528
    ''' appended; when Expand is false both are dropped.
    ''' </summary>
    Private Function WriteReportTree2(ByVal TABStr As String, ByRef objWrite As System.IO.StreamWriter, ByVal Expand As Boolean, ByRef TABCount As Integer, ByVal NoMoneyMemberID As String) As String
        Try
            ' TABstr1 makes the section header, which begins with the caller's TABStr, print only
            ' once, on the first accepted row.
            Dim TABstr1 As Integer = 0
            ' checkFirst counts rows written in the current group. A nonzero value at a group
            ' change puts the GetString1076 separator before the next group's opening.
            Dim checkFirst As Integer = 0
            Dim TABlist As String = StringTable.DefaultText()
            Dim WorkGroupTypeID As String = StringTable.DefaultText()
            Dim FirstTime As String = StringTable.DefaultText()
            Dim FirstValue1 As String = StringTable.DefaultText()
            Dim secRead As OleDb.OleDbDataReader = Nothing
            Dim secCmd As OleDb.OleDbCommand = Nothing
            Dim secRead1 As OleDb.OleDbDataReader = Nothing
            Dim secCmd1 As OleDb.OleDbCommand = Nothing
            Dim SumOfPeopleList As New ArrayList
            Dim count1 As Integer = 0
            Dim SumOfShow As String = StringTable.DefaultText()
            WorkGroupTypeID = StringTable.StringAt18033()
            ' The helper's result goes through Val, so a non-numeric result makes the progress
            ' maximum 0.
            App.Forms2.MainForm.ProgressForm().ProgressBar().Maximum = Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt17739() & WorkGroupTypeID, True))
            App.Forms2.MainForm.ProgressForm().SetSubText(StringTable.StringAt17745())
            secCmd = New OleDb.OleDbCommand(StringTable.StringAt17740() & WorkGroupTypeID & StringTable.StringAt18034(), DataHelpers.ConnectionHolder2.connectionString)
            secRead = secCmd.ExecuteReader()
            While secRead.Read()
                Try
                    ' Rows for which CheckFarmWorkCostSupplyPrice returns False write nothing, but
                    ' the progress bar is still stepped for them.
                    If Me.CheckFarmWorkCostSupplyPrice(secRead(StringTable.StringAt7246())) Then
                        ' A fresh list per row keeps totals from one row from leaking into the
                        ' next. If the secondary query is skipped, the list stays empty and no
                        ' per-key entries are written.
                        SumOfPeopleList = New ArrayList()
                        If secRead(StringTable.StringAt6520()).ToString <> StringTable.GetString1018() Then
                            secCmd1 = New OleDb.OleDbCommand(StringTable.StringAt7187() & BalanceTools.Choice81 & StringTable.StringAt7263() & secRead(StringTable.GetStringSlot2343()) & StringTable.GetStringSlot2341(), DataHelpers.ConnectionHolder2.connectionString)
                            ' The inner reader is closed and its command disposed in the Finally
                            ' block, even when a column read throws.
                            secRead1 = secCmd1.ExecuteReader()
                            Try
                            While secRead1.Read()
                                ' Each entry is a three-slot array: slot 0 is the grouping key,
                                ' slot 1 a running sum of the GetStringSlot2460 column and slot 2
                                ' a running sum of the GetStringSlot2476 column. The sums are
                                ' added with late binding.
                                Dim TempList(2) As Object
                                ' Linear search by key. When no entry matches, the loop runs to
                                ' completion and count1 ends equal to Count. With an empty list
                                ' the loop body never runs and count1 is 0, which also equals
                                ' Count.
                                For count1 = 0 To SumOfPeopleList.Count - 1 Step 1
                                    If secRead1(StringTable.GetStringSlot2502()) = SumOfPeopleList(count1)(0) Then
                                        TempList = SumOfPeopleList(count1)
                                        Exit For
                                    End If
                                Next
                                ' Not found, so a new entry is appended and count1 is pointed at
                                ' it. Both branches then share the summing lines below. Example:
                                ' keys 7, 9, 7 with slot-1 values 2, 3, 4 give the entries (7, 6)
                                ' and (9, 3).
                                If count1 = SumOfPeopleList.Count Then
                                    TempList(0) = secRead1(StringTable.GetStringSlot2502())
                                    SumOfPeopleList.Add(TempList)
                                    count1 = SumOfPeopleList.Count - 1
                                End If
                                SumOfPeopleList(count1)(1) += secRead1(StringTable.GetStringSlot2460())
                                SumOfPeopleList(count1)(2) += secRead1(StringTable.GetStringSlot2476())
                            End While
                            Finally
                            secRead1.Close()
                            secCmd1.Dispose()
                            End Try
                        End If
                        ' AccumulateRecords receives the grouped list and the current main row
                        ' before anything for this row is written.
                        Me.AccumulateRecords(SumOfPeopleList, secRead, Nothing)
                        ' Exceptions while writing the row's own fields are caught and ignored.
                        ' The row then goes on to its per-key entries at whatever TABCount the
                        ' failed block had reached.
                        Try
                            TABlist = Space(TABCount * 2)
                            TABlist = IIf(Expand, TABlist, TABlist.Trim)
                            If TABstr1 = 0 Then
                                objWrite.Write(TABlist & TABStr & StringTable.StringAt18035() & IIf(Expand, StringTable.CachedText1528(), StringTable.DefaultText()))
                                TABstr1 += 1
                            End If
                            ' A change in the trimmed grouping column closes the previous group
                            ' and opens a new one. The very first group only opens, because
                            ' FirstTime is still DefaultText.
                            If FirstTime <> secRead(StringTable.GetStringSlot2417()).ToString.Trim Then
                                If FirstTime <> StringTable.DefaultText() Then
                                    ' The three decrements undo the two group-opening increments
                                    ' plus the one level that each written row leaves behind.
                                    TABCount -= 1
                                    TABlist = Space(TABCount * 2)
                                    TABlist = IIf(Expand, TABlist, TABlist.Trim)
                                    objWrite.Write(TABlist & StringTable.GetStringSlot2359() & IIf(Expand, StringTable.CachedText1528(), StringTable.DefaultText()))
                                    TABCount -= 1
                                    TABlist = Space(TABCount * 2)
                                    TABlist = IIf(Expand, TABlist, TABlist.Trim)
                                    objWrite.Write(TABlist & StringTable.GetStringSlot2391() & IIf(Expand, StringTable.CachedText1528(), StringTable.DefaultText()))
                                    TABCount -= 1
                                End If
                                FirstTime = secRead(StringTable.GetStringSlot2417()).ToString.Trim
                                ' Mid takes the first two characters of the group value, so
                                ' "AB123" heads its group as "AB". Shorter values are used whole.
                                FirstValue1 = Mid(FirstTime, 1, 2)
                                TABCount += 1
                                TABlist = Space(TABCount * 2)
                                TABlist = IIf(Expand, TABlist, TABlist.Trim)
                                objWrite.Write(TABlist & IIf(checkFirst = 0, StringTable.DefaultText(), StringTable.GetString1076()) + StringTable.GetStringSlot2379() & IIf(Expand, StringTable.CachedText1528(), StringTable.DefaultText()))
                                TABCount += 1
                                TABlist = Space(TABCount * 2)
                                TABlist = IIf(Expand, TABlist, TABlist.Trim)
                                objWrite.Write(TABlist & StringTable.GetString5018() & FirstValue1 & StringTable.GetStringSlot2383() & IIf(Expand, StringTable.CachedText1528(), StringTable.DefaultText()))
                                objWrite.Write(TABlist & StringTable.StringAt18024() & IIf(Expand, StringTable.CachedText1528(), StringTable.DefaultText()))
                                checkFirst = 0
                            End If
                            ' The row block opens two levels deeper than the current TABCount.
                            TABCount += 1
                            TABlist = Space(TABCount * 2)
                            TABlist = IIf(Expand, TABlist, TABlist.Trim)
                            objWrite.Write(TABlist & StringTable.GetStringSlot2379() & IIf(Expand, StringTable.CachedText1528(), StringTable.DefaultText()))
                            TABCount += 1
                            TABlist = Space(TABCount * 2)
                            TABlist = IIf(Expand, TABlist, TABlist.Trim)
                            objWrite.Write(TABlist & StringTable.GetString5013() & secRead(StringTable.GetStringSlot2395()).ToString.Trim & StringTable.GetStringSlot2383() & IIf(Expand, StringTable.CachedText1528(), StringTable.DefaultText()))
                            ' The source value is passed to SetDateInShowFormat, and one substring
                            ' of the result is replaced before it is written.
                            objWrite.Write(TABlist & StringTable.GetString5014() & mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(secRead(StringTable.CachedString723()).ToString()).ToString.Replace(StringTable.GetString1125(), StringTable.CachedText1480()) & StringTable.GetStringSlot2383() & IIf(Expand, StringTable.CachedText1528(), StringTable.DefaultText()))
                            objWrite.Write(TABlist & StringTable.GetString5020() & ReportHelpers.FormatNumberValue(secRead(StringTable.CachedString732()).ToString(), StringTable.CachedText1523()).Trim() & StringTable.GetString1076() & IIf(Expand, StringTable.CachedText1528(), StringTable.DefaultText()))
                            ' This field is written only when its Val is nonzero. It is divided by
                            ' 100 and rounded to two places, so 1234 is written as 12.34.
                            If Val(secRead(StringTable.LocalizedText7669()).ToString()) <> 0 Then
                                objWrite.Write(TABlist & StringTable.StringAt18026() & Math.Round(secRead(StringTable.LocalizedText7669()) / 100, 2).ToString() & StringTable.GetString1076() & IIf(Expand, StringTable.CachedText1528(), StringTable.DefaultText()))
                            End If
                            objWrite.Write(TABlist & StringTable.StringAt18027() & IIf(Expand, StringTable.CachedText1528(), StringTable.DefaultText()))
                        Catch ex As Exception

                        End Try
                        ' Per-key entries are written in list order and numbered from 1 (count1 +
                        ' 1). Slot 1 is formatted with NoMoneyMemberID and slot 0 with
                        ' GetString5799.
                        For count1 = 0 To SumOfPeopleList.Count - 1 Step 1
                            Try
                                TABCount += 1
                                TABlist = Space(TABCount * 2)
                                TABlist = IIf(Expand, TABlist, TABlist.Trim)
                                objWrite.Write(TABlist & StringTable.GetStringSlot2379() & IIf(Expand, StringTable.CachedText1528(), StringTable.DefaultText()))
                                TABCount += 1
                                TABlist = Space(TABCount * 2)
                                TABlist = IIf(Expand, TABlist, TABlist.Trim)
                                objWrite.Write(TABlist & StringTable.StringAt18028() & count1 + 1 & StringTable.GetString1076() & IIf(Expand, StringTable.CachedText1528(), StringTable.DefaultText()))
                                objWrite.Write(TABlist & StringTable.StringAt18029() & IIf(Expand, StringTable.CachedText1528(), StringTable.DefaultText()))
                                TABCount += 1
                                TABlist = Space(TABCount * 2)
                                TABlist = IIf(Expand, TABlist, TABlist.Trim)
                                objWrite.Write(TABlist & StringTable.GetString5021() & ReportHelpers.FormatNumberValue(SumOfPeopleList(count1)(1), NoMoneyMemberID).Trim() & StringTable.GetString1076() & IIf(Expand, StringTable.CachedText1528(), StringTable.DefaultText()))
                                objWrite.Write(TABlist & StringTable.StringAt18030() & ReportHelpers.FormatNumberValue(SumOfPeopleList(count1)(0), StringTable.GetString5799()) & StringTable.GetString1076() & IIf(Expand, StringTable.CachedText1528(), StringTable.DefaultText()))
                                ' When the method column equals SelfMethodText, one product of
                                ' slot 1 and slot 0 divided by 100 is written. Otherwise the
                                ' product is split into two equal halves divided by 200. Slot 1 =
                                ' 50 and slot 0 = 30 give 15, or 7.5 and 7.5.
                                If secRead(StringTable.CachedText1315()).ToString = StringTable.SelfMethodText() Then
                                    objWrite.Write(TABlist & StringTable.GetString5022() & ReportHelpers.FormatNumberValue(SumOfPeopleList(count1)(1) * SumOfPeopleList(count1)(0) / 100, NoMoneyMemberID).Trim() & StringTable.GetString1076() & IIf(Expand, StringTable.CachedText1528(), StringTable.DefaultText()))
                                Else
                                    objWrite.Write(TABlist & StringTable.GetString5023() & ReportHelpers.FormatNumberValue(SumOfPeopleList(count1)(1) * SumOfPeopleList(count1)(0) / 200, NoMoneyMemberID).Trim() & StringTable.GetString1076() & IIf(Expand, StringTable.CachedText1528(), StringTable.DefaultText()))
                                    objWrite.Write(TABlist & StringTable.GetString5024() & ReportHelpers.FormatNumberValue(SumOfPeopleList(count1)(1) * SumOfPeopleList(count1)(0) / 200, NoMoneyMemberID).Trim() & StringTable.GetString1076() & IIf(Expand, StringTable.CachedText1528(), StringTable.DefaultText()))
                                End If
                                objWrite.Write(TABlist & StringTable.StringAt18031() & ReportHelpers.FormatNumberValue(SumOfPeopleList(count1)(2), NoMoneyMemberID).Trim() & IIf(Expand, StringTable.CachedText1528(), StringTable.DefaultText()))
                                ' The entry raises TABCount by three and these lines lower it by
                                ' two. Only non-last entries drop the third level here, so after
                                ' the loop TABCount sits one level above the row block when there
                                ' was at least one entry.
                                TABCount -= 1
                                TABlist = Space(TABCount * 2)
                                TABlist = IIf(Expand, TABlist, TABlist.Trim)
                                objWrite.Write(TABlist & StringTable.GetStringSlot2483() & IIf(Expand, StringTable.CachedText1528(), StringTable.DefaultText()))
                                TABCount -= 1
                                TABlist = Space(TABCount * 2)
                                TABlist = IIf(Expand, TABlist, TABlist.Trim)
                                If count1 < SumOfPeopleList.Count - 1 Then
                                    objWrite.Write(TABlist & StringTable.GetStringSlot2391() & IIf(Expand, StringTable.CachedText1528(), StringTable.DefaultText()))
                                    TABCount -= 1
                                    TABlist = Space(TABCount * 2)
                                    TABlist = IIf(Expand, TABlist, TABlist.Trim)
                                End If
                            Catch ex As Exception

                            End Try
                        Next
                        ' This closes the list opened by the entries and removes the extra level
                        ' the last entry kept. With no entries it is skipped, which leaves the row
                        ' at the same depth either way.
                        If SumOfPeopleList.Count > 0 Then
                            objWrite.Write(TABlist & StringTable.GetStringSlot2483() & IIf(Expand, StringTable.CachedText1528(), StringTable.DefaultText()))
                            TABCount -= 1
                        End If
                        TABlist = Space(TABCount * 2)
                        TABlist = IIf(Expand, TABlist, TABlist.Trim)
                        objWrite.Write(TABlist & StringTable.GetStringSlot2359() & IIf(Expand, StringTable.CachedText1528(), StringTable.DefaultText()))
                        ' After this decrement the row has raised TABCount by exactly one net
                        ' level. Both the group-change code and the end-of-section code depend on
                        ' that.
                        TABCount -= 1
                        TABlist = Space(TABCount * 2)
                        TABlist = IIf(Expand, TABlist, TABlist.Trim)
                        checkFirst += 1
                        objWrite.Write(TABlist & StringTable.GetStringSlot2483() & IIf(Expand, StringTable.CachedText1528(), StringTable.DefaultText()))
                    End If
                    ' An exception from a row's filter, its secondary query or the list's
                    ' accumulation closes the main reader and disposes its command. It is then
                    ' rethrown to the outer handler, so the remaining rows are not read.
                    App.Forms2.MainForm.ProgressForm().PerformStep()
                Catch ex As Exception
                    secRead.Close()
                    secCmd.Dispose()
                    Throw
                End Try
            End While

            ' On normal completion the main reader is closed here, because the catch above only
            ' runs on error.
            secRead.Close()
            secCmd.Dispose()
            ' Closing text is written only if some row was written, so a section with no accepted
            ' rows adds nothing after its count query.
            If checkFirst > 0 Then
                TABCount -= 1
                TABlist = Space(TABCount * 2)
                TABlist = IIf(Expand, TABlist, TABlist.Trim)
                objWrite.Write(TABlist & StringTable.GetStringSlot2359() & IIf(Expand, StringTable.CachedText1528(), StringTable.DefaultText()))
                TABCount -= 1
                TABlist = Space(TABCount * 2)
                TABlist = IIf(Expand, TABlist, TABlist.Trim)
                objWrite.Write(TABlist & StringTable.GetStringSlot2483() & IIf(Expand, StringTable.CachedText1528(), StringTable.DefaultText()))
                objWrite.Write(TABlist & StringTable.GetStringSlot2359() & IIf(Expand, StringTable.CachedText1528(), StringTable.DefaultText()))
                ' The separator is returned instead of the incoming TABStr so that whatever the
                ' caller writes next follows this section.
                TABStr = StringTable.GetString1076()
            End If
            App.Forms2.MainForm.ProgressForm().Close()
        Catch ex As Exception
            ' Errors that reach the per-row handling or occur outside it end the section with a
            ' message, and TABStr is returned as received unless it was already changed.
            MsgBox(StringTable.StringAt18036() & Err.Description)
        End Try
        Return TABStr
    End Function

#End Region

End Class
End Namespace
