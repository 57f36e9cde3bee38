' Runs a query chosen by report type and an optional filter, and appends its records to a
' caller-supplied ArrayList, either as one array per record or as totals grouped by one key
' column. In grouped mode each distinct key gets a seven-element row, and slots 2 to 6 accumulate
' sums. For four report types, up to five numbered value sets on headerReader are then merged into
' those same totals. In detail mode, one report type yields five-column rows and the others
' seventeen-column rows. In the longer form, leading fields that repeat from the previous record
' are blanked. headerReader is only read at its current record and is never advanced here.
Imports Microsoft.VisualBasic.CompilerServices
Imports App.Forms
Imports Localization
Imports mySWTOOL.sysTools
Imports Excel = Microsoft.Office.Interop.Excel
Imports mySWTOOL.sysTools.modExcel
Imports mySWTOOL.sysTools.modWord
Imports mySWTOOL.melraRel
Imports System.Data.OleDb
Namespace DataEntry
Partial Module ReportBuilder

    ''' <summary>
    ''' rows is extended, never cleared, so grouped mode also merges into keys that were already in
    ''' rows when the call began.
    ''' </summary>
    Private Sub LoadRows(filterId As Integer, ByRef rows As ArrayList, reportType As Integer, Optional groupRows As Boolean = False, Optional headerReader As OleDbDataReader = Nothing)


        Try
            Dim prevType As String = StringTable.Blank()
            Dim prevDate As String = StringTable.Blank()
            Dim prevParty As String = StringTable.Blank()
            Dim prevRef As String = StringTable.Blank()
            ' The report type is always part of the command text, but the filter clause is added
            ' only when filterId is above zero, so zero or a negative id reads unfiltered.
            Dim cmd As OleDbCommand = New OleDbCommand(StringTable.StringAt7187() & reportType & IIf(filterId > 0, StringTable.StringAt7263() & filterId, StringTable.Blank()) & StringTable.GetString22657(), DataHelpers.ConnectionHolder2.connectionString)
            Dim reader As OleDbDataReader = cmd.ExecuteReader()

            Try
            Do While reader.Read()
                ' Grouped mode finds the row for this record's key with a linear search on element
                ' 1 of each existing row, and falls through with found False when nothing matches.
                If groupRows Then
                    Dim found As Boolean = False
                    Dim index As Integer
                    Dim lastIndex As Integer
                    index = 0
                    lastIndex = rows.Count - 1
                    index = 0
                    Do While index <= lastIndex
                        If rows(index)(1) = reader(StringTable.GetStringSlot2502()) Then
                            found = True
                            Exit Do
                        End If

                        index += 1
                    Loop

                    If Not found Then
                        ' Element 0 is never set and slots 2 to 6 start as Nothing, which
                        ' late-bound addition treats as zero, so the first record's values become
                        ' the starting totals.
                        Dim newRow(6) As Object
                        newRow(1) = reader(StringTable.GetStringSlot2502())
                        rows.Add(newRow)
                        index = rows.Count - 1
                    End If

                    ' Slot 2 sums a different column for this one report type than for all others;
                    ' slots 3 to 6 use the same columns either way.
                    If reportType = BalanceTools.Choice87 Then
                        rows(index)(2) += reader(StringTable.GetStringSlot2463())
                    Else
                        rows(index)(2) += reader(StringTable.CachedText6101())
                    End If

                    rows(index)(3) += reader(StringTable.Column3Name())
                    rows(index)(4) += reader(StringTable.Column4Name())
                    rows(index)(5) += reader(StringTable.Column5Name())
                    rows(index)(6) += reader(StringTable.GetStringSlot2476())
                Else
                    ' This report type gets a compact five-field row with no header data and no
                    ' blanking of repeats.
                    If reportType = BalanceTools.Choice87 Then
                        Dim shortRow(4) As Object
                        shortRow(0) = SetDateInShowFormat(reader(StringTable.CachedString723()))
                        shortRow(1) = reader(StringTable.CachedText6064())
                        shortRow(2) = reader(StringTable.GetString3955())
                        shortRow(3) = reader(StringTable.GetStringSlot2462())
                        shortRow(4) = reader(StringTable.GetStringSlot2463())
                        rows.Add(shortRow)
                    Else
                        Dim fullRow(16) As Object
                        ' Pre-filling with blanks lets slots 0 and 2 compare equal to the blank
                        ' initial previous values when no headerReader is given.
                        ReportHelpers.FillArrayRange(fullRow, StringTable.Blank(), 0)

                        If Not IsNothing(headerReader) Then
                            ' Both header values come from the same headerReader record for the
                            ' whole loop, so they stay constant across every row built here.
                            fullRow(0) = IIf(headerReader(StringTable.CachedText1315()) = 2, StringTable.CachedText1437(), StringTable.GetString3807())
                            fullRow(2) = headerReader(StringTable.GetStringSlot2395())
                        End If

                        fullRow(1) = SetDateInShowFormat(reader(StringTable.CachedString723()))
                        fullRow(3) = reader(StringTable.CachedText6064())

                        ' With record A followed by B sharing type, date, party and reference, B
                        ' shows blanks in slots 0 to 3. The previous values are updated only on a
                        ' change, so a third matching record C is blanked too.
                        If fullRow(0) = prevType And fullRow(1) = prevDate And fullRow(2) = prevParty And fullRow(3) = prevRef Then
                            fullRow(0) = StringTable.Blank()
                            fullRow(1) = StringTable.Blank()
                            fullRow(2) = StringTable.Blank()
                            fullRow(3) = StringTable.Blank()
                        Else
                            prevType = fullRow(0)
                            prevDate = fullRow(1)
                            prevParty = fullRow(2)
                            prevRef = fullRow(3)
                        End If

                        fullRow(4) = reader(StringTable.GetString3955())
                        fullRow(5) = reader(StringTable.GetStringSlot2462())
                        fullRow(6) = reader(StringTable.GetStringSlot2463())
                        fullRow(7) = reader(StringTable.GetStringSlot2464())
                        fullRow(8) = reader(StringTable.CachedText6101())
                        fullRow(9) = reader(StringTable.GetStringSlot2502())
                        fullRow(10) = reader(StringTable.CachedText6086())
                        fullRow(11) = reader(StringTable.Column3Name())
                        fullRow(12) = reader(StringTable.CachedText6089())
                        fullRow(13) = reader(StringTable.Column4Name())
                        fullRow(14) = reader(StringTable.CachedText6092())
                        fullRow(15) = reader(StringTable.Column5Name())
                        fullRow(16) = reader(StringTable.GetStringSlot2478())
                        rows.Add(fullRow)
                    End If
                End If
            Loop
            Finally
            ' The Finally block hands the command and reader to CloseResources even when reading a
            ' record throws.
            Dim connection As OleDbConnection = Nothing
            DataHelpers.CloseResources(cmd, reader, connection)
            End Try

            Try
                If groupRows Then
                    ' Only these four report types merge header slots into the grouped totals.
                    If reportType = BalanceTools.Choice80 Or reportType = BalanceTools.Choice81 Or reportType = BalanceTools.Choice89 Or reportType = BalanceTools.Choice88 Then
                        Dim foundSlot As Boolean = False
                        Dim slotIndex As Integer = 0
                        Dim slot As Integer = 1

                        Do While True
                            ' A slot whose key field is zero is skipped. Otherwise it counts only
                            ' when the second field is positive and the amount is nonzero.
                            If headerReader(StringTable.GetStringSlot2491() & slot) = 0 Then
                            ElseIf headerReader(StringTable.GetStringSlot2484() & slot) > 0 And headerReader(StringTable.AmountSlotPrefix() & slot) <> 0 Then
                                Dim lastSlotIndex As Integer = rows.Count - 1
                                foundSlot = False
                                slotIndex = 0

                                Do While slotIndex <= lastSlotIndex

                                    ' Val turns the stored key into a number before comparing it
                                    ' with the header field. For example, a key of "12" matches a
                                    ' header value of 12.
                                    If Val(rows(slotIndex)(1)) = headerReader(StringTable.GetStringSlot2491() & slot) Then
                                        foundSlot = True
                                        Exit Do
                                    End If

                                    slotIndex += 1
                                Loop

                                ' A new slot row starts with explicit zeros; slot 6 is never
                                ' changed by the header merge.
                                Dim slotRow(6) As Object

                                If Not foundSlot Then
                                    slotRow(1) = headerReader(StringTable.GetStringSlot2491() & slot)
                                    slotRow(2) = 0
                                    slotRow(3) = 0
                                    slotRow(4) = 0
                                    slotRow(5) = 0
                                    slotRow(6) = 0
                                    rows.Add(slotRow)
                                    slotIndex = rows.Count - 1
                                End If

                                rows(slotIndex)(2) += headerReader(StringTable.AmountSlotPrefix() & slot)
                                rows(slotIndex)(3) += headerReader(StringTable.GetStringSlot2494() & slot)
                                rows(slotIndex)(4) += headerReader(StringTable.GetStringSlot2493() & slot)
                                rows(slotIndex)(5) += headerReader(StringTable.GetStringSlot2495() & slot)
                            End If

                            slot += 1
                            ' Slots 1 through 5 are examined, in that order.
                            If slot > 5 Then Exit Do
                        Loop
                    End If
                End If
            Catch
            End Try
        Catch
            ' Any failure in the query or the read loop is shown to the user, and rows keeps
            ' whatever was appended before the failure.
            MsgBox(Err.Description)
        End Try
    End Sub

End Module
End Namespace
