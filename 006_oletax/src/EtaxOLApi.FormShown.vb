' When the form is first shown, it runs one job from an oletax.txt file and then closes itself. If
' isAccountFlag is not set, it first tries to open the password-protected MASTERS.mdb through
' StructM, and it records whether StructM.Con ended up open. isMultiAss picks the mode. In multi
' mode, a file under MAINUPDTPATH holds several records separated by "<end>", and each one is run
' in turn. In single mode, a file under ASSUPDTPATH holds one record, whose optional index 12
' carries a "?"-separated argument string that is parsed into CA* fields or ValueArr by
' OptionType. Either way, the shared fields are filled and the check boxes are enabled by
' substrings of OptionType before CallAssDataCollection is called.
Imports System.IO
Imports System.Windows.Forms
Imports System.Data
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Partial Public Class EtaxOLApi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All the work happens here rather than in Load, so the form is already visible while records
    ''' are processed. The handler ends by calling Close, whichever mode ran.
    ''' </summary>
    Private Sub EtaxOLApi_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim SourceFileName As String = ""

        ' With isAccountFlag set, MASTERS.mdb is not opened here, but the connection state below
        ' is still checked, so a connection opened elsewhere still sets StructMOpenFlag.
        If isAccountFlag = True Then
            GoTo SkipOpenMaster
        End If

        Try
            ' The database is opened only when the file exists. Any failure to build or open the
            ' connection is swallowed, and the later state check simply finds it not open.
            If My.Computer.FileSystem.FileExists(DATAPATH & "\MASTERS.mdb") = True Then
                'Open Connection
                StructM.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DATAPATH & "\MASTERS.mdb;Jet OLEDB:Database Password=" & MYPassWord & ";")

                'check desination folder contails mdb file and file is opening or not
                If StructM.Con.State = ConnectionState.Closed Then
                    StructM.Con.Open()
                End If
            End If
        Catch ex As Exception

        End Try
SkipOpenMaster:
        ' Any exception from reading the connection state is swallowed, leaving StructMOpenFlag as
        ' it was.
        Try
            If StructM.Con.State = ConnectionState.Open Then
                StructMOpenFlag = True
            End If
        Catch ex As Exception

        End Try

        ' Multi mode: one file holds several records, and each record is run through
        ' CallAssDataCollection in order.
        If isMultiAss = True Then
            lblCnt.Visible = True
            SourceFileName = MAINUPDTPATH & "\oletax.txt"
            If My.Computer.FileSystem.FileExists(SourceFileName) = False Then
                ' Style 16 shows the critical icon. End then stops the whole application at once,
                ' so no later code and no Close run.
                MsgBox("Invalid Source ...", 16, "EASYOFFICE ONLINE TOOL")
                End
            End If
            Dim FileNameStr As String = System.IO.File.ReadAllText(SourceFileName)
            ' StringSplitOptions.None keeps empty pieces. Text after the last "<end>" becomes a
            ' final piece that normally has too few lines and is skipped by the length check
            ' below.
            Dim ChkArr() As String = FileNameStr.Split(New String() {"<end>"}, StringSplitOptions.None)
            Dim EpayFlag As Boolean = False
            For i As Integer = 0 To ChkArr.Length - 1
                ' The total shown is the piece count less one. For example, three records each
                ' followed by "<end>" split into four pieces, so the label reads "1/3" for the
                ' first record.
                lblCnt.Text = i + 1 & "/" & ChkArr.Length - 1
                lblCnt.Update()
                Try
                    SourceFileName = ChkArr(i)
                    ' Splitting on CR alone leaves the LF of a CRLF pair at the start of each
                    ' following line, and that LF is passed to DeConv2SecText as is.
                    Dim tmpArr() As String = SourceFileName.Split(vbCr)
                    For j As Integer = 0 To tmpArr.Length - 1
                        Try
                            ' If conversion fails, ERR-001 shows the line index and its raw text,
                            ' and the unconverted line stays in the array, so processing continues
                            ' with it.
                            tmpArr(j) = DeConv2SecText(tmpArr(j))
                        Catch ex As Exception
                            MsgBox("ERR-001 : " & j & "_" & tmpArr(j) & Err.Description, MsgBoxStyle.Exclamation, "ONLINE EASYOFFICE TOOL")
                        End Try
                    Next
                    Try
                        ' Index 0 is not used as a field. Index 10 is optional, so a record
                        ' needs at least 10 lines to reach CallAssDataCollection. Shorter
                        ' records, including the empty last piece, are skipped without a message.
                        If tmpArr.Length > 9 Then
                            AssUserId = tmpArr(1)
                            AssUserPass = tmpArr(2)
                            AssId = tmpArr(3)
                            AssPAN = tmpArr(4)
                            ' An empty PAN falls back to the user id.
                            If AssPAN.Trim = "" Then AssPAN = AssUserId
                            AssName = tmpArr(5)
                            Try
                                AssStatus = tmpArr(6)
                            Catch ex As Exception

                            End Try

                            AssDOB = tmpArr(7)
                            OptionType = tmpArr(8)
                            xMultiOption = tmpArr(9)
                            Try
                                ' Index 10 is optional. Without it, xDelOldRecordFlag keeps
                                ' whatever value the previous record or earlier code left.
                                xDelOldRecordFlag = tmpArr(10)
                            Catch ex As Exception

                            End Try
                            ' Both branches do the same thing: index 11, when present, becomes
                            ' xTargetFile. Otherwise xTargetFile keeps its earlier value.
                            If OptionType = "UPLOAD3CD" Then
                                Try
                                    xTargetFile = tmpArr(11)
                                Catch ex As Exception

                                End Try

                            Else
                                Try
                                    xTargetFile = tmpArr(11)
                                Catch ex As Exception

                                End Try

                            End If
                            CurrYear = AssYear - 1
                            Try

                                ' The check boxes are set up only once per run, from the first
                                ' record that gets this far. Later records reuse that setup even
                                ' if their OptionType differs.
                                If EpayFlag = False Then
                                    ' The matches are substring tests, so one OptionType can
                                    ' enable several boxes. For example, "TDSRETURNSTATUS" also
                                    ' contains "RETURNSTATUS" and enables chkRSDone and chkRHDone.
                                    chkRSDone.Enabled = IIf(OptionType.IndexOf("RETURNSTATUS") >= 0, True, False)
                                    chkRHDone.Enabled = IIf(OptionType.IndexOf("RETURNSTATUS") >= 0, True, False)
                                    chkProfileDone.Enabled = IIf(OptionType.IndexOf("ASSPROFILE") >= 0, True, False)
                                    chk26ASTextDone.Enabled = IIf(OptionType.IndexOf("FORM26AS") >= 0, True, False)
                                    chkAISJson.Enabled = IIf(OptionType.IndexOf("AISDATA") >= 0, True, False)
                                    chkTISJson.Enabled = IIf(OptionType.IndexOf("TISDATA") >= 0, True, False)
                                    chkITRVDone.Enabled = IIf(OptionType.IndexOf("ITRV") >= 0, True, False)
                                    chkFORMDone.Enabled = IIf(OptionType.IndexOf("ITRFORM") >= 0, True, False)
                                    chkJSONDone.Enabled = IIf(OptionType.IndexOf("ITRJSON") >= 0, True, False)
                                    chkCSI.Enabled = IIf(OptionType.IndexOf("CSIFILE") >= 0, True, False)
                                    chkTDSReturnStatus.Enabled = IIf(OptionType.IndexOf("TDSRETURNSTATUS") >= 0, True, False)
                                    chkTDSPaymentHistory.Enabled = IIf(OptionType.IndexOf("TDSPAYMENTHISTORY") >= 0, True, False)
                                    chkTaxPaymentHistory.Enabled = IIf(OptionType.IndexOf("TAXPAYMENTHISTORY") >= 0, True, False)
                                    chkAadharPAN.Enabled = IIf(OptionType.IndexOf("AADHARPAN") >= 0, True, False)
                                    chkDSCStatus.Enabled = IIf(OptionType.IndexOf("DSCSTATUS") >= 0, True, False)
                                    chkIntimation.Enabled = IIf(OptionType.IndexOf("ORDERINTIM") >= 0, True, False)
                                    chkUploadITR.Enabled = IIf(OptionType.IndexOf("UPLOADITR") >= 0, True, False)
                                    chkPrefillJSON.Enabled = IIf(OptionType.IndexOf("PREFILLJSON") >= 0, True, False)
                                    chkEVerifyOnly.Enabled = IIf(OptionType.IndexOf("EVERIFYONLY") >= 0, True, False)
                                    ' When OptionType matches several of these tests, all of them
                                    ' run, and chkADDCA keeps the text from the last match. ADDCA
                                    ' alone leaves the text set at design time.
                                    If OptionType.IndexOf("ADDCA") >= 0 Then
                                        chkADDCA.Visible = True
                                        chkADDCA.Enabled = True
                                        chkADDCA.BringToFront()
                                    End If
                                    If OptionType.IndexOf("ASSIGNFORM2CA") >= 0 Then
                                        chkADDCA.Visible = True
                                        chkADDCA.Enabled = True
                                        chkADDCA.Text = "Assign Form"
                                        chkADDCA.BringToFront()
                                    End If

                                    If OptionType.IndexOf("GETADTFROMLIST") >= 0 Then
                                        chkADDCA.Visible = True
                                        chkADDCA.Enabled = True
                                        chkADDCA.Text = "Applicable Form"
                                        chkADDCA.BringToFront()
                                    End If
                                    If OptionType.IndexOf("UPLOAD3CD") >= 0 Then
                                        chkADDCA.Visible = True
                                        chkADDCA.Enabled = True
                                        chkADDCA.Text = "Upload 3CD"
                                        chkADDCA.BringToFront()
                                    End If
                                    If OptionType.IndexOf("EPROCEEDING") >= 0 Then
                                        chkRSDone.Visible = True
                                        chkRSDone.Enabled = True
                                        chkRSDone.Text = "EPROCEEDING"
                                        chkRSDone.BringToFront()
                                    End If

                                    ' EpayFlag is set only when every step above succeeded. After
                                    ' an exception, the next record tries the setup again.
                                    EpayFlag = True
                                End If

                            Catch ex As Exception

                            End Try
                            ' The question is asked at most once after a Yes, because
                            ' ProfileUpdateinAssMaster then stays True. After a No, it is asked
                            ' again for the next record that contains ASSPROFILE.
                            If OptionType.IndexOf("ASSPROFILE") >= 0 And ProfileUpdateinAssMaster = False Then
                                If MsgBox("Would you like to update collected Assessee's Profile Data in Assessee Master Database ?" & vbCrLf & vbCrLf & "(Request you to verify profile data after Import in case of 'Yes')", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "COLLECT AND UPDATE") = MsgBoxResult.Yes Then
                                    ProfileUpdateinAssMaster = True
                                End If
                            End If
                            ' CallAssDataCollection runs once per record, after all the shared
                            ' fields for that record have been assigned above.
                            CallAssDataCollection()
                        End If
                    Catch ex As Exception
                        ' ERR-003 covers failures while reading fields or running collection for
                        ' one record. The loop then moves on to the next record.
                        MsgBox("ERR-003 : " & Err.Description, MsgBoxStyle.Exclamation, "ONLINE EASYOFFICE TOOL")
                    End Try

                Catch ex As Exception
                    ' ERR-002 covers failures outside that inner block for this piece. The loop
                    ' still continues.
                    MsgBox("ERR-002 : " & Err.Description, MsgBoxStyle.Exclamation, "ONLINE EASYOFFICE TOOL")
                End Try
            Next
        Else
            ' This test runs before OptionType is read from the file below, so it uses whatever
            ' value OptionType already holds.
            If OptionType.IndexOf("EPROCEEDING") >= 0 Then
                chkRSDone.Visible = True
                chkRSDone.Enabled = True
                chkRSDone.Text = "EPROCEEDING"
                chkRSDone.BringToFront()
            End If


            lblCnt.Visible = False
            SourceFileName = ASSUPDTPATH & "\oletax.txt"
            If My.Computer.FileSystem.FileExists(SourceFileName) = False Then
                MsgBox("Invalid Source ...", 16, "EASYOFFICE ONLINE TOOL")
                End
            End If
            ' ReadAllLines splits on any line break style, so unlike multi mode no stray LF
            ' remains on the lines.
            Dim FileNameStr As String() = System.IO.File.ReadAllLines(SourceFileName)
            Dim TargetStr As String = ""
            Dim CmdArgStr As String = ""
            Dim FPath As String = ""
            For i As Integer = 0 To FileNameStr.Length - 1
                Try
                    ' The raw text at indexes 11 and 12 is captured before DeConv2SecText changes
                    ' the array. Those unconverted values are used later for the upload options.
                    If i = 11 Then FPath = FileNameStr(i)
                Catch ex As Exception

                End Try
                Try
                    If i = 12 Then CmdArgStr = FileNameStr(i)
                Catch ex As Exception

                End Try
                ' This conversion has no Try of its own. A failure here leaves the handler
                ' altogether, without the messages or the Close call below.
                FileNameStr(i) = DeConv2SecText(FileNameStr(i))
            Next

            Try

                ' If the file has fewer lines, the first missing index throws. The remaining
                ' assignments in this block are skipped silently, and those fields keep their
                ' earlier values.
                Try
                    AssUserId = FileNameStr(1)
                    AssUserPass = FileNameStr(2)
                    Try
                        AssId = FileNameStr(3)
                    Catch ex As Exception

                    End Try

                    AssPAN = FileNameStr(4)
                    If AssPAN.Trim = "" Then AssPAN = AssUserId
                    AssName = FileNameStr(5)
                    AssStatus = FileNameStr(6)
                    AssDOB = FileNameStr(7)
                    OptionType = FileNameStr(8)
                    xMultiOption = FileNameStr(9)
                    xDelOldRecordFlag = FileNameStr(10)

                Catch ex As Exception

                End Try
                Try
                    xTargetFile = FileNameStr(11)
                Catch ex As Exception

                End Try
                Try
                    xCmdArg = FileNameStr(12)
                Catch ex As Exception

                End Try

                ' For these five options, the raw, unconverted index 12 replaces xCmdArg when it
                ' is non-empty. For UPLOADTDS only, the raw index 11 also replaces xTargetFile.
                If OptionType = "UPLOADITR" Or OptionType = "UPLOADTDS" Or OptionType = "QUICKTDSTATUS" Or OptionType = "UPLOAD3CD" Or OptionType = "UPLOAD29B" Then
                    If FPath <> "" And OptionType = "UPLOADTDS" Then xTargetFile = FPath
                    If CmdArgStr <> "" Then xCmdArg = CmdArgStr
                End If

                ' Each branch indexes the "?" fields directly. A shorter argument string throws
                ' IndexOutOfRangeException, which the outer Catch reports, and
                ' CallAssDataCollection is then skipped.
                If xCmdArg <> "" Then
                    If OptionType = "ADDCA" Then
                        CAMembNo = xCmdArg
                    ElseIf OptionType = "ASSIGNFORM2CA" Then
                        ' ASSIGNFORM2CA needs at least three fields, "member?form?filetype", which
                        ' fill CAMembNo, CAFormNo and CAFileTy in that order.
                        Dim ca() As String = xCmdArg.Split("?")
                        CAMembNo = ca(0)
                        CAFormNo = ca(1)
                        CAFileTy = ca(2)
                    ElseIf OptionType = "ACCEPTFORMBYCA" Then
                        Dim ca() As String = xCmdArg.Split("?")
                        CAMembNo = ca(0)
                        CAFormNo = ca(1)
                        CAFileTy = ca(2)
                        CAClntPAN = ca(3)
                        CAAssYear = ca(4)
                        CAProcessID = ca(5)
                    ElseIf OptionType = "ACCEPTBYASSESSEE" Then
                        Dim ca() As String = xCmdArg.Split("?")
                        CAMembNo = ca(0)
                        CAFormNo = ca(1)
                        CAFileTy = ca(2)
                        CAClntPAN = ca(3)
                        CAAssYear = ca(4)
                        CAProcessID = ca(5)
                        CATaskID = ca(6)
                        CAUserID = ca(7)
                        CAActionStr = ca(8)
                        Try
                            CAVerifierPAN = ca(9)
                        Catch ex As Exception

                        End Try

                    ElseIf OptionType = "UPLOAD3CD" Or OptionType = "UPLOAD29B" Then
                        Dim ca() As String = xCmdArg.Split("?")
                        ' Field 14 is itself split on "^", so the argument needs at least fifteen
                        ' "?" fields. The "^" part needs five values, with a sixth, CAAttchFile,
                        ' optional.
                        Dim cb() As String = ca(14).Split("^")
                        CAMembNo = cb(0)
                        CAFormNo = cb(1)
                        CAFileTy = cb(2)
                        CAClntPAN = cb(3)
                        CAJsonFile = cb(4)
                        Try
                            CAAttchFile = cb(5)
                        Catch ex As Exception

                        End Try

                    ElseIf OptionType = "GETADTWROKLIST" Or OptionType = "GETASSWORKLIST" Then
                        CAListType = xCmdArg
                    ElseIf OptionType = "UPLOADTDS" Or OptionType = "QUICKTDSTATUS" Then

                        '##Form No?&Financial Year?&Current Qtr?&TAN Number?&PAN Number?&Amount Paid?&Date of Tax Deduction?&Amount Tax Deducted?&Total Amount Paid?&Total Tax Deducted?&Major Head Code?&Minor Head Code?&Assessment Year
                        Dim ca() As String = xCmdArg.Split("?")
                        ' All thirteen fields are copied to ValueArr indexes 0 to 12, in the order
                        ' shown in the comment above.
                        ValueArr = New ArrayList
                        ValueArr.Add(ca(0))
                        ValueArr.Add(ca(1))
                        ValueArr.Add(ca(2))
                        ValueArr.Add(ca(3))
                        ValueArr.Add(ca(4))
                        ValueArr.Add(ca(5))
                        ValueArr.Add(ca(6))
                        ValueArr.Add(ca(7))
                        ValueArr.Add(ca(8))
                        ValueArr.Add(ca(9))
                        ValueArr.Add(ca(10))
                        ValueArr.Add(ca(11))
                        ValueArr.Add(ca(12))
                    ElseIf OptionType = "EVERIFYONLY" Then
                        Dim ca() As String = xCmdArg.Split("?")
                        ' ValueArr gets sixteen entries. Indexes 0 to 10 and 12 are empty, index
                        ' 11 holds field 0, and indexes 13 to 15 hold fields 1 to 3.
                        ValueArr = New ArrayList
                        ValueArr.Add("")
                        ValueArr.Add("")
                        ValueArr.Add("")
                        ValueArr.Add("")
                        ValueArr.Add("")
                        ValueArr.Add("")
                        ValueArr.Add("")
                        ValueArr.Add("")
                        ValueArr.Add("")
                        ValueArr.Add("")
                        ValueArr.Add("")
                        ValueArr.Add(ca(0))
                        ValueArr.Add("")
                        ValueArr.Add(ca(1))
                        ValueArr.Add(ca(2))
                        ValueArr.Add(ca(3))
                    ElseIf OptionType = "BULKYEARJSON" Then
                        Dim ca() As String = xCmdArg.Split("?")
                        ValueArr = New ArrayList
                        ' Every field is copied in order, however many there are. An empty xCmdArg
                        ' never reaches here because of the check above.
                        For i As Integer = 0 To ca.Length - 1
                            ValueArr.Add(ca(i))
                        Next
                    Else
                        Dim ca() As String = xCmdArg.Split("?")
                        ' At least ten fields are required. Fields 10 to 12 are never copied, so
                        ' ValueArr index 10 holds field 13.
                        ValueArr = New ArrayList
                        ValueArr.Add(ca(0))
                        ValueArr.Add(ca(1))
                        ' "L" is stored as "O", so field 2 of "L" or "O" both give "O". Any other
                        ' value is kept as is.
                        If ca(2) = "L" Or ca(2) = "O" Then
                            ValueArr.Add("O")
                        Else
                            ValueArr.Add(ca(2))
                        End If
                        ValueArr.Add(ca(3))
                        ValueArr.Add(ca(4))
                        ValueArr.Add(ca(5))
                        ValueArr.Add(ca(6))
                        ValueArr.Add(ca(7))
                        ValueArr.Add(ca(8))
                        ValueArr.Add(ca(9))
                        ' Fields 13 to 17 are added until the first missing one. For example, an
                        ' argument with fields 0 to 14 adds 13 and 14, then stops, giving twelve
                        ' entries.
                        Try
                            ValueArr.Add(ca(13))
                            ValueArr.Add(ca(14))
                            ValueArr.Add(ca(15))
                            ValueArr.Add(ca(16))
                            ValueArr.Add(ca(17))
                        Catch ex As Exception

                        End Try

                    End If
                End If


                ' CurrYear is always one less than AssYear, set just before collection starts.
                CurrYear = AssYear - 1
                Try
                    chkRSDone.Enabled = IIf(OptionType.IndexOf("RETURNSTATUS") >= 0, True, False)
                    chkRHDone.Enabled = IIf(OptionType.IndexOf("RETURNSTATUS") >= 0, True, False)
                    chkProfileDone.Enabled = IIf(OptionType.IndexOf("ASSPROFILE") >= 0, True, False)
                    chk26ASTextDone.Enabled = IIf(OptionType.IndexOf("FORM26AS") >= 0, True, False)
                    chkAISJson.Enabled = IIf(OptionType.IndexOf("AISDATA") >= 0, True, False)
                    chkTISJson.Enabled = IIf(OptionType.IndexOf("TISDATA") >= 0, True, False)
                    chkITRVDone.Enabled = IIf(OptionType.IndexOf("ITRV") >= 0, True, False)
                    chkFORMDone.Enabled = IIf(OptionType.IndexOf("ITRFORM") >= 0, True, False)
                    chkJSONDone.Enabled = IIf(OptionType.IndexOf("ITRJSON") >= 0, True, False)
                    chkCSI.Enabled = IIf(OptionType.IndexOf("CSIFILE") >= 0, True, False)
                    chkTDSReturnStatus.Enabled = IIf(OptionType.IndexOf("TDSRETURNSTATUS") >= 0, True, False)
                    chkTDSPaymentHistory.Enabled = IIf(OptionType.IndexOf("TDSPAYMENTHISTORY") >= 0, True, False)
                    chkTaxPaymentHistory.Enabled = IIf(OptionType.IndexOf("TAXPAYMENTHISTORY") >= 0, True, False)
                    chkAadharPAN.Enabled = IIf(OptionType.IndexOf("AADHARPAN") >= 0, True, False)
                    chkDSCStatus.Enabled = IIf(OptionType.IndexOf("DSCSTATUS") >= 0, True, False)
                    chkIntimation.Enabled = IIf(OptionType.IndexOf("ORDERINTIM") >= 0, True, False)
                    chkUploadITR.Enabled = IIf(OptionType.IndexOf("UPLOADITR") >= 0, True, False)
                    chkTaxCalendar.Enabled = IIf(OptionType.IndexOf("TAXCALENDAR") >= 0, True, False)
                    chkPrefillJSON.Enabled = IIf(OptionType.IndexOf("PREFILLJSON") >= 0, True, False)
                    chkEVerifyOnly.Enabled = IIf(OptionType.IndexOf("EVERIFYONLY") >= 0, True, False)
                    ' DISCARDRETURN reuses chkEVerifyOnly with new text and enables it, whatever
                    ' the EVERIFYONLY test above decided.
                    If OptionType.IndexOf("DISCARDRETURN") >= 0 Then
                        chkEVerifyOnly.Enabled = True
                        chkEVerifyOnly.Text = "Discard Return"
                        chkEVerifyOnly.Update()
                    End If
                    If OptionType.IndexOf("ADDCA") >= 0 Then
                        chkADDCA.Visible = True
                        chkADDCA.BringToFront()
                        chkADDCA.Enabled = True
                    End If
                    ' This reassigns chkJSONDone after the ITRJSON test above. From here on, its
                    ' Enabled state depends only on whether OptionType contains BULKYEARJSON.
                    chkJSONDone.Enabled = IIf(OptionType.IndexOf("BULKYEARJSON") >= 0, True, False)
                Catch ex As Exception

                End Try

                ' This is reached only if nothing in this Try threw, so any argument parsing
                ' failure means no collection runs.
                CallAssDataCollection()
            Catch ex As Exception
                ' Only the error text is shown. The form still closes below.
                MsgBox(Err.Description, MsgBoxStyle.Exclamation, "ONLINE EASYOFFICE TOOL")
            End Try
        End If
        ' Closing the form here ends the job, once the single record or every multi-mode record
        ' has been handled.
        Close()
    End Sub

End Class
