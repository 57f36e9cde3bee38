' Writes the selected records of a query to a StreamWriter as nested, indented text. Consecutive
' records with the same key form a group, and under each record go detail lines summed per key
' from a second query. WriteTree does all the work: it sizes the progress window from a count
' query and walks the main reader. For each record that IsSelectedRecord accepts, it builds the
' aggregated detail list, passes it to AccumulateRecords, and then writes opening and closing
' tokens taken from StringTable. The ByRef level counter sets each line's indent; every opening
' step raises it and every closing step lowers it, so the two must stay balanced. The returned
' string is the separator once a tree was written and closed, and the incoming prefix otherwise,
' so it can serve as the prefix of a following block.
Imports mySWTOOL.melraRel.ToolModule
Imports myGTOOL.GlobalTools
Imports System.IO
Imports System.Data.OleDb
Imports myGTOOL
Imports System.Drawing.Printing
Imports Localization
Imports App.Forms

Namespace Reports
Partial Public Class ReportForm4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns prefix unchanged when no item was finished, and GetString1076 when the tree was
    ''' written and closed. level is changed in place and ends at its starting value once the final
    ''' closing block runs. numberFormat is used only for the detail amounts; the record amount has
    ''' its own fixed format.
    ''' </summary>
    Private Function WriteTree(ByVal prefix As String, ByRef writer As StreamWriter, ByVal indented As Boolean, ByRef level As Integer, ByVal numberFormat As String) As String
        Try
            ' itemCount counts items written in the current group and is reset at each new group.
            ' It decides the separator before an item and whether the final closing block runs.
            ' headerCount only makes sure the header is written once per call.
            Dim itemCount As Integer = 0
            Dim headerCount As Integer = 0
            Dim indent As String = StringTable.EmptyText()
            Dim queryFilter As String = StringTable.EmptyText()
            Dim mainCommand As OleDbCommand = Nothing
            Dim mainReader As OleDbDataReader = Nothing
            Dim detailCommand As OleDbCommand = Nothing
            Dim detailReader As OleDbDataReader = Nothing
            Dim rows As New ArrayList
            Dim index As Integer = 0
            Dim description As String = StringTable.EmptyText()
            Dim typeText As String = StringTable.EmptyText()
            Dim extraText As String = StringTable.EmptyText()
            Dim groupKey As String = StringTable.EmptyText()
            Dim groupPrefix As String = StringTable.EmptyText()
            Dim row() As Object
            ' The same filter is appended to both the count query and the main query, so the
            ' progress maximum matches the number of main rows, which are stepped one each.
            queryFilter = StringTable.StringAt18020()
            ' Val yields 0 when the scalar is not numeric, which leaves the bar with a zero
            ' maximum.
            App.Forms2.MainForm.ProgressWindow().GetProgressBar().Maximum = CInt(Val(DataHelpers.LookupScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt17739() & queryFilter, True)))
            App.Forms2.MainForm.ProgressWindow().SetCaption(StringTable.StringEntry10783())
            mainCommand = New OleDbCommand(StringTable.StringAt17740() & queryFilter & StringTable.StringAt18021(), DataHelpers.ConnectionHolder2.connectionString)
            mainReader = mainCommand.ExecuteReader
            Do While mainReader.Read = True
                Try
                    ' Only records for which IsSelectedRecord returns True for the id column are
                    ' written; other rows only advance the progress bar.
                    If IsSelectedRecord(CInt(mainReader(StringTable.StringAt7246()))) = True Then
                        ' typeText is reset for each record so that the previous record's label
                        ' never carries over. Code 4 and code 8 each pick a fixed label, and code
                        ' 8 is split further by a second column.
                        typeText = StringTable.CachedText1438()
                        Select Case mainReader(StringTable.GetStringSlot2366())
                            Case 4
                                typeText = StringTable.GetString4766()
                            Case 8
                                Select Case mainReader(StringTable.GetStringSlot2368()).ToString
                                    Case StringTable.GetStringSlot2372()
                                        typeText = StringTable.GetString4765()
                                    Case Else
                                        typeText = StringTable.GetString4764()
                                End Select
                            Case Else
                                typeText = StringTable.CachedText1438()
                        End Select
                        ' If the first column is positive and the text column is not blank, that
                        ' text is used directly. Otherwise the text comes from a lookup query on
                        ' the other connection, keyed by another column.
                        If mainReader(StringTable.StringAt6533()) > 0 And _
                           mainReader(StringTable.StringAt6439()).ToString.Trim <> StringTable.EmptyText() Then
                            description = mainReader(StringTable.StringAt6439())
                        Else
                            description = DataHelpers.LookupScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.LookupQueryText() & mainReader(StringTable.CachedString784()), True)
                        End If

                        ' extraText is fetched only when its key column is positive. Otherwise it
                        ' is cleared, so it never keeps the previous record's value.
                        If mainReader(StringTable.LocalizedText7595()) > 0 Then
                            extraText = DataHelpers.LookupScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText1527() & mainReader(StringTable.LocalizedText7595()), True)
                        Else
                            extraText = StringTable.EmptyText()
                        End If

                        ' A new list is made for each record, so detail totals never mix between
                        ' records. When the test below skips the detail query, the list stays
                        ' empty and no detail lines are written.
                        rows = New ArrayList
                        If mainReader(StringTable.StringAt6520()).ToString <> StringTable.GetString1018() Then
                            ' The detail query text is built by concatenating
                            ' BalanceTools.Choice81 with the current record's key value.
                            detailCommand = New OleDbCommand(StringTable.StringAt7187() & BalanceTools.Choice81 & _
                                       StringTable.StringAt7263() & mainReader(StringTable.GetStringSlot2343()) & StringTable.GetStringSlot2341(), DataHelpers.ConnectionHolder2.connectionString)
                            detailReader = detailCommand.ExecuteReader
                            Do While detailReader.Read
                                ' Each detail row gets a fresh three-slot array holding the key,
                                ' the first total and the second total. If an entry with the same
                                ' key already exists, that entry is reused instead, so rows ends
                                ' up with one entry per distinct key, in order of first
                                ' appearance.
                                ReDim row(2)
                                For index = 0 To rows.Count - 1
                                    If detailReader(StringTable.GetStringSlot2502()) = rows(index)(0) Then
                                        row = rows(index)
                                        Exit For
                                    End If
                                Next
                                ' This relies on the VB For loop leaving index equal to rows.Count
                                ' when it runs to the end without Exit For. That also holds when
                                ' rows is empty, where index is 0. This marks "no match", and the
                                ' new array is appended.
                                If index = rows.Count Then
                                    row(0) = detailReader(StringTable.GetStringSlot2502())
                                    rows.Add(row)
                                    index = rows.Count - 1
                                End If

                                ' The total slots start as Nothing, which late-bound addition
                                ' treats as zero. Example: detail rows (A, 10, 1), (B, 5, 2) and
                                ' (A, 7, 3) give rows [A, 17, 4] and [B, 5, 2].
                                rows(index)(1) += detailReader(StringTable.GetStringSlot2460())
                                rows(index)(2) += detailReader(StringTable.GetStringSlot2476())
                            Loop
                            ' For this type, the key slot is overwritten with 0.0 after
                            ' aggregation. That slot is the factor in the amounts written below,
                            ' so every computed amount for such a record becomes 0, e.g. 1000 × 0
                            ' / 100 = 0.
                            If typeText = StringTable.DecodedText3241() Then
                                For index = 0 To rows.Count - 1
                                    rows(index)(0) = 0.0
                                Next
                            End If
                            ' The detail reader is closed here, before the next selected record
                            ' opens its own reader.
                            detailReader.Close()
                            detailCommand.Dispose()
                        End If

                        ' This call comes after grouping and zeroing, so it receives the same list
                        ' that is written below, along with the reader positioned on the current
                        ' record.
                        Call AccumulateRecords(rows, mainReader, Nothing)

                        Try
                            ' In indented mode the indent is two spaces per level (level 3 gives
                            ' six spaces) and each line ends with the CachedText1528 suffix.
                            ' Otherwise Trim reduces the indent to an empty string and no suffix
                            ' is added, so level is still tracked but changes nothing visible.
                            indent = Space(level * 2)
                            indent = IIf(indented = True, indent, indent.Trim)
                            ' The header, preceded by the caller's prefix, is written once at the
                            ' starting level when the first selected record arrives. A call with
                            ' no selected records therefore writes nothing.
                            If headerCount = 0 Then
                                writer.Write(indent & prefix & StringTable.StringAt18022() &
                                   IIf(indented = True, StringTable.CachedText1528(), StringTable.EmptyText()))
                                headerCount += 1
                            End If
                            ' A change of key, compared after trimming, closes the previous group
                            ' and opens a new one. Only adjacent records with equal keys share a
                            ' group.
                            If groupKey <> mainReader(StringTable.GetStringSlot2642()).ToString.Trim Then
                                ' On the first record no group is open yet, so the closing tokens
                                ' are skipped. Otherwise two closing tokens bring level down three
                                ' steps, back to the depth where the header was written.
                                If groupKey <> StringTable.EmptyText() Then
                                    level -= 1
                                    indent = Space(level * 2)
                                    indent = IIf(indented = True, indent, indent.Trim)
                                    writer.Write(indent & StringTable.GetStringSlot2359() &
                                             IIf(indented = True, StringTable.CachedText1528(), StringTable.EmptyText()))
                                    level -= 1

                                    indent = Space(level * 2)
                                    indent = IIf(indented = True, indent, indent.Trim)
                                    writer.Write(indent & StringTable.GetStringSlot2391() &
                                             IIf(indented = True, StringTable.CachedText1528(), StringTable.EmptyText()))
                                    level -= 1
                                End If
                                If mainReader(StringTable.StringAt6533()) > 0 And _
                                   mainReader(StringTable.StringAt6439()).ToString.Trim <> StringTable.EmptyText() Then
                                    ' This uses the same column test as description but reads a
                                    ' different column. The fallback is the query text used for
                                    ' extraText, keyed by the column used in description's lookup.
                                    groupKey = mainReader(StringTable.LocalizedText7613())
                                Else
                                    groupKey = DataHelpers.LookupScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText1527() & mainReader(StringTable.CachedString784()), True)
                                End If
                                ' groupPrefix holds the first two characters of the key, or the
                                ' whole key if it is shorter. It is written into every record of
                                ' the group.
                                groupPrefix = Mid(groupKey, 1, 2)


                                ' Opening a group raises level three times: the group opener sits
                                ' one level below the start, the key line and the item-list opener
                                ' two levels below, and the items three. itemCount restarts so the
                                ' group's first item gets no separator.
                                level += 1
                                indent = Space(level * 2)
                                indent = IIf(indented = True, indent, indent.Trim)
                                writer.Write(indent & StringTable.GetStringSlot2379() &
                                                     IIf(indented = True, StringTable.CachedText1528(), StringTable.EmptyText()))

                                level += 1
                                indent = Space(level * 2)
                                indent = IIf(indented = True, indent, indent.Trim)
                                writer.Write(indent & StringTable.StringAt18023() & groupKey & StringTable.GetStringSlot2383() &
                                         IIf(indented = True, StringTable.CachedText1528(), StringTable.EmptyText()))

                                writer.Write(indent & StringTable.StringAt18024() &
                                         IIf(indented = True, StringTable.CachedText1528(), StringTable.EmptyText()))

                                itemCount = 0
                                level += 1
                            End If

                            indent = Space(level * 2)
                            indent = IIf(indented = True, indent, indent.Trim)
                            ' GetString1076 goes in front of every item after the first in its
                            ' group.
                            writer.Write(indent & IIf(itemCount = 0, StringTable.EmptyText(), StringTable.GetString1076()) & StringTable.GetStringSlot2379() &
                                     IIf(indented = True, StringTable.CachedText1528(), StringTable.EmptyText()))

                            ' Record fields are written one level deeper than the item's opening
                            ' token; this is the field depth.
                            level += 1
                            indent = Space(level * 2)
                            indent = IIf(indented = True, indent, indent.Trim)
                            writer.Write(indent & StringTable.GetString5013() & mainReader(StringTable.GetStringSlot2395()) _
                                     .ToString.Trim & StringTable.GetStringSlot2383() &
                                     IIf(indented = True, StringTable.CachedText1528(), StringTable.EmptyText()))

                            ' The date text is first reformatted by SetDateInShowFormat, and then
                            ' one substring in it is replaced by another.
                            writer.Write(indent & StringTable.GetString5014() _
                                     & mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(mainReader(StringTable.CachedString723()).ToString) _
                                     .ToString.Replace(StringTable.GetString1125(), StringTable.CachedText1480()) & StringTable.GetStringSlot2383() &
                                     IIf(indented = True, StringTable.CachedText1528(), StringTable.EmptyText()))

                            ' The record amount uses the fixed CachedText1523 format, not
                            ' numberFormat.
                            writer.Write(indent & StringTable.GetString5020() _
                                     & ReportHelpers.FormatNumberValue(mainReader(StringTable.CachedString732()).ToString, StringTable.CachedText1523()).Trim & StringTable.GetString1076() &
                                     IIf(indented = True, StringTable.CachedText1528(), StringTable.EmptyText()))

                            writer.Write(indent & StringTable.GetString5018() _
                                     & groupPrefix & StringTable.GetStringSlot2383() &
                                     IIf(indented = True, StringTable.CachedText1528(), StringTable.EmptyText()))

                            ' Writes GetString1018 when the flag column equals FlagText, and
                            ' GetString1102 otherwise.
                            writer.Write(indent & StringTable.StringAt18025() &
                                     IIf(mainReader(StringTable.GetStringSlot2388()).ToString = StringTable.FlagText(), StringTable.GetString1018(), StringTable.GetString1102()) _
                                     & StringTable.GetStringSlot2383() &
                                     IIf(indented = True, StringTable.CachedText1528(), StringTable.EmptyText()))

                            ' This line is written only when the column's Val is non-zero. The
                            ' stored value is divided by 100 and rounded to two places, so 1250
                            ' becomes 12.5 and 733 becomes 7.33.
                            If Val(mainReader(StringTable.LocalizedText7669()).ToString) <> 0 _
                                Then writer.Write(indent & StringTable.StringAt18026() & _
                                              Math.Round(mainReader(StringTable.LocalizedText7669()) / 100, 2).ToString & StringTable.GetString1076() &
                                              IIf(indented = True, StringTable.CachedText1528(), StringTable.EmptyText()))

                            writer.Write(indent & StringTable.GetString5017() & typeText & StringTable.GetStringSlot2383() &
                                     IIf(indented = True, StringTable.CachedText1528(), StringTable.EmptyText()))

                            ' This token is written for every record, with or without detail
                            ' lines, still at the field depth.
                            writer.Write(indent & StringTable.StringAt18027() &
                                     IIf(indented = True, StringTable.CachedText1528(), StringTable.EmptyText()))
                        Catch
                        End Try
                        ' Starting from field depth F, each detail line writes its opener at F+1,
                        ' its number and sub-opener at F+2, and its amounts at F+3, then steps
                        ' back down.
                        For index = 0 To rows.Count - 1
                            Try
                                level += 1
                                indent = Space(level * 2)
                                indent = IIf(indented = True, indent, indent.Trim)
                                writer.Write(indent & StringTable.GetStringSlot2379() &
                                         IIf(indented = True, StringTable.CachedText1528(), StringTable.EmptyText()))
                                level += 1
                                indent = Space(level * 2)
                                indent = IIf(indented = True, indent, indent.Trim)
                                ' Detail lines are numbered from 1, in the order their keys first
                                ' appeared.
                                writer.Write(indent & StringTable.StringAt18028() & CStr(index + 1) & StringTable.GetString1076() &
                                         IIf(indented = True, StringTable.CachedText1528(), StringTable.EmptyText()))

                                writer.Write(indent & StringTable.StringAt18029() &
                                         IIf(indented = True, StringTable.CachedText1528(), StringTable.EmptyText()))

                                level += 1
                                indent = Space(level * 2)
                                indent = IIf(indented = True, indent, indent.Trim)
                                ' The first total is formatted with the caller's numberFormat; the
                                ' key slot uses GetString5799.
                                writer.Write(indent & StringTable.GetString5021() &
                                         ReportHelpers.FormatNumberValue(rows(index)(1), numberFormat).Trim & StringTable.GetString1076() &
                                         IIf(indented = True, StringTable.CachedText1528(), StringTable.EmptyText()))

                                writer.Write(indent & StringTable.StringAt18030() & _
                                         ReportHelpers.FormatNumberValue(rows(index)(0), StringTable.GetString5799()) & StringTable.GetString1076() &
                                         IIf(indented = True, StringTable.CachedText1528(), StringTable.EmptyText()))


                                ' When the flag column equals FlagText, one amount of total ×
                                ' factor / 100 is written. Otherwise the same product is split
                                ' into two equal amounts of total × factor / 200. Example: total
                                ' 1000 and factor 20 give 200, or 100 and 100.
                                If mainReader(StringTable.CachedText1315()).ToString = StringTable.FlagText() Then
                                    writer.Write(indent & StringTable.GetString5022() &
                                             ReportHelpers.FormatNumberValue((rows(index)(1) * rows(index)(0)) / 100, numberFormat).Trim & StringTable.GetString1076() &
                                             IIf(indented = True, StringTable.CachedText1528(), StringTable.EmptyText()))
                                Else
                                    writer.Write(indent & StringTable.GetString5023() &
                                             ReportHelpers.FormatNumberValue(rows(index)(1) * rows(index)(0) / 200, numberFormat).Trim & StringTable.GetString1076() &
                                             IIf(indented = True, StringTable.CachedText1528(), StringTable.EmptyText()))

                                    writer.Write(indent & StringTable.GetString5024() & _
                                     ReportHelpers.FormatNumberValue(rows(index)(1) * rows(index)(0) / 200, numberFormat).Trim & StringTable.GetString1076() &
                                             IIf(indented = True, StringTable.CachedText1528(), StringTable.EmptyText()))
                                End If
                                ' Unlike the amounts above it, the second total has no trailing
                                ' GetString1076.
                                writer.Write(indent & StringTable.StringAt18031() & ReportHelpers.FormatNumberValue(rows(index)(2), numberFormat).Trim &
                                         IIf(indented = True, StringTable.CachedText1528(), StringTable.EmptyText()))

                                ' These two closing steps bring level back from F+3 to F+1.
                                level -= 1
                                indent = Space(level * 2)
                                indent = IIf(indented = True, indent, indent.Trim)
                                writer.Write(indent & StringTable.GetStringSlot2483() &
                                         IIf(indented = True, StringTable.CachedText1528(), StringTable.EmptyText()))
                                level -= 1
                                indent = Space(level * 2)
                                indent = IIf(indented = True, indent, indent.Trim)
                                ' Between detail lines, a separator token is written and level
                                ' drops one more step to F. The last line skips this, leaving
                                ' level at F+1 for the block after the loop to close.
                                If index < rows.Count - 1 Then
                                    writer.Write(indent & StringTable.GetStringSlot2391() &
                                             IIf(indented = True, StringTable.CachedText1528(), StringTable.EmptyText()))
                                    level -= 1
                                    indent = Space(level * 2)
                                    indent = IIf(indented = True, indent, indent.Trim)
                                End If
                            Catch
                            End Try
                        Next
                        Try
                            ' When there were detail lines, the level left over from the last line
                            ' is closed here and the indent returns to the field depth. With no
                            ' detail lines, the indent is already at the field depth.
                            If rows.Count > 0 Then
                                writer.Write(indent & StringTable.GetStringSlot2483() &
                                         IIf(indented = True, StringTable.CachedText1528(), StringTable.EmptyText()))
                                level -= 1
                                indent = Space(level * 2)
                                indent = IIf(indented = True, indent, indent.Trim)
                            End If

                            writer.Write(indent & StringTable.GetStringSlot2359() &
                                         IIf(indented = True, StringTable.CachedText1528(), StringTable.EmptyText()))

                            ' Closing the item returns level to the group's item depth, so the
                            ' next record starts where this one did. itemCount grows only after
                            ' the item's tokens have been written.
                            level -= 1
                            indent = Space(level * 2)
                            indent = IIf(indented = True, indent, indent.Trim)
                            itemCount += 1
                            writer.Write(indent & StringTable.GetStringSlot2483() &
                                              IIf(indented = True, StringTable.CachedText1528(), StringTable.EmptyText()))
                        Catch
                        End Try
                    End If
                    App.Forms2.MainForm.ProgressWindow().StepProgress()
                Catch
                    ' A failure anywhere in one record is handled here: an open detail reader is
                    ' closed, the command is disposed, and the loop moves on to the next main row.
                    If detailReader IsNot Nothing AndAlso Not detailReader.IsClosed Then detailReader.Close()
                    If detailCommand IsNot Nothing Then detailCommand.Dispose()
                End Try
            Loop
            mainReader.Close()
            mainCommand.Dispose()

            ' This runs only when the last group finished at least one item. It closes that group
            ' and the header block, taking level down three steps from the item depth back to the
            ' starting level. The returned prefix then becomes the separator for whatever the
            ' caller writes next.
            If itemCount > 0 Then
                level -= 1
                indent = Space(level * 2)
                indent = IIf(indented = True, indent, indent.Trim)
                writer.Write(indent & StringTable.GetStringSlot2359() &
                         IIf(indented = True, StringTable.CachedText1528(), StringTable.EmptyText()))
                level -= 1
                indent = Space(level * 2)
                indent = IIf(indented = True, indent, indent.Trim)
                writer.Write(indent & StringTable.GetStringSlot2483() &
                         IIf(indented = True, StringTable.CachedText1528(), StringTable.EmptyText()))
                level -= 1
                indent = Space(level * 2)
                indent = IIf(indented = True, indent, indent.Trim)
                writer.Write(indent & StringTable.GetStringSlot2359() &
                         IIf(indented = True, StringTable.CachedText1528(), StringTable.EmptyText()))
                prefix = StringTable.GetString1076()
            End If
            ' The progress window is closed on the normal path; the handler below only reports the
            ' error.
            App.Forms2.MainForm.ProgressWindow().Close()
        Catch
            ' Any failure outside the per-record handler, such as the count or main query failing,
            ' is shown with Err.Description, and prefix is returned as it stands.
            MsgBox(StringTable.StringAt18032() & Err.Description)
        End Try
        Return prefix
    End Function


End Class
End Namespace
