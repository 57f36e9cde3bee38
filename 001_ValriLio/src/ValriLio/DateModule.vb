' Converts and measures dates held as text, either dd/MM/yyyy (ten or more characters) or yyyyMMdd
' (exactly eight). Year, Month and Day read the fields by character position, and the counting and
' conversion functions build on them. SetSystemDateSeting should run before the rest: it fills the
' module-level separator, format, null-date, blank-mask and MMddyyyy fields. IsBlankDate,
' GetDateInEntryFormat and GetDateStrInSysFormat compare input against those fields.
Namespace ValriLio
Module DateModule
    Public DateSepChar As Char
    Public DefDateFormat As String = ""
    Public NullDate1 As String = ""
    Public NullDate2 As String = ""
    Public BlankDate As String = ""
    Public SysDefDateFormat As String = ""

    ''' <summary>
    ''' Set True by SetSystemDateSeting only when the user's short-date pattern is month-first.
    ''' GetDateInEntryFormat reads it to choose between its two formatting paths.
    ''' </summary>
    Public MMddyyyy As Boolean = False
    ''' <summary>
    ''' Returns 0, 1 or 2 from the age in whole months, measured by BDMonDiff and divided by 12. The
    ''' end point is a dd/MM/yyyy string built from a fixed day and month and the year after
    ''' Tool.CurrYear. For example, 726 months gives 60.5 years, which is band 1 from 2011 on.
    ''' Before 2011 only the 65-year cutoff applies, so 2 is never returned. An empty or blank BDate
    ''' gives 0.
    ''' </summary>
    Public Function GetSeniorCitizenState(ByVal BDate As String) As Integer
        Dim Result As Integer = 0
        If BDate <> "" And IsBlankDate(BDate) = False Then
            ' In VB, + binds tighter than &, so the year is incremented before it is appended to
            ' the literal.
            Dim Yrs As Double = (BDMonDiff("31/03/" & Tool.CurrYear + 1, BDate) / 12)
            If Tool.CurrYear >= 2011 Then
                If Yrs >= 80 Then
                    Result = 2
                ElseIf Yrs >= 60 Then
                    Result = 1
                Else
                    Result = 0
                End If
            Else
                If Yrs >= 65 Then
                    Result = 1
                Else
                    Result = 0
                End If
            End If

        End If
        Return Result
    End Function
    ''' <summary>
    ''' Whole months from the birth date to the end date: the year difference times 12, plus the
    ''' month difference. One more month is added only when the month fields match and the end day
    ''' is later. For example, a year difference of 60 and a month difference of -2 with a day
    ''' difference of 5 gives 718. The result is negative when the birth date is after the end date.
    ''' </summary>
    Public Function BDMonDiff(ByVal DtFyEnd As String, ByVal DtDOB As String) As Integer
        Dim MonDiff As Integer = 0
        Dim xYrDiff As Integer = 0
        Dim xMonDiff As Integer = 0
        Dim xDayDiff As Integer = 0

        xYrDiff = Year(DtFyEnd) - Year(DtDOB)
        xMonDiff = Month(DtFyEnd) - Month(DtDOB)
        xDayDiff = Day(DtFyEnd) - Day(DtDOB)
        MonDiff += (xYrDiff * 12) + xMonDiff + IIf(xMonDiff = 0 And xDayDiff > 0, 1, 0)
        Return MonDiff
    End Function

    ''' <summary>
    ''' For ten or more characters this reads characters 6 to 9 (dd/MM/yyyy); for exactly eight it
    ''' reads the first four (yyyyMMdd). Any other length gives 0. A failed implicit conversion of
    ''' non-numeric text, or a Nothing argument, is swallowed and also gives 0.
    ''' </summary>
    Public Function Year(ByVal Dt As String) As Integer
        Dim retVal As Integer = 0
        Try
            If Dt.Length >= 10 Then
                retVal = Dt.Substring(6, 4)
            Else
                If Dt.Length = 8 Then retVal = Dt.Substring(0, 4)
            End If
        Catch
            'ERR
        End Try
        Return retVal
    End Function
    ''' <summary>
    ''' Month sits at characters 3 to 4 in dd/MM/yyyy and at 4 to 5 in yyyyMMdd. Unreadable input
    ''' gives 0, as in Year.
    ''' </summary>
    Public Function Month(ByVal Dt As String) As Integer
        Dim retVal As Integer = 0
        Try
            If Dt.Length >= 10 Then
                retVal = Dt.Substring(3, 2)
            Else
                If Dt.Length = 8 Then retVal = Dt.Substring(4, 2)
            End If
        Catch
            'ERR
        End Try
        Return retVal
    End Function
    ''' <summary>
    ''' Day is the first two characters in dd/MM/yyyy and the last two in yyyyMMdd.
    ''' </summary>
    Public Function Day(ByVal Dt As String) As Integer
        Dim retVal As Integer = 0
        Try
            If Dt.Length >= 10 Then
                retVal = Dt.Substring(0, 2)
            Else
                If Dt.Length = 8 Then retVal = Dt.Substring(Dt.Length - 2, 2)
            End If
        Catch
            'ERR
        End Try
        Return retVal
    End Function
    ''' <summary>
    ''' Months from D1 to D2, rounding a partial month up. With equal months, a later day adds one.
    ''' Any positive difference also adds one unless D1 is the last day of its month. For example,
    ''' D1 on the 15th of month 1 and D2 on the 10th of month 3 gives 2 + 1 = 3; if D1 were the 31st
    ''' of month 1, the result stays 2.
    ''' </summary>
    Public Function MonDiff(ByVal D2 As String, ByVal D1 As String) As Integer
        Dim xYrDiff As Integer = Year(D2) - Year(D1)
        Dim xDayDiff As Integer = Day(D2) - Day(D1)
        Dim xMonDiff As Integer = Month(D2) - Month(D1) + (xYrDiff * 12)

        If xMonDiff = 0 And xDayDiff > 0 Then
            xMonDiff = xMonDiff + 1
        ElseIf xMonDiff > 0 And Day(D1) <> EndMDay(D1) Then
            xMonDiff = xMonDiff + 1
        End If
        Return xMonDiff
    End Function
    ''' <summary>
    ''' Last day of the month of DtVal, with February following IsLeapYear. A month of 0 from
    ''' unparseable text falls to Case Else and gives 31.
    ''' </summary>
    Public Function EndMDay(ByVal DtVal As String) As Integer
        Dim EndDay As Integer = 31
        Dim Mth As Integer = 7
        Dim xLeapYr As Boolean = False
        Mth = Month(DtVal)
        xLeapYr = IsLeapYear(DtVal)
        Select Case Mth
            Case 1, 3, 5, 7, 8, 10, 12
                EndDay = 31
            Case 2
                EndDay = IIf(xLeapYr, 29, 28)
            Case 4, 6, 9, 11
                EndDay = 30
            Case Else
                EndDay = 31
        End Select
        Return EndDay
    End Function
    ''' <summary>
    ''' Shifts one boundary date of GetBetLeapYr through ByRef arguments before that function's
    ''' inclusive year loop. A January date steps back one year. A day of 29 or later in a year
    ''' divisible by 4 steps forward one year, and it adds one to TotLeapYr directly when the month
    ''' is February.
    ''' </summary>
    Private Sub SetDateVl(ByRef DD As Integer, ByRef MM As Integer, ByRef YY As Integer, ByRef TotLeapYr As Integer)
        If MM < 2 Then
            YY -= 1
        Else
            If DD >= 29 Then
                If YY Mod 4 = 0 Then
                    If MM <= 2 Then
                        TotLeapYr += 1
                    End If
                    YY += 1
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Counts years divisible by 4 between two dd/MM/yyyy dates. The boundary years are adjusted
    ''' first, so a leap day outside the range is not counted. Input shorter than ten characters, or
    ''' with non-numeric fields, returns 0.
    ''' </summary>
    Public Function GetBetLeapYr(ByVal DtVal1 As String, ByVal DtVal2 As String) As Integer
        Dim TotLeapYr As Integer = 0
        Dim DD1, MM1, YY1 As String
        Dim DD2, MM2, YY2 As String
        Dim Tmp As Integer

        Dim I As Integer = 0

        Try
            If DtVal1.Length >= 10 And DtVal2.Length >= 10 Then
                DD1 = DtVal1.Substring(0, 2).Trim
                MM1 = DtVal1.Substring(3, 2).Trim
                YY1 = DtVal1.Substring(6, 4).Trim

                DD2 = DtVal2.Substring(0, 2).Trim
                MM2 = DtVal2.Substring(3, 2).Trim
                YY2 = DtVal2.Substring(6, 4).Trim

                If IsNumeric(DD1) And IsNumeric(MM1) And IsNumeric(YY1) And
                    IsNumeric(DD2) And IsNumeric(MM2) And IsNumeric(YY2) Then
                    Dim xDD1, xMM1, xYY1 As Integer
                    Dim xDD2, xMM2, xYY2 As Integer

                    ' The earlier year goes to YY1 so the For loop counts upward. Day and month
                    ' move with their year.
                    If YY1 > YY2 Then
                        Tmp = 0
                        Tmp = YY1
                        YY1 = YY2
                        YY2 = Tmp
                        Tmp = DD1
                        DD1 = DD2
                        DD2 = Tmp
                        Tmp = MM1
                        MM1 = MM2
                        MM2 = Tmp
                    End If

                    If YY1 = YY2 Then
                        ' Within one year, the year counts only when the range crosses the end of
                        ' February. For example, YY1 = YY2 divisible by 4, MM1 = 1 and MM2 = 3
                        ' gives 1.
                        If (MM1 <= 2 And (MM2 > 2 Or (MM2 = 2 And DD2 >= 29))) Or (MM2 <= 2 And (MM1 > 2 Or (MM1 = 2 And DD1 >= 29))) Then
                            If YY1 Mod 4 = 0 Then TotLeapYr += 1
                        End If
                        ' Makes the loop range end before it starts, so the single-year count
                        ' above is not added again.
                        YY2 -= 1
                    Else
                        xDD1 = DD1 : xMM1 = MM1 : xYY1 = YY1
                        SetDateVl(xDD1, xMM1, xYY1, TotLeapYr)
                        YY1 = xYY1 : MM1 = xMM1 : DD1 = xDD1

                        xDD2 = DD2 : xMM2 = MM2 : xYY2 = YY2
                        SetDateVl(xDD2, xMM2, xYY2, TotLeapYr)
                        YY2 = xYY2 : MM2 = xMM2 : DD2 = xDD2
                    End If

                    For I = YY1 To YY2
                        If I Mod 4 = 0 Then TotLeapYr += 1
                    Next
                End If
            End If
        Catch Ex As Exception
            ' On any failure the count gathered so far is returned after the message.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        Return TotLeapYr
    End Function
    ''' <summary>
    ''' Treats any year divisible by 4 as leap. Unreadable text gives year 0, which also returns
    ''' True.
    ''' </summary>
    Public Function IsLeapYear(ByVal DtVal As String) As Boolean
        Dim retVal As Boolean = False
        Dim Yr As Integer = Year(DtVal)
        If Yr Mod 4 = 0 Then retVal = True

        Return retVal
    End Function
    ''' <summary>
    ''' The parameter is untyped, so both Date values and strings arrive here. A Date is checked
    ''' against a literal, the midnight time text, and then its first ten characters against
    ''' NullDate1 and NullDate2. Any other value is compared with the BlankDate mask and the two
    ''' midnight spellings. Nothing returns False.
    ''' </summary>
    Public Function IsBlankDate(ByVal ChkDate) As Boolean
        If IsNothing(ChkDate) = False Then
            If ChkDate.GetType.ToString = "System.DateTime" Then
                If ChkDate = "#1/1/2001#" Or ChkDate = "12:00:00AM" Then Return True
                ChkDate = Mid(ChkDate.ToString, 1, 10)
                If ChkDate = NullDate1 Or ChkDate = NullDate2 Then Return True
            Else
                If ChkDate = BlankDate Or ChkDate = "12:00:00AM" Or ChkDate = "12:00:00 AM" Then Return True
            End If
        End If
        Return False
    End Function
    ''' <summary>
    ''' Returns an Object. It stays Nothing for a midnight-only or blank date. With DtFrmt it is
    ''' day-first text, on both the padding path and the Format path. Without DtFrmt it is the Date
    ''' itself.
    ''' </summary>
    Public Function GetDateInEntryFormat(ByVal MyDate As Date, Optional ByVal DtFrmt As Boolean = True)
        Dim xDate

        Try
            Dim WrkDateStr As String = Mid(MyDate.ToString, 1, 10)
            WrkDateStr = WrkDateStr.Replace(DateSepChar, "/")

            If MyDate = #12:00:00 AM# Or IsBlankDate(MyDate) = True Then
            Else
                xDate = MyDate
                If DtFrmt = True Then
                    If Not MMddyyyy Then
                        xDate = Tool.Padl(MyDate.Day, 2, "0"c) & "/" & Tool.Padl(MyDate.Month, 2, "0"c) & "/" & Tool.Padl(MyDate.Year, 4, "0"c)
                    Else
                        xDate = Format(xDate, "dd/MM/yyyy")
                    End If
                    xDate = xDate.ToString.Replace(DateSepChar, "/")
                End If
            End If
        Catch Ex As Exception
            MsgBox("ERR/TOOL/010" & vbCrLf & Err.Description, MsgBoxStyle.Critical)
        End Try
        Return xDate
    End Function
   
    ''' <summary>
    ''' Treats TxtDate as dd/MM/yyyy by position. When DefDateFormat is not day-first, the text is
    ''' rebuilt month-first so CDate reads it correctly. An empty string or the underscore mask
    ''' gives the default Date. The result is the date part of ToString, with DateSepChar turned
    ''' into "/".
    ''' </summary>
    Public Function GetDateStrInSysFormat(ByVal TxtDate As String) As String
        Dim tDate As Date
        Dim DtFormatStr As Boolean = False
        Try
            If IsNothing(TxtDate) = True Then Return CStr(tDate)
            If UCase(DefDateFormat) = UCase("dd" & DateSepChar & "MM" & DateSepChar & "yyyy") Then
                DtFormatStr = True
            Else
                DtFormatStr = False
            End If
            If (TxtDate = "__" & DateSepChar & "__" & DateSepChar & "____") Or TxtDate.Trim = "" Then
                tDate = #12:00:00 AM#
                Return CStr(tDate)
            End If
            If DtFormatStr = False Then
                tDate = CDate(Mid(TxtDate, 4, 2) & DateSepChar & Mid(TxtDate, 1, 2) & DateSepChar & Mid(TxtDate, 7, 4))
            Else
                If Val(Mid(TxtDate, 1, 2)) > 12 Then
                    tDate = CDate(TxtDate)
                Else
                    ' The day, month and year by their places in dd/MM/yyyy, whatever order CDate's culture reads.
                    tDate = DateSerial(Val(Mid(TxtDate, 7, 4)), Val(Mid(TxtDate, 4, 2)), Val(Mid(TxtDate, 1, 2)))
                End If
            End If
        Catch Ex As Exception
            ' Falls back to a plain CDate of the original text when the positional parsing fails.
            Try
                tDate = CDate(TxtDate)
            Catch Ex1 As Exception
                tDate = CDate(TxtDate)
                MsgBox("ERR/TOOL/011" & vbCrLf & Err.Description, MsgBoxStyle.Critical)
            End Try
        End Try

        Return tDate.Date.ToString.Replace(DateSepChar, "/")

    End Function

    ''' <summary>
    ''' DateSepChar ends up "/" whether or not the registry read succeeds. The pattern comparison
    ''' then picks the null-date strings in day-first or month-first order, and sets MMddyyyy only
    ''' for the month-first pattern.
    ''' </summary>
    Public Function SetSystemDateSeting() As Boolean
        MMddyyyy = False
        Try
            SysDefDateFormat = CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\International", "sShortDate", ""))
            DefDateFormat = SysDefDateFormat
            DateSepChar = "/"c
        Catch Ex As Exception
            DateSepChar = "/"c
        End Try

        Try
            If UCase(DefDateFormat) = UCase("dd" & DateSepChar & "MM" & DateSepChar & "yyyy") Then
                NullDate1 = "30/12/1899"
                NullDate2 = "01/01/1900"
            ElseIf UCase(DefDateFormat) = UCase("MM" & DateSepChar & "dd" & DateSepChar & "yyyy") Then
                NullDate1 = "12/30/1899"
                NullDate2 = "01/01/1900"
                MMddyyyy = True
            Else
                NullDate1 = "12/30/1899"
                NullDate2 = "01/01/1900"
            End If
            NullDate1 = NullDate1.Replace(DateSepChar, "/")
            NullDate2 = NullDate2.Replace(DateSepChar, "/")
            BlankDate = "__" & DateSepChar & "__" & DateSepChar & "____"
        Catch Ex As Exception
            MsgBox("ERR/TOOL/012" & vbCrLf & Err.Description, MsgBoxStyle.Critical)
        End Try
    End Function
    ''' <summary>
    ''' Builds "dd/MM" from Day and Month. AllTrim is needed because Str puts a leading space before
    ''' positive numbers. Empty or all-space input gives the space mask.
    ''' </summary>
    Public Function GetDMForm(ByVal Dt As String) As String
        Dim retVal As String = ""
        If Dt.Trim <> "" Then
            retVal = Tool.Padl(Tool.AllTrim(Str(Day(Dt))), 2, "0"c)
            retVal += "/"
            retVal += Tool.Padl(Tool.AllTrim(Str(Month(Dt))), 2, "0"c)
        Else
            retVal = "  /  "
        End If
        Return retVal
    End Function

    ''' <summary>
    ''' yyyyMMdd to dd/MM/yyyy by position: characters 7–8, then 5–6, then 1–4. Blank or shorter
    ''' input gives "".
    ''' </summary>
    Public Function SetDateInShowFormat(ByVal SaveDateFormat As String) As String
        Dim sDate As String = ""

        If IsBlankDate(SaveDateFormat) Or SaveDateFormat.ToString.Length < 8 Then
            Return ""
        Else
            sDate = Mid(SaveDateFormat, 7, 2) & "/" & Mid(SaveDateFormat, 5, 2) & "/" & Mid(SaveDateFormat, 1, 4)
        End If

        Return sDate
    End Function
    ''' <summary>
    ''' The inverse of SetDateInShowFormat: characters 7–10, 4–5 and 1–2 of dd/MM/yyyy are joined as
    ''' yyyyMMdd.
    ''' </summary>
    Public Function SetDateInSaveFormat(ByVal DateStr As String) As String
        Dim SaveDate As String = ""

        If IsBlankDate(DateStr) Then
            Return ""
        Else
            SaveDate = Mid(DateStr, 7, 4) & Mid(DateStr, 4, 2) & Mid(DateStr, 1, 2)
        End If

        Return SaveDate
    End Function
    ''' <summary>
    ''' A blank date passes without checks. Otherwise GetDateDifference must be non-negative from
    ''' the minimum to the date, and then from the date to the maximum. The second check runs only
    ''' if the first passes, so at most one message is shown.
    ''' </summary>
    Public Function IsValidDate(ByVal xchkDate As String, ByVal xMinDateStr As String, ByVal xMaxDateStr As String) As Boolean
        Dim RetVl As Boolean = True
        If IsBlankDate(xchkDate) = False Then
            RetVl = mySWTOOL.melraRel.ToolModule.GetDateDifference(xMinDateStr, xchkDate, False) >= 0
            If RetVl = True Then
                RetVl = mySWTOOL.melraRel.ToolModule.GetDateDifference(xchkDate, xMaxDateStr, False) >= 0
            End If
            If RetVl = False Then MsgBox("Date must be between " & xMinDateStr & "  to " & xMaxDateStr & " !", MsgBoxStyle.Critical)
        End If
        Return RetVl
    End Function
End Module
End Namespace
