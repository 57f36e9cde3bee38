' Hands jobs that need an income-tax login to an external oletax.exe and reads back what it
' logged. CallOLEtaxModule writes one assessee's details, or many in bulk mode, as lines of an
' oletax.txt file, each line passed through NEntry.Conv2SecText. It then starts oletax.exe with a
' mode letter and the assessment year. With WaitFlag set, it waits for that process and hands its
' CSV log to CollectOFArrData, which copies file paths, dates and times into OnLineITPara's
' arrays. GetOLAssMastData reads the ASSESSEE table of MASTERS.mdb into the array that
' CallOLEtaxModule accepts as AssArr; the PASS constants index that array, and the CLOG constants
' index lines of the log.
Imports System.IO
Imports myGTOOL
Imports Newtonsoft.Json
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Support.UI
Imports System.Runtime.InteropServices
Imports Excel = Microsoft.Office.Interop.Excel
Imports mySWTOOL.RegTool
Imports mySWTOOL
Imports iTextSharp.text.pdf
Imports iTextSharp.text.pdf.parser
Imports fbk = System.Globalization.NumberStyles

Namespace ValriLio
Module ETOLModule
    Dim sender As Object
    Dim e As EventArgs
    Public GSTINO As String
    Public B2BGSTINO As String
    Public InvNo As String
    Public Period As String
    Public FirstMonth As String
    ''' <summary>
    ''' Slots of the assessee array that GetOLAssMastData fills and CallOLEtaxModule reads; slots 0
    ''' to 7 are also the order of the first eight lines written to oletax.txt.
    ''' </summary>
    Public Const PASSINDEX As Integer = 0             '0  - For Index
    Public Const PASSUSERID As Integer = 1            '1  - For Login User ID
    Public Const PASSUSERPASS As Integer = 2          '2  - For Login User Password
    Public Const PASSID As Integer = 3                '3  - For Company ID
    Public Const PASSPAN As Integer = 4               '4  - For PAN
    Public Const PASSNAME As Integer = 5              '5  - For Name
    Public Const PASSSTATUS As Integer = 6            '6  - For Status Individual
    Public Const PASSDOB As Integer = 7               '7  - For Date of Birth
    Public Const PASSASSUPDTPATH As Integer = 8       '8  - For PATH LOCATION
    Public Const PASSTARGETFILE As Integer = 9        '9  - For Target File
    ''' <summary>
    ''' This is the highest index, not a count: an array declared with it as upper bound has ten
    ''' slots, 0 to 9.
    ''' </summary>
    Public Const PASSARRLEN As Integer = PASSTARGETFILE     '9  - For Array Length

    Public Const CLOG_ASSYEAR As Integer = 0    '0  - For AY
    Public Const CLOG_ASSID As Integer = 1      '1  - For AssID
    Public Const CLOG_STATUS As Integer = 2     '2  - For Status
    Public Const CLOG_RS As Integer = 3         '3  - For ITR Status
    Public Const CLOG_RH As Integer = 4         '4  - For ITR Hid
    Public Const CLOG_ITRV As Integer = 5       '5  - For ITR-V
    Public Const CLOG_FORM As Integer = 6       '6  - For Form   16
    Public Const CLOG_XML As Integer = 7        '7  - For ITR XML
    Public Const CLOG_RCPT As Integer = 8       '8  - For Receipt PDF
    Public Const CLOG_ASSDATA As Integer = 9    '9  - For Assee ITR data
    Public Const CLOG_26ASPDF As Integer = 10   '10 - For 26AS PDF
    Public Const CLOG_26ASTEXT As Integer = 11  '11 - For 26AS TEXT
    Public Const CLOG_AISPDF As Integer = 12     '12 - For AIS PDF
    Public Const CLOG_AISJSON As Integer = 13    '13 - For AIS JSON
    Public Const CLOG_TISPDF As Integer = 14     '14 - For TIS PDF
    Public Const CLOG_TISJSON As Integer = 15    '15 - For TIS JSON
    Public Const CLOG_ORDPDF As Integer = 16    '16 - For Order PDF
    ''' <summary>
    ''' Also the last index rather than a count, so a complete log needs 17 lines (0 to 16).
    ''' </summary>
    Public Const CLOG_LENGTH As Integer = CLOG_ORDPDF     '16 - For Length

    Public MainCooki As New Net.CookieContainer
    Public components As System.ComponentModel.IContainer = Nothing
    Public RetyrnType As String = ""
    Public RerutnPara As String = ""
    Public jsonpath As String = ""


    ''' <summary>
    ''' Returns False only for an empty OptionStr, a missing login or no oletax.exe found; otherwise
    ''' True, even when the wait runs out, so the result does not report how oletax.exe fared.
    ''' WaitFlag and xTargetFile apply only to the single-assessee path.
    ''' </summary>
    Public Function CallOLEtaxModule(OptionStr As String, Optional WaitFlag As Boolean = False, Optional AssArr As Object = Nothing, Optional BulkAssArr As ArrayList = Nothing, Optional WaitCount As Double = 1000, Optional xCommArg As String = "") As Boolean
        Dim Runstatus As Boolean = False
        ' AssYear is put back to this value before the final Return True.
        Dim SavedAY As Integer = AssYear
        Dim MultiOpt As String = "N"

        If OptionStr = "" Then
            MsgBox("Please Select Option(s)!", vbCritical)
            Return False
        End If

        ' Only a comma after the first character counts: "1,3" gives IndexOf 1 and "Y", while ",3"
        ' gives 0 and stays "N".
        If OptionStr.IndexOf(",") > 0 Then MultiOpt = "Y"

        If IsNothing(BulkAssArr) Then
            ' With no AssArr, the login ID defaults to the PAN held in GSTOLModule, not to a
            ' separate user ID.
            Dim ASSUSERID As String = GSTOLModule.AssPAN
            Dim ASSPASS As String = GSTOLModule.AssITPassword
            Dim ASSCOMPID As Integer = CompanyID
            Dim AssPAN As String = GSTOLModule.AssPAN
            Dim ASSNAME As String = GSTOLModule.AssName
            Dim ASSSTATUS As String = GSTOLModule.AssStatus
            Dim ASSDOB As String = GSTOLModule.AssDob
            Dim ASSUPDTPATH As String = GSTOLModule.ASSUPDTPATH
            Dim xTargetFile As String = ""

            ' Every slot read here replaces the default, even when empty; an empty path is rebuilt
            ' just below and an empty login stops the call.
            If Not IsNothing(AssArr) Then
                ASSUSERID = AssArr(PASSUSERID)
                ASSPASS = AssArr(PASSUSERPASS)
                ASSCOMPID = AssArr(PASSID)
                AssPAN = AssArr(PASSPAN)
                ASSNAME = AssArr(PASSNAME)
                ASSSTATUS = AssArr(PASSSTATUS)
                ASSDOB = AssArr(PASSDOB)
                ASSUPDTPATH = AssArr(PASSASSUPDTPATH)
                xTargetFile = AssArr(PASSTARGETFILE)
            End If
            ' The folder oletax.exe reads its oletax.txt from, as the bulk call below builds it.
            If ASSUPDTPATH = "" Then ASSUPDTPATH = MAINUPDTPATH & "\A" & padleft(CStr(ASSCOMPID), 5, "0"c) & "\" & AssYear - 1

            If ASSUSERID = "" Or ASSPASS = "" Then
                MsgBox("Login ID or Password is not available !", vbExclamation, "INCOME TAX LOGIN INFORMATION MISSING")
                Return False
            End If

            ' Thirteen lines, each ending in vbNewLine: the eight PASS fields in order, then
            ' OptionStr, the multi-option flag, a fixed "Y", the target file and xCommArg.
            Dim CurrData As String

            CurrData = ""
            ' The index line is always "1" here; bulk mode takes it from each item's slot 0
            ' instead.
            CurrData = CurrData & NEntry.Conv2SecText("1") & vbNewLine  '0  - For Index
            CurrData = CurrData & NEntry.Conv2SecText(ASSUSERID) & vbNewLine   '1  - For Login User ID
            CurrData = CurrData & NEntry.Conv2SecText(ASSPASS) & vbNewLine  '2  - For Login User Password
            CurrData = CurrData & NEntry.Conv2SecText(ASSCOMPID) & vbNewLine    '3  - For Company ID
            CurrData = CurrData & NEntry.Conv2SecText(AssPAN) & vbNewLine   '4  - For PAN
            CurrData = CurrData & NEntry.Conv2SecText(ASSNAME) & vbNewLine   '5  - For Name
            CurrData = CurrData & NEntry.Conv2SecText(ASSSTATUS) & vbNewLine  '6  - For Status Individual
            CurrData = CurrData & NEntry.Conv2SecText(ASSDOB) & vbNewLine  '7  - For Date of Birth
            CurrData = CurrData & NEntry.Conv2SecText(OptionStr) & vbNewLine
            CurrData = CurrData & NEntry.Conv2SecText(MultiOpt) & vbNewLine
            CurrData = CurrData & NEntry.Conv2SecText("Y") & vbNewLine
            CurrData = CurrData & NEntry.Conv2SecText(xTargetFile) & vbNewLine
            CurrData = CurrData & NEntry.Conv2SecText(xCommArg) & vbNewLine

            ' The old file is removed first because WriteAllText below appends; a failed or
            ' unneeded delete is ignored.
            Try
                My.Computer.FileSystem.DeleteFile(ASSUPDTPATH & "\oletax.txt")
            Catch
            End Try

            ' A failure to create the folder is ignored here, so the WriteAllText that follows
            ' would then throw out of this function.
            If Not My.Computer.FileSystem.DirectoryExists(ASSUPDTPATH) Then
                Try
                    My.Computer.FileSystem.CreateDirectory(ASSUPDTPATH)
                Catch
                End Try
            End If

            My.Computer.FileSystem.WriteAllText(ASSUPDTPATH & "\oletax.txt", CurrData, True)

            Dim xProc As Process = Nothing
            ' The program folder is tried before LanFilePath. For company ID 12 and AssYear 2024
            ' the arguments are: S 12 "2024" "ACC".
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\oletax.exe") Then
                Try
                    ' CloseProcessAll is called with "oletax" before each start, and any error
                    ' from it is ignored.
                    Call CloseProcessAll("oletax")
                Catch
                End Try
                xProc = Process.Start(IO.Path.Combine(Application.StartupPath, "oletax.exe"), "S " & ASSCOMPID & " " & """" & AssYear & """ ""ACC""")
            ElseIf My.Computer.FileSystem.FileExists(LanFilePath & "\oletax.exe") Then
                Try
                    Call CloseProcessAll("oletax")
                Catch
                End Try
                xProc = Process.Start(IO.Path.Combine(LanFilePath, "oletax.exe"), "S " & ASSCOMPID & " " & """" & AssYear & """ ""ACC""")
            Else
                ' Neither exe was found; oletax.txt has already been written by this point.
                Return False
            End If

            ' Without WaitFlag the call returns as soon as oletax.exe has started, and
            ' OnLineITPara is not touched.
            If WaitFlag Then
                Dim xCount As Integer = 0
                Do While True
                    ' Polls every 2 seconds on the calling thread. The loop ends when the oletax.exe
                    ' started above has ended, or after WaitCount + 1 polls with it still running: the
                    ' default 1000 gives about 1001 × 2 = 2002 seconds.
                    System.Threading.Thread.Sleep(2000)
                    If xProc Is Nothing OrElse xProc.HasExited Then
                        Exit Do
                    Else
                        xCount = xCount + 1
                        If xCount > WaitCount Then Exit Do
                    End If
                Loop
                ' The files oletax.exe logged for this assessee and year (itLog_<AY>_<id>.csv in its
                ' ITDATA folder) go to OnLineITPara.
                CollectOFArrData(LanFilePath & "\ITDATA\" & ASSCOMPID & "\" & AssYear & "\itLog_" & AssYear & "_" & ASSCOMPID & ".csv")
            End If

        Else
            ' Bulk mode writes one shared oletax.txt straight into MAINUPDTPATH rather than a
            ' per-assessee folder.
            Dim xTODIR As String = MAINUPDTPATH
            Dim CurrData As String

            CurrData = ""
            ' Each item must be indexable 0 to 7 in PASS order. A failing item stops part-way,
            ' keeping whatever lines it already added, and still gets its "<end>" marker.
            For I As Integer = 0 To BulkAssArr.Count - 1
                Try
                    CurrData = CurrData & NEntry.Conv2SecText(BulkAssArr.Item(I)(0)) & vbNewLine  '0  - For Index
                    CurrData = CurrData & NEntry.Conv2SecText(BulkAssArr.Item(I)(1)) & vbNewLine   '1  - For Login User ID
                    CurrData = CurrData & NEntry.Conv2SecText(BulkAssArr.Item(I)(2)) & vbNewLine  '2  - For Login User Password
                    CurrData = CurrData & NEntry.Conv2SecText(BulkAssArr.Item(I)(3)) & vbNewLine    '3  - For Company ID
                    CurrData = CurrData & NEntry.Conv2SecText(BulkAssArr.Item(I)(4)) & vbNewLine   '4  - For PAN
                    CurrData = CurrData & NEntry.Conv2SecText(BulkAssArr.Item(I)(5)) & vbNewLine   '5  - For Name
                    CurrData = CurrData & NEntry.Conv2SecText(BulkAssArr.Item(I)(6)) & vbNewLine  '6  - For Status Individual
                    CurrData = CurrData & NEntry.Conv2SecText(BulkAssArr.Item(I)(7)) & vbNewLine  '7  - For Date of Birth
                    CurrData = CurrData & NEntry.Conv2SecText(OptionStr) & vbNewLine
                    CurrData = CurrData & NEntry.Conv2SecText(MultiOpt) & vbNewLine
                    CurrData = CurrData & NEntry.Conv2SecText("Y") & vbNewLine
                    CurrData = CurrData & NEntry.Conv2SecText("") & vbNewLine
                    CurrData = CurrData & NEntry.Conv2SecText(xCommArg) & vbNewLine
                Catch
                End Try
                ' "<end>" follows the record's last vbNewLine with no newline of its own, so the
                ' next record's first line starts on the same text line.
                CurrData = CurrData & "<end>"
            Next

            Try
                My.Computer.FileSystem.DeleteFile(xTODIR & "\oletax.txt")
            Catch
            End Try

            If Not My.Computer.FileSystem.DirectoryExists(xTODIR) Then
                Try
                    My.Computer.FileSystem.CreateDirectory(xTODIR)
                Catch
                End Try
            End If

            My.Computer.FileSystem.WriteAllText(xTODIR & "\oletax.txt", CurrData, True)
            ' Bulk mode runs the copy under an ITO subfolder with arguments M 0 "<AY>", and it
            ' neither waits for it nor collects a log.
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\ITO\oletax.exe") Then
                Try
                    Call CloseProcessAll("oletax")
                Catch
                End Try
                Process.Start(Application.StartupPath & "\ITO\oletax.exe", "M 0 " & """" & AssYear & """")
            ElseIf My.Computer.FileSystem.FileExists(LanFilePath & "\ITO\oletax.exe") Then
                Try
                    Call CloseProcessAll("oletax")
                Catch
                End Try
                Process.Start(LanFilePath & "\ITO\oletax.exe", "M 0 " & """" & AssYear & """")
            Else
                Return False
            End If

        End If
        AssYear = SavedAY
        Return True
    End Function

    ''' <summary>
    ''' Returns the PASS-indexed array for one ASSESSEE row; if no row matches or the read fails,
    ''' the slots that were not reached stay Nothing.
    ''' </summary>
    Public Function GetOLAssMastData(xAssID As Integer) As String()
        ' CLOG_26ASPDF - 1 is 9, so the array has ten slots, 0 to 9, matching the PASS indices up
        ' to PASSTARGETFILE. The index and target-file slots are never set here.
        Dim CurrArr(CLOG_26ASPDF - 1) As String
        Dim Cmd As OleDb.OleDbCommand = Nothing
        Dim Reader As OleDb.OleDbDataReader = Nothing
        Dim IsDBOpen As Boolean = False
        Dim OModalDBOpen As Boolean = False

        ' IsDBOpen is True only when structM exists and its connection is already open; in that
        ' case the connection is reused and left open afterwards.
        If Not IsNothing(structM) Then If structM.Con.State = ConnectionState.Open Then IsDBOpen = True
        If Not IsDBOpen Then
            structM.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DATAPATH & "\MASTERS.mdb;Jet OLEDB:Database Password=" & MstrPswd & ";")
            IsDBOpen = True
            OModalDBOpen = True
        End If

        Try
            ' After Read, HasRows is True when the query returned at least one row, and only the
            ' first row is used.
            Cmd = New OleDb.OleDbCommand("SELECT * FROM ASSESSEE WHERE TABID=" & xAssID, structM.Con)
            Reader = Cmd.ExecuteReader
            Reader.Read()
            If Reader.HasRows = True Then
                Dim AssMnR As Boolean = False
                CurrArr(PASSID) = xAssID
                CurrArr(PASSNAME) = Reader.Item("NAME").ToString.Trim
                CurrArr(PASSPAN) = Reader.Item("PAN").ToString.Trim
                ' The login ID is filled from the PAN column, as in CallOLEtaxModule's defaults.
                CurrArr(PASSUSERID) = Reader.Item("PAN").ToString.Trim
                CurrArr(PASSUSERPASS) = Reader.Item("PASSWD").ToString.Trim
                CurrArr(PASSSTATUS) = Reader.Item("STATUS").ToString.Trim
                CurrArr(PASSDOB) = GetDateInEntryFormat(Reader.Item("DOB"), True)
                ' & binds more loosely than -, so AssYear - 1 is computed as a number first:
                ' AssYear 2024 ends the path in \2023. This is the same folder form as the
                ' fallback in CallOLEtaxModule.
                CurrArr(PASSASSUPDTPATH) = MAINUPDTPATH & "\A" & padleft(xAssID, 5, "0"c) & "\" & AssYear - 1
            End If
        Catch
        Finally
            Tool.DisposeCmd(Cmd, Reader, Nothing)
        End Try

        ' The connection is closed only if this function opened it.
        If OModalDBOpen Then
            Try
                structM.Con.Close()
            Catch
            End Try
        End If

        Return CurrArr
    End Function

    Public Sub CollectOFArrData(LastLogName As String)
        ' Only the path array is reset, so date and time slots that are not reached below keep
        ' values from an earlier call.
        PrintModule.afill(OnLineITPara.oFPathArr, "", 0)
        Dim MyData As String
        If My.Computer.FileSystem.FileExists(LastLogName) Then
            MyData = My.Computer.FileSystem.ReadAllText(LastLogName)
            Dim Mydatarr() As String = MyData.Split(vbCrLf)
            ' A file needs 17 lines for every slot. A shorter one throws inside each Try block at
            ' the first missing line, and the slots after it in that block are left as they were.
            If Mydatarr.Length > 1 Then
                Try
                    OnLineITPara.oFPathArr(5) = Mydatarr(3).Split(",")(4)
                    OnLineITPara.oFPathArr(6) = Mydatarr(4).Split(",")(4)
                    OnLineITPara.oFPathArr(0) = Mydatarr(5).Split(",")(4)
                    OnLineITPara.oFPathArr(1) = Mydatarr(6).Split(",")(4)
                    OnLineITPara.oFPathArr(2) = Mydatarr(7).Split(",")(4)
                    OnLineITPara.oFPathArr(8) = Mydatarr(8).Split(",")(4)
                    OnLineITPara.oFPathArr(7) = Mydatarr(9).Split(",")(4)
                    OnLineITPara.oFPathArr(3) = Mydatarr(CLOG_26ASPDF).Split(",")(4)
                    OnLineITPara.oFPathArr(4) = Mydatarr(CLOG_26ASTEXT).Split(",")(4)
                    OnLineITPara.oFPathArr(9) = Mydatarr(CLOG_AISPDF).Split(",")(4)
                    OnLineITPara.oFPathArr(10) = Mydatarr(CLOG_AISJSON).Split(",")(4)
                    OnLineITPara.oFPathArr(11) = Mydatarr(CLOG_TISPDF).Split(",")(4)
                    OnLineITPara.oFPathArr(12) = Mydatarr(CLOG_TISJSON).Split(",")(4)
                    OnLineITPara.oFPathArr(12) = Mydatarr(CLOG_TISJSON).Split(",")(4)
                    OnLineITPara.oFPathArr(13) = Mydatarr(CLOG_ORDPDF).Split(",")(4)
                Catch
                End Try
                Try
                    ' Same line-to-slot mapping as the paths, reading column 2.
                    OnLineITPara.oFDateArr(5) = Mydatarr(3).Split(",")(2)
                    OnLineITPara.oFDateArr(6) = Mydatarr(4).Split(",")(2)
                    OnLineITPara.oFDateArr(0) = Mydatarr(5).Split(",")(2)
                    OnLineITPara.oFDateArr(1) = Mydatarr(6).Split(",")(2)
                    OnLineITPara.oFDateArr(2) = Mydatarr(7).Split(",")(2)
                    OnLineITPara.oFDateArr(8) = Mydatarr(8).Split(",")(2)
                    OnLineITPara.oFDateArr(7) = Mydatarr(9).Split(",")(2)
                    OnLineITPara.oFDateArr(3) = Mydatarr(CLOG_26ASPDF).Split(",")(2)
                    OnLineITPara.oFDateArr(4) = Mydatarr(CLOG_26ASTEXT).Split(",")(2)
                    OnLineITPara.oFDateArr(9) = Mydatarr(CLOG_AISPDF).Split(",")(2)
                    OnLineITPara.oFDateArr(10) = Mydatarr(CLOG_AISJSON).Split(",")(2)
                    OnLineITPara.oFDateArr(11) = Mydatarr(CLOG_TISPDF).Split(",")(2)
                    OnLineITPara.oFDateArr(12) = Mydatarr(CLOG_TISJSON).Split(",")(2)
                    OnLineITPara.oFDateArr(13) = Mydatarr(CLOG_ORDPDF).Split(",")(2)
                Catch
                End Try
                Try
                    ' Same mapping again, reading column 3.
                    OnLineITPara.oFTimeArr(5) = Mydatarr(3).Split(",")(3)
                    OnLineITPara.oFTimeArr(6) = Mydatarr(4).Split(",")(3)
                    OnLineITPara.oFTimeArr(0) = Mydatarr(5).Split(",")(3)
                    OnLineITPara.oFTimeArr(1) = Mydatarr(6).Split(",")(3)
                    OnLineITPara.oFTimeArr(2) = Mydatarr(7).Split(",")(3)
                    OnLineITPara.oFTimeArr(8) = Mydatarr(8).Split(",")(3)
                    OnLineITPara.oFTimeArr(7) = Mydatarr(9).Split(",")(3)
                    OnLineITPara.oFTimeArr(3) = Mydatarr(CLOG_26ASPDF).Split(",")(3)
                    OnLineITPara.oFTimeArr(4) = Mydatarr(CLOG_26ASTEXT).Split(",")(3)
                    OnLineITPara.oFTimeArr(9) = Mydatarr(CLOG_AISPDF).Split(",")(3)
                    OnLineITPara.oFTimeArr(10) = Mydatarr(CLOG_AISJSON).Split(",")(3)
                    OnLineITPara.oFTimeArr(11) = Mydatarr(CLOG_TISPDF).Split(",")(3)
                    OnLineITPara.oFTimeArr(12) = Mydatarr(CLOG_TISJSON).Split(",")(3)
                    OnLineITPara.oFTimeArr(13) = Mydatarr(CLOG_ORDPDF).Split(",")(3)
                Catch
                End Try
            End If
        End If
    End Sub


End Module
End Namespace
