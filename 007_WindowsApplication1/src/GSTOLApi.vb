' Runs one named operation against the GST online services, chosen by the GSTReturnType label, for
' the assessee and period held in form-level fields such as GSTMonthStr, CurrYear, AssId,
' GSTReturnUpload, GSTReturnFilePath, xFilePath, xGetMonthArr and dtFromStr/dtToStr. Most branches
' follow the same order: build a period string in xPeriod, call GotoReturnHome to reach the
' returns dashboard, run a fetch, upload or file routine, then import any JSON files it left under
' xFilePath into the local database through the *Imp and GDataModule savers, and finally call
' LogOut when LogOFlag is set. The fetch and save steps meet only through files named from a
' prefix, the period and AssId, so a save happens only when a file with exactly the name built
' here exists. xPeriod, xFileName and xDelOldRecordFlag are shared fields that each branch
' overwrites, so after a call they hold whatever the last branch left in them.
Imports System.Data.OleDb
Imports myGTOOL
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Public Class GSTOLApi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs only the Case whose label equals GSTReturnType. A label that matches no Case does
    ''' nothing at all and does not log out. LogOFlag defaults to True; passing False leaves the
    ''' session open after the branch, except in QRMP35CHALLAN, which ignores it. The function
    ''' declares no return type and never assigns a result, so callers get Nothing and can learn the
    ''' outcome only from the files written, the log lines and the message boxes shown.
    ''' </summary>
    Public Function CollectOptionData(ByVal GSTReturnType As String, Optional ByVal LogOFlag As Boolean = True)
        ' Any exception that escapes a branch reaches the empty Catch at the end and ends the call
        ' quietly. On that path the LogOut at the end of the branch is skipped, so the portal
        ' session is left logged in.
        Try
            Select Case GSTReturnType
                Case "NOTICEORDER"
                    ' No period is built and GotoReturnHome is not called before this fetch. The
                    ' routine is called with no arguments.
                    GetNoticeOrder()
                    ' Each branch logs out by itself at its end instead of once after the Select,
                    ' so a branch that throws never reaches this line.
                    If LogOFlag Then LogOut()
                Case "AUTOPOPULATED3B"
                    Dim xSelMonth As Integer = Val(GSTMonthStr)
                    ' Periods are MMYYYY text in which months 1 to 3 carry CurrYear + 1 and months
                    ' 4 to 12 carry CurrYear, so April through the following March share one
                    ' CurrYear. GSTMonthStr "2" gives "02" followed by CurrYear + 1, and "11"
                    ' gives "11" followed by CurrYear. Val returns 0 for non-numeric text, which
                    ' gives "00" with CurrYear. IIf evaluates both year strings before it picks
                    ' one. The same formula is repeated in most of the monthly branches below.
                    xPeriod = ToolModule.Padleft(xSelMonth, 2, "0") & IIf(xSelMonth = 1 Or xSelMonth = 2 Or xSelMonth = 3, (CurrYear + 1).ToString(), CurrYear.ToString())
                    ' The first address is the portal page reached after login and the second is
                    ' the returns dashboard. This call precedes the return routine here and in
                    ' most other branches.
                    GotoReturnHome("https://services.gst.gov.in/services/auth/fowelcome", "https://return.gst.gov.in/returns/auth/dashboard")
                    G3B_AutoPopulatedData(xPeriod)
                    If LogOFlag Then LogOut()
                Case "DRAFTGSTR3BDATA"
                    Dim xSelMonth As Integer = Val(GSTMonthStr)
                    xPeriod = ToolModule.Padleft(xSelMonth, 2, "0") & IIf(xSelMonth = 1 Or xSelMonth = 2 Or xSelMonth = 3, (CurrYear + 1).ToString(), CurrYear.ToString())
                    GotoReturnHome("https://services.gst.gov.in/services/auth/fowelcome", "https://return.gst.gov.in/returns/auth/dashboard")
                    G3B_GetPreviewOfDraftData(xPeriod, False)
                    If LogOFlag Then LogOut()
                Case "PROCEEDTOPAYMENT"
                    Dim xSelMonth As Integer = Val(GSTMonthStr)
                    xPeriod = ToolModule.Padleft(xSelMonth, 2, "0") & IIf(xSelMonth = 1 Or xSelMonth = 2 Or xSelMonth = 3, (CurrYear + 1).ToString(), CurrYear.ToString())
                    GotoReturnHome("https://services.gst.gov.in/services/auth/fowelcome", "https://return.gst.gov.in/returns/auth/dashboard")
                    ' PROCEEDTOPAYMENT and CHKLIABAFTERFILE call the same routine with the same
                    ' period and differ only in its second argument: False here and True in the
                    ' next branch.
                    G3B_ProceedToPayment(xPeriod, False, False)
                    If LogOFlag Then LogOut()
                Case "CHKLIABAFTERFILE"
                    Dim xSelMonth As Integer = Val(GSTMonthStr)
                    xPeriod = ToolModule.Padleft(xSelMonth, 2, "0") & IIf(xSelMonth = 1 Or xSelMonth = 2 Or xSelMonth = 3, (CurrYear + 1).ToString(), CurrYear.ToString())
                    GotoReturnHome("https://services.gst.gov.in/services/auth/fowelcome", "https://return.gst.gov.in/returns/auth/dashboard")
                    G3B_ProceedToPayment(xPeriod, True, False)
                    If LogOFlag Then LogOut()
                Case "DOSETOFFLIABILITY"
                    Dim xSelMonth As Integer = Val(GSTMonthStr)
                    xPeriod = ToolModule.Padleft(xSelMonth, 2, "0") & IIf(xSelMonth = 1 Or xSelMonth = 2 Or xSelMonth = 3, (CurrYear + 1).ToString(), CurrYear.ToString())
                    GotoReturnHome("https://services.gst.gov.in/services/auth/fowelcome", "https://return.gst.gov.in/returns/auth/dashboard")
                    ' The offset step runs only when the JSON file at GSTReturnFilePath exists,
                    ' and the file's whole text is passed in as a string. When the file is absent
                    ' the branch shows no message and goes straight to LogOut.
                    If My.Computer.FileSystem.FileExists(GSTReturnFilePath) Then
                        Dim GJson As String = My.Computer.FileSystem.ReadAllText(GSTReturnFilePath)
                        G3B_DoOffsetLiability(xPeriod, GJson)
                    End If
                    If LogOFlag Then LogOut()
                Case "FILE_GSTR3B_RETURN"
                    Dim xSelMonth As Integer = Val(GSTMonthStr)
                    xPeriod = ToolModule.Padleft(xSelMonth, 2, "0") & IIf(xSelMonth = 1 Or xSelMonth = 2 Or xSelMonth = 3, (CurrYear + 1).ToString(), CurrYear.ToString())
                    GotoReturnHome("https://services.gst.gov.in/services/auth/fowelcome", "https://return.gst.gov.in/returns/auth/dashboard")
                    ' The return type held in GSTReturnUpload is forwarded as the second argument,
                    ' so the caller must set it before choosing this label.
                    G3B_FileReturn(xPeriod, GSTReturnUpload, True)
                    If LogOFlag Then LogOut()
                Case "GETUPLOADRETURNSTATUS"
                    Dim xSelMonth As Integer = Val(GSTMonthStr)
                    ' GSTR9 is handled as an annual return. Its period is fixed to "03" followed
                    ' by CurrYear + 1 whatever GSTMonthStr holds, and every other upload type uses
                    ' the monthly formula.
                    If GSTReturnUpload = "GSTR9" Then
                        xPeriod = "03" & (CurrYear + 1).ToString()
                    Else
                        xPeriod = ToolModule.Padleft(xSelMonth, 2, "0") & IIf(xSelMonth = 1 Or xSelMonth = 2 Or xSelMonth = 3, (CurrYear + 1).ToString(), CurrYear.ToString())
                    End If
                    GotoReturnHome("https://services.gst.gov.in/services/auth/fowelcome", "https://return.gst.gov.in/returns/auth/dashboard")
                    ' The routine's result is treated as a file path. The success message appears
                    ' only if a file exists at that path; otherwise the branch ends without any
                    ' message.
                    xFileName = GetGSTUploadReturnDetail(xPeriod, GSTReturnUpload)
                    If My.Computer.FileSystem.FileExists(xFileName) Then MsgBox("Return Status collected successfully ...", MsgBoxStyle.Information)
                    If LogOFlag Then LogOut()
                Case "UPLOADRETURN"
                    Dim xSelMonth As Integer = Val(GSTMonthStr)
                    If GSTReturnUpload = "GSTR9" Then
                        xPeriod = "03" & (CurrYear + 1).ToString()
                    Else
                        xPeriod = ToolModule.Padleft(xSelMonth, 2, "0") & IIf(xSelMonth = 1 Or xSelMonth = 2 Or xSelMonth = 3, (CurrYear + 1).ToString(), CurrYear.ToString())
                    End If
                    GotoReturnHome("https://services.gst.gov.in/services/auth/fowelcome", "https://return.gst.gov.in/returns/auth/dashboard")
                    ' Nothing is uploaded when GSTReturnFilePath does not exist, and no message
                    ' reports this.
                    If My.Computer.FileSystem.FileExists(GSTReturnFilePath) Then
                        xFileName = UploadGSTReturn(xPeriod, GSTReturnUpload, GSTReturnFilePath)
                        ' Success is reported when the returned text either names an existing file
                        ' or converts through CBool to True. Both tests are made because VB's Or
                        ' evaluates both operands.
                        If My.Computer.FileSystem.FileExists(xFileName) Or CBool(xFileName) Then MsgBox(GSTReturnUpload & " Retrun data uploaded at GST Website ..." & vbCrLf & "Please verify Status and Summary for filing GST Return !", MsgBoxStyle.Information)
                    End If
                    If LogOFlag Then LogOut()
                Case "GENERATEERRORREPORT"
                    Dim xSelMonth As Integer = Val(GSTMonthStr)
                    xPeriod = ToolModule.Padleft(xSelMonth, 2, "0") & IIf(xSelMonth = 1 Or xSelMonth = 2 Or xSelMonth = 3, (CurrYear + 1).ToString(), CurrYear.ToString())
                    GotoReturnHome("https://services.gst.gov.in/services/auth/fowelcome", "https://return.gst.gov.in/returns/auth/dashboard")
                    ' The upload type, the file path and the two date strings dtFromStr and
                    ' dtToStr are all forwarded. The returned value is kept in xFileName but is
                    ' not checked here.
                    xFileName = G1_Req2GenerateErrorReport(xPeriod, GSTReturnUpload, GSTReturnFilePath, dtFromStr, dtToStr)
                    If LogOFlag Then LogOut()
                Case "DOWNLOADERRORREPORT"
                    Dim xSelMonth As Integer = Val(GSTMonthStr)
                    xPeriod = ToolModule.Padleft(xSelMonth, 2, "0") & IIf(xSelMonth = 1 Or xSelMonth = 2 Or xSelMonth = 3, (CurrYear + 1).ToString(), CurrYear.ToString())
                    ' This branch requests the download without calling GotoReturnHome first.
                    xFileName = G1_DownLoadErrorReport(xPeriod, GSTReturnUpload, GSTReturnFilePath)
                    If LogOFlag Then LogOut()
                Case "GENERATERETURNSUMMARY"
                    Dim xSelMonth As Integer = Val(GSTMonthStr)
                    xPeriod = ToolModule.Padleft(xSelMonth, 2, "0") & IIf(xSelMonth = 1 Or xSelMonth = 2 Or xSelMonth = 3, (CurrYear + 1).ToString(), CurrYear.ToString())
                    GotoReturnHome("https://services.gst.gov.in/services/auth/fowelcome", "https://return.gst.gov.in/returns/auth/dashboard")
                    Dim xRtnRoleStatus As String = GetGSTReturnRoleStatus(xPeriod, GSTReturnUpload, True)
                    ' The branch depends on the status code: "NF" goes straight to summary
                    ' generation; "FIL" only reports that the return was already filed; "RTF" asks
                    ' the user and regenerates only on Yes, so No and Cancel do nothing. Any other
                    ' code fails all three tests and nothing happens before logout.
                    If xRtnRoleStatus = "NF" Then
                        G1_GenerateSummary(xPeriod, GSTReturnUpload, True, "N")
                    ElseIf xRtnRoleStatus = "FIL" Then
                        MsgBox(GSTReturnUpload & " of GSTIN - " & AssGSTIN & " for the Return Period - '" & xPeriod & "' has already been filed earliar. Please check Return Status !", MsgBoxStyle.Information)
                    ElseIf xRtnRoleStatus = "RTF" Then
                        If MsgBox("Request for Generating Return Summary for " & GSTReturnUpload & " (" & xPeriod & ") is already done ..." & vbCrLf & "Return Form already ready to be filed" & vbCrLf & "Either file your return or Press 'Yes' to regenerate Summary ...", MsgBoxStyle.YesNoCancel) = MsgBoxResult.Yes Then G1_GenerateSummary(xPeriod, GSTReturnUpload, True, "N")
                    End If
                    If LogOFlag Then LogOut()
                Case "COLLECTGSTR1SUMMARY"
                    Dim xSelMonth As Integer = Val(GSTMonthStr)
                    xPeriod = ToolModule.Padleft(xSelMonth, 2, "0") & IIf(xSelMonth = 1 Or xSelMonth = 2 Or xSelMonth = 3, (CurrYear + 1).ToString(), CurrYear.ToString())
                    GotoReturnHome("https://services.gst.gov.in/services/auth/fowelcome", "https://return.gst.gov.in/returns/auth/dashboard")
                    Dim xRtnRoleStatus As String = GetGSTReturnRoleStatus(xPeriod, GSTReturnUpload, True)
                    ' Only "NF" blocks the fetch, with a warning. Every other status, whether
                    ' filed, ready to file or anything else, goes on to fetch the summary.
                    If xRtnRoleStatus = "NF" Then
                        MsgBox("Request you upload valid GSTR-1 JSon file or if file uploaded then generate GSTR1 summary before View !", MsgBoxStyle.Exclamation)
                    Else
                        G1_GetSummary4Upload(xPeriod)
                    End If
                    If LogOFlag Then LogOut()
                Case "RESETGSTR1"
                    Dim xSelMonth As Integer = Val(GSTMonthStr)
                    xPeriod = ToolModule.Padleft(xSelMonth, 2, "0") & IIf(xSelMonth = 1 Or xSelMonth = 2 Or xSelMonth = 3, (CurrYear + 1).ToString(), CurrYear.ToString())
                    GotoReturnHome("https://services.gst.gov.in/services/auth/fowelcome", "https://return.gst.gov.in/returns/auth/dashboard")
                    Dim xRtnRoleStatus As String = GetGSTReturnRoleStatus(xPeriod, GSTReturnUpload, True)
                    ' The reset is attempted only when the status is exactly "RTF". Every other
                    ' status, including "NF" and "FIL", gets the same warning text.
                    If xRtnRoleStatus <> "RTF" Then
                        MsgBox("Request for reset of GSTR-1 for period " & xPeriod & " is not applicable as return is pending for submission !", MsgBoxStyle.Exclamation)
                    Else
                        G1_ResetReturn(xPeriod)
                    End If
                    If LogOFlag Then LogOut()
                Case "COLLECTGSTR9SUMMARY"
                    ' The GSTR-9 branches all use the fixed annual period "03" followed by
                    ' CurrYear + 1. GSTMonthStr is never read here.
                    xPeriod = "03" & (CurrYear + 1).ToString()
                    GotoReturnHome("https://services.gst.gov.in/services/auth/fowelcome", "https://return.gst.gov.in/returns/auth/dashboard")
                    Dim xRtnRoleStatus As String = GetGSTReturnRoleStatus(xPeriod, GSTReturnUpload, True)
                    G9_GetSummary4Upload(xPeriod)
                    If LogOFlag Then LogOut()
                Case "GSTR9DRAFTPREVIEW"
                    xPeriod = "03" & (CurrYear + 1).ToString()
                    GotoReturnHome("https://services.gst.gov.in/services/auth/fowelcome", "https://return.gst.gov.in/returns/auth/dashboard")
                    G9_GetPreviewOfDraftData(xPeriod)
                    If LogOFlag Then LogOut()
                Case "PROCEEDTOFILEGSTR9"
                    xPeriod = "03" & (CurrYear + 1).ToString()
                    GotoReturnHome("https://services.gst.gov.in/services/auth/fowelcome", "https://return.gst.gov.in/returns/auth/dashboard")
                    G9_ProceedToFile(xPeriod, "N")
                    If LogOFlag Then LogOut()
                Case "FILE_GSTR9_RETURN"
                    xPeriod = "03" & (CurrYear + 1).ToString()
                    GotoReturnHome("https://services.gst.gov.in/services/auth/fowelcome", "https://return.gst.gov.in/returns/auth/dashboard")
                    If LogOFlag Then LogOut()
                Case "FILE_GSTR1_RETURN"
                    Dim xSelMonth As Integer = Val(GSTMonthStr)
                    xPeriod = ToolModule.Padleft(xSelMonth, 2, "0") & IIf(xSelMonth = 1 Or xSelMonth = 2 Or xSelMonth = 3, (CurrYear + 1).ToString(), CurrYear.ToString())
                    GotoReturnHome("https://services.gst.gov.in/services/auth/fowelcome", "https://return.gst.gov.in/returns/auth/dashboard")
                    G1_FileReturn(xPeriod, GSTReturnUpload, True)
                    If LogOFlag Then LogOut()
                Case "GSTINVERIFY", "GSTINVERIFYP"
                    GotoReturnHome("https://services.gst.gov.in/services/auth/fowelcome", "https://return.gst.gov.in/returns/auth/dashboard")
                    ' The log path is built and any earlier copy is deleted before verification,
                    ' so the existence test after GetGSTINDetail reflects output from this run. A
                    ' failed delete is swallowed and the run continues.
                    xFileName = xFilePath & "\GSTINLog_" & AssId & ".csv"
                    Try
                        If My.Computer.FileSystem.FileExists(xFileName) Then My.Computer.FileSystem.DeleteFile(xFileName)
                    Catch
                    End Try
                    ' GSTMonthStr is passed through unchanged as the first argument instead of
                    ' being turned into a period. The last argument is True only for the
                    ' GSTINVERIFYP label, which is the one difference between the two labels
                    ' sharing this Case.
                    GetGSTINDetail(GSTMonthStr, 3, True, IIf(GSTReturnType = "GSTINVERIFYP", True, False))
                    If My.Computer.FileSystem.FileExists(xFileName) Then Logger("GSTIN LIST VERIFIED SUCCESSFULLY ...")
                    If LogOFlag Then LogOut()
                Case "QRMP35CHALLAN"
                    Dim xSelMonth As Integer = Val(GSTMonthStr)
                    xPeriod = ToolModule.Padleft(xSelMonth, 2, "0") & IIf(xSelMonth = 1 Or xSelMonth = 2 Or xSelMonth = 3, (CurrYear + 1).ToString(), CurrYear.ToString())
                    Try
                        ' The previous challan JSON for this period is removed from
                        ' DATAPATH\QRMPDATA, not from xFilePath. DeleteFile raises an exception
                        ' when the file is missing, and the empty Catch absorbs it, so a first run
                        ' continues normally. No GotoReturnHome call precedes this fetch.
                        My.Computer.FileSystem.DeleteFile(DATAPATH & "\QRMPDATA\QRMPChallan_" & xPeriod & "_" & AssId & ".json")
                    Catch
                    End Try
                    GetQRMP35Challan(xPeriod)
                    ' LogOut runs unconditionally here, whatever LogOFlag holds.
                    LogOut()
                Case "CMP08"
                    ' Dim xGetFlag(12) creates indexes 0 to 12, so a month number can be used
                    ' directly as the index and index 0 is never used. Each entry records whether
                    ' the fetch for that month returned True, and only those months are saved
                    ' later.
                    Dim xGetFlag(12) As Boolean
                    afill(xGetFlag, False, 0)
                    'Get Challan from Portal and save data ...
                    GotoReturnHome("https://services.gst.gov.in/services/auth/fowelcome", "https://return.gst.gov.in/returns/auth/dashboard")
                    ' CMP08 is handled per quarter, so only the quarter-end months 3, 6, 9 and 12
                    ' are visited, and only those ticked in xGetMonthArr are fetched. Month 3
                    ' takes CurrYear + 1 and the others take CurrYear: SelMonth 6 gives "06" plus
                    ' CurrYear, and SelMonth 3 gives "03" plus CurrYear + 1.
                    For SelMonth As Integer = 3 To 12 Step 3
                        If xGetMonthArr(SelMonth) = True Then
                            xPeriod = ToolModule.Padleft(SelMonth, 2, "0") & IIf(SelMonth = 3, (CurrYear + 1).ToString(), CurrYear.ToString())
                            xGetFlag(SelMonth) = GetCMP08(xPeriod)
                        End If
                    Next
                    'Save CMP08 DATA ...
                    For SelMonth As Integer = 3 To 12 Step 3
                        ' The period is rebuilt with the same year rule so that the file name
                        ' matches the period that was passed to GetCMP08 for that quarter.
                        xPeriod = ToolModule.Padleft(SelMonth, 2, "0") & IIf(SelMonth = 3, (CurrYear + 1).ToString(), CurrYear.ToString())
                        If xGetFlag(SelMonth) = True Then
                            xFileName = xFilePath & "\CMP08_" & xPeriod & "_" & AssId & ".json"
                            Try
                                ' A failed save for one quarter is swallowed, so the remaining
                                ' quarters are still saved.
                                GDataModule.SaveCMP08_Data(xFileName, SelMonth, True, pgBar, lblLoginMsg, True)
                            Catch
                            End Try
                        End If
                    Next
                    If LogOFlag Then LogOut()
                Case "CMP08A"
                    Dim xGetFlag(12) As Boolean
                    afill(xGetFlag, False, 0)
                    'Get Challan from Portal and save data ...
                    GotoReturnHome("https://services.gst.gov.in/services/auth/fowelcome", "https://return.gst.gov.in/returns/auth/dashboard")
                    ' This label pairs "03" with CurrYear itself, whereas the CMP08 branch pairs
                    ' month 3 with CurrYear + 1. The xGetFlag array above is not used in this
                    ' branch.
                    xPeriod = "03" & CurrYear.ToString()
                    GetGSTR4Summary(xPeriod)
                    If LogOFlag Then LogOut()
                Case "RETURNSTATUS"
                    ' Return status is fetched per year, so xPeriod is CurrYear alone. The old
                    ' status file is removed first, so a file present after GetReturnStatus was
                    ' written during this run. No GotoReturnHome call precedes the fetch.
                    xPeriod = CurrYear.ToString()
                    xFileName = xFilePath & "\RETURNSTATUS_" & xPeriod & "_" & AssId & ".json"
                    Try
                        If My.Computer.FileSystem.FileExists(xFileName) Then My.Computer.FileSystem.DeleteFile(xFileName)
                    Catch
                    End Try
                    GetReturnStatus(xPeriod)
                    If My.Computer.FileSystem.FileExists(xFileName) Then
                        ' The log text joins CurrYear and CurrYear + 1 with no separator.
                        Logger("RETURN STATUS FOR FY " & CurrYear & (CurrYear + 1))
                        GDataModule.SaveReturnStatus(xFileName, AssId, True)
                        Logger("RETURN STATUS SAVES SUCCESSFULLY ...")
                    End If
                    If LogOFlag Then LogOut()
                Case "GSTR9"
                    xPeriod = "03" & (CurrYear + 1).ToString()
                    ' Unlike RETURNSTATUS, the earlier GSTR-9 summary file is not deleted before
                    ' GetGSTR9, so a file left by a previous run also passes the existence check
                    ' below.
                    xFileName = xFilePath & "\GSTR9_SUM_" & xPeriod & "_" & AssId & ".json"
                    GetGSTR9(xPeriod)

                    If My.Computer.FileSystem.FileExists(xFileName) Then
                        Try
                            ' xDelOldRecordFlag is set to True just before the IIf, so SaveGSTR9
                            ' always receives True, and the shared field keeps that value after
                            ' this branch ends.
                            xDelOldRecordFlag = True
                            Dim xResult As Boolean = GSTR9Imp.SaveGSTR9(xFileName, IIf(xDelOldRecordFlag, True, False))
                            If xResult Then Logger("GSTR-9 record(s) saved successfully ...")
                        Catch
                        End Try
                    End If
                    If LogOFlag Then LogOut()
                Case "GSTR3B"
                    Dim xGetFlag(12) As Boolean
                    afill(xGetFlag, False, 0)
                    'Get Return from Portal and save data ...
                    GotoReturnHome("https://services.gst.gov.in/services/auth/fowelcome", "https://return.gst.gov.in/returns/auth/dashboard")

                    ' Fetching runs in the order April to December with CurrYear, then January to
                    ' March with CurrYear + 1, and only for months ticked in xGetMonthArr.
                    For SelMonth As Integer = 4 To 12
                        If xGetMonthArr(SelMonth) = True Then
                            xPeriod = ToolModule.Padleft(SelMonth, 2, "0") & CurrYear.ToString()
                            ' The Boolean result of the fetch is stored under the month number. A
                            ' month never fetched keeps False and is skipped by the save loop.
                            xGetFlag(SelMonth) = GetGstr3B(xPeriod)
                        End If
                    Next
                    For SelMonth As Integer = 1 To 3
                        If xGetMonthArr(SelMonth) = True Then
                            xPeriod = ToolModule.Padleft(SelMonth, 2, "0") & (CurrYear + 1).ToString()
                            xGetFlag(SelMonth) = GetGstr3B(xPeriod)
                        End If
                    Next

                    'Save GSTR3B DATA ...
                    For SelMonth As Integer = 1 To 12
                        ' The save loop runs in calendar order from 1 to 12 and rebuilds each
                        ' period with the same year rule, so it looks for the files named for that
                        ' same period.
                        If xGetFlag(SelMonth) = True Then
                            ' The status (ARN), summary (SUM) and payment (PAY) files for a month
                            ' share one Try. An exception in an earlier save skips the later ones
                            ' for that month only. Each file is saved only if it exists.
                            Try
                                If SelMonth <= 3 Then
                                    xPeriod = ToolModule.Padleft(SelMonth, 2, "0") & (CurrYear + 1).ToString()
                                Else
                                    xPeriod = ToolModule.Padleft(SelMonth, 2, "0") & CurrYear.ToString()
                                End If
                                Logger("GSTR-3B DATA SAVING : " & xPeriod)
                                xFileName = xFilePath & "\GSTR3B_ARN_" & xPeriod & "_" & AssId & ".json"
                                If My.Computer.FileSystem.FileExists(xFileName) Then
                                    GSTR3BImp.SaveGST3BStatus(xFileName, SelMonth, True)
                                End If
                                xFileName = xFilePath & "\GSTR3B_SUM_" & xPeriod & "_" & AssId & ".json"
                                If My.Computer.FileSystem.FileExists(xFileName) Then
                                    GSTR3BImp.SaveGSTR3BData(xFileName, SelMonth, True)
                                End If
                                xFileName = xFilePath & "\GSTR3B_PAY_" & xPeriod & "_" & AssId & ".json"
                                If My.Computer.FileSystem.FileExists(xFileName) Then
                                    GSTR3BImp.SaveGSTR3BPayment(xFileName, SelMonth, True)
                                End If
                            Catch
                            End Try
                        End If
                    Next
                    If LogOFlag Then LogOut()
                Case "GSTR1"
                    Dim xGetFlag(12) As Boolean
                    afill(xGetFlag, False, 0)
                    'Get Return from Portal and save data ...
                    GotoReturnHome("https://services.gst.gov.in/services/auth/fowelcome", "https://return.gst.gov.in/returns/auth/dashboard")

                    ' Each month's fetch has its own Try, so a month that throws keeps its flag
                    ' False and the loop continues with the next month.
                    For SelMonth As Integer = 4 To 12
                        If xGetMonthArr(SelMonth) = True Then
                            Try
                                xPeriod = ToolModule.Padleft(SelMonth, 2, "0") & CurrYear.ToString()
                                xGetFlag(SelMonth) = GetGSTR1(xPeriod)
                            Catch
                            End Try
                        End If
                    Next
                    For SelMonth As Integer = 1 To 3
                        If xGetMonthArr(SelMonth) = True Then
                            Try
                                xPeriod = ToolModule.Padleft(SelMonth, 2, "0") & (CurrYear + 1).ToString()
                                xGetFlag(SelMonth) = GetGSTR1(xPeriod)
                            Catch
                            End Try
                        End If
                    Next

                    'Save GSTR1 DATA ...
                    Dim xAssPeriod As String = AssRetPeriod
                    ' AssRetPeriod is saved and forced to "M" for the whole save phase, then
                    ' restored after the loop. Every save inside the loop sits in a Try block, so
                    ' failures there do not bypass the restore.
                    AssRetPeriod = "M"
                    Logger("GSTR-1 : DATA SAVING : PROCESS START ...")
                    For SelMonth As Integer = 1 To 12
                        If xGetFlag(SelMonth) = True Then
                            Try
                                If SelMonth <= 3 Then
                                    xPeriod = ToolModule.Padleft(SelMonth, 2, "0") & (CurrYear + 1).ToString()
                                Else
                                    xPeriod = ToolModule.Padleft(SelMonth, 2, "0") & CurrYear.ToString()
                                End If
                                ' The party-GSTIN text starts empty and stays empty when the
                                ' PartyGSTIN file is absent or GSTR1PartyFileStr fails. The B2B,
                                ' CDNR, B2BA, CDNRA and summary savers for this month receive it,
                                ' while B2CL and CDNUR are given an empty string instead.
                                Dim xGSTR1PartyFile As String = ""
                                Try
                                    xFileName = xFilePath & "\PartyGSTIN_" & xPeriod & "_" & AssId & ".json"
                                    If My.Computer.FileSystem.FileExists(xFileName) Then
                                        xGSTR1PartyFile = GSTR1Imp.GSTR1PartyFileStr(xFileName)
                                    End If
                                Catch
                                End Try
                                ' The status file has its own Try, so a failure there does not
                                ' stop the section saves that follow.
                                Try
                                    xFileName = xFilePath & "\GSTR1_ARN_" & xPeriod & "_" & AssId & ".json"
                                    If My.Computer.FileSystem.FileExists(xFileName) Then
                                        Logger("GSTR-1 : DATA SAVING : STATUS : " & xPeriod)
                                        GSTR1Imp.SaveGST1Status(xFileName, SelMonth, True, lblLoginMsg)
                                    End If
                                Catch
                                End Try
                                ' The section files from here through SUMMARY share the month's
                                ' outer Try. Each one is saved only if it exists, and an exception
                                ' in one skips every later section of that same month.
                                xFileName = xFilePath & "\GSTR1_B2B_" & xPeriod & "_" & AssId & ".json"
                                If My.Computer.FileSystem.FileExists(xFileName) Then
                                    Logger("GSTR-1 : DATA SAVING : B2B : " & xPeriod)
                                    ' The fourth argument is False for the base sections and True
                                    ' for the amended ones further down. The same savers handle
                                    ' both kinds.
                                    GSTR1Imp.SaveGSTR1_B2B(xFileName, SelMonth, True, False, pgBar, lblLoginMsg, lblCnt, xGSTR1PartyFile, Nothing)
                                End If
                                xFileName = xFilePath & "\GSTR1_B2CL_" & xPeriod & "_" & AssId & ".json"
                                If My.Computer.FileSystem.FileExists(xFileName) Then
                                    Logger("GSTR-1 : DATA SAVING : B2CL : " & xPeriod)
                                    GSTR1Imp.SaveGSTR1_B2CL(xFileName, SelMonth, True, False, pgBar, lblLoginMsg, lblCnt, "", Nothing)
                                End If
                                xFileName = xFilePath & "\GSTR1_B2CS_" & xPeriod & "_" & AssId & ".json"
                                If My.Computer.FileSystem.FileExists(xFileName) Then
                                    Logger("GSTR-1 : DATA SAVING : B2CS : " & xPeriod)
                                    GSTR1Imp.SaveGSTR1_B2CS(xFileName, SelMonth, True, False, pgBar, lblLoginMsg, lblCnt)
                                End If
                                xFileName = xFilePath & "\GSTR1_EXP_" & xPeriod & "_" & AssId & ".json"
                                If My.Computer.FileSystem.FileExists(xFileName) Then
                                    Logger("GSTR-1 : DATA SAVING : EXP : " & xPeriod)
                                    GSTR1Imp.SaveGSTR1_EXP(xFileName, SelMonth, True, False, pgBar, lblLoginMsg, lblCnt)
                                End If
                                xFileName = xFilePath & "\GSTR1_CDNR_" & xPeriod & "_" & AssId & ".json"
                                If My.Computer.FileSystem.FileExists(xFileName) Then
                                    Logger("GSTR-1 : DATA SAVING : CDNR : " & xPeriod)
                                    GSTR1Imp.SaveGSTR1_CDNR(xFileName, SelMonth, True, False, pgBar, lblLoginMsg, lblCnt, xGSTR1PartyFile, Nothing)
                                End If
                                xFileName = xFilePath & "\GSTR1_CDNUR_" & xPeriod & "_" & AssId & ".json"
                                If My.Computer.FileSystem.FileExists(xFileName) Then
                                    Logger("GSTR-1 : DATA SAVING : CDNUR : " & xPeriod)
                                    GSTR1Imp.SaveGSTR1_CDNUR(xFileName, SelMonth, True, False, pgBar, lblLoginMsg, lblCnt, "", Nothing)
                                End If
                                xFileName = xFilePath & "\GSTR1_NIL_" & xPeriod & "_" & AssId & ".json"
                                If My.Computer.FileSystem.FileExists(xFileName) Then
                                    Logger("GSTR-1 : DATA SAVING : NIL : " & xPeriod)
                                    GSTR1Imp.SaveGSTR1_NIL(xFileName, SelMonth, True, pgBar, lblLoginMsg, lblCnt)
                                End If
                                xFileName = xFilePath & "\GSTR1_HSN_" & xPeriod & "_" & AssId & ".json"
                                If My.Computer.FileSystem.FileExists(xFileName) Then
                                    Logger("GSTR-1 : DATA SAVING : HSN : " & xPeriod)
                                    GSTR1Imp.SaveGSTR1_HSN(xFileName, SelMonth, True, pgBar, lblLoginMsg, lblCnt)
                                End If
                                xFileName = xFilePath & "\GSTR1_DOC_" & xPeriod & "_" & AssId & ".json"
                                If My.Computer.FileSystem.FileExists(xFileName) Then
                                    Logger("GSTR-1 : DATA SAVING : DOC : " & xPeriod)
                                    GSTR1Imp.SaveGSTR1_DOC(xFileName, SelMonth, True)
                                End If
                                ' The amendment sections reuse the base savers with the fourth
                                ' argument True: B2BA goes through SaveGSTR1_B2B, CDNRA through
                                ' SaveGSTR1_CDNR and B2CSA through SaveGSTR1_B2CS.
                                xFileName = xFilePath & "\GSTR1_B2BA_" & xPeriod & "_" & AssId & ".json"
                                If My.Computer.FileSystem.FileExists(xFileName) Then
                                    Logger("GSTR-1 : DATA SAVING : B2BA : " & xPeriod)
                                    GSTR1Imp.SaveGSTR1_B2B(xFileName, SelMonth, True, True, pgBar, lblLoginMsg, lblCnt, xGSTR1PartyFile, Nothing)
                                End If
                                xFileName = xFilePath & "\GSTR1_CDNRA_" & xPeriod & "_" & AssId & ".json"
                                If My.Computer.FileSystem.FileExists(xFileName) Then
                                    Logger("GSTR-1 : DATA SAVING : CDNRA : " & xPeriod)
                                    GSTR1Imp.SaveGSTR1_CDNR(xFileName, SelMonth, True, True, pgBar, lblLoginMsg, lblCnt, xGSTR1PartyFile, Nothing)
                                End If
                                xFileName = xFilePath & "\GSTR1_B2CSA_" & xPeriod & "_" & AssId & ".json"
                                If My.Computer.FileSystem.FileExists(xFileName) Then
                                    Logger("GSTR-1 : DATA SAVING : B2CSA : " & xPeriod)
                                    GSTR1Imp.SaveGSTR1_B2CS(xFileName, SelMonth, True, True, pgBar, lblLoginMsg, lblCnt)
                                End If
                                xFileName = xFilePath & "\GSTR1_SUMMARY_" & xPeriod & "_" & AssId & ".json"
                                If My.Computer.FileSystem.FileExists(xFileName) Then
                                    Logger("GSTR-1 : DATA SAVING : SUMMARY : " & xPeriod)
                                    ' Unlike the other savers, the month comes first and the file
                                    ' name second in this call.
                                    GSTR1Imp.SaveGSTR1_Summary(SelMonth, xFileName, True, pgBar, lblLoginMsg, lblCnt, xGSTR1PartyFile)
                                End If
                            Catch
                            End Try
                        End If
                        ' DoEvents runs once for every month, including months with no fetched
                        ' data, so the form can repaint the progress bar and labels between
                        ' months.
                        System.Windows.Forms.Application.DoEvents()
                    Next
                    Logger("GSTR-1 : DATA SAVING COMPLETED SUCCESSFULLY ...")
                    AssRetPeriod = xAssPeriod
                    If LogOFlag Then LogOut()
                Case "GSTR2A"
                    ' This branch fetches without calling GotoReturnHome first. Each month's fetch
                    ' sits in its own Try, so a failing month only leaves its flag False.
                    Dim xGetFlag(12) As Boolean
                    afill(xGetFlag, False, 0)
                    'Get Return from Portal and save data ...

                    For SelMonth As Integer = 4 To 12
                        If xGetMonthArr(SelMonth) = True Then
                            Try
                                xPeriod = ToolModule.Padleft(SelMonth, 2, "0") & CurrYear.ToString()
                                xGetFlag(SelMonth) = GetGSTR2A(xPeriod)
                            Catch
                            End Try
                        End If
                    Next
                    For SelMonth As Integer = 1 To 3
                        If xGetMonthArr(SelMonth) = True Then
                            Try
                                xPeriod = ToolModule.Padleft(SelMonth, 2, "0") & (CurrYear + 1).ToString()
                                xGetFlag(SelMonth) = GetGSTR2A(xPeriod)
                            Catch
                            End Try
                        End If
                    Next

                    'Save GSTR2A DATA ...
                    Dim xAssPeriod As String = AssRetPeriod
                    ' As in the GSTR1 branch, AssRetPeriod is forced to "M" while saving and
                    ' restored after the loop.
                    AssRetPeriod = "M"
                    For SelMonth As Integer = 1 To 12
                        If xGetFlag(SelMonth) = True Then
                            Try
                                If SelMonth <= 3 Then
                                    xPeriod = ToolModule.Padleft(SelMonth, 2, "0") & (CurrYear + 1).ToString()
                                Else
                                    xPeriod = ToolModule.Padleft(SelMonth, 2, "0") & CurrYear.ToString()
                                End If
                                ' Each file prefix maps to one saver. ISD, TDS, TCS, IMPG and
                                ' IMPGSEZ all go through SaveGSTR2A_Other, with the section code
                                ' passed as text. All nine files of a month share one Try, so a
                                ' failure stops only the rest of that month.
                                xFileName = xFilePath & "\GSTR2A_B2B_" & xPeriod & "_" & AssId & ".json"
                                If My.Computer.FileSystem.FileExists(xFileName) Then
                                    Logger("GSTR-2A : B2B DATA SAVING : " & xPeriod)
                                    GSTR2AImp.SaveGSTR2A_B2B(xFileName, SelMonth, True, False, pgBar, lblLoginMsg, lblCnt)
                                End If
                                xFileName = xFilePath & "\GSTR2A_CDN_" & xPeriod & "_" & AssId & ".json"
                                If My.Computer.FileSystem.FileExists(xFileName) Then
                                    Logger("GSTR-2A : CDN DATA SAVING : " & xPeriod)
                                    GSTR2AImp.SaveGSTR2A_CDNR(xFileName, SelMonth, True, False, pgBar, lblLoginMsg, lblCnt)
                                End If
                                xFileName = xFilePath & "\GSTR2A_B2BA_" & xPeriod & "_" & AssId & ".json"
                                If My.Computer.FileSystem.FileExists(xFileName) Then
                                    Logger("GSTR-2A : B2BA DATA SAVING : " & xPeriod)
                                    GSTR2AImp.SaveGSTR2A_B2B(xFileName, SelMonth, True, True, pgBar, lblLoginMsg, lblCnt)
                                End If
                                xFileName = xFilePath & "\GSTR2A_CDNA_" & xPeriod & "_" & AssId & ".json"
                                If My.Computer.FileSystem.FileExists(xFileName) Then
                                    Logger("GSTR-2A : CDNA DATA SAVING : " & xPeriod)
                                    GSTR2AImp.SaveGSTR2A_CDNR(xFileName, SelMonth, True, False, pgBar, lblLoginMsg, lblCnt)
                                End If
                                xFileName = xFilePath & "\GSTR2A_ISD_" & xPeriod & "_" & AssId & ".json"
                                If My.Computer.FileSystem.FileExists(xFileName) Then
                                    Logger("GSTR-2A : ISD DATA SAVING : " & xPeriod)
                                    GSTR2AImp.SaveGSTR2A_Other(xFileName, SelMonth, "ISD", True, False, pgBar, lblLoginMsg, lblCnt)
                                End If
                                xFileName = xFilePath & "\GSTR2A_TDS_" & xPeriod & "_" & AssId & ".json"
                                If My.Computer.FileSystem.FileExists(xFileName) Then
                                    Logger("GSTR-2A : TDS DATA SAVING : " & xPeriod)
                                    GSTR2AImp.SaveGSTR2A_Other(xFileName, SelMonth, "TDS", True, False, pgBar, lblLoginMsg, lblCnt)
                                End If
                                xFileName = xFilePath & "\GSTR2A_TCS_" & xPeriod & "_" & AssId & ".json"
                                If My.Computer.FileSystem.FileExists(xFileName) Then
                                    Logger("GSTR-2A : TCS DATA SAVING : " & xPeriod)
                                    GSTR2AImp.SaveGSTR2A_Other(xFileName, SelMonth, "TCS", True, False, pgBar, lblLoginMsg, lblCnt)
                                End If
                                xFileName = xFilePath & "\GSTR2A_IMPG_" & xPeriod & "_" & AssId & ".json"
                                If My.Computer.FileSystem.FileExists(xFileName) Then
                                    Logger("GSTR-2A : IMPG DATA SAVING : " & xPeriod)
                                    GSTR2AImp.SaveGSTR2A_Other(xFileName, SelMonth, "IMPG", True, False, pgBar, lblLoginMsg, lblCnt)
                                End If
                                xFileName = xFilePath & "\GSTR2A_IMPGSEZ_" & xPeriod & "_" & AssId & ".json"
                                If My.Computer.FileSystem.FileExists(xFileName) Then
                                    Logger("GSTR-2A : IMPSEZ DATA SAVING : " & xPeriod)
                                    GSTR2AImp.SaveGSTR2A_Other(xFileName, SelMonth, "IMPGSEZ", True, False, pgBar, lblLoginMsg, lblCnt)
                                End If
                            Catch
                            End Try
                        End If
                    Next
                    Logger("GSTR-2A DATA SAVING COMPLETED SUCCESSFULLY ...")
                    AssRetPeriod = xAssPeriod
                    If LogOFlag Then LogOut()
                Case "GSTPROFILE"
                    GetProfile()
                    ' Nothing is saved unless GSMASTERS.MDB exists under DATAPATH. The profile
                    ' JSON files fetched by GetProfile stay on disk either way, and no
                    ' GotoReturnHome call is made in this branch.
                    If My.Computer.FileSystem.FileExists(DATAPATH & "\GSMASTERS.MDB") Then
                        Try
                            ' The Jet 4.0 OLE DB provider opens the database with the password
                            ' held in MYPassWord. The saves run only if the connection then
                            ' reports Open, and any exception sends control to the Catch below,
                            ' skipping the remaining saves and the close.
                            StructMGst.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DATAPATH & "\GSMASTERS.MDB;Jet OLEDB:Database Password=" & MYPassWord & ";")
                            If StructMGst.Con.State = ConnectionState.Open Then
                                xFileName = xFilePath & "\gstprofile_" & AssId & ".json"
                                If My.Computer.FileSystem.FileExists(xFileName) Then
                                    Logger("ASSESSEE : GST PROFILE DATA SAVING")
                                    ' Each profile file is saved only if it exists: the profile,
                                    ' then the business places, then the contacts. A missing file
                                    ' is skipped without a message.
                                    GSTProfle.SaveAssProfile(xFileName, AssId, True)
                                End If
                                xFileName = xFilePath & "\busplaces_" & AssId & ".json"
                                If My.Computer.FileSystem.FileExists(xFileName) Then
                                    Logger("ASSESSEE : BUSINESS PLACE DATA SAVING")
                                    GSTProfle.SaveAssPlaceofBusiness(xFileName, AssId, True)
                                End If
                                xFileName = xFilePath & "\contacts_" & AssId & ".json"
                                If My.Computer.FileSystem.FileExists(xFileName) Then
                                    Logger("ASSESSEE : CONTACT PERSON DATA SAVING")
                                    GSTProfle.SaveAssContacts(xFileName, AssId, True)
                                End If
                                ' The other-business-places file is only logged; no save call
                                ' follows for it.
                                xFileName = xFilePath & "\othbusplaces_" & AssId & ".json"
                                If My.Computer.FileSystem.FileExists(xFileName) Then
                                    Logger("ASSESSEE : OTHER BUSINESS PLACES DATA SAVING")
                                End If
                                ' After the saves, UpdtDBNullField is applied to the ASSESSEE rows
                                ' where TABID equals AssId on the GST masters connection. It is
                                ' then applied with an empty condition to three tables on
                                ' StructM.Con, which is a different connection that this branch
                                ' does not open.
                                MDBTool.UpdtDBNullField(StructMGst.Con, "ASSESSEE", "TABID=" & AssId)
                                MDBTool.UpdtDBNullField(StructM.Con, "ASSMASTER", "")
                                MDBTool.UpdtDBNullField(StructM.Con, "AKEYPERSON", "")
                                MDBTool.UpdtDBNullField(StructM.Con, "APRIMISES", "")
                                ' The connection is closed only on the path where it was opened,
                                ' and a failure to close is ignored.
                                Try
                                    StructMGst.CloseConnection(StructMGst)
                                Catch
                                End Try
                            End If
                        Catch
                        End Try
                    End If
                    If LogOFlag Then LogOut()
                Case "QRMPSTATUS"
                    ' For this label xPeriod holds a query string built from fy= CurrYear and
                    ' gstin= AssGSTIN instead of a period code.
                    xPeriod = "fy=" & CurrYear.ToString() & "&gstin=" & AssGSTIN
                    Try
                        GetQRMPStatus(xPeriod)
                    Catch
                    End Try
                    If LogOFlag Then LogOut()
                Case "GSTR2B"
                    Dim xGetFlag(12) As Boolean
                    afill(xGetFlag, False, 0)
                    'Get Return from Portal and save data ...
                    GotoReturnHome("https://services.gst.gov.in/services/auth/fowelcome", "https://return.gst.gov.in/returns/auth/dashboard")
                    For SelMonth As Integer = 4 To 12
                        If xGetMonthArr(SelMonth) = True Then
                            Try
                                xPeriod = ToolModule.Padleft(SelMonth, 2, "0") & CurrYear.ToString()
                                ' The second argument is passed as an empty string, and a month
                                ' whose fetch throws keeps its flag False.
                                xGetFlag(SelMonth) = GetGstr2b(xPeriod, "")
                            Catch ex As Exception
                            End Try
                        End If
                    Next
                    For SelMonth As Integer = 1 To 3
                        If xGetMonthArr(SelMonth) = True Then
                            Try
                                xPeriod = ToolModule.Padleft(SelMonth, 2, "0") & (CurrYear + 1).ToString()
                                xGetFlag(SelMonth) = GetGstr2b(xPeriod, "")
                            Catch
                            End Try
                        End If
                    Next

                    'Save GSTR2B DATA ...
                    For SelMonth As Integer = 4 To 12
                        ' Saving runs in two passes, April to December with CurrYear and then
                        ' January to March with CurrYear + 1, in the same order as the fetch. Each
                        ' month has its own Try, so one failed import does not stop the others.
                        If xGetFlag(SelMonth) = True Then
                            Try
                                xPeriod = ToolModule.Padleft(SelMonth, 2, "0") & CurrYear.ToString()
                                Logger("GSTR-2B DATA SAVING  : " & xPeriod)
                                xFileName = xFilePath & "\GSTR2B_" & xPeriod & "_" & AssId & ".json"
                                If My.Computer.FileSystem.FileExists(xFileName) Then
                                    GSTR2BImp.GSTR2BJSonImport(xFileName, SelMonth, True, pgBar, lblLoginMsg, False)
                                End If
                            Catch
                            End Try
                        End If
                    Next
                    For SelMonth As Integer = 1 To 3
                        If xGetFlag(SelMonth) = True Then
                            Try
                                xPeriod = ToolModule.Padleft(SelMonth, 2, "0") & (CurrYear + 1).ToString()
                                Logger("GSTR-2B DATA SAVING  : " & xPeriod)
                                xFileName = xFilePath & "\GSTR2B_" & xPeriod & "_" & AssId & ".json"
                                If My.Computer.FileSystem.FileExists(xFileName) Then
                                    GSTR2BImp.GSTR2BJSonImport(xFileName, SelMonth, True, pgBar, lblLoginMsg, False)
                                End If
                            Catch
                            End Try
                        End If
                    Next
                    Logger("GSTR-2B DATA SAVING COMPLETED SUCCESSFULLY ...")
                    If LogOFlag Then LogOut()
                Case "GSTR2BQ"
                    GotoReturnHome("https://services.gst.gov.in/services/auth/fowelcome", "https://return.gst.gov.in/returns/auth/dashboard")
                    ' This label fetches a single fixed literal period, not one derived from
                    ' GSTMonthStr or CurrYear, and saves nothing.
                    GetGstr2b("092021", "")
                    If LogOFlag Then LogOut()
                Case "CASHCREDIT3BBALANCE"
                    ' The month from GSTMonthStr is used only by the save call. The fetch is given
                    ' empty date strings, and the balance file name carries no period.
                    Dim xSelMonth As Integer = Val(GSTMonthStr)
                    xPeriod = CurrYear.ToString()
                    GotoReturnHome("https://services.gst.gov.in/services/auth/fowelcome", "https://return.gst.gov.in/returns/auth/dashboard")
                    Logger("CASH BALANCE DATA SAVING ...")
                    GetCashCredit3BBalance("", "", False)
                    Try
                        xFileName = xFilePath & "\CashCredit3BBalance_" & AssId & ".json"
                        If My.Computer.FileSystem.FileExists(xFileName) Then GDataModule.SaveCashCredit3BBalance(xFileName, xSelMonth)
                    Catch
                    End Try
                    If LogOFlag Then LogOut()
                Case "CASHBALANCE"
                    xPeriod = CurrYear.ToString()
                    GotoReturnHome("https://services.gst.gov.in/services/auth/fowelcome", "https://return.gst.gov.in/returns/auth/dashboard")
                    Logger("CASH BALANCE DATA SAVING ...")
                    ' CASHBALANCE, ITCBALANCE and CASHITCBALANCE each read one balance file named
                    ' only with AssId. Each passes a different numeric third argument to
                    ' SaveCashITCBalance, and any save failure is swallowed.
                    GetCashLedger("", "", True)
                    Try
                        xFileName = xFilePath & "\CashBalance_" & AssId & ".json"
                        If My.Computer.FileSystem.FileExists(xFileName) Then GDataModule.SaveCashITCBalance(xFileName, True, 11)
                    Catch
                    End Try
                    If LogOFlag Then LogOut()
                Case "ITCBALANCE"
                    xPeriod = CurrYear.ToString()
                    GotoReturnHome("https://services.gst.gov.in/services/auth/fowelcome", "https://return.gst.gov.in/returns/auth/dashboard")
                    GetCreditLedger("", "", True)
                    Try
                        xFileName = xFilePath & "\ITCBalance_" & AssId & ".json"
                        If My.Computer.FileSystem.FileExists(xFileName) Then GDataModule.SaveCashITCBalance(xFileName, True, 12)
                    Catch
                    End Try
                    If LogOFlag Then LogOut()
                Case "CASHITCBALANCE"
                    xPeriod = CurrYear.ToString()
                    xFileName = xFilePath & "\CashITCBalance_" & AssId & ".json"
                    GotoReturnHome("https://services.gst.gov.in/services/auth/fowelcome", "https://return.gst.gov.in/returns/auth/dashboard")
                    GetCashITCBalance("", "", True)
                    Try
                        xFileName = xFilePath & "\CashITCBalance_" & AssId & ".json"
                        If My.Computer.FileSystem.FileExists(xFileName) Then GDataModule.SaveCashITCBalance(xFileName, True, 5)
                    Catch
                    End Try
                    ' The result is shown in frmShowDetail as a modal dialog unless xMultiOption
                    ' is "Y". SrcFile is set to the expected path even when the fetch produced no
                    ' file, because xFileName is assigned whether or not the file exists.
                    If xMultiOption <> "Y" Then
                        My.Forms.frmShowDetail.SrcFile = xFileName
                        My.Forms.frmShowDetail.ShowDialog()
                    End If
                    If LogOFlag Then LogOut()
                Case "CASHLEDGER"
                    xPeriod = CurrYear.ToString()
                    ' Ledger file names carry CurrYear, not the date range in dtFromStr and
                    ' dtToStr, so runs for different ranges in the same year look for the same
                    ' file name.
                    xFileName = xFilePath & "\CashLedger_" & CurrYear & "_" & AssId & ".json"
                    GotoReturnHome("https://services.gst.gov.in/services/auth/fowelcome", "https://return.gst.gov.in/returns/auth/dashboard")
                    GetCashLedger(dtFromStr, dtToStr, False)
                    Logger("CASH LEDGER DATA SAVING ...")
                    If My.Computer.FileSystem.FileExists(xFileName) Then
                        xDelOldRecordFlag = True
                        ' xDelOldRecordFlag is set just before the call, so the saver always
                        ' receives True. The count it returns is only logged.
                        Dim xRecCnt As Integer = GDataModule.SaveCashLedger(xFileName, IIf(xDelOldRecordFlag, True, False))
                        Logger("Cash Ledger : Total " & xRecCnt & " record(s) saved successfully ...")
                    End If
                    If LogOFlag Then LogOut()
                Case "CREDITLEDGER"
                    xPeriod = CurrYear.ToString()
                    xFileName = xFilePath & "\CreditLedger_" & CurrYear & "_" & AssId & ".json"
                    GotoReturnHome("https://services.gst.gov.in/services/auth/fowelcome", "https://return.gst.gov.in/returns/auth/dashboard")
                    GetCreditLedger(dtFromStr, dtToStr, False)
                    Logger("CREDIT LEDGER DATA SAVING ...")
                    If My.Computer.FileSystem.FileExists(xFileName) Then
                        xDelOldRecordFlag = True
                        Dim xRecCnt As Integer = GDataModule.SaveCreditLedger(xFileName, IIf(xDelOldRecordFlag, True, False))
                        Logger("Credit Ledger : Total " & xRecCnt & " record(s) saved successfully ...")
                    End If
                    If LogOFlag Then LogOut()
                Case "LIABILITYLEDGER"
                    xPeriod = CurrYear.ToString()
                    xFileName = xFilePath & "\LiabilityLedger_" & CurrYear & "_" & AssId & ".json"
                    GotoReturnHome("https://services.gst.gov.in/services/auth/fowelcome", "https://return.gst.gov.in/returns/auth/dashboard")
                    ' The ledger's end period comes from dtToStr. If that date is not the last day
                    ' of its month, the end steps back to the previous whole month, and January
                    ' wraps to December of the year before. A to-date of 15/01/Y gives "12" with
                    ' Y-1, while 31/01/Y stays "01" with Y.
                    Dim xMon As Integer = ToolModule.GetMon(dtToStr, False), xYr As Integer = ToolModule.GetYear(dtToStr, False)
                    If Not ToolModule.GetDay(dtToStr, False) = ToolModule.GetLastDayOfMon(dtToStr, False) Then
                        If xMon = 1 Then
                            xMon = 12
                            xYr -= 1
                        Else
                            xMon -= 1
                        End If
                    End If
                    Dim xFinToDt As String = ToolModule.Padleft(xMon, 2, "0") & xYr
                    ' The start period is always April of CurrYear, "04" followed by CurrYear,
                    ' whatever dtFromStr holds.
                    GetLibilityLedger("04" & CurrYear, xFinToDt)
                    Logger("LIABILITY LEDGER DATA SAVING ...")
                    If My.Computer.FileSystem.FileExists(xFileName) Then
                        xDelOldRecordFlag = True
                        Dim xRecCnt As Integer = GDataModule.SaveLiabilityLedger(xFileName, IIf(xDelOldRecordFlag, True, False))
                        Logger("Liability Ledger : Total " & xRecCnt & " record(s) saved successfully ...")
                    End If
                    If LogOFlag Then LogOut()
                Case "ALLREPORTS"
                    xPeriod = CurrYear.ToString()
                    ' The combined reports file is named with CurrYear, and that same value is
                    ' passed to GetAllreports as its period.
                    xFileName = xFilePath & "\ALLReports_" & xPeriod & "_" & AssId & ".json"
                    GotoReturnHome("https://services.gst.gov.in/services/auth/fowelcome", "https://return.gst.gov.in/returns/auth/dashboard")
                    GetAllreports(xPeriod, "")
                    Logger("TAX LIABILITIES AND ITC COMPARISON : DATA SAVING ...")
                    If My.Computer.FileSystem.FileExists(xFileName) Then
                        xDelOldRecordFlag = True
                        Dim xRecCnt As Integer = GDataModule.SaveAllReports(xFileName, IIf(xDelOldRecordFlag, True, False))
                        Logger("AllReports : Total " & xRecCnt & " record(s) saved successfully ...")
                    End If
                    If LogOFlag Then LogOut()
                Case "CHALLANHISTORY"
                    xFileName = xFilePath & "\ChallanHistory_" & CurrYear & "_" & AssId & ".json"
                    ' A date string that is blank, "//", "--" or not exactly ten characters long
                    ' falls back to the year bounds: 01/04 of CurrYear for the start and 31/03 of
                    ' CurrYear + 1 for the end. The + is evaluated before &, so the end year is
                    ' the sum and not CurrYear followed by "1".
                    Dim StartDt As String = IIf(dtFromStr.Trim = "" Or dtFromStr.Trim = "//" Or dtFromStr.Trim = "--" Or dtFromStr.Trim.Length <> 10, "01/04/" & CurrYear, dtFromStr), EndDt As String = IIf(dtToStr.Trim = "" Or dtToStr.Trim = "//" Or dtToStr.Trim = "--" Or dtToStr.Trim.Length <> 10, "31/03/" & CurrYear + 1, dtToStr)
                    ' An end date that lies after today, judged by the sign GetDateDifference
                    ' returns, is pulled back to today's date in the same entry format.
                    If ToolModule.GetDateDifference(EndDt, DateTool.GetDateInEntryFormat(Now.Date, True), False) < 0 Then EndDt = DateTool.GetDateInEntryFormat(Now.Date, True)
                    ' xMorethanYrFlag is False for the first request of the run and True for every
                    ' later one.
                    Dim xToDt As Date = Nothing, xMorethanYrFlag As Boolean = False, StartDtDiff As Integer = 0
                    ' The range is fetched in pieces of at most 181 days, counting both ends. With
                    ' a difference of 400 days the calls cover days 0 to 180, then 181 to 361,
                    ' then 362 to the end; the last piece takes the Else path and leaves the loop.
                    StartDtDiff = ToolModule.GetDateDifference(StartDt, EndDt, False)
                    Do
                        If StartDtDiff > 0 Then
                            Try
                                ' When more than 180 days remain, a piece ends at StartDt + 180
                                ' and the next piece starts the day after, so consecutive pieces
                                ' neither overlap nor leave gaps.
                                If StartDtDiff > 180 Then
                                    xToDt = ConvToDt(StartDt).AddDays(180)
                                    ' GotoReturnHome is called before each piece, not once for the
                                    ' whole branch.
                                    GotoReturnHome("https://services.gst.gov.in/services/auth/fowelcome", "https://return.gst.gov.in/returns/auth/dashboard")
                                    GetChallanHistory(StartDt, DateTool.GetDateInEntryFormat(xToDt, True), xMorethanYrFlag)
                                    StartDt = DateTool.GetDateInEntryFormat(xToDt.AddDays(1), True)
                                    xMorethanYrFlag = True
                                Else
                                    GotoReturnHome("https://services.gst.gov.in/services/auth/fowelcome", "https://return.gst.gov.in/returns/auth/dashboard")
                                    GetChallanHistory(StartDt, EndDt, xMorethanYrFlag)
                                    Exit Do
                                End If
                                StartDtDiff = ToolModule.GetDateDifference(StartDt, EndDt, False)
                            Catch
                            End Try
                        Else
                            ' A difference of zero or less makes no request at all, so a range
                            ' whose start equals its end, or lies after it, fetches nothing.
                            Exit Do
                        End If
                    Loop
                    If My.Computer.FileSystem.FileExists(xFileName) Then
                        Try
                            Dim xFileData As String = My.Computer.FileSystem.ReadAllText(xFileName)
                            ' The file can hold JSON arrays placed back to back. Replacing "]["
                            ' with "," merges them, so text like [a][b] becomes [a,b]. The merged
                            ' text is written back to the file before the CPINs are read and
                            ' before the save below.
                            xFileData = xFileData.Replace("][", ",")
                            My.Computer.FileSystem.WriteAllText(xFileName, xFileData, False)

                            'Call Collect CPIN Detail based upon Saved File ...
                            Try
                                ' CPINs are taken from the merged text. Detail is fetched for each
                                ' one, with the second argument False only for index 0 and True
                                ' for all later ones. Each CPIN has its own Try, so one failure
                                ' does not stop the rest.
                                Dim CPinArr As ArrayList = GetCPinArr(xFileData)
                                If CPinArr.Count > 0 Then
                                    For I As Integer = 0 To CPinArr.Count - 1
                                        Try
                                            GetChallanCPINDetail(CPinArr(I), IIf(I = 0, False, True))
                                        Catch
                                        End Try
                                    Next
                                End If
                            Catch
                            End Try
                        Catch
                        End Try
                    End If
                    Logger("CHALLAN HISTORY : DATA SAVING ...")
                    ' The save is checked separately, so it runs whenever the file exists, whether
                    ' or not the merge and CPIN steps above succeeded.
                    If My.Computer.FileSystem.FileExists(xFileName) Then
                        xDelOldRecordFlag = True
                        Dim xRecCnt As Integer = GDataModule.SaveChallanHistory(xFileName, IIf(xDelOldRecordFlag, True, False))
                        Logger("Challan History : Total " & xRecCnt & " record(s) saved successfully ...")
                    End If
                    If LogOFlag Then LogOut()
            End Select
        Catch
        End Try
    End Function
End Class
