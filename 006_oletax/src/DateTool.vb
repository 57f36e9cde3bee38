''' <summary>
''' Converts dates between a stored yyyyMMdd string, a dd/MM/yyyy entry string, DateTime values and
''' month names, and recognises several spellings of an empty date. SetDateInSaveFormat and
''' SetDateInShowFormat slice the same fixed character positions in opposite directions.
''' GetDateInEntryFormat and GetDateStrInSysFormat move between DateTime values and text using the
''' separator and default format held in Tool. IsBlankDate is checked first by several converters,
''' so blank input yields an empty or default result instead of a parse. Most errors are caught here
''' and shown in a message box, so callers get a partial or default value rather than an exception.
''' </summary>
Public Module DateTool
    ''' <summary>
    ''' Slices positions 7-8, 5-6 and 1-4, e.g. "20240305" gives "05/03/2024"; characters past the
    ''' eighth are ignored. Blank or shorter input stays the empty string, and RetDtVal passes even
    ''' that empty string through Tool.ConvToDt.
    ''' </summary>
    Public Function SetDateInShowFormat(SaveDateFormat As String, Optional RetDtVal As Boolean = False)
        Dim ConvDt As Object = ""
        Try
            If IsBlankDate(SaveDateFormat) = False And SaveDateFormat.ToString.Length >= 8 Then
                ConvDt = Mid(SaveDateFormat, 7, 2) & "/" & Mid(SaveDateFormat, 5, 2) & "/" & Mid(SaveDateFormat, 1, 4)
            End If
            If RetDtVal = True Then ConvDt = Tool.ConvToDt(ConvDt)
        Catch ex As Exception
            MsgBox(Err.Description, vbExclamation, "EASYOFFICE ONLINE TOOL")
        End Try
        Return ConvDt
    End Function
    ''' <summary>
    ''' Expects dd/MM/yyyy text and takes positions 7-10, 4-5 and 1-2. With DateVal the input is
    ''' first formatted by GetDateInEntryFormat, so it must convert to DateTime. DBNull and blank
    ''' input return "".
    ''' </summary>
    Public Function SetDateInSaveFormat(DateStr As Object, Optional DateVal As Boolean = False) As String
        Dim ConvDt = ""
        Try
            If IsDBNull(DateStr) = False Then
                If IsBlankDate(DateStr) = False Then
                    If DateVal = True Then
                        ConvDt = GetDateInEntryFormat(DateStr, True, False)
                    Else
                        ConvDt = DateStr
                    End If
                    ' Example: "05/03/2024" becomes "20240305".
                    ConvDt = Mid(ConvDt, 7, 4) & Mid(ConvDt, 4, 2) & Mid(ConvDt, 1, 2)
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description, vbExclamation, "EASYOFFICE ONLINE TOOL")
        End Try
        Return ConvDt
    End Function
    ''' <summary>
    ''' Nothing returns False. Any exception during the loosely typed comparisons is swallowed, and
    ''' the result stays False.
    ''' </summary>
    Public Function IsBlankDate(ChkDate As Object) As Boolean
        Dim SpcStrFlag = True
        IsBlankDate = False
        If IsNothing(ChkDate) = False Then
            Try
                If (ChkDate.GetType().ToString = "System.DateTime") Then
                    ' And binds tighter than Or, and SpcStrFlag is always True, so either
                    ' comparison alone marks the DateTime as blank.
                    If (SpcStrFlag And ChkDate = "#1/1/2001#" Or ChkDate = "12:00:00AM") Then
                        IsBlankDate = True
                        Exit Function
                    End If
                    ' Only the first 10 characters of the culture-formatted text are compared, so
                    ' the time part cannot affect the Tool.NullDate1/NullDate2 match.
                    ChkDate = Mid(ChkDate.ToString, 1, 10)
                    If ChkDate = Tool.NullDate1 Or ChkDate = Tool.NullDate2 Then
                        IsBlankDate = True
                        Exit Function
                    End If
                Else
                    ' The space-and-slash patterns catch an empty date entry mask, with or without
                    ' its year positions.
                    If (ChkDate = "" Or ChkDate = Tool.BlankDate Or ChkDate = "12:00:00AM" Or ChkDate = "12:00:00 AM" Or ChkDate = "  /  /" Or ChkDate = "  /  /    ") Then
                        IsBlankDate = True
                        Exit Function
                    End If
                End If
            Catch
            End Try
        End If
    End Function

    ''' <summary>
    ''' Returns dd/MM/yyyy or dd/MM/yyyy HH:mm:ss format depends on the flag passed
    ''' </summary>
    Public Function GetDateInEntryFormat(MyDate As DateTime, Optional ByVal DtFrmt As Boolean = True, Optional ByVal TimeFlag As Boolean = False) As Object
        ' A default DateTime, which is what CDate(Nothing) yields, or a blank date returns
        ' Nothing. With DtFrmt False the DateTime itself is returned unformatted.
        Dim RetDateVal As Object = Nothing, xDt As String
        Try
            xDt = Mid(MyDate.ToString, 1, 10)
            xDt = xDt.Replace(Tool.DateSepChar, "/")
            If MyDate = CDate(Nothing) Or IsBlankDate(MyDate) = True Then Return RetDateVal
            RetDateVal = MyDate
            If DtFrmt = True Then
                If TimeFlag = True Then
                    RetDateVal = Format(RetDateVal, "dd/MM/yyyy HH:mm:ss")
                Else
                    RetDateVal = Format(RetDateVal, "dd/MM/yyyy")
                End If
                ' In a .NET custom format "/" emits the culture's date separator, so it is turned
                ' back into "/" to keep a fixed dd/MM/yyyy shape.
                RetDateVal = RetDateVal.ToString.Replace(Tool.DateSepChar, "/")
            End If
        Catch ex As Exception
            MsgBox("ERR/TOOL/010" & vbNewLine & Err.Description, vbCritical, "EASYOFFICE ONLINE TOOL")
        End Try
        Return RetDateVal
    End Function
    ''' <summary>
    ''' Returns formatted Date in dd/MM/yyyy format or any other format set in the system controls
    ''' This formats date from user input in system set date format
    ''' </summary>
    Public Function GetDateStrInSysFormat(ByVal TxtDate As String, Optional MsgFlag As Boolean = True) As String
        Dim RetDateVal As Date, DefFlag As Boolean = False

        Try
            If IsNothing(TxtDate) Then
                Return RetDateVal ' Date.MinValue
            End If

            ' DefFlag is set when the default format is day-first, compared case-insensitively.
            If UCase(Tool.DefDateFormat) = UCase("dd" & Tool.DateSepChar & "MM" & Tool.DateSepChar & "yyyy") Then
                DefFlag = True
            End If
            ' This early return sends Date.MinValue straight out as text and bypasses the
            ' normalisation at the end.
            If TxtDate = "__" & Tool.DateSepChar & "__" & Tool.DateSepChar & "____" Or TxtDate.Trim = "" Then
                RetDateVal = Date.MinValue
                Return RetDateVal
            End If
            If DefFlag = False Then
                ' For a non day-first default, the first two fields are swapped into month-first
                ' order, e.g. "05/03/2024" is parsed from "03", "05", "2024".
                RetDateVal = CDate(Mid(TxtDate, 4, 2) & Tool.DateSepChar & Mid(TxtDate, 1, 2) & Tool.DateSepChar & Mid(TxtDate, 7, 4))
            Else
                ' A first field above 12 can only be a day, so the text is parsed as entered;
                ' otherwise the fields are rejoined in day/month order with the culture separator,
                ' e.g. "05/03/2024" stays day 5, month 3 before CDate.
                If Val(Mid(TxtDate, 1, 2)) > 12 Then
                    RetDateVal = CDate(TxtDate)
                Else
                    RetDateVal = CDate(Mid(TxtDate, 1, 2) & Tool.DateSepChar & Mid(TxtDate, 4, 2) & Tool.DateSepChar & Mid(TxtDate, 7, 4))
                End If
            End If
        Catch ex As Exception
            ' Fallback chain: first a plain CDate of the raw text, then a fixed-position parse of
            ' long text or text containing "IST" after its first character.
            Try
                RetDateVal = CDate(TxtDate)
            Catch
                Try
                    If TxtDate.Trim.Length > 20 Or TxtDate.IndexOf("IST") > 0 Then
                        ' Positions assume text shaped like "Tue Mar 05 10:00:00 IST 2024": "Mar"
                        ' gives month 3, "05" gives day 5, and the last four characters give year
                        ' 2024.
                        Dim MonthInt = GetMonFromName(TxtDate.Substring(4, 3)), DayInt As Integer = Val(TxtDate.Substring(8, 2)), YearInt As Integer = TxtDate.Substring(TxtDate.Length - 4, 4)
                        TxtDate = Tool.padleft(MonthInt, 2, "0"c) & "/" & Tool.padleft(DayInt, 2, "0"c) & "/" & Tool.padleft(YearInt, 4, "0"c)
                        RetDateVal = New Date(YearInt, MonthInt, DayInt)
                    Else
                        If MsgFlag = True Then
                            MsgBox("ERR/TOOL/011" & vbNewLine & Err.Description, vbCritical, "EASYOFFICE ONLINE TOOL")
                        End If
                    End If
                Catch ex1 As Exception
                    If MsgFlag = True Then
                        MsgBox("ERR/TOOL/011" & vbNewLine & Err.Description, vbCritical, "EASYOFFICE ONLINE TOOL")
                    End If
                End Try
            End Try
        End Try

        ' The time is zeroed, but the general ToString still uses the culture layout, and its
        ' separator is then normalised to "/".
        Return RetDateVal.Date.ToString.Replace(Tool.DateSepChar, "/")
    End Function

    ''' <summary>
    ''' Converts "05-Mar-2024", exactly 11 characters, into "05/03/2024". The characters at
    ''' positions 3 and 7 are skipped whatever they are, and an unknown month name pads to "00".
    ''' </summary>
    Public Function ConDdMonYyyy2Date(xDtStr As String) As String
        Dim OutDt As String = ""
        If xDtStr.Trim <> "" And Len(xDtStr) = 11 Then
            Try
                OutDt += Mid(xDtStr, 1, 2)
                OutDt += "/"
                OutDt += Tool.padleft(GetMonFromName(Mid(xDtStr, 4, 3)), 2, "0"c)
                OutDt += "/"
                OutDt += Mid(xDtStr, 8, 4)
            Catch ex As Exception
                OutDt = ""
            End Try
        End If
        Return OutDt
    End Function
    ''' <summary>
    ''' Converts "05/03/2024" into the day, a three-letter month name from Tool.GetMonthName, and
    ''' the year joined by "/". A non-numeric month makes CInt throw, and the result is "".
    ''' </summary>
    Public Function GetDateinDdMonYyyyFormat(xDtStr As String) As String
        Dim OutDt As String = ""
        If xDtStr.Trim <> "" And Len(xDtStr) = 10 Then
            Try
                OutDt += Mid(xDtStr, 1, 2)
                OutDt += "/"
                OutDt += Tool.GetMonthName(CInt(Mid(xDtStr, 4, 2)), "", False, 3)
                OutDt += "/"
                OutDt += Mid(xDtStr, 7, 4)
            Catch ex As Exception
                OutDt = ""
            End Try
        End If
        Return OutDt
    End Function
    ''' <summary>
    ''' Reorders "05/03/2024" into "2024-03-05". Input that is not exactly 10 characters returns "".
    ''' </summary>
    Public Function GetDateinYyyyMmDdFormat(xDtStr As String) As String
        Dim OutDt As String = ""
        If xDtStr.Trim <> "" And Len(xDtStr) = 10 Then
            Try
                OutDt += Mid(xDtStr, 7, 4)
                OutDt += "-"
                OutDt += Mid(xDtStr, 4, 2)
                OutDt += "-"
                OutDt += Mid(xDtStr, 1, 2)
            Catch ex As Exception
                OutDt = ""
            End Try
        End If
        Return OutDt
    End Function
    ''' <summary>
    ''' Matching is case-insensitive on English three-letter or full month names. Anything else,
    ''' including "Sept", returns 0.
    ''' </summary>
    Public Function GetMonFromName(ByVal xMnthStr As String) As Integer
        Dim xMnth As Integer = 0
        Select Case xMnthStr.ToUpper
            Case "JAN", "JANUARY"
                xMnth = 1
            Case "FEB", "FEBRUARY"
                xMnth = 2
            Case "MAR", "MARCH"
                xMnth = 3
            Case "APR", "APRIL"
                xMnth = 4
            Case "MAY"
                xMnth = 5
            Case "JUN", "JUNE"
                xMnth = 6
            Case "JUL", "JULY"
                xMnth = 7
            Case "AUG", "AUGUST"
                xMnth = 8
            Case "SEP", "SEPTEMBER"
                xMnth = 9
            Case "OCT", "OCTOBER"
                xMnth = 10
            Case "NOV", "NOVEMBER"
                xMnth = 11
            Case "DEC", "DECEMBER"
                xMnth = 12
        End Select
        Return xMnth
    End Function
End Module
