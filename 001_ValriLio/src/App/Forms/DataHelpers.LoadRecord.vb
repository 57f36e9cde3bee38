' Loads one record, chosen by numeric id, into shared module state, and provides small helpers for
' combo boxes and dates that use that state. LoadRecord runs one query on DbSession, copies
' columns of its first row into ReportExporter properties, the SettingsStore array and the Stored*
' variables, then closes that reader and runs a second query on ConnectionHolder3 to fill the
' PeriodHelpers texts. IsDateCurrent reads the Setting75 slot that LoadRecord fills, so LoadRecord
' must run before IsDateCurrent is called without a reference date. FindItemIndex and
' SelectOrDropDown only touch the combo box they are given.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Namespace App.Forms
Partial Module DataHelpers
    ''' <summary>
    ''' Returns the index of the first combo item whose text from position onward (length
    ''' characters, or the SafeSubstring result with length 0 when length is -1) equals searchText
    ''' once both sides are trimmed, or -1 when nothing matches. Items shorter than position are
    ''' skipped, and an item that throws is skipped silently, so a bad item never stops the search.
    ''' </summary>
    Public Function FindItemIndex(ByRef combo As ComboBox,
                            ByVal searchText As String,
                            ByVal position As Integer, Optional ByVal length As Integer = -1) As Integer
        Dim index As Integer = 0
        ' Stays -1 unless a match is found, which is the "not found" result callers receive.
        Dim foundIndex As Integer = -1
        Dim itemText As String = Localization.StringTable.BlankString()
        For index = 0 To combo.Items.Count - 1
            Try
                ' Example: with position 3, an item "AB" has Len 2 < 3 and is never compared.
                If Len(combo.Items(index)) >= position Then
                    If length = -1 Then itemText = ReportHelpers.SafeSubstring(combo.Items(index), position, 0)
                    If length <> -1 Then itemText = ReportHelpers.SafeSubstring(combo.Items(index), position, length)
                    ' Both sides are trimmed, so padding in the items or the search text does not
                    ' stop a match.
                    If itemText.Trim = searchText.Trim Then
                        foundIndex = index
                        ' Leaving at the first hit means that, among duplicate items, the lowest
                        ' index wins.
                        Exit For
                    End If
                End If
            Catch
            End Try
        Next
        Return foundIndex
    End Function
    ''' <summary>
    ''' Fills the shared state from the record whose id is recordId and returns True whenever it
    ''' completes, even when no row matched. Callers cannot use the result to find out whether the
    ''' record exists. Most reads are wrapped in their own Try blocks, so a missing column only
    ''' skips the rest of that block.
    ''' </summary>
    Public Function LoadRecord(ByVal recordId As Integer) As Boolean
        ' ReDim without Preserve resets every slot to its default, so no value from an earlier
        ' record survives. If no row is found, the array stays in that reset state. Every Setting
        ' index used below must be no greater than NullMarkerObject.
        ReDim SettingsStore(NullMarkerObject)
        ' The integer id is appended to the query text. Only the first row read is used.
        DbSession.Command = New OleDbCommand(Localization.StringTable.CachedText1471() & recordId, DbSession.Connection)
        DbSession.Reader = DbSession.Command.ExecuteReader
        DbSession.Reader.Read()
        ' HasRows reports whether the query returned any row. Without a row, every assignment
        ' below is skipped and only the period texts are loaded.
        If DbSession.Reader.HasRows Then
            Try
                ' These assignments share one Try, so the first one that throws leaves every later
                ' ReportExporter property in this block unassigned. The ColumnKey1 column feeds
                ' ClientName, FilePrefix, InvoiceNumber and Setting01 alike.
                ReportExporter.ReportTitle = DbSession.Reader(Localization.StringTable.CachedText24347).ToString.Trim
                ReportExporter.ProjectCode = DbSession.Reader(Localization.StringTable.CachedText24348).ToString.Trim
                ReportExporter.SourceCode = DbSession.Reader(Localization.StringTable.GetString972).ToString.Trim
                ReportExporter.ClientName = DbSession.Reader(Localization.StringTable.ColumnKey1).ToString.Trim
                ' Department becomes 9 when the column text equals GetString1018, and 1 for any
                ' other value, including an empty one.
                ReportExporter.Department = IIf(DbSession.Reader(Localization.StringTable.GetString9046).ToString = Localization.StringTable.GetString1018, 9, 1)
                ReportExporter.ResponsibleUser = LookupValue(DbSession.Reader(Localization.StringTable.ColumnKey2).ToString.Trim)
                ReportExporter.WorkstationName = DbSession.Reader(Localization.StringTable.CachedText24343).ToString.Trim
                ReportExporter.ExtraNotes = DbSession.Reader(Localization.StringTable.CachedText24344).ToString.Trim
                ReportExporter.ErrorText = DbSession.Reader(Localization.StringTable.GetString13380).ToString.Trim
                ReportExporter.FilePrefix = DbSession.Reader(Localization.StringTable.ColumnKey1).ToString.Trim
                ReportExporter.GroupName = DbSession.Reader(Localization.StringTable.CachedText24345).ToString.Trim
                ReportExporter.HostAddress = DbSession.Reader(Localization.StringTable.CachedText24346).ToString.Trim
                ReportExporter.HostName = DbSession.Reader(Localization.StringTable.LazyString2250).ToString.Trim
                ReportExporter.InvoiceNumber = DbSession.Reader(Localization.StringTable.ColumnKey1).ToString.Trim
                ' Stored as read, without ToString or Trim, unlike the properties above.
                ReportExporter.CustomerRegion = DbSession.Reader(Localization.StringTable.LookupString15505)
            Catch
            End Try
            ' These reads are not wrapped in Try, so a missing column here raises out of
            ' LoadRecord. Only some of them are converted with ToString.Trim; the rest keep the
            ' raw field value.
            SettingsStore(Setting01) = DbSession.Reader(Localization.StringTable.ColumnKey1).ToString.Trim
            SettingsStore(Setting02) = DbSession.Reader(Localization.StringTable.LoadString31106)
            SettingsStore(Setting03) = DbSession.Reader(Localization.StringTable.ColumnKey3).ToString.Trim
            SettingsStore(Setting04) = DbSession.Reader(Localization.StringTable.ColumnKey4).ToString.Trim
            SettingsStore(Setting05) = DbSession.Reader(Localization.StringTable.ColumnKey5).ToString.Trim
            SettingsStore(Setting06) = DbSession.Reader(Localization.StringTable.ColumnKey6).ToString.Trim
            SettingsStore(Setting07) = DbSession.Reader(Localization.StringTable.ColumnKey7)
            SettingsStore(Setting08) = DbSession.Reader(Localization.StringTable.ColumnKey8)
            SettingsStore(Setting09) = DbSession.Reader(Localization.StringTable.LazyString2245)
            SettingsStore(Setting10) = DbSession.Reader(Localization.StringTable.ColumnKey9)
            SettingsStore(Setting11) = DbSession.Reader(Localization.StringTable.CachedText1478)
            SettingsStore(Setting12) = DbSession.Reader(Localization.StringTable.LazyString2248)
            SettingsStore(Setting13) = DbSession.Reader(Localization.StringTable.LazyString2252)
            SettingsStore(Setting14) = DbSession.Reader(Localization.StringTable.LazyString2254)
            SettingsStore(Setting15) = DbSession.Reader(Localization.StringTable.LazyString2256)
            SettingsStore(Setting16) = DbSession.Reader(Localization.StringTable.LazyString2258)
            SettingsStore(Setting17) = DbSession.Reader(Localization.StringTable.GetString13380)
            SettingsStore(Setting18) = DbSession.Reader(Localization.StringTable.StringAt24097)
            SettingsStore(Setting19) = DbSession.Reader(Localization.StringTable.StringEntry10890)
            SettingsStore(Setting20) = DbSession.Reader(Localization.StringTable.StringAt24112)
            SettingsStore(Setting21) = DbSession.Reader(Localization.StringTable.StringAt6685)
            SettingsStore(Setting22) = DbSession.Reader(Localization.StringTable.LookupString15505)
            SettingsStore(Setting23) = DbSession.Reader(Localization.StringTable.GetStringSlot2388)
            SettingsStore(Setting24) = DbSession.Reader(Localization.StringTable.LazyString2270)
            SettingsStore(Setting25) = DbSession.Reader(Localization.StringTable.LazyString2272)
            SettingsStore(Setting26) = DbSession.Reader(Localization.StringTable.LazyString2276)
            SettingsStore(Setting27) = DbSession.Reader(Localization.StringTable.LazyString2278)
            SettingsStore(Setting28) = DbSession.Reader(Localization.StringTable.CachedText24306)
            SettingsStore(Setting29) = DbSession.Reader(Localization.StringTable.CachedText24307)
            SettingsStore(Setting30) = DbSession.Reader(Localization.StringTable.CachedText24308)
            SettingsStore(Setting31) = DbSession.Reader(Localization.StringTable.CachedText24309)
            SettingsStore(Setting32) = DbSession.Reader(Localization.StringTable.CachedText24310)
            SettingsStore(Setting33) = DbSession.Reader(Localization.StringTable.CachedText24311)
            SettingsStore(Setting34) = DbSession.Reader(Localization.StringTable.LazyString2250)
            SettingsStore(Setting35) = DbSession.Reader(Localization.StringTable.ColumnKey10)
            ' A missing or unreadable column here falls back to 0 instead of being skipped.
            Try
                SettingsStore(Setting36) = DbSession.Reader(Localization.StringTable.CachedText24315)
            Catch
                SettingsStore(Setting36) = 0
            End Try
            Try
                SettingsStore(Setting37) = DbSession.Reader(Localization.StringTable.GetString972).ToString
                SettingsStore(Setting38) = DbSession.Reader(Localization.StringTable.ColumnKey2).ToString
                ' Blank by default. When the ColumnKey2 value is not blank after trimming, it
                ' becomes the raw value, then TextPart1, then LookupValue of that value, then
                ' TextPart2.
                SettingsStore(Setting39) = Localization.StringTable.BlankString()
                If DbSession.Reader(Localization.StringTable.ColumnKey2).ToString.Trim <> Localization.StringTable.BlankString() Then SettingsStore(Setting39) = DbSession.Reader(Localization.StringTable.ColumnKey2).ToString & Localization.StringTable.TextPart1() & LookupValue(DbSession.Reader(Localization.StringTable.ColumnKey2).ToString) & Localization.StringTable.TextPart2
            Catch
            End Try
            Try
                SettingsStore(Setting40) = DbSession.Reader(Localization.StringTable.GetString9046).ToString
                SettingsStore(SyncRoot2) = DbSession.Reader(Localization.StringTable.CachedText24316).ToString
            Catch
            End Try
            Try
                ' Cleared here first so the slot has a value even if the read of GetString22768
                ' further down fails.
                SettingsStore(Setting41) = Localization.StringTable.BlankString()
            Catch
            End Try
            Try
                ' Both slots start at the GetString1102 default. They are replaced by
                ' ReadFirstValue lookups, keyed on the CachedText24317 column, only when that
                ' column is greater than 0; 0 or a negative value keeps the default.
                SettingsStore(SyncRoot) = Localization.StringTable.GetString1102()
                SettingsStore(Setting42) = Localization.StringTable.GetString1102()
                SettingsStore(Placeholder) = DbSession.Reader(Localization.StringTable.CachedText24317)
                If SettingsStore(Placeholder) > 0 Then SettingsStore(SyncRoot) = ReadFirstValue(DbSession.Connection, Localization.StringTable.LoadString31107() & DbSession.Reader(Localization.StringTable.CachedText24317), True)
                If SettingsStore(Placeholder) > 0 Then SettingsStore(Setting42) = ReadFirstValue(DbSession.Connection, Localization.StringTable.LoadString31108() & DbSession.Reader(Localization.StringTable.CachedText24317), True)
            Catch
            End Try
            Try
                ' One Try covers all of these reads, so the first missing column leaves that slot
                ' and every later slot in the block at its reset value.
                SettingsStore(Setting43) = DbSession.Reader(Localization.StringTable.CachedText24318)
                SettingsStore(Setting44) = DbSession.Reader(Localization.StringTable.CachedText24319)
                SettingsStore(LockObject) = DbSession.Reader(Localization.StringTable.CachedText24320)
                SettingsStore(StatusHolder) = DbSession.Reader(Localization.StringTable.CachedText24321)
                SettingsStore(Setting45) = DbSession.Reader(Localization.StringTable.CachedText24322)
                SettingsStore(Setting46) = DbSession.Reader(Localization.StringTable.CachedText24323)
                SettingsStore(Setting47) = DbSession.Reader(Localization.StringTable.CachedText24324)
                SettingsStore(Setting48) = DbSession.Reader(Localization.StringTable.CachedText24328)
                SettingsStore(Setting49) = DbSession.Reader(Localization.StringTable.CachedText24325)
                SettingsStore(Setting50) = DbSession.Reader(Localization.StringTable.CachedText24326)
                SettingsStore(Setting51) = DbSession.Reader(Localization.StringTable.CachedText24327)
                SettingsStore(Setting52) = DbSession.Reader(Localization.StringTable.CachedText24329)
                SettingsStore(Setting53) = DbSession.Reader(Localization.StringTable.CachedText24330)
                SettingsStore(Setting54) = DbSession.Reader(Localization.StringTable.CachedText24331)
                SettingsStore(Setting55) = DbSession.Reader(Localization.StringTable.CachedText24332)
                SettingsStore(Setting56) = DbSession.Reader(Localization.StringTable.CachedText24333)
                SettingsStore(Setting57) = DbSession.Reader(Localization.StringTable.CachedText24334)
                SettingsStore(Setting58) = DbSession.Reader(Localization.StringTable.CachedText24338)
                SettingsStore(Setting59) = DbSession.Reader(Localization.StringTable.CachedText24335)
                SettingsStore(Setting60) = DbSession.Reader(Localization.StringTable.CachedText24336)
                SettingsStore(Setting61) = DbSession.Reader(Localization.StringTable.CachedText24337)
            Catch
            End Try
            Try
                SettingsStore(Setting62) = DbSession.Reader(Localization.StringTable.CachedText24339).ToString.Trim
                SettingsStore(Setting63) = DbSession.Reader(Localization.StringTable.CachedText24340).ToString.Trim
                SettingsStore(Setting64) = DbSession.Reader(Localization.StringTable.CachedText24341).ToString.Trim
                SettingsStore(Setting65) = DbSession.Reader(Localization.StringTable.CachedText24342).ToString.Trim
            Catch
            End Try
            Try
                SettingsStore(Setting66) = DbSession.Reader(Localization.StringTable.CachedText24355).ToString
                SettingsStore(Setting41) = DbSession.Reader(Localization.StringTable.GetString22768).ToString
            Catch
            End Try
            ' This check sits outside any Try. When Setting66 equals the blank string, either from
            ' the column or because the read above failed, it gets the LoadString31109 default.
            If SettingsStore(Setting66) = Localization.StringTable.BlankString Then SettingsStore(Setting66) = Localization.StringTable.LoadString31109()
            Try
                SettingsStore(Setting67) = DbSession.Reader(Localization.StringTable.CachedText24356).ToString.Trim
            Catch
            End Try

            Try
                ' FileSuffix holds the StringAt24073 column after ConvertCode, while Setting71
                ' keeps the same column unconverted.
                ReportExporter.FileSuffix = ConvertCode(DbSession.Reader(Localization.StringTable.StringAt24073).ToString.Trim)
                ' GroupCode and Setting68 both get the CachedText24358 column.
                ReportExporter.GroupCode = DbSession.Reader(Localization.StringTable.CachedText24358).ToString.Trim
                SettingsStore(Setting68) = DbSession.Reader(Localization.StringTable.CachedText24358).ToString.Trim
                SettingsStore(Setting69) = DbSession.Reader(Localization.StringTable.CachedText24359).ToString.Trim
                SettingsStore(Setting70) = DbSession.Reader(Localization.StringTable.CachedText24360).ToString.Trim
                SettingsStore(Setting71) = DbSession.Reader(Localization.StringTable.StringAt24073).ToString.Trim
            Catch
            End Try
            Try
                ' These repeat several columns already copied into ReportExporter above, kept in
                ' separate module variables. If ReportExporter's block stops early, these can
                ' still be filled.
                StoredWorkstationName = DbSession.Reader(Localization.StringTable.CachedText24343).ToString.Trim
                StoredExtraNotes = DbSession.Reader(Localization.StringTable.CachedText24344).ToString.Trim
                StoredGroupName = DbSession.Reader(Localization.StringTable.CachedText24345).ToString.Trim
                StoredHostAddress = DbSession.Reader(Localization.StringTable.CachedText24346).ToString.Trim
                StoredReportTitle = DbSession.Reader(Localization.StringTable.CachedText24347).ToString.Trim
                StoredProjectCode = DbSession.Reader(Localization.StringTable.CachedText24348).ToString.Trim
                StoredText1 = DbSession.Reader(Localization.StringTable.CachedText24349).ToString.Trim
                StoredText2 = DbSession.Reader(Localization.StringTable.CachedText24350).ToString.Trim
            Catch
            End Try
            ' Kept in separate Try blocks, so a missing column here does not stop StoredText5 and
            ' StoredText6 from loading.
            Try
                StoredText3 = DbSession.Reader(Localization.StringTable.CachedText24351).ToString.Trim
                StoredText4 = DbSession.Reader(Localization.StringTable.CachedText24352).ToString.Trim
            Catch
            End Try
            Try
                StoredText5 = DbSession.Reader(Localization.StringTable.CachedText24353).ToString.Trim
                StoredText6 = DbSession.Reader(Localization.StringTable.CachedText24354).ToString.Trim
            Catch
            End Try
            Try
                SettingsStore(Setting72) = DbSession.Reader(Localization.StringTable.StringAt6434).ToString.Trim
            Catch
            End Try
            Try
                ' If either flag column fails to read, the Catch below sets both flags to 0.
                ' Setting74 always ends up as a list, empty unless the flag equals 1.
                SettingsStore(SettingKey) = DbSession.Reader(Localization.StringTable.StringAt24116)
                SettingsStore(Setting73) = DbSession.Reader(Localization.StringTable.StringAt24114)
                SettingsStore(Setting74) = New System.Collections.ArrayList
                ' Only when the flag is exactly 1 is a second query run on the same connection. It
                ' is keyed on the ColumnKey11 value, and every ColumnKey11 value it returns is
                ' collected in row order.
                If DbSession.Reader(Localization.StringTable.StringAt24116) = 1 Then
                    Dim myCommand2 As New OleDbCommand(Localization.StringTable.LoadString31110() & DbSession.Reader(Localization.StringTable.ColumnKey11), DbSession.Connection)
                    Dim myReader2 As OleDbDataReader = myCommand2.ExecuteReader
                    Do While myReader2.Read
                        SettingsStore(Setting74).Add(myReader2(Localization.StringTable.ColumnKey11))
                    Loop
                    ' The nested reader is closed before control returns to the main reader.
                    CloseReader(myCommand2, myReader2, Nothing)
                End If
            Catch
                SettingsStore(SettingKey) = 0
                SettingsStore(Setting73) = 0
            End Try
            Try
                ' IsDateCurrent uses this slot as its default reference date.
                SettingsStore(Setting75) = DbSession.Reader(Localization.StringTable.CachedText24357)
            Catch
            End Try
        End If
        ' The main reader is closed here, after its last use. Any read of DbSession.Reader must
        ' stay above this line.
        CloseReader(DbSession.Command, DbSession.Reader, Nothing)
        Try
            ' Every period text starts at the GetText3650 default. If the query below fails or
            ' returns no row, that default stays in place; if a read fails partway, the earlier
            ' fields keep the new values and the later ones keep the default.
            PeriodHelpers.InitialTitle = Localization.StringTable.GetText3650
            PeriodHelpers.EmptyText = Localization.StringTable.GetText3650
            PeriodHelpers.BlankValue = Localization.StringTable.GetText3650
            PeriodHelpers.SeparatorText = Localization.StringTable.GetText3650
            PeriodText = Localization.StringTable.GetText3650
            ' Uses ConnectionHolder3's connection instead of DbSession's, and joins RunCounter and
            ' recordId into the query text.
            Dim myCommand As New OleDbCommand(Localization.StringTable.GetCachedString9366() & RunCounter & Localization.StringTable.GetString9280() & recordId, ConnectionHolder3.Connection)
            Dim myReader As OleDbDataReader = myCommand.ExecuteReader
            myReader.Read()
            If myReader.HasRows Then
                Try
                    PeriodHelpers.InitialTitle = myReader(Localization.StringTable.GetCachedString9369).ToString
                    PeriodHelpers.EmptyText = myReader(Localization.StringTable.GetCachedString9370).ToString
                    PeriodHelpers.BlankValue = myReader(Localization.StringTable.GetCachedString9371).ToString
                    PeriodHelpers.SeparatorText = myReader(Localization.StringTable.GetCachedString9372).ToString
                    PeriodText = myReader(Localization.StringTable.CachedString5440).ToString
                Catch
                End Try
            End If
            CloseReader(myCommand, myReader, Nothing)
        Catch
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Returns True when GetDateDifference between the reference date and dateText is zero or more,
    ''' so a difference of 0 counts as current. Any exception, such as an unparsable date, gives
    ''' False.
    ''' </summary>
    Public Function IsDateCurrent(ByVal dateText As String, Optional ByVal referenceDate As String = "") As Boolean
        Dim result As Boolean = False
        Try
            ' A blank or omitted reference date means the Setting75 date loaded by LoadRecord is
            ' used.
            If referenceDate = Localization.StringTable.BlankString Then referenceDate = SettingsStore(Setting75)
            If GetDateDifference(referenceDate, dateText, False) >= 0 Then result = True
        Catch
        End Try
        Return result
    End Function
    ''' <summary>
    ''' Selects index only when it is the last item's index; otherwise it opens the dropdown and
    ''' leaves the selection unchanged. Example: with 5 items, index 4 is selected and index 2 opens
    ''' the list. With an empty combo, Count - 1 is -1, so the default 0 opens the dropdown. Focus
    ''' moves to the combo in both cases.
    ''' </summary>
    Public Sub SelectOrDropDown(ByRef combo As ComboBox, Optional ByVal index As Integer = 0)
        If index = combo.Items.Count - 1 Then
            combo.SelectedIndex = index
        Else
            combo.DroppedDown = True
        End If
        combo.Focus()
    End Sub
End Module
End Namespace
