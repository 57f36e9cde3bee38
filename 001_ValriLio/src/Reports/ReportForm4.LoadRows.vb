' Builds a merged list of report rows and running totals from OleDb queries. LoadRows runs a query
' built from typeId, the optional subTypeId and a field of the outer reader, fills a ten-slot row
' per record, and merges it into rows by name, code and column 5. Records of the two return type
' pairs subtract from matching rows instead of adding. For two type ids it then adds up to five
' numbered column groups from the outer reader. AccumulateTotals adds the same kinds of amounts
' into a totals array. Both step the main form's progress bar once per record.
Imports mySWTOOL.Draws
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports MessagingToolkit
Imports System.Drawing.Imaging
Imports App.Forms
Imports mySWTOOL
Imports Microsoft.Office.Interop
Imports Localization
Namespace Reports
Partial Public Class ReportForm4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each entry of rows is a ten-slot Object array whose slot 0 is never set. A subTypeId of -1
    ''' leaves the subtype out of the query.
    ''' </summary>
    Private Sub LoadRows(ByRef reader As OleDb.OleDbDataReader, ByRef rows As ArrayList, ByVal typeId As Integer, Optional ByVal subTypeId As Integer = -1)
        Dim index As Integer = 0
        ' isReturn is true only for the pairs Choice88/Choice09 and Choice89/Choice10, and it
        ' switches every merge below from adding to subtracting.
        Dim isReturn As Boolean = (typeId = BalanceTools.Choice88 And subTypeId = BalanceTools.Choice09) Or (typeId = BalanceTools.Choice89 And subTypeId = BalanceTools.Choice10)
        Try
            Dim found As Integer = 0
            ' The subtype clause goes into the SQL only when subTypeId is 0 or more; otherwise
            ' DefaultText is inserted in its place.
            Dim cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand(StringTable.StringAt7187() & typeId & IIf(subTypeId > -1, StringTable.GetStringSlot2435() & subTypeId, StringTable.DefaultText()) & StringTable.StringAt7263() &
            reader(StringTable.GetStringSlot2343()) & StringTable.GetStringSlot2341(), DataHelpers.ConnectionHolder2.connectionString)
            Using dataReader As OleDb.OleDbDataReader = cmd.ExecuteReader
            Do While dataReader.Read
                Try
                    Dim row(9) As Object
                    ' One lookup query runs for each result record, keyed by a value of that
                    ' record, on ConnectionHolder rather than ConnectionHolder2.
                    Using lookupCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand(StringTable.GetString8842() & dataReader(StringTable.LookupString17323()), DataHelpers.ConnectionHolder.connectionString)
                    Using lookupReader As OleDb.OleDbDataReader = lookupCmd.ExecuteReader
                    lookupReader.Read()
                    ' Read is called before the HasRows check, so with no match slots 1 and 2 stay
                    ' Nothing and the row is still merged.
                    If lookupReader.HasRows = True Then
                        row(1) = lookupReader(StringTable.NameColumnKey()).ToString.Trim()
                        Try
                            row(2) = lookupReader(StringTable.GetString4096()).ToString.Trim()
                        Catch ex As Exception

                        End Try
                        ' When the code column comes back equal to DefaultText, the code is taken
                        ' from LookupCode applied to a different lookup column instead.
                        If row(2) = StringTable.DefaultText() Then
                            row(2) = LookupCode(lookupReader(StringTable.StringAt7211()).ToString.Trim())
                        End If
                    End If
                    lookupReader.Close()
                    End Using
                    lookupCmd.Dispose()
                    End Using

                    row(3) = ComputeRowAmount(dataReader)
                    row(4) = dataReader(StringTable.GetStringSlot2460())
                    row(5) = dataReader(StringTable.GetStringSlot2502())
                    row(6) = dataReader(StringTable.AmountColumn1())
                    row(7) = dataReader(StringTable.AmountColumn2())
                    row(8) = dataReader(StringTable.AmountColumn3())
                    row(9) = dataReader(StringTable.GetStringSlot2476())

                    ' Slots 1, 2 and 5 together form the merge key, and the first matching row
                    ' wins. Slot 5 is compared but never summed.
                    found = -1
                    For i As Integer = 0 To rows.Count - 1
                        If rows(i)(1) = row(1) And rows(i)(2) = row(2) And rows(i)(5) = row(5) Then
                            found = i
                            Exit For
                        End If
                    Next
                    ' Example: an existing slot 3 of 100 and a new slot 3 of 30 give 70 for a
                    ' return and 130 otherwise. Slots 4 and 6 to 9 follow the same rule.
                    If found > -1 Then
                        If isReturn = True Then
                            rows(found)(3) = rows(found)(3) - row(3)
                            rows(found)(4) = rows(found)(4) - row(4)
                            rows(found)(6) = rows(found)(6) - row(6)
                            rows(found)(7) = rows(found)(7) - row(7)
                            rows(found)(8) = rows(found)(8) - row(8)
                            rows(found)(9) = rows(found)(9) - row(9)
                        Else
                            rows(found)(3) = rows(found)(3) + row(3)
                            rows(found)(4) = rows(found)(4) + row(4)
                            rows(found)(6) = rows(found)(6) + row(6)
                            rows(found)(7) = rows(found)(7) + row(7)
                            rows(found)(8) = rows(found)(8) + row(8)
                            rows(found)(9) = rows(found)(9) + row(9)
                        End If
                    Else
                        ' A return record with no matching row is dropped rather than added as a
                        ' negative row.
                        If isReturn = False Then
                            rows.Add(row)
                        End If
                    End If
                Catch ex As Exception
                    ' A failure on one record is reported and the loop moves on to the next
                    ' record.
                    MsgBox(Err.Description)
                End Try
                ' Progress steps once per record, whether or not that record failed.
                App.Forms2.MainForm.GetInstance().StepProgress()
            Loop
            dataReader.Close()
            End Using
            cmd.Dispose()

        Catch ex As Exception
            MsgBox(Err.Description)

        End Try

        '-cộng thêm phần đồng giá
        Try
            ' This second pass reads the outer reader, not the query results, and covers numbered
            ' column groups 1 to 5.
            If typeId = BalanceTools.Choice81 Or typeId = BalanceTools.Choice80 Then
                For i As Integer = 1 To 5
                    Try
                    ' A slot counts only when its quantity is non-zero and its key column is
                    ' positive. Any error silently skips that slot.
                    If reader.Item(StringTable.QuantityColumnPrefix() & i) <> 0 And reader(StringTable.GetStringSlot2491() & i) > 0 Then
                        Dim employeeName As String = DataHelpers.ReadScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetStringSlot2488() & reader(StringTable.StringAt17710() & i), True)
                        Dim row(9) As Object
                        'ktra coi nhan vien nay co chua, ko co thi add vao
                        For index = 0 To rows.Count - 1
                            If employeeName = rows(index)(1) And StringTable.CachedText1201() = rows(index)(2) And rows(index)(5) = reader(StringTable.GetStringSlot2491() & i) Then
                                Exit For
                            End If
                        Next
                        ' If no row matched, the For loop leaves index equal to rows.Count. A
                        ' zeroed row is then appended and index is moved to point at it.
                        If index = rows.Count Then
                            row(1) = employeeName
                            row(2) = StringTable.CachedText1201()
                            row(3) = 0
                            row(4) = 0
                            row(5) = reader(StringTable.GetStringSlot2491() & i)
                            row(6) = 0
                            row(7) = 0
                            row(8) = 0
                            row(9) = 0
                            rows.Add(row)
                            index = rows.Count - 1
                        End If
                        ' Only slots 4, 6, 7 and 8 change here; slots 3 and 9 keep their values.
                        If isReturn = True Then
                            rows(index)(4) = rows(index)(4) - reader(StringTable.QuantityColumnPrefix() & i)
                            rows(index)(6) = rows(index)(6) - reader(StringTable.GetStringSlot2493() & i)
                            rows(index)(7) = rows(index)(7) - reader(StringTable.GetStringSlot2494() & i)
                            rows(index)(8) = rows(index)(8) - reader(StringTable.GetStringSlot2495() & i)
                        Else
                            rows(index)(4) = rows(index)(4) + reader(StringTable.QuantityColumnPrefix() & i)
                            rows(index)(6) = rows(index)(6) + reader(StringTable.GetStringSlot2493() & i)
                            rows(index)(7) = rows(index)(7) + reader(StringTable.GetStringSlot2494() & i)
                            rows(index)(8) = rows(index)(8) + reader(StringTable.GetStringSlot2495() & i)
                        End If
                    End If
                    Catch
                    End Try
                Next
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' totals needs at least seven elements. Slots 1 to 6 are added to and slot 0 is not used.
    ''' </summary>
    Private Sub AccumulateTotals(ByRef totals() As Double, ByRef reader As OleDb.OleDbDataReader)
        Try
            ' Records that IsCountedType rejects add nothing but still advance progress.
            If IsCountedType(reader(StringTable.StringAt7246())) = True Then
                totals(1) += reader(StringTable.GetStringSlot2501())
                totals(2) += reader(StringTable.AmountColumn1())
                totals(3) += reader(StringTable.AmountColumn2())
                totals(4) += reader(StringTable.AmountColumn3())
                totals(5) += reader(StringTable.GetString5843())
                totals(6) += reader(StringTable.CachedString732())
                Dim I As Integer = 1
                For I = 1 To 5
                    ' This uses the same slot condition as LoadRows, and each numbered group adds
                    ' its quantity and three amounts into totals 1 to 4.
                    If reader(StringTable.QuantityColumnPrefix() & I) <> 0 And reader(StringTable.GetStringSlot2491() & I) > 0 Then
                        totals(1) += reader(StringTable.QuantityColumnPrefix() & I)
                        totals(2) += reader(StringTable.AmountPrefix1() & I)
                        totals(3) += reader(StringTable.AmountPrefix2() & I)
                        totals(4) += reader(StringTable.AmountPrefix3() & I)
                    End If
                Next
            End If
            ' Progress steps here for each record unless an exception was raised earlier in the
            ' Try.
            App.Forms2.MainForm.GetInstance().StepProgress()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
End Namespace
