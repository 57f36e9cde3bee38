Imports System.IO
Imports System.Net

Partial Public Class GSTOLApi

    Public xPeriod As String = ""
    Public xFileName As String = ""
    Public xFilePath As String = ""
    Public xMultiOption As String = "N"
    Public xDelOldRecordFlag As Boolean = False
    ''' <summary>
    ''' Indexed 0..12 by calendar month: True for each month GSTMonthStr names.
    ''' </summary>
    Public xGetMonthArr(12) As Boolean
    Public DATAPATH As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The start: olgst.exe "AssId" "CurrYear" "ACC" reads UPDTFILE\A00042\CurrYear\olgst.txt beside
    ''' it, one field a line as CallOLGSTModule writes them, and opens the databases for the login.
    ''' </summary>
    Private Sub GSTOLApi_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim sArgs() As String = Environment.GetCommandLineArgs
        If sArgs.Length < 3 Then
            MsgBox("Invalid Source ...", MsgBoxStyle.Critical, "GST ONLINE TOOL")
            End
        End If
        AssId = Val(sArgs(1))
        CurrYear = Val(sArgs(2))
        isAccountFlag = sArgs.Length > 3 AndAlso sArgs(3) = "ACC"
        Try
            DefDateFormat = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\International", "sShortDate", "")
            DateSepChar = DefDateFormat.Chars(2)
        Catch
            DateSepChar = "/"c
        End Try
        SERVERPATH = Application.StartupPath
        MAINUPDTPATH = SERVERPATH & "\UPDTFILE"
        DATAPATH = oletax.Tool.AccDataPath(SERVERPATH, SERVERPATH)
        ASSUPDTPATH = MAINUPDTPATH & "\A" & ToolModule.Padleft(AssId, 5, "0"c) & "\" & CurrYear
        If Not ReadOLGSTFile(ASSUPDTPATH & "\olgst.txt") Then
            MsgBox("Invalid Source ...", MsgBoxStyle.Critical, "GST ONLINE TOOL")
            End
        End If
        lblName.Text = AssName
        lblGSTIN.Text = AssGSTIN
        OpenDatabases()
        pnlCapcha.Visible = True
        btncaptchaRefresh_Click(btncaptchaRefresh, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Sets the assessee and the operation from olgst.txt. False when the file is missing.
    ''' </summary>
    Public Function ReadOLGSTFile(ByVal SourceFileName As String) As Boolean
        If Not My.Computer.FileSystem.FileExists(SourceFileName) Then Return False
        Dim F As New List(Of String)(File.ReadAllLines(SourceFileName))
        For i As Integer = 0 To F.Count - 1
            ' The GSTIN list of the verify options is written without encoding.
            If Not (i = 10 AndAlso (DeConv2SecText(F(9)) = "GSTINVERIFY" Or DeConv2SecText(F(9)) = "GSTINVERIFYP")) Then F(i) = DeConv2SecText(F(i))
        Next
        Do While F.Count < 33
            F.Add("")
        Loop
        CurrYear = Val(F(0))
        AssUserId = F(1) : AssUserPass = F(2) : AssId = Val(F(3)) : AssGSTIN = F(4) : AssName = F(5)
        AssRetPeriod = F(6) : AssTypeFlag = Val(F(7)) : AssStateCode = F(8) : AssState = GetStateName(AssStateCode)
        GSTReturnType = F(9) : GSTMonthStr = F(10) : IIFFLAG = F(11)
        AssDataPath = F(12) : YearDataPath = F(13) : xFilePath = F(14)
        xMultiOption = F(15) : xDelOldRecordFlag = (F(16) = "Y")
        dtFromStr = F(17) : dtToStr = F(18)
        AssRetPeriodQ1 = F(19) : AssRetPeriodQ2 = F(20) : AssRetPeriodQ3 = F(21) : AssRetPeriodQ4 = F(22)
        GSTReturnUpload = F(23) : GSTReturnFilePath = F(24)
        AssSignPAN = F(25) : AssSignOption = F(26) : AssSignMobile = F(27) : AssSigneMail = F(28)
        AssSignName = F(29) : AssSignLName = F(30) : AssSignDesg = F(31) : IsNILReturn = F(32)
        afill(xGetMonthArr, False, 0)
        For Each xMon As String In GSTMonthStr.Split(","c)
            If Val(xMon) >= 1 And Val(xMon) <= 12 Then xGetMonthArr(Val(xMon)) = True
        Next
        If xFilePath <> "" AndAlso Not Directory.Exists(xFilePath) Then Directory.CreateDirectory(xFilePath)
        Return True
    End Function

    ''' <summary>
    ''' StructM is the year's accounts database (the return tables), StructY the GST masters.
    ''' </summary>
    Public Sub OpenDatabases()
        If My.Computer.FileSystem.FileExists(YearDataPath & "\ACCYEAR.mdb") Then
            StructM.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & YearDataPath & "\ACCYEAR.mdb;Jet OLEDB:Database Password=" & MYAccPassWord & ";")
            StructMOpenFlag = StructM.Con.State = ConnectionState.Open
        End If
        If My.Computer.FileSystem.FileExists(DATAPATH & "\GSMASTERS.MDB") Then
            StructY.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DATAPATH & "\GSMASTERS.MDB;Jet OLEDB:Database Password=" & MYPassWord & ";")
            StructYOpenFlag = StructY.Con.State = ConnectionState.Open
        End If
    End Sub

    Private Sub btncaptchaRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btncaptchaRefresh.Click
        Try
            Dim xImg() As Byte = PortalRequest("https://services.gst.gov.in/services/captcha", "")
            pictureBox1.BackgroundImage = Image.FromStream(New MemoryStream(xImg))
            txtCaptcha.Text = ""
            txtCaptcha.Focus()
        Catch ex As Exception
            Logger("GST PORTAL NOT REACHABLE : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Logs in with the user, password and captcha, then runs every option of olgst.txt in turn and
    ''' closes; a refused login shows the portal's message and a new captcha.
    ''' </summary>
    Private Sub btnLogin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        Dim xResult As Newtonsoft.Json.Linq.JObject = Nothing
        Try
            xResult = Newtonsoft.Json.Linq.JObject.Parse(System.Text.Encoding.UTF8.GetString(PortalRequest("https://services.gst.gov.in/services/authenticate", "username=" & Uri.EscapeDataString(AssUserId) & "&password=" & Uri.EscapeDataString(AssUserPass) & "&captcha=" & Uri.EscapeDataString(txtCaptcha.Text))))
        Catch ex As Exception
            Logger("GST PORTAL NOT REACHABLE : " & ex.Message)
            Exit Sub
        End Try
        If Val(xResult("status").ToString) <> 1 Then
            Logger(xResult("message").ToString)
            btncaptchaRefresh_Click(btncaptchaRefresh, EventArgs.Empty)
            Exit Sub
        End If
        pnlCapcha.Visible = False
        Dim xOptions() As String = GSTReturnType.Split(","c)
        For i As Integer = 0 To xOptions.Length - 1
            CollectOptionData(xOptions(i).Trim, i = xOptions.Length - 1)
        Next
        Me.Close()
    End Sub

    Public Sub Logger(ByVal xMsg As String)
        Try
            lblLoginMsg.Text = xMsg
            lblLoginMsg.Update()
            If xFilePath <> "" Then File.AppendAllText(xFilePath & "\olgst.log", Now.ToString("dd/MM/yyyy HH:mm:ss") & " " & xMsg & vbCrLf)
        Catch
        End Try
    End Sub

#Region "GST portal"
    ''' <summary>
    ''' Sends one request to the portal, a POST when PostData is given. A GSTPortalUrl setting
    ''' (olgst.exe.config) takes the place of the URL's host, to point the calls at this machine.
    ''' </summary>
    Public Function PortalRequest(ByVal xUrl As String, ByVal PostData As String) As Byte()
        Dim xHost As String = System.Configuration.ConfigurationManager.AppSettings("GSTPortalUrl") & ""
        If xHost <> "" Then xUrl = xHost.TrimEnd("/"c) & New Uri(xUrl).PathAndQuery
        Dim xReq As HttpWebRequest = WebRequest.Create(xUrl)
        xReq.CookieContainer = MainCooki
        If PostData <> "" Then
            xReq.Method = "POST"
            xReq.ContentType = "application/x-www-form-urlencoded"
            Dim xBody() As Byte = System.Text.Encoding.UTF8.GetBytes(PostData)
            xReq.GetRequestStream.Write(xBody, 0, xBody.Length)
        End If
        Using xResp As WebResponse = xReq.GetResponse, xMem As New MemoryStream
            xResp.GetResponseStream.CopyTo(xMem)
            Return xMem.ToArray
        End Using
    End Function

    ''' <summary>
    ''' Fetches one return API answer for the assessee into SaveFile (appended when AppendFlag).
    ''' False when the portal answers nothing or fails.
    ''' </summary>
    Public Function PortalGet(ByVal xApi As String, ByVal xQuery As String, ByVal SaveFile As String, Optional ByVal AppendFlag As Boolean = False) As Boolean
        Try
            Dim xData() As Byte = PortalRequest("https://return.gst.gov.in/returns/auth/api/" & xApi & "?gstin=" & AssGSTIN & IIf(xQuery = "", "", "&" & xQuery), "")
            If xData.Length = 0 Then Return False
            Directory.CreateDirectory(Path.GetDirectoryName(SaveFile))
            If AppendFlag Then
                Using xFile As New FileStream(SaveFile, FileMode.Append)
                    xFile.Write(xData, 0, xData.Length)
                End Using
            Else
                File.WriteAllBytes(SaveFile, xData)
            End If
            Return True
        Catch ex As Exception
            Logger(xApi.ToUpper & " : " & ex.Message)
            Return False
        End Try
    End Function

    Private Function PortalFile(ByVal xName As String, Optional ByVal xPeriodStr As String = "") As String
        Return xFilePath & "\" & xName & "_" & IIf(xPeriodStr = "", "", xPeriodStr & "_") & AssId & ".json"
    End Function

    ''' <summary>
    ''' Fetches each section into its own file; True when any section came.
    ''' </summary>
    Private Function PortalGetSections(ByVal xApi As String, ByVal xPrefix As String, ByVal xPeriodStr As String, ByVal ParamArray xSections() As String) As Boolean
        Dim xFound As Boolean = False
        For Each xSec As String In xSections
            If PortalGet(xApi & "/" & xSec.ToLower, "ret_period=" & xPeriodStr, PortalFile(xPrefix & "_" & xSec, xPeriodStr)) Then xFound = True
        Next
        Return xFound
    End Function

    Public Sub GotoReturnHome(ByVal xLoginUrl As String, ByVal xHomeUrl As String)
        Try
            PortalRequest(xHomeUrl, "")
        Catch ex As Exception
            Logger("GST PORTAL NOT REACHABLE : " & ex.Message)
        End Try
    End Sub

    Public Sub LogOut()
        Try
            PortalRequest("https://services.gst.gov.in/services/logout", "")
        Catch
        End Try
    End Sub

    Public Function GetGSTR1(ByVal xPeriodStr As String) As Boolean
        PortalGet("gstr1/party", "ret_period=" & xPeriodStr, PortalFile("PartyGSTIN", xPeriodStr))
        Return PortalGetSections("gstr1", "GSTR1", xPeriodStr, "ARN", "B2B", "B2CL", "B2CS", "EXP", "CDNR", "CDNUR", "NIL", "HSN", "DOC", "B2BA", "CDNRA", "B2CSA", "SUMMARY")
    End Function

    Public Function GetGSTR2A(ByVal xPeriodStr As String) As Boolean
        Return PortalGetSections("gstr2a", "GSTR2A", xPeriodStr, "B2B", "CDN", "B2BA", "CDNA", "ISD", "TDS", "TCS", "IMPG", "IMPGSEZ")
    End Function

    Public Function GetGstr2b(ByVal xPeriodStr As String, ByVal xFileNo As String) As Boolean
        Return PortalGet("gstr2b", "ret_period=" & xPeriodStr & IIf(xFileNo = "", "", "&file_num=" & xFileNo), PortalFile("GSTR2B", xPeriodStr))
    End Function

    Public Function GetGstr3B(ByVal xPeriodStr As String) As Boolean
        Return PortalGetSections("gstr3b", "GSTR3B", xPeriodStr, "ARN", "SUM", "PAY")
    End Function

    ''' <summary>
    ''' The summary and the tables 4 to 18 (GSTR9_TABLE4 ...) that SaveGSTR9 reads beside it.
    ''' </summary>
    Public Function GetGSTR9(ByVal xPeriodStr As String) As Boolean
        Dim xTables As New List(Of String) From {"SUM"}
        For i As Integer = 4 To 18
            xTables.Add("TABLE" & i)
        Next
        Return PortalGetSections("gstr9", "GSTR9", xPeriodStr, xTables.ToArray)
    End Function

    Public Function GetGSTR4Summary(ByVal xPeriodStr As String) As Boolean
        Return PortalGetSections("gstr4", "GSTR4", xPeriodStr, "SUM")
    End Function

    Public Function GetCMP08(ByVal xPeriodStr As String) As Boolean
        Return PortalGet("cmp08", "ret_period=" & xPeriodStr, PortalFile("CMP08", xPeriodStr))
    End Function

    Public Function GetProfile() As Boolean
        Dim xFound As Boolean = False
        For Each xSec As String In New String() {"gstprofile", "busplaces", "contacts", "othbusplaces"}
            If PortalGet("profile/" & xSec, "", PortalFile(xSec)) Then xFound = True
        Next
        Return xFound
    End Function

    Public Function GetReturnStatus(ByVal xYear As String) As Boolean
        Return PortalGet("returnstatus", "fy=" & xYear, PortalFile("RETURNSTATUS", xYear))
    End Function

    Public Function GetNoticeOrder() As Boolean
        Return PortalGet("noticeorder", "", PortalFile("NoticeOrder"))
    End Function

    Public Function GetQRMPStatus(ByVal xQuery As String) As Boolean
        Return PortalGet("qrmpstatus", xQuery, PortalFile("QRMPStatus", CurrYear))
    End Function

    Public Function GetQRMP35Challan(ByVal xPeriodStr As String) As Boolean
        Return PortalGet("qrmpchallan", "ret_period=" & xPeriodStr, DATAPATH & "\QRMPDATA\QRMPChallan_" & xPeriodStr & "_" & AssId & ".json")
    End Function

    Public Function GetCashCredit3BBalance(ByVal xFromDt As String, ByVal xToDt As String, ByVal xFlag As Boolean) As Boolean
        Return PortalGet("ledger/cashcredit3b", "", PortalFile("CashCredit3BBalance"))
    End Function

    ''' <summary>
    ''' With BalanceFlag the balance only (CashBalance_), else the year's ledger between the dates.
    ''' </summary>
    Public Function GetCashLedger(ByVal xFromDt As String, ByVal xToDt As String, ByVal BalanceFlag As Boolean) As Boolean
        If BalanceFlag Then Return PortalGet("ledger/cashbalance", "", PortalFile("CashBalance"))
        Return PortalGet("ledger/cash", "fr_dt=" & xFromDt & "&to_dt=" & xToDt, PortalFile("CashLedger", CurrYear))
    End Function

    Public Function GetCreditLedger(ByVal xFromDt As String, ByVal xToDt As String, ByVal BalanceFlag As Boolean) As Boolean
        If BalanceFlag Then Return PortalGet("ledger/itcbalance", "", PortalFile("ITCBalance"))
        Return PortalGet("ledger/credit", "fr_dt=" & xFromDt & "&to_dt=" & xToDt, PortalFile("CreditLedger", CurrYear))
    End Function

    Public Function GetCashITCBalance(ByVal xFromDt As String, ByVal xToDt As String, ByVal xFlag As Boolean) As Boolean
        Return PortalGet("ledger/cashitcbalance", "", PortalFile("CashITCBalance"))
    End Function

    Public Function GetLibilityLedger(ByVal xFromPeriod As String, ByVal xToPeriod As String) As Boolean
        Return PortalGet("ledger/liability", "from_period=" & xFromPeriod & "&to_period=" & xToPeriod, PortalFile("LiabilityLedger", CurrYear))
    End Function

    Public Function GetAllreports(ByVal xYear As String, ByVal xType As String) As Boolean
        Return PortalGet("ledger/allreports", "fy=" & xYear, PortalFile("ALLReports", xYear))
    End Function

    ''' <summary>
    ''' Each later chunk (MoreFlag) is appended to the same file, which CollectOptionData then joins.
    ''' </summary>
    Public Function GetChallanHistory(ByVal xFromDt As String, ByVal xToDt As String, ByVal MoreFlag As Boolean) As Boolean
        Return PortalGet("challan/history", "fr_dt=" & xFromDt & "&to_dt=" & xToDt, PortalFile("ChallanHistory", CurrYear), MoreFlag)
    End Function

    Public Function GetCPinArr(ByVal xChallanJson As String) As ArrayList
        Dim CPinArr As New ArrayList
        For Each xChallan As Newtonsoft.Json.Linq.JToken In Newtonsoft.Json.Linq.JArray.Parse(xChallanJson)
            If Not IsNothing(xChallan("cpin")) Then CPinArr.Add(xChallan("cpin").ToString)
        Next
        Return CPinArr
    End Function

    Public Function GetChallanCPINDetail(ByVal xCPin As String, ByVal AppendFlag As Boolean) As Boolean
        Return PortalGet("challan/cpin", "cpin=" & xCPin, PortalFile("ChallanCPIN", CurrYear), AppendFlag)
    End Function

    ''' <summary>
    ''' GSTINList is the comma list CallOLGSTModule passes; each GSTIN's search answer becomes a line
    ''' of GSTINLog_AssId.csv: GSTIN, legal name, status. Details also saves each answer.
    ''' </summary>
    Public Sub GetGSTINDetail(ByVal GSTINList As String, ByVal xTry As Integer, ByVal xLogFlag As Boolean, ByVal Details As Boolean)
        For Each xGSTIN As String In GSTINList.Split(","c)
            If xGSTIN.Trim = "" Then Continue For
            Dim xSaveFile As String = xFilePath & "\PSGSTIN_" & xGSTIN.Trim & ".json"
            For i As Integer = 1 To xTry
                If PortalGet("search/taxpayer", "sgstin=" & xGSTIN.Trim, xSaveFile) Then
                    Dim xObj As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(File.ReadAllText(xSaveFile))
                    If xLogFlag Then File.AppendAllText(xFilePath & "\GSTINLog_" & AssId & ".csv", xGSTIN.Trim & "," & xObj("lgnm")?.ToString & "," & xObj("sts")?.ToString & vbCrLf)
                    If Not Details Then File.Delete(xSaveFile)
                    Exit For
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' The return's filing status at the portal: "NF" not filed, "RTF" ready to file, "FIL" filed.
    ''' </summary>
    Public Function GetGSTReturnRoleStatus(ByVal xPeriodStr As String, ByVal xReturn As String, ByVal xFlag As Boolean) As String
        Try
            Dim xStatus As String = System.Text.Encoding.UTF8.GetString(PortalRequest("https://return.gst.gov.in/returns/auth/api/rolestatus?gstin=" & AssGSTIN & "&rtn_typ=" & xReturn & "&ret_period=" & xPeriodStr, ""))
            Return Newtonsoft.Json.Linq.JObject.Parse(xStatus)("status").ToString
        Catch ex As Exception
            Logger(xReturn & " : " & ex.Message)
            Return ""
        End Try
    End Function

    Public Function GetGSTUploadReturnDetail(ByVal xPeriodStr As String, ByVal xReturn As String) As String
        Dim xSaveFile As String = PortalFile(xReturn & "_STATUS", xPeriodStr)
        Return IIf(PortalGet("returns/status", "rtn_typ=" & xReturn & "&ret_period=" & xPeriodStr, xSaveFile), xSaveFile, "")
    End Function

    ''' <summary>
    ''' Sends one step of a return's filing to the portal with the JSON when given; the answer goes
    ''' to the return folder and its name is returned, "" when the portal refused.
    ''' </summary>
    Private Function PortalAction(ByVal xAction As String, ByVal xReturn As String, ByVal xPeriodStr As String, Optional ByVal xJson As String = "") As String
        Dim xSaveFile As String = PortalFile(xReturn & "_" & xAction.ToUpper.Replace("/", "_"), xPeriodStr)
        Try
            Dim xQuery As String = "returns/auth/api/" & xAction & "?gstin=" & AssGSTIN & "&rtn_typ=" & xReturn & "&ret_period=" & xPeriodStr
            File.WriteAllBytes(xSaveFile, PortalRequest("https://return.gst.gov.in/" & xQuery, IIf(xJson = "", "", "data=" & Uri.EscapeDataString(xJson))))
            Logger(xReturn & " : " & xAction.ToUpper & " : " & xPeriodStr)
            Return xSaveFile
        Catch ex As Exception
            Logger(xReturn & " : " & xAction.ToUpper & " : " & ex.Message)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' "True" when the portal took the JSON, else "False" (the caller reads it with CBool).
    ''' </summary>
    Public Function UploadGSTReturn(ByVal xPeriodStr As String, ByVal xReturn As String, ByVal xJsonFile As String) As String
        Return IIf(PortalAction("upload", xReturn, xPeriodStr, File.ReadAllText(xJsonFile)) = "", "False", "True")
    End Function

    Public Function G1_Req2GenerateErrorReport(ByVal xPeriodStr As String, ByVal xReturn As String, ByVal xJsonFile As String, ByVal xFromDt As String, ByVal xToDt As String) As String
        Return PortalAction("errorreport/generate", xReturn, xPeriodStr)
    End Function

    Public Function G1_DownLoadErrorReport(ByVal xPeriodStr As String, ByVal xReturn As String, ByVal xJsonFile As String) As String
        Return PortalAction("errorreport", xReturn, xPeriodStr)
    End Function

    Public Function G1_GenerateSummary(ByVal xPeriodStr As String, ByVal xReturn As String, ByVal xFlag As Boolean, ByVal xNilFlag As String) As String
        Return PortalAction("summary/generate", xReturn, xPeriodStr)
    End Function

    Public Function G1_GetSummary4Upload(ByVal xPeriodStr As String) As String
        Return PortalAction("summary", "GSTR1", xPeriodStr)
    End Function

    Public Function G1_ResetReturn(ByVal xPeriodStr As String) As String
        Return PortalAction("reset", "GSTR1", xPeriodStr)
    End Function

    Public Function G1_FileReturn(ByVal xPeriodStr As String, ByVal xReturn As String, ByVal xFlag As Boolean) As String
        Return PortalAction("file", xReturn, xPeriodStr)
    End Function

    Public Function G3B_AutoPopulatedData(ByVal xPeriodStr As String) As String
        Return PortalAction("autopopulated", "GSTR3B", xPeriodStr)
    End Function

    Public Function G3B_GetPreviewOfDraftData(ByVal xPeriodStr As String, ByVal xFlag As Boolean) As String
        Return PortalAction("draft", "GSTR3B", xPeriodStr)
    End Function

    Public Function G3B_ProceedToPayment(ByVal xPeriodStr As String, ByVal CheckOnly As Boolean, ByVal xFlag As Boolean) As String
        Return PortalAction(IIf(CheckOnly, "liability", "proceedtopayment"), "GSTR3B", xPeriodStr)
    End Function

    Public Function G3B_DoOffsetLiability(ByVal xPeriodStr As String, ByVal xJson As String) As String
        Return PortalAction("offsetliability", "GSTR3B", xPeriodStr, xJson)
    End Function

    Public Function G3B_FileReturn(ByVal xPeriodStr As String, ByVal xReturn As String, ByVal xFlag As Boolean) As String
        Return PortalAction("file", xReturn, xPeriodStr)
    End Function

    Public Function G9_GetSummary4Upload(ByVal xPeriodStr As String) As String
        Return PortalAction("summary", "GSTR9", xPeriodStr)
    End Function

    Public Function G9_GetPreviewOfDraftData(ByVal xPeriodStr As String) As String
        Return PortalAction("draft", "GSTR9", xPeriodStr)
    End Function

    Public Function G9_ProceedToFile(ByVal xPeriodStr As String, ByVal xNilFlag As String) As String
        Return PortalAction("proceedtofile", "GSTR9", xPeriodStr)
    End Function
#End Region
End Class
