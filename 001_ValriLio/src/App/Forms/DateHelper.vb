' Reads and converts dates held as text in two layouts: a ten-character form with the day at
' positions 0–1, the month at 3–4 and the year at 6–9, and an eight-character form with the year
' first and the day last. From these it derives month counts, leap-day counts, tenure levels and
' display strings. LoadSettingsFromRegistry fills the module-level separator, patterns and order
' flag, which IsBlankDateValue, FormatDate and ParseToDateString then read, so it should run
' before them. All month arithmetic goes through ParseYear, ParseMonth and ParseDay, which return
' 0 instead of failing on text they cannot read.
Imports Localization
Imports mySWTOOL.melraRel

Namespace App.Forms
    Module DateHelper
        ''' <summary>
        ''' Holds character zero until LoadSettingsFromRegistry sets it to "/", so any Replace on it
        ''' before then searches for a null character.
        ''' </summary>
        Public DateSeparator As Char = ChrW(0)
        Public RegistryDateFormat As String = StringTable.GetDefaultText()
        Public PrimaryDatePattern As String = StringTable.GetDefaultText()
        Public SecondaryDatePattern As String = StringTable.GetDefaultText()
        ''' <summary>
        ''' Assigned by LoadSettingsFromRegistry from three string-table pieces joined by
        ''' DateSeparator, and compared against values whose type name does not match in
        ''' IsBlankDateValue.
        ''' </summary>
        Public BlankDatePattern As String = StringTable.GetDefaultText()
        Public StoredRegistryValue As String = StringTable.GetDefaultText()
        ''' <summary>
        ''' Set to True only when the registry format matches the second pattern tested in
        ''' LoadSettingsFromRegistry, and it switches FormatDate to the cached format string.
        ''' </summary>
        Public IsAlternateOrder As Boolean = False

        ''' <summary>
        ''' Returns 0, 1 or 2 from the age of startDate against a reference date built from
        ''' DataHelpers.RunCounter; blank or unset start dates give 0.
        ''' </summary>
        Public Function ClassifyByTenure(startDate As String) As Integer
            Dim level As Integer = 0
            If startDate <> StringTable.GetDefaultText() And Not IsBlankDateValue(startDate) Then
                ' Years is months over 12 as a Double, so 719 months gives about 59.92 and stays
                ' under 60, while 720 months gives exactly 60.
                Dim years As Double = CountMonthsBetween(StringTable.GetString1071() & CStr(DataHelpers.RunCounter + 1), startDate) / 12
                ' With RunCounter at 2011 or above, 80 or more years gives 2 and 60 or more gives
                ' 1; below 2011 only one level exists, reached at 65 years.
                If Not (DataHelpers.RunCounter < 2011) Then
                    If years >= 80 Then
                        level = 2
                    ElseIf years >= 60 Then
                        level = 1
                    End If
                Else
                    If years >= 65 Then level = 1
                End If
            End If
            Return level
        End Function

        Public Function CountMonthsBetween(laterDate As String, earlierDate As String) As Integer
            Dim yearDiff, dayDiff, monthDiff As Integer
            Dim months As Integer = 0
            yearDiff = ParseYear(laterDate) - ParseYear(earlierDate)
            monthDiff = ParseMonth(laterDate) - ParseMonth(earlierDate)
            dayDiff = ParseDay(laterDate) - ParseDay(earlierDate)
            ' The extra month is added only when the month fields are equal and the later day is
            ' larger: "20/05/2021" against "10/05/2020" gives 12 + 0 + 1 = 13, but "15/03/2020"
            ' against "10/01/2018" gives 24 + 2 = 26 with no extra month.
            months = yearDiff * 12 + monthDiff + IIf(monthDiff = 0 And dayDiff > 0, 1, 0)
            Return months
        End Function

        Public Function ParseYear(value As String) As Integer
            Dim result As Integer = 0
            Try
                ' Ten or more characters are read by fixed positions; exactly eight are read with
                ' the year first. Other lengths, Nothing and non-numeric text all end at 0,
                ' because the exception is swallowed.
                If Not (value.Length < 10) Then
                    result = CInt(value.Substring(6, 4))
                ElseIf value.Length = 8 Then
                    result = CInt(value.Substring(0, 4))
                End If
            Catch ex As Exception
            End Try
            Return result
        End Function

        Public Function ParseMonth(value As String) As Integer
            Dim result As Integer = 0
            Try
                If Not (value.Length < 10) Then
                    ' For "07/11/1985" this reads "11" at positions 3–4, and for "19851107" the
                    ' length-8 branch reads the same "11" at positions 4–5.
                    result = CInt(value.Substring(3, 2))
                ElseIf value.Length = 8 Then
                    result = CInt(value.Substring(4, 2))
                End If
            Catch ex As Exception
            End Try
            Return result
        End Function

        Public Function ParseDay(value As String) As Integer
            Dim result As Integer = 0
            Try
                If Not (value.Length < 10) Then
                    result = CInt(value.Substring(0, 2))
                ElseIf value.Length = 8 Then
                    ' For the eight-character form the day is the last two characters, so
                    ' "19851107" gives 7.
                    result = CInt(value.Substring(value.Length - 2, 2))
                End If
            Catch ex As Exception
            End Try
            Return result
        End Function

        Public Function CountMonthsInclusive(laterDate As String, earlierDate As String) As Integer
            Dim yearDiff As Integer = ParseYear(laterDate) - ParseYear(earlierDate)
            Dim dayDiff As Integer = ParseDay(laterDate) - ParseDay(earlierDate)
            Dim months As Integer = ParseMonth(laterDate) - ParseMonth(earlierDate) + yearDiff * 12
            ' This adds one month for a partial month. For example, "10/04/2020" against
            ' "15/01/2020" gives 3, and then 4, because day 15 is not the last day of January. An
            ' earlier date of "31/01/2020" leaves it at 3, and negative totals are never adjusted.
            If months = 0 And dayDiff > 0 Then
                months += 1
            ElseIf months > 0 And Not (ParseDay(earlierDate) = DaysInMonth(earlierDate)) Then
                months += 1
            End If
            Return months
        End Function

        Public Function DaysInMonth(value As String) As Integer
            Dim days As Integer = 31
            Dim monthNumber As Integer = 7
            Dim leap As Boolean = False
            monthNumber = ParseMonth(value)
            leap = IsLeapYear(value)
            ' A month of 0 from unreadable text falls to Case Else, so it reports 31 days.
            Select Case monthNumber
                Case 1, 3, 5, 7, 8, 10, 12
                    days = 31
                Case 2
                    days = CInt(IIf(leap, 29, 28))
                Case 4, 6, 9, 11
                    days = 30
                Case Else
                    days = 31
            End Select
            Return days
        End Function

        ''' <summary>
        ''' The caller's String variables arrive here converted to Integer and are written back
        ''' converted, so the changed year reaches the caller's loop bounds. A January date moves
        ''' the year back one. A date on or after day 29, in a year divisible by 4, moves the year
        ''' forward, and it counts one leap day only when the month is February.
        ''' </summary>
        Private Sub AdjustLeapCount(ByRef dayValue As Integer, ByRef monthValue As Integer, ByRef yearValue As Integer, ByRef leapDays As Integer)
            If monthValue < 2 Then
                yearValue = yearValue - 1
            Else
                If Not (dayValue < 29) Then
                    If yearValue Mod 4 = 0 Then
                        If Not (monthValue > 2) Then leapDays = leapDays + 1
                        yearValue = yearValue + 1
                    End If
                End If
            End If
        End Sub

        Public Function CountLeapDaysInRange(startDate As String, endDate As String) As Integer
            Dim leapDays As Integer = 0
            Try
                If startDate.Length >= 10 And endDate.Length >= 10 Then
                    Dim startDay As String = startDate.Substring(0, 2).Trim()
                    Dim startMonth As String = startDate.Substring(3, 2).Trim()
                    Dim startYear As String = startDate.Substring(6, 4).Trim()
                    Dim endDay As String = endDate.Substring(0, 2).Trim()
                    Dim endMonth As String = endDate.Substring(3, 2).Trim()
                    Dim endYear As String = endDate.Substring(6, 4).Trim()
                    ' If any field is not numeric, 0 is returned with no message; only exceptions
                    ' reach the message box.
                    If IsNumeric(startDay) And IsNumeric(startMonth) And IsNumeric(startYear) And IsNumeric(endDay) And IsNumeric(endMonth) And IsNumeric(endYear) Then
                        Dim yearIndex As Integer = 0
                        ' The years are compared as text before swapping, and each swap goes
                        ' through CInt and CStr, so both dates keep their own day and month.
                        If startYear > endYear Then
                            Dim swapValue As Integer = 0
                            swapValue = CInt(startYear)
                            startYear = endYear
                            endYear = CStr(swapValue)
                            swapValue = CInt(startDay)
                            startDay = endDay
                            endDay = CStr(swapValue)
                            swapValue = CInt(startMonth)
                            startMonth = endMonth
                            endMonth = CStr(swapValue)
                        End If
                        If startYear = endYear Then
                            If (CDbl(startMonth) <= 2 And (CDbl(endMonth) > 2 Or (CDbl(endMonth) = 2 And CDbl(endDay) >= 29))) Or (CDbl(endMonth) <= 2 And (CDbl(startMonth) > 2 Or (CDbl(startMonth) = 2 And CDbl(startDay) >= 29))) Then
                                If CDbl(startYear) Mod 4 = 0 Then leapDays = leapDays + 1
                            End If
                            ' Lowering endYear stops the loop below from counting the same year
                            ' again. For example, "01/01/2020" to "01/03/2020" counts 1 here, and
                            ' the loop then runs from 2020 down to 2019, which adds nothing.
                            endYear = CStr(CDbl(endYear) - 1)
                        Else
                            AdjustLeapCount(startDay, startMonth, startYear, leapDays)
                            AdjustLeapCount(endDay, endMonth, endYear, leapDays)
                        End If
                        ' Counts each year divisible by 4 between the adjusted bounds, both ends
                        ' included.
                        For yearIndex = CInt(startYear) To CInt(endYear)
                            If yearIndex Mod 4 = 0 Then leapDays = leapDays + 1
                        Next
                    End If
                End If
            Catch ex As Exception
                ' The message box shows the error text, and the count gathered so far is still
                ' returned.
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            End Try
            Return leapDays
        End Function

        Public Function IsLeapYear(value As String) As Boolean
            Dim result As Boolean = False
            Dim yearValue As Integer = ParseYear(value)
            ' Unreadable text gives a year of 0, and 0 Mod 4 is 0, so it is reported as a leap
            ' year.
            If yearValue Mod 4 = 0 Then result = True
            Return result
        End Function

        Public Function IsBlankDateValue(value As Object) As Boolean
            If Not IsNothing(value) Then
                ' A value whose type name matches the string-table entry is tested against two
                ' fixed texts and then against the primary and secondary patterns, using only its
                ' first 10 characters. Every other value is compared, by late binding, against
                ' BlankDatePattern and two fixed texts.
                If value.GetType().ToString() = StringTable.GetString22492() Then
                    If value = StringTable.Text30693() Or value = StringTable.Text30694() Then Return True
                    value = Mid(value.ToString(), 1, 10)
                    If value = PrimaryDatePattern Or value = SecondaryDatePattern Then Return True
                Else
                    If value = BlankDatePattern Or value = StringTable.Text30694() Or value = StringTable.Text30695() Then Return True
                End If
            End If
            Return False
        End Function

        Public Function FormatDate(value As DateTime, Optional applyFormat As Boolean = True) As Object
            Dim result As Object = Nothing
            Try
                Dim text As String = Mid(value.ToString(), 1, 10)
                text = text.Replace(CStr(DateSeparator), StringTable.GetString1125())
                ' DateTime.MinValue and blank values leave the result as Nothing. Otherwise the
                ' DateTime itself is returned when applyFormat is False.
                If Not (DateTime.Compare(value, DateTime.MinValue) = 0 Or IsBlankDateValue(value)) Then
                    result = value
                    If applyFormat Then
                        If Not IsAlternateOrder Then
                            ' Without the alternate order, the date is written day first. For
                            ' example, 5 March 2020 gives "05?03?2020" and 20 March 2020 gives
                            ' "20?03?2020".
                            If value.Day < 12 Then
                                result = DataHelpers.PadStart(CStr(value.Day), 2, "0"c) & StringTable.GetString1125() & DataHelpers.PadStart(CStr(value.Month), 2, "0"c) & StringTable.GetString1125() & DataHelpers.PadStart(CStr(value.Year), 4, "0"c)
                            Else
                                result = DataHelpers.PadStart(CStr(value.Day), 2, "0"c) & StringTable.GetString1125() & DataHelpers.PadStart(CStr(value.Month), 2, "0"c) & StringTable.GetString1125() & DataHelpers.PadStart(CStr(value.Year), 4, "0"c)
                            End If
                        Else
                            ' With the alternate order, the layout comes from the cached format
                            ' string, and the separator is then replaced just as on the day-first
                            ' path.
                            result = Format(result, StringTable.CachedString721())
                        End If
                        result = result.ToString().Replace(CStr(DateSeparator), StringTable.GetString1125())
                    End If
                End If
            Catch ex As Exception
                MsgBox(StringTable.Text30696() & Err.Description, MsgBoxStyle.Critical)
            End Try
            Return result
        End Function

        Public Function ParseToDateString(value As String) As String
            Dim parsed As DateTime
            Dim dayFirst As Boolean = False
            Try
                ' Nothing returns the default DateTime as text straight away, without the
                ' separator replacement applied at the end.
                If IsNothing(value) Then Return CStr(parsed)
                If UCase(RegistryDateFormat) = UCase(StringTable.GetString11732() & CStr(DateSeparator) & StringTable.Text30697() & CStr(DateSeparator) & StringTable.Text30698()) Then dayFirst = True
                ' The blank pattern or an all-space value maps to DateTime.MinValue and returns
                ' early, without the separator replacement.
                If value = StringTable.Text30699() & CStr(DateSeparator) & StringTable.Text30699() & CStr(DateSeparator) & StringTable.Text30700() Or value.Trim() = StringTable.GetDefaultText() Then
                    parsed = DateTime.MinValue
                    Return CStr(parsed)
                End If
                If Not dayFirst Then
                    ' When the registry format is not the day-first one, the two-character fields
                    ' at positions 1 and 4 are swapped before CDate, and the four characters from
                    ' position 7 follow.
                    parsed = CDate(Mid(value, 4, 2) & CStr(DateSeparator) & Mid(value, 1, 2) & CStr(DateSeparator) & Mid(value, 7, 4))
                Else
                    ' A leading field above 12 cannot be a month, so the text is parsed as it
                    ' stands. Otherwise it is also parsed as it stands, since it is already day-first.
                    If Val(Mid(value, 1, 2)) > 12 Then
                        parsed = CDate(value)
                    Else
                        parsed = CDate(value)
                    End If
                End If
            Catch ex As Exception
                Try
                    ' If the reordered text cannot be parsed, the raw text is tried. If that also
                    ' fails, a message is shown and parsed keeps its default value.
                    parsed = CDate(value)
                Catch ex2 As Exception
                    MsgBox(StringTable.Text30701() & Err.Description, MsgBoxStyle.Critical)
                End Try
            End Try
            ' Only the date part is kept, and DateSeparator is swapped for the display separator.
            Return parsed.Date.ToString().Replace(CStr(DateSeparator), StringTable.GetString1125())
        End Function

        Public Function LoadSettingsFromRegistry() As Boolean
            IsAlternateOrder = False
            Try
                ' The registry value defaults to the string-table default text when it is absent.
                ' The separator is "/" whether the read succeeds or throws.
                StoredRegistryValue = CStr(My.Computer.Registry.GetValue(StringTable.Text30702(), StringTable.Text30703(), StringTable.GetDefaultText()))
                RegistryDateFormat = StoredRegistryValue
                DateSeparator = "/"c
            Catch ex As Exception
                DateSeparator = "/"c
            End Try
            Try
                ' The registry format is matched without regard to case against two patterns built
                ' with the separator just set. Only the second pattern turns IsAlternateOrder on;
                ' both the second pattern and the fallback use the same pattern pair.
                If UCase(RegistryDateFormat) = UCase(StringTable.GetString11732() & CStr(DateSeparator) & StringTable.Text30697() & CStr(DateSeparator) & StringTable.Text30698()) Then
                    PrimaryDatePattern = StringTable.Text30688()
                    SecondaryDatePattern = StringTable.Text30704()
                ElseIf UCase(RegistryDateFormat) = UCase(StringTable.Text30697() & CStr(DateSeparator) & StringTable.GetString11732() & CStr(DateSeparator) & StringTable.Text30698()) Then
                    PrimaryDatePattern = StringTable.Text30705()
                    SecondaryDatePattern = StringTable.Text30704()
                    IsAlternateOrder = True
                Else
                    PrimaryDatePattern = StringTable.Text30705()
                    SecondaryDatePattern = StringTable.Text30704()
                End If
                PrimaryDatePattern = PrimaryDatePattern.Replace(CStr(DateSeparator), StringTable.GetString1125())
                SecondaryDatePattern = SecondaryDatePattern.Replace(CStr(DateSeparator), StringTable.GetString1125())
                ' Unlike the two patterns above, BlankDatePattern keeps DateSeparator and does not
                ' get the display separator.
                BlankDatePattern = StringTable.Text30699() & CStr(DateSeparator) & StringTable.Text30699() & CStr(DateSeparator) & StringTable.Text30700()
            Catch ex As Exception
                MsgBox(StringTable.Text30706() & Err.Description, MsgBoxStyle.Critical)
            End Try
        End Function

        Public Function FormatMonthDay(value As String) As String
            Dim result As String = StringTable.GetDefaultText()
            If value.Trim() <> StringTable.GetDefaultText() Then
                ' ParseDay and ParseMonth accept either layout, so "07/11/1985" and "19851107"
                ' give the same day and month text. Blank input gives a fixed string-table text
                ' instead.
                result = DataHelpers.PadStart(DataHelpers.CleanText(Str(ParseDay(value))), 2, "0"c)
                result &= StringTable.GetString1125()
                result &= DataHelpers.PadStart(DataHelpers.CleanText(Str(ParseMonth(value))), 2, "0"c)
            Else
                result = StringTable.Text30707()
            End If
            Return result
        End Function

        Public Function YyyyMmDdToDisplay(value As String) As String
            Dim result As String = StringTable.GetDefaultText()
            ' Rearranges the eight-character form by position, so "19851107" becomes "07", "11"
            ' and "1985" joined by the display separator.
            If Not IsBlankDateValue(value) And value.ToString().Length >= 8 Then result = Mid(value, 7, 2) & StringTable.GetString1125() & Mid(value, 5, 2) & StringTable.GetString1125() & Mid(value, 1, 4)
            Return result
        End Function

        Public Function ToCompactDate(value As String) As String
            Dim result As String = StringTable.GetDefaultText()
            ' Reverses the ten-character form by position, so "07/11/1985" becomes "19851107", the
            ' layout YyyyMmDdToDisplay reads.
            If Not IsBlankDateValue(value) Then result = Mid(value, 7, 4) & Mid(value, 4, 2) & Mid(value, 1, 2)
            Return result
        End Function

        Public Function IsDateInRange(value As String, startDate As String, endDate As String) As Boolean
            Dim result As Boolean = True
            If Not IsBlankDateValue(value) Then
                ' A blank value counts as in range. Otherwise both differences from
                ' ToolModule.GetDateDifference must be zero or more, the end check runs only if
                ' the start check passed, and any failure shows a message naming both bounds.
                result = ToolModule.GetDateDifference(startDate, value, False) >= 0
                If result Then result = ToolModule.GetDateDifference(value, endDate, False) >= 0
                If Not result Then MsgBox(StringTable.Text30708() & startDate & StringTable.Text30709() & endDate & StringTable.GetStringSlot2593(), MsgBoxStyle.Critical)
            End If
            Return result
        End Function
    End Module
End Namespace
