Imports System.IO
Imports System.Net

Partial Public Class EtaxOLApi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the current step at the foot of the option panel.
    ''' </summary>
    Public Sub Logger(ByVal xMsg As String)
        lblProcess.Text = xMsg
        lblProcess.Update()
    End Sub

    ''' <summary>
    ''' Runs every option named in OptionType for the assessee that EtaxOLApi_Shown read from
    ''' oletax.txt. Files go to ITDATA\AssId\AssYear under SERVERPATH, the folder 001 reads them
    ''' from, and their log to itLog_AssYear_AssId.csv. A file is taken from xTargetFile when it is
    ''' of the option's kind, else from the portal, else from an earlier download in that folder.
    ''' </summary>
    Private Sub CallAssDataCollection()
        lblName.Text = AssName
        lblPAN.Text = AssPAN
        lblAssYear.Text = "A.Y. " & AssYear & "-" & (AssYear + 1)
        ASSPATH = DATAPATH & "\" & CurrYear & "\" & AssId
        ASSRSTATUSPATH = SERVERPATH & "\ITDATA\" & AssId
        ASSITRPATH = ASSRSTATUSPATH & "\" & AssYear
        ASSTDSPATH = ASSITRPATH
        Try
            My.Computer.FileSystem.CreateDirectory(ASSITRPATH)
        Catch
        End Try

        ' The year connection holds the tables of every assessee and year (GSMASTERS.MDB, as in
        ' 001); outside account mode the assessee's own database is opened as well.
        If Not StructYOpenFlag And My.Computer.FileSystem.FileExists(DATAPATH & "\GSMASTERS.MDB") Then
            StructY.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DATAPATH & "\GSMASTERS.MDB;Jet OLEDB:Database Password=" & MYPassWord & ";")
            StructYOpenFlag = (StructY.Con.State = ConnectionState.Open)
        End If
        If Not isAccountFlag And My.Computer.FileSystem.FileExists(ASSPATH & "\ASSDATA.mdb") Then
            StructA.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ASSPATH & "\ASSDATA.mdb;Jet OLEDB:Database Password=" & MYPassWord & ";")
            StructAOpenFlag = (StructA.Con.State = ConnectionState.Open)
        End If

        afill(xLogData, "")
        xLogData(LOG_ID) = AssId
        xLogData(LOG_STATUS) = AssStatus
        xLogData(LOG_ASSNAME) = AssName
        ' Each assessee logs in with his own id; a failed login skips the portal for him only.
        ErrorQuitLoginFlag = False
        ErrorQuitLoginFlag = Not PortalGet("LOGIN", ASSITRPATH & "\login.json")

        Dim xBase As String = ASSITRPATH & "\" & AssPAN & "-" & AssYear
        Dim xDob As String = AssDOB.Replace("/", "").Replace("-", "").Replace(".", "")
        Dim xFile As String
        For Each xOpt As String In OptionType.Split(","c)
            xOpt = xOpt.Trim
            Logger(xOpt & " : " & AssName)
            Try
                Select Case xOpt
                    Case "FORM26AS"
                        xFile = GetOLFile(xOpt, xBase & ".txt")
                        If xFile <> "" Then
                            Save26ASData(xFile)
                            SetLog(LOG_26ASTEXT, LOG_26ASTEXTPATH, xFile, chk26ASTextDone)
                        End If
                        xFile = GetOLFile("FORM26ASPDF", xBase & ".pdf", xDob)
                        If xFile <> "" Then SetLog(LOG_26ASPDF, LOG_26ASPDFPATH, xFile, Nothing)
                    Case "AISDATA"
                        xFile = GetOLFile(xOpt, ASSITRPATH & "\AIS_" & AssPAN & "_" & AssYear & ".json")
                        If xFile <> "" Then
                            Dim xText As String = File.ReadAllText(xFile).Trim
                            ' The portal's file is encrypted with the PAN and date of birth; the
                            ' plain text goes beside it as _d.json.
                            If Not xText.StartsWith("{") Then
                                xFile = xFile.Replace(".json", "_d.json")
                                File.WriteAllText(xFile, AISTool.AES_Decrypt(xText, AssPAN.ToLower & xDob))
                            End If
                            SaveAISData(xFile)
                            SetLog(LOG_AISJSON, LOG_AISJSONPATH, xFile, chkAISJson)
                        End If
                    Case "AISPDF"
                        xFile = GetOLFile(xOpt, ASSITRPATH & "\AIS_" & AssPAN & "_" & AssYear & ".pdf", AssPAN.ToLower & xDob)
                        If xFile <> "" Then SetLog(LOG_AISPDF, LOG_AISPDFPATH, xFile, chkAISPdf)
                    Case "TISDATA"
                        xFile = GetOLFile(xOpt, ASSITRPATH & "\TIS_" & AssPAN & "_" & AssYear & ".json")
                        If xFile <> "" AndAlso SaveTISDirJson(xFile) Then SetLog(LOG_TISJSON, LOG_TISJSONPATH, xFile, chkTISJson)
                        xFile = GetOLFile("TISPDF", ASSITRPATH & "\TIS_" & AssPAN & "_" & AssYear & ".pdf", AssPAN.ToLower & xDob)
                        If xFile <> "" Then SetLog(LOG_TISPDF, LOG_TISPDFPATH, xFile, Nothing)
                    Case "RETURNSTATUS"
                        xFile = GetOLFile(xOpt, ASSRSTATUSPATH & "\ReturnStatus_" & AssPAN & ".json")
                        If xFile <> "" Then
                            Dim xRetDet As Array = ReturnStatus.CreateReturnStatusCSVFile(MyJson.GetFirstArray(File.ReadAllText(xFile)))
                            Dim xEVerify As Integer = 0
                            If My.Computer.FileSystem.FileExists(xRetDet(2)) Then xEVerify = ReturnStatus.GetEVerify(xRetDet(2))
                            ReturnStatus.UpdateAssStatus(ReturnStatus.GetReturnStatus(xRetDet(1)), "", xEVerify)
                            ReturnStatus.UpdateAssStatus(ReturnStatus.GetReturnStatus(xRetDet(1), "O"), "O")
                            SetLog(LOG_RS, LOG_RSPATH, xRetDet(1), chkRSDone)
                            SetLog(LOG_RH, LOG_RHPATH, xRetDet(2), chkRHDone)
                        End If
                        xFile = GetOLFile("REFUNDSTATUS", ASSITRPATH & "\Refund_" & AssPAN & "_" & AssYear & ".txt")
                        If xFile <> "" Then ReturnStatus.UpdateAssStatus(ReturnStatus.GetRefundStatus(xFile), "REFUND")
                    Case "ITRV"
                        xFile = GetOLFile(xOpt, ASSITRPATH & "\" & AssPAN & "_" & AssYear & "_ITRV.pdf", AssPAN.ToLower & xDob)
                        If xFile <> "" Then SetLog(LOG_ITRV, LOG_ITRVPATH, xFile, chkITRVDone)
                    Case "ITRFORM"
                        xFile = GetOLFile(xOpt, ASSITRPATH & "\" & AssPAN & "_" & AssYear & "_ITR.pdf", AssPAN.ToLower & xDob)
                        If xFile <> "" Then SetLog(LOG_FORM, LOG_FORMPATH, xFile, chkFORMDone)
                    Case "ORDERINTIM"
                        xFile = GetOLFile(xOpt, ASSITRPATH & "\" & AssPAN & "_" & AssYear & "_ORDER.pdf", AssPAN.ToLower & xDob)
                        If xFile <> "" Then SetLog(LOG_ORDPDF, LOG_ORDPDFPATH, xFile, chkIntimation)
                    Case "ITRJSON", "BULKYEARJSON"
                        xFile = GetOLFile(xOpt, ASSITRPATH & "\" & AssPAN & "_" & AssYear & "_ITR.json")
                        If xFile <> "" Then SetLog(LOG_XML, LOG_XMLPATH, xFile, chkJSONDone)
                    Case "ASSPROFILE"
                        xFile = GetOLFile(xOpt, ASSITRPATH & "\" & AssPAN & "_Profile.json")
                        If xFile <> "" Then SetLog(LOG_ASSDATA, LOG_ASSDATAPATH, xFile, chkProfileDone)
                    Case "UPLOADITR", "UPLOADTDS", "UPLOAD3CD", "UPLOAD29B"
                        ' The file to upload is the target file, or the 3CD / 29B JSON named in the
                        ' command argument; the portal's acknowledgement is kept beside it.
                        Dim xUpload As String = IIf(CAJsonFile <> "" And (xOpt = "UPLOAD3CD" Or xOpt = "UPLOAD29B"), CAJsonFile, xTargetFile)
                        If My.Computer.FileSystem.FileExists(xUpload) Then
                            If PortalGet(xOpt, ASSITRPATH & "\" & AssPAN & "_" & xOpt & ".json", xUpload) Then chkUploadITR.Checked = True
                        Else
                            Logger(xOpt & " : file not found " & xUpload)
                        End If
                    Case ""
                    Case Else
                        ' Statuses, lists and CA actions are only fetched and kept as the portal
                        ' gives them.
                        PortalGet(xOpt, ASSITRPATH & "\" & AssPAN & "_" & xOpt & ".json")
                End Select
            Catch
                Logger(xOpt & " : " & Err.Description)
            End Try
        Next
        WriteLogFile()

        If StructAOpenFlag Then
            StructA.CloseConnection(StructA)
            StructAOpenFlag = False
        End If
    End Sub

    ''' <summary>
    ''' Marks a collected item in the log data and ticks its box.
    ''' </summary>
    Private Sub SetLog(ByVal iLog As Integer, ByVal iLogPath As Integer, ByVal xPath As String, ByVal xChk As CheckBox)
        xLogData(iLog) = "Y"
        xLogData(iLogPath) = xPath
        If Not IsNothing(xChk) Then xChk.Checked = True
    End Sub

    ''' <summary>
    ''' Returns the file to work on for one option, or "". A PDF is saved without its password
    ''' (xPass) under xFile.
    ''' </summary>
    Private Function GetOLFile(ByVal xService As String, ByVal xFile As String, Optional ByVal xPass As String = "") As String
        Dim xPdf As Boolean = xFile.ToLower.EndsWith(".pdf")
        Dim xDown As String = xFile & ".dwn"
        If xTargetFile <> "" AndAlso My.Computer.FileSystem.FileExists(xTargetFile) AndAlso Path.GetExtension(xTargetFile).ToUpper = Path.GetExtension(xFile).ToUpper Then
            If Not xPdf Then Return xTargetFile
            xDown = xTargetFile
        ElseIf PortalGet(xService, xDown) Then
            If Not xPdf Then
                My.Computer.FileSystem.MoveFile(xDown, xFile, True)
                Return xFile
            End If
        Else
            Return IIf(My.Computer.FileSystem.FileExists(xFile), xFile, "")
        End If
        ' AIS and TIS PDFs are unlocked in place by ExtractAIS, which also lets later readers open
        ' owner-locked files; the others go through CopyPDFWoPass.
        If xService = "AISPDF" Or xService = "TISPDF" Then
            My.Computer.FileSystem.CopyFile(xDown, xFile, True)
            ExtractAIS(xFile, xPass)
        Else
            CopyPDFWoPass(xDown, xFile, xPass)
        End If
        If xDown <> xTargetFile Then File.Delete(xDown)
        Return xFile
    End Function

    ''' <summary>
    ''' One call to the income-tax portal: service xService for this assessee and year, its reply
    ''' saved to xFile, xUpload sent as the body when given. The portal address is the one in
    ''' itportal.txt beside the program, when that file is there. After a failed login no call
    ''' is made.
    ''' </summary>
    Private Function PortalGet(ByVal xService As String, ByVal xFile As String, Optional ByVal xUpload As String = "") As Boolean
        If ErrorQuitLoginFlag Then Return False
        Dim xUrl As String = "https://eportal.incometax.gov.in/iec/"
        Try
            If My.Computer.FileSystem.FileExists(EOEXEPATH & "\itportal.txt") Then xUrl = File.ReadAllText(EOEXEPATH & "\itportal.txt").Trim
            Using xWeb As New WebClient
                xWeb.Headers(HttpRequestHeader.Authorization) = "Basic " & Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(AssUserId & ":" & AssUserPass))
                xUrl &= xService & "?pan=" & Uri.EscapeDataString(AssPAN) & "&ay=" & AssYear & "&arg=" & Uri.EscapeDataString(xCmdArg)
                If xUpload <> "" Then
                    File.WriteAllBytes(xFile, xWeb.UploadData(xUrl, File.ReadAllBytes(xUpload)))
                Else
                    xWeb.DownloadFile(xUrl, xFile)
                End If
            End Using
            Return True
        Catch
            Logger(xService & " : " & Err.Description)
            If My.Computer.FileSystem.FileExists(xFile) Then File.Delete(xFile)
            Return False
        End Try
    End Function

End Class
