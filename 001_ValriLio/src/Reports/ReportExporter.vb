' Turns short codes and kind names into display text and integer codes by comparing them, ignoring
' case and surrounding spaces, against entries from Localization.StringTable, and maps those
' integer kinds to slot numbers. ParseKindCode returns kinds 1 to 12, or 0 for an unknown name.
' MapKindToSlot's cases use those same kind values, and the layout string picks which of two slot
' tables applies. The module also holds column-index constants and module-wide settings, which any
' caller can read or change because module members are shared.
Namespace Reports
Partial Module ReportExporter
    Public Const TableOneRsr As Integer = 0, TableOneRss As Integer = 1, TableOneRst As Integer = 2, ColumnLabel As Integer = 3,
        TableOneCUpper As Integer = 4, TableOneCLower As Integer = 5, TableOneDUpper As Integer = 6
    ''' <summary>
    ''' Each Const group starts again at 0, so names from different groups can share an index; this
    ''' group goes from 8 straight to 11.
    ''' </summary>
    Public Const ColumnKey As Integer = 0, ColumnCode As Integer = 1, ColumnTitle As Integer = 2, TableTwoFUpper As Integer = 3,
        TableTwoFLower As Integer = 4, TableTwoGUpper As Integer = 5, TableTwoGLower As Integer = 6, TableTwoHUpper As Integer = 7,
        TableTwoHLower As Integer = 8, TableTwoIUpper As Integer = 11, TableTwoILower As Integer = 12, ColumnText As Integer = 13
    Public Const TableThreeJLower As Integer = 0, TableThreeKUpper As Integer = 2, TableThreeKLower As Integer = 3,
        FirstDataRow As Integer = 4, GroupLevelFive As Integer = 5, TableThreeMUpper As Integer = 6,
        TableThreeRsu As Integer = 7, TableThreeNUpper As Integer = 8, TableThreeNLower As Integer = 9,
        TableThreeOUpper As Integer = 10, TableThreeOLower As Integer = 11, TableThreePUpper As Integer = 12,
        TableThreePLower As Integer = 13, TableThreeQUpper As Integer = 14, TableThreeQLower As Integer = 15,
        TableThreeRUpper As Integer = 16, TableThreeRLower As Integer = 17, TableThreeSUpper As Integer = 18,
        ColumnNineteen As Integer = 19, ColumnTwenty As Integer = 20, TableThreeTLower As Integer = 21,
        TableThreeUUpper As Integer = 22, TableThreeULower As Integer = 23
    Public Const TableFourVUpper As Integer = 0, TableFourVLower As Integer = 1, TableFourWUpper As Integer = 2,
        TableFourWLower As Integer = 3, HeaderRow As Integer = 4, ColumnLevel As Integer = 5,
        TableFourYUpper As Integer = 6, TableFourYLower As Integer = 7, TableFourZUpper As Integer = 8,
        TableFourZLower As Integer = 9, TableFourAAUpper As Integer = 10, TableFourAALower As Integer = 11,
        TableFourABUpper As Integer = 12, TableFourABLower As Integer = 13, TableFourACUpper As Integer = 14,
        TableFourACLower As Integer = 15, TableFourADUpper As Integer = 16,
        TableFourADLower As Integer = 17, TableFourAEUpper As Integer = 18, TableFourAELower As Integer = 19,
        TableFourAFUpper As Integer = 20, TableFourAFLower As Integer = 21,
        TableFourAGUpper As Integer = 22, TableFourAGLower As Integer = 23, ColumnAmountA As Integer = 24,
        ColumnAmountB As Integer = 25, ColumnAmountC As Integer = 26,
        ColumnAmountD As Integer = 27, ColumnAmountE As Integer = 28, AmountColumn As Integer = 29,
        ColumnDateA As Integer = 30, ColumnDateB As Integer = 31,
        ColumnNote As Integer = 32, ColumnUnit As Integer = 33, ColumnValue As Integer = 34,
        ColumnOwner As Integer = 35, ChildrenIndex As Integer = 36,
        ChildKeyColumn As Integer = 37, ColumnRemark As Integer = 38, ColumnFlag As Integer = 39,
        ColumnCount As Integer = 40, NoteColumn As Integer = 41,
        ColumnSortOrder As Integer = 42, ColumnGroup As Integer = 43, ColumnRevision As Integer = 44,
        ColumnWeight As Integer = 45, ColumnSubNote As Integer = 46,
        ArchiveColumn As Integer = 47, ColumnReference As Integer = 48, ColumnReferenceDetail As Integer = 49,
        ColumnDetail As Integer = 50

    ''' <summary>
    ''' A single parser instance lives in the module, so every caller shares it and any state it
    ''' keeps.
    ''' </summary>
    Public SharedState As New JsonParser()
    Dim _keepWhitespace As Boolean = False
    ''' <summary>
    ''' These are mutable public fields, so a change made by one caller is seen by all others for
    ''' the rest of the run.
    ''' </summary>
    Public DefaultLimit As Integer = 50, FilterEnabled As Boolean = False, CacheEnabled As Boolean = True

    ''' <summary>
    ''' Returns the blank entry for blank input, the first matching display entry for a known code,
    ''' and a fallback entry for any other non-blank code; a Nothing code throws on the Trim call.
    ''' </summary>
    Public Function ResolveDisplayName(code As String) As String
        Dim result As String = Localization.StringTable.GetBlankString()

        ' Input that trims down to the blank entry skips all matching, so the result stays blank
        ' and the fallback below is never reached.
        If code.Trim() <> Localization.StringTable.GetBlankString() Then
            Dim key As String = code.ToUpper().Trim()

            ' Both sides are upper-cased and trimmed, so a code with different casing or padding
            ' still matches the stored entry.
            If key = Localization.StringTable.GetCachedString2707().ToUpper().Trim() Then
                result = Localization.StringTable.GetStringSlot2354()

            ElseIf key = Localization.StringTable.GetCachedString2708().ToUpper().Trim() Then
                result = Localization.StringTable.GetText16267()

            ElseIf key = Localization.StringTable.CachedString5305().ToUpper().Trim() Then
                result = Localization.StringTable.GetText16268()

            ElseIf key = Localization.StringTable.CachedString5306().ToUpper().Trim() OrElse key = Localization.StringTable.Text16109().ToUpper().Trim() Then
                result = Localization.StringTable.GetText16269()

            ElseIf key = Localization.StringTable.GetCachedString2915().ToUpper().Trim() Then
                result = Localization.StringTable.GetText16270()

            Else
                ' Any non-blank code that matches none of the branches above lands here rather
                ' than staying blank.
                result = Localization.StringTable.GetStringSlot2346()
            End If
        End If

        Return result
    End Function

    ''' <summary>
    ''' Checks the upper-cased, trimmed name against twelve entries in order and returns the
    ''' position of the first match, so a name equal to the third entry gives 3; anything unmatched
    ''' gives 0; Nothing throws.
    ''' </summary>
    Public Function ParseKindCode(kindName As String) As Integer
        Dim result As Integer = 0
        Dim key As String = kindName.ToUpper().Trim()

        If key = Localization.StringTable.CachedString5308().ToUpper().Trim() Then
            result = 1

        ElseIf key = Localization.StringTable.GetString3812().ToUpper().Trim() Then
            result = 2

        ElseIf key = Localization.StringTable.GetCachedString2709().ToUpper().Trim() Then
            result = 3

        ElseIf key = Localization.StringTable.CachedString5309().ToUpper().Trim() Then
            result = 4

        ElseIf key = Localization.StringTable.CachedString5310().ToUpper().Trim() Then
            result = 5

        ElseIf key = Localization.StringTable.CachedString5311().ToUpper().Trim() Then
            result = 6

        ElseIf key = Localization.StringTable.GetString845().ToUpper().Trim() Then
            result = 7

        ElseIf key = Localization.StringTable.DecodedText3283().ToUpper().Trim() Then
            result = 8

        ElseIf key = Localization.StringTable.CachedString5312().ToUpper().Trim() Then
            result = 9

        ElseIf key = Localization.StringTable.CachedString5313().ToUpper().Trim() Then
            result = 10

        ElseIf key = Localization.StringTable.GetText16271().ToUpper().Trim() Then
            result = 11

        ElseIf key = Localization.StringTable.CachedString5315().ToUpper().Trim() Then
            result = 12
        End If

        Return result
    End Function

    ''' <summary>
    ''' Returns 0 for any kind that the selected table does not list; for example, kind 6 gives 0
    ''' under the first layout but 3 under the second.
    ''' </summary>
    Public Function MapKindToSlot(kind As Integer, layout As String) As Integer
        Dim slot As Integer = 0

        ' Only the layout is upper-cased and trimmed here, and the two entries are compared
        ' exactly as stored; any other layout, including blank, uses the second table.
        If layout.ToUpper().Trim() = Localization.StringTable.GetText15786() Or layout.ToUpper().Trim() = Localization.StringTable.LazyString2147() Then
            ' Nine kinds map to slots 1 through 9; kinds 2, 6 and 7 are absent and give 0.
            Select Case kind
                Case 1
                    slot = 1
                Case 3
                    slot = 2
                Case 4
                    slot = 3
                Case 9
                    slot = 4
                Case 11
                    slot = 5
                Case 10
                    slot = 6
                Case 12
                    slot = 7
                Case 5
                    slot = 8
                Case 8
                    slot = 9
            End Select
        Else
            ' Eight kinds map to slots 1 through 8; kinds 3, 4, 10 and 11 are absent and give 0,
            ' and kind 8 lands on slot 8 here but on slot 9 in the other table.
            Select Case kind
                Case 1
                    slot = 1
                Case 2
                    slot = 2
                Case 6
                    slot = 3
                Case 9
                    slot = 4
                Case 7
                    slot = 5
                Case 12
                    slot = 6
                Case 5
                    slot = 7
                Case 8
                    slot = 8
            End Select
        End If

        ' Kind 0, which ParseKindCode returns for an unknown name, falls through both Select
        ' blocks, so the slot returned is 0.
        Return slot
    End Function

End Module
End Namespace
