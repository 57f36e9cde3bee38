' Produces tabular exports for the period picked on the form. When RadioButtonTwo is checked they
' go into named worksheets of an Excel template; otherwise each section writes its own delimited
' text file in the output folder. A section runs when CheckBoxNineteen or its own check box is
' ticked. Most sections read header rows through an OleDb reader, often open a nested detail
' reader per header row, group detail lines into Object arrays in an ArrayList, and write one row
' per group from row 5. Sections also add counts and sums into class-level accumulator arrays,
' which are reset at the start and written to a summary sheet in Excel mode. Shared locals such as
' rowPointer, arrData, xlsWkSheet and the text holders AptnInvc, OraNm and OraKhac are reassigned
' by each section before use.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports App.Forms
Imports Localization

Namespace Reports
    Partial Public Class ReportForm4
        Inherits Form

        ''' <summary>
        ''' Runs the selected exports in a fixed order: CheckBoxTwentyOne, TwentyTwo, Twenty,
        ''' Thirteen, Fourteen, Fifteen, Sixteen, Seventeen, the CheckBoxNineteen-only quarter
        ''' section, then Eighteen. It then writes the Excel summary sheet and chooses which file to
        ''' show. Most sections swallow their own errors in a Try so later sections still run.
        ''' Anything that escapes reaches the outer Catch, which reports it and shuts Excel down.
        ''' </summary>
        Private Sub ExportReports()
            ' Declared outside the Try so the outer Catch can still reach the Excel instance and
            ' quit it. It stays Nothing in text mode, and the Catch tests for that before calling
            ' Quit.
            Dim xlsExcel As Excel.Application = Nothing
            Try
                ' Each reader-based section that uses it assigns its own filter here before
                ' splicing it into that section's count and select queries.
                Dim filterSql As String = StringTable.GetString0()
                ' Nested IIf picks the period label in this order: month, quarter, year, then a
                ' custom range built from FromDateBox and ToDateBox. For the range, one table
                ' string is replaced by another in each box and a table separator joins them. With
                ' RadioQuarter checked the label is ComboQuarter.Text even if the date boxes hold
                ' values. IIf evaluates every argument, so both date-box Replace calls run in
                ' every case. The label becomes part of every output path below.
                Dim periodText As String = IIf(RadioMonth.Checked, ComboMonth.Text, IIf(RadioQuarter.Checked, ComboQuarter.Text, IIf(RadioYear.Checked, StringTable.GetString4017(), FromDateBox.Text.Replace(StringTable.GetString1125(), StringTable.GetString0()) & StringTable.CachedText1435() & ToDateBox.Text.Replace(StringTable.GetString1125(), StringTable.GetString0()))))
                ' Target of the Excel SaveAs at the end. It joins the output folder, a table
                ' prefix, the code setting from SettingsStore, a separator, the period label and a
                ' suffix. In text mode it is overwritten near the end with the first selected
                ' section's file. In both modes, whether it exists decides if PanelOne is shown.
                Dim saveFile As String = DataHelpers.OutputFolder & StringTable.TextEntry17651() & DataHelpers.SettingsStore(DataHelpers.CodeKey) & StringTable.CachedText1435() & periodText _
                                         & StringTable.GetString4292()

                ' Path of the template workbook under TemplateFolder. Only Excel mode opens it,
                ' and the sections later select its sheets by name.
                Dim saveToFile As String = DataHelpers.TemplateFolder & StringTable.TextEntry17652()

                Dim xlsWkBook As Excel.Workbook = Nothing
                Dim xlsWkSheet As Excel.Worksheet = Nothing
                ' Next worksheet row, or next text line counter; starting at 5 leaves the
                ' template's first four rows alone. Sections compare it with 5 after writing to
                ' tell whether anything was produced. That is why it is advanced in text mode too,
                ' even though text lines have no row address.
                Dim rowPointer As Integer = 5
                ' AptnInvc, OraNm and OraKhac carry text for the current header row. Each section
                ' that writes them assigns them for that row first, so a written row never takes a
                ' value left over from an earlier header.
                Dim OraNm As String = StringTable.GetString0()
                Dim AptnInvc As String = StringTable.GetString0()
                Dim OraKhac As String = StringTable.GetString0()
                ' dataCommand and dtr run each section's outer header query. dr1 and dtrIn1 run
                ' the detail query opened for one header row while dtr is still positioned on it.
                ' Both use ConnectionHolder2, and the detail reader is closed before the outer
                ' loop advances.
                Dim dataCommand As OleDbCommand = Nothing
                Dim dtr As OleDbDataReader = Nothing
                Dim dr1 As OleDbCommand = Nothing
                Dim dtrIn1 As OleDbDataReader = Nothing

                ' Working list of rows; each entry is an Object array whose slot layout depends on
                ' the section. Sections assign a new ArrayList rather than clearing this one, so
                ' arrays kept from an earlier section are left as they were.
                Dim arrData As New ArrayList

                ' Per-section text file paths, each built from OutputFolder, a table prefix, the
                ' period label and a table suffix. sFilexls uses a different suffix and is not a
                ' section output. It collects messages appended by the CheckBoxEighteen section
                ' and is opened with Shell at the end if it exists.
                Dim sFilexls As String = DataHelpers.OutputFolder & StringTable.TextEntry17534() & periodText & StringTable.TextEntry17653()
                Dim sFilexls1 As String = DataHelpers.OutputFolder & StringTable.TextEntry17536() & periodText & StringTable.TextEntry17654()
                Dim sFilexls2 As String = DataHelpers.OutputFolder & StringTable.TextEntry17538() & periodText & StringTable.TextEntry17654()
                Dim sFilexls3 As String = DataHelpers.OutputFolder & StringTable.TextEntry17539() & periodText & StringTable.TextEntry17654()
                Dim sFilexls4 As String = DataHelpers.OutputFolder & StringTable.TextEntry17540() & periodText & StringTable.TextEntry17654()
                Dim sFilexls5 As String = DataHelpers.OutputFolder & StringTable.TextEntry17541() & periodText & StringTable.TextEntry17654()
                Dim sFilexls_IssueRT As String = DataHelpers.OutputFolder & StringTable.TextEntry17655() & periodText & StringTable.TextEntry17654()
                Dim sFilexls_BOM As String = DataHelpers.OutputFolder & StringTable.TextEntry17542() & periodText & StringTable.TextEntry17654()
                Dim sFilexls_MaterialSample As String = DataHelpers.OutputFolder & StringTable.TextEntry17656() & periodText & StringTable.TextEntry17654()
                Dim sFilexls_cocpc As String = DataHelpers.OutputFolder & StringTable.TextEntry17657() & periodText & StringTable.TextEntry17654()
                ' Text line under construction in text mode; each write loop resets or starts it
                ' per row before appending fields.
                Dim chuoicn As String = StringTable.GetString0()
                ' Shared loop index. After a search loop finds no match it ends equal to
                ' arrData.Count, and several grouping steps rely on that value.
                Dim vitriI As Integer = 0
                ' Number format used for every amount column. The same table string is also passed
                ' directly where the header amount column is formatted.
                Dim numberFormat As String = StringTable.CachedText1523()
                ' _settingsPath is a class field, but here it only receives the text file path for
                ' the CheckBoxNineteen-only quarter section, which later writes to it and may
                ' delete it.
                _settingsPath = DataHelpers.OutputFolder & StringTable.TextEntry17658() & periodText & StringTable.TextEntry17654()
                ' Every accumulator is passed to FillArrayRange with 0 and 0 before any section
                ' runs. Sections only ever add into these arrays with +=. The summary block writes
                ' a row only when index 0 is above zero, so a run depends on these calls rather
                ' than on whatever a previous run left behind.
                ReportHelpers.FillArrayRange(_taxableAmounts, 0, 0)
                ReportHelpers.FillArrayRange(_igstAmounts, 0, 0)
                ReportHelpers.FillArrayRange(_sgstAmounts, 0, 0)
                ReportHelpers.FillArrayRange(_cessAmounts, 0, 0)
                ReportHelpers.FillArrayRange(_exemptAmounts, 0, 0)
                ReportHelpers.FillArrayRange(_monthBuffer, 0, 0)
                ReportHelpers.FillArrayRange(_nonGstAmounts, 0, 0)
                ReportHelpers.FillArrayRange(_nilRatedAmounts, 0, 0)
                ReportHelpers.FillArrayRange(_invoiceCounts, 0, 0)
                ReportHelpers.FillArrayRange(_quarterBuffer, 0, 0)
                ReportHelpers.FillArrayRange(_noteCounts, 0, 0)
                ReportHelpers.FillArrayRange(_taxRateAmounts, 0, 0)
                ReportHelpers.FillArrayRange(_reverseChargeAmounts, 0, 0)
                ReportHelpers.FillArrayRange(_annualBuffer, 0, 0)
                ' Excel mode only. Starts a new Excel instance, opens the template, and writes
                ' five company settings into column 2, rows 5 to 9, of a named sheet. The inner
                ' Try ignores a missing sheet or setting so the export goes on. A failure to start
                ' Excel or open the template goes to the outer Catch instead.
                If RadioButtonTwo.Checked Then

                    ' Creates a separate Excel process through interop. It keeps running until
                    ' Quit is called after saving, or in the outer Catch.
                    xlsExcel = New Excel.ApplicationClass
                    xlsExcel.Workbooks.Open(saveToFile)
                    ' Takes the workbook by index from the new instance's Workbooks collection,
                    ' where the template just opened is the only workbook this code has opened.
                    xlsWkBook = xlsExcel.Workbooks(1)
                    Try
                        xlsWkSheet = xlsWkBook.Worksheets(StringTable.TextEntry17659())
                        ' Every cell write in the method uses this late-bound form: CallByName
                        ' sets the property named by LazyString2007 on the cell returned by
                        ' Cells(row, column).
                        CallByName(xlsWkSheet.Cells(5, 2), StringTable.LazyString2007(), CallType.Let, DataHelpers.SettingsStore(DataHelpers.CompanyKey))
                        CallByName(xlsWkSheet.Cells(6, 2), StringTable.LazyString2007(), CallType.Let, DataHelpers.SettingsStore(DataHelpers.CodeKey))
                        CallByName(xlsWkSheet.Cells(7, 2), StringTable.LazyString2007(), CallType.Let, DataHelpers.SettingsStore(DataHelpers.AddressKey))
                        CallByName(xlsWkSheet.Cells(8, 2), StringTable.LazyString2007(), CallType.Let, DataHelpers.SettingsStore(DataHelpers.TaxCodeKey))
                        CallByName(xlsWkSheet.Cells(9, 2), StringTable.LazyString2007(), CallType.Let, DataHelpers.SettingsStore(DataHelpers.PhoneKey))
                    Catch
                    End Try
                End If

                ' Removing the message file first means that, at the end, its presence reflects
                ' only messages appended during this run. The closing Shell call relies on exactly
                ' that.
                If My.Computer.FileSystem.FileExists(sFilexls) Then My.Computer.FileSystem.DeleteFile(sFilexls)

                '---------------------------------------------------------------------

                If CheckBoxNineteen.Checked Or CheckBoxTwentyOne.Checked Then
                    ' Whole-section Try for the first pass. A failure in the count query or in
                    ' opening the reader silently skips the rest of this pass. The second pass
                    ' below sits outside this Try and still runs.
                    Try
                        rowPointer = 5
                        ' Excel mode switches the current sheet. Text mode instead creates or
                        ' overwrites the section file with its header line, because WriteAllText
                        ' with append False replaces any earlier content.
                        If RadioButtonTwo.Checked Then
                            xlsWkSheet = xlsWkBook.Worksheets(StringTable.GetString4714())
                        Else
                            My.Computer.FileSystem.WriteAllText(sFilexls1, StringTable.TextEntry17660(), False)
                        End If

                        ' Filter shared by this section's count query and its header query, so the
                        ' progress maximum matches the rows read.
                        filterSql = StringTable.TextEntry17661()

                        ' Progress maximum comes from a count query with the same filter. Val
                        ' turns text without a leading number into 0 before CInt, giving a maximum
                        ' of 0 instead of an exception.
                        My.Forms.ProgressForm.ProgressBar.Maximum = CInt(Val(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.TextEntry17548() & filterSql, True)))
                        My.Forms.ProgressForm.SetCaption(StringTable.StringEntry10783())

                        ' Outer header query: a table prefix, the section filter and a table
                        ' suffix, run on ConnectionHolder2.
                        dataCommand = New OleDbCommand(StringTable.TextEntry17549() & filterSql & StringTable.GetString8329(), DataHelpers.ConnectionHolder2.connectionString)
                        dtr = dataCommand.ExecuteReader()
                        While dtr.Read()
                            ' Per-header Try. In this pass a failure shows the error, then closes
                            ' the detail reader and disposes its command so the next header row
                            ' can open a fresh one. The progress step for the failing row is
                            ' skipped.
                            Try
                                ' IsIncluded decides, per header row, whether the row belongs to
                                ' the export. Rows it rejects still reach the progress step below.
                                If IsIncluded(dtr(StringTable.StringAt7246())) Then
                                    ' AptnInvc comes from the header row itself when the numeric
                                    ' column is above zero and the text column is not blank.
                                    ' Otherwise it comes from a scalar lookup on ConnectionHolder
                                    ' keyed by another header column. VB And evaluates both sides,
                                    ' so the text column is read even when the first test fails.
                                    If (dtr(StringTable.StringAt6533()) > 0) And (Not dtr(StringTable.StringAt6439()).ToString.Trim() = StringTable.GetString0()) Then
                                        AptnInvc = dtr(StringTable.LocalizedText7613())
                                    Else
                                        AptnInvc = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText1527() & dtr(StringTable.CachedString784()), True)
                                    End If
                                    ' Formatted once per header row here and repeated on every
                                    ' group row written for it.
                                    OraKhac = FormatName(dtr(StringTable.GetStringSlot2417()))
                                    ' This pass keeps only header rows with a non-blank AptnInvc.
                                    ' The CheckBoxTwentyTwo section applies the opposite test to
                                    ' the same lookup, so the two sections split the rows between
                                    ' them.
                                    If Not (AptnInvc.Trim = StringTable.GetString0()) Then

                                        ' OraNm is chosen from the header's type column. Type 4
                                        ' gives one label; type 8 gives one of two labels
                                        ' depending on whether a second column equals a table
                                        ' value; any other type gives a third label.
                                        Select Case dtr(StringTable.GetStringSlot2366())
                                            Case 4
                                                OraNm = StringTable.TextEntry17647()
                                            Case 8
                                                If dtr(StringTable.GetStringSlot2368()).ToString() = StringTable.GetStringSlot2372() Then
                                                    OraNm = StringTable.DecodedText3241()
                                                Else
                                                    OraNm = StringTable.DecodedText3240()
                                                End If
                                            Case Else
                                                OraNm = StringTable.DecodedText3239()
                                        End Select
                                        ' Groups are rebuilt for each header row, so detail lines
                                        ' are never merged across different headers.
                                        arrData = New ArrayList
                                        ' Detail query for this header: table text,
                                        ' BalanceTools.Choice80, more table text, the header's key
                                        ' column value and a table suffix, concatenated into the
                                        ' SQL.
                                        dr1 = New OleDbCommand(StringTable.StringAt7187() & BalanceTools.Choice80 & StringTable.StringAt7263() & dtr(StringTable.GetStringSlot2343()) & StringTable.GetStringSlot2341(), DataHelpers.ConnectionHolder2.connectionString)

                                        dtrIn1 = dr1.ExecuteReader()
                                        While dtrIn1.Read()
                                            ' Slot layout for this section's groups: 0 is the key
                                            ' column, 1 to 9 are running sums, 10 is a label for
                                            ' the code and 11 the code itself. Slots 0 and 11
                                            ' together identify a group.
                                            Dim arrInsert(11) As Object

                                            ' Linear search for a group with the same key and
                                            ' code. With no match the loop ends with vitriI equal
                                            ' to arrData.Count, which is what the next test
                                            ' checks. For example, with two groups and no match
                                            ' vitriI is 2, and the new group is appended at index
                                            ' 2.
                                            For vitriI = 0 To arrData.Count - 1
                                                If (dtrIn1(StringTable.GetStringSlot2502()) = arrData(vitriI)(0) And dtrIn1(StringTable.GetCachedString7823()) = arrData(vitriI)(11)) Then
                                                    ' When found, arrInsert points at the stored array
                                                    ' and vitriI keeps its index for the sums below.
                                                    arrInsert = arrData(vitriI)
                                                    Exit For
                                                End If
                                            Next
                                            If (vitriI = arrData.Count) Then
                                                arrInsert(0) = dtrIn1(StringTable.GetStringSlot2502())
                                                ' Codes 1, 2 and 3 each get their own table label;
                                                ' any other code gets the fourth.
                                                arrInsert(10) = IIf(dtrIn1(StringTable.GetCachedString7823()) = 1, StringTable.TextEntry17586(), IIf(dtrIn1(StringTable.GetCachedString7823()) = 2, StringTable.DecodedText3160(), IIf(dtrIn1(StringTable.GetCachedString7823()) = 3, StringTable.TextEntry17662(), StringTable.TextEntry17663())))
                                                arrInsert(11) = dtrIn1(StringTable.GetCachedString7823())

                                                arrData.Add(arrInsert)
                                                ' Points vitriI at the group just added so the sums
                                                ' below go into it.
                                                vitriI = arrData.Count - 1
                                            End If

                                            ' Sums accumulate by slot index. A new group's slots
                                            ' start as Nothing, which late-bound addition treats
                                            ' as zero, so the first detail line simply sets the
                                            ' value. Slot 2 takes GetString244, slot 3
                                            ' GetString248 and slot 4 GetString246, which is not
                                            ' the order of the column getters.
                                            arrData(vitriI)(1) = arrData(vitriI)(1) + dtrIn1(StringTable.GetStringSlot2460())
                                            arrData(vitriI)(2) = arrData(vitriI)(2) + dtrIn1(StringTable.GetString244())
                                            arrData(vitriI)(3) = arrData(vitriI)(3) + dtrIn1(StringTable.GetString248())
                                            arrData(vitriI)(4) = arrData(vitriI)(4) + dtrIn1(StringTable.GetString246())
                                            arrData(vitriI)(5) = arrData(vitriI)(5) + dtrIn1(StringTable.GetStringSlot2476())
                                            arrData(vitriI)(6) = arrData(vitriI)(6) + dtrIn1(StringTable.GetString8519())
                                            arrData(vitriI)(7) = arrData(vitriI)(7) + dtrIn1(StringTable.GetString8521())
                                            arrData(vitriI)(8) = arrData(vitriI)(8) + dtrIn1(StringTable.GetString8520())
                                            arrData(vitriI)(9) = arrData(vitriI)(9) + dtrIn1(StringTable.GetString8522())
                                        End While

                                        ' Closed before AccumulateRecords and the write loop, so
                                        ' the detail reader does not stay open while later header
                                        ' rows are processed.
                                        dtrIn1.Close()
                                        dr1.Dispose()

                                        ' Header-level totals for this section. Index 0 counts
                                        ' header rows that reach this point, 1 to 3 add three
                                        ' header amount columns, and 4 adds one more column unless
                                        ' the type column is 4. A DBNull or non-numeric value
                                        ' stops the remaining additions for this row without
                                        ' stopping the export.
                                        Try
                                            _taxableAmounts(0) += 1
                                            _taxableAmounts(1) += dtr(StringTable.GetString248())
                                            _taxableAmounts(2) += dtr(StringTable.GetString246())
                                            _taxableAmounts(3) += dtr(StringTable.GetString244())
                                            If dtr(StringTable.GetStringSlot2366()) <> 4 Then
                                                _taxableAmounts(4) += dtr(StringTable.GetString5843())
                                            End If
                                        Catch
                                        End Try
                                        ' Called after grouping and before the write loop, with
                                        ' the grouped list and with the header reader still on the
                                        ' current row.
                                        AccumulateRecords(arrData, dtr, Nothing)
                                        ' One output row per group. The header fields in the first
                                        ' seven columns repeat on each group's row.
                                        For vitriI = 0 To arrData.Count - 1

                                            ' Excel layout: columns 1 to 7 hold header data and
                                            ' labels, 8 the group key, 9 to 13 slots 1 to 5, 14
                                            ' the code label, and 15 to 18 slots 6 to 9.
                                            If RadioButtonTwo.Checked Then
                                                CallByName(xlsWkSheet.Cells(rowPointer, 1), StringTable.LazyString2007(), CallType.Let, AptnInvc)
                                                CallByName(xlsWkSheet.Cells(rowPointer, 2), StringTable.LazyString2007(), CallType.Let, dtr(StringTable.GetStringSlot2395()).ToString())
                                                CallByName(xlsWkSheet.Cells(rowPointer, 3), StringTable.LazyString2007(), CallType.Let, FormatCode(dtr(StringTable.CachedString723()).ToString()))
                                                CallByName(xlsWkSheet.Cells(rowPointer, 4), StringTable.LazyString2007(), CallType.Let, dtr(StringTable.CachedString732()))
                                                CallByName(xlsWkSheet.Cells(rowPointer, 5), StringTable.LazyString2007(), CallType.Let, OraKhac)
                                                CallByName(xlsWkSheet.Cells(rowPointer, 6), StringTable.LazyString2007(), CallType.Let, IIf(dtr(StringTable.GetStringSlot2388()).ToString() = StringTable.GetString100(), StringTable.GetString1018(), StringTable.GetString1102()))
                                                CallByName(xlsWkSheet.Cells(rowPointer, 7), StringTable.LazyString2007(), CallType.Let, OraNm)
                                                CallByName(xlsWkSheet.Cells(rowPointer, 8), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(0), StringTable.GetString5799()))
                                                CallByName(xlsWkSheet.Cells(rowPointer, 9), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(1), numberFormat).Trim())
                                                CallByName(xlsWkSheet.Cells(rowPointer, 10), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(2), numberFormat).Trim())
                                                CallByName(xlsWkSheet.Cells(rowPointer, 11), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(3), numberFormat).Trim())
                                                CallByName(xlsWkSheet.Cells(rowPointer, 12), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(4), numberFormat).Trim())
                                                CallByName(xlsWkSheet.Cells(rowPointer, 13), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(5), numberFormat).Trim())
                                                CallByName(xlsWkSheet.Cells(rowPointer, 14), StringTable.LazyString2007(), CallType.Let, arrData(vitriI)(10))
                                                CallByName(xlsWkSheet.Cells(rowPointer, 15), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(6), numberFormat).Trim())
                                                CallByName(xlsWkSheet.Cells(rowPointer, 16), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(7), numberFormat).Trim())
                                                CallByName(xlsWkSheet.Cells(rowPointer, 17), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(8), numberFormat).Trim())
                                                CallByName(xlsWkSheet.Cells(rowPointer, 18), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(9), numberFormat).Trim())
                                                ' Column 19 repeats the AptnInvc test. It takes the
                                                ' text column when the numeric column is above zero
                                                ' and the text column is non-blank, otherwise
                                                ' another header column. Its own Try lets a failure
                                                ' leave that cell empty without losing the row.
                                                Try
                                                    CallByName(xlsWkSheet.Cells(rowPointer, 19), StringTable.LazyString2007(), CallType.Let, IIf(((dtr(StringTable.StringAt6533()) > 0) And (Not dtr(StringTable.StringAt6439()).ToString.Trim() = StringTable.GetString0())), dtr(StringTable.StringAt6439()).ToString.Trim(), dtr(StringTable.GetString79()).ToString.Trim()))
                                                Catch
                                                End Try
                                            Else
                                                ' Text mode builds the same fields in the same order
                                                ' as the Excel columns, joined by the GetString1076
                                                ' separator. The header amount is formatted here but
                                                ' written unformatted in Excel mode.
                                                chuoicn = AptnInvc & StringTable.GetString1076()
                                                chuoicn = chuoicn & dtr(StringTable.GetStringSlot2395()).ToString & StringTable.GetString1076()
                                                chuoicn = chuoicn & FormatCode(dtr(StringTable.CachedString723()).ToString) & StringTable.GetString1076()
                                                chuoicn = chuoicn & ReportHelpers.FormatNumberValue(dtr(StringTable.CachedString732()).ToString(), StringTable.CachedText1523()).Trim & StringTable.GetString1076()
                                                chuoicn = chuoicn & OraKhac & StringTable.GetString1076()
                                                chuoicn = chuoicn + (IIf(dtr(StringTable.GetStringSlot2388()).ToString() = StringTable.GetString100(), StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString1076())
                                                chuoicn = chuoicn & OraNm & StringTable.GetString1076()
                                                chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(0), StringTable.GetString5799()) & StringTable.GetString1076()
                                                chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(1), numberFormat).Trim & StringTable.GetString1076()
                                                chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(2), numberFormat).Trim & StringTable.GetString1076()
                                                chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(3), numberFormat).Trim & StringTable.GetString1076()
                                                chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(4), numberFormat).Trim & StringTable.GetString1076()
                                                chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(5), numberFormat).Trim & StringTable.GetString1076()
                                                chuoicn = chuoicn + (arrData(vitriI)(10) & StringTable.GetString1076())
                                                chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(6), numberFormat).Trim & StringTable.GetString1076()
                                                chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(7), numberFormat).Trim & StringTable.GetString1076()
                                                chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(8), numberFormat).Trim & StringTable.GetString1076()
                                                ' Slot 9 and the final field share one Try, so a
                                                ' failure drops both but still writes the line.
                                                Try
                                                    chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(9), numberFormat).Trim & StringTable.GetString1076()
                                                    chuoicn = chuoicn + IIf(((dtr(StringTable.StringAt6533()) > 0) And (Not dtr(StringTable.StringAt6439()).ToString.Trim() = StringTable.GetString0())), dtr(StringTable.StringAt6439()).ToString.Trim(), dtr(StringTable.GetString79()).ToString.Trim())
                                                Catch
                                                End Try
                                                ' Append mode adds the line after the header written
                                                ' when the section started; CachedText1528 ends the
                                                ' line.
                                                My.Computer.FileSystem.WriteAllText(sFilexls1, chuoicn & StringTable.CachedText1528(), True)
                                            End If
                                            ' Advanced in both modes, which lets the empty-file
                                            ' check after the section work in text mode.
                                            rowPointer = rowPointer + 1
                                            ' Index 5 adds each group's slot 1, while index 6
                                            ' below adds the header amount once per header. A
                                            ' header with three groups therefore adds three group
                                            ' sums but one header amount.
                                            _taxableAmounts(5) += arrData(vitriI)(1)
                                        Next

                                        _taxableAmounts(6) += dtr(StringTable.CachedString732())
                                    End If
                                End If
                                ' Stepped once per header row read, whether or not IsIncluded
                                ' accepted it. A row that throws earlier in the Try does not step.
                                My.Forms.ProgressForm.StepProgress()
                            Catch
                                MsgBox(Err.Description, MsgBoxStyle.Critical)
                                If dtrIn1 IsNot Nothing AndAlso Not dtrIn1.IsClosed Then dtrIn1.Close()
                                If dr1 IsNot Nothing Then dr1.Dispose()
                            End Try

                        End While
                        ' The per-row Catch keeps one bad row from ending the loop, so this close
                        ' runs unless reading itself fails.
                        dtr.Close()
                        dataCommand.Dispose()

                        ' Closed once this pass ends. Later sections set their own maximum and
                        ' caption on My.Forms.ProgressForm before reading.
                        My.Forms.ProgressForm.Close()

                    Catch
                    End Try

                ' Second pass for the same output. It runs a separate query with no section filter
                ' and applies IsIncluded to a different column. Each kept row becomes one complete
                ' array without grouping. All rows are written after the reader closes, continuing
                ' from rowPointer so they follow the first pass in the same sheet or file.
                Try
                    arrData = New ArrayList
                    dataCommand = New OleDbCommand(StringTable.TextEntry17555(), DataHelpers.ConnectionHolder2.connectionString)
                    dtr = dataCommand.ExecuteReader
                    While dtr.Read()
                        Try
                            If IsIncluded(dtr(StringTable.GetString4280())) Then
                                ' Same AptnInvc rule as the first pass, and again only rows with a
                                ' non-blank result are kept.
                                If (dtr(StringTable.StringAt6533()) > 0) And (Not dtr(StringTable.StringAt6439()).ToString.Trim() = StringTable.GetString0()) Then
                                    AptnInvc = dtr(StringTable.LocalizedText7613())
                                Else
                                    AptnInvc = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText1527() & dtr(StringTable.CachedString784()), True)
                                End If

                                If Not (AptnInvc.Trim = StringTable.GetString0()) Then
                                    OraKhac = FormatName(dtr(StringTable.GetStringSlot2417()))
                                    ' A blank OraKhac falls back to the formatted OrgKey setting;
                                    ' the first pass has no such fallback.
                                    If OraKhac.Trim = StringTable.GetString0() Then OraKhac = FormatName(DataHelpers.SettingsStore(DataHelpers.OrgKey))
                                    ' Twenty slots. 0 is the key; 1 is an amount; 2 to 5 are four
                                    ' amount columns, repeated in 6 to 9; 10 and 11 are the code
                                    ' label and code. 12 to 18 hold the values for output columns
                                    ' 1 to 7, and 19 holds the last column. Slots 0 to 11 mirror
                                    ' the group layout above, so the write loop uses the same
                                    ' column order.
                                    Dim arrInsert(19) As Object
                                    arrInsert(0) = dtr(StringTable.GetStringSlot2502())
                                    arrInsert(1) = dtr(StringTable.CachedString732())
                                    arrInsert(2) = dtr(StringTable.GetString3836())
                                    arrInsert(3) = dtr(StringTable.GetString3837())
                                    arrInsert(4) = dtr(StringTable.CachedText1283())
                                    arrInsert(5) = dtr(StringTable.GetString4681())
                                    ' Slots 6 to 9 repeat the columns of slots 2 to 5, so both
                                    ' amount blocks show the same values for these rows.
                                    arrInsert(6) = dtr(StringTable.GetString3836())
                                    arrInsert(7) = dtr(StringTable.GetString3837())
                                    arrInsert(8) = dtr(StringTable.CachedText1283())
                                    arrInsert(9) = dtr(StringTable.GetString4681())
                                    arrInsert(10) = IIf(dtr(StringTable.GetCachedString7823()) = 1, StringTable.TextEntry17586(), IIf(dtr(StringTable.GetCachedString7823()) = 2, StringTable.DecodedText3160(), IIf(dtr(StringTable.GetCachedString7823()) = 3, StringTable.TextEntry17662(), StringTable.TextEntry17663())))
                                    arrInsert(11) = dtr(StringTable.GetCachedString7823())
                                    arrInsert(12) = AptnInvc
                                    arrInsert(13) = dtr(StringTable.GetString4279()).ToString()
                                    arrInsert(14) = dtr(StringTable.GetString4280()).ToString()
                                    arrInsert(15) = dtr(StringTable.GetString8640())
                                    arrInsert(16) = OraKhac
                                    arrInsert(17) = IIf(dtr(StringTable.GetStringSlot2388()).ToString() = StringTable.GetString100(), StringTable.GetString1018(), StringTable.GetString1102())
                                    ' Same fixed label the first pass uses for types other than 4
                                    ' and 8. This pass makes no type test.
                                    arrInsert(18) = StringTable.DecodedText3239()
                                    Try
                                        arrInsert(19) = IIf(((dtr(StringTable.StringAt6533()) > 0) And (Not dtr(StringTable.StringAt6439()).ToString.Trim() = StringTable.GetString0())), dtr(StringTable.StringAt6439()).ToString.Trim(), dtr(StringTable.GetString79()).ToString.Trim())
                                    Catch
                                    End Try
                                    arrData.Add(arrInsert)
                                    Try
                                        ' Unlike the first pass, index 0 counts individual rows,
                                        ' and indices 5 and 6 take row columns directly instead of
                                        ' group sums.
                                        _taxableAmounts(0) += 1
                                        _taxableAmounts(1) += dtr(StringTable.GetString3837())
                                        _taxableAmounts(2) += dtr(StringTable.CachedText1283())
                                        _taxableAmounts(3) += dtr(StringTable.GetString3836())
                                        _taxableAmounts(4) += dtr(StringTable.GetString4681())
                                        _taxableAmounts(5) += dtr(StringTable.CachedString732())
                                        _taxableAmounts(6) += dtr(StringTable.GetString8640())
                                    Catch
                                    End Try
                                End If

                            End If

                        Catch
                        End Try
                    End While
                    dtr.Close()
                    dataCommand.Dispose()
                    ' The write loop runs only after the reader closes. A failure outside the
                    ' per-row Try, such as in ExecuteReader, skips it entirely and shows the
                    ' error.
                    For vitriI = 0 To arrData.Count - 1
                        If RadioButtonTwo.Checked Then
                            CallByName(xlsWkSheet.Cells(rowPointer, 1), StringTable.LazyString2007(), CallType.Let, arrData(vitriI)(12))
                            CallByName(xlsWkSheet.Cells(rowPointer, 2), StringTable.LazyString2007(), CallType.Let, arrData(vitriI)(13))
                            ' FormatCode is applied to slot 14 when it is written, not when it is
                            ' stored.
                            CallByName(xlsWkSheet.Cells(rowPointer, 3), StringTable.LazyString2007(), CallType.Let, FormatCode(arrData(vitriI)(14)))
                            CallByName(xlsWkSheet.Cells(rowPointer, 4), StringTable.LazyString2007(), CallType.Let, arrData(vitriI)(15))
                            CallByName(xlsWkSheet.Cells(rowPointer, 5), StringTable.LazyString2007(), CallType.Let, arrData(vitriI)(16))
                            CallByName(xlsWkSheet.Cells(rowPointer, 6), StringTable.LazyString2007(), CallType.Let, arrData(vitriI)(17))
                            CallByName(xlsWkSheet.Cells(rowPointer, 7), StringTable.LazyString2007(), CallType.Let, arrData(vitriI)(18))
                            CallByName(xlsWkSheet.Cells(rowPointer, 8), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(0), StringTable.GetString5799()))
                            CallByName(xlsWkSheet.Cells(rowPointer, 9), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(1), numberFormat).Trim)
                            CallByName(xlsWkSheet.Cells(rowPointer, 10), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(2), numberFormat).Trim)
                            CallByName(xlsWkSheet.Cells(rowPointer, 11), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(3), numberFormat).Trim)
                            CallByName(xlsWkSheet.Cells(rowPointer, 12), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(4), numberFormat).Trim)
                            CallByName(xlsWkSheet.Cells(rowPointer, 13), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(5), numberFormat).Trim)
                            CallByName(xlsWkSheet.Cells(rowPointer, 14), StringTable.LazyString2007(), CallType.Let, arrData(vitriI)(10))
                            CallByName(xlsWkSheet.Cells(rowPointer, 15), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(6), numberFormat).Trim)
                            CallByName(xlsWkSheet.Cells(rowPointer, 16), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(7), numberFormat).Trim)
                            CallByName(xlsWkSheet.Cells(rowPointer, 17), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(8), numberFormat).Trim)
                            CallByName(xlsWkSheet.Cells(rowPointer, 18), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(9), numberFormat).Trim)
                            Try
                                CallByName(xlsWkSheet.Cells(rowPointer, 19), StringTable.LazyString2007(), CallType.Let, arrData(vitriI)(19))
                            Catch
                            End Try

                        Else
                            chuoicn = arrData(vitriI)(12) & StringTable.GetString1076()
                            chuoicn = chuoicn + (arrData(vitriI)(13) & StringTable.GetString1076())
                            chuoicn = chuoicn & FormatCode(arrData(vitriI)(14)) & StringTable.GetString1076()
                            ' Slot 15 goes through FormatNumberValue in text mode but is written
                            ' unformatted to Excel.
                            chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(15), StringTable.CachedText1523()).Trim & StringTable.GetString1076()
                            chuoicn = chuoicn + (arrData(vitriI)(16) & StringTable.GetString1076())
                            chuoicn = chuoicn + (arrData(vitriI)(17) & StringTable.GetString1076())
                            chuoicn = chuoicn + (arrData(vitriI)(18) & StringTable.GetString1076())
                            chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(0), StringTable.GetString5799()) & StringTable.GetString1076()
                            chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(1), numberFormat).Trim & StringTable.GetString1076()
                            chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(2), numberFormat).Trim & StringTable.GetString1076()
                            chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(3), numberFormat).Trim & StringTable.GetString1076()
                            chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(4), numberFormat).Trim & StringTable.GetString1076()
                            chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(5), numberFormat).Trim & StringTable.GetString1076()
                            chuoicn = chuoicn + (arrData(vitriI)(10) & StringTable.GetString1076())
                            chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(6), numberFormat).Trim & StringTable.GetString1076()
                            chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(7), numberFormat).Trim & StringTable.GetString1076()
                            chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(8), numberFormat).Trim & StringTable.GetString1076()
                            Try
                                chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(9), numberFormat).Trim & StringTable.GetString1076()
                                ' Slot 19 stays Nothing if its Try failed while reading;
                                ' concatenating Nothing adds no characters.
                                chuoicn = chuoicn + arrData(vitriI)(19)
                            Catch
                            End Try

                            My.Computer.FileSystem.WriteAllText(sFilexls1, chuoicn & StringTable.CachedText1528(), True)
                        End If
                        rowPointer = rowPointer + 1
                    Next

                Catch
                    ' Unlike the silent Try around the first pass, errors here are shown to the
                    ' user.
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End Try

                Try
                    ' Applies only when RadioButtonOne is checked. A file that holds just its
                    ' header line is deleted when rowPointer never moved past 5. The Try ignores a
                    ' failed delete, for example when the header write itself had failed.
                    If rowPointer = 5 And RadioButtonOne.Checked Then My.Computer.FileSystem.DeleteFile(sFilexls1)
                Catch
                End Try
                End If
                '---------------------
                If CheckBoxNineteen.Checked Or CheckBoxTwentyTwo.Checked Then
                    ' Same structure as the CheckBoxTwentyOne section, with these differences: its
                    ' own filter and caption, totals in _igstAmounts, no OraNm column so later
                    ' columns shift left by one, a silent per-row Catch, and a second pass inside
                    ' the section Try.
                    Try
                        rowPointer = 5
                        If RadioButtonTwo.Checked Then
                            xlsWkSheet = xlsWkBook.Worksheets(StringTable.TextEntry17664())
                        Else
                            My.Computer.FileSystem.WriteAllText(sFilexls2, StringTable.TextEntry17665(), False)
                        End If
                        ' Different filter from the CheckBoxTwentyOne section; it is reused for
                        ' the count query so the progress range matches.
                        filterSql = StringTable.TextEntry17666()

                        My.Forms.ProgressForm.ProgressBar.Maximum = CInt(Val(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.TextEntry17548() & filterSql, True)))
                        My.Forms.ProgressForm.SetCaption(StringTable.TextEntry17554())

                        dataCommand = New OleDbCommand(StringTable.TextEntry17549() & filterSql & StringTable.GetString8329(), DataHelpers.ConnectionHolder2.connectionString)
                        dtr = dataCommand.ExecuteReader()
                        While dtr.Read()
                            Try
                                If IsIncluded(dtr(StringTable.StringAt7246())) Then
                                    If (dtr(StringTable.StringAt6533()) > 0) And (Not dtr(StringTable.StringAt6439()).ToString.Trim() = StringTable.GetString0()) Then
                                        AptnInvc = dtr(StringTable.LocalizedText7613())
                                    Else
                                        AptnInvc = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText1527() & dtr(StringTable.CachedString784()), True)
                                    End If

                                    OraKhac = FormatName(dtr(StringTable.GetStringSlot2417()))
                                    ' Complement of the CheckBoxTwentyOne test: only rows whose
                                    ' AptnInvc is blank continue. AptnInvc is then replaced by a
                                    ' trimmed header column, so column 1 still gets a value.
                                    If AptnInvc.Trim = StringTable.GetString0() Then
                                        AptnInvc = dtr(StringTable.GetString79()).ToString.Trim()

                                        arrData = New ArrayList
                                        dr1 = New OleDbCommand(StringTable.StringAt7187() & BalanceTools.Choice80 & StringTable.StringAt7263() & dtr(StringTable.GetStringSlot2343()) & StringTable.GetStringSlot2341(), DataHelpers.ConnectionHolder2.connectionString)

                                        dtrIn1 = dr1.ExecuteReader()
                                        While dtrIn1.Read()
                                            Dim arrInsert(11) As Object

                                            For vitriI = 0 To arrData.Count - 1
                                                If (dtrIn1(StringTable.GetStringSlot2502()) = arrData(vitriI)(0) And dtrIn1(StringTable.GetCachedString7823()) = arrData(vitriI)(11)) Then
                                                    arrInsert = arrData(vitriI)
                                                    Exit For
                                                End If
                                            Next
                                            If (vitriI = arrData.Count) Then
                                                arrInsert(0) = dtrIn1(StringTable.GetStringSlot2502())
                                                arrInsert(10) = IIf(dtrIn1(StringTable.GetCachedString7823()) = 1, StringTable.TextEntry17586(), IIf(dtrIn1(StringTable.GetCachedString7823()) = 2, StringTable.DecodedText3160(), IIf(dtrIn1(StringTable.GetCachedString7823()) = 3, StringTable.TextEntry17662(), StringTable.TextEntry17663())))
                                                arrInsert(11) = dtrIn1(StringTable.GetCachedString7823())

                                                arrData.Add(arrInsert)
                                                vitriI = arrData.Count - 1
                                            End If
                                            arrData(vitriI)(1) = arrData(vitriI)(1) + dtrIn1(StringTable.GetStringSlot2460())
                                            arrData(vitriI)(2) = arrData(vitriI)(2) + dtrIn1(StringTable.GetString244())
                                            arrData(vitriI)(3) = arrData(vitriI)(3) + dtrIn1(StringTable.GetString248())
                                            arrData(vitriI)(4) = arrData(vitriI)(4) + dtrIn1(StringTable.GetString246())
                                            arrData(vitriI)(5) = arrData(vitriI)(5) + dtrIn1(StringTable.GetStringSlot2476())
                                            arrData(vitriI)(6) = arrData(vitriI)(6) + dtrIn1(StringTable.GetString8519())
                                            arrData(vitriI)(7) = arrData(vitriI)(7) + dtrIn1(StringTable.GetString8521())
                                            arrData(vitriI)(8) = arrData(vitriI)(8) + dtrIn1(StringTable.GetString8520())
                                            arrData(vitriI)(9) = arrData(vitriI)(9) + dtrIn1(StringTable.GetString8522())
                                        End While

                                        dtrIn1.Close()
                                        dr1.Dispose()

                                        ' Same header-total rules as the first section, kept
                                        ' separately in _igstAmounts.
                                        Try
                                            _igstAmounts(0) += 1
                                            _igstAmounts(1) += dtr(StringTable.GetString248())
                                            _igstAmounts(2) += dtr(StringTable.GetString246())
                                            _igstAmounts(3) += dtr(StringTable.GetString244())
                                            If dtr(StringTable.GetStringSlot2366()) <> 4 Then
                                                _igstAmounts(4) += dtr(StringTable.GetString5843())
                                            End If
                                        Catch
                                        End Try
                                        AccumulateRecords(arrData, dtr, Nothing)
                                        For vitriI = 0 To arrData.Count - 1

                                            If RadioButtonTwo.Checked Then
                                                CallByName(xlsWkSheet.Cells(rowPointer, 1), StringTable.LazyString2007(), CallType.Let, AptnInvc)
                                                CallByName(xlsWkSheet.Cells(rowPointer, 2), StringTable.LazyString2007(), CallType.Let, dtr(StringTable.GetStringSlot2395()).ToString())
                                                CallByName(xlsWkSheet.Cells(rowPointer, 3), StringTable.LazyString2007(), CallType.Let, FormatCode(dtr(StringTable.CachedString723()).ToString()))
                                                CallByName(xlsWkSheet.Cells(rowPointer, 4), StringTable.LazyString2007(), CallType.Let, dtr(StringTable.CachedString732()))
                                                CallByName(xlsWkSheet.Cells(rowPointer, 5), StringTable.LazyString2007(), CallType.Let, OraKhac)
                                                ' Column 6 label comes from a different header
                                                ' column, and uses different table labels, than in
                                                ' the first section.
                                                CallByName(xlsWkSheet.Cells(rowPointer, 6), StringTable.LazyString2007(), CallType.Let, IIf(dtr(StringTable.CachedText1315()).ToString() = StringTable.GetString100(), StringTable.TextEntry17526(), StringTable.TextEntry17527()))
                                                ' Group key lands in column 7 here, one column
                                                ' earlier than in the first section, because there
                                                ' is no OraNm column.
                                                CallByName(xlsWkSheet.Cells(rowPointer, 7), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(0), StringTable.GetString5799()))
                                                CallByName(xlsWkSheet.Cells(rowPointer, 8), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(1), numberFormat).Trim())
                                                CallByName(xlsWkSheet.Cells(rowPointer, 9), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(2), numberFormat).Trim())
                                                CallByName(xlsWkSheet.Cells(rowPointer, 10), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(3), numberFormat).Trim())
                                                CallByName(xlsWkSheet.Cells(rowPointer, 11), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(4), numberFormat).Trim())
                                                CallByName(xlsWkSheet.Cells(rowPointer, 12), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(5), numberFormat).Trim())
                                                CallByName(xlsWkSheet.Cells(rowPointer, 13), StringTable.LazyString2007(), CallType.Let, arrData(vitriI)(10))
                                                CallByName(xlsWkSheet.Cells(rowPointer, 14), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(6), numberFormat).Trim())
                                                CallByName(xlsWkSheet.Cells(rowPointer, 15), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(7), numberFormat).Trim())
                                                CallByName(xlsWkSheet.Cells(rowPointer, 16), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(8), numberFormat).Trim())
                                                CallByName(xlsWkSheet.Cells(rowPointer, 17), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(9), numberFormat).Trim())
                                                Try
                                                    CallByName(xlsWkSheet.Cells(rowPointer, 18), StringTable.LazyString2007(), CallType.Let, IIf(((dtr(StringTable.StringAt6533()) > 0) And (Not dtr(StringTable.StringAt6439()).ToString.Trim() = StringTable.GetString0())), dtr(StringTable.StringAt6439()).ToString.Trim(), dtr(StringTable.GetString79()).ToString.Trim()))
                                                Catch
                                                End Try
                                            Else
                                                chuoicn = AptnInvc & StringTable.GetString1076()
                                                chuoicn = chuoicn & dtr(StringTable.GetStringSlot2395()).ToString & StringTable.GetString1076()
                                                chuoicn = chuoicn & FormatCode(dtr(StringTable.CachedString723()).ToString) & StringTable.GetString1076()
                                                chuoicn = chuoicn & ReportHelpers.FormatNumberValue(dtr(StringTable.CachedString732()).ToString(), StringTable.CachedText1523()).Trim & StringTable.GetString1076()
                                                chuoicn = chuoicn & OraKhac & StringTable.GetString1076()
                                                chuoicn = chuoicn + (IIf(dtr(StringTable.CachedText1315()).ToString() = StringTable.GetString100(), StringTable.TextEntry17526(), StringTable.TextEntry17527()) & StringTable.GetString1076())
                                                chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(0), StringTable.GetString5799()) & StringTable.GetString1076()
                                                chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(1), numberFormat).Trim & StringTable.GetString1076()
                                                chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(2), numberFormat).Trim & StringTable.GetString1076()
                                                chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(3), numberFormat).Trim & StringTable.GetString1076()
                                                chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(4), numberFormat).Trim & StringTable.GetString1076()
                                                chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(5), numberFormat).Trim & StringTable.GetString1076()
                                                chuoicn = chuoicn + (arrData(vitriI)(10) & StringTable.GetString1076())
                                                chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(6), numberFormat).Trim & StringTable.GetString1076()
                                                chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(7), numberFormat).Trim & StringTable.GetString1076()
                                                chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(8), numberFormat).Trim & StringTable.GetString1076()
                                                Try
                                                    chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(9), numberFormat).Trim & StringTable.GetString1076()
                                                    chuoicn = chuoicn + IIf(((dtr(StringTable.StringAt6533()) > 0) And (Not dtr(StringTable.StringAt6439()).ToString.Trim() = StringTable.GetString0())), dtr(StringTable.StringAt6439()).ToString.Trim(), dtr(StringTable.GetString79()).ToString.Trim())
                                                Catch
                                                End Try

                                                My.Computer.FileSystem.WriteAllText(sFilexls2, chuoicn & StringTable.CachedText1528(), True)
                                            End If
                                            rowPointer = rowPointer + 1
                                            _igstAmounts(5) += arrData(vitriI)(1)
                                        Next
                                        _igstAmounts(6) += dtr(StringTable.CachedString732())

                                    End If
                                End If
                                My.Forms.ProgressForm.StepProgress()
                            Catch
                            End Try

                        End While
                        dtr.Close()
                        dataCommand.Dispose()

                        ' Closed before this section's second pass, which reads without stepping
                        ' the progress bar.
                        My.Forms.ProgressForm.Close()

                        ' Second pass inside this section's Try, unlike the CheckBoxTwentyOne
                        ' section, so an earlier failure in the section skips it silently. Errors
                        ' inside it are shown by its own Catch.
                        Try
                            arrData = New ArrayList
                            dataCommand = New OleDbCommand(StringTable.TextEntry17555(), DataHelpers.ConnectionHolder2.connectionString)
                            dtr = dataCommand.ExecuteReader
                            While dtr.Read()
                                Try
                                    If IsIncluded(dtr(StringTable.GetString4280())) Then
                                        If (dtr(StringTable.StringAt6533()) > 0) And (Not dtr(StringTable.StringAt6439()).ToString.Trim() = StringTable.GetString0()) Then
                                            AptnInvc = dtr(StringTable.LocalizedText7613())
                                        Else
                                            AptnInvc = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText1527() & dtr(StringTable.CachedString784()), True)
                                        End If

                                        ' Same blank-AptnInvc selection and column substitution as
                                        ' this section's first pass.
                                        If AptnInvc.Trim = StringTable.GetString0() Then
                                            AptnInvc = dtr(StringTable.GetString79()).ToString.Trim()
                                            OraKhac = FormatName(dtr(StringTable.GetStringSlot2417()))
                                            If OraKhac.Trim = StringTable.GetString0() Then OraKhac = FormatName(DataHelpers.SettingsStore(DataHelpers.OrgKey))
                                            Dim arrInsert(19) As Object
                                            arrInsert(0) = dtr(StringTable.GetStringSlot2502())
                                            arrInsert(1) = dtr(StringTable.CachedString732())
                                            arrInsert(2) = dtr(StringTable.GetString3836())
                                            arrInsert(3) = dtr(StringTable.GetString3837())
                                            arrInsert(4) = dtr(StringTable.CachedText1283())
                                            arrInsert(5) = dtr(StringTable.GetString4681())
                                            arrInsert(6) = dtr(StringTable.GetString3836())
                                            arrInsert(7) = dtr(StringTable.GetString3837())
                                            arrInsert(8) = dtr(StringTable.CachedText1283())
                                            arrInsert(9) = dtr(StringTable.GetString4681())
                                            arrInsert(10) = IIf(dtr(StringTable.GetCachedString7823()) = 1, StringTable.TextEntry17586(), IIf(dtr(StringTable.GetCachedString7823()) = 2, StringTable.DecodedText3160(), IIf(dtr(StringTable.GetCachedString7823()) = 3, StringTable.TextEntry17662(), StringTable.TextEntry17663())))
                                            arrInsert(11) = dtr(StringTable.GetCachedString7823())
                                            arrInsert(12) = AptnInvc
                                            arrInsert(13) = dtr(StringTable.GetString4279()).ToString()
                                            arrInsert(14) = dtr(StringTable.GetString4280()).ToString()
                                            arrInsert(15) = dtr(StringTable.GetString8640())
                                            arrInsert(16) = OraKhac
                                            arrInsert(17) = IIf(dtr(StringTable.CachedText1315()).ToString() = StringTable.GetString100(), StringTable.TextEntry17526(), StringTable.TextEntry17527())
                                            ' Slot 18 holds the final column value; slot 19 is
                                            ' left unset. With no OraNm label, 18 columns are
                                            ' written instead of 19.
                                            arrInsert(18) = IIf(((dtr(StringTable.StringAt6533()) > 0) And (Not dtr(StringTable.StringAt6439()).ToString.Trim() = StringTable.GetString0())), dtr(StringTable.StringAt6439()).ToString.Trim(), dtr(StringTable.GetString79()).ToString.Trim())
                                            arrData.Add(arrInsert)
                                            Try
                                                _igstAmounts(0) += 1
                                                _igstAmounts(1) += dtr(StringTable.GetString3837())
                                                _igstAmounts(2) += dtr(StringTable.CachedText1283())
                                                _igstAmounts(3) += dtr(StringTable.GetString3836())
                                                _igstAmounts(4) += dtr(StringTable.GetString4681())
                                                _igstAmounts(5) += dtr(StringTable.CachedString732())
                                                _igstAmounts(6) += dtr(StringTable.GetString8640())
                                            Catch
                                            End Try
                                        End If

                                    End If

                                Catch
                                End Try
                            End While
                            dtr.Close()
                            dataCommand.Dispose()
                            For vitriI = 0 To arrData.Count - 1
                                If RadioButtonTwo.Checked Then
                                    CallByName(xlsWkSheet.Cells(rowPointer, 1), StringTable.LazyString2007(), CallType.Let, arrData(vitriI)(12))
                                    CallByName(xlsWkSheet.Cells(rowPointer, 2), StringTable.LazyString2007(), CallType.Let, arrData(vitriI)(13))
                                    CallByName(xlsWkSheet.Cells(rowPointer, 3), StringTable.LazyString2007(), CallType.Let, FormatCode(arrData(vitriI)(14)))
                                    CallByName(xlsWkSheet.Cells(rowPointer, 4), StringTable.LazyString2007(), CallType.Let, arrData(vitriI)(15))
                                    CallByName(xlsWkSheet.Cells(rowPointer, 5), StringTable.LazyString2007(), CallType.Let, arrData(vitriI)(16))
                                    CallByName(xlsWkSheet.Cells(rowPointer, 6), StringTable.LazyString2007(), CallType.Let, arrData(vitriI)(17))
                                    CallByName(xlsWkSheet.Cells(rowPointer, 7), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(0), StringTable.GetString5799()))
                                    CallByName(xlsWkSheet.Cells(rowPointer, 8), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(1), numberFormat).Trim)
                                    CallByName(xlsWkSheet.Cells(rowPointer, 9), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(2), numberFormat).Trim)
                                    CallByName(xlsWkSheet.Cells(rowPointer, 10), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(3), numberFormat).Trim)
                                    CallByName(xlsWkSheet.Cells(rowPointer, 11), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(4), numberFormat).Trim)
                                    CallByName(xlsWkSheet.Cells(rowPointer, 12), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(5), numberFormat).Trim)
                                    CallByName(xlsWkSheet.Cells(rowPointer, 13), StringTable.LazyString2007(), CallType.Let, arrData(vitriI)(10))
                                    CallByName(xlsWkSheet.Cells(rowPointer, 14), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(6), numberFormat).Trim)
                                    CallByName(xlsWkSheet.Cells(rowPointer, 15), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(7), numberFormat).Trim)
                                    CallByName(xlsWkSheet.Cells(rowPointer, 16), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(8), numberFormat).Trim)
                                    CallByName(xlsWkSheet.Cells(rowPointer, 17), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(9), numberFormat).Trim)
                                    CallByName(xlsWkSheet.Cells(rowPointer, 18), StringTable.LazyString2007(), CallType.Let, arrData(vitriI)(18))
                                Else
                                    chuoicn = arrData(vitriI)(12) & StringTable.GetString1076()
                                    chuoicn = chuoicn + (arrData(vitriI)(13) & StringTable.GetString1076())
                                    chuoicn = chuoicn & FormatCode(arrData(vitriI)(14)) & StringTable.GetString1076()
                                    chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(15), StringTable.CachedText1523()).Trim & StringTable.GetString1076()
                                    chuoicn = chuoicn + (arrData(vitriI)(16) & StringTable.GetString1076())
                                    chuoicn = chuoicn + (arrData(vitriI)(17) & StringTable.GetString1076())
                                    chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(0), StringTable.GetString5799()) & StringTable.GetString1076()
                                    chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(1), numberFormat).Trim & StringTable.GetString1076()
                                    chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(2), numberFormat).Trim & StringTable.GetString1076()
                                    chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(3), numberFormat).Trim & StringTable.GetString1076()
                                    chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(4), numberFormat).Trim & StringTable.GetString1076()
                                    chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(5), numberFormat).Trim & StringTable.GetString1076()
                                    chuoicn = chuoicn + (arrData(vitriI)(10) & StringTable.GetString1076())
                                    chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(6), numberFormat).Trim & StringTable.GetString1076()
                                    chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(7), numberFormat).Trim & StringTable.GetString1076()
                                    chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(8), numberFormat).Trim & StringTable.GetString1076()
                                    Try
                                        chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(9), numberFormat).Trim & StringTable.GetString1076()
                                        chuoicn = chuoicn + arrData(vitriI)(18)
                                    Catch
                                    End Try

                                    My.Computer.FileSystem.WriteAllText(sFilexls2, chuoicn & StringTable.CachedText1528(), True)
                                End If
                                rowPointer = rowPointer + 1
                            Next

                        Catch
                            MsgBox(Err.Description, MsgBoxStyle.Critical)
                        End Try

                        Try
                            ' Same empty-file deletion as the first section, for this section's
                            ' file.
                            If rowPointer = 5 And RadioButtonOne.Checked Then My.Computer.FileSystem.DeleteFile(sFilexls2)
                        Catch
                        End Try

                    Catch
                    End Try
                End If
                '---------------------
                If CheckBoxNineteen.Checked Or CheckBoxTwenty.Checked Then
                    ' CheckBoxTwenty section. There is no AptnInvc step. Each header's detail
                    ' lines are filtered by a scalar lookup and grouped into eight-slot arrays,
                    ' with totals in _exemptAmounts.
                    Try
                        rowPointer = 5
                        If RadioButtonTwo.Checked Then
                            xlsWkSheet = xlsWkBook.Worksheets(StringTable.TextEntry17667())
                        Else
                            My.Computer.FileSystem.WriteAllText(sFilexls5, StringTable.TextEntry17668(), False)
                        End If
                        filterSql = StringTable.TextEntry17558()

                        My.Forms.ProgressForm.ProgressBar.Maximum = CInt(Val(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.TextEntry17548() & filterSql, True)))
                        My.Forms.ProgressForm.SetCaption(StringTable.TextEntry17559())

                        dataCommand = New OleDbCommand(StringTable.TextEntry17549() & filterSql & StringTable.GetString8329(), DataHelpers.ConnectionHolder2.connectionString)
                        dtr = dataCommand.ExecuteReader()
                        While dtr.Read()
                            Try
                                If IsIncluded(dtr(StringTable.StringAt7246())) Then
                                    OraKhac = FormatName(dtr(StringTable.GetStringSlot2417()))
                                    arrData = New ArrayList
                                    ' Detail query uses a different suffix from the first two
                                    ' sections.
                                    dr1 = New OleDbCommand(StringTable.StringAt7187() & BalanceTools.Choice80 & StringTable.StringAt7263() & dtr(StringTable.GetStringSlot2343()) & StringTable.TextEntry17669(), DataHelpers.ConnectionHolder2.connectionString)

                                    dtrIn1 = dr1.ExecuteReader()
                                    While dtrIn1.Read()
                                        ' Only detail lines whose ConnectionHolder lookup returns
                                        ' 1 are grouped; the CheckBoxThirteen section keeps those
                                        ' returning 0. A result that cannot be compared throws,
                                        ' and the per-row Catch drops the rest of that header row.
                                        If DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetStringSlot2439() & dtrIn1(StringTable.GetString205()), True) = 1 Then

                                            ' Eight slots: 0 is the key, 1 to 5 are sums, 6 is the
                                            ' label and 7 the code. Slots 0 and 7 identify the
                                            ' group.
                                            Dim arrInsert(7) As Object
                                            For vitriI = 0 To arrData.Count - 1
                                                If (dtrIn1(StringTable.GetStringSlot2502()) = arrData(vitriI)(0) And dtrIn1(StringTable.GetCachedString7823()) = arrData(vitriI)(7)) Then
                                                    arrInsert = arrData(vitriI)
                                                    Exit For
                                                End If
                                            Next
                                            If (vitriI = arrData.Count) Then
                                                arrInsert(0) = dtrIn1(StringTable.GetStringSlot2502())
                                                ' Only code 3 gets its own label here; every other
                                                ' code, including 1 and 2, gets the fallback label.
                                                arrInsert(6) = IIf(dtrIn1(StringTable.GetCachedString7823()) = 3, StringTable.TextEntry17662(), StringTable.TextEntry17663())
                                                arrInsert(7) = dtrIn1(StringTable.GetCachedString7823())

                                                arrData.Add(arrInsert)
                                                vitriI = arrData.Count - 1
                                            End If
                                            ' Five sums only: slot 3 takes GetStringSlot2476 and
                                            ' slots 4 and 5 take GetString8519 and GetString8522,
                                            ' so there are fewer columns than in the first two
                                            ' sections.
                                            arrData(vitriI)(1) = arrData(vitriI)(1) + dtrIn1(StringTable.GetStringSlot2460())
                                            arrData(vitriI)(2) = arrData(vitriI)(2) + dtrIn1(StringTable.GetString244())
                                            arrData(vitriI)(3) = arrData(vitriI)(3) + dtrIn1(StringTable.GetStringSlot2476())
                                            arrData(vitriI)(4) = arrData(vitriI)(4) + dtrIn1(StringTable.GetString8519())
                                            arrData(vitriI)(5) = arrData(vitriI)(5) + dtrIn1(StringTable.GetString8522())
                                        End If
                                    End While

                                    dtrIn1.Close()
                                    dr1.Dispose()
                                    AccumulateRecords(arrData, dtr, Nothing)
                                    For vitriI = 0 To arrData.Count - 1

                                        If RadioButtonTwo.Checked Then
                                            ' Twelve columns: four header fields, the key, three
                                            ' sums, the code label, two more sums, then the same
                                            ' final-column rule as the other sections.
                                            CallByName(xlsWkSheet.Cells(rowPointer, 1), StringTable.LazyString2007(), CallType.Let, dtr(StringTable.GetStringSlot2395()).ToString())
                                            CallByName(xlsWkSheet.Cells(rowPointer, 2), StringTable.LazyString2007(), CallType.Let, FormatCode(dtr(StringTable.CachedString723()).ToString()))
                                            CallByName(xlsWkSheet.Cells(rowPointer, 3), StringTable.LazyString2007(), CallType.Let, dtr(StringTable.CachedString732()))
                                            CallByName(xlsWkSheet.Cells(rowPointer, 4), StringTable.LazyString2007(), CallType.Let, OraKhac)
                                            CallByName(xlsWkSheet.Cells(rowPointer, 5), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(0), StringTable.GetString5799()))
                                            CallByName(xlsWkSheet.Cells(rowPointer, 6), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(1), numberFormat).Trim)
                                            CallByName(xlsWkSheet.Cells(rowPointer, 7), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(2), numberFormat).Trim)
                                            CallByName(xlsWkSheet.Cells(rowPointer, 8), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(3), numberFormat).Trim)
                                            CallByName(xlsWkSheet.Cells(rowPointer, 9), StringTable.LazyString2007(), CallType.Let, arrData(vitriI)(6))
                                            CallByName(xlsWkSheet.Cells(rowPointer, 10), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(4), numberFormat).Trim)
                                            CallByName(xlsWkSheet.Cells(rowPointer, 11), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(5), numberFormat).Trim)
                                            CallByName(xlsWkSheet.Cells(rowPointer, 12), StringTable.LazyString2007(), CallType.Let, IIf(((dtr(StringTable.StringAt6533()) > 0) And (Not dtr(StringTable.StringAt6439()).ToString.Trim() = StringTable.GetString0())), dtr(StringTable.StringAt6439()).ToString.Trim(), dtr(StringTable.GetString79()).ToString.Trim()))
                                        Else
                                            chuoicn = dtr(StringTable.GetStringSlot2395()).ToString & StringTable.GetString1076()
                                            chuoicn = chuoicn & FormatCode(dtr(StringTable.CachedString723()).ToString) & StringTable.GetString1076()
                                            chuoicn = chuoicn & ReportHelpers.FormatNumberValue(dtr(StringTable.CachedString732()), StringTable.CachedText1523()).Trim & StringTable.GetString1076()
                                            chuoicn = chuoicn & OraKhac & StringTable.GetString1076()
                                            chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(0), StringTable.GetString5799()) & StringTable.GetString1076()
                                            chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(1), numberFormat).Trim & StringTable.GetString1076()
                                            chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(2), numberFormat).Trim & StringTable.GetString1076()
                                            chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(3), numberFormat).Trim & StringTable.GetString1076()
                                            chuoicn = chuoicn + (arrData(vitriI)(6) & StringTable.GetString1076())
                                            chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(4), numberFormat).Trim & StringTable.GetString1076()
                                            chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(5), numberFormat).Trim & StringTable.GetString1076()
                                            chuoicn = chuoicn + IIf(((dtr(StringTable.StringAt6533()) > 0) And (Not dtr(StringTable.StringAt6439()).ToString.Trim() = StringTable.GetString0())), dtr(StringTable.StringAt6439()).ToString.Trim(), dtr(StringTable.GetString79()).ToString.Trim())

                                            My.Computer.FileSystem.WriteAllText(sFilexls5, chuoicn & StringTable.CachedText1528(), True)
                                        End If
                                        rowPointer = rowPointer + 1
                                        ' Totals are per group, not per header. Index 0 counts
                                        ' groups, 1 and 4 take slots 2 and 3, and 5 takes slot 1;
                                        ' this section never touches indices 2 and 3. A header
                                        ' whose groups hold 100 and 50 in slot 2 adds 2 to index 0
                                        ' and 150 to index 1.
                                        Try
                                            _exemptAmounts(0) += 1
                                            _exemptAmounts(1) += arrData(vitriI)(2)
                                            _exemptAmounts(4) += arrData(vitriI)(3)
                                        Catch
                                        End Try
                                        _exemptAmounts(5) += arrData(vitriI)(1)
                                    Next
                                    ' Header amount is added once per included header row, even
                                    ' when no detail line passed the lookup and nothing was
                                    ' written.
                                    _exemptAmounts(6) += dtr(StringTable.CachedString732())
                                End If
                                My.Forms.ProgressForm.StepProgress()
                            Catch
                            End Try

                        End While
                        dtr.Close()
                        dataCommand.Dispose()

                        My.Forms.ProgressForm.Close()

                        Try
                            ' Empty-file deletion for this section's file, by the same rowPointer
                            ' test.
                            If rowPointer = 5 And RadioButtonOne.Checked Then My.Computer.FileSystem.DeleteFile(sFilexls5)
                        Catch
                        End Try

                    Catch
                    End Try
                End If
                '---------------------

                If CheckBoxNineteen.Checked Or CheckBoxThirteen.Checked Then
                    ' CheckBoxThirteen section. It follows the CheckBoxTwenty filter and grouping
                    ' pattern but keeps the detail lines the lookup marks 0. It uses a fixed OraNm
                    ' label, adds a leading column and AptnInvc, and totals into _monthBuffer.
                    Try
                        rowPointer = 5
                        If RadioButtonTwo.Checked Then
                            xlsWkSheet = xlsWkBook.Worksheets(StringTable.TextEntry17670())
                        Else
                            My.Computer.FileSystem.WriteAllText(sFilexls_IssueRT, StringTable.TextEntry17671(), False)
                        End If
                        filterSql = StringTable.TextEntry17558()

                        My.Forms.ProgressForm.ProgressBar.Maximum = CInt(Val(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.TextEntry17548() & filterSql, True)))
                        My.Forms.ProgressForm.SetCaption(StringTable.TextEntry17672())

                        dataCommand = New OleDbCommand(StringTable.TextEntry17549() & filterSql & StringTable.GetString8329(), DataHelpers.ConnectionHolder2.connectionString)
                        dtr = dataCommand.ExecuteReader()
                        While dtr.Read()
                            Try
                                If IsIncluded(dtr(StringTable.StringAt7246())) Then
                                    ' Fixed label for every row in this section, with no type
                                    ' test.
                                    OraNm = StringTable.TextEntry17673()
                                    If (dtr(StringTable.StringAt6533()) > 0) And (Not dtr(StringTable.StringAt6439()).ToString.Trim() = StringTable.GetString0()) Then
                                        AptnInvc = dtr(StringTable.LocalizedText7613())
                                    Else
                                        AptnInvc = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText1527() & dtr(StringTable.CachedString784()), True)
                                    End If
                                    OraKhac = FormatName(dtr(StringTable.GetStringSlot2417()))
                                    arrData = New ArrayList
                                    ' Detail suffix differs from the CheckBoxTwenty section even
                                    ' though the header filter is the same.
                                    dr1 = New OleDbCommand(StringTable.StringAt7187() & BalanceTools.Choice80 & StringTable.StringAt7263() & dtr(StringTable.GetStringSlot2343()) & StringTable.TextEntry17674(), DataHelpers.ConnectionHolder2.connectionString)

                                    dtrIn1 = dr1.ExecuteReader()
                                    While dtrIn1.Read()
                                        If DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetStringSlot2439() & dtrIn1(StringTable.GetString205()), True) = 0 Then

                                            Dim arrInsert(7) As Object
                                            For vitriI = 0 To arrData.Count - 1
                                                If (dtrIn1(StringTable.GetStringSlot2502()) = arrData(vitriI)(0) And dtrIn1(StringTable.GetCachedString7823()) = arrData(vitriI)(7)) Then
                                                    arrInsert = arrData(vitriI)
                                                    Exit For
                                                End If
                                            Next
                                            If (vitriI = arrData.Count) Then
                                                arrInsert(0) = dtrIn1(StringTable.GetStringSlot2502())
                                                ' Codes 1 and 2 get their own labels and every other
                                                ' code gets the fallback; code 3 has no separate
                                                ' label here.
                                                arrInsert(6) = IIf(dtrIn1(StringTable.GetCachedString7823()) = 1, StringTable.TextEntry17586(), IIf(dtrIn1(StringTable.GetCachedString7823()) = 2, StringTable.DecodedText3160(), StringTable.TextEntry17663()))
                                                arrInsert(7) = dtrIn1(StringTable.GetCachedString7823())

                                                arrData.Add(arrInsert)
                                                vitriI = arrData.Count - 1
                                            End If
                                            arrData(vitriI)(1) = arrData(vitriI)(1) + dtrIn1(StringTable.GetStringSlot2460())
                                            arrData(vitriI)(2) = arrData(vitriI)(2) + dtrIn1(StringTable.GetString244())
                                            arrData(vitriI)(3) = arrData(vitriI)(3) + dtrIn1(StringTable.GetStringSlot2476())
                                            arrData(vitriI)(4) = arrData(vitriI)(4) + dtrIn1(StringTable.GetString8519())
                                            arrData(vitriI)(5) = arrData(vitriI)(5) + dtrIn1(StringTable.GetString8522())
                                        End If
                                    End While

                                    dtrIn1.Close()
                                    dr1.Dispose()
                                    AccumulateRecords(arrData, dtr, Nothing)
                                    For vitriI = 0 To arrData.Count - 1

                                        If RadioButtonTwo.Checked Then
                                            ' Fourteen columns: a trimmed header column first, the
                                            ' header fields as in CheckBoxTwenty, the fixed OraNm
                                            ' label and AptnInvc, then the group columns and the
                                            ' final-column rule.
                                            CallByName(xlsWkSheet.Cells(rowPointer, 1), StringTable.LazyString2007(), CallType.Let, dtr(StringTable.GetStringSlot2520()).ToString().Trim())
                                            CallByName(xlsWkSheet.Cells(rowPointer, 2), StringTable.LazyString2007(), CallType.Let, dtr(StringTable.GetStringSlot2395()).ToString())
                                            CallByName(xlsWkSheet.Cells(rowPointer, 3), StringTable.LazyString2007(), CallType.Let, FormatCode(dtr(StringTable.CachedString723()).ToString()))
                                            CallByName(xlsWkSheet.Cells(rowPointer, 4), StringTable.LazyString2007(), CallType.Let, dtr(StringTable.CachedString732()))
                                            CallByName(xlsWkSheet.Cells(rowPointer, 5), StringTable.LazyString2007(), CallType.Let, OraNm)
                                            CallByName(xlsWkSheet.Cells(rowPointer, 6), StringTable.LazyString2007(), CallType.Let, AptnInvc)
                                            CallByName(xlsWkSheet.Cells(rowPointer, 7), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(0), StringTable.GetString5799()))
                                            CallByName(xlsWkSheet.Cells(rowPointer, 8), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(1), numberFormat).Trim)
                                            CallByName(xlsWkSheet.Cells(rowPointer, 9), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(2), numberFormat).Trim)
                                            CallByName(xlsWkSheet.Cells(rowPointer, 10), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(3), numberFormat).Trim)
                                            CallByName(xlsWkSheet.Cells(rowPointer, 11), StringTable.LazyString2007(), CallType.Let, arrData(vitriI)(6))
                                            CallByName(xlsWkSheet.Cells(rowPointer, 12), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(4), numberFormat).Trim)
                                            CallByName(xlsWkSheet.Cells(rowPointer, 13), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(5), numberFormat).Trim)
                                            CallByName(xlsWkSheet.Cells(rowPointer, 14), StringTable.LazyString2007(), CallType.Let, IIf(((dtr(StringTable.StringAt6533()) > 0) And (Not dtr(StringTable.StringAt6439()).ToString.Trim() = StringTable.GetString0())), dtr(StringTable.StringAt6439()).ToString.Trim(), dtr(StringTable.GetString79()).ToString.Trim()))
                                        Else
                                            chuoicn = dtr(StringTable.GetStringSlot2520()).ToString().Trim() & StringTable.GetString1076()
                                            chuoicn = chuoicn & dtr(StringTable.GetStringSlot2395()).ToString & StringTable.GetString1076()
                                            chuoicn = chuoicn & FormatCode(dtr(StringTable.CachedString723()).ToString) & StringTable.GetString1076()
                                            chuoicn = chuoicn & ReportHelpers.FormatNumberValue(dtr(StringTable.CachedString732()), StringTable.CachedText1523()).Trim & StringTable.GetString1076()
                                            chuoicn = chuoicn & OraNm & StringTable.GetString1076()
                                            chuoicn = chuoicn & AptnInvc & StringTable.GetString1076()
                                            chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(0), StringTable.GetString5799()) & StringTable.GetString1076()
                                            chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(1), numberFormat).Trim & StringTable.GetString1076()
                                            chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(2), numberFormat).Trim & StringTable.GetString1076()
                                            chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(3), numberFormat).Trim & StringTable.GetString1076()
                                            chuoicn = chuoicn + (arrData(vitriI)(6) & StringTable.GetString1076())
                                            chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(4), numberFormat).Trim & StringTable.GetString1076()
                                            chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(5), numberFormat).Trim & StringTable.GetString1076()
                                            chuoicn = chuoicn + IIf(((dtr(StringTable.StringAt6533()) > 0) And (Not dtr(StringTable.StringAt6439()).ToString.Trim() = StringTable.GetString0())), dtr(StringTable.StringAt6439()).ToString.Trim(), dtr(StringTable.GetString79()).ToString.Trim())

                                            My.Computer.FileSystem.WriteAllText(sFilexls_IssueRT, chuoicn & StringTable.CachedText1528(), True)
                                        End If
                                        rowPointer = rowPointer + 1
                                        ' Same per-group totals pattern as CheckBoxTwenty, kept in
                                        ' _monthBuffer.
                                        Try
                                            _monthBuffer(0) += 1
                                            _monthBuffer(1) += arrData(vitriI)(2)
                                            _monthBuffer(4) += arrData(vitriI)(3)
                                        Catch
                                        End Try
                                        _monthBuffer(5) += arrData(vitriI)(1)
                                    Next
                                    _monthBuffer(6) += dtr(StringTable.CachedString732())
                                End If
                                My.Forms.ProgressForm.StepProgress()
                            Catch
                            End Try

                        End While
                        dtr.Close()
                        dataCommand.Dispose()
                        My.Forms.ProgressForm.Close()

                        Try
                            If rowPointer = 5 And RadioButtonOne.Checked Then My.Computer.FileSystem.DeleteFile(sFilexls_IssueRT)
                        Catch
                        End Try

                    Catch
                    End Try
                End If
                '---------------------
                If CheckBoxNineteen.Checked Or CheckBoxFourteen.Checked Then
                    ' The CheckBoxFourteen and CheckBoxFifteen sections hand their row work to
                    ' ExportRows. There is no Try here, so an exception from it goes to the outer
                    ' Catch and stops all later sections.
                    If RadioButtonTwo.Checked Then
                        xlsWkSheet = xlsWkBook.Worksheets(StringTable.TextEntry17675())
                    Else
                        My.Computer.FileSystem.WriteAllText(sFilexls3, StringTable.TextEntry17676(), False)
                    End If
                    ' The first call starts at row 5, and its return value becomes the start row
                    ' of the second call, which passes a different table string. The second call's
                    ' return is discarded. Both calls share sFilexls3, sFilexls and _sgstAmounts.
                    rowPointer = ExportRows(xlsWkSheet, StringTable.LazyString2010(), sFilexls3, True, 5, sFilexls, _sgstAmounts)
                    ExportRows(xlsWkSheet, StringTable.CachedString700(), sFilexls3, True, rowPointer, sFilexls, _sgstAmounts)
                End If
                '---------------------
                If CheckBoxNineteen.Checked Or CheckBoxFifteen.Checked Then
                    If RadioButtonTwo.Checked Then
                        xlsWkSheet = xlsWkBook.Worksheets(StringTable.TextEntry17677())
                    Else
                        My.Computer.FileSystem.WriteAllText(sFilexls4, StringTable.TextEntry17678(), False)
                    End If
                    ' Same two-call pattern as the previous section. The flag argument is False
                    ' instead of True, with this section's file and _cessAmounts.
                    rowPointer = ExportRows(xlsWkSheet, StringTable.LazyString2010(), sFilexls4, False, 5, sFilexls, _cessAmounts)
                    ExportRows(xlsWkSheet, StringTable.CachedString700(), sFilexls4, False, rowPointer, sFilexls, _cessAmounts)
                End If
                '---------------------
                If CheckBoxNineteen.Checked Or CheckBoxSixteen.Checked Then
                    ' CheckBoxSixteen section. One reader over rows selected by
                    ' MainForm.CompanyId, grouped by a looked-up name and the key column. Totals
                    ' go to _nilRatedAmounts, with a distinct-name count computed after reading.
                    Try
                        rowPointer = 5
                        If RadioButtonTwo.Checked Then
                            xlsWkSheet = xlsWkBook.Worksheets(StringTable.TextEntry17679())
                        Else
                            My.Computer.FileSystem.WriteAllText(sFilexls_BOM, StringTable.TextEntry17680(), False)
                        End If
                        ' Count query and header query both splice in MainForm.CompanyId, so the
                        ' progress range tracks the same row set.
                        My.Forms.ProgressForm.ProgressBar.Maximum = CInt(Val(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.TextEntry17434() & My.Forms.MainForm.CompanyId, True)))
                        My.Forms.ProgressForm.SetCaption(StringTable.TextEntry17574())
                        arrData = New ArrayList
                        dataCommand = New OleDbCommand(StringTable.TextEntry17436() & My.Forms.MainForm.CompanyId & StringTable.TextEntry17437(), DataHelpers.ConnectionHolder2.connectionString)
                        dtr = dataCommand.ExecuteReader()
                        While dtr.Read()
                            Try
                                If IsIncluded(dtr(StringTable.GetString4280())) Then
                                    ' Four slots: 0 is the key column, 1 and 2 are sums, and 3 is
                                    ' the formatted name from a ConnectionHolder lookup. Slot 3 is
                                    ' filled before the search because it is part of the group
                                    ' key.
                                    Dim arrInsert(3) As Object
                                    arrInsert(3) = FormatName(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText1644() & dtr(StringTable.LazyString2009()), True))
                                    For vitriI = 0 To arrData.Count - 1
                                        ' Matches on name and key. When found, vitriI is the group
                                        ' index; arrInsert is reassigned, but only vitriI is used
                                        ' after this.
                                        If (arrInsert(3) = arrData(vitriI)(3) And dtr(StringTable.GetStringSlot2502()) = arrData(vitriI)(0)) Then
                                            arrInsert = arrData(vitriI)
                                            Exit For
                                        End If
                                    Next
                                    If (vitriI = arrData.Count) Then
                                        arrInsert(0) = dtr(StringTable.GetStringSlot2502())
                                        arrData.Add(arrInsert)
                                        vitriI = arrData.Count - 1
                                    End If
                                    ' Slots 1 and 2 add two row columns; a new group's Nothing
                                    ' slots act as zero.
                                    arrData(vitriI)(1) = arrData(vitriI)(1) + dtr(StringTable.CachedString732())
                                    arrData(vitriI)(2) = arrData(vitriI)(2) + dtr(StringTable.GetString4681())
                                    Try
                                        ' Indices 1 to 6 take row columns once per included row;
                                        ' index 0 is left for the distinct-name count after
                                        ' reading.
                                        _nilRatedAmounts(1) += dtr(StringTable.GetString3837())
                                        _nilRatedAmounts(2) += dtr(StringTable.CachedText1283())
                                        _nilRatedAmounts(3) += dtr(StringTable.GetString3836())
                                        _nilRatedAmounts(4) += dtr(StringTable.GetString4681())
                                        _nilRatedAmounts(5) += dtr(StringTable.CachedString732())
                                        _nilRatedAmounts(6) += dtr(StringTable.GetString8640())
                                    Catch
                                    End Try
                                End If
                                My.Forms.ProgressForm.StepProgress()
                            Catch
                            End Try
                        End While
                        dtr.Close()
                        dataCommand.Dispose()
                        ' Counts distinct names across groups. Groups (A, k1), (A, k2) and (B, k1)
                        ' add 2 to _nilRatedAmounts(0), since IndexOf finds A the second time.
                        Dim seenKeys As New ArrayList
                        For vitriI = 0 To arrData.Count - 1
                            If seenKeys.IndexOf(arrData(vitriI)(3)) = -1 Then
                                _nilRatedAmounts(0) += 1
                                seenKeys.Add(arrData(vitriI)(3))
                            End If
                            ' Excel gets the raw slot values in columns 1 to 4. Text mode formats
                            ' slot 0 and the two sums, and puts no separator after the last field.
                            If RadioButtonTwo.Checked Then
                                CallByName(xlsWkSheet.Cells(rowPointer, 1), StringTable.LazyString2007(), CallType.Let, arrData(vitriI)(3))
                                CallByName(xlsWkSheet.Cells(rowPointer, 2), StringTable.LazyString2007(), CallType.Let, arrData(vitriI)(0))
                                CallByName(xlsWkSheet.Cells(rowPointer, 3), StringTable.LazyString2007(), CallType.Let, arrData(vitriI)(1))
                                CallByName(xlsWkSheet.Cells(rowPointer, 4), StringTable.LazyString2007(), CallType.Let, arrData(vitriI)(2))
                            Else
                                chuoicn = arrData(vitriI)(3) & StringTable.GetString1076()
                                chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(0), StringTable.GetString5799()).Trim & StringTable.GetString1076()
                                chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(1), numberFormat).Trim & StringTable.GetString1076()
                                chuoicn &= ReportHelpers.FormatNumberValue(arrData(vitriI)(2), numberFormat).Trim
                                My.Computer.FileSystem.WriteAllText(sFilexls_BOM, chuoicn & StringTable.CachedText1528(), True)
                            End If
                            rowPointer = rowPointer + 1
                        Next
                        ' Closed only after the write loop, so a failure in reading or writing
                        ' leaves it open as the section Try ends.
                        My.Forms.ProgressForm.Close()
                        Try
                            If rowPointer = 5 And RadioButtonOne.Checked Then My.Computer.FileSystem.DeleteFile(sFilexls_BOM)
                        Catch
                        End Try
                    Catch
                    End Try
                End If
                '---------------------
                If CheckBoxNineteen.Checked Or CheckBoxSeventeen.Checked Then
                    ' CheckBoxSeventeen section, with no per-row output. Two passes classify each
                    ' included row into one of four accumulators. Slot 1 is used when a header
                    ' column equals 2 and slot 2 otherwise, and slot 0 counts rows. Two summary
                    ' rows are written at the end.
                    Try
                        rowPointer = 5
                        If RadioButtonTwo.Checked Then
                            xlsWkSheet = xlsWkBook.Worksheets(StringTable.TextEntry17681())
                        Else
                            My.Computer.FileSystem.WriteAllText(sFilexls_MaterialSample, StringTable.TextEntry17682(), False)
                        End If
                        ' The maximum comes from one count query, but both passes below step the
                        ' bar per row.
                        My.Forms.ProgressForm.ProgressBar.Maximum = CInt(Val(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.TextEntry17413(), True)))
                        My.Forms.ProgressForm.SetCaption(StringTable.TextEntry17683())

                        dataCommand = New OleDbCommand(StringTable.TextEntry17415(), DataHelpers.ConnectionHolder2.connectionString)
                        dtr = dataCommand.ExecuteReader()
                        While dtr.Read()
                            Try
                                If IsIncluded(dtr(StringTable.StringAt7246())) Then
                                    Try
                                        If dtr(StringTable.CachedText1315()) = 2 Then
                                            ' Precedence order: a ConnectionHolder lookup
                                            ' returning 4 sends the row to _quarterBuffer.
                                            ' Otherwise the type column sends it to _noteCounts
                                            ' for 5, _taxRateAmounts for 6 or
                                            ' _reverseChargeAmounts for 2; any other value is not
                                            ' counted. A row with lookup 4 and type 5 counts only
                                            ' in _quarterBuffer.
                                            If DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString8613() & dtr(StringTable.CachedString784()), True) = 4 Then
                                                _quarterBuffer(1) += dtr(StringTable.CachedString732())
                                                _quarterBuffer(0) += 1
                                            ElseIf dtr(StringTable.GetStringSlot2366()) = 5 Then
                                                _noteCounts(1) += dtr(StringTable.CachedString732())
                                                _noteCounts(0) += 1
                                            ElseIf dtr(StringTable.GetStringSlot2366()) = 6 Then
                                                _taxRateAmounts(1) += dtr(StringTable.CachedString732())
                                                _taxRateAmounts(0) += 1
                                            ElseIf dtr(StringTable.GetStringSlot2366()) = 2 Then
                                                _reverseChargeAmounts(1) += dtr(StringTable.CachedString732())
                                                _reverseChargeAmounts(0) += 1
                                            End If
                                        Else
                                            ' Same classification for rows whose header column is
                                            ' not 2, adding into slot 2 instead of slot 1. Index 0
                                            ' counts rows from both branches together.
                                            If DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString8613() & dtr(StringTable.CachedString784()), True) = 4 Then
                                                _quarterBuffer(2) += dtr(StringTable.CachedString732())
                                                _quarterBuffer(0) += 1
                                            ElseIf dtr(StringTable.GetStringSlot2366()) = 5 Then
                                                _noteCounts(2) += dtr(StringTable.CachedString732())
                                                _noteCounts(0) += 1
                                            ElseIf dtr(StringTable.GetStringSlot2366()) = 6 Then
                                                _taxRateAmounts(2) += dtr(StringTable.CachedString732())
                                                _taxRateAmounts(0) += 1
                                            ElseIf dtr(StringTable.GetStringSlot2366()) = 2 Then
                                                _reverseChargeAmounts(2) += dtr(StringTable.CachedString732())
                                                _reverseChargeAmounts(0) += 1
                                            End If
                                        End If
                                    Catch
                                    End Try
                                End If

                                My.Forms.ProgressForm.StepProgress()
                            Catch
                            End Try
                        End While

                        dtr.Close()
                        dataCommand.Dispose()

                        ' Second pass over another query, filtered by IsIncluded on its own
                        ' column. The lookup-4 test still comes first, but the fallback reads a
                        ' different column, whose values 1, 2 and 3 map to the same three
                        ' accumulators.
                        dataCommand = New OleDbCommand(StringTable.TextEntry17684(), DataHelpers.ConnectionHolder2.connectionString)
                        dtr = dataCommand.ExecuteReader()
                        While dtr.Read()
                            Try
                                If IsIncluded(dtr(StringTable.TextEntry17685())) Then
                                    Try
                                        If dtr(StringTable.CachedText1315()) = 2 Then
                                            If DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString8613() & dtr(StringTable.CachedString784()), True) = 4 Then
                                                _quarterBuffer(1) += dtr(StringTable.CachedString732())
                                                _quarterBuffer(0) += 1
                                            ElseIf dtr(StringTable.CachedText1314()) = 1 Then
                                                _noteCounts(1) += dtr(StringTable.CachedString732())
                                                _noteCounts(0) += 1
                                            ElseIf dtr(StringTable.CachedText1314()) = 2 Then
                                                _taxRateAmounts(1) += dtr(StringTable.CachedString732())
                                                _taxRateAmounts(0) += 1
                                            ElseIf dtr(StringTable.CachedText1314()) = 3 Then
                                                _reverseChargeAmounts(1) += dtr(StringTable.CachedString732())
                                                _reverseChargeAmounts(0) += 1
                                            End If
                                        Else
                                            If DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString8613() & dtr(StringTable.CachedString784()), True) = 4 Then
                                                _quarterBuffer(2) += dtr(StringTable.CachedString732())
                                                _quarterBuffer(0) += 1
                                            ElseIf dtr(StringTable.CachedText1314()) = 1 Then
                                                _noteCounts(2) += dtr(StringTable.CachedString732())
                                                _noteCounts(0) += 1
                                            ElseIf dtr(StringTable.CachedText1314()) = 2 Then
                                                _taxRateAmounts(2) += dtr(StringTable.CachedString732())
                                                _taxRateAmounts(0) += 1
                                            ElseIf dtr(StringTable.CachedText1314()) = 3 Then
                                                _reverseChargeAmounts(2) += dtr(StringTable.CachedString732())
                                                _reverseChargeAmounts(0) += 1
                                            End If
                                        End If
                                    Catch
                                    End Try
                                End If

                                My.Forms.ProgressForm.StepProgress()
                            Catch
                            End Try
                        End While

                        dtr.Close()
                        dataCommand.Dispose()
                        My.Forms.ProgressForm.Close()

                        ' Writes two rows, for slot 1 and slot 2. Excel columns 2 to 5 hold
                        ' _quarterBuffer, _noteCounts, _reverseChargeAmounts and _taxRateAmounts
                        ' in that order, which differs from the order they were tested in. Column
                        ' 1 is not written.
                        For vvch As Integer = 1 To 2
                            If RadioButtonTwo.Checked Then
                                CallByName(xlsWkSheet.Cells(rowPointer, 2), StringTable.LazyString2007(), CallType.Let, _quarterBuffer(vvch))
                                CallByName(xlsWkSheet.Cells(rowPointer, 3), StringTable.LazyString2007(), CallType.Let, _noteCounts(vvch))
                                CallByName(xlsWkSheet.Cells(rowPointer, 4), StringTable.LazyString2007(), CallType.Let, _reverseChargeAmounts(vvch))
                                CallByName(xlsWkSheet.Cells(rowPointer, 5), StringTable.LazyString2007(), CallType.Let, _taxRateAmounts(vvch))
                            Else
                                ' Each text line starts with one of two table labels, followed by
                                ' the four formatted values with no separator after the last.
                                Select Case vvch
                                    Case 1
                                        chuoicn = StringTable.TextEntry17686()
                                    Case 2
                                        chuoicn = StringTable.TextEntry17687()
                                End Select
                                chuoicn = chuoicn & ReportHelpers.FormatNumberValue(_quarterBuffer(vvch).ToString, numberFormat).Trim & StringTable.GetString1076()
                                chuoicn = chuoicn & ReportHelpers.FormatNumberValue(_noteCounts(vvch).ToString, numberFormat).Trim & StringTable.GetString1076()
                                chuoicn = chuoicn & ReportHelpers.FormatNumberValue(_reverseChargeAmounts(vvch).ToString, numberFormat).Trim & StringTable.GetString1076()
                                chuoicn &= ReportHelpers.FormatNumberValue(_taxRateAmounts(vvch).ToString, numberFormat).Trim
                                My.Computer.FileSystem.WriteAllText(sFilexls_MaterialSample, chuoicn & StringTable.CachedText1528(), True)
                            End If
                            rowPointer = rowPointer + 1
                        Next

                        ' Two rows are always written, so rowPointer cannot signal emptiness here.
                        ' Instead the text file is deleted when none of the eight values is above
                        ' zero; for example, _noteCounts(2) = 150 alone keeps the file.
                        Try
                            If RadioButtonOne.Checked Then
                                Dim isEmpty As Boolean = True
                                For vvch As Integer = 1 To 2
                                    If (_quarterBuffer(vvch) > 0 Or _noteCounts(vvch) > 0 Or _reverseChargeAmounts(vvch) > 0 Or _taxRateAmounts(vvch) > 0) Then
                                        isEmpty = False
                                        Exit For
                                    End If
                                Next
                                If isEmpty Then My.Computer.FileSystem.DeleteFile(sFilexls_MaterialSample)
                            End If
                        Catch
                        End Try

                    Catch
                    End Try
                End If
                '---------------------
                If CheckBoxNineteen.Checked Then
                    Try
                        rowPointer = 5
                        If RadioButtonTwo.Checked Then
                            xlsWkSheet = xlsWkBook.Worksheets(StringTable.TextEntry17688())
                        Else
                            My.Computer.FileSystem.WriteAllText(_settingsPath, StringTable.TextEntry17689(), False)
                        End If
                        ' Quarter number is ComboQuarter.SelectedIndex + 1, so the third entry
                        ' gives 3; with nothing selected the index is -1 and the appended number
                        ' is 0. This happens whichever period radio button is checked.
                        filterSql = StringTable.TextEntry17690() & (ComboQuarter.SelectedIndex + 1)

                        My.Forms.ProgressForm.ProgressBar.Maximum = CInt(Val(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.TextEntry17691() & filterSql, True)))
                        My.Forms.ProgressForm.SetCaption(StringTable.TextEntry17692())

                        arrData = New ArrayList
                        ' Order matters: a label's position plus one is the number appended to
                        ' each of its four queries.
                        Dim csalTable() As String = {StringTable.TextEntry17693(), StringTable.TextEntry17694(), StringTable.TextEntry17695(), StringTable.TextEntry17696(), StringTable.TextEntry17697(), StringTable.TextEntry17698(), StringTable.TextEntry17699()}
                        Dim sotable = csalTable.Length

                        ' For label i from 1 to 7, slots 3 to 6 get four scalar results that share
                        ' the quarter filter and end with TextEntry17701 and i. Slot 1 is the
                        ' label, slot 2 is never assigned and slot 0 is unused.
                        For vitriI = 1 To sotable
                            Dim arrInsert(6) As Object
                            arrInsert(1) = csalTable(vitriI - 1)
                            arrInsert(3) = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.TextEntry17700() & filterSql & StringTable.TextEntry17701() & vitriI, True)
                            arrInsert(4) = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.TextEntry17702() & filterSql & StringTable.TextEntry17701() & vitriI, True)
                            arrInsert(5) = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.TextEntry17703() & filterSql & StringTable.TextEntry17701() & vitriI, True)
                            arrInsert(6) = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.TextEntry17704() & filterSql & StringTable.TextEntry17701() & vitriI, True)
                            arrData.Add(arrInsert)
                        Next
                        For vitriI = 0 To arrData.Count - 1
                            If RadioButtonTwo.Checked Then
                                CallByName(xlsWkSheet.Cells(rowPointer, 1), StringTable.LazyString2007(), CallType.Let, arrData(vitriI)(1))
                                ' Slot 2 is Nothing, so column 2 gets no value, and in text mode
                                ' the field before the second separator has no characters.
                                CallByName(xlsWkSheet.Cells(rowPointer, 2), StringTable.LazyString2007(), CallType.Let, arrData(vitriI)(2))
                                CallByName(xlsWkSheet.Cells(rowPointer, 3), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(3), numberFormat).Trim)
                                CallByName(xlsWkSheet.Cells(rowPointer, 4), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(4), numberFormat).Trim)
                                CallByName(xlsWkSheet.Cells(rowPointer, 5), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(5), numberFormat).Trim)
                                CallByName(xlsWkSheet.Cells(rowPointer, 6), StringTable.LazyString2007(), CallType.Let, ReportHelpers.FormatNumberValue(arrData(vitriI)(6), numberFormat).Trim)
                            Else
                                chuoicn = arrData(vitriI)(1) & StringTable.GetString1076()
                                chuoicn = chuoicn + (arrData(vitriI)(2) & StringTable.GetString1076())
                                chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(3), numberFormat).Trim & StringTable.GetString1076()
                                chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(4), numberFormat).Trim & StringTable.GetString1076()
                                chuoicn = chuoicn & ReportHelpers.FormatNumberValue(arrData(vitriI)(5), numberFormat).Trim & StringTable.GetString1076()
                                chuoicn &= ReportHelpers.FormatNumberValue(arrData(vitriI)(6), numberFormat).Trim

                                My.Computer.FileSystem.WriteAllText(_settingsPath, chuoicn & StringTable.CachedText1528(), True)
                            End If
                            Try
                                ' Index 0 counts labels with any non-zero result. Indices 1 to 4
                                ' add slots 4, 5, 3 and 6 in that order. Val reads only leading
                                ' numeric text, so a result that is not numeric counts as 0.
                                If (Val(arrData(vitriI)(4)) > 0 Or Val(arrData(vitriI)(5)) > 0 Or Val(arrData(vitriI)(3)) > 0) Or Val(arrData(vitriI)(6)) Then _annualBuffer(0) += 1
                                _annualBuffer(1) += Val(arrData(vitriI)(4))
                                _annualBuffer(2) += Val(arrData(vitriI)(5))
                                _annualBuffer(3) += Val(arrData(vitriI)(3))
                                _annualBuffer(4) += Val(arrData(vitriI)(6))
                            Catch
                            End Try
                            rowPointer = rowPointer + 1
                        Next
                        ' Stepped once after all seven rows, not per row.
                        My.Forms.ProgressForm.StepProgress()

                    Catch
                    End Try

                    ' Outside the section Try, so the progress form is closed even when the
                    ' section fails.
                    My.Forms.ProgressForm.Close()
                    Try
                        ' Seven rows always bring rowPointer to 12, so the file is removed only
                        ' when the section failed before its write loop.
                        If rowPointer = 5 And RadioButtonOne.Checked Then My.Computer.FileSystem.DeleteFile(_settingsPath)
                    Catch
                    End Try

                End If
                '---------------------
                If CheckBoxNineteen.Checked Or CheckBoxEighteen.Checked Then
                    ' CheckBoxEighteen section. For each included header row it reads detail lines
                    ' and resolves each through a third reader into item fields. Lines sharing
                    ' slots 1 and 2 are merged. It then adds up to five numbered slot entries from
                    ' the header row itself. Totals go to _invoiceCounts.
                    Try
                        rowPointer = 5
                        If RadioButtonTwo.Checked Then
                            xlsWkSheet = xlsWkBook.Worksheets(StringTable.StringAt17705())
                        Else
                            My.Computer.FileSystem.WriteAllText(sFilexls_cocpc, StringTable.StringAt17706(), False)
                        End If

                        My.Forms.ProgressForm.ProgressBar.Maximum = CInt(Val(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt17707() & BalanceTools.Choice80, True)))
                        My.Forms.ProgressForm.SetCaption(StringTable.StringAt17708())
                        arrData = New ArrayList
                        ' lopNhat holds the matched group index or -1. GrNa records whether the
                        ' current header's amount has already been placed into a detail array.
                        Dim lopNhat = 0, GrNa As Boolean = False

                        ' Same header query as the first pass of the CheckBoxSeventeen section.
                        dataCommand = New OleDbCommand(StringTable.TextEntry17415(), DataHelpers.ConnectionHolder2.connectionString)
                        dtr = dataCommand.ExecuteReader()
                        While dtr.Read()
                            Try
                                If IsIncluded(dtr(StringTable.StringAt7246())) Then
                                    ' Reset per header row, so the header amount goes into at most
                                    ' one detail array.
                                    GrNa = False

                                    dr1 = New OleDbCommand(StringTable.StringAt7187() & BalanceTools.Choice80 & StringTable.StringAt7263() & dtr(StringTable.GetStringSlot2343()) & StringTable.GetStringSlot2341(), DataHelpers.ConnectionHolder2.connectionString)

                                    dtrIn1 = dr1.ExecuteReader()
                                    While dtrIn1.Read()
                                        Try
                                            ' Eleven slots: 1 and 2 are the group key from the
                                            ' lookup reader, 3 a name, 4 a quantity, 5 a combined
                                            ' amount, and 6 to 10 five detail amount columns. Slot
                                            ' 0 is unused.
                                            Dim arrInsert(10) As Object
                                            ' Third reader, on ConnectionHolder, keyed by a detail
                                            ' column; only its first row is read.
                                            Dim drSCHIT As New OleDbCommand(StringTable.GetString8842() & dtrIn1(StringTable.LookupString17323()), DataHelpers.ConnectionHolder.connectionString)
                                            Dim dtrScHit As OleDbDataReader = drSCHIT.ExecuteReader
                                            dtrScHit.Read()
                                            ' HasRows tells whether the lookup found anything.
                                            ' When it did not, slots 1 to 3 stay Nothing and the
                                            ' header amount is not placed on this line.
                                            If dtrScHit.HasRows Then
                                                arrInsert(1) = dtrScHit(StringTable.GetString201()).ToString()
                                                arrInsert(2) = dtrScHit(StringTable.GetString200()).ToString()
                                                arrInsert(3) = dtrScHit(StringTable.GetString4096()).ToString()
                                                ' A blank value in the first name column falls back
                                                ' to FormatAltName of another column.
                                                If dtrScHit(StringTable.GetString4096()).ToString.Trim() = StringTable.GetString0() Then arrInsert(3) = FormatAltName(dtrScHit(StringTable.StringAt7211()).ToString())
                                                ' Only the first detail line with a lookup result
                                                ' gets the header amount in slot 5; the += below
                                                ' then adds its own five amounts on top.
                                                If (Not GrNa) Then
                                                    arrInsert(5) = dtr(StringTable.DecodedText3294())
                                                    GrNa = True
                                                End If

                                            End If
                                            ' The lookup command and its reader are released for
                                            ' each detail line before grouping.
                                            drSCHIT.Dispose() : dtrScHit.Close()

                                            ' Quantity comes from ComputeQuantity on the detail
                                            ' reader while it is still on the current line.
                                            arrInsert(4) = ComputeQuantity(dtrIn1)

                                            ' Slot 5 is the header amount (first qualifying line
                                            ' only) plus the five detail columns that also fill
                                            ' slots 6 to 10. With a header amount of 100 and
                                            ' detail columns 10, 0, 5, 5, 0, slot 5 is 120 on the
                                            ' first line and 20 on later lines.
                                            arrInsert(5) += dtrIn1(StringTable.GetStringSlot2460()) + dtrIn1(StringTable.GetString244()) + dtrIn1(StringTable.GetString248()) + dtrIn1(StringTable.GetString246()) + dtrIn1(StringTable.GetStringSlot2476())

                                            arrInsert(6) = dtrIn1(StringTable.GetStringSlot2460())
                                            arrInsert(7) = dtrIn1(StringTable.GetString244())
                                            arrInsert(8) = dtrIn1(StringTable.GetString248())
                                            arrInsert(9) = dtrIn1(StringTable.GetString246())
                                            arrInsert(10) = dtrIn1(StringTable.GetStringSlot2476())

                                            lopNhat = -1
                                            ' Groups match on slots 1 and 2 using late-bound
                                            ' equality. A match adds slots 4 to 10 of the new line
                                            ' into the stored group, including any header amount
                                            ' carried in slot 5.
                                            For lopVitri As Integer = 0 To (arrData.Count - 1)
                                                If arrData(lopVitri)(1) = arrInsert(1) And arrData(lopVitri)(2) = arrInsert(2) Then
                                                    lopNhat = lopVitri
                                                    Exit For
                                                End If
                                            Next
                                            If lopNhat > -1 Then
                                                arrData(lopNhat)(4) += arrInsert(4)
                                                arrData(lopNhat)(5) += arrInsert(5)
                                                arrData(lopNhat)(6) += arrInsert(6)
                                                arrData(lopNhat)(7) += arrInsert(7)
                                                arrData(lopNhat)(8) += arrInsert(8)
                                                arrData(lopNhat)(9) += arrInsert(9)
                                                arrData(lopNhat)(10) += arrInsert(10)
                                            Else
                                                Try
                                                    ' A new group whose slot 1 differs from the
                                                    ' GetString0 value and is not numeric appends a
                                                    ' message line to sFilexls, with slot 2 between two
                                                    ' table strings. The row is still added to the list.
                                                    If arrInsert(1) <> StringTable.GetString0() Then
                                                        If (Not IsNumeric(arrInsert(1))) Then
                                                            My.Computer.FileSystem.WriteAllText(sFilexls, StringTable.StringAt17709() & arrInsert(2) & StringTable.LazyString1924() & StringTable.CachedText1528(), True)
                                                        End If
                                                    End If
                                                Catch
                                                End Try

                                                arrData.Add(arrInsert)

                                            End If
                                        Catch
                                        End Try
                                        ' Steps once per detail line here, while the maximum came
                                        ' from a separate count query.
                                        My.Forms.ProgressForm.StepProgress()
                                    End While

                                    dtrIn1.Close()
                                    dr1.Dispose()

                                    Try
                                        ' Five numbered column groups on the header row, named by
                                        ' a table prefix plus 1 to 5; for slotIndex 3, each column
                                        ' name ends in 3. A slot counts when its first column is
                                        ' non-zero and its second above zero. itemNo and poNo are
                                        ' then looked up by the third column.
                                        For slotIndex As Integer = 1 To 5
                                            If (dtr(StringTable.GetString8302() & slotIndex) <> 0 And dtr(StringTable.GetStringSlot2491() & slotIndex) > 0) Then
                                                Dim itemNo As String = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetStringSlot2488() & dtr(StringTable.StringAt17710() & slotIndex), True)
                                                Dim poNo As String = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString8321() & dtr(StringTable.StringAt17710() & slotIndex), True)
                                                ' Same search-then-append pattern as the detail
                                                ' grouping: vitriI equal to arrData.Count after the
                                                ' loop means no group has this itemNo and poNo.
                                                For vitriI = 0 To arrData.Count - 1
                                                    If (itemNo = arrData(vitriI)(1) And poNo = arrData(vitriI)(2)) Then
                                                        Exit For
                                                    End If
                                                Next
                                                ' A new group gets fixed table values for slots 3, 4
                                                ' and 10. Slot 2 is fetched with the same query that
                                                ' produced poNo.
                                                Dim newRow(10) As Object
                                                If vitriI = arrData.Count Then
                                                    newRow(1) = itemNo
                                                    newRow(2) = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString8321() & dtr(StringTable.StringAt17710() & slotIndex), True)
                                                    newRow(3) = StringTable.CachedText1201()
                                                    newRow(4) = StringTable.GetString97()
                                                    newRow(10) = StringTable.GetString44()
                                                    arrData.Add(newRow)
                                                    vitriI = arrData.Count - 1
                                                End If
                                                ' Slot 5 adds four of the slot's columns, and slots
                                                ' 6 to 9 take them one each. Slot 8 comes from
                                                ' GetStringSlot2493 and slot 9 from
                                                ' GetStringSlot2494, the reverse of their order in
                                                ' the slot 5 sum.
                                                arrData(vitriI)(5) += dtr(StringTable.GetString8302() & slotIndex) + dtr(StringTable.GetStringSlot2495() & slotIndex) + dtr(StringTable.GetStringSlot2494() & slotIndex) + dtr(StringTable.GetStringSlot2493() & slotIndex)
                                                arrData(vitriI)(6) += dtr(StringTable.GetString8302() & slotIndex)
                                                arrData(vitriI)(7) += dtr(StringTable.GetStringSlot2495() & slotIndex)
                                                arrData(vitriI)(8) += dtr(StringTable.GetStringSlot2493() & slotIndex)
                                                arrData(vitriI)(9) += dtr(StringTable.GetStringSlot2494() & slotIndex)
                                            End If
                                        Next
                                    Catch
                                        ' A failure stops the remaining numbered slots for this
                                        ' header and is shown in an OK-only box. Detail groups
                                        ' already built are kept.
                                        MsgBox(Err.Description, MsgBoxStyle.OkOnly)
                                    End Try
                                End If
                            Catch
                            End Try
                        End While

                        dtr.Close()
                        dataCommand.Dispose()
                        My.Forms.ProgressForm.Close()

                        ' Each group becomes one row and adds 1 to _invoiceCounts(0).
                        For itemIndex As Integer = 0 To arrData.Count - 1
                            chuoicn = StringTable.GetString0()
                            _invoiceCounts(0) += 1
                            ' The last column index is a late-bound Get on the row array, minus
                            ' one. If that call yields 11 for an eleven-slot array, columns 1 to
                            ' 10 are written. Slot 0 is never written.
                            Dim indexingg As Integer = CallByName(arrData(itemIndex), StringTable.GetString4251(), CallType.Get) - 1
                            For colIndex As Integer = 1 To indexingg
                                If RadioButtonTwo.Checked Then
                                    CallByName(xlsWkSheet.Cells(rowPointer, colIndex), StringTable.LazyString2007(), CallType.Let, arrData(itemIndex)(colIndex))
                                Else
                                    ' Text mode writes slots 1 to 4 as they are and formats slots
                                    ' 5 onward, leaving out the separator only after the last
                                    ' column.
                                    If colIndex < 5 Then
                                        chuoicn = chuoicn + (arrData(itemIndex)(colIndex) & StringTable.GetString1076())
                                    Else
                                        chuoicn = chuoicn + (ReportHelpers.FormatNumberValue(arrData(itemIndex)(colIndex), numberFormat).Trim & IIf(colIndex = CallByName(arrData(itemIndex), StringTable.GetString4251(), CallType.Get) - 1, StringTable.GetString0(), StringTable.GetString1076()))
                                    End If
                                End If
                            Next

                            Try
                                ' Indices 1 to 6 take slots 9, 8, 7, 10, 6 and 5 in that order; a
                                ' conversion error skips the rest for this group.
                                _invoiceCounts(1) += arrData(itemIndex)(9)
                                _invoiceCounts(2) += arrData(itemIndex)(8)
                                _invoiceCounts(3) += arrData(itemIndex)(7)
                                _invoiceCounts(4) += arrData(itemIndex)(10)
                                _invoiceCounts(5) += arrData(itemIndex)(6)
                                _invoiceCounts(6) += arrData(itemIndex)(5)
                            Catch
                            End Try

                            ' Only text mode writes the line; in Excel mode nothing was appended
                            ' to chuoicn after its reset.
                            If Not RadioButtonTwo.Checked Then My.Computer.FileSystem.WriteAllText(sFilexls_cocpc, chuoicn & StringTable.CachedText1528(), True)
                            rowPointer = rowPointer + 1
                        Next

                        Try
                            ' Same rowPointer test for an empty file as the reader sections use.
                            If rowPointer = 5 And RadioButtonOne.Checked Then My.Computer.FileSystem.DeleteFile(sFilexls_cocpc)
                        Catch
                        End Try

                    Catch
                    End Try
                End If
                ' Excel-only summary sheet. It writes one row per accumulator whose index 0 is
                ' above zero, with a table label in column 1 and indices 0 to 4 in columns 2 to 6;
                ' indices 5 and 6 are not written. Rows are packed, so if only _igstAmounts and
                ' _monthBuffer have counts they land on rows 5 and 6.
                Try
                    If RadioButtonTwo.Checked Then
                        rowPointer = 5
                        ' The summary sheet is selected by name after all sections, so it reflects
                        ' every accumulator filled during this run.
                        xlsWkSheet = xlsWkBook.Worksheets(StringTable.TextEntry17576())
                        If _taxableAmounts(0) > 0 Then
                            CallByName(xlsWkSheet.Cells(rowPointer, 1), StringTable.LazyString2007(), CallType.Let, StringTable.StringAt17711())
                            For vitriI = 0 To 4
                                CallByName(xlsWkSheet.Cells(rowPointer, vitriI + 2), StringTable.LazyString2007(), CallType.Let, _taxableAmounts(vitriI))
                            Next
                            rowPointer = rowPointer + 1
                        End If

                        If _igstAmounts(0) > 0 Then
                            CallByName(xlsWkSheet.Cells(rowPointer, 1), StringTable.LazyString2007(), CallType.Let, StringTable.StringAt17712())
                            For vitriI = 0 To 4
                                CallByName(xlsWkSheet.Cells(rowPointer, vitriI + 2), StringTable.LazyString2007(), CallType.Let, _igstAmounts(vitriI))
                            Next
                            rowPointer = rowPointer + 1
                        End If

                        If _exemptAmounts(0) > 0 Then
                            CallByName(xlsWkSheet.Cells(rowPointer, 1), StringTable.LazyString2007(), CallType.Let, StringTable.StringAt17713())
                            For vitriI = 0 To 4
                                CallByName(xlsWkSheet.Cells(rowPointer, vitriI + 2), StringTable.LazyString2007(), CallType.Let, _exemptAmounts(vitriI))
                            Next
                            rowPointer = rowPointer + 1
                        End If

                        If _monthBuffer(0) > 0 Then
                            CallByName(xlsWkSheet.Cells(rowPointer, 1), StringTable.LazyString2007(), CallType.Let, StringTable.StringAt17714())
                            For vitriI = 0 To 4
                                CallByName(xlsWkSheet.Cells(rowPointer, vitriI + 2), StringTable.LazyString2007(), CallType.Let, _monthBuffer(vitriI))
                            Next
                            rowPointer = rowPointer + 1
                        End If

                        If _sgstAmounts(0) > 0 Then
                            CallByName(xlsWkSheet.Cells(rowPointer, 1), StringTable.LazyString2007(), CallType.Let, StringTable.StringAt17715())
                            For vitriI = 0 To 4
                                CallByName(xlsWkSheet.Cells(rowPointer, vitriI + 2), StringTable.LazyString2007(), CallType.Let, _sgstAmounts(vitriI))
                            Next
                            rowPointer = rowPointer + 1
                        End If

                        If _cessAmounts(0) > 0 Then
                            CallByName(xlsWkSheet.Cells(rowPointer, 1), StringTable.LazyString2007(), CallType.Let, StringTable.StringAt17716())
                            For vitriI = 0 To 4
                                CallByName(xlsWkSheet.Cells(rowPointer, vitriI + 2), StringTable.LazyString2007(), CallType.Let, _cessAmounts(vitriI))
                            Next
                            rowPointer = rowPointer + 1
                        End If

                        If _nilRatedAmounts(0) > 0 Then
                            CallByName(xlsWkSheet.Cells(rowPointer, 1), StringTable.LazyString2007(), CallType.Let, StringTable.StringAt17717())
                            For vitriI = 0 To 4
                                CallByName(xlsWkSheet.Cells(rowPointer, vitriI + 2), StringTable.LazyString2007(), CallType.Let, _nilRatedAmounts(vitriI))
                            Next
                            rowPointer = rowPointer + 1
                        End If

                        If _invoiceCounts(0) > 0 Then
                            CallByName(xlsWkSheet.Cells(rowPointer, 1), StringTable.LazyString2007(), CallType.Let, StringTable.StringAt17718())
                            For vitriI = 0 To 4
                                CallByName(xlsWkSheet.Cells(rowPointer, vitriI + 2), StringTable.LazyString2007(), CallType.Let, _invoiceCounts(vitriI))
                            Next
                            rowPointer = rowPointer + 1
                        End If

                        If _annualBuffer(0) > 0 Then
                            CallByName(xlsWkSheet.Cells(rowPointer, 1), StringTable.LazyString2007(), CallType.Let, StringTable.StringAt17719())
                            For vitriI = 0 To 4
                                CallByName(xlsWkSheet.Cells(rowPointer, vitriI + 2), StringTable.LazyString2007(), CallType.Let, _annualBuffer(vitriI))
                            Next
                            rowPointer = rowPointer + 1
                        End If
                    End If

                Catch
                End Try

                ' Excel mode deletes an existing output first, so SaveAs does not meet an existing
                ' file, then saves through the current worksheet variable.
                If RadioButtonTwo.Checked Then
                    Try
                        If My.Computer.FileSystem.FileExists(saveFile) Then My.Computer.FileSystem.DeleteFile(saveFile)

                        xlsWkSheet.SaveAs(saveFile)

                    Catch
                        MsgBox(Err.Description, MsgBoxStyle.Critical)
                    End Try
                    ' Close and Quit sit in their own Try, so a failed save still reaches the
                    ' shutdown of the Excel process.
                    Try
                        xlsWkBook.Close()
                        xlsExcel.Quit()
                    Catch
                    End Try

                Else

                    ' Text mode shows only one file: the first selected section in this fixed
                    ' order. CheckBoxNineteen selects the CheckBoxTwentyOne file. With no box
                    ' checked, saveFile keeps the workbook path.
                    If CheckBoxNineteen.Checked Or CheckBoxTwentyOne.Checked Then
                        saveFile = sFilexls1
                    ElseIf CheckBoxTwentyTwo.Checked Then
                        saveFile = sFilexls2
                    ElseIf CheckBoxFourteen.Checked Then
                        saveFile = sFilexls3
                    ElseIf CheckBoxFifteen.Checked Then
                        saveFile = sFilexls4
                    ElseIf CheckBoxTwenty.Checked Then
                        saveFile = sFilexls5
                    ElseIf CheckBoxThirteen.Checked Then
                        saveFile = sFilexls_IssueRT
                    ElseIf CheckBoxSixteen.Checked Then
                        saveFile = sFilexls_BOM
                    ElseIf CheckBoxSeventeen.Checked Then
                        saveFile = sFilexls_MaterialSample
                    ElseIf CheckBoxEighteen.Checked Then
                        saveFile = sFilexls_cocpc
                    End If
                End If

                ' If the chosen file was deleted as empty, or the save failed, the panel is hidden
                ' rather than pointing at a missing file.
                If My.Computer.FileSystem.FileExists(saveFile) Then
                    LabelFour.Text = saveFile
                    ' Label shows the current date formatted with a table pattern, a table
                    ' separator and the short time.
                    LabelTwo.Text = StringTable.TextEntry17441() & Format(Now.Date, StringTable.CachedString721()) & StringTable.GetString1155() & Now.ToShortTimeString()
                    PanelOne.Visible = True
                Else
                    PanelOne.Visible = False
                End If

                If My.Computer.FileSystem.FileExists(sFilexls) Then
                    ' Opens the message file through Shell, with table text around its path. The
                    ' file exists only if the CheckBoxEighteen section appended to it during this
                    ' run.
                    Shell(StringTable.StringAt17720() & sFilexls & StringTable.LazyString1976(), AppWinStyle.NormalFocus)
                End If
            Catch
                ' Reports the error, then turns off Excel's prompts before Quit, so an unsaved
                ' workbook cannot hold up shutting down the process started at the top.
                MsgBox(Err.Description, MsgBoxStyle.Critical)
                Try
                    If xlsExcel IsNot Nothing Then
                        xlsExcel.DisplayAlerts = False
                        xlsExcel.Quit()
                    End If
                Catch
                End Try
            End Try
        End Sub

    End Class
End Namespace
