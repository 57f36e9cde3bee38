' Writes a list of record rows, each with its own list of child rows, to a text file, and returns
' that file's path. The output is built piece by piece from string-table fragments. ExportRecords
' first clears any earlier file at the output path and opens a StreamWriter. It then writes a root
' opener, an optional header, and one block per record; each record block holds one nested block
' per child row, followed by the matching closers. Nesting depth is kept in tb at two spaces per
' level, and the module field _keepWhitespace decides whether indentation and line-end text
' appear. Rows are read by column position, so the column indices must match the code that filled
' the list.
Imports System.Linq
Imports System.Windows.Forms
Imports System.IO.Compression
Imports MessagingToolkit.QRCode.Codec
Imports myENUM
Imports App.Forms2
Imports Excel = Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word
Imports MyConst.CST
Imports Newtonsoft.Json
Imports System.Collections
Imports System.Management
Imports System.IO
Imports App.myPINV
Imports Localization
Imports App.Forms
Namespace Reports
Partial Module ReportExporter

    ''' <summary>
    ''' aR must hold rows indexable by integer column, and the value at ChildrenIndex must itself be
    ''' an ArrayList of such rows. The path is returned even if writing stopped early: an exception
    ''' inside the record loop is swallowed, the remaining records are skipped, and the root closer
    ''' is still written before the file is closed.
    ''' </summary>
    Function ExportRecords(aR As ArrayList) As String
        Dim Fle As String
        Fle = BuildOutputPath(StringTable.GetText16310())
        Try
            ' Delete errors are ignored. The StreamWriter below overwrites an existing file
            ' anyway, and if the file cannot be opened there, that exception reaches the caller.
            If FileHelper.FileSystem.FileExists(Fle) Then FileHelper.FileSystem.DeleteFile(Fle)
        Catch
        End Try
        Dim sw As New IO.StreamWriter(Fle)
        Dim tb As Integer = 0
        Dim t As String = StringTable.DefaultText()
        Dim cnt As Integer = 0
        ' With CacheEnabled, the whitespace flag is forced on for this export. At the end it is
        ' set to False, not back to whatever value it had before.
        If CacheEnabled Then _keepWhitespace = True
        t = Space(tb * 2)
        ' Trimming an all-space string leaves nothing, so with _keepWhitespace off no level gets
        ' indentation. Every write also ends with one of two line-end texts, chosen by the same
        ' flag.
        t = IIf(_keepWhitespace, t, t.Trim)
        sw.Write(StringTable.GetStringSlot2379() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
        ' Level 1 holds the header entries, records open at level 2, and their fields sit at level
        ' 3.
        tb = 1
        t = Space(tb * 2)
        t = IIf(_keepWhitespace, t, t.Trim)
        Try
            cnt = aR.Count
            ' With an empty list, both the header and the list closers are skipped, so the file
            ' holds only the root opener and the root closer.
            If cnt > 0 Then
                sw.Write(t & StringTable.GetText16299() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                sw.Write(t & StringTable.GetText16311() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                tb += 1 : t = Space(tb * 2) : t = IIf(_keepWhitespace, t, t.Trim)
            End If
            For I As Integer = 0 To aR.Count - 1

                ' Each record block opens at the current depth, and its fields go one level
                ' deeper. The depth is lowered again after the block, so every record starts at
                ' level 2.
                sw.Write(t & StringTable.GetStringSlot2379() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                tb += 1 : t = Space(tb * 2) : t = IIf(_keepWhitespace, t, t.Trim)
                ' The display name from column 6 is resolved once here and written a few fields
                ' further down.
                Dim Lot_NM As String = ResolveDisplayName(aR(I)(6))
                ' The same settings-store value is written into every record.
                sw.Write(t & StringTable.GetText16301() & DataHelpers.SettingsStore(DataHelpers.StoreIndex) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                sw.Write(t & StringTable.GetText16312() & aR(I)(4) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                sw.Write(t & StringTable.GetText16313() & Val(aR(I)(5)) & StringTable.GetString1076() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                ' If reading ColumnDetail fails, the exception is raised before anything is
                ' written. Only this field is left out, instead of the whole export being aborted.
                Try
                    sw.Write(t & StringTable.GetText16314() & aR(I)(ColumnDetail) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                Catch

                End Try
                sw.Write(t & StringTable.GetText16315() & Lot_NM & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))

                sw.Write(t & StringTable.GetText16316() & aR(I)(1) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                sw.Write(t & StringTable.GetText16317() & aR(I)(2) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                sw.Write(t & StringTable.GetText16318() & Val(aR(I)(ColumnReferenceDetail)) & StringTable.GetString1076() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                sw.Write(t & StringTable.GetText16319() & aR(I)(7) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                sw.Write(t & StringTable.GetText16320() & aR(I)(8) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                sw.Write(t & StringTable.GetText16321() & aR(I)(9) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                sw.Write(t & StringTable.GetText16322() & aR(I)(10) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                sw.Write(t & StringTable.GetText16305() & aR(I)(11) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                sw.Write(t & StringTable.GetText16323() & aR(I)(12) & StringTable.GetString1076() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                sw.Write(t & StringTable.GetText16324() & aR(I)(14) & StringTable.GetString1076() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                ' The looked-up value goes through Val, so a result that does not start with a
                ' number is written as 0.
                sw.Write(t & StringTable.GetText16325() & Val(DataHelpers.LookupValue(aR(I)(ColumnRevision))) & StringTable.GetString1076() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                sw.Write(t & StringTable.GetText16326() & aR(I)(15) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                sw.Write(t & StringTable.GetText16327() & aR(I)(16) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                sw.Write(t & StringTable.GetText16328() & aR(I)(17) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                sw.Write(t & StringTable.GetText16329() & aR(I)(18) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                sw.Write(t & StringTable.GetText16330() & aR(I)(19) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                sw.Write(t & StringTable.GetText16331() & aR(I)(20) & StringTable.GetString1076() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                sw.Write(t & StringTable.GetText16332() & aR(I)(22) & StringTable.GetString1076() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))

                sw.Write(t & StringTable.GetText16333() & Val(DataHelpers.LookupValue(aR(I)(ColumnWeight))) & StringTable.GetString1076() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                sw.Write(t & StringTable.GetText16334() & aR(I)(ColumnAmountA) & StringTable.GetString1076() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                sw.Write(t & StringTable.GetText16335() & aR(I)(ColumnAmountB) & StringTable.GetString1076() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                sw.Write(t & StringTable.GetText16336() & aR(I)(ColumnAmountC) & StringTable.GetString1076() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                sw.Write(t & StringTable.GetText16337() & aR(I)(ColumnAmountD) & StringTable.GetString1076() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                sw.Write(t & StringTable.GetText16338() & aR(I)(ColumnAmountE) & StringTable.GetString1076() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))

                ' This is a fixed entry with no value taken from the row.
                sw.Write(t & StringTable.GetText16339() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                sw.Write(t & StringTable.GetText16340() & aR(I)(ArchiveColumn) & StringTable.GetString1076() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                sw.Write(t & StringTable.GetText16341() & aR(I)(23) & StringTable.GetString1076() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))

                ' Count falls back to 1 when the column trims to either of the two blank-like
                ' texts. For example, a value that trims to the alternate text is written as 1,
                ' while 3 is written as 3.
                If Not (aR(I)(ColumnCount).ToString.Trim = StringTable.DefaultText() Or aR(I)(ColumnCount).ToString.Trim = StringTable.AlternateText()) Then
                    sw.Write(t & StringTable.GetText16342() & aR(I)(ColumnCount) & StringTable.GetString1076() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                Else
                    sw.Write(t & StringTable.GetText16342() & 1 & StringTable.GetString1076() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                End If
                sw.Write(t & StringTable.GetText16343() & Val(aR(I)(ColumnDateA)) & StringTable.GetString1076() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                sw.Write(t & StringTable.GetText16344() & aR(I)(ColumnDateB) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                sw.Write(t & StringTable.GetText16345() & aR(I)(ColumnNote) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                sw.Write(t & StringTable.GetText16303() & aR(I)(ColumnUnit) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                sw.Write(t & StringTable.GetText16304() & aR(I)(ColumnValue) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                sw.Write(t & StringTable.GetText16302() & aR(I)(ColumnOwner) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                sw.Write(t & StringTable.GetText16346() & aR(I)(ColumnRemark) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                Dim AssValue As String = StringTable.DefaultText()
                Try
                    ' Reads column 2 of the last child row. The property named by GetString823 is
                    ' fetched late-bound from the child list, one is subtracted to get the row
                    ' index, and the cell is passed through Val. Any failure leaves AssValue at
                    ' the default text.
                    AssValue = Val(aR(I)(ChildrenIndex)(CallByName(aR(I)(ChildrenIndex), StringTable.GetString823(), CallType.Get) - 1)(2))
                Catch

                End Try
                sw.Write(t & StringTable.GetText16347() & AssValue & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                ' This is a late-bound assignment. A child value that is not an ArrayList throws
                ' here and ends the whole export through the outer Catch.
                Dim aTax As ArrayList = aR(I)(ChildrenIndex)
                sw.Write(t & StringTable.GetText16348() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                ' From here, child blocks open at level 4 and their fields sit at level 5.
                tb += 1 : t = Space(tb * 2) : t = IIf(_keepWhitespace, t, t.Trim)
                Dim CompCess As String = StringTable.DefaultText()
                For J As Integer = 0 To aTax.Count - 1
                    Try
                        ' CompCess is reset before parsing, so a failure on this child cannot
                        ' carry over the previous child's code.
                        CompCess = StringTable.DefaultText()
                        ' When column 4 contains the marker text, the part before the first dash
                        ' is kept. Otherwise at most the first three characters are kept; for
                        ' example, "ABCDE" gives "ABC" and "AB" stays "AB".
                        If Not (aTax(J)(4).ToString.IndexOf(StringTable.CachedText1480()) < 0) Then
                            CompCess = aTax(J)(4).ToString.Split("-"c)(0)
                        Else
                            If aTax(J)(4).ToString.Length > 3 Then
                                CompCess = Mid(aTax(J)(4).ToString, 1, 3)
                            Else
                                CompCess = aTax(J)(4).ToString
                            End If
                        End If
                    Catch
                    End Try
                    sw.Write(t & StringTable.GetStringSlot2379() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                    tb += 1 : t = Space(tb * 2) : t = IIf(_keepWhitespace, t, t.Trim)
                    ' This is the 1-based position of the child within its record.
                    sw.Write(t & StringTable.GetText16349() & J + 1 & StringTable.GetString1076() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                    sw.Write(t & StringTable.GetText16350() & aTax(J)(3) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                    sw.Write(t & StringTable.GetText16351() & aTax(J)(23) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                    sw.Write(t & StringTable.GetText16352() & aTax(J)(2) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                    ' Column 5 and the code are written only when they are non-blank, so these two
                    ' entries can be missing from a child block.
                    If aTax(J)(5).ToString.Trim <> StringTable.DefaultText() Then sw.Write(t & StringTable.GetText16353() & aTax(J)(5) & StringTable.GetString1076() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                    If CompCess <> StringTable.DefaultText() Then sw.Write(t & StringTable.GetText16354() & CompCess & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                    sw.Write(t & StringTable.GetText16355() & aTax(J)(8) & StringTable.GetString1076() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                    ' All four amounts use the same format text, written in column order 21, 20,
                    ' 19, 22.
                    sw.Write(t & StringTable.GetText16356() & ReportHelpers.FormatNumberValue(aTax(J)(21), StringTable.GetText16357()) & StringTable.GetString1076() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                    sw.Write(t & StringTable.GetText16358() & ReportHelpers.FormatNumberValue(aTax(J)(20), StringTable.GetText16357()) & StringTable.GetString1076() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                    sw.Write(t & StringTable.GetText16359() & ReportHelpers.FormatNumberValue(aTax(J)(19), StringTable.GetText16357()) & StringTable.GetString1076() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                    sw.Write(t & StringTable.GetText16360() & ReportHelpers.FormatNumberValue(aTax(J)(22), StringTable.GetText16357()) & StringTable.GetString1076() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                    sw.Write(t & StringTable.GetText16361() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))

                    ' The depth drops back to 4 before the separator. The separator goes only
                    ' between children, never after the last one.
                    tb = tb - 1
                    t = Space(tb * 2)
                    t = IIf(_keepWhitespace, t, t.Trim)
                    If J < aTax.Count - 1 Then sw.Write(t & StringTable.GetStringSlot2391() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                Next

                ' This closer is written while the depth is still 4, and the record closer below
                ' while it is 3. Each closer therefore takes the indentation of the content it
                ' closes, and after 157 the depth is back at 2 for the next record.
                sw.Write(t & StringTable.GetStringSlot2483() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))

                tb = tb - 1
                t = Space(tb * 2)
                t = IIf(_keepWhitespace, t, t.Trim)
                sw.Write(t & StringTable.GetStringSlot2359() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))

                tb = tb - 1
                t = Space(tb * 2)
                t = IIf(_keepWhitespace, t, t.Trim)
                ' No separator is written after the last record.
                If I < cnt - 1 Then sw.Write(t & StringTable.GetStringSlot2391() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))

            Next
            ' After the loop the depth is 2. The list closer is written at level 2, then another
            ' closer at level 1.
            If cnt > 0 Then
                sw.Write(t & StringTable.GetStringSlot2483() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
                tb = tb - 1
                t = Space(tb * 2)
                t = IIf(_keepWhitespace, t, t.Trim)
                sw.Write(t & StringTable.GetStringSlot2359() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))
            End If
        Catch

        End Try
        tb = tb - 1
        t = Space(tb * 2)
        t = IIf(_keepWhitespace, t, t.Trim)
        ' The root closer is always written without indentation, even when the loop ended through
        ' an exception.
        sw.Write(StringTable.GetStringSlot2483() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.DefaultText()))

        ' Closing the writer flushes it; only after this is the file complete on disk.
        sw.Close()
        ' If a write outside the Try throws, this line is not reached and the flag stays on.
        If CacheEnabled Then _keepWhitespace = False
        Return Fle
    End Function

End Module
End Namespace
