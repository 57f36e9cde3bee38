' Builds a report as an array of 26-slot rows from one OleDb query whose text joins string-table
' fragments with the fiscal year, a filter value and the report type. The reader is walked once.
' Consecutive records that share a key are folded into one output row. The key is code and date,
' plus group text from 2018, plus subgroup and category for types 2 and 7 from 2019. Descriptive
' fields come from the first record of each group, while five amounts are summed over every record
' in it. A row is written only when the next group begins, so the last group is flushed after the
' loop, and the command and reader on DataHelpers.ConnectionHolder3 are passed to
' DataHelpers.ExecuteNonQuery before returning.
Imports System.Runtime.InteropServices
Imports System.Math
Imports System.Management
Imports MessagingToolkit.QRCode.Codec
Imports MessagingToolkit.QRCode.Codec.Data
Imports Microsoft.Office.Interop.Word
Imports System.ComponentModel
Imports mySWTOOL.melraRel
Imports myGTOOL
Imports MessagingToolkit.Barcode
Imports MessagingToolkit.Barcode.EAN13
Imports Newtonsoft.Json
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class MainForm3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns an Object holding an array of Object arrays. Row slots: 0 a one-based serial, 1-5
    ''' and 16 details, 6 the code, 9-13 totals, 15 the date, 17 a marker, 18 the quantity, 19 the
    ''' type, then 20 extra, 21 group, 22 subgroup, 23 category, 24 note and 25 remark text. The
    ''' reportType argument is reassigned while reading, so later checks use record types rather
    ''' than the value passed in.
    ''' </summary>
    Public Function BuildReport(reportType As Integer) As Object
        Dim currentRow As Integer = 0
        Dim rows As Object = Nothing
        Dim previousDate As String = StringTable.EmptyValue()
        Dim currentDate As String = StringTable.EmptyValue()
        Dim previousCode As String = StringTable.EmptyValue()
        Dim detail1 As String = StringTable.EmptyValue()
        Dim noteText As String = StringTable.EmptyValue()
        Dim remarkText As String = StringTable.EmptyValue()
        Dim categoryText As String = StringTable.EmptyValue()
        ' isNewGroup and the previous-key variables below carry state from one record to the next;
        ' they start empty, so the first record with any key value opens a group without flushing
        ' anything.
        Dim isNewGroup As Boolean = True
        Dim groupText As String = StringTable.EmptyValue()
        Dim extraText As String = StringTable.EmptyValue()
        Dim subGroupText As String = StringTable.EmptyValue()
        Dim detail2, detail3, detail4, detail5, detailCode As String
        Dim rowValues() As Object

        ' The report type is concatenated into the SQL text itself, along with
        ' DataHelpers.FiscalYear and DataHelpers.FilterValue.
        Dim sql As String = StringTable.GetString13089() & DataHelpers.FiscalYear & StringTable.GetString9280() & DataHelpers.FilterValue & StringTable.GetString12998() & reportType

        sql += StringTable.GetString13097()

        Try
            ' A placeholder row is stored at index 0 before reading; it is what the caller
            ' receives when no record opens a group, because the final flush is then skipped.
            ReDim Preserve rows(currentRow)
            ReDim rowValues(25)
            rowValues(16) = StringTable.EmptyValue()
            rowValues(17) = StringTable.EmptyValue()
            rowValues(20) = StringTable.EmptyValue()
            rowValues(21) = StringTable.EmptyValue()
            rowValues(22) = StringTable.EmptyValue()
            rowValues(23) = StringTable.EmptyValue()
            rowValues(24) = StringTable.EmptyValue()
            rowValues(25) = StringTable.EmptyValue()
            ' Slots 0-8 get the empty value and 9-14 get 0.0, then 14 is set back to empty,
            ' leaving only the five total slots 9-13 as numeric zero.
            For _rowIndex = 0 To 14
                rowValues(_rowIndex) = IIf(_rowIndex >= 9, 0.0, StringTable.EmptyValue())
            Next
            rowValues(14) = StringTable.EmptyValue()
            rowValues(15) = StringTable.EmptyValue()
            rows(currentRow) = rowValues

            Dim lineText As String = StringTable.EmptyValue()
            Dim quantity As Integer = 0
            Dim hasPending As Boolean = False
            Dim total1, total2, total3, total4, total5 As Double

            total1 = 0
            total2 = 0
            total3 = 0
            total4 = 0
            total5 = 0

            ' currentRow starts at -1 because it is incremented when a group opens, not when it is
            ' written; the first group therefore lands at index 0 and replaces the placeholder
            ' when flushed.
            currentRow = -1
            previousCode = StringTable.EmptyValue()
            detail1 = StringTable.EmptyValue()
            previousDate = StringTable.EmptyValue()
            noteText = StringTable.EmptyValue()
            remarkText = StringTable.EmptyValue()

            detail2 = StringTable.EmptyValue()
            detail3 = StringTable.EmptyValue()
            detail4 = StringTable.EmptyValue()
            detail5 = StringTable.EmptyValue()
            detailCode = StringTable.EmptyValue()

            ' Command and reader are kept on the shared ConnectionHolder3 so the closing call
            ' after the Try can reach them even when the read loop ends through the error handler.
            DataHelpers.ConnectionHolder3.Command = New System.Data.OleDb.OleDbCommand(sql, DataHelpers.ConnectionHolder3.Connection)
            DataHelpers.ConnectionHolder3.Reader = DataHelpers.ConnectionHolder3.Command.ExecuteReader()

            While DataHelpers.ConnectionHolder3.Reader.Read()

                currentDate = StringTable.EmptyValue()
                lineText = StringTable.EmptyValue()
                Try
                    lineText = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13098()).ToString
                Catch
                End Try
                ' reportType is the argument on the first record and the previous record's type
                ' afterwards. When it is 1, DataHelpers.RunCounter is used as every record's date,
                ' so dates do not split groups. Otherwise the date column is formatted through
                ' ToolModule.SetDateInShowFormat and AdjustLevel, and any failure leaves the date
                ' empty.
                If reportType = 1 Then
                    currentDate = DataHelpers.RunCounter
                Else
                    Try
                        currentDate = AdjustLevel(ToolModule.SetDateInShowFormat(DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13001())))
                    Catch

                    End Try
                End If

                ' Grouping depends on the fiscal year. From 2019, records of type 2 or 7 compare
                ' code, date, trimmed group and subgroup text, and category ignoring case. Other
                ' 2019+ records and all 2018 records compare code, date and group text; earlier
                ' years compare only code and date. These lookups have no inner Try, so a missing
                ' column ends the loop through the outer handler. previousCode is stored trimmed
                ' but compared with the column as read.
                If DataHelpers.FiscalYear >= 2019 Then
                    If DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetCachedString3005()) = 2 Or DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetCachedString3005()) = 7 Then
                        isNewGroup = IIf(previousCode <> DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13009()) Or _
                                    previousDate <> currentDate Or _
                                    groupText <> DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13099()).ToString.Trim Or _
                                    subGroupText <> DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13100()).ToString.Trim Or _
                                    categoryText.ToUpper <> DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13000()).ToString.Trim.ToUpper, _
                                True, _
                                False)
                    Else
                        isNewGroup = IIf(previousCode <> DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13009()) Or _
                                    previousDate <> currentDate Or _
                                    groupText <> DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13099()).ToString.Trim, _
                                True, _
                                False)
                    End If
                ElseIf DataHelpers.FiscalYear >= 2018 Then
                    isNewGroup = IIf(previousCode <> DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13009()) Or _
                                    previousDate <> currentDate Or _
                                    groupText <> DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13099()).ToString.Trim, _
                            True, _
                            False)
                Else
                    isNewGroup = IIf(previousCode <> DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13009()) Or _
                                   previousDate <> currentDate, _
                               True, _
                               False)
                End If

                ' hasPending tells whether an open group exists to flush; it is false only while
                ' every key variable that year uses still holds its initial empty value.
                hasPending = False
                If isNewGroup Then

                    If DataHelpers.FiscalYear >= 2019 Then
                        hasPending = previousCode <> StringTable.EmptyValue() Or previousDate <> StringTable.EmptyValue() Or groupText <> StringTable.EmptyValue() Or subGroupText <> StringTable.EmptyValue() Or categoryText <> StringTable.EmptyValue()
                    ElseIf DataHelpers.FiscalYear >= 2018 Then
                        hasPending = previousCode <> StringTable.EmptyValue() Or previousDate <> StringTable.EmptyValue() Or groupText <> StringTable.EmptyValue()
                    Else
                        hasPending = previousCode <> StringTable.EmptyValue() Or previousDate <> StringTable.EmptyValue()
                    End If
                    If hasPending Then
                        ' ReDim Preserve grows the outer array to currentRow + 1 elements and
                        ' keeps earlier rows. For example, when the second group starts currentRow
                        ' is still 0, so the first group's totals go to rows(0) and currentRow
                        ' then becomes 1.
                        ReDim Preserve rows(currentRow)
                        ReDim rowValues(25)
                        ReportHelpers.FillArrayRange(rowValues, StringTable.EmptyValue(), 0)
                        rows(currentRow) = rowValues
                        ' The serial is one-based: the row at index 0 shows 1.
                        rows(currentRow)(0) = currentRow + 1

                        ' reportType here was set from the previous record at the end of the last
                        ' pass, which is the last record of the group being flushed.
                        rows(currentRow)(19) = reportType
                        Try
                            rows(currentRow)(1) = detail1
                            rows(currentRow)(2) = detail2
                            rows(currentRow)(3) = detail3
                            rows(currentRow)(4) = detail4
                            rows(currentRow)(5) = detail5
                            If DataHelpers.FiscalYear >= 2014 Then
                                rows(currentRow)(16) = detailCode
                            End If
                        Catch

                        End Try
                        ' Code, date, quantity and details all come from the variables captured
                        ' when the flushed group opened, not from the current record.
                        rows(currentRow)(6) = previousCode
                        rows(currentRow)(7) = StringTable.EmptyValue()
                        rows(currentRow)(8) = StringTable.EmptyValue()
                        rows(currentRow)(9) = total1
                        rows(currentRow)(10) = total2
                        rows(currentRow)(11) = total3
                        rows(currentRow)(12) = total4
                        rows(currentRow)(13) = total5
                        rows(currentRow)(14) = StringTable.EmptyValue()
                        rows(currentRow)(15) = previousDate

                        ' Val reads only the leading numeric part of the date and gives 0 for an
                        ' empty one. An undated group therefore gets the marker whenever
                        ' RunCounter is above zero, while a date taken from RunCounter compares
                        ' equal and gets none.
                        If Val(previousDate) < DataHelpers.RunCounter Then
                            rows(currentRow)(17) = StringTable.GetString1018()
                        End If
                        ' Quantity is the value on the group's opening record and is not summed.
                        rows(currentRow)(18) = quantity
                        Try
                            rows(currentRow)(20) = extraText
                            rows(currentRow)(21) = groupText
                        Catch

                        End Try
                        Try
                            ' Subgroup and category slots are filled only from 2019 and only for
                            ' types 2 and 7; note needs 2020 and type 7, remark 2020 and any type
                            ' but 1.
                            If DataHelpers.FiscalYear >= 2019 And (reportType = 2 Or reportType = 7) Then
                                rows(currentRow)(22) = subGroupText
                            End If
                        Catch

                        End Try

                        Try
                            If DataHelpers.FiscalYear >= 2019 And (reportType = 2 Or reportType = 7) Then
                                rows(currentRow)(23) = categoryText
                            End If
                        Catch

                        End Try


                        Try
                            If DataHelpers.FiscalYear >= 2020 And reportType = 7 Then
                                rows(currentRow)(24) = noteText
                            End If
                            If DataHelpers.FiscalYear >= 2020 And reportType <> 1 Then
                                rows(currentRow)(25) = remarkText
                            End If

                        Catch

                        End Try


                        ' Totals are cleared only after a flush. The current record's amounts are
                        ' added after this block, so they count toward the group this record
                        ' opens.
                        total1 = 0
                        total2 = 0
                        total3 = 0
                        total4 = 0
                        total5 = 0

                    End If
                    ' Every opening record advances currentRow, including the first (from -1 to
                    ' 0). The keys and details captured below are held until the next boundary
                    ' writes them out.
                    currentRow = currentRow + 1
                    previousDate = currentDate
                    previousCode = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13009()).ToString.Trim
                    ' Val stops at the first character it cannot parse and yields 0 for
                    ' non-numeric text, so CInt receives 0 rather than failing.
                    quantity = CInt(Val(DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13101()).ToString))
                    Try
                        detail1 = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetStringSlot2415()).ToString.Trim
                        detail2 = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString12999()).ToString.Trim
                        detail3 = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13000()).ToString.Trim
                        detail4 = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.StringAt12275()).ToString.Trim
                        detail5 = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13102()).ToString.Trim
                        If DataHelpers.FiscalYear >= 2014 Then
                            ' detailCode reads the same column as the code key, so slot 16 repeats
                            ' slot 6 from 2014 on.
                            detailCode = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13009()).ToString.Trim
                        End If
                    Catch

                    End Try
                    ' Before 2018 group and extra texts stay empty, which keeps them neutral in
                    ' both the boundary test and the pending test.
                    If DataHelpers.FiscalYear >= 2018 Then
                        Try
                            groupText = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13099()).ToString.Trim
                            extraText = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13035()).ToString.Trim
                        Catch

                        End Try
                    End If

                    Try

                        ' This check reads the current record's type column, while the note and
                        ' remark checks below use reportType, which still holds the previous
                        ' record's type. Category reads the same column as detail3.
                        If DataHelpers.FiscalYear >= 2019 And (DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetCachedString3005()) = 2 Or DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetCachedString3005()) = 7) Then
                            subGroupText = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13100()).ToString.Trim
                            categoryText = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13000()).ToString.Trim
                        End If
                    Catch

                    End Try

                    Try
                        If DataHelpers.FiscalYear >= 2020 And reportType = 7 Then
                            noteText = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13103()).ToString.Trim
                        End If
                    Catch

                    End Try

                    Try
                        If DataHelpers.FiscalYear >= 2020 And reportType <> 1 Then
                            remarkText = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13104()).ToString.Trim
                        End If
                    Catch

                    End Try

                End If

                ' reportType is overwritten with each record's type only after the boundary
                ' handling above, which is why flushes and captures in this pass see the previous
                ' record's type.
                reportType = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetCachedString3005())
                ' Every record's five amounts are added with late binding, so a group's totals are
                ' sums over all of its records.
                total1 = total1 + DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13002())
                total2 = total2 + DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13011())
                total3 = total3 + DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13013())
                total4 = total4 + DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13015())
                total5 = total5 + DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13016())
            End While

            hasPending = False
            ' After the loop all five keys are tested, whatever the fiscal year. Keys a year does
            ' not use were never filled, so this agrees with the year-specific tests. If no record
            ' opened a group, currentRow is -1, nothing is flushed and the placeholder row is
            ' returned.
            hasPending = previousCode <> StringTable.EmptyValue() Or previousDate <> StringTable.EmptyValue() Or groupText <> StringTable.EmptyValue() Or subGroupText <> StringTable.EmptyValue() Or categoryText <> StringTable.EmptyValue()
            If hasPending = True Then
                ReDim Preserve rows(currentRow)
                ReDim rowValues(25)
                ReportHelpers.FillArrayRange(rowValues, StringTable.EmptyValue(), 0)
                rows(currentRow) = rowValues
                rows(currentRow)(0) = currentRow + 1
                rows(currentRow)(19) = reportType
                Try

                    ' The condition selects types 4, 5, 6 and those above 7. The reader has
                    ' already returned its last record here. Any exception is swallowed, and the
                    ' next block rewrites slots 1-5 with the captured details either way.
                    If Not (reportType <= 3 Or reportType = 7) Then

                        rows(currentRow)(1) = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetStringSlot2415()).ToString
                        rows(currentRow)(2) = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString12999()).ToString
                        rows(currentRow)(3) = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13000()).ToString
                        rows(currentRow)(4) = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.StringAt12275()).ToString
                        rows(currentRow)(5) = DataHelpers.ConnectionHolder3.Reader.Item(StringTable.GetString13102()).ToString

                    End If
                Catch

                End Try

                ' The rest mirrors the in-loop flush, using the last record's type, so the final
                ' group gets the same slot layout as the others.
                Try
                    rows(currentRow)(1) = detail1
                    rows(currentRow)(2) = detail2
                    rows(currentRow)(3) = detail3
                    rows(currentRow)(4) = detail4
                    rows(currentRow)(5) = detail5
                    If DataHelpers.FiscalYear >= 2014 Then
                        rows(currentRow)(16) = detailCode
                    End If
                Catch

                End Try
                rows(currentRow)(6) = previousCode
                rows(currentRow)(7) = StringTable.EmptyValue()
                rows(currentRow)(8) = StringTable.EmptyValue()
                rows(currentRow)(9) = total1
                rows(currentRow)(10) = total2
                rows(currentRow)(11) = total3
                rows(currentRow)(12) = total4
                rows(currentRow)(13) = total5
                rows(currentRow)(14) = StringTable.EmptyValue()
                rows(currentRow)(15) = previousDate
                If Val(previousDate) < DataHelpers.RunCounter Then
                    rows(currentRow)(17) = StringTable.GetString1018()
                End If
                rows(currentRow)(18) = quantity
                Try
                    rows(currentRow)(21) = groupText
                    rows(currentRow)(20) = extraText
                Catch

                End Try
                Try
                    If DataHelpers.FiscalYear >= 2019 And (reportType = 2 Or reportType = 7) Then
                        rows(currentRow)(22) = subGroupText
                        rows(currentRow)(23) = categoryText
                    End If
                Catch

                End Try
                Try
                    If DataHelpers.FiscalYear >= 2020 And reportType = 7 Then
                        rows(currentRow)(24) = noteText
                    End If
                Catch

                End Try
                Try
                    If DataHelpers.FiscalYear >= 2020 And reportType <> 1 Then
                        rows(currentRow)(25) = remarkText
                    End If

                Catch

                End Try
            End If

        Catch ex As Exception
            ' Errors not caught inside are reported in a critical message box built from
            ' Err.Description. The rows gathered so far are still passed to the closing call and
            ' returned.
            MsgBox(StringTable.GetString13105() & Err.Description, MsgBoxStyle.Critical)
        End Try

        '###################################################################################
        '################# Close Connection ###############################################
        '###################################################################################
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Command, DataHelpers.ConnectionHolder3.Reader, Nothing)
        '###################################################################################
        '###################################################################################
        '###################################################################################
        Return rows
    End Function

End Class
End Namespace
