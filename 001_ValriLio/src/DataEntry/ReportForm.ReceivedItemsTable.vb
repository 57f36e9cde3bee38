' Builds the markup for one report table as a single string from a list of detail rows, a totals
' array and the states of the form's checkboxes. PRTMode picks one of two layouts. Each layout
' writes an optional heading taken from DTA, a header row, one row per Detail entry with an
' optional follow-up row, and total rows. The header, detail and total rows test the same
' checkboxes in the same order, which keeps their cells lined up. Cell and row markup come from
' ReportHelpers and all fixed text from StringTable. After a successful build the caller's Detail
' and CNT are replaced and ConsTT is handed to ReportHelpers.FillArrayRange, so each call uses up
' the data it was given.
Imports App.Forms
Imports Localization

Namespace DataEntry
    Partial Public Class ReportForm
        Inherits Form

        ''' <summary>
        ''' Returns the full table markup for the entries in Detail, or the StringTable.Blank()
        ''' start value when Detail is empty; in that case the caller's lists and ConsTT are left
        ''' untouched. Each Detail element is read by late-bound numeric indexing, so it must
        ''' support every field index the chosen layout and checkboxes ask for, up to 26 in layout 1
        ''' with ChkRecvd checked. ConsTT must have at least eight entries because indexes 2 to 7
        ''' are read for totals, and D41 needs the same when it is given.
        ''' </summary>
        Private Function BuildReport2(ByRef Detail As ArrayList, ByRef CNT As ArrayList, IMEI As Object, ByRef DTA As String, D5 As Object, PRTMode As Integer, ByRef ConsTT As Double(), Optional D41 As Double() = Nothing) As String
            ' Holds all markup. Because it is declared before the Try, whatever was appended
            ' before an exception is still handed back by the final Return.
            Dim StrTemplate As String = StringTable.Blank()
            ' The For counter of whichever layout runs; it is declared here with the other locals
            ' rather than in the loops.
            Dim LoopDT As Integer = 0
            ' Stays 1 and is passed as the fifth argument of every header, detail and total cell,
            ' so all of them share it; only the heading rows pass 2 in that position.
            Dim D20 As Integer = 1
            Try
                ' Scratch text for one serial cell. It is assigned fresh at the start of each cell
                ' rather than appended to, so nothing carries over from one row or cell to the
                ' next.
                Dim strDatA As String = StringTable.Blank()
                ' With no entries the whole build is skipped: the method returns the blank start
                ' value and never reaches the reset of Detail, CNT and ConsTT at the end.
                If Detail.Count > 0 Then
                    ' Only PRTMode 1 and 2 produce markup. There is no Case Else, so any other
                    ' value adds nothing, yet the reset after the Select still runs and the
                    ' caller's rows are replaced without any output.
                    Select Case PRTMode
                        Case 1
                            ' ColNumber ends up equal to the number of cells in one header, detail
                            ' or total row of this layout: four cells that are always present, one
                            ' or two serial cells, and one for each of the thirteen optional
                            ' checkboxes below. Example: with no option checked and neither
                            ' chkIMEI nor chkshowid checked it is 4 + 2 = 6; with chkIMEI and
                            ' ckColor checked it is 4 + 1 + 1 = 6 as well.
                            Dim ColNumber As Integer = 4
                            ' The same test decides below whether the serial data goes into one
                            ' cell or two, which is why it adds 1 or 2 here.
                            ColNumber += IIf(chkIMEI.Checked Or chkshowid.Checked, 1, 2)
                            ColNumber += IIf(GetNoteCheckBox.Checked, 1, 0)
                            ColNumber += IIf(ChkNWCODE.Checked, 1, 0)
                            ColNumber += IIf(ckMINI.Checked, 1, 0)
                            ColNumber += IIf(ckColor.Checked, 1, 0)
                            ColNumber += IIf(chkSTGCD.Checked, 1, 0)
                            ColNumber += IIf(chkSTCNO.Checked, 1, 0)
                            ColNumber += IIf(GetPrintCheckBox.Checked, 1, 0)
                            ColNumber += IIf(chkHINO.Checked, 1, 0)
                            ColNumber += IIf(chkShowdate.Checked, 1, 0)
                            ColNumber += IIf(chkSHWMcode.Checked, 1, 0)
                            ColNumber += IIf(chkUnit.Checked, 1, 0)
                            ColNumber += IIf(ChkRecvd.Checked, 1, 0)
                            ColNumber += IIf(ChkRECount.Checked, 1, 0)

                            ' Opening markup of the table. It is paired with GetString5846, which
                            ' is appended once after the last row of this case.
                            StrTemplate += StringTable.CachedString18208()
                            ' The heading from DTA is written only when neither chkMODE nor
                            ' ChkNewM is checked. Heading rows begin with GetString19566 instead
                            ' of the GetString5837 that starts table rows. They pass ColNumber as
                            ' their second argument, so that count must stay in step with the
                            ' columns.
                            If Not chkMODE.Checked And Not ChkNewM.Checked Then
                                ' When DTA, in lower case, contains the Separator text, the
                                ' heading is split into two rows. The first holds the text before
                                ' the first match; the second starts four characters after the
                                ' position where the match begins. That position is found on the
                                ' lowered copy but is used to cut the original DTA.
                                If DTA.ToLower.IndexOf(StringTable.Separator()) > -1 Then
                                    ' First heading row. It passes GetString5838 as the seventh
                                    ' argument, the same value the header and total cells use,
                                    ' while the second heading row passes Blank() there.
                                    StrTemplate += StringTable.GetString19566() & ReportHelpers.BuildFormattedElement(100, ColNumber, 0, StringTable.CachedText1209(), 2, StringTable.CellClass(), StringTable.GetString5838(), True, False, False, 0, 0) + DTA.Substring(0, DTA.ToLower.IndexOf(StringTable.Separator())) & ReportHelpers.BuildRowEnd(True, True, False, False, True) + StringTable.GetString5844()
                                    ' Example: if the match starts at index 10, the first row
                                    ' shows characters 0 to 9 and this row starts at index 14. If
                                    ' DTA is shorter than that offset, Substring throws and
                                    ' control goes to the Catch below with the heading half built.
                                    StrTemplate += StringTable.GetString19566() & ReportHelpers.BuildFormattedElement(100, ColNumber, 0, StringTable.CachedText1209(), 2, StringTable.CellClass(), StringTable.Blank(), True, False, False, 0, 0) + DTA.Substring(DTA.ToLower.IndexOf(StringTable.Separator()) + 4) & ReportHelpers.BuildRowEnd(True, True, False, False, True) + StringTable.GetString5844()
                                Else
                                    ' With no separator the heading is a single row. A DTA whose
                                    ' trimmed value equals Blank() is replaced by the result of
                                    ' ReportHelpers.Indent(0).
                                    StrTemplate += StringTable.GetString19566() & ReportHelpers.BuildFormattedElement(100, ColNumber, 0, StringTable.CachedText1209(), 2, StringTable.CellClass(), StringTable.Blank(), True, False, False, 0, 0) + IIf(DTA.Trim = StringTable.Blank(), ReportHelpers.Indent(0), DTA) & ReportHelpers.BuildRowEnd(True, True, False, False, True) + StringTable.GetString5844()
                                End If
                            End If

                            ' Header row. Each optional cell here has the same checkbox guard, in
                            ' the same position, as the matching cell in the detail row and the
                            ' total rows. Adding or moving a column therefore means changing all
                            ' of these places and the ColNumber count above.
                            StrTemplate += StringTable.GetString5837()
                            ' Optional first column, controlled by GetNoteCheckBox; detail rows
                            ' fill it from field 0 and total rows with the GetString19585 caption.
                            If GetNoteCheckBox.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.SaleCodeCaption() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            ' Header cell that is always present; its column shows field 1 in
                            ' detail rows and the entry count in total rows.
                            StrTemplate += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19568() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            ' The ckMINI and ChkNWCODE columns show detail fields 2 and 3, and in
                            ' both layouts they come before the serial columns.
                            If ckMINI.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString3874() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            If ChkNWCODE.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetStringSlot2563() + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                            ' Serial columns: one cell with first argument 20 when chkIMEI or
                            ' chkshowid is checked, otherwise two cells with first argument 15
                            ' each. Detail and total rows make the same choice.
                            If chkIMEI.Checked Or chkshowid.Checked Then
                                StrTemplate += ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + IIf(chkshowid.Checked, StringTable.SerialCaption(), StringTable.SerialCaption()) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            Else
                                ' In the two-cell case the first cell is captioned GetString847
                                ' and the second GetString838; detail rows fill them from fields 4
                                ' to 6 and 7 to 9 respectively.
                                StrTemplate += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString847() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                StrTemplate += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString838() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            End If

                            ' These three optional cells and the fixed cell after them line up
                            ' with detail fields 10, 11, 12 and 13, and with ConsTT entries 2, 3,
                            ' 4 and 5 in the total row.
                            If ckColor.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.CachedString18211() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            If chkSTGCD.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.Text19286() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            If chkSTCNO.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19570() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            StrTemplate += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetStringSlot2646() + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                            ' The GetPrintCheckBox, chkHINO and chkShowdate columns hold detail
                            ' fields 17, 18 and 25 as plain text and stay empty in the total rows.
                            If GetPrintCheckBox.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.Text19267() + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                            If chkHINO.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19571() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            If chkShowdate.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19572() + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                            ' Two number columns that are always present. Detail rows fill them
                            ' from fields 21 and 22, and total rows from ConsTT 6 and 7.
                            StrTemplate += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.StringAt6504() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            StrTemplate += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.StringAt6392() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            ' The last four optional columns show detail fields 14, 23, 26 and 24,
                            ' in that order, so the field numbers do not rise with the column
                            ' order.
                            If chkSHWMcode.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19582() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            If chkUnit.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19549() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            If ChkRecvd.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19583() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            If ChkRECount.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19584() + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                            ' Ends the header row before the detail rows begin.
                            StrTemplate += StringTable.GetString5844()
                            ' One detail row per Detail entry. A row object that lacks a requested
                            ' field index raises an exception, which ends the build in the Catch
                            ' with the rows written so far.
                            For LoopDT = 0 To Detail.Count - 1
                                StrTemplate += StringTable.GetString5837()
                                If GetNoteCheckBox.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) + Detail(LoopDT)(0) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                StrTemplate += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) + Detail(LoopDT)(1) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                If ckMINI.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) + Detail(LoopDT)(2) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                If ChkNWCODE.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) + Detail(LoopDT)(3) + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                                ' Serial cell text. When chkshowid is checked it comes from fields
                                ' 4 to 6, even if chkIMEI is also checked; with only chkIMEI
                                ' checked it comes from fields 7 to 9.
                                If chkIMEI.Checked Or chkshowid.Checked Then
                                    If chkshowid.Checked Then
                                        strDatA = Detail(LoopDT)(4)
                                        ' Field 5 is added only when chkvsplit is checked, and
                                        ' field 6 only when chkSplit is checked. Each is preceded
                                        ' by Separator only when its trimmed value differs from
                                        ' Blank(). Example: fields "A", "B", "C" with only
                                        ' chkSplit checked give "A", then Separator, then "C". A
                                        ' field whose trimmed value equals Blank() gets no
                                        ' separator, but its untrimmed text is still appended.
                                        strDatA += IIf(chkvsplit.Checked, IIf(Trim(Detail(LoopDT)(5)) <> StringTable.Blank(), StringTable.Separator(), StringTable.Blank()) & Detail(LoopDT)(5), StringTable.Blank())
                                        strDatA += IIf(chkSplit.Checked, IIf(Trim(Detail(LoopDT)(6)) <> StringTable.Blank(), StringTable.Separator(), StringTable.Blank()) & Detail(LoopDT)(6), StringTable.Blank())
                                    Else
                                        strDatA = Detail(LoopDT)(7)
                                        strDatA += IIf(chkvsplit.Checked, IIf(Trim(Detail(LoopDT)(8)) <> StringTable.Blank(), StringTable.Separator(), StringTable.Blank()) & Detail(LoopDT)(8), StringTable.Blank())
                                        strDatA += IIf(chkSplit.Checked, IIf(Trim(Detail(LoopDT)(9)) <> StringTable.Blank(), StringTable.Separator(), StringTable.Blank()) & Detail(LoopDT)(9), StringTable.Blank())
                                    End If

                                    ' A single serial cell with first argument 20, matching the
                                    ' single header cell.
                                    StrTemplate += ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) + strDatA + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                Else
                                    ' Two-cell case: the first cell uses fields 4 to 6 under the
                                    ' GetString847 caption and the second uses fields 7 to 9 under
                                    ' GetString838, both joined by the same chkvsplit and chkSplit
                                    ' rules.
                                    strDatA = Detail(LoopDT)(4)
                                    strDatA += IIf(chkvsplit.Checked, IIf(Trim(Detail(LoopDT)(5)) <> StringTable.Blank(), StringTable.Separator(), StringTable.Blank()) & Detail(LoopDT)(5), StringTable.Blank())
                                    strDatA += IIf(chkSplit.Checked, IIf(Trim(Detail(LoopDT)(6)) <> StringTable.Blank(), StringTable.Separator(), StringTable.Blank()) & Detail(LoopDT)(6), StringTable.Blank())

                                    StrTemplate += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) + strDatA + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                                    strDatA = Detail(LoopDT)(7)
                                    strDatA += IIf(chkvsplit.Checked, IIf(Trim(Detail(LoopDT)(8)) <> StringTable.Blank(), StringTable.Separator(), StringTable.Blank()) & Detail(LoopDT)(8), StringTable.Blank())
                                    strDatA += IIf(chkSplit.Checked, IIf(Trim(Detail(LoopDT)(9)) <> StringTable.Blank(), StringTable.Separator(), StringTable.Blank()) & Detail(LoopDT)(9), StringTable.Blank())
                                    StrTemplate += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) + strDatA + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                End If

                                ' Number columns pass their field through FormatNumberValue with
                                ' the CachedString18214 format and trim the result. The total rows
                                ' make the same call on ConsTT and D41, so a detail value and its
                                ' total are formatted alike.
                                If ckColor.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(Detail(LoopDT)(10), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                If chkSTGCD.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(Detail(LoopDT)(11), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                If chkSTCNO.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(Detail(LoopDT)(12), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                StrTemplate += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(Detail(LoopDT)(13), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                If GetPrintCheckBox.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) + Detail(LoopDT)(17) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                If chkHINO.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) + Detail(LoopDT)(18) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                ' The date column reads field 25, which comes after fields 21 and
                                ' 22 in the data but before their columns in the row.
                                If chkShowdate.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) + Detail(LoopDT)(25) + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                                StrTemplate += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(Detail(LoopDT)(21), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                StrTemplate += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(Detail(LoopDT)(22), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                                ' These four cells join with & and insert the field values as they
                                ' are, without FormatNumberValue.
                                If chkSHWMcode.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) & Detail(LoopDT)(14) & ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                If chkUnit.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) & Detail(LoopDT)(23) & ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                If ChkRecvd.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) & Detail(LoopDT)(26) & ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                If ChkRECount.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) & Detail(LoopDT)(24) & ReportHelpers.BuildRowEnd(True, True, False, False, True)

                                ' Ends the detail row; the optional follow-up row below is a
                                ' separate row.
                                StrTemplate += StringTable.GetString5844()

                                ' With chkIMEI2 checked, an entry whose trimmed field 15 differs
                                ' from Blank() gets a second row. That row has a first cell built
                                ' from Blank(), then one cell holding field 15 with every
                                ' CachedText1528 replaced by Separator.
                                If chkIMEI2.Checked Then
                                    If Detail(LoopDT)(15).ToString.Trim <> StringTable.Blank() Then
                                        StrTemplate += StringTable.GetString5837()
                                        StrTemplate += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) + StringTable.Blank() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                        ' The second argument ColNumber - 1, together with the
                                        ' leading cell, adds up to ColNumber, the cell count of
                                        ' the other rows; with ColNumber 6 it is 5.
                                        StrTemplate += ReportHelpers.BuildFormattedElement(97, ColNumber - 1, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) & Detail(LoopDT)(15).ToString.Replace(StringTable.CachedText1528(), StringTable.Separator()) & ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                        StrTemplate += StringTable.GetString5844()
                                    End If
                                End If
                            Next

                            ' The total row is written only for two or more entries; a single
                            ' entry gets no total row. Its cells follow the header layout, with
                            ' numbers only under the number columns.
                            If Detail.Count > 1 Then
                                StrTemplate += StringTable.GetString5837()
                                If GetNoteCheckBox.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19585() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                ' Shows Detail.Count, the number of entries, not a sum of any
                                ' field.
                                StrTemplate += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + Detail.Count.ToString + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                If ckMINI.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.Blank() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                If ChkNWCODE.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.Blank() + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                                If chkIMEI.Checked Or chkshowid.Checked Then
                                    ' The total caption sits in the serial column. In the two-cell
                                    ' case the second serial cell is filled from Blank(), so the
                                    ' row still has ColNumber cells.
                                    StrTemplate += ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19569(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.TotalCaption() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                Else
                                    StrTemplate += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19569(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.TotalCaption() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    StrTemplate += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.Blank() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                End If
                                ' The three optional number totals pass CachedText1438 as the
                                ' fourth argument, where their header and detail cells pass
                                ' GetString19569; the fixed number columns keep GetString19569.
                                If ckColor.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.CachedText1438(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(ConsTT(2), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                If chkSTGCD.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.CachedText1438(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(ConsTT(3), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                If chkSTCNO.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.CachedText1438(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(ConsTT(4), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                StrTemplate += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(ConsTT(5), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                ' Text columns have no totals, so each still gets a cell built
                                ' from Blank() to keep the row aligned with the header.
                                If GetPrintCheckBox.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.Blank() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                If chkHINO.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.Blank() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                If chkShowdate.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.Blank() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                StrTemplate += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(ConsTT(6), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                StrTemplate += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(ConsTT(7), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                If chkSHWMcode.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.Blank() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                If chkUnit.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.Blank() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                If ChkRecvd.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.Blank() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                If ChkRECount.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.Blank() + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                                StrTemplate += StringTable.GetString5844()
                            End If

                            ' When D41 is supplied, one more row follows. It has the total row's
                            ' layout but caption GetString19573 and values from D41 entries 2 to
                            ' 7. Unlike the total row, it is written even for a single entry.
                            ' Layout 2 never reads D41.
                            If Not IsNothing(D41) Then
                                StrTemplate += StringTable.GetString5837()
                                If GetNoteCheckBox.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19585() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                ' Shows the entry count again, as the total row does.
                                StrTemplate += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + Detail.Count.ToString + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                If ckMINI.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.Blank() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                If ChkNWCODE.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.Blank() + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                                If chkIMEI.Checked Or chkshowid.Checked Then
                                    StrTemplate += ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19569(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19573() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                Else
                                    StrTemplate += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19569(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19573() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    StrTemplate += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.Blank() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                End If
                                ' D41 entries map to columns exactly as ConsTT entries do in the
                                ' total row: 2, 3 and 4 to the optional number columns and 5, 6
                                ' and 7 to the fixed ones.
                                If ckColor.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.CachedText1438(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(D41(2), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                If chkSTGCD.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.CachedText1438(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(D41(3), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                If chkSTCNO.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.CachedText1438(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(D41(4), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                StrTemplate += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(D41(5), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                If GetPrintCheckBox.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.Blank() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                If chkHINO.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.Blank() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                If chkShowdate.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.Blank() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                StrTemplate += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(D41(6), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                StrTemplate += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(D41(7), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                If chkSHWMcode.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.Blank() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                If chkUnit.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.Blank() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                If ChkRecvd.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.Blank() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                If ChkRECount.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.Blank() + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                                StrTemplate += StringTable.GetString5844()
                            End If

                            ' Closes the table that CachedString18208 opened.
                            StrTemplate += StringTable.GetString5846()
                        ' Layout 2 has a mostly fixed set of columns: only ckMINI, ChkNWCODE and
                        ' the one-or-two serial choice change it. The first column and the
                        ' trailing columns are always written, and the other column checkboxes are
                        ' not consulted.
                        Case 2
                            StrTemplate += StringTable.CachedString18208()

                            ' Single heading row, never split on Separator. Its second argument is
                            ' 10 plus one each for ckMINI and ChkNWCODE; with only ckMINI checked
                            ' it is 11.
                            If Not chkMODE.Checked And Not ChkNewM.Checked Then StrTemplate += StringTable.GetString19566() & ReportHelpers.BuildFormattedElement(100, 10 + IIf(ckMINI.Checked, 1, 0) + IIf(ChkNWCODE.Checked, 1, 0), 0, StringTable.CachedText1209(), 2, StringTable.CellClass(), StringTable.Blank(), True, False, False, 0, 0) + IIf(DTA.Trim = StringTable.Blank(), ReportHelpers.Indent(0), DTA) & ReportHelpers.BuildRowEnd(True, True, False, False, True) + StringTable.GetString5844()

                            ' The header row begins in the same statement as its first cell. Here
                            ' the SaleCodeCaption column is always present, unlike the
                            ' GetNoteCheckBox-guarded first column of layout 1.
                            StrTemplate += StringTable.GetString5837() + ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.SaleCodeCaption() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            StrTemplate += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19568() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            If ckMINI.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString3874() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            If ChkNWCODE.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetStringSlot2563() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            If chkIMEI.Checked Or chkshowid.Checked Then
                                ' Single serial caption: GetString847 when chkshowid is checked,
                                ' otherwise GetString838. This matches the field group, 4 to 6 or
                                ' 7 to 9, that the detail cell reads.
                                StrTemplate += ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + IIf(chkshowid.Checked, StringTable.GetString847(), StringTable.GetString838()) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            Else
                                StrTemplate += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString847() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                StrTemplate += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString838() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            End If
                            ' Three number columns fed by detail fields 13, 21 and 22 and totalled
                            ' from ConsTT 5, 6 and 7. They are followed by four text columns:
                            ' field 14, field 24, then two filled from field 20.
                            StrTemplate += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetStringSlot2646() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            StrTemplate += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.StringAt6504() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            StrTemplate += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.StringAt6392() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19582() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19569(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.ColumnCaption() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19586() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                            StrTemplate += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString8783() + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                            StrTemplate += StringTable.GetString5844()

                            ' One row per entry. The cell order mirrors the header just written,
                            ' so any change to one must be made to the other and to the total row.
                            For LoopDT = 0 To Detail.Count - 1
                                StrTemplate += StringTable.GetString5837()
                                ' The first column always shows field 0 in this layout, since its
                                ' header cell is unconditional.
                                StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) + Detail(LoopDT)(0) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                StrTemplate += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) + Detail(LoopDT)(1) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                If ckMINI.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) + Detail(LoopDT)(2) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                If ChkNWCODE.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) + Detail(LoopDT)(3) + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                                If chkIMEI.Checked Or chkshowid.Checked Then
                                    If chkshowid.Checked Then
                                        ' The serial text follows the same field choice and
                                        ' joining rules as layout 1.
                                        strDatA = Detail(LoopDT)(4)
                                        strDatA += IIf(chkvsplit.Checked, IIf(Trim(Detail(LoopDT)(5)) <> StringTable.Blank(), StringTable.Separator(), StringTable.Blank()) & Detail(LoopDT)(5), StringTable.Blank())
                                        strDatA += IIf(chkSplit.Checked, IIf(Trim(Detail(LoopDT)(6)) <> StringTable.Blank(), StringTable.Separator(), StringTable.Blank()) & Detail(LoopDT)(6), StringTable.Blank())
                                    Else
                                        strDatA = Detail(LoopDT)(7)
                                        strDatA += IIf(chkvsplit.Checked, IIf(Trim(Detail(LoopDT)(8)) <> StringTable.Blank(), StringTable.Separator(), StringTable.Blank()) & Detail(LoopDT)(8), StringTable.Blank())
                                        strDatA += IIf(chkSplit.Checked, IIf(Trim(Detail(LoopDT)(9)) <> StringTable.Blank(), StringTable.Separator(), StringTable.Blank()) & Detail(LoopDT)(9), StringTable.Blank())
                                    End If

                                    StrTemplate += ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) + strDatA + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                Else
                                    ' In this layout fields 4 to 6 fill the first of the two
                                    ' serial cells and fields 7 to 9 fill the second.
                                    strDatA = Detail(LoopDT)(4)
                                    strDatA += IIf(chkvsplit.Checked, IIf(Trim(Detail(LoopDT)(5)) <> StringTable.Blank(), StringTable.Separator(), StringTable.Blank()) & Detail(LoopDT)(5), StringTable.Blank())
                                    strDatA += IIf(chkSplit.Checked, IIf(Trim(Detail(LoopDT)(6)) <> StringTable.Blank(), StringTable.Separator(), StringTable.Blank()) & Detail(LoopDT)(6), StringTable.Blank())

                                    StrTemplate += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) + strDatA + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                                    strDatA = Detail(LoopDT)(7)
                                    strDatA += IIf(chkvsplit.Checked, IIf(Trim(Detail(LoopDT)(8)) <> StringTable.Blank(), StringTable.Separator(), StringTable.Blank()) & Detail(LoopDT)(8), StringTable.Blank())
                                    strDatA += IIf(chkSplit.Checked, IIf(Trim(Detail(LoopDT)(9)) <> StringTable.Blank(), StringTable.Separator(), StringTable.Blank()) & Detail(LoopDT)(9), StringTable.Blank())
                                    StrTemplate += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) + strDatA + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                End If

                                ' Field 13 is the first number column here; layout 2 has no
                                ' columns for fields 10 to 12.
                                StrTemplate += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(Detail(LoopDT)(13), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                StrTemplate += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(Detail(LoopDT)(21), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                StrTemplate += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(Detail(LoopDT)(22), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                                StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) & Detail(LoopDT)(14) & ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                ' Field 24 passes GetString19569 as the fourth argument, matching
                                ' its header cell here, whereas layout 1 passes GetString19567 for
                                ' that column.
                                StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19569(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) & Detail(LoopDT)(24) & ReportHelpers.BuildRowEnd(True, True, False, False, True)

                                ' Field 20 is itself a nested collection. CallByName reads, by
                                ' late binding, the property whose name GetString823 returns. A
                                ' result above zero leads to entries 1 and 2 of its first element
                                ' being printed; otherwise two cells built from Blank() are
                                ' written, so the row keeps the header's cell count. A field 20
                                ' without that property raises an exception that goes to the
                                ' Catch.
                                If CallByName(Detail(LoopDT)(20), StringTable.GetString823(), CallType.Get) > 0 Then
                                    StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) + Detail(LoopDT)(20)(0)(1) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    StrTemplate += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) + Detail(LoopDT)(20)(0)(2) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                Else
                                    StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) + StringTable.Blank() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    StrTemplate += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) + StringTable.Blank() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                End If

                                ' Ends the detail row of layout 2.
                                StrTemplate += StringTable.GetString5844()

                                ' Follow-up row for field 15, as in layout 1. Here each leading
                                ' column (the two fixed ones, plus ckMINI and ChkNWCODE when
                                ' checked) gets its own cell built from Blank() before the cell
                                ' holding field 15.
                                If chkIMEI2.Checked Then
                                    If Detail(LoopDT)(15).ToString.Trim <> StringTable.Blank() Then
                                        StrTemplate += StringTable.GetString5837()
                                        StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) + StringTable.Blank() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                        StrTemplate += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) + StringTable.Blank() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                        If ckMINI.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) + StringTable.Blank() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                        If ChkNWCODE.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) + StringTable.Blank() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                        ' Both the first argument (62 or 72) and the second (8 or
                                        ' 9) depend on the serial choice. Example: with chkIMEI
                                        ' checked they are 62 and 8; with neither chkIMEI nor
                                        ' chkshowid they are 72 and 9, one more to match the extra
                                        ' serial cell the other rows have.
                                        StrTemplate += ReportHelpers.BuildFormattedElement(IIf(chkIMEI.Checked Or chkshowid.Checked, 62, 72), 7 + IIf(chkIMEI.Checked Or chkshowid.Checked, 1, 2), 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.Blank(), False, False, False, 0, 0) & Detail(LoopDT)(15).ToString.Replace(StringTable.CachedText1528(), StringTable.Separator()) & ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                        StrTemplate += StringTable.GetString5844()
                                    End If
                                End If
                            Next

                            ' Total row for two or more entries. ConsTT 5 to 7 fill the three
                            ' number columns, and cells built from Blank() fill the columns with
                            ' no totals.
                            If Detail.Count > 1 Then
                                StrTemplate += StringTable.GetString5837()
                                StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString19585() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                ' Entry count, as in layout 1's total row.
                                StrTemplate += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + Detail.Count.ToString + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                                If ckMINI.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.Blank() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                If ChkNWCODE.Checked Then StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.Blank() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                If chkIMEI.Checked Or chkshowid.Checked Then
                                    StrTemplate += ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.GetString19569(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.TotalCaption() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                Else
                                    StrTemplate += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19569(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.TotalCaption() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                    StrTemplate += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.Blank() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                End If
                                ' The values are read from ConsTT before it is handed to
                                ' FillArrayRange after the Select.
                                StrTemplate += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(ConsTT(5), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                StrTemplate += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(ConsTT(6), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                StrTemplate += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.GetString19569(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(ConsTT(7), StringTable.CachedString18214()).Trim + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                ' Cells built from Blank() under the field 14 and field 24 columns
                                ' and the two columns filled from field 20.
                                StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.Blank() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.Blank() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                StrTemplate += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.Blank() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                StrTemplate += ReportHelpers.BuildFormattedElement(3, 0, 0, StringTable.GetString19567(), D20, StringTable.CellClass(), StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.Blank() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                                StrTemplate += StringTable.GetString5844()
                            End If

                            ' Closes layout 2's table.
                            StrTemplate += StringTable.GetString5846()
                    End Select

                    ' Detail and CNT are ByRef, so these assignments give the caller new, empty
                    ' lists, and the caller's variables no longer refer to the rows just printed.
                    ' This runs only after every row and total has been read, and an exception
                    ' that reaches the Catch skips it.
                    CNT = New ArrayList
                    Detail = New ArrayList

                    ' ConsTT is handed to FillArrayRange with 0 and 0 only after both total rows
                    ' have read it; moving this above the Select would let it run before those
                    ' reads.
                    ReportHelpers.FillArrayRange(ConsTT, 0, 0)
                End If
            Catch ex As Exception
                ' Any failure, such as a row lacking a field or a Nothing DTA, is shown through
                ' MsgBox, and execution then falls through to return the markup built so far. The
                ' Detail, CNT and ConsTT resets are skipped in that case, so the caller keeps its
                ' data.
                MsgBox(Err.Description)
            End Try
            ' Gives back Blank() for an empty Detail, the full table on success, or partial markup
            ' after a caught exception.
            Return StrTemplate
        End Function

    End Class
End Namespace
