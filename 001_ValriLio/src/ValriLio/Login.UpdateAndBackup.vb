Imports System.Data.OleDb
Imports myGTOOL

Namespace ValriLio
Partial Public Class Login
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtPwd As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtFPath As System.Windows.Forms.Label
    Friend WithEvents lblS_M As System.Windows.Forms.Label
    Friend WithEvents lblMySrNo As System.Windows.Forms.Label

    Private Function GetUserPolicy() As Boolean
        On Error GoTo LoginFailed
        Dim UPStatus As Boolean = False
        Dim cmd As New OleDbCommand("select * from login WHERE USRNAME = ?", structM.Con)  'CODE MODIFIED 16AUG'20
        cmd.Parameters.AddWithValue("USRNAME", cboUsrNm.Text)
        Dim dr As OleDbDataReader
        dr = cmd.ExecuteReader()
        dr.Read()
        If dr.HasRows Then
            With dr
                Dim ax As String
                ax = dr("PASSWD").ToString()
                If dr("PASSWD").ToString() <> txtPwd.Text Then
                    MsgBox("INVALID PASSWORD ...", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "LOGIN FAILED")
                    UPStatus = False
                Else

                    UPStatus = True 'PASSWORD OK

                    LAddComp = GetYN(dr("ADDCOMP").ToString)
                    LDelComp = GetYN(dr("DELCOMP").ToString)
                    LModComp = GetYN(dr("MODCOMP").ToString)
                    LAddParty = GetYN(dr("ADDPARTY").ToString)
                    LDelParty = GetYN(dr("DELPARTY").ToString)
                    LModParty = GetYN(dr("MODPARTY").ToString)
                    LViewBank = GetYN(dr("VIEWBANK").ToString)
                    LAddBank = GetYN(dr("ADDBANK").ToString)
                    LDelBank = GetYN(dr("DELBANK").ToString)
                    LModBank = GetYN(dr("MODBANK").ToString)
                    LViewCash = GetYN(dr("VIEWCASH").ToString)
                    LAddCash = GetYN(dr("ADDCASH").ToString)
                    LDelCash = GetYN(dr("DELCASH").ToString)
                    LModCash = GetYN(dr("MODCASH").ToString)
                    LViewJV = GetYN(dr("VIEWJV").ToString)
                    LAddJV = GetYN(dr("ADDJV").ToString)
                    LDelJV = GetYN(dr("DELJV").ToString)
                    LModJV = GetYN(dr("MODJV").ToString)
                    LViewInv = GetYN(dr("IVIEW").ToString)
                    LPrintInv = GetYN(dr("IPRINT").ToString)
                    LEmailInv = GetYN(dr("IEMAIL").ToString)
                    LModOpBal = GetYN(dr("MODOBAL").ToString)
                    LRBank = GetYN(dr("RBBOOK").ToString)
                    LRCash = GetYN(dr("RCBOOK").ToString)
                    LRJV = GetYN(dr("RJVREG").ToString)
                    LRDAc = GetYN(dr("RDBOOK").ToString)
                    LRGenLed = GetYN(dr("RGENLED").ToString)
                    LRPReg = GetYN(dr("RPREG").ToString)
                    LRSReg = GetYN(dr("RSREG").ToString)
                    LROutReg = GetYN(dr("ROUTREG").ToString)
                    LRStkTrd = GetYN(dr("RSTKTRD").ToString)
                    LRVATP = GetYN(dr("RVATP").ToString)
                    LRVATS = GetYN(dr("RVATS").ToString)
                    LRSTReg = GetYN(dr("RSTREG").ToString)

                    LViewSetup = GetYN(dr("VIEWSETUP").ToString)
                    LImpSlp = GetYN(dr("IMPSLP").ToString)
                    LRTrd = GetYN(dr("RTRDAC").ToString)
                    LRPnl = GetYN(dr("RPNLAC").ToString)
                    LRBS = GetYN(dr("RBS").ToString)
                    LRTrial = GetYN(dr("RTRIAL").ToString)

                    LViewBChq = GetYN(dr("VIEWCHQ").ToString)
                    LAddBchq = GetYN(dr("ADDCHQ").ToString)
                    LDelBChq = GetYN(dr("DELCHQ").ToString)
                    LModBchq = GetYN(dr("MODCHQ").ToString)

                    LViewCPaid = GetYN(dr("VIEWCPAID").ToString)
                    LAddCPaid = GetYN(dr("ADDCPAID").ToString)
                    LDelCPaid = GetYN(dr("DELCPAID").ToString)
                    LModCPaid = GetYN(dr("MODCPAID").ToString)

                    LViewPurc = GetYN(dr("PIVIEW").ToString)
                    LAddPurc = GetYN(dr("PIADD").ToString)
                    LDelPurc = GetYN(dr("PIDEL").ToString)
                    LModPurc = GetYN(dr("PIMOD").ToString)

                    LAddSale = GetYN(dr("INVADD").ToString)
                    LDelSale = GetYN(dr("INVDEL").ToString)
                    LModSale = GetYN(dr("INVMOD").ToString)

                    DashBoardOpt = GetYN(dr("DASHOPT").ToString)

                    CurrUserType = dr("USRTYPE")
                End If

            End With
        End If
        DisposeCmd(cmd, dr)
        GetUserPolicy = UPStatus
        Exit Function
LoginFailed:
        GetUserPolicy = False
        DisposeCmd(cmd, dr)
        MsgBox(Err.Description, MsgBoxStyle.Critical)
    End Function

    Private Sub BtnBrw_Click(sender As System.Object, e As System.EventArgs) Handles BtnBrw.Click
        Dim MyCurrDtPath As String = "" : MyCurrDtPath = DATAPATH
        Dim MyCurrUpPath As String = UPDTPATH, MyCurrEnvPath As String = UsrEnvPath
        Try
            Dim FBD As New FolderBrowserDialog
            If FBD.ShowDialog = DialogResult.OK Then
                Dim CreateDta As Boolean = False
                If Not My.Computer.FileSystem.FileExists(FBD.SelectedPath & "\ADATA\MASTERS.MDB") Then
                    If MsgBox("No Data is available right now !" & vbCrLf & "Would you like to create a new Database ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then CreateDta = True
                Else
                    CreateDta = True
                End If
                If Not CreateDta Then GoTo SkipBrw

                DATAPATH = FBD.SelectedPath & "\ADATA"

                If Not My.Computer.FileSystem.DirectoryExists(DATAPATH) Then My.Computer.FileSystem.CreateDirectory(DATAPATH)
                If Not My.Computer.FileSystem.FileExists(DATAPATH & "\MASTERS.MDB") Then CopyFileTo(eSUPPORTPATH & "\MASTERS.MDB", DATAPATH & "\MASTERS.MDB", True, True)

                If Not My.Computer.FileSystem.FileExists(DATAPATH & "\PrnFile.mdb") Then CopyFileTo(eSUPPORTPATH & "\PrnFile.mdb", DATAPATH & "\PrnFile.mdb", True, True)

                CheckDatabase(2)

                Try
                    If structM.Con.State = ConnectionState.Open Then structM.Con.Close()
                Catch
                End Try
                If My.Computer.FileSystem.FileExists(DATAPATH & "\MASTERS.MDB") Then
                    structM.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DATAPATH & "\MASTERS.mdb;Jet OLEDB:Database Password=" & MstrPswd)
                Else
                    MsgBox("DATA MASTER FILE NOT FOUND ! PLEASE TRY WITH ANOTHER PATH !", MsgBoxStyle.Information)
                    DATAPATH = MyCurrDtPath
                    structM.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DATAPATH & "\MASTERS.mdb;Jet OLEDB:Database Password=" & MstrPswd)
                    Exit Sub
                End If

                SeteSUPPORTData(2)
                UPDTPATH = FBD.SelectedPath & "\UPATH"
                If Not My.Computer.FileSystem.DirectoryExists(UPDTPATH) Then My.Computer.FileSystem.CreateDirectory(UPDTPATH)

                UsrEnvPath = FBD.SelectedPath & "\UENVELOP"
                If Not My.Computer.FileSystem.DirectoryExists(UsrEnvPath) Then My.Computer.FileSystem.CreateDirectory(UsrEnvPath)
                GetLoginValue()
                txtFPath.Text = FBD.SelectedPath
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            DATAPATH = MyCurrDtPath : UPDTPATH = MyCurrUpPath : UsrEnvPath = MyCurrEnvPath
            If structM.Con.State = ConnectionState.Open Then structM.Con.Close()
            structM.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DATAPATH & "\MASTERS.mdb;Jet OLEDB:Database Password=" & MstrPswd)
        End Try
SkipBrw:
    End Sub

    Private Sub btnActivate_Click(sender As System.Object, e As System.EventArgs) Handles btnActivate.Click
        NEntry.ShowDialog()
        NEntry.BringToFront()
    End Sub

    Public Sub lblVersion_Click(sender As System.Object, e As System.EventArgs) Handles lblVersion.Click 'CODE ADDED 04DEC'20
        Try
            Dim AppSPath As String = My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData
            Try
                If My.Computer.FileSystem.FileExists(AppSPath & "\EASign.ssi") Then
                    My.Computer.FileSystem.DeleteFile(AppSPath & "\EASign.ssi")
                    End
                End If
            Catch
            End Try
        Catch
            Try
                If My.Computer.FileSystem.FileExists("C:\EASign.ssi") Then
                    My.Computer.FileSystem.DeleteFile("C:\EASign.ssi")
                    End
                End If
            Catch
            End Try
        End Try
    End Sub

    Private Sub Label7_Click(sender As System.Object, e As System.EventArgs) Handles Label7.Click
        frmContactUs.Close()
        frmContactUs.CallFromMDI = True
        frmContactUs.Show()
    End Sub

    Private Sub Label10_Click(sender As System.Object, e As System.EventArgs) Handles Label10.Click
        OpenWebPage("http://www.vendor.example/download.php", HtmPath, AppWinStyle.MaximizedFocus)
    End Sub

    Public Sub DownLoadFileFuncOLD(ByVal DnLoadFile As String, Optional ByVal IsLabel As Boolean = True, Optional ByVal ShowUIFlag As Boolean = True)
        Dim MDoneFlag As Boolean = False
        Dim MCrPath As String = Application.StartupPath
        Try
            If My.Computer.FileSystem.FileExists(MCrPath & "\" & DnLoadFile) Then My.Computer.FileSystem.DeleteFile(MCrPath & "\" & DnLoadFile)

            Try
                My.Computer.Network.DownloadFile("https://www.vendor.example/WUPDATE/" & DnLoadFile, MCrPath & "\" & DnLoadFile, "", "", ShowUIFlag, 1000000, True)
            Catch
                Try
                    My.Computer.FileSystem.DeleteFile(MCrPath & "\" & DnLoadFile)
                Catch
                End Try
            End Try
            If My.Computer.FileSystem.FileExists(MCrPath & "\" & DnLoadFile) Then
                If My.Computer.FileSystem.GetFileInfo(MCrPath & "\" & DnLoadFile).Length > 0 Then
                    MDoneFlag = True
                Else
                    My.Computer.FileSystem.DeleteFile(MCrPath & "\" & DnLoadFile)
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub OnlineExeUpdt()
        Dim DnLoadFile As String = "NetEACC.exe"
        Dim MCrPath As String = Application.StartupPath
        Try
            If My.Computer.FileSystem.FileExists(MCrPath & "\" & DnLoadFile) Then My.Computer.FileSystem.DeleteFile(MCrPath & "\" & DnLoadFile)
            DownLoadFileFunc(DnLoadFile, False, True, "")
            If My.Computer.FileSystem.FileExists(MCrPath & "\" & DnLoadFile) Then
                Me.Show()
                Dim UUFStr As String = IO.File.ReadAllText(MCrPath & "\" & DnLoadFile).Trim
                Dim AccVer As String = Mid(UUFStr, 1, 7)
                Dim NetDate As String = "", NetPatch As String = "", NetVerDtl As String = ""
                Try
                    If UUFStr.Length > 10 Then NetDate = Mid(UUFStr, 9, 8) 'CODE ADDED 14MAR'21
                Catch
                    NetDate = ""
                End Try
                NetPatch = "" 'CODE MODIFIED 11SEP'22
                Try
                    If UUFStr.Length > 17 Then NetPatch = Mid(UUFStr, 18, 1)
                Catch
                End Try
                NetVerDtl = ""
                Try
                    If UUFStr.Length > 19 Then NetVerDtl = Mid(UUFStr, 20)
                Catch
                End Try
                Try
                    eNetVerNumber = AccVer
                Catch
                End Try
                If AccVer.ToString.Trim <> "" Then
                    If SoftVerNumber <> AccVer Or SoftVerDate <> NetDate Then
                        Dim NVerH As Boolean = (Val(Mid(SoftVerNumber, SoftVerNumber.Length - 1, 2)) < Val(Mid(AccVer, AccVer.Length - 1, 2)) And Val(Mid(SoftVerNumber, 1, 2)) = Val(Mid(AccVer, 1, 2))) Or (Val(Mid(SoftVerNumber, 1, 2)) < Val(Mid(AccVer, 1, 2))) 'COMPARE NEW H(HALFYEARLY) VERSION
                        Dim NVerC As Boolean = (Val(NetDate) > Val(SoftVerDate)) 'COMPARE NEW C(CORRECTION) VERSION
                        Dim NVerP As Boolean = (Val(NetPatch) > Val(SoftVerPatch)) And SoftVerNumber = AccVer
                        If NetPatch <> "" Then
                            NetPatch = "." & NetPatch
                        End If
                        NetDate = Mid(NetDate, 7, 2) & "/" & Mid(NetDate, 5, 2) & "/" & Mid(NetDate, 1, 4)
                        If NVerH Or NVerC Then
                            Dim Willupdate As Boolean = False
                            If My.Computer.FileSystem.FileExists(MCrPath & "\EAU.exe") Then 'CODE ADDED 04MAR'21
                                If Not SWAutoUpdate Then 'CODE ADDED 14OCT'22
                                    If MsgBox("Latest ValriLio Software version " & AccVer & NetPatch & " Update Dated " & NetDate & " is available on NET !" & vbCrLf & vbCrLf & NetVerDtl & vbCrLf & vbCrLf & "Do you wish to Update ?", MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then Willupdate = True
                                Else
                                    If MsgBox("Proceed for update of New ValriLio Software version " & AccVer & NetPatch & " Dated " & NetDate & " ?" & vbCrLf & vbCrLf & NetVerDtl, MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then Willupdate = True
                                End If 'CODE ADDED 14OCT'22
                            Else
                                'CODE MODIFIED 04MAR'22
                                MsgBox("Latest ValriLio Software version " & AccVer & NetPatch & " Update Dated " & NetDate & "is available on NET !" & vbCrLf & vbCrLf &
                                       NetVerDtl & vbCrLf & vbCrLf &
                                       "Use Download Update for latest Version", MsgBoxStyle.Information)
                            End If
                            If Willupdate Then
                                Dim AccUp As String = IIf(MainPC, "ValriLioUpdate.exe", "EAccLanUpdate.exe")
                                Try
                                    If MainPC Then 'CODE MODIFIED 04JUN'21
                                        Shell(Chr(34) & MCrPath & "\EAU.exe" & Chr(34) & " M " & Chr(34) & MCrPath & Chr(34) & " " & AccUp, AppWinStyle.NormalFocus, False, -1)
                                    Else
                                        LanUpdt.CopyFilesToLan("EAU.exe", MCrPath)
                                        If MsgBox("Latest ValriLio Software version : " & AccVer & NetPatch & " Update Dated : " & NetDate & vbCrLf & vbCrLf & NetVerDtl & vbCrLf & vbCrLf &
                                                  "Check your ValriLio Software version at SERVER !" & vbCrLf & "(Update of ValriLio at SERVER is must before LAN Update)" & vbCrLf &
                                                  "if it is new version " & AccVer & " then you can update this LAN Computer" & vbCrLf & vbCrLf &
                                                  "Do you wish to Update this LAN Computer ?", MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                                            Shell(Chr(34) & MCrPath & "\EAU.exe" & Chr(34) & " L " & Chr(34) & LanFilePath & Chr(34) & " " & Chr(34) & MCrPath & Chr(34), AppWinStyle.NormalFocus, False, -1)
                                        Else
                                            Exit Sub
                                        End If
                                    End If
                                    Me.Close()
                                Catch
                                End Try
                            End If
                        End If
                    End If
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub lblMySrNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMySrNo.Click
        NEntry.ShowDialog()
        NEntry.BringToFront()
    End Sub

    Private Sub lblS_M_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblS_M.Click
        NEntry.ShowDialog()
        NEntry.BringToFront()
    End Sub

    Private Sub lblMySrNo_MouseHover(sender As Object, e As System.EventArgs) Handles lblMySrNo.MouseHover
        MyShowToolTip(lblMySrNo)
    End Sub

    Private Sub lblS_M_MouseHover(sender As System.Object, e As System.EventArgs) Handles lblS_M.MouseHover
        MyShowToolTip(lblS_M)
    End Sub

    Private Sub lblWhatsNew_Click(sender As System.Object, e As System.EventArgs) Handles lblWhatsNew.Click
        Try
            Shell("Notepad.exe " & Chr(34) & eSUPPORTPATH & "\nACC.txt" & Chr(34), vbNormalFocus, False, -1)
        Catch
        End Try
    End Sub

    Private Sub lblDisclaimer_Click(sender As System.Object, e As System.EventArgs) Handles lblDisclaimer.Click
        Me.Enabled = False
        Disclaimer.Show()
    End Sub

    Private Function TakeBackup() As Boolean
        Dim BackupSuccess As Boolean = False
        Dim MDataStr As String
        Dim BackupDir As String
        Try
            If MsgBox("Would you like to take Backup ?", MsgBoxStyle.YesNoCancel) = MsgBoxResult.Yes Then

                MDataStr = DATAPATH
                BackupDir = My.Computer.FileSystem.ReadAllText(EXEPATH & "\Backup.txt") 'MODIFIED CODE 04APR'22
                If My.Computer.FileSystem.DirectoryExists(BackupDir) Then
                    Try
                        BackupDir = BackupDir & "\ALLDATA_" & SetDateInSaveFormat(GetDateInEntryFormat(Now.Date, True)) & ".zip"
                    Catch
                        BackupDir = BackupDir & "\ALLDATA.zip"
                    End Try
                    If My.Computer.FileSystem.DirectoryExists(MDataStr) Then
                        Try
                            Shell(Chr(34) & LanFilePath & "\7za.exe" & Chr(34) & " A " & Chr(34) & BackupDir & Chr(34) & " " & Chr(34) & MDataStr & Chr(34), vbNormalFocus, True, -1)
                            If My.Computer.FileSystem.FileExists(BackupDir) Then
                                MsgBox("Backup of ValriLio data taken successfully at '" & BackupDir & "'", MsgBoxStyle.Information)
                                My.Computer.FileSystem.WriteAllText(EXEPATH & "\LBACKUP.txt", GetDateInEntryFormat(Now.Date, True), False)
                                BackupSuccess = True
                            End If
                        Catch
                            MsgBox(Err.Description)
                        End Try
                    Else
                        MsgBox(MDataStr & " -DIRECTORY NOT FOUND ", MsgBoxStyle.Exclamation, "Message")
                    End If
                Else
                    MsgBox(MDataStr & " -DIRECTORY NOT FOUND ", MsgBoxStyle.Exclamation, "Message")
                End If
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
        TakeBackup = BackupSuccess
    End Function

    Private Function PrintNForm()
        On Error Resume Next
        If My.Computer.FileSystem.FileExists(BLANKREPORTPATH & "\NENTRY.Html") Then
            Dim dbf As String
            dbf = "valrilio.fco"
            Dim MyFileRead As String() = System.IO.File.ReadAllLines(LanFilePath & "\" & dbf)
            'CODE ADDED 21DEC'21

            For X = 0 To MyFileRead.Length - 1
                MyFileRead(X) = NEntry.DeConv2SecText(MyFileRead(X))
            Next
            plbs.filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\NENTRY.Html")
            Dim myarray As ArrayList = New ArrayList
            myarray.Add(New Object() {"?fname?", MyFileRead(0).Trim}) '0
            myarray.Add(New Object() {"?type?", MyFileRead(1).Trim & " " & MyFileRead(2).Trim}) '1,2
            myarray.Add(New Object() {"?cpers?", MyFileRead(3).Trim}) '3
            myarray.Add(New Object() {"?desg?", MyFileRead(4).Trim}) '4 
            myarray.Add(New Object() {"?add?", MyFileRead(5).Trim & " " & MyFileRead(6).Trim & " " & MyFileRead(7).Trim & " " & MyFileRead(8).Trim & " " & MyFileRead(9).Trim & " " & MyFileRead(10).Trim})
            '5,6,7,8,9,10 
            myarray.Add(New Object() {"?email?", MyFileRead(11).Trim}) '11 
            myarray.Add(New Object() {"?mob?", MyFileRead(12).Trim}) '12
            myarray.Add(New Object() {"?phone?", MyFileRead(13).Trim}) '13
            myarray.Add(New Object() {"?entas?", MyFileRead(14).Trim}) '14
            myarray.Add(New Object() {"?date?", MyFileRead(15).Trim}) '15
            myarray.Add(New Object() {"?id1?", MyFileRead(16).Trim}) '16
            myarray.Add(New Object() {"?id2?", MyFileRead(17).Trim}) '17
            myarray.Add(New Object() {"?id3?", MyFileRead(18).Trim}) '18
            myarray.Add(New Object() {"?pdate?", MyFileRead(22).Trim}) '22 
            myarray.Add(New Object() {"?pmode?", MyFileRead(23).Trim}) '23 
            myarray.Add(New Object() {"?prefno?", MyFileRead(24).Trim}) '24 
            myarray.Add(New Object() {"?pamt?", MyFileRead(25).Trim}) '25 
            myarray.Add(New Object() {"?pbank?", MyFileRead(26).Trim}) '26
            myarray.Add(New Object() {"?insby?", MyFileRead(28).Trim}) '28
            myarray.Add(New Object() {"?gstin?", MyFileRead(29).Trim}) '29
            myarray.Add(New Object() {"?softsrno?", RegTool.MYSrno.Trim})
            plbs.filestr = plbs.PrintReportArr(myarray, plbs.filestr)
        End If
        PrintNForm = plbs.filestr
    End Function
End Class
End Namespace
