' Builds one record block of a fixed-width text report and appends it line by line to a buffer
' tied to this form's window handle through ReportHelpers.AppendToBuffer. PrintReport gets its
' running state from the caller by reference: whether the header is out, the next serial number,
' the line count on the current page, the page and grand total arrays, and the page number. The
' caller must therefore call it once per record, in order, with the same variables. Each call
' prints the header if needed, adds the record's values to the page totals, writes one line per
' detail row from LoadRecords, then a summary line. Past 58 lines, PrintRow prints the page totals
' between ruled lines, a form feed follows, page totals roll into grand totals and the header
' repeats.
Imports Excel = Microsoft.Office.Interop.Excel
Imports MessagingToolkit.Barcode
Imports MessagingToolkit.QRCode.Codec
Imports MessagingToolkit.QRCode.Codec.Data
Imports Localization

Namespace App.Forms
Partial Public Class ReportForm
    Inherits System.Windows.Forms.Form

#Region "Welding Report Printing"

    ''' <summary>
    ''' All arguments are late-bound Objects, so the arithmetic and comparisons below use Visual
    ''' Basic runtime conversion. A reportMode of 1 keeps six record values as separate page-total
    ''' columns, and any other mode folds them into one column. Mode 2 also prints a percentage
    ''' column on each detail row.
    ''' </summary>
    Public Function PrintReport(reportMode As Object, ByRef headerPrinted As Object, record As Object, headerLines As Object, ByRef serialNo As Object, ByRef lineCount As Object, ByRef grandTotals As Object, ByRef pageTotals As Object, ByRef pageNo As Object, filterValue As Object, lineWidth As Object) As Object
        Dim lineText, indentWidth, detailTotal, rowIndex, index As Object

        ' Sums field 9 × field 3 × field 4 / 100 over the detail rows, and only mode 2 adds to it.
        Dim percentTotal As Double = 0

        Dim recordCount As Integer = 0
        Dim details As New ArrayList
        ' headerPrinted is ByRef, so the header prints here only until the flag is set; later
        ' pages get their header from the page-break code below.
        If Not headerPrinted Then
            headerPrinted = True
            ' Prints entries 1 up to one less than the value read through StringTable.aot(), so
            ' entry 0 is skipped.
            For index = 1 To CallByName(headerLines, StringTable.aot(), CallType.Get) - 1
                ReportHelpers.AppendToBuffer(Me.Handle, headerLines(index))
            Next
            ' lineCount starts at the number of header lines just printed: a bound of 6 prints
            ' entries 1 to 5 and sets lineCount to 5.
            lineCount = CallByName(headerLines, StringTable.aot(), CallType.Get) - 1
        End If
        '\\End Print Table Header
        pageTotals(_codeOneD) += CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.bJ())
        pageTotals(_codeTwoD) += CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.CachedString29104())
        pageTotals(_codeThreeC) += CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.CachedString29105())
        pageTotals(_codeFourD) += CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.CachedString29095())
        pageTotals(_codeFiveD) += CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.CachedString29094())
        pageTotals(_codeSixD) += CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.CachedString29097())
        pageTotals(_codeSevenD) += CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.CachedString29096())
        ' Mode 1 keeps these six values in their own page-total columns.
        If reportMode = 1 Then
            pageTotals(_codeTenD) += CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.CachedText1436())
            pageTotals(_codeElevenD) += CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.SE())
            pageTotals(_codeTwelveD) += CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.CachedString700())
            pageTotals(_codeThirteenD) += CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.LazyString2010())
            pageTotals(_batchColumn) += CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.CachedText1434())
            pageTotals(_codeFifteenD) += CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.StringAt6411())
        Else
            ' Every other mode sums the same six values into _codeTenD alone, so 1, 2, 0, 0, 3 and
            ' 4 add 10.
            pageTotals(_codeTenD) += CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.CachedText1436()) + CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.SE()) + CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.CachedString700()) + CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.LazyString2010()) + CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.CachedText1434()) + CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.StringAt6411())
        End If
        lineText = StringTable.A()
        ' The serial number is formatted, padded to width 3, then incremented, and the ByRef
        ' argument carries it to the next record.
        lineText += DataHelpers.A(DataHelpers.a(ReportHelpers.FormatNumberValue(serialNo, StringTable.CachedString29252())), 3, " "c) : serialNo += 1 : lineText += Space(1) 'Seam ID
        lineText += DateHelper.FormatMonthDay(CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.dR())) : lineText += Space(1) 'Loop No
        lineText += DataHelpers.A(CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.GetCachedString7866()), 12, " "c) : lineText += Space(1) 'Loop Name
        lineText += DataHelpers.A(DataHelpers.A(DataHelpers.DataConnection.agpu, StringTable.PL() & CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.LazyString2009()), True), 21, " "c) : lineText += Space(2) 'Welder
        lineText += DataHelpers.A(DataHelpers.A(DataHelpers.DataConnection.agpu, StringTable.PL() & CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.GetString837()), True), 15, " "c) : lineText += Space(1) 'WPS
        ' Records the width of the record prefix so later detail rows can start with that many
        ' spaces and line up under the first row.
        indentWidth = Len(lineText)
        'Table Detail
        details = New ArrayList
        detailTotal = 0
        ' details, detailTotal and recordCount are read after this call as what LoadRecords
        ' produced for this record and filterValue.
        Call Me.LoadRecords(details, detailTotal, recordCount, CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.aQ()), filterValue, record)
        pageTotals(_codeSixteenD) += detailTotal
        pageTotals(_codeSeventeenD) += recordCount
        ' Each detail row is indexed by position 1 to 9. The first row goes on the same line as
        ' the record prefix, and later rows go on indented lines.
        For rowIndex = 0 To details.Count - 1
            lineText += ReportHelpers.FormatNumberValue(details(rowIndex)(1), StringTable.GetStringSlot2489()) : lineText += Space(1) 'ASBM No.
            lineText += DataHelpers.A(details(rowIndex)(5), 8, " "c) : lineText += Space(2) 'Box type
            lineText += DataHelpers.A(details(rowIndex)(8), 13, " "c) : lineText += Space(1) 'Box No
            lineText += ReportHelpers.FormatNumberValue(details(rowIndex)(6), StringTable.LookupString15360()) : lineText += Space(1)   'Cable OD
            lineText += ReportHelpers.FormatNumberValue(details(rowIndex)(3), StringTable.CachedString29274()) : lineText += Space(1)   'Contract CL/M
            lineText += ReportHelpers.FormatNumberValue(details(rowIndex)(4), StringTable.GetString5828()) : lineText += Space(1)   'Conduit
            ' When field 7 is 2, field 6 is used in place of field 3. For example, field 6 = 1.5
            ' and field 4 = 10 give 15.
            lineText += ReportHelpers.FormatNumberValue(IIf(details(rowIndex)(7) = 2, details(rowIndex)(6), details(rowIndex)(3)) * details(rowIndex)(4), StringTable.bbk()) 'Conduit Qty
            If reportMode = 2 Then
                lineText += Space(1)
                lineText += ReportHelpers.FormatNumberValue(details(rowIndex)(9), StringTable.GetString5799()) : lineText += Space(1)  'JBPM No
                ' Field 9 is a percentage of field 3 × field 4. For example, 20 × (5 × 10) / 100
                ' prints 10, and the same amount is added to percentTotal.
                lineText += ReportHelpers.FormatNumberValue(details(rowIndex)(9) * (details(rowIndex)(3) * details(rowIndex)(4)) / 100, StringTable.bbk())
                percentTotal += details(rowIndex)(9) * details(rowIndex)(3) * details(rowIndex)(4) / 100
            End If
            If details.Count > 0 Then
                ' Every detail line counts toward the page. The page breaks once lineCount exceeds
                ' 58, which is the 59th line.
                ReportHelpers.AppendToBuffer(Me.Handle, lineText) : lineCount += 1
                If lineCount > 58 Then
                    'Table Header
                    ReportHelpers.AppendToBuffer(Me.Handle, DataHelpers.a(StringTable.CachedText1480(), lineWidth))
                    ' Page totals are printed through PrintRow before they are rolled over and
                    ' cleared below, so this order must hold.
                    Me.PrintRow(reportMode, Me.Handle, pageTotals)
                    ReportHelpers.AppendToBuffer(Me.Handle, DataHelpers.a(StringTable.CachedText1480(), lineWidth))
                    ReportHelpers.AppendToBuffer(Me.Handle, ReportHelpers.FormFeedChar)
                    'End Table Header
                    For index = 1 To CallByName(pageTotals, StringTable.aot(), CallType.Get) - 1
                        ' Grand totals take the page totals from index 1 upward, and each page
                        ' slot is zeroed for the next page. Index 0 is not touched.
                        grandTotals(index) += pageTotals(index)
                        pageTotals(index) = 0
                    Next
                    ' pageNo is ByRef, so the caller sees the new page number.
                    pageNo += 1
                    For index = 1 To CallByName(headerLines, StringTable.aot(), CallType.Get) - 1
                        ReportHelpers.AppendToBuffer(Me.Handle, headerLines(index))
                    Next
                    ' The new page restarts its count at the number of header lines, as on the
                    ' first page.
                    lineCount = CallByName(headerLines, StringTable.aot(), CallType.Get) - 1
                End If
                ' The next detail row starts with indentWidth blanks in place of the record
                ' prefix.
                lineText = Space(CInt(indentWidth))
            End If
        Next

        If reportMode = 1 Then
            ' With no detail rows, lineText still holds the record prefix, and 65 blanks fill the
            ' detail columns so the summary values land in their columns.
            If details.Count = 0 Then 'make sure space.5.1.1
                lineText += Space(65)
            Else
                ' Replaces the last row's text. With indentWidth 60 this gives 112 blanks, then
                ' detailTotal, which lands in the space before the remaining columns.
                lineText = Space(indentWidth + 65 - 13)
                lineText += ReportHelpers.FormatNumberValue((detailTotal), StringTable.CachedText1523())
            End If


            ' A zero value prints 11 blanks in place of a number, which keeps the columns after it
            ' aligned.
            If CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.CachedString29105()) <> 0 Then
                lineText += ReportHelpers.FormatNumberValue((CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.CachedString29105())), StringTable.bbk())
            Else
                lineText += Space(11)
            End If
            lineText += Space(1)
            ' Two record fields are added and printed as one column.
            lineText += ReportHelpers.FormatNumberValue((CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.CachedString29095()) + CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.CachedString29097())), StringTable.bbk())  'Total Ut Pt
            lineText += Space(1)
            lineText += ReportHelpers.FormatNumberValue(CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.CachedText1436()), StringTable.CachedString18220())
            lineText += Space(1)
            lineText += ReportHelpers.FormatNumberValue(CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.SE()), StringTable.CachedString18220())
            lineText += Space(1)
            lineText += ReportHelpers.FormatNumberValue(CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.CachedString700()), StringTable.CachedString18220())
            lineText += Space(1)
            lineText += ReportHelpers.FormatNumberValue(CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.LazyString2010()), StringTable.CachedString18220())
            lineText += Space(1)
            lineText += ReportHelpers.FormatNumberValue(CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.CachedText1434()), StringTable.CachedString18220())
            lineText += Space(1)
            lineText += ReportHelpers.FormatNumberValue(CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.GetStringSlot2512()), StringTable.GetString5799())
            lineText += Space(1)
            lineText += ReportHelpers.FormatNumberValue(CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.bJ()), StringTable.CachedString18257())
        Else
            'Col V
            pageTotals(_codeElevenD) += percentTotal
            If details.Count = 0 Then 'make sure space.5.1.1
                lineText += Space(65)
                ' With no detail rows, 65 plus 18 blanks cover the detail columns and the
                ' percentage column.
                lineText += Space(18)
            Else
                lineText = Space(indentWidth + 65 - 13)
                lineText += ReportHelpers.FormatNumberValue((detailTotal), StringTable.CachedText1523())
                lineText += Space(7)
                lineText += ReportHelpers.FormatNumberValue(percentTotal, StringTable.bbk())
            End If
            lineText += ReportHelpers.FormatNumberValue((CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.CachedString29105())), StringTable.bbk())
            lineText += Space(1)
            ' Prints percentTotal less a percentage of itself. For example, percentTotal 10 and a
            ' field value of 20 give 10 − 2 = 8.
            lineText += ReportHelpers.FormatNumberValue(percentTotal - CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.CachedString29104()) * percentTotal / 100, StringTable.bbk())
            ' The same net amount is added to _codeTwelveD, so the page total matches the printed
            ' column.
            pageTotals(_codeTwelveD) += percentTotal - CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.CachedString29104()) * percentTotal / 100
            lineText += Space(1)
            lineText += ReportHelpers.FormatNumberValue((CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.CachedString29095()) + CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.CachedString29097())), StringTable.bbk())  'Total Ut Pt
            lineText += Space(1)
            ' The six record values are summed and printed as one column, which matches the single
            ' _codeTenD total in this mode.
            lineText += ReportHelpers.FormatNumberValue(CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.CachedText1436()) + CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.SE()) + CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.CachedString700()) + CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.LazyString2010()) + CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.CachedText1434()) + CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.GetStringSlot2512()), StringTable.CachedString18220())
            lineText += Space(1)
            lineText += ReportHelpers.FormatNumberValue(CallByName(record, StringTable.StringAt32653(), CallType.Get, StringTable.bJ()), StringTable.CachedString18257())
        End If
        ' The summary line and the line after it both count toward the 58-line page limit.
        ReportHelpers.AppendToBuffer(Me.Handle, lineText) : lineCount += 1
        ReportHelpers.AppendToBuffer(Me.Handle, StringTable.GetString1155()) : lineCount += 1

        ' Repeats the page break after the summary, so a record block ending near the bottom still
        ' closes the page with its totals.
        If lineCount > 58 Then
            'Table Header
            ReportHelpers.AppendToBuffer(Me.Handle, DataHelpers.a(StringTable.CachedText1480(), lineWidth))
            Me.PrintRow(reportMode, Me.Handle, pageTotals)
            ReportHelpers.AppendToBuffer(Me.Handle, DataHelpers.a(StringTable.CachedText1480(), lineWidth))
            ReportHelpers.AppendToBuffer(Me.Handle, ReportHelpers.FormFeedChar)
            'End Table Header
            For index = 1 To CallByName(pageTotals, StringTable.aot(), CallType.Get) - 1
                grandTotals(index) += pageTotals(index)
                pageTotals(index) = 0
            Next
            pageNo += 1
            For index = 1 To CallByName(headerLines, StringTable.aot(), CallType.Get) - 1
                ReportHelpers.AppendToBuffer(Me.Handle, headerLines(index))
            Next
            lineCount = CallByName(headerLines, StringTable.aot(), CallType.Get) - 1
        End If
        ' Every path returns True, so the caller cannot tell from the result whether a page break
        ' happened.
        Return True
    End Function

#End Region
End Class
End Namespace
