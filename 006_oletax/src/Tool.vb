' Shared state and helpers for an online tax-return tool. It holds index constants for several
' string arrays and module-wide fields for the current assessee, year and data folders. OleDb
' helpers run SQL on MyDatabase connections, and converters handle dates, months, states,
' countries and status names. PDF routines rewrite password-protected files with iTextSharp or
' open them in an external viewer. Callers fill xLogData by LOG_ index and then call WriteLogFile,
' which writes a daily CSV, merges the flags into a per-assessee log, marks ReturnDet rows through
' StructY and then blanks xLogData. Many helpers swallow errors or show a message box and return a
' default instead of throwing.
Imports System.Data.OleDb
Imports myGTOOL4_NET
Imports System.IO
Imports Newtonsoft.Json.Linq
Imports System.Threading
Imports iTextSharp.text.pdf
Imports iTextSharp.text


Public Module Tool
    Public Const WD_CHROME As Integer = 1
    Public Const WD_FIREFOX As Integer = 2
    Public Const WD_IE As Integer = 3
    Public Const WD_HTML As Integer = 4
    Public Const WD_EDGE As Integer = 5

    Public StDate As Date
    Public NdDate As Date
    Public structI As MyDatabase
    Public Cmd As Object
    Public Dr As Object

    Public Const R_ITRFORM As Integer = 0
    Public Const R_ACKNO As Integer = 1
    Public Const R_FILEDT As Integer = 2
    Public Const R_RETTYPE As Integer = 3
    Public Const R_STATUS As Integer = 4

    ''' <summary>
    ''' Assessee type codes 1 to 8. GetStStr uses its own different numbering (there 3 is the
    ''' specified HUF, not a firm), so these values cannot be passed to it interchangeably.
    ''' </summary>
    Public Const INDIVIDUAL = 1
    Public Const HUF = 2
    Public Const FIRM = 3
    Public Const AOP = 4
    Public Const BOI = 5
    Public Const COOPSOC = 6
    Public Const COMPANY = 7
    Public Const TRUST = 8

    Public Const ITR1 = 1
    Public Const ITR2 = 2
    Public Const ITR3 = 3
    Public Const ITR4 = 4
    Public Const ITR5 = 5
    Public Const ITR6 = 6
    Public Const ITR7 = 7

    Public InvNo As String
    Public Period As String
    Public FirstMonth As String

    Public Const PARTYTABID As Integer = 0
    Public Const PARTYCTIN As Integer = 1
    Public Const PARTYNAME As Integer = 2
    Public Const PARTYSTATE As Integer = 3
    Public Const PARTYSTATECODE As Integer = 4

    ''' <summary>
    ''' Slots of xLogData, which has LOGINDEX + 1 entries. WriteLogFile writes them in this order
    ''' under a header whose 31 column names must stay in step, e.g. LOG_ASSNAME = 24 is the NAME
    ''' column. A flag slot such as LOG_RS holds "Y" when that item was obtained, and its matching
    ''' PATH slot holds the file path that SetCLogData copies into the per-assessee log.
    ''' </summary>
    Public Const LOG_ID = 0
    Public Const LOG_STATUS = 1
    Public Const LOG_RS = 2
    Public Const LOG_RH = 3
    Public Const LOG_ITRV = 4
    Public Const LOG_FORM = 5
    Public Const LOG_XML = 6
    Public Const LOG_RCPT = 7
    Public Const LOG_ASSDATA = 8
    Public Const LOG_26ASPDF = 9
    Public Const LOG_26ASTEXT = 10
    Public Const LOG_RSPATH = 11
    Public Const LOG_RHPATH = 12
    Public Const LOG_ITRVPATH = 13
    Public Const LOG_FORMPATH = 14
    Public Const LOG_XMLPATH = 15
    Public Const LOG_RCPTPATH = 16
    Public Const LOG_ASSDATAPATH = 17
    Public Const LOG_26ASPDFPATH = 18
    Public Const LOG_26ASTEXTPATH = 19

    Public Const LOG_AISPDF = 20
    Public Const LOG_AISJSON = 21
    Public Const LOG_AISPDFPATH = 22
    Public Const LOG_AISJSONPATH = 23
    Public Const LOG_ASSNAME = 24

    Public Const LOG_TISPDF = 25
    Public Const LOG_TISPDFPATH = 26
    Public Const LOG_TISJSON = 27
    Public Const LOG_TISJSONPATH = 28

    Public Const LOG_ORDPDF = 29
    Public Const LOG_ORDPDFPATH = 30
    'Thus to add additional fields, we always have to use "LOG_" functions and at the end increment "LOGINDEX" by one
    'Plus this ORDPDF Adding must be added to CLOG function as well

    Public Const TDS16 = 1
    Public Const TDS16A = 2
    Public Const TCS27D = 3
    Public Const ATAXDETAIL = 4
    Public Const SATDETAIL = 5
    Public Const DDTPAYDETAIL = 6
    Public Const TDS26QB = 7

    Public Const TDS16_NEG = 8
    Public Const TDS16A_NEG = 9
    Public Const TDS27D_NEG = 10
    Public Const TDS26QB_NEG = 11

    Public Const TDS16_SING = 12
    Public Const TDS16A_SING = 13
    Public Const TDS27D_SING = 14
    Public Const TDS26QB_SING = 15

    Public Const TDSF15GH = 16
    Public Const TPSAPAYDETAIL = 17
    Public Const TDSF3B = 18
    Public Const TDSSFT = 19
    Public Const TDS194B = 24
    Public Const TDSTCSDEF = 25

    Public Const VAL_ITERETURN_FORMNO = 0
    Public Const VAL_ITERETURN_FILLTYPE As Integer = 1
    Public Const VAL_ITERETURN_FILLSECTION As Integer = 2
    Public Const VAL_ITERETURN_SUBMITMODE As Integer = 3
    Public Const VAL_ITERETURN_VERIFYOPT As Integer = 4
    Public Const VAL_ITERETURN_SEC44AB As Integer = 5
    Public Const VAL_ITERETURN_SEC92E As Integer = 6
    Public Const VAL_ITERETURN_DSCFLAG As Integer = 7
    Public Const VAL_ITERETURN_DSCFILE As Integer = 8
    Public Const VAL_ITERETURN_RETURNFILE As Integer = 9
    Public Const VAL_ITERETURN_DATAPATH As Integer = 10
    Public Const VAL_ITERETURN_CAPACITY As Integer = 11
    Public Const VAL_ITERETURN_SECTIONCODE As Integer = 12
    Public Const VAL_ITERETURN_VERIFIERPAN As Integer = 13
    Public Const VAL_ITERETURN_VERIFYOPTION As Integer = 14
    Public Const VAL_ITERETURN_VERIFYERNAME As Integer = 15

    Public Const VAL_TDS_TAN As Integer = 0
    Public Const VAL_TDS_FINYEAR As Integer = 1
    Public Const VAL_TDS_QUARTER As Integer = 2
    Public Const VAL_TDS_FORM As Integer = 3
    Public Const VAL_TDS_FVU As Integer = 4
    Public Const VAL_TDS_FILETYPE As Integer = 5
    Public Const VAL_TDS_ORGRRRNO As Integer = 6
    Public Const VAL_TDS_PREVRRRNO As Integer = 7
    Public Const VAL_TDS_VERIFYOPTION As Integer = 8
    Public Const VAL_TDS_VERIFIERPAN As Integer = 9
    Public Const VAL_TDS_VERIFYERNAME As Integer = 10
    Public Const VAL_TDS_VERIFIERMOB As Integer = 11
    Public Const VAL_TDS_VERIFIEREMAIL As Integer = 12

    ''' <summary>
    ''' Lines of the per-assessee log written by PrepareCommonLOGFile, one line per item.
    ''' CLOG_LENGTH is the highest index, so arrays dimensioned with it hold 17 lines.
    ''' PrepareCommonLOGFile declares its own copies with the same values, so changing these alone
    ''' does not change its layout.
    ''' </summary>
    Public Const CLOG_ASSYEAR = 0
    Public Const CLOG_ASSID = 1
    Public Const CLOG_STATUS = 2
    Public Const CLOG_RS = 3
    Public Const CLOG_RH = 4
    Public Const CLOG_ITRV = 5
    Public Const CLOG_FORM = 6
    Public Const CLOG_XML = 7
    Public Const CLOG_RCPT = 8
    Public Const CLOG_ASSDATA = 9
    Public Const CLOG_26ASPDF = 10
    Public Const CLOG_26ASTEXT = 11
    Public Const CLOG_AISPDF = 12
    Public Const CLOG_AISJSON = 13
    Public Const CLOG_TISPDF = 14
    Public Const CLOG_TISJSON = 15
    Public Const CLOG_ORDPDF = 16
    Public Const CLOG_LENGTH = 16

    ''' <summary>
    ''' Win32 keyboard call that SendPDFPassword uses to press and release CapsLock; a dwFlags value
    ''' of 2 is the key-up event.
    ''' </summary>
    Private Declare Sub keybd_event Lib "user32" (ByVal key As Byte, ByVal bScan As Byte, ByVal dwFlags As Long, ByVal dwExtraInfo As Long)

    Public isAccountFlag As Boolean = False
    ''' <summary>
    ''' AssYear names the per-year log file and is written into its first line; CurrYear is read
    ''' only once, when the path fields below are built.
    ''' </summary>
    Public AssYear As Integer = 2021
    Public CurrYear As Integer = 2020
    Public TrialFName As String = ""
    Public Acrobat As String = ""
    Public ExcelPath As String = ""
    Public WordPath As String = ""
    Public IexplorerPath As String = ""

    ''' <summary>
    ''' Drops "\ITO" (in any case) from the startup path, so these text files sit in the parent folder
    ''' when the program runs from an ITO subfolder. The path keeps its case, which Mono needs.
    ''' </summary>
    Public srcPDFPath As String = Replace(Application.StartupPath, "\ITO", "", 1, -1, CompareMethod.Text) & "\pdfpath.txt"
    Public srcDOCPath As String = Replace(Application.StartupPath, "\ITO", "", 1, -1, CompareMethod.Text) & "\docpath.txt"
    Public srcIEPath As String = Replace(Application.StartupPath, "\ITO", "", 1, -1, CompareMethod.Text) & "\iepath.txt"
    Public srcXlsPath As String = Replace(Application.StartupPath, "\ITO", "", 1, -1, CompareMethod.Text) & "\xlspath.txt"
    Public srcJSonPath As String = Replace(Application.StartupPath, "\ITO", "", 1, -1, CompareMethod.Text) & "\Jsonpath.txt"
    Public wdFlag As Integer = WD_CHROME
    Public HideBrowser As Boolean = False

    Public WebUrl As String = ""
    ''' <summary>
    ''' The screen size is read once, when the module is first used; targetSize is 100 pixels
    ''' smaller each way, e.g. 1920 x 1080 gives 1820 x 980.
    ''' </summary>
    Public screen_width As Integer = Screen.PrimaryScreen.Bounds.Width
    Public screen_height As Integer = Screen.PrimaryScreen.Bounds.Height
    Public targetSize As Point = New Point(screen_width - 100, screen_height - 100)
    Public Second As Integer = 0
    Public BroswerOpen As Integer = 0

    Public CurWindow As String = ""
    Public WinArr As New ArrayList

    Public NDateFormatFlag As Boolean = False

    Public StructM As New MyDatabase
    Public StructY As New MyDatabase
    Public StructA As New MyDatabase

    Public StructMOpenFlag As Boolean = False
    Public StructYOpenFlag As Boolean = False
    Public StructAOpenFlag As Boolean = False
    Public StructIOpenFlag As Boolean = False

    Public AssUserId As String = ""
    Public AssUserPass As String = ""
    Public AssId As Integer = 0
    Public AssPAN As String = ""
    Public AssName As String = ""
    Public AssStatus As Integer = 0
    Public AssDOB As String = ""
    Public AssStatusStr As String = ""
    Public AssTAN As String = ""
    Public AssCIN As String = ""

    Public CAMembNo As String = ""
    Public CAFormNo As String = ""
    Public CAFileTy As String = ""
    Public CAClntPAN As String = ""
    Public CAJsonFile As String = ""
    Public CAAttchFile As String = ""
    Public CAListType As String = ""
    Public CAAssYear As String = ""
    Public CAProcessID As String = ""
    Public CAVerifierPAN As String = ""
    Public CAActionStr As String = ""
    Public CATaskID As String = ""
    Public CAUserID As String = ""
    Public dtFromStr As String = ""
    Public dtToStr As String = ""

    Public xCmdArg As String = ""
    Public ValueArr As New ArrayList

    Public SERVERPATH As String = "E:\EASYOFFICE - DATA"
    Public EOEXEPATH As String = "E:\EASYOFFICE"
    Public DATAPATH As String = "E:\EASYOFFICE - DATA\DATA"
    ' ETC.. Depends on Status where they use....................
    Public YEARPATH As String = "E:\EASYOFFICE - DATA\DATA\" & CurrYear
    Public ASSPATH As String = "E:\EASYOFFICE - DATA\DATA\" & CurrYear & "\" & AssId
    Public ASSITRPATH As String = "E:\EASYOFFICE - DATA\ITDATA\" & AssId & "\" & CurrYear
    Public ASSRSTATUSPATH As String = "E:\EASYOFFICE - DATA\ITDATA\" & AssId
    Public ASSTDSPATH As String = "E:\EASYOFFICE - DATA\ITDATA\" & AssId & "\" & CurrYear
    Public MAINUPDTPATH As String = ""
    Public ASSUPDTPATH As String = ""
    Public ASSDATAFILE As String = ""
    Public TXTDATAPATH As String = ""

    Public isLLP As Boolean = False
    Public isForeignCompany As Boolean = False

    Public MainCooki As New System.Net.CookieContainer
    Public components As System.ComponentModel.IContainer = Nothing

    Public jsonpath As String = ""
    Public MyJson As New JsonParse
    Public MYPassWord As String = "<PASSWORD>"
    Public MYAccPassWord As String = "<ACCOUNT_PASSWORD>"

    ''' <summary>
    ''' xLogData below is sized from this value once, at start-up, giving 31 slots (0 to 30);
    ''' changing LOGINDEX at run time does not resize it. WriteLogFile writes every slot under a
    ''' fixed header, so a new slot also needs a new header column.
    ''' </summary>
    Public LOGINDEX As Integer = 30
    Public xLogData(LOGINDEX) As String
    Public FormCd As String = "" 'This form code is only for log file
    Public xTransactionNo As String = ""
    Public NoOfDelays As Integer = 0

    Public DefDateFormat As String = ""
    Public DateSepChar As Char = Nothing
    Public NullDate1 As String = ""
    Public NullDate2 As String = ""
    Public BlankDate As String = ""

    ''' <summary>
    ''' Result of the last PDF rewrite. CopyPDFWoPass clears it first and sets it True only when the
    ''' rewritten copy replaced the target; ExtractAIS sets it True first and clears it on failure.
    ''' </summary>
    Public XTracPDFFlag As Boolean = True

    ''' <summary>
    ''' Sets every slot of PArr from StartPos to the end to ArVal; a StartPos past the end changes
    ''' nothing. WriteLogFile uses it to blank xLogData, and PrepareCommonLOGFile uses it to start
    ''' its lines empty.
    ''' </summary>
    Public Sub afill(PArr As Object, ArVal As Object, Optional StartPos As Integer = 0)
        Try
            Dim i As Integer
            ' Length is late bound, so a non-array argument fails into the catch, which shows a
            ' message instead of throwing.
            For i = StartPos To PArr.Length() - 1
                PArr(i) = ArVal
            Next

        Catch
            MsgBox("ERR/ETXFILE/030" & vbCrLf & Err.Description, MsgBoxStyle.Critical, "EASYOFFICE ONLINE TOOL")
        End Try

    End Sub

    ''' <summary>
    ''' Fills every slot of arr with val; any error is swallowed without a message.
    ''' </summary>
    Public Sub ofill(ByRef arr() As Object, ByVal val As String)
        Try
            Dim I As Integer
            For I = 0 To arr.Count - 1
                arr(I) = val
            Next I
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Maps 1 to 12 to English month names, and also 14, 15, 16 and 17 to June, September, December
    ''' and March; any other number gives DefValue. Upper-casing comes before truncation, so
    ''' GetMonthName(9, , True, 3) gives "SEP".
    ''' </summary>
    Public Function GetMonthName(xMonth As Integer, Optional DefValue As String = "", Optional IsUpperCase As Boolean = False, Optional NoOfChar As Integer = 0) As String
        Dim ReturnMonth As String = DefValue
        Select Case xMonth
            Case 1
                ReturnMonth = "January"
            Case 2
                ReturnMonth = "February"
            Case 3, 17
                ReturnMonth = "March"
            Case 4
                ReturnMonth = "April"
            Case 5
                ReturnMonth = "May"
            Case 6, 14
                ReturnMonth = "June"
            Case 7
                ReturnMonth = "July"
            Case 8
                ReturnMonth = "August"
            Case 9, 15
                ReturnMonth = "September"
            Case 10
                ReturnMonth = "October"
            Case 11
                ReturnMonth = "November"
            Case 12, 16
                ReturnMonth = "December"
        End Select

        If IsUpperCase Then
            ReturnMonth = ReturnMonth.ToUpper
        End If

        ' NoOfChar of 0, or one not below the name length, keeps the whole name; an unmatched
        ' number with an empty DefValue returns empty.
        If NoOfChar > 0 And NoOfChar < ReturnMonth.Length Then
            ReturnMonth = Mid(ReturnMonth, 1, NoOfChar)
        End If

        Return ReturnMonth
    End Function

    ''' <summary>
    ''' Reverses the trimmed text with RevNumber, then lowers each character code by its position
    ''' plus 5, e.g. a code of 80 at position 2 becomes 73. A character whose conversion fails is
    ''' dropped by the inner catch, and Nothing input ends in the outer catch with an empty result.
    ''' </summary>
    Public Function DeConv2SecText(xValue As String) As String
        Dim xStr As String = ""
        Dim CharData As String = ""
        Try
            xValue = RevNumber(xValue.Trim)
            Dim i As Integer
            Dim Charx As String
            For i = 0 To xValue.Length - 1
                Charx = Asc((xValue.Substring(i, 1)))
                Try
                    xStr = xStr + Chr(Charx - i - 5)
                Catch

                End Try
            Next
        Catch

        End Try
        Return xStr
    End Function

    ''' <summary>
    ''' The data folder of the accounting program, as its Login sets DATAPATH: the first line of
    ''' DataPath.Tax beside the program, else ADATA under its server path. Its GSMASTERS.MDB is there.
    ''' </summary>
    Public Function AccDataPath(ByVal xExePath As String, ByVal xServerPath As String) As String
        ' Only the first line of DataPath.Tax counts, trimmed; an empty file makes the index
        ' throw, and nothing here catches it.
        If Not My.Computer.FileSystem.FileExists(xExePath & "\DataPath.Tax") Then Return xServerPath & "\ADATA"
        Return System.IO.File.ReadAllLines(xExePath & "\DataPath.Tax")(0).Trim
    End Function

    ''' <summary>
    ''' Builds the reverse of pKey one character at a time from the end, e.g. "1234" becomes "4321";
    ''' an empty string returns empty, and Nothing throws on Length.
    ''' </summary>
    Public Function RevNumber(pKey As String) As String
        Dim FStr As String = ""
        Dim i As Integer
        Dim k As Integer = pKey.Length
        For i = k To 1 Step -1
            FStr = FStr + Mid$(pKey, i, 1)
        Next i
        Return FStr
    End Function

    ''' <summary>
    ''' Returns DateTime's default value for Nothing, blank or empty input, for a DefDateFormat that
    ''' starts with neither DD nor MM, and when parsing fails. With a DD format the text goes
    ''' straight to CDate. With an MM format the first two fields are swapped first, e.g.
    ''' "03/15/2021" is rebuilt as "15/03/2021", and CDate then parses it by the current culture.
    ''' </summary>
    Public Function ConvToDt(sDueDt1 As String) As DateTime
        Dim sDate As DateTime
        Try
            If Not IsNothing(sDueDt1) Then
                If Not DateTool.IsBlankDate(sDueDt1) Then
                    If sDueDt1 = "" Then
                    Else
                        If UCase(Mid(DefDateFormat, 1, 2)) = "DD" Then
                            sDate = CDate(sDueDt1)
                        End If
                        If UCase(Mid(DefDateFormat, 1, 2)) = "MM" Then
                            Dim xDate = Mid(sDueDt1, 4, 2) & "/" & Mid(sDueDt1, 1, 2) & "/" & Mid(sDueDt1, 7, 4)
                            sDate = CDate(xDate)
                        End If
                    End If
                End If
            End If

        Catch
        End Try
        Return sDate
    End Function

    ''' <summary>
    ''' Turns a three-letter month abbreviation in any case into its two-digit number, e.g. "apr"
    ''' gives "04". Anything else gives "", and Nothing fails in ToUpper and also gives "".
    ''' Dept2OurDt calls it when the middle field is three characters long.
    ''' </summary>
    Public Function GetMonthFrmC3Str(monthstr As String)
        Dim xResult As String = ""
        Try
            Select Case monthstr.ToUpper
                Case "JAN"
                    xResult = "01"
                Case "FEB"
                    xResult = "02"
                Case "MAR"
                    xResult = "03"
                Case "APR"
                    xResult = "04"
                Case "MAY"
                    xResult = "05"
                Case "JUN"
                    xResult = "06"
                Case "JUL"
                    xResult = "07"
                Case "AUG"
                    xResult = "08"
                Case "SEP"
                    xResult = "09"
                Case "OCT"
                    xResult = "10"
                Case "NOV"
                    xResult = "11"
                Case "DEC"
                    xResult = "12"

            End Select
        Catch

        End Try
        Return xResult
    End Function

    Public Function Dept2OurDt(ByVal datestr As String, Optional isSaveFormat As Boolean = True)
        'Department date format is dd/MMM/yyyy
        'If isSaveFormat = True then the date is returned as DDMMYYYY
        'Otherwise the Mth will be converted to numeric and the date returned as dd/MM/yyyy
        Dim xResult As String = datestr
        ' Splits on the first separator found among -, / and ., checked in that order. For
        ' example, "05-Apr-2021" gives day 5, month 4 through GetMonthFrmC3Str and year 2021,
        ' returned as "05042021", or as "05/04/2021" when isSaveFormat is False. A two-digit year
        ' gets "20" in front, so "21" becomes 2021.
        Dim xArr() As String = Nothing
        Try
            Try
                If datestr.IndexOf("-") >= 0 Then
                    xArr = datestr.Split("-")
                ElseIf datestr.IndexOf("/") >= 0 Then
                    xArr = datestr.Split("/")
                ElseIf datestr.IndexOf(".") >= 0 Then
                    xArr = datestr.Split(".")
                End If
            Catch
            End Try
            Dim xdd As Integer = 0
            Dim xmm As Integer = 0
            Dim xyyyy As Integer = 0
            ' With no separator xArr stays Nothing, and reading its Length throws into the outer
            ' catch. With a part count other than three, or a part that will not convert to a
            ' number (an unknown month word gives ""), the input string comes back unchanged.
            If xArr.Length = 3 Then
                Try
                    xdd = xArr(0)
                    If xArr(1).Length = 3 Then
                        xmm = GetMonthFrmC3Str(xArr(1))
                    Else
                        xmm = xArr(1)
                    End If

                    xyyyy = xArr(2)

                    If xyyyy.ToString.Length = 2 Then
                        xyyyy = "20" & xyyyy
                    End If
                    If isSaveFormat Then
                        ' padleft with "0" widens single digits, so day 5 becomes "05".
                        xResult = padleft(xdd, 2, "0") & padleft(xmm, 2, "0") & xyyyy
                    Else
                        xResult = padleft(xdd, 2, "0") & "/" & padleft(xmm, 2, "0") & "/" & xyyyy
                    End If
                Catch
                End Try
            Else
                'Other Formats

            End If
        Catch

        End Try
        Return xResult
    End Function

    ''' <summary>
    ''' Returns the starting year of the financial year for a date whose characters 7 to 10 hold the
    ''' year, as in dd/MM/yyyy. The year drops by one when the date's DateTool.SetDateInSaveFormat
    ''' integer lies between those of 1 January and 31 March of that year. Provided those integers
    ''' order like the dates, 15/02/2021 gives 2020 and 15/06/2021 gives 2021. A blank date, or one
    ''' shorter than 10 characters, returns 0.
    ''' </summary>
    Public Function GetFinYear(xDate As String)
        Dim xFromFY As Integer = 0
        Dim xResult As Integer = 0
        If Not DateTool.IsBlankDate(xDate) Then
            If xDate.Length >= 10 Then
                xFromFY = Mid(xDate, 7, 4)
                Dim xDt1 As Integer = 0
                Dim xDt2 As Integer = 0
                Dim xDt As Integer = 0
                Try
                    xDt = DateTool.SetDateInSaveFormat(xDate)
                    xDt1 = DateTool.SetDateInSaveFormat("01/01/" & xFromFY)
                    xDt2 = DateTool.SetDateInSaveFormat("31/03/" & xFromFY)
                    ' A date integer of 0 or less, or a conversion failure inside the Try, leaves
                    ' the year as read from the text.
                    If xDt > 0 Then
                        If xDt1 <= xDt And xDt2 >= xDt Then
                            xFromFY = xFromFY - 1
                        End If
                    End If

                Catch

                End Try
            End If
        End If

        Return xFromFY
    End Function

    ''' <summary>
    ''' Treats the text as milliseconds since the Unix epoch and adds them to a local base time of
    ''' 05:30 on the epoch date, then drops the time of day; e.g. 86400000 gives the day after the
    ''' epoch date. Text that is not a number throws from CType, before the Try.
    ''' </summary>
    Public Function UnixToDateTime(strUnixTime As String) As DateTime
        Dim unixTime As Double = CType(strUnixTime, Double)
        Dim ret As DateTime = New DateTime(1970, 1, 1, 5, 30, 0, 0, DateTimeKind.Local)
        Try
            ret = ret.AddMilliseconds(unixTime)
        Catch
        End Try

        Return ret.Date
    End Function

    ''' <summary>
    ''' Returns the two-digit state code for a state name matched in any case, with several
    ''' spellings accepted for some states, e.g. "Odisha" and "ORISSA" both give "24". Unknown
    ''' names, "OTHERS" and "FOREIGN" give "99". Every name GetStateName returns is one of the
    ''' spellings accepted here, so a code survives the round trip.
    ''' </summary>
    Public Function GetStateCode(ByVal StateStr As String) As String
        Dim xResult As String = "99"
        Select Case UCase(StateStr)
            Case "ANDAMAN AND NICOBAR ISLANDS"
                xResult = "01"
            Case "ANDHRA PRADESH"
                xResult = "02"
            Case "ARUNACHAL PRADESH"
                xResult = "03"
            Case "ASSAM"
                xResult = "04"
            Case "BIHAR"
                xResult = "05"
            Case "CHANDIGARH"
                xResult = "06"
            Case "DADRA & NAGAR HAVELI"
                xResult = "07"
            Case "DAMAN & DIU", "DAMAN AND DIU"
                xResult = "08"
            Case "DELHI"
                xResult = "09"
            Case "GOA"
                xResult = "10"
            Case "GUJARAT"
                xResult = "11"
            Case "HARYANA"
                xResult = "12"
            Case "HIMACHAL PRADESH"
                xResult = "13"
            Case "JAMMU & KASHMIR", "JAMMU AND KASHMIR"
                xResult = "14"
            Case "KARNATAKA"
                xResult = "15"
            Case "KERALA"
                xResult = "16"
            Case "LAKSHWADEEP", "LAKHSWADEEP", "LAKSHADWEEP"
                xResult = "17"
            Case "MADHYA PRADESH"
                xResult = "18"
            Case "MAHARASTRA", "MAHARASHTRA"
                xResult = "19"
            Case "MANIPUR"
                xResult = "20"
            Case "MEGHALAYA"
                xResult = "21"
            Case "MIZORAM"
                xResult = "22"
            Case "NAGALAND"
                xResult = "23"
            Case "ORISSA", "ODISHA"
                xResult = "24"
            Case "PONDICHERRY", "PUDUCHERRY"
                xResult = "25"
            Case "PANJAB", "PUNJAB"
                xResult = "26"
            Case "RAJASTHAN"
                xResult = "27"
            Case "SIKKIM"
                xResult = "28"
            Case "TAMILNADU", "TAMIL NADU"
                xResult = "29"
            Case "TRIPURA"
                xResult = "30"
            Case "UTTAR PRADESH"
                xResult = "31"
            Case "WEST BENGAL"
                xResult = "32"
            Case "CHHATISHGARH", "CHHATTISGARH"
                xResult = "33"
            Case "UTTARANCHAL", "UTTARAKHAND"
                xResult = "34"
            Case "JHARKHAND"
                xResult = "35"
            Case "TELANGANA"
                xResult = "36"
            Case "LADAKH"
                xResult = "37"
            Case "OTHERS", "FOREIGN"
                xResult = "99"
        End Select
        Return xResult
    End Function

    ''' <summary>
    ''' Reverse of GetStateCode. The code must be the two-digit text, so "9" gives "" rather than
    ''' DELHI, and any unmatched code gives "".
    ''' </summary>
    Public Function GetStateName(ByVal StateStr As String) As String
        Dim xResult As String = ""
        Try
            Select Case UCase(StateStr)
                Case "01"
                    xResult = "ANDAMAN AND NICOBAR ISLANDS"
                Case "02"
                    xResult = "ANDHRA PRADESH"
                Case "03"
                    xResult = "ARUNACHAL PRADESH"
                Case "04"
                    xResult = "ASSAM"
                Case "05"
                    xResult = "BIHAR"
                Case "06"
                    xResult = "CHANDIGARH"
                Case "07"
                    xResult = "DADRA & NAGAR HAVELI"
                Case "08"
                    xResult = "DAMAN & DIU"
                Case "09"
                    xResult = "DELHI"
                Case "10"
                    xResult = "GOA"
                Case "11"
                    xResult = "GUJARAT"
                Case "12"
                    xResult = "HARYANA"
                Case "13"
                    xResult = "HIMACHAL PRADESH"
                Case "14"
                    xResult = "JAMMU & KASHMIR"
                Case "15"
                    xResult = "KARNATAKA"
                Case "16"
                    xResult = "KERALA"
                Case "17"
                    xResult = "LAKHSWADEEP"
                Case "18"
                    xResult = "MADHYA PRADESH"
                Case "19"
                    xResult = "MAHARASHTRA"
                Case "20"
                    xResult = "MANIPUR"
                Case "21"
                    xResult = "MEGHALAYA"
                Case "22"
                    xResult = "MIZORAM"
                Case "23"
                    xResult = "NAGALAND"
                Case "24"
                    xResult = "ORISSA"
                Case "25"
                    xResult = "PONDICHERRY"
                Case "26"
                    xResult = "PUNJAB"
                Case "27"
                    xResult = "RAJASTHAN"
                Case "28"
                    xResult = "SIKKIM"
                Case "29"
                    xResult = "TAMILNADU"
                Case "30"
                    xResult = "TRIPURA"
                Case "31"
                    xResult = "UTTAR PRADESH"
                Case "32"
                    xResult = "WEST BENGAL"
                Case "33"
                    xResult = "CHHATISHGARH"
                Case "34"
                    xResult = "UTTARANCHAL"
                Case "35"
                    xResult = "JHARKHAND"
                Case "36"
                    xResult = "TELANGANA"
                Case "37"
                    xResult = "LADAKH"
                Case "99"
                    xResult = "OTHERS"
            End Select
        Catch

        End Try

        Return xResult
    End Function

    ''' <summary>
    ''' Returns the next free key as one more than the current maximum: MAX(id) for the DEDUCTOR and
    ''' SREGISTR tables in any case, MAX(tabid) for all others. A maximum of 41 gives 42, and an
    ''' empty table gives DBNull and so 1. Any failure, such as a missing table or a closed
    ''' connection, returns -1, with a message box unless ErrMsgFlag is False.
    ''' </summary>
    Public Function GetNextId(ByRef con As OleDbConnection, ByVal Tablenm As String, Optional ErrMsgFlag As Boolean = True) As Integer
        Dim NextID As Integer = 1
        Try
            Dim cmd As OleDbCommand
            If UCase(Tablenm) = "DEDUCTOR" Or UCase(Tablenm) = "SREGISTR" Then
                cmd = New OleDbCommand("SELECT MAX(id) FROM " & Tablenm, con)
            Else
                cmd = New OleDbCommand("SELECT MAX(tabid) FROM " & Tablenm, con)
            End If

            Dim Dr As OleDbDataReader = cmd.ExecuteReader
            Dr.Read()
            If Not IsDBNull(Dr(0)) Then
                NextID = Val(Dr(0)) + 1
            End If
            ' A failure while disposing the command or closing the reader is ignored, so the
            ' computed id is still returned.
            Try
                cmd.Dispose()
                Dr.Close()
            Catch
            End Try
            GetNextId = NextID
        Catch
            If ErrMsgFlag Then
                MsgBox("ERR/TOOL/009" & vbCrLf & Err.Description, MsgBoxStyle.Critical, "NEXT ID ERROR")
            End If
            GoTo xerr
        End Try
        Exit Function
xerr:
        GetNextId = -1
    End Function

    ''' <summary>
    ''' Runs a statement that returns no rows on an open connection and reports success. On failure
    ''' it disposes the command and shows a message unless ErrMsgFlag is False. It still returns
    ''' True when the error text contains "already exists", in any case, so re-adding an existing
    ''' column counts as success; any other failure returns False.
    ''' </summary>
    Public Function DBQuery(ByRef con As OleDbConnection, ByVal cmdstr As String, Optional ErrMsgFlag As Boolean = True) As Boolean
        Dim cmd As New OleDbCommand
        Try
            cmd = New OleDbCommand(cmdstr, con)
            cmd.ExecuteNonQuery()
            cmd.Dispose()
            DBQuery = True
        Catch
            cmd.Dispose()
            If ErrMsgFlag Then
                MsgBox("ERR/TOOL/013" & vbCrLf & Err.Description, MsgBoxStyle.Critical, Err.Source)
            End If
            If Err.Description.ToLower().IndexOf("already exists".ToLower()) >= 0 Then  'In case of Already Exist Data it is returned as true
                DBQuery = True
                Return DBQuery
            End If
            DBQuery = False
        End Try
    End Function

    ''' <summary>
    ''' Reads the first column of the first row as text. Before any row is checked, the column type
    ''' sets a default: "0" for Double, DateTime.MinValue as culture text for DateTime, "False" for
    ''' Boolean, "" otherwise. A Double passes through Val, and an empty DateTime value, as from
    ''' DBNull, falls back to the MinValue text.
    ''' </summary>
    Public Function GetValue(ByRef con As OleDbConnection, ByVal cmdstr As String, Optional ErrMsgFlag As Boolean = True, Optional ByRef IsErrFound As Boolean = False) As String
        Dim ReturnStr As String = ""
        Try
            Dim cmd As OleDbCommand = Nothing
            cmd = New OleDbCommand(cmdstr, con)
            Dim Dr As OleDbDataReader = cmd.ExecuteReader
            Dr.Read()

            If Dr.GetFieldType(0).ToString = "System.Double" Then
                ReturnStr = "0"
            ElseIf Dr.GetFieldType(0).ToString = "System.DateTime" Then
                ReturnStr = DateTime.MinValue
            ElseIf Dr.GetFieldType(0).ToString = "System.Boolean" Then
                ReturnStr = False
            End If

            ' HasRows is checked after Read, so a query with no rows keeps the type default set
            ' above.
            If Dr.HasRows Then
                If Dr.GetFieldType(0).ToString = "System.Double" Then
                    ReturnStr = Val(Dr(0).ToString)
                Else
                    ReturnStr = Dr(0).ToString
                    If ReturnStr = "" Then
                        If Dr.GetFieldType(0).ToString = "System.DateTime" Then
                            ReturnStr = DateTime.MinValue
                        End If
                    End If
                End If
            End If
            cmd.Dispose()
            Dr.Close()
        Catch
            If ErrMsgFlag Then
                MsgBox("ERR/TOOL/014" & vbCrLf & Err.Description, MsgBoxStyle.Critical, Err.Source)
            End If
            ' IsErrFound is only ever set to True here, never reset, and the text built so far is
            ' still returned.
            IsErrFound = True
        End Try
        Return ReturnStr
    End Function

    ''' <summary>
    ''' Pads on the right to wid and cuts anything longer, so padright("ABCDE", 3) gives "ABC" and
    ''' padright("AB", 4, "0") gives "AB00". Nothing gives wid copies of PadChar, and a negative wid
    ''' throws, since nothing here catches it.
    ''' </summary>
    Public Function padright(ByVal oname As String, ByVal wid As Integer, Optional PadChar As Char = " ") As String
        Dim prevstr As String = ""

        If IsNothing(oname) Then
            prevstr = prevstr.PadRight(wid, PadChar)
        Else
            prevstr = oname.PadRight(wid, PadChar).Substring(0, wid)
        End If
        padright = prevstr
    End Function

    ''' <summary>
    ''' Centres intstr in wid characters. The spare width is halved into an Integer, which rounds
    ''' half to even, and padright then cuts or pads the result to wid. For "AB" in 7, (7 - 2) / 2 =
    ''' 2.5 rounds to 2, giving two spaces, AB and then three spaces. Text longer than wid gets no
    ''' spaces and is cut from the right.
    ''' </summary>
    Public Function padcentre(ByVal intstr As String, ByVal wid As Integer) As String
        Dim prevstr As String = ""
        If IsNothing(intstr) Then
            prevstr = padright(prevstr, wid, " ")
        Else
            Dim spacelen As Integer
            spacelen = (wid - intstr.Length) / 2
            If spacelen < 0 Then spacelen = 0
            prevstr = Space(spacelen) & intstr & Space(spacelen)
            prevstr = padright(prevstr, wid, " ")
        End If
        Return prevstr
    End Function

    ''' <summary>
    ''' Pads on the left with PadChar up to wid, e.g. padleft("5", 2, "0") gives "05", as Dept2OurDt
    ''' uses for day and month. Len of Nothing is 0, so Nothing gives wid pad characters.
    ''' </summary>
    Public Function padleft(ByVal oname As String, ByVal wid As Integer, Optional PadChar As Char = " ") As String
        Dim prevstr As String = " "
        Try
            Dim i As Integer
            i = wid - Len(oname)
            If i >= 0 Then
                prevstr = Replicate(PadChar, i) + oname
            Else
                i = 0 - i
                prevstr = Mid(oname, i)
            End If

        Catch ex As Exception
            MsgBox("PLEFT/01 : " + Err.Description, MsgBoxStyle.Exclamation, "EASYOFFICE ONLINE TOOL")
        End Try
        Return prevstr
    End Function

    ''' <summary>
    ''' Returns PrnLen copies of PrChr by padding an empty string; 0 gives "", and a negative length
    ''' shows a message and returns "".
    ''' </summary>
    Public Function Replicate(PrChr As Char, PrnLen As Integer) As String
        Dim prevstr As String = ""
        Try
            prevstr = prevstr.PadRight(PrnLen, PrChr)
        Catch
            MsgBox("ERR/DOSRET/057" & vbCrLf & Err.Description, MsgBoxStyle.Critical, "EASYOFFICE ONLINE TOOL")
        End Try
        Return prevstr
    End Function

    ''' <summary>
    ''' Writes two logs from xLogData and then blanks it. The daily file itLog_ddMMyyyy.csv under
    ''' ASSITRPATH is overwritten with the header and this call's single row, so it keeps only the
    ''' latest call of the day. Commas and CRLF inside values become ?c? and ?crlf?, so each slot
    ''' stays one CSV field. This escaping edits xLogData itself, so PrepareCommonLOGFile receives
    ''' the escaped values.
    ''' </summary>
    Public Sub WriteLogFile()
        Try
            Dim xDateStr As String = System.DateTime.Now.Day.ToString.PadLeft(2, "0") & System.DateTime.Now.Month.ToString.PadLeft(2, "0") & System.DateTime.Now.Year
            Dim xCommonLogFile As String = ASSITRPATH & "\itLog_" & xDateStr & ".csv"


            ' The header lists 31 columns in LOG_ order, from LOG_ID to LOG_ORDPDFPATH; it must
            ' grow with any new slot, or the row and the header stop lining up.
            My.Computer.FileSystem.WriteAllText(xCommonLogFile, "ID,STATUS,RS,RH,ITRV,FORM,XML,RCPT,ASSDATA,26ASPDF,26ASTEXT,RSPATH,RHPATH,ITRVPATH,FORMPATH,XMLPATH,RCPTPATH,ASSDATAPATH,26ASPDFPATH,26ASTEXTPATH,AISPDF,AISDATA,AISPDFPATH,AISDATAPATH,NAME,TISPDF,TISPDFPATH,TISDATA,TISDATAPATH,ORDPDF,ORDPDFPATH" & vbCrLf, False)
            Dim xStr As String = ""
            Try
                Dim i As Integer
                For i = 0 To xLogData.Length() - 1
                    Try
                        ' An empty slot becomes an empty field, so the row always has one field
                        ' per slot.
                        If IsNothing(xLogData(i)) Then
                            xLogData(i) = ""
                        End If
                        xLogData(i) = xLogData(i).Replace(",", "?c?").Replace(vbCrLf, "?crlf?")
                        If i = 0 Then
                            xStr = xLogData(i)
                        Else
                            xStr = xStr + "," + xLogData(i)
                        End If

                    Catch

                    End Try
                Next
            Catch
            End Try
            My.Computer.FileSystem.WriteAllText(xCommonLogFile, xStr & vbCrLf, True)

            ' Runs only when the daily file was written; if an earlier step threw, for example
            ' because ASSITRPATH does not exist, the outer catch skips this log and leaves
            ' xLogData filled.
            PrepareCommonLOGFile(ASSITRPATH & "\itLog_" & AssYear & "_" & AssId & ".csv", xLogData)
            ' Blanking after both writes keeps one run's flags out of the next.
            afill(xLogData, "")
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Keeps one text file per assessment year and assessee, with one line per CLOG_ item made of
    ''' tag, Y or N, date, time and path. The old file is read first, so an item not obtained in
    ''' this run keeps its earlier line, while an item flagged Y gets a fresh line. The lines are
    ''' then rejoined with CRLF and the whole file is rewritten.
    ''' </summary>
    Private Sub PrepareCommonLOGFile(xLogFile As String, ByRef xData() As String)
        ' These local copies of the module constants carry the same values, and the line layout
        ' here follows them.
        Const CLOG_ASSYEAR = 0
        Const CLOG_ASSID = 1
        Const CLOG_STATUS = 2
        Const CLOG_RS = 3
        Const CLOG_RH = 4
        Const CLOG_ITRV = 5
        Const CLOG_FORM = 6
        Const CLOG_XML = 7
        Const CLOG_RCPT = 8
        Const CLOG_ASSDATA = 9
        Const CLOG_26ASPDF = 10
        Const CLOG_26ASTEXT = 11
        Const CLOG_AISPDF = 12
        Const CLOG_AISJSON = 13
        Const CLOG_TISPDF = 14
        Const CLOG_TISJSON = 15
        Const CLOG_ORDPDF = 16
        Const CLOG_LENGTH = 16

        ' 17 lines, 0 to 16, each started as an empty string by afill.
        Dim xCLogData(CLOG_LENGTH) As String
        Dim xArrVal(CLOG_LENGTH) As String
        Dim xStr As String = ""

        afill(xCLogData, "")
        Try
            If My.Computer.FileSystem.FileExists(xLogFile) Then
                xStr = My.Computer.FileSystem.ReadAllText(xLogFile)
                ' A blank file leaves all lines empty, so each item below becomes tag,N unless it
                ' is flagged in this run.
                If xStr.Trim = "" Then
                Else
                    Try
                        ' When the old file has more lines than xCLogData can take, the index
                        ' overflow lands in the catch, which keeps the whole split array instead.
                        xArrVal = xStr.Split(vbCrLf)
                        For i As Integer = 0 To xArrVal.Length - 1
                            xCLogData(i) = xArrVal(i)
                        Next
                    Catch x As Exception
                        xCLogData = xStr.Split(vbCrLf)
                    End Try
                End If
            Else
                ' On a first write the folder is created, so the write at the end can succeed.
                Dim xLogFileFol As String = My.Computer.FileSystem.GetFileInfo(xLogFile).DirectoryName
                If Not My.Computer.FileSystem.DirectoryExists(xLogFileFol) Then
                    My.Computer.FileSystem.CreateDirectory(xLogFileFol)
                End If
            End If
        Catch xe As Exception
        End Try

        Try
            ' Adds the AIS columns to ReturnDet in the StructY database on every call. Because
            ' DBQuery also answers True when the column already exists, the UPDATE runs again on
            ' later calls, but it only touches rows whose ISAISJSON is still null, setting the new
            ' flags to N. Failures are quiet, since ErrMsgFlag is False.
            If DBQuery(StructY.Con, "ALTER TABLE ReturnDet ADD ISAISJSON TEXT, ISAISPDF TEXT, ISAISSDT TEXT, ISAISIMP TEXT", False) Then
                DBQuery(StructY.Con, "UPDATE ReturnDet SET ISAISJSON='N', ISAISPDF='N', ISAISIMP='N' WHERE ISNULL(ISAISJSON)", False)
            End If
        Catch
        End Try

        Try
            ' Same for the TIS columns, which SetCLogData sets for the TISPDF and TISJSON items.
            If DBQuery(StructY.Con, "ALTER TABLE ReturnDet ADD ISTISJSON TEXT, ISTISPDF TEXT, ISTISSDT TEXT, ISTISIMP TEXT", False) Then
                DBQuery(StructY.Con, "UPDATE ReturnDet SET ISTISJSON='N', ISTISPDF='N', ISTISIMP='N' WHERE ISNULL(ISTISJSON)", False)
            End If
        Catch
        End Try

        'ID,STATUS,RS,RH,ITRV,FORM,XML,RCPT,ASSDATA,26ASPDF,26ASTEXT
        xCLogData(CLOG_ASSYEAR) = AssYear & ",,,,"
        ' The first three lines hold the year, assessee id and status, each padded with four
        ' commas so that every line has the five fields of an item line.
        xCLogData(CLOG_ASSID) = AssId & ",,,,"
        xCLogData(CLOG_STATUS) = AssStatus & ",,,,"
        ' Each call fills or keeps one item line from its LOG_ flag and path slots. RCPT, ITRV and
        ' ORDPDF touch only the log, while the other tags also update ReturnDet when flagged.
        SetCLogData("RS", xData, xCLogData, LOG_RS, CLOG_RS, LOG_RSPATH)
        SetCLogData("RH", xData, xCLogData, LOG_RH, CLOG_RH, LOG_RHPATH)
        SetCLogData("ITRV", xData, xCLogData, LOG_ITRV, CLOG_ITRV, LOG_ITRVPATH)
        SetCLogData("FORM", xData, xCLogData, LOG_FORM, CLOG_FORM, LOG_FORMPATH)
        SetCLogData("XML", xData, xCLogData, LOG_XML, CLOG_XML, LOG_XMLPATH)
        SetCLogData("RCPT", xData, xCLogData, LOG_RCPT, CLOG_RCPT, LOG_RCPTPATH)
        SetCLogData("ASSDATA", xData, xCLogData, LOG_ASSDATA, CLOG_ASSDATA, LOG_ASSDATAPATH)
        SetCLogData("26ASPDF", xData, xCLogData, LOG_26ASPDF, CLOG_26ASPDF, LOG_26ASPDFPATH)
        SetCLogData("26ASTEXT", xData, xCLogData, LOG_26ASTEXT, CLOG_26ASTEXT, LOG_26ASTEXTPATH)

        SetCLogData("AISPDF", xData, xCLogData, LOG_AISPDF, CLOG_AISPDF, LOG_AISPDFPATH)
        SetCLogData("AISJSON", xData, xCLogData, LOG_AISJSON, CLOG_AISJSON, LOG_AISJSONPATH)

        SetCLogData("TISPDF", xData, xCLogData, LOG_TISPDF, CLOG_TISPDF, LOG_TISPDFPATH)
        SetCLogData("TISJSON", xData, xCLogData, LOG_TISJSON, CLOG_TISJSON, LOG_TISJSONPATH)

        SetCLogData("ORDPDF", xData, xCLogData, LOG_ORDPDF, CLOG_ORDPDF, LOG_ORDPDFPATH)

        xStr = ""
        Try
            ' Line feeds are removed from every line but the last before joining with CRLF, so any
            ' line feed carried over from the read text cannot build up across runs; the last line
            ' gets no trailing CRLF.
            For i As Integer = 0 To xCLogData.Length - 1
                If i < (xCLogData.Length - 1) Then
                    xStr += xCLogData(i).Replace(vbLf, "") & vbCrLf
                Else
                    xStr += xCLogData(i)
                End If
            Next
        Catch
        End Try

        Try
            ' The file is replaced in full, and a failed write is ignored.
            My.Computer.FileSystem.WriteAllText(xLogFile, xStr, False)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Updates one item line of the per-assessee log. If the LOG_ flag is "Y", the line becomes
    ''' tag, Y, date, a time such as 3:07:12 PM, and the path escaped as WriteLogFile does.
    ''' Otherwise an empty line becomes tag,N,,, and an earlier line is kept with its line feeds
    ''' removed; a slot that cannot be read also gives tag,N,,,.
    ''' </summary>
    Private Sub SetCLogData(xTag As String, xData As Object, ByRef xLData As Object, iLOG As Integer, iCLOG As Integer, iLOGPATH As Integer)
        Dim xDateStr As String = DateTool.GetDateInEntryFormat(DateAndTime.Now.Date)
        Try
            Try
                If (xData(iLOG) = "Y") Then
                    xLData(iCLOG) = xTag & ",Y," & xDateStr & "," & Format(Now, "h:mm:ss tt") & "," & xData(iLOGPATH).Replace(",", "?c?").Replace(vbCrLf, "?crlf?")
                ElseIf xLData(iCLOG) = "" Then
                    xLData(iCLOG) = xTag & ",N,,,"
                Else
                    xLData(iCLOG) = xLData(iCLOG).Replace(vbLf, "")
                End If
            Catch
                xLData(iCLOG) = xTag & ",N,,,"
            End Try
            Try

                ' ReturnDet flags for the current AssId are set only for a "Y" item, and only
                ' while StructY's connection is open; with it closed, a "Y" item shows a message
                ' instead. RS and RH both set ISRETHIST with the date. The 26ASTEXT, AISJSON and
                ' TISJSON items also store the date and reset their import flag to N.
                If StructY.Con.State = ConnectionState.Open Then
                    Try
                        'RS, 26AS, RH, ITRV, FORM, XML RCPT,ASSDATA,26ASPDF,26ASTEXT
                        Select Case xTag
                            Case "RS", "RH"
                                If xData(iLOG) = "Y" Then
                                    DBQuery(StructY.Con, "UPDATE ReturnDet SET ISRETHIST='Y', ISRHDT='" & xDateStr & "' WHERE ASSID=" & AssId, False)
                                End If
                            Case "ASSDATA"
                                If xData(iLOG) = "Y" Then
                                    DBQuery(StructY.Con, "UPDATE ReturnDet SET ISPROFILE='Y' WHERE ASSID=" & AssId, False)
                                End If
                            Case "26ASPDF"
                                If xData(iLOG) = "Y" Then
                                    DBQuery(StructY.Con, "UPDATE ReturnDet SET IS26ASPDF='Y' WHERE ASSID=" & AssId, False)
                                End If
                            Case "26ASTEXT"
                                If xData(iLOG) = "Y" Then
                                    DBQuery(StructY.Con, "UPDATE ReturnDet SET IS26ASDATA='Y', IS26ASDT='" & xDateStr & "', IS26AIMP='N' WHERE ASSID=" & AssId, False)
                                End If

                            Case "AISPDF"
                                If xData(iLOG) = "Y" Then
                                    DBQuery(StructY.Con, "UPDATE ReturnDet SET ISAISPDF='Y' WHERE ASSID=" & AssId, False)
                                End If
                            Case "AISJSON"
                                If xData(iLOG) = "Y" Then
                                    DBQuery(StructY.Con, "UPDATE ReturnDet SET ISAISJSON='Y', ISAISSDT='" & xDateStr & "', ISAISIMP='N' WHERE ASSID=" & AssId, False)
                                End If

                            Case "TISPDF"
                                If xData(iLOG) = "Y" Then
                                    DBQuery(StructY.Con, "UPDATE ReturnDet SET ISTISPDF='Y' WHERE ASSID=" & AssId, False)
                                End If

                            Case "TISJSON"
                                If xData(iLOG) = "Y" Then
                                    DBQuery(StructY.Con, "UPDATE ReturnDet SET ISTISJSON='Y', ISTISSDT='" & xDateStr & "', ISTISIMP='N' WHERE ASSID=" & AssId, False)
                                End If

                            Case "FORM"
                                If xData(iLOG) = "Y" Then
                                    DBQuery(StructY.Con, "UPDATE ReturnDet SET ISITRPDF='Y' WHERE ASSID=" & AssId, False)
                                End If
                            Case "XML"
                                If xData(iLOG) = "Y" Then
                                    DBQuery(StructY.Con, "UPDATE ReturnDet SET ISXML='Y' WHERE ASSID=" & AssId, False)
                                End If
                        End Select
                    Catch
                        MsgBox("ERR 301ALOG. Update Error !", MsgBoxStyle.Exclamation, "ONLINE EASYOFFICE TOOL")
                    End Try
                ElseIf xData(iLOG) = "Y" Then
                    MsgBox("ERR 302ALOG. Year Connection not open !", MsgBoxStyle.Exclamation, "ONLINE EASYOFFICE TOOL")

                End If
            Catch
            End Try

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Builds one prompt line as xPrompt, xSepChr, the value and xEndChr. The value is looked up by
    ''' key in xAyArr, and a lookup that gives Nothing or throws leaves it empty. A country, state
    ''' or gender flag converts the value through the matching lookup and wins over IsStr and IsDt.
    ''' Otherwise IsStr escapes CRLF as ?crlf? and doubles single quotes, and IsDt, applied after
    ''' it, replaces the result with the date from a millisecond Unix time.
    ''' </summary>
    Public Function GetItemText(xAyArr As Object, xPrompt As String, xItemText As String, Optional IsStr As Boolean = True, Optional IsDt As Boolean = False, Optional IsStateCode As Boolean = False, Optional IsCountryCode As Boolean = False, Optional IsGender As Boolean = False, Optional xSepChr As String = "??", Optional xEndChr As String = vbCrLf, Optional DecodeFlag As Boolean = False) As String
        Dim xStr As String = ""
        xStr += xPrompt & xSepChr
        Dim xName As String = ""
        Try
            If Not IsNothing(xAyArr(xItemText)) Then
                If IsCountryCode Then
                    xName = GetCountryName(xAyArr(xItemText))
                ElseIf IsStateCode Then
                    xName = GetStateName(xAyArr(xItemText))
                ElseIf IsGender Then
                    xName = GetGender(xAyArr(xItemText))
                Else
                    If IsStr Then
                        xName = xAyArr(xItemText).ToString.Replace(vbCrLf, "?crlf?").Replace(vbNewLine, "?n?").Replace("'", "''")
                    End If
                    If IsDt Then
                        xName = DateTool.GetDateInEntryFormat(UnixToDateTime(xAyArr(xItemText)))
                    End If
                End If
            End If
        Catch
        End Try
        ' Decoding runs outside the Try, so a value that is not valid Base64 throws to the caller;
        ' an empty value decodes to an empty string.
        If DecodeFlag Then
            xStr += DecodeBase64(xName)
        Else
            xStr += xName
        End If

        xStr += xEndChr
        Return xStr
    End Function

    ''' <summary>
    ''' Decodes the bytes as ASCII, so any byte above 127 comes out as "?".
    ''' </summary>
    Private Function DecodeBase64(ByVal base64Encoded As String) As String
        Dim ResultStr As String = ""
        Dim encoded() As Byte = System.Convert.FromBase64String(base64Encoded)
        ResultStr = System.Text.Encoding.ASCII.GetString(encoded)
        Return ResultStr
    End Function


    ''' <summary>
    ''' Looks up a country name in CCode.mdb under TXTDATAPATH, read as plain text lines. The first
    ''' line is skipped, characters 9 to 16 hold the code and the rest from 17 the name, both
    ''' trimmed. Code 91, a missing file, no match, or a code that fails the numeric comparison all
    ''' give INDIA.
    ''' </summary>
    Public Function GetCountryName(xCountry As String) As String
        Dim xFound As Boolean = False
        Dim xCodeFile As String = ""
        Dim xResult As String = "INDIA"

        Try
            If My.Computer.FileSystem.FileExists(TXTDATAPATH & "\" & "CCode.mdb") Then
                Dim xData() As String = System.IO.File.ReadAllLines(TXTDATAPATH & "\" & "CCode.mdb")

                Dim i As Integer = 0
                For i = 1 To xData.Length - 1
                    ' Comparing with the number 91 converts xCountry to a number, so "091" also
                    ' counts as 91.
                    If xCountry = 91 Then
                        xResult = "INDIA"
                        Exit For
                    Else
                        ' The lines are fixed-width, so a code matches only when it sits in
                        ' characters 9 to 16.
                        If xCountry = Mid(xData(i), 9, 8).Trim Then
                            xResult = Mid(xData(i), 17).Trim
                            Exit For
                        End If
                    End If
                Next
            End If
        Catch

        End Try
        Return xResult
    End Function

    ''' <summary>
    ''' Reverse lookup in the same file. "INDIA" in any case gives "91"; any other name must equal
    ''' the trimmed name column exactly, including case. A missing file or no match also gives "91".
    ''' </summary>
    Public Function GetCountryCode(xCountry As String) As String
        Dim xFound As Boolean = False
        Dim xCodeFile As String = ""
        Dim xResult As String = "91"

        Try
            If My.Computer.FileSystem.FileExists(TXTDATAPATH & "\" & "CCode.mdb") Then
                Dim xData() As String = System.IO.File.ReadAllLines(TXTDATAPATH & "\" & "CCode.mdb")

                Dim i As Integer = 0
                For i = 1 To xData.Length - 1
                    If xCountry.ToUpper = "INDIA" Then
                        xResult = "91"
                        Exit For
                    Else
                        If xCountry = Mid(xData(i), 17).Trim Then
                            xResult = Mid(xData(i), 9, 8).Trim
                            Exit For
                        End If
                    End If
                Next
            End If
        Catch

        End Try
        Return xResult
    End Function

    ''' <summary>
    ''' M, F and T in any case map to the full word; anything else, including an empty value, gives
    ''' Male.
    ''' </summary>
    Public Function GetGender(xGender As String) As String
        Dim xResult As String = "Male"

        Select Case UCase(xGender)
            Case "M"
                xResult = "Male"
            Case "F"
                xResult = "Female"
            Case "T"
                xResult = "Transgender"
        End Select

        Return xResult
    End Function

    ''' <summary>
    ''' Returns a display name for a status id under its own numbering: 1 individual, 2 and 3 HUF, 5
    ''' and 6 firm, 13 and 15 company, 16 local authority, 17 minor, among others. Ids with no case,
    ''' such as 4, 12 or 14, give "". ShortForm returns the short name, which falls back to the long
    ''' one where none is set.
    ''' </summary>
    Public Function GetStStr(StatusId As Integer, Optional ShortForm As Boolean = False, Optional AddLLP As Boolean = True, Optional OnlyLLP As Boolean = False) As String
        Dim xInd = 1
        Dim xHuf = 2
        Dim xHufSp = 3
        Dim xCoopS = 4
        Dim xPn = 5
        Dim xPnr = 6
        Dim xAop = 7
        Dim xTru = 8
        Dim xBoi = 9
        Dim xAjp = 10
        Dim xCop = 11
        Dim xCom = 13
        Dim xLlc = 15
        Dim xLlp = 16 ' Local Authority
        Dim xMin = 17

        Dim s As String = ""
        Dim ssf As String = ""

        Try
            Select Case StatusId
                Case xInd
                    s = "INDIVIDUAL"

                Case xHuf
                    s = "H.U.F. (Normal)" : ssf = "HUF(Normal)"

                Case xHufSp
                    s = "H.U.F. (Specified)" : ssf = "HUF (Spec)"

                Case xPn
                    s = "FIRM (Regular)" : ssf = "FIRM (Reg)"
                    ' For both firm kinds the module flag isLLP changes the text: with OnlyLLP the
                    ' name becomes just LLP, otherwise AddLLP appends " LLP", e.g. "FIRM (Reg)
                    ' LLP" in short form.
                    If isLLP Then
                        If OnlyLLP Then
                            s = "LLP" : ssf = "LLP"
                        Else
                            If AddLLP Then
                                s += " LLP" : ssf += " LLP"
                            End If
                        End If
                    End If

                Case xPnr
                    s = "FIRM (Profession)" : ssf = "FIRM (Prof)"
                    If isLLP Then
                        If OnlyLLP Then
                            s = "LLP" : ssf = "LLP"
                        Else
                            If AddLLP Then
                                s += " LLP" : ssf += " LLP"
                            End If
                        End If
                    End If

                Case xCom
                    s = "COMPANY (Domestic)" : ssf = "COMPANY (D)"

                Case xLlc
                    s = "COMPANY (Foreign)" : ssf = "COMPANY (F)"

                Case xTru
                    s = "TRUSTS"

                Case xBoi
                    s = "B.O.I."

                Case xAop
                    s = "A.O.P."

                Case xLlp
                    s = "L.AUTHORITY"

                Case xAjp
                    s = "A.J.P."

                Case xCop
                    s = "CO-OP SOC."
                Case xMin
                    s = "MINOR"

            End Select
        Catch ex As Exception
            MsgBox("Error in Status", MsgBoxStyle.Critical, "Error")
        End Try

        If ssf = "" Then
            ssf = s
        End If
        Return IIf(ShortForm, ssf, s)
    End Function

    ''' <summary>
    ''' Copies a PDF to tPDFFilePath, rewriting it without its password when one is given. The pages
    ''' are opened with the password bytes from ADBO and each is stamped at the origin of a fixed
    ''' page size in a new document. That document is written to a temporary file, which then
    ''' replaces the target and is deleted. Returns "True" only when the rewrite was used. With no
    ''' password the result is "False", and CopyFileTo, which does not overwrite here, leaves an
    ''' existing target as it is.
    ''' </summary>
    Public Function CopyPDFWoPass(ByVal sPDFFilePath As String, ByVal tPDFFilePath As String, Optional ByVal xPassword As String = "") As String
        Dim pdfPath As String = tPDFFilePath
        XTracPDFFlag = False
        Dim reader As PdfReader = Nothing
        Dim writer As PdfWriter = Nothing
        Dim page As PdfImportedPage = Nothing
        If xPassword <> "" Then
            ' Every output page has this size whatever the source page size, and pages are placed
            ' at 0,0 without scaling.
            Dim pg As New iTextSharp.text.Rectangle(2478.96F, 3507.84F)
            Dim Pgi As New Document(pg)

            Try

                reader = New PdfReader(sPDFFilePath, ADBO(xPassword))
                ' The temporary file sits beside the target, with x before .pdf, e.g. a.pdf
                ' becomes ax.pdf; Replace here matches only the lower-case .pdf.
                Dim xDocFile As String = pdfPath.Replace(".pdf", "x.pdf")
                ' A temporary file left over from an earlier run is removed first, and a failure
                ' to remove it is ignored.
                If My.Computer.FileSystem.FileExists(xDocFile) Then
                    Try
                        My.Computer.FileSystem.DeleteFile(xDocFile, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                    Catch
                    End Try
                End If
                writer = PdfWriter.GetInstance(Pgi, New FileStream(xDocFile, FileMode.Create))

                Pgi.Open()
                Dim cb As PdfContentByte = writer.DirectContent

                Dim i As Integer = 0
                ' A page that fails to import still gets NewPage in the catch, so the pages after
                ' it keep their positions.
                For i = 1 To reader.NumberOfPages
                    Try
                        page = writer.GetImportedPage(reader, i)
                        cb.AddTemplate(page, 0, 0)
                        'Selected the entire page as an object
                        'which can be placed and resized anywhere within the Document
                        Pgi.NewPage()

                    Catch
                        Pgi.NewPage()

                    End Try
                Next
                ' The document, reader and writer are closed before the files are checked, so the
                ' output is complete on disk.
                Try
                    Pgi.Close()
                    Pgi.Dispose()
                Catch
                End Try

                Try
                    reader.Close()
                    reader.Dispose()
                Catch
                End Try

                Try
                    writer.Close()
                    writer.Dispose()
                Catch
                End Try

                ' If no rewritten file appeared, the source is copied over the target unchanged
                ' and the result stays False.
                If Not My.Computer.FileSystem.FileExists(xDocFile) Then
                    My.Computer.FileSystem.CopyFile(sPDFFilePath, tPDFFilePath, True)
                    XTracPDFFlag = False
                Else
                    My.Computer.FileSystem.CopyFile(xDocFile, tPDFFilePath, True)
                    My.Computer.FileSystem.DeleteFile(xDocFile)
                    XTracPDFFlag = True
                End If

            Catch
                ' On any failure the target is deleted first, so that CopyFileTo, which does not
                ' overwrite here, can put the unchanged source in its place.
                XTracPDFFlag = False
                Try
                    reader.Close()
                    Pgi.Close()
                    writer.Close()
                    page.ClosePath()
                Catch
                End Try
                Try
                    If My.Computer.FileSystem.FileExists(tPDFFilePath) Then
                        My.Computer.FileSystem.DeleteFile(tPDFFilePath)
                    End If
                Catch

                End Try
                CopyFileTo(sPDFFilePath, tPDFFilePath, False, False)
            End Try
        Else
            CopyFileTo(sPDFFilePath, tPDFFilePath, False, False)
        End If
        Return CStr(XTracPDFFlag)

    End Function
    ''' <summary>
    ''' Copies only when the source exists, and returns False otherwise or on any exception. An
    ''' existing target is made writable first. With pOverWrt False it is replaced only after a Yes
    ''' in the message box, and with MsgFlag also False it is kept while the call still returns
    ''' True. The copy is left not read-only.
    ''' </summary>
    Public Function CopyFileTo(ByVal pSrcPath As String, ByVal pDestPath As String, Optional ByVal pOverWrt As Boolean = True, Optional MsgFlag As Boolean = True) As Boolean
        Try
            If System.IO.File.Exists(pSrcPath) Then
                If System.IO.File.Exists(pDestPath) Then
                    My.Computer.FileSystem.GetFileInfo(pDestPath).IsReadOnly = False
                    If pOverWrt = False Then
                        'File was not copied as it is already exist
                        If MsgFlag Then
                            Dim xanswer As System.Windows.Forms.DialogResult = MsgBox("File Already Exist !" + vbCrLf + pDestPath + vbCrLf + " Do you wish to Overwrite it ?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "EASYOFFICE ONLINE TOOL")
                            If xanswer = Windows.Forms.DialogResult.Yes Then
                                System.IO.File.Copy(pSrcPath, pDestPath, True)
                            End If
                        End If
                    Else
                        System.IO.File.Copy(pSrcPath, pDestPath, True)
                    End If
                Else
                    System.IO.File.Copy(pSrcPath, pDestPath, True)
                End If
                If System.IO.File.Exists(pDestPath) Then
                    My.Computer.FileSystem.GetFileInfo(pDestPath).IsReadOnly = False
                End If
                Return True
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Rewrites the PDF at AISFilePath in place, without its password, page by page as
    ''' CopyPDFWoPass does, but with the default page size. When the rewritten file, named with x
    ''' before .pdf, exists and is not empty, it is copied over the original; otherwise the original
    ''' is copied to that name. The x file is left beside the original, and the returned path is
    ''' always the one passed in.
    ''' </summary>
    Public Function ExtractAIS(AISFilePath As String, Optional xPassFile As String = "", Optional xTitleStr As String = "") As String
        Dim AIS26AAPassword As String = AssPAN
        Dim xPassword As String = xPassFile
        Dim pdfPath As String = AISFilePath
        Dim dPdfPath As String = pdfPath

        XTracPDFFlag = True

        Dim reader As PdfReader
        Dim writer As PdfWriter
        Dim Pgi As New Document()
        Dim page As PdfImportedPage

        Try

            reader = New PdfReader(AISFilePath, ADBO(xPassword))
            PdfReader.unethicalreading = True
            Dim xDocFile As String = dPdfPath.Replace(".pdf", "x.pdf")
            If My.Computer.FileSystem.FileExists(xDocFile) Then
                Try
                    My.Computer.FileSystem.DeleteFile(xDocFile, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                Catch
                End Try
            End If
            writer = PdfWriter.GetInstance(Pgi, New FileStream(xDocFile, FileMode.Create))

            Pgi.Open()
            Dim cb As PdfContentByte = writer.DirectContent

            Dim i As Integer = 0
            For i = 1 To reader.NumberOfPages
                Try
                    page = writer.GetImportedPage(reader, i)
                    cb.AddTemplate(page, 0, 0)
                    'Selected the entire page as an object
                    'which can be placed and resized anywhere within the Document
                    Pgi.NewPage()

                Catch
                    Pgi.NewPage()

                End Try
            Next
            Try
                Pgi.Close()
                Pgi.Dispose()
            Catch
            End Try

            Try
                reader.Close()
                reader.Dispose()
            Catch
            End Try

            Try
                writer.Close()
                writer.Dispose()
            Catch
            End Try

            ' A missing or empty rewrite means the original is kept and is copied to the x name
            ' instead.
            If Not My.Computer.FileSystem.FileExists(xDocFile) Or My.Computer.FileSystem.GetFileInfo(xDocFile).Length = 0 Then
                My.Computer.FileSystem.CopyFile(AISFilePath, xDocFile, True)
            Else
                My.Computer.FileSystem.CopyFile(xDocFile, AISFilePath, True)
            End If
        Catch
            ' The copy steps come last, so a failure before them leaves the original file
            ' unchanged.
            XTracPDFFlag = False
            Try
                reader.Close()
                Pgi.Close()
                writer.Close()
                page.ClosePath()
            Catch
            End Try
        End Try
        Return dPdfPath
    End Function

    ''' <summary>
    ''' Opens a PDF in the viewer at Acrobat, first asking for the viewer path through
    ''' CheckPDFAcroPath. With xPass given, SendPDFPassword types it into the opened window. Without
    ''' it, the clipboard gets AssPAN (lower case unless LowrFlag is False) followed by AssDOB with
    ''' /, - and . removed, so a dd/mm/yyyy birth date adds its eight digits in that order. Always
    ''' returns True; a missing file only shows a message.
    ''' </summary>
    Public Function ViewPDFFile(xFileName As String, Optional xPass As String = "", Optional xWait As Boolean = True, Optional LowrFlag As Boolean = True) As Boolean
        If My.Computer.FileSystem.FileExists(xFileName) Then
            CheckPDFAcroPath()
            If My.Computer.FileSystem.FileExists(Acrobat) Then
                ' With xWait True and no password, Shell blocks until Acrobat exits or 100000 ms
                ' (100 s) pass. With a password it returns at once so the password can be sent.
                Shell(Acrobat & " """ & xFileName & """", AppWinStyle.MaximizedFocus, xWait And xPass = "", 100000)
                If xPass <> "" Then
                    SendPDFPassword(xPass, LowrFlag)
                Else
                    Try
                        If LowrFlag Then
                            xPass = AssPAN.ToLower & AssDOB.Replace("/", "").Replace("-", "").Replace(".", "")
                        Else
                            xPass = AssPAN.ToUpper & AssDOB.Replace("/", "").Replace("-", "").Replace(".", "")
                        End If

                        My.Computer.Clipboard.Clear()
                        My.Computer.Clipboard.SetText(xPass, TextDataFormat.Text)
                    Catch
                    End Try
                End If
            End If
        Else
            MsgBox(xFileName & " PDF File Not Found !", MsgBoxStyle.Critical, "ONLINE EASYOFFICE TOOL")
        End If
        Return True
    End Function

    ''' <summary>
    ''' Types the password into the window in front, presses Enter, and then leaves the password on
    ''' the clipboard. CapsLock is forced off for lower case and on for upper case with a press and
    ''' release through keybd_event. The same toggle restores it after Enter only if it was changed,
    ''' and the short sleeps give each toggle time to take effect before typing.
    ''' </summary>
    Public Sub SendPDFPassword(xPass As String, Optional LowrFlag As Boolean = True)
        Dim xcapflag As Boolean = False
        Thread.Sleep(10)
        My.Computer.Clipboard.Clear()
        If LowrFlag Then
            If My.Computer.Keyboard.CapsLock Then
                xcapflag = True
                keybd_event(CByte(Keys.CapsLock), 0, 0, 0)
                keybd_event(CByte(Keys.CapsLock), 0, 2, 0)
                Thread.Sleep(50)
            End If
            My.Computer.Keyboard.SendKeys(xPass.ToLower)
        Else
            If Not My.Computer.Keyboard.CapsLock Then
                xcapflag = True
                keybd_event(CByte(Keys.CapsLock), 0, 0, 0)
                keybd_event(CByte(Keys.CapsLock), 0, 2, 0)
                Thread.Sleep(50)
            End If
            My.Computer.Keyboard.SendKeys(xPass)
        End If
        Thread.Sleep(50)
        My.Computer.Keyboard.SendKeys("{ENTER}")
        If xcapflag Then
            keybd_event(CByte(Keys.CapsLock), 0, 0, 0)
            keybd_event(CByte(Keys.CapsLock), 0, 2, 0)
        End If
        Try
            If LowrFlag Then
                My.Computer.Clipboard.Clear()
                My.Computer.Clipboard.SetText(xPass.ToLower)
            Else
                My.Computer.Clipboard.Clear()
                My.Computer.Clipboard.SetText(xPass.ToUpper)
            End If
        Catch

            ' If setting the clipboard fails, one more try is made with the lower-case text.
            Try
                My.Computer.Clipboard.Clear()
                My.Computer.Clipboard.SetText(xPass.ToLower, TextDataFormat.Text)
            Catch

            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Asks for the PDF viewer's executable when Acrobat is blank, names no existing file, or does
    ''' not end in .exe. The dialog starts in a named subfolder of Program Files when that folder
    ''' exists, otherwise in Program Files itself. A chosen file is saved to pdfpath.txt through
    ''' SetPathValue and becomes Acrobat. Cancelling leaves Acrobat unchanged, so ViewPDFFile then
    ''' opens nothing.
    ''' </summary>
    Public Sub CheckPDFAcroPath()
        Dim xSelectFlag As Boolean = False
        If Acrobat.Trim = "" Then
            xSelectFlag = True
        ElseIf Not My.Computer.FileSystem.FileExists(Acrobat.Trim) Or My.Computer.FileSystem.GetFileInfo(Acrobat.Trim).Extension.ToUpper <> ".EXE" Then
            xSelectFlag = True
        End If
        Try
            If xSelectFlag Then
                Dim xFileDlg As New OpenFileDialog
                xFileDlg.Title = "TO OPEN PDF FILE - SELECT ADOBE ACROBAT READER EXE PATH"
                If My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\Adobe") Then
                    xFileDlg.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\Adobe"
                Else
                    xFileDlg.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles
                End If
                If xFileDlg.ShowDialog <> DialogResult.Cancel Then
                    If xFileDlg.FileName.Trim <> "" Then
                        SetPathValue(Nothing, Nothing, xFileDlg.FileName.Trim, Nothing)
                        Acrobat = xFileDlg.FileName.Trim
                    End If
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Each argument that is not Nothing and names an existing file replaces the matching global
    ''' path. It is then written alone to its text file beside the program (pdfpath.txt,
    ''' docpath.txt, xlspath.txt or iepath.txt), overwriting it. Other arguments are ignored, and an
    ''' error shows a message and skips the paths after it.
    ''' </summary>
    Public Sub SetPathValue(Optional pXlsPath As String = Nothing, Optional pDocPath As String = Nothing, Optional pPdfPath As String = Nothing, Optional pIEPath As String = Nothing)
        Try
            If Not IsNothing(pPdfPath) Then
                If My.Computer.FileSystem.FileExists(pPdfPath) Then
                    Acrobat = pPdfPath
                    My.Computer.FileSystem.WriteAllText(srcPDFPath, Acrobat, False)
                End If
            End If
            If Not IsNothing(pDocPath) Then
                If My.Computer.FileSystem.FileExists(pDocPath) Then
                    WordPath = pDocPath
                    My.Computer.FileSystem.WriteAllText(srcDOCPath, WordPath, False)
                End If
            End If
            If Not IsNothing(pXlsPath) Then
                If My.Computer.FileSystem.FileExists(pXlsPath) Then
                    ExcelPath = pXlsPath
                    My.Computer.FileSystem.WriteAllText(srcXlsPath, ExcelPath, False)
                End If
            End If
            If Not IsNothing(pIEPath) Then
                If My.Computer.FileSystem.FileExists(pIEPath) Then
                    IexplorerPath = pIEPath
                    My.Computer.FileSystem.WriteAllText(srcIEPath, IexplorerPath, False)
                End If
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Works like GetNextId, but the key column comes from UnqFldName, ID by default, for any
    ''' table. On failure it returns whatever NextID holds at that point, which is 1 when the query
    ''' itself fails, so a failure looks the same as an empty table.
    ''' </summary>
    Public Function NGetNextId(ByRef con As OleDbConnection, ByVal Tablenm As String, Optional UnqFldName As String = "ID", Optional ErrMsgFlag As Boolean = True) As Integer
        Dim NextID As Integer = 1
        Try
            Dim cmd As New OleDbCommand("SELECT MAX(" & UnqFldName & ") FROM " & Tablenm, con)
            Dim Dr As OleDbDataReader = cmd.ExecuteReader
            Dr.Read()
            If Not IsDBNull(Dr(0)) Then
                NextID = Val(Dr(0)) + 1
            End If
            cmd.Dispose()
            Dr.Close()
            NGetNextId = NextID
        Catch
            If ErrMsgFlag Then
                MsgBox("ERR/TOOL/009" & vbCrLf & Err.Description, MsgBoxStyle.Critical, "NEXT ID ERROR")
            End If
            GoTo xerr
        End Try
        Exit Function
xerr:
        NGetNextId = NextID
    End Function

    ''' <summary>
    ''' Builds P, the current UTC time in Unix milliseconds, a hyphen and a new GUID in its default
    ''' 36-character hyphenated form, so each call gives a different id.
    ''' </summary>
    Public Function GenerateComplianceRequestId() As String
        Dim xGuid As Guid = Guid.NewGuid()
        Dim xMillis As Long = DateTimeOffset.UtcNow.ToUnixTimeMilliseconds()
        Dim xResult As String = String.Format("P{0}-{1}", xMillis, xGuid.ToString())
        Return xResult
    End Function

    ''' <summary>
    ''' The password as the byte array that PdfReader takes, one byte per character.
    ''' </summary>
    Public Function ADBO(ByVal xPassword As String) As Byte()
        ' An empty password gives a zero-length array, because an upper bound of -1 declares no
        ' elements; each character is stored as its Asc code.
        Dim xBytes(xPassword.Length - 1) As Byte
        For i As Integer = 0 To xPassword.Length - 1
            xBytes(i) = CByte(Asc(xPassword.Chars(i)))
        Next
        Return xBytes
    End Function

    ''' <summary>
    ''' Opens the page in Chrome, else Internet Explorer, else the browser at IEPath, each only
    ''' where it is installed. With ChromeFlag False Chrome is not tried; xWait waits for the
    ''' browser to close.
    ''' </summary>
    Public Sub OpenWebPage(PageUrl As String, IEPath As String, Optional ChromeFlag As Boolean = True, Optional xWStyle As AppWinStyle = AppWinStyle.MaximizedFocus, Optional xWait As Boolean = False)
        ' Double quotes become %22, so the URL cannot close the quoted argument of the command
        ' line built below.
        Dim SafeUrl As String = Replace(PageUrl, """", "%22")
        ' Candidates are tried in this order; an empty entry, which is the first one when
        ' ChromeFlag is False or IEPath when it is blank, is skipped.
        For Each xBrowser As String In New String() {IIf(ChromeFlag, "C:\Program Files\Google\Chrome\Application\chrome.exe", ""), "C:\Program Files\Internet Explorer\iexplore.exe", IEPath}
            If xBrowser <> "" AndAlso My.Computer.FileSystem.FileExists(xBrowser) Then
                Try
                    ' The first browser that starts ends the search, and one that fails to start
                    ' moves on to the next candidate; if none exists, nothing happens and no
                    ' message is shown.
                    Shell("""" & xBrowser & """ """ & SafeUrl & """", xWStyle, xWait, -1)
                    Exit Sub
                Catch
                End Try
            End If
        Next
    End Sub

    ''' <summary>
    ''' Holds one OleDb connection together with its adapter, command, binding source and reader. As
    ''' a structure it is copied on assignment, so opening a connection through a copy sets Con only
    ''' in that copy. StructM, StructY and StructA are module fields, so calling their methods
    ''' changes the fields themselves.
    ''' </summary>
    Public Structure MyDatabase
        Dim Con As OleDbConnection
        Dim Adapter As OleDbDataAdapter
        Dim Cmd As OleDbCommand
        Dim Bs As BindingSource
        Dim Dr As OleDbDataReader
        ''' <summary>
        ''' Creates and opens a new connection. On failure a message is shown, and Con holds the
        ''' unopened connection, or keeps its old value if the constructor itself failed.
        ''' </summary>
        Public Sub OpenConnection(ConStr As String)
            Try
                Con = New OleDbConnection(ConStr)
                Con.Open()
            Catch
                MsgBox("Error During Open Connection !" & vbCrLf & Err.Description, MsgBoxStyle.Critical)
            End Try
        End Sub
        ''' <summary>
        ''' Closes and disposes Con, disposes Cmd and closes Dr of this instance, skipping any that
        ''' is Nothing; the fields keep their references afterwards. The Struct argument is used
        ''' only for the Finalize call at the end.
        ''' </summary>
        Public Sub CloseConnection(ByRef Struct As MyDatabase)
            Try
                If Not IsNothing(Con) Then
                    Con.Close()
                    Con.Dispose()
                End If
                If Not IsNothing(Cmd) Then
                    Cmd.Dispose()
                End If
                If Not IsNothing(Dr) Then
                    Dr.Close()
                End If
                Struct.Finalize()
            Catch
                MsgBox("ERR/TOOL/001" & vbCrLf & Err.Description, MsgBoxStyle.Critical, "EASYOFFICE ONLINE TOOL")
            End Try
        End Sub
    End Structure

End Module
