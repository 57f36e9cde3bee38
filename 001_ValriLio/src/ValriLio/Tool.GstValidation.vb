' Shared helpers for the year-based books: switching the working financial year and its database,
' loading dated tax percentages from a fixed-width rates file, looking up state codes and goods
' GST rates, exporting worksheets to CSV through Excel, and checking GST-style input fields. The
' validators each return an ArrayList of error messages built by ValidateStrPattern, empty when
' the value passes, and WriteErrText turns such a list into CSV error lines. ChangeYear needs a
' fixed order: close the old year connection, rebuild paths and dates, open the new database, fill
' empty tables from the prior year, then reload the setup arrays.
Imports mySWTOOL.vellenoTools
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.Text.RegularExpressions

Namespace ValriLio
Partial Module Tool

    ''' <summary>
    ''' Reads RATES.TXT as fixed-width lines: a from-date in columns 1-10, a to-date in 12-21, then
    ''' five 8-character percentage fields starting at 23, 32, 41, 50 and 59, each written into
    ''' SetupArr.
    ''' </summary>
    Public Sub SetServRate(ByVal DtDate As String)
        Try
            If Not IsBlankDate(DtDate) Then
                If My.Computer.FileSystem.FileExists(eSUPPORTPATH & "\RATES.TXT") Then
                    Dim StrArr() As String = IO.File.ReadAllLines(eSUPPORTPATH & "\RATES.TXT")
                    ' Lines are scanned bottom-up and the loop never exits early, so every
                    ' matching line overwrites SetupArr and the matching line nearest the top of
                    ' the file is the one that remains.
                    For I As Integer = StrArr.Length - 1 To 0 Step -1
                        ' Lines of 60 characters or fewer are skipped; a line of 61 characters
                        ' still passes, and Mid then returns only the characters that exist for
                        ' the last field.
                        If StrArr(I).Length > 60 Then
                            Dim Blnchk As Boolean = False
                            ' Blnchk starts False and only becomes True through this check, so a
                            ' line with a blank from-date never applies; a blank to-date leaves
                            ' the line open-ended.
                            If Mid(StrArr(I), 1, 10).Trim <> "" Then Blnchk = IIf(GetDateDifference(Mid(StrArr(I), 1, 10).Trim, DtDate, False) >= 0, True, False)
                            If Blnchk Then
                                If Mid(StrArr(I), 12, 10).Trim <> "" Then Blnchk = IIf(GetDateDifference(DtDate, Mid(StrArr(I), 12, 10).Trim, False) >= 0, True, False)
                            End If
                            If Blnchk = True Then
                                SetupArr(SRATEFROM) = Mid(StrArr(I), 1, 10).Trim
                                SetupArr(STAXPERC) = Mid(StrArr(I), 23, 8).Trim
                                SetupArr(STECSPERC) = Mid(StrArr(I), 32, 8).Trim
                                SetupArr(STSHEPERC) = Mid(StrArr(I), 41, 8).Trim
                                SetupArr(STSBCPERC1) = Mid(StrArr(I), 50, 8).Trim
                                SetupArr(STKCPERC1) = Mid(StrArr(I), 59, 8).Trim
                            End If
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            ' Any failure, such as an unreadable file or a bad date, is reported in a message box,
            ' and SetupArr keeps whatever values were set before the failure.
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Accepts either a numeric index or a state name resolved through GetStateIndex; a negative
    ''' index, an out-of-range index or a conversion error all return an empty string.
    ''' </summary>
    Public Function GetStateCode(ByVal xVal As String) As String
        Dim StrRetVal As String = ""
        Try
            Dim xSrNo As Integer = 0
            If IsNumeric(xVal) Then
                xSrNo = xVal
            Else
                xSrNo = GetStateIndex(xVal)
            End If
            If xSrNo > -1 Then
                StrRetVal = StateCode(xSrNo)
            End If
        Catch ex As Exception
        End Try
        Return StrRetVal
    End Function

    Public Sub ChangeYear()
        ' The previous year's connection is disposed first because structY is reopened on the new
        ' year's ACCYEAR.mdb further down.
        If IsNothing(structY.Con) = False Then structY.DisposeConnection(structY)
        YEARPATH = COMPPATH & "\" & CurrYear
        Try
            ' For a branch company the year folder is taken from GCOMPPATH rather than COMPPATH;
            ' if CompArr cannot be read, the COMPPATH folder already set is kept.
            If CompArr(CNGRPTYPE) = eGrpTyp.Branch Then YEARPATH = GCOMPPATH & "\" & CurrYear
        Catch ex As Exception
        End Try
        ' The financial year runs from 1 April of CurrYear to 31 March of CurrYear+1, and these
        ' bounds are built as text and converted to the system date format before CDate.
        StDate = CDate(GetDateStrInSysFormat("01/04/" & CurrYear))
        NdDate = CDate(GetDateStrInSysFormat("31/03/" & (CurrYear + 1)))
        ' Runs before the connection is opened so the year database exists and is current when
        ' OpenConnection and AlterCompanyYearTable use it.
        CreateDB.CheckDatabase(4)
        structY.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & YEARPATH & "\ACCYEAR.mdb;" & _
                               "Jet OLEDB:Database Password=" & MstrPswd)
        Call Company.AlterCompanyYearTable()
        Try
            ' An empty PARA table means the year is new, so parameters are copied from the prior
            ' year's database through StructPrev; the Finally blocks close StructPrev even when
            ' the copy throws.
            If Val(GetValue(structY.Con, "SELECT COUNT(*) FROM PARA", False)) = 0 Then
                If CompArr(CNGRPTYPE) = eGrpTyp.Branch Then
                    If My.Computer.FileSystem.DirectoryExists(GCOMPPATH & "\" & CurrYear - 1) Then
                        If My.Computer.FileSystem.FileExists(GCOMPPATH & "\" & CurrYear - 1 & "\ACCYEAR.mdb") Then
                            StructPrev.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GCOMPPATH & "\" & CurrYear - 1 & "\ACCYEAR.mdb;" & _
                                       "Jet OLEDB:Database Password=" & MstrPswd & ";")
                            Try
                                TrnfEnvSetPara(True)
                            Finally
                                StructPrev.DisposeConnection(StructPrev)
                            End Try
                        End If
                    End If
                Else
                    If My.Computer.FileSystem.DirectoryExists(DATAPATH & "\" & CompanyID & "\" & CurrYear - 1) Then
                        If My.Computer.FileSystem.FileExists(DATAPATH & "\" & CompanyID & "\" & CurrYear - 1 & "\ACCYEAR.mdb") Then
                            StructPrev.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & COMPPATH & "\" & CurrYear - 1 & "\ACCYEAR.mdb;" & _
                                       "Jet OLEDB:Database Password=" & MstrPswd & ";")
                            Try
                                TrnfEnvSetPara(True)
                            Finally
                                StructPrev.DisposeConnection(StructPrev)
                            End Try
                        End If
                    End If
                End If
            End If
        Catch
        End Try
        Try
            ' An empty GSETUP table is likewise filled from the previous year, and this happens
            ' before SetGSetup so the copied rows are the ones loaded.
            If Val(GetValue(structY.Con, "SELECT COUNT(*) FROM GSETUP", False)) = 0 Then
                Call GSTSetup.CopyPreviousYrGSTSETUP()
            End If
        Catch
        End Try
        Call SetParaSetup()
        Call SetGSetup()
        Call SetASetup()
        Call SetLockSetup()
        Dim xTab As String = "[YEAR]"
        ' Adds a row for CurrYear to the company's YEAR table only when none exists, so calling
        ' ChangeYear again for the same year adds no duplicate.
        If GetValue(structC.Con, "SELECT COUNT([YEAR]) FROM " & xTab & " WHERE " & xTab & " = " & CurrYear, True) = 0 Then DBQuery(structC.Con, "INSERT INTO " & xTab & " VALUES (FALSE," & CurrYear & ",'','','')", True, True, "")
        Dim xToday As Date = Now
        xToday = xToday.Date
        ' Compares calendar years only: when today's calendar year differs from CurrYear,
        ' including January to March of that same financial year, DateToday becomes NdDate, the
        ' year's last day.
        If xToday.Year <> CurrYear Then
            DateToday = NdDate
        Else
            xToday = Now
            DateToday = xToday.Date
        End If
        ' Called last so opening balances are refreshed after the new year's setups are loaded.
        Call RefreshOpBalRecord(False)
    End Sub

    ''' <summary>
    ''' pCntrl is late-bound, so any object with Name and Text works; names match case-insensitively
    ''' and unknown controls get their own Text as the tip. Each call creates a new ToolTip.
    ''' </summary>
    Public Sub MyShowToolTip(ByRef pCntrl)
        Dim CntrlTT As New ToolTip()
        Dim xTTStr As String = ""

        Select Case UCase(pCntrl.Name)
            Case "btnLC".ToUpper
                xTTStr = "LiveCare : Online Customer Support Tool" & vbCrLf & "(Wait till LiveCare load properly and Your ID will be displayed on screen)"
            Case "btnQry".ToUpper, "btnQuery".ToUpper
                xTTStr = "Click here to submit your Query online or contact us @000-00000000"
            Case "btnSugg".ToUpper, "btnSuggestion".ToUpper
                xTTStr = "Click here to give your Suggestion online  or contact us @000-00000000"
            Case "btnRefereAFrnd".ToUpper, "btnRefFrnd".ToUpper
                xTTStr = "Click here to give reference of your friends for VALRILIO Software"
            Case "lblMySrNo".ToUpper, "lblS_M".ToUpper
                xTTStr = "Click here to get EASYGST registration information"
            Case "btnEditParty".ToUpper
                xTTStr = "Click here to change master information of selected party"
            Case "btnAddParty".ToUpper
                xTTStr = "Click here to add new party master"
            Case "btnAddGoods".ToUpper
                xTTStr = "Click here to add new goods master"
            Case "BtnDCDet".ToUpper
                xTTStr = "Click here to add goods detail from multiple delivery challans"
            Case "btnJobPay".ToUpper
                xTTStr = "Click here to view total payable list for Job expenses"
            Case "btnJobPayD".ToUpper
                xTTStr = "Click here to view total payable due list for Job expenses"
            Case "btnNoteWriter".ToUpper
                xTTStr = "Click here to Write your notes (Alt+W)"
            Case "lblSelectRec".ToUpper
                xTTStr = "Click here to calculate count of selected records"
            Case Else
                xTTStr = pCntrl.Text
        End Select
        CntrlTT.SetToolTip(pCntrl, xTTStr)
    End Sub

    ''' <summary>
    ''' Opens the workbook in a new Excel instance and saves each worksheet as "&lt;sheet
    ''' name&gt;.csv" beside the workbook, returning only the paths whose files exist after saving;
    ''' a blank or missing path, or any error, returns the list gathered so far.
    ''' </summary>
    Public Function GenCSVFileFromXLS(ByVal XlsFilePath As String) As ArrayList
        Dim xSaveDirPath As String = ""
        Dim xArrList As New ArrayList()
        Try
            If XlsFilePath.Trim = "" Then
                MsgBox("Excel file name Not given !")
                Exit Try
            ElseIf My.Computer.FileSystem.FileExists(XlsFilePath.Trim) = False Then
                MsgBox("Excel File '" & XlsFilePath.Trim & "' is not available !")
                Exit Try
            End If
            Dim xXlsFilePath As String = XlsFilePath.Trim
            Dim xNewCSVFilePath As String = ""
            Dim oXL As New Excel.Application()
            Dim oWB As Excel.Workbook = Nothing
            Dim oSheet As Excel.Worksheet = Nothing
            Dim I As Integer = 0
            ' LastIndexOf is zero-based and Mid is one-based, so this keeps everything before the
            ' last backslash: for "C:\a\b.xls" the index is 4 and the result is "C:\a".
            xSaveDirPath = Mid(xXlsFilePath, 1, xXlsFilePath.LastIndexOf("\"))
            oXL.Workbooks.Open(xXlsFilePath)
            oWB = oXL.Workbooks.Item(1)
            Dim xSheetCount As Integer = oWB.Worksheets.Count
            For I = 1 To xSheetCount
                oSheet = oWB.Worksheets.Item(I)
                Try
                    xNewCSVFilePath = xSaveDirPath & "\" & oSheet.Name & ".csv"
                    ' An existing CSV of the same name is deleted first so SaveAs does not run
                    ' into an existing file.
                    If My.Computer.FileSystem.FileExists(xNewCSVFilePath) Then My.Computer.FileSystem.DeleteFile(xNewCSVFilePath)
                    oSheet.SaveAs(xNewCSVFilePath, Excel.XlFileFormat.xlCSV)
                    ' A sheet whose save fails is skipped by the empty Catch and is simply left
                    ' out of the result.
                    If My.Computer.FileSystem.FileExists(xNewCSVFilePath) Then xArrList.Add(xNewCSVFilePath)
                Catch
                End Try
            Next
            Try
                oWB.Close()
                oXL.Quit()
            Catch
            End Try
        Catch
        End Try
        Return xArrList
    End Function

    Public Function ValidateStateCD(ByVal xVal As String) As ArrayList
        ' Accepts exactly two characters from 01 to 37, or 97.
        Dim xReturnArr As ArrayList = ValidateStrPattern(xVal, "^(3[0-7]|[12][0-9]|0[1-9]|97)$", 2, 2)
        Return xReturnArr
    End Function

    Public Function ValidateInvoiceNumber(ByVal xVal As String) As ArrayList
        ' Allows 1 to 16 characters made of letters, digits, hyphen and slash.
        Dim xReturnArr As ArrayList = ValidateStrPattern(xVal, "^[a-zA-Z0-9-/]+$", 1, 16)
        Return xReturnArr
    End Function

    Public Function ValidateGSTIN(ByVal xVal As String) As ArrayList
        ' The pattern spans exactly 15 characters and the length is fixed at 15, so with
        ' ValidateStrPattern's start-at-index-0 rule the whole string must match; a 16-character
        ' value with a valid first 15 reports only the length error.
        Dim xReturnArr As ArrayList = ValidateStrPattern(xVal, "[0-9]{2}[a-zA-Z]{5}[0-9]{4}[a-zA-Z]{1}[1-9A-Za-z]{1}[Zz1-9A-Ja-j]{1}[0-9a-zA-Z]{1}", 15, 15)
        Return xReturnArr
    End Function

    Public Function Validate_EGSTIN(ByVal xVal As String) As ArrayList
        ' Same layout as ValidateGSTIN except that the fourteenth character must be an uppercase
        ' C.
        Dim xReturnArr As ArrayList = ValidateStrPattern(xVal, "[0-9]{2}[a-zA-Z]{5}[0-9]{4}[a-zA-Z]{1}[1-9A-Za-z]{1}[C]{1}[0-9a-zA-Z]{1}", 15, 15)
        Return xReturnArr
    End Function

    ''' <summary>
    ''' Builds a list of error messages, one each for a too-short value, a too-long value and a
    ''' pattern mismatch, so a value can produce several; an empty list means valid. A zero or
    ''' negative xMin or xMax turns that length check off.
    ''' </summary>
    Public Function ValidateStrPattern(ByVal xVal As String, _
                                         ByVal xPattern As String, _
                                         Optional ByVal xMin As Integer = -1, _
                                         Optional ByVal xMax As Integer = -1) As ArrayList
        Dim xReturn As Boolean = True
        Dim xErrMsg As String = ""
        Dim retMath As Match = Nothing
        Dim xErrMessageList As ArrayList = New ArrayList
        If xMin > 0 Then
            If xMin > xVal.ToString.Length Then
                xReturn = False
                xErrMsg = "Minimum length must be " & xMin
                xErrMessageList.Add(xErrMsg)
            End If
        End If
        If xMax > 0 Then
            If xMax < xVal.ToString.Length Then
                xReturn = False
                xErrMsg = "Maximum length must be " & xMax
                xErrMessageList.Add(xErrMsg)
            End If
        End If

        retMath = Regex.Match(xVal, xPattern)
        ' Regex.Match returns the leftmost match, so a nonzero Index means the pattern occurs only
        ' later in the string; that counts as a failure because the value must match from its
        ' first character.
        If retMath.Success = False OrElse retMath.Index <> 0 Then
            xReturn = False
            xErrMsg = "Invalid value as per structure (" & xPattern & ")"
            xErrMessageList.Add(xErrMsg)
        End If
        Return xErrMessageList
    End Function

    ''' <summary>
    ''' Val reads the leading number, so "18%" gives 18 and passes; a blank value gives 0, which is
    ''' an allowed rate, so only the "not given" message is added.
    ''' </summary>
    Public Function ValidateGSTRate(ByVal xVal As String, _
                                         Optional ByVal xMax As Integer = -1, _
                                         Optional ByVal xDec As Integer = -1) As ArrayList
        Dim xReturn As Boolean = True
        Dim xErrMsg As String = ""
        Dim xErrMessageList As ArrayList = New ArrayList
        Dim yGRate As Double = Val(xVal)
        If xVal.Trim = "" Then
            xReturn = False
            xErrMsg = "GST Rate is not given"
            xErrMessageList.Add(xErrMsg)
        End If
        ' Only the rates 0, 0.25, 3, 5, 12, 18 and 28 are accepted; any other value adds "Invalid
        ' GST Rate".
        If yGRate = 0 Or yGRate = 0.25 Or yGRate = 3 Or yGRate = 5 Or yGRate = 12 Or yGRate = 18 Or yGRate = 28 Then
        Else
            xReturn = False
            xErrMsg = "Invalid GST Rate"
            xErrMessageList.Add(xErrMsg)
        End If
        Return xErrMessageList
    End Function

    ''' <summary>
    ''' Appends one line per message in xRetArr with the columns header, field, value and message;
    ''' an empty list leaves ErrLineStr unchanged.
    ''' </summary>
    Public Sub WriteErrText(ByRef ErrLineStr As String, ByVal HeaderStr As String, ByVal xFld As String, ByVal xVal As String, ByVal xRetArr As ArrayList)
        For I As Integer = 0 To xRetArr.Count - 1
            ErrLineStr += HeaderStr & "," & xFld & "," & xVal & "," & xRetArr(I) & vbNewLine
        Next
    End Sub

    ''' <summary>
    ''' Takes the most recent dated rate for the goods on or before xDate, since rows are sorted
    ''' newest first and only the first is read, and falls back to the goods master GSTRT when the
    ''' date is blank, no row matches or the dated rate is 0.
    ''' </summary>
    Public Function GetGSTRate(ByVal xSrNo As Integer, ByVal xDate As String) As Double
        Dim GRate As Double = 0
        Try
            If xDate.Trim <> "" Then
                Dim ObjCmd As OleDbCommand
                Dim ObjRdr As OleDbDataReader
                ObjCmd = New OleDbCommand("SELECT * FROM GGDRATE WHERE GOODID = " & xSrNo & " AND GDATE <= ? ORDER BY GDATE DESC", structC.Con)
                ' OleDb binds parameters by position, so this value fills the single "?"; the name
                ' is not used to match it.
                ObjCmd.Parameters.AddWithValue("@GDATE", xDate)
                ObjRdr = ObjCmd.ExecuteReader
                ObjRdr.Read()
                If ObjRdr.HasRows Then GRate = ObjRdr.Item("GRATE")
                Call DisposeCmd(ObjCmd, ObjRdr)
            End If
            If GRate = 0 Then GRate = GetValue(structC.Con, "SELECT GSTRT FROM GGOODS WHERE SRNO = " & xSrNo, True)
        Catch ex As Exception
        End Try
        Return GRate
    End Function

    ''' <summary>
    ''' Maps a combo index to a month number in financial-year order: 1-9 give April to December
    ''' (4-12), and 10-12 give January to March (1-3). With "Q", indices 1-4 give 13-16; any other
    ''' index gives 0.
    ''' </summary>
    Public Function RetMonth(ByVal cmbIndex As Integer, Optional ByVal QStr As String = "")
        Dim MthNo As Integer = 0
        Select Case QStr
            Case "Q"
                Select Case cmbIndex
                    Case 1
                        MthNo = 13
                    Case 2
                        MthNo = 14
                    Case 3
                        MthNo = 15
                    Case 4
                        MthNo = 16
                End Select
            Case Else
                Select Case cmbIndex
                    Case 1
                        MthNo = 4
                    Case 2
                        MthNo = 5
                    Case 3
                        MthNo = 6
                    Case 4
                        MthNo = 7
                    Case 5
                        MthNo = 8
                    Case 6
                        MthNo = 9
                    Case 7
                        MthNo = 10
                    Case 8
                        MthNo = 11
                    Case 9
                        MthNo = 12
                    Case 10
                        MthNo = 1
                    Case 11
                        MthNo = 2
                    Case 12
                        MthNo = 3
                End Select
        End Select
        Return MthNo
    End Function

    ''' <summary>
    ''' Returns the amount to add to ActVal to reach a whole number: type 0 rounds to the nearest,
    ''' with .5 going up; type 1 always rounds up; type 2 always rounds down; other types, and
    ''' values with no fraction, return 0.
    ''' </summary>
    Public Function CalRndOffVal(ByVal ActVal As Double, Optional ByVal RndType As Integer = 0 _
                                 ) As Double
        ' Using Floor keeps the fraction between 0 and 1 for negative values too: for -2.3 the
        ' fraction is 0.7, so type 0 returns 0.3 and the total becomes -2.
        Dim RndVal As Double = ActVal - Math.Floor(ActVal)
        If RndVal > 0 Then
            Select Case RndType
                Case 0
                    If RndVal >= 0.5 Then
                        RndVal = 1 - RndVal
                    Else
                        RndVal = RndVal * -1
                    End If
                Case 1
                    RndVal = 1 - RndVal
                Case 2
                    RndVal = RndVal * -1
                Case Else
                    RndVal = 0
            End Select
        End If
        ' Rounding to two places absorbs floating-point noise: 10.37 - 10 is slightly below 0.37,
        ' so type 0 returns -0.37 and type 1 returns 0.63.
        Return Math.Round(RndVal, 2)
    End Function

End Module
End Namespace
