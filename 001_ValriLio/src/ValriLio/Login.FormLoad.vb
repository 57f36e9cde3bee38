Imports System.IO

Namespace ValriLio
Partial Public Class Login
    Inherits Form

    Private Sub FrmLOGIN_Load(sender As Object, e As EventArgs) Handles Me.Load
        SetSystemDateSeting()
        FormSkin.Form_Skin(Me, True)
        Try
            UAppPath = My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData
        Catch ex As Exception
        End Try
        Me.CenterToScreen()
        If My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "\Asupport") Then MainPC = True Else MainPC = False
        Try
            lblVersion.Text = SoftVerNumber & IIf(Val(SoftVerPatch.Trim.Trim) > 0, "." & SoftVerPatch.Trim, "")
        Catch ex As Exception
            lblVersion.Text = SoftVerNumber
        End Try
        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\eAdmin.txt") Then IsGARROLINFlag = True
        If My.Computer.FileSystem.FileExists("C:\WINDOWS\SYSTEM32\eAcc.txt") Or My.Computer.FileSystem.FileExists("F:\WINDOWS\SYSTEM32\eAcc.txt") Then IsGARROLINAccountant = True
        If My.Computer.FileSystem.FileExists("C:\WINDOWS\SYSTEM32\eCall.txt") Or My.Computer.FileSystem.FileExists("F:\WINDOWS\SYSTEM32\eCall.txt") Then IsGARROLINCall = True
        If My.Computer.FileSystem.FileExists("C:\WINDOWS\SYSTEM32\eSID.txt") Or My.Computer.FileSystem.FileExists("E:\ESPLACC\eSID.txt") Or My.Computer.FileSystem.FileExists("D:\ESPLACC\eSID.txt") Or My.Computer.FileSystem.FileExists("C:\ESPLACC\eSID.txt") Then
            IsVelvetiaCall = True
            IsGARROLINAccountant = True
            IsGARROLINFlag = False
        End If
        If IsGARROLINFlag Then
            Dim Crpt0 As String = InputBox("Enter data option for Software (SAMPLE1/HOST9/DEMO/SERVER19)", "DATA PATH", 1)
            Select Case Crpt0.Trim
                Case "1"
                    If My.Computer.Name = "DEVPC01" Then EXEPATH = "E:\VALRILIO - DATA" Else EXEPATH = Application.StartupPath
                Case "3"
                    EXEPATH = "D:\TESTDATA"
                Case "9"
                    EXEPATH = "\\host1.example\D\VALRILIO"
                Case "11"
                    EXEPATH = "E:\AUSER\MYUSER\SAMPLEDATA"
                Case "13"
                    EXEPATH = "\\host2.example\BBBB\suggestions\temp"
                    If IsGARROLINFlag Then
                        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\VATPATH.txt") Then vACTVATPATH = File.ReadAllText(Application.StartupPath & "\VATPATH.txt").Trim
                        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\DSCPATH.txt") Then vDSCPATH = File.ReadAllText(Application.StartupPath & "\DSCPATH.txt").Trim
                        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\OFFICEPATH.txt") Then ACTVATPATH = File.ReadAllText(Application.StartupPath & "\OFFICEPATH.txt").Trim
                        txtPwd.Text = "<PWD_PART1>"
                        txtPwd.Text &= "<PWD_PART2>"
                    End If
                Case "14"
                    EXEPATH = "\\host2.example\BBBB\suggestions\temps1"
                    If IsGARROLINFlag Then
                        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\VATPATH.txt") Then vACTVATPATH = File.ReadAllText(Application.StartupPath & "\VATPATH.txt").Trim
                        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\DSCPATH.txt") Then vDSCPATH = File.ReadAllText(Application.StartupPath & "\DSCPATH.txt").Trim
                        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\OFFICEPATH.txt") Then ACTVATPATH = File.ReadAllText(Application.StartupPath & "\OFFICEPATH.txt").Trim
                        txtPwd.Text = "<PWD_PART1>"
                        txtPwd.Text &= "<PWD_PART2>"
                    End If
                Case "19"
                    EXEPATH = "\\server1.example\D\VALRILIO"
                Case "15"
                    If My.Computer.FileSystem.FileExists(Application.StartupPath & "\SoftPath.Tax") Then
                        EXEPATH = File.ReadAllText(Application.StartupPath & "\SoftPath.Tax").Trim
                        If EXEPATH.IndexOf(vbCrLf) > -1 Then EXEPATH = EXEPATH.Substring(0, EXEPATH.IndexOf(vbCrLf))
                        If Not My.Computer.FileSystem.DirectoryExists(EXEPATH & "\ADATA") Then
                            EXEPATH = InputBox("DATA PATH : ", "ENTER DATA PATH FOR VALRILIO SOFTWARE", Application.StartupPath)
                            If Not My.Computer.FileSystem.DirectoryExists(EXEPATH & "\ADATA") Then
                                MsgBox("Data path not found !", MsgBoxStyle.Information)
                                End
                            End If
                        End If
                    Else
                        EXEPATH = Application.StartupPath
                    End If
                    If IsGARROLINFlag Then
                        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\VATPATH.txt") Then vACTVATPATH = File.ReadAllText(Application.StartupPath & "\VATPATH.txt").Trim
                        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\DSCPATH.txt") Then vDSCPATH = File.ReadAllText(Application.StartupPath & "\DSCPATH.txt").Trim
                        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\OFFICEPATH.txt") Then ACTVATPATH = File.ReadAllText(Application.StartupPath & "\OFFICEPATH.txt").Trim
                        txtPwd.Text = "<PWD_PART1>"
                        txtPwd.Text &= "<PWD_PART2>"
                    End If
                Case Else
                    EXEPATH = Application.StartupPath
            End Select
        Else
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\SoftPath.Tax") Then
                EXEPATH = File.ReadAllText(Application.StartupPath & "\SoftPath.Tax").Trim
                If EXEPATH.IndexOf(vbCrLf) > -1 Then EXEPATH = EXEPATH.Substring(0, EXEPATH.IndexOf(vbCrLf))
                If Not My.Computer.FileSystem.DirectoryExists(EXEPATH & "\ADATA") Then
                    EXEPATH = InputBox("DATA PATH : ", "ENTER DATA PATH FOR VALRILIO SOFTWARE", Application.StartupPath)
                    If Not My.Computer.FileSystem.DirectoryExists(EXEPATH & "\ADATA") Then
                        MsgBox("Data path not found !", MsgBoxStyle.Information)
                        End
                    End If
                End If
                If IsVelvetiaCall Then
                    If My.Computer.FileSystem.FileExists(Application.StartupPath & "\VATPATH.txt") Then vACTVATPATH = File.ReadAllText(Application.StartupPath & "\VATPATH.txt").Trim
                    If My.Computer.FileSystem.FileExists(Application.StartupPath & "\DSCPATH.txt") Then vDSCPATH = File.ReadAllText(Application.StartupPath & "\DSCPATH.txt").Trim
                    If My.Computer.FileSystem.FileExists(Application.StartupPath & "\OFFICEPATH.txt") Then ACTVATPATH = File.ReadAllText(Application.StartupPath & "\OFFICEPATH.txt").Trim
                End If
            Else
                EXEPATH = Application.StartupPath
            End If
        End If
        LanFilePath = EXEPATH
        eSUPPORTPATH = LanFilePath & "\ASUPPORT"
        OldeSUPPORTPATH = LanFilePath & "\OldASUPPORT"
        If Not My.Computer.FileSystem.DirectoryExists(eSUPPORTPATH) Then eSUPPORTPATH = Application.StartupPath & "\ASUPPORT"
        BLANKREPORTPATH = eSUPPORTPATH & "\SACCREPORT"
        BLANKXLSPATH = eSUPPORTPATH & "\XLSFILES"
        GIMAGEPATH = LanFilePath & "\GIMAGE"
        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\DataPath.Tax") Then
            DATAPATH = File.ReadAllText(Application.StartupPath & "\DataPath.Tax").Trim
            If DATAPATH.IndexOf(vbCrLf) > -1 Then DATAPATH = DATAPATH.Substring(0, DATAPATH.IndexOf(vbCrLf))
        Else
            DATAPATH = LanFilePath & "\ADATA"
        End If
        Try
            txtFPath.Text = DATAPATH.Substring(0, DATAPATH.LastIndexOf("\"))
        Catch ex As Exception
        End Try
        MAINUPDTPATH = LanFilePath & "\UPDTFILE"
        XLS2CSVPATH = LanFilePath & "\XLS2CSV"
        RETURNPATH = LanFilePath & "\GRETURN"
        ASSPATH = DATAPATH
        If Not My.Computer.FileSystem.DirectoryExists(MAINUPDTPATH) Then
            Try
                My.Computer.FileSystem.CreateDirectory(MAINUPDTPATH)
            Catch ex As Exception
            End Try
        End If
        If Not My.Computer.FileSystem.DirectoryExists(XLS2CSVPATH) Then
            Try
                My.Computer.FileSystem.CreateDirectory(XLS2CSVPATH)
            Catch ex As Exception
            End Try
        End If
        If Not My.Computer.FileSystem.DirectoryExists(RETURNPATH) Then
            Try
                My.Computer.FileSystem.CreateDirectory(RETURNPATH)
            Catch ex As Exception
            End Try
        End If
        If IsGARROLINAccountant Then
            txtFPath.Visible = False
            BtnBrw.Visible = False
            Label8.Visible = False
        End If
        If Not My.Computer.FileSystem.DirectoryExists(DATAPATH) Then
            Try
                My.Computer.FileSystem.CreateDirectory(DATAPATH)
            Catch ex As Exception
                MsgBox(Err.Description & "-" & DATAPATH)
                End
            End Try
        End If
        If Not My.Computer.FileSystem.FileExists(DATAPATH & "\MASTERS.MDB") Then CopyFileTo(eSUPPORTPATH & "\MASTERS.MDB", DATAPATH & "\MASTERS.MDB", True, True)
        If Not My.Computer.FileSystem.FileExists(DATAPATH & "\PrnFile.mdb") Then CopyFileTo(eSUPPORTPATH & "\PrnFile.mdb", DATAPATH & "\PrnFile.mdb", True, True)
        If Not My.Computer.FileSystem.FileExists(DATAPATH & "\LANDET.mdb") Then CopyFileTo(eSUPPORTPATH & "\LANDET.mdb", DATAPATH & "\LANDET.mdb", False, False)
        If Not My.Computer.FileSystem.FileExists(DATAPATH & "\GSMASTERS.MDB") Then CopyFileTo(eSUPPORTPATH & "\GSMASTERS.MDB", DATAPATH & "\GSMASTERS.MDB", True, False)
        Dim CQOpen As Boolean = False
        Try
            If My.Computer.FileSystem.FileExists(DATAPATH & "\GSMASTERS.MDB") Then
                structCQ.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DATAPATH & "\GSMASTERS.mdb")
                ' OpenConnection drops its own error; opening again here brings it to the Catch below.
                If structCQ.Con.State <> ConnectionState.Open Then structCQ.Con.Open()
                CQOpen = True
            Else
                structCQ = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message & "-" & DATAPATH & "\GSMASTERS.MDB", MsgBoxStyle.Information)
        End Try

        If CQOpen AndAlso Not My.Computer.FileSystem.FileExists(MAINUPDTPATH & "\UpdtGlbRSum24_1.txt") Then
            Dim SQLQuery As String = ""
            SQLQuery = "CREATE TABLE GRETURN (TABID NUMBER PRIMARY KEY,CYEAR NUMBER,ASSID NUMBER,ASSTYPE NUMBER,ASSNAME TEXT,GSTNO TEXT,STATE TEXT,CMONTH NUMBER,"
            SQLQuery &= "GRETSTATUS1 TEXT,GRETSTATUS3B TEXT,D1 NUMBER,D1STR TEXT,D3B NUMBER,D3BSTR TEXT,"
            SQLQuery &= "ARN3B TEXT, ARN1 TEXT, REMARK TEXT,GRETSTATUS4 TEXT, D4 NUMBER, D4STR TEXT, ARN4 TEXT,"
            SQLQuery &= "GRETSTATUSITC4 TEXT,DITC4 NUMBER,DITC4STR TEXT,ARNITC4 TEXT,TOTALVAL NUMBER,TAXABLEVAL NUMBER,TURNOVER NUMBER,GSTR3BT NUMBER,ISAUDITOR TEXT,"
            SQLQuery &= "GRETSTATUS9 TEXT,D9 NUMBER,D9STR TEXT,ARN9 TEXT,GRETSTATUS9C TEXT,D9C NUMBER,D9CSTR TEXT,ARN9C TEXT,GRETSTATUS9A TEXT,D9A NUMBER,D9ASTR TEXT,ARN9A TEXT,RETFLAG TEXT)"
            If DBQuery(structCQ.Con, SQLQuery, False, True, "") Then
                My.Computer.FileSystem.WriteAllText(MAINUPDTPATH & "\UpdtGlbRSum24_1.txt", "", False)
            End If
        End If
        If CQOpen AndAlso Not My.Computer.FileSystem.FileExists(MAINUPDTPATH & "\UpdtDueDt24_1.txt") Then
            Dim SQLQuery As String = ""
            SQLQuery = "CREATE TABLE AMASTER (TABID NUMBER PRIMARY KEY,CYEAR NUMBER,ASSID NUMBER,ASSTYPEID NUMBER,ASSNAME TEXT,GSTNO TEXT,STATE TEXT,RETFLAGQ1 TEXT,RETFLAGQ2 TEXT,RETFLAGQ3 TEXT,RETFLAGQ4 TEXT,AUDITYN TEXT,ANNUALYN TEXT,"
            SQLQuery &= "G1DT1 NUMBER,G1DT2 NUMBER,G1DT3 NUMBER,G1DT4 NUMBER,G1DT5 NUMBER,G1DT6 NUMBER,G1DT7 NUMBER,G1DT8 NUMBER,G1DT9 NUMBER,G1DT10 NUMBER,G1DT11 NUMBER,G1DT12 NUMBER,"
            SQLQuery &= "G3BDT1 NUMBER,G3BDT2 NUMBER,G3BDT3 NUMBER,G3BDT4 NUMBER,G3BDT5 NUMBER,G3BDT6 NUMBER,G3BDT7 NUMBER,G3BDT8 NUMBER,G3BDT9 NUMBER,G3BDT10 NUMBER,G3BDT11 NUMBER,G3BDT12 NUMBER,"
            SQLQuery &= "GANNUALDT NUMBER,GAUDITDT NUMBER,ITC4Q1 NUMBER,ITC4Q2 NUMBER,ITC4Q3 NUMBER,ITC4Q4 NUMBER,CMP08Q1 NUMBER,CMP08Q2 NUMBER,CMP08Q3 NUMBER,CMP08Q4 NUMBER,"
            SQLQuery &= "G1DT1STR TEXT,G1DT2STR TEXT,G1DT3STR TEXT,G1DT4STR TEXT,G1DT5STR TEXT,G1DT6STR TEXT,G1DT7STR TEXT,G1DT8STR TEXT,G1DT9STR TEXT,G1DT10STR TEXT,G1DT11STR TEXT,G1DT12STR TEXT,"
            SQLQuery &= "G3BDT1STR TEXT,G3BDT2STR TEXT,G3BDT3STR TEXT,G3BDT4STR TEXT,G3BDT5STR TEXT,G3BDT6STR TEXT,G3BDT7STR TEXT,G3BDT8STR TEXT,G3BDT9STR TEXT,G3BDT10STR TEXT,G3BDT11STR TEXT,G3BDT12STR TEXT,"
            SQLQuery &= "GANNUALDTSTR TEXT,GAUDITDTSTR TEXT,ITC4Q1STR TEXT,ITC4Q2STR TEXT,ITC4Q3STR TEXT,ITC4Q4STR TEXT,CMP08Q1STR TEXT,CMP08Q2STR TEXT,CMP08Q3STR TEXT,CMP08Q4STR TEXT,RETFLAG TEXT)"
            DBQuery(structCQ.Con, SQLQuery, False, True, "")
            DBQuery(structCQ.Con, "ALTER TABLE AMASTER ADD COLUMN ASSID NUMBER,ASSNAME TEXT,GSTNO TEXT,STATE TEXT", False, True, "")
            DBQuery(structCQ.Con, "ALTER TABLE AMASTER ADD COLUMN RETFLAG TEXT", False, True, "")
            My.Computer.FileSystem.WriteAllText(MAINUPDTPATH & "\UpdtDueDt24_1.txt", "", False)
        End If
        If CQOpen AndAlso Not My.Computer.FileSystem.FileExists(MAINUPDTPATH & "RETDET1.txt") Then
            DBQuery(structCQ.Con, "CREATE TABLE RETURNDET (TabId NUMBER PRIMARY KEY,AssId NUMBER,AssNm TEXT,AssFlNo TEXT,AssTy TEXT,AssPAN TEXT,TaxAmt NUMBER,FileStatus NUMBER,RetDueDt DATE,RetMethod NUMBER,RetType NUMBER,DigSign NUMBER,RetDt DATE,RetAckNo TEXT,ESubmt NUMBER,EDueDt DATE,ERetDt DATE,ERefNo TEXT,PrevSubDt DATE,PrevRecNo TEXT,RefAmt NUMBER,RefDt DATE,Refund NUMBER,RecAmt NUMBER,IntRecAmt NUMBER,Rem1 TEXT,RetPlace TEXT,Int234Mnul NUMBER,Amt234A NUMBER,Amt234B NUMBER,Amt234C NUMBER,DueDtTy NUMBER,TRPIdNo TEXT,TRPName TEXT,TRPAmt NUMBER,HwRtFiled NUMBER,FBTFiled NUMBER,AssWard TEXT,SelfPenl NUMBER,SelfOth NUMBER,RetSubDt DATE,ITRNO TEXT,IS44ADINT234 NUMBER,RetThrough NUMBER,RetDueDtT TEXT,RetSubDtT TEXT,GrpNm TEXT,EDueDtT TEXT,ERetDtT TEXT,PrevSubDtT TEXT,RefDtT TEXT,FileStatusT TEXT,RetThroughT TEXT,RetMethodT TEXT,RetTypeT TEXT,DigSignT TEXT,Colorid NUMBER,Assdob TEXT,SelCol YESNO,RetDueDt1 TEXT,RetDt1 TEXT,EDueDt1 TEXT,ERetDt1 TEXT,PrevSubDt1 TEXT,RefDt1 TEXT,RetSubDt1 TEXT,CPCNO TEXT,Amt234F NUMBER,ISRETHIST TEXT,IS26ASDATA TEXT,IS26ASPDF TEXT,IS26AIMP TEXT,ISPROFILE TEXT,ISITRPDF TEXT,ISXML TEXT,ISRHDT TEXT,IS26ASDT TEXT,RPRINAMT NUMBER,ISAISJSON TEXT,ISAISPDF TEXT,ISAISSDT TEXT,ISAISIMP TEXT,ADTYN TEXT,RWSTATUS TEXT,usrNm TEXT,usrId NUMBER)", False, True, "")
            DBQuery(structCQ.Con, "ALTER TABLE RETURNDET ADD COLUMN CYEAR NUMBER", False, True, "")
            My.Computer.FileSystem.WriteAllText(MAINUPDTPATH & "RETDET1.txt", "", False)
        End If
        'ATAX1
        If CQOpen AndAlso Not My.Computer.FileSystem.FileExists(MAINUPDTPATH & "ATAX1.txt") Then
            DBQuery(structCQ.Con, "CREATE TABLE ATAX(tabid NUMBER PRIMARY KEY,CYEAR NUMBER,ASSID NUMBER,tds16 NUMBER,tds16a NUMBER,tcs27d NUMBER,tottds NUMBER,u1506 NUMBER,u1509 NUMBER,u1512 NUMBER,u1503 NUMBER,u3103 NUMBER,uTotAtx NUMBER,presat NUMBER,satpaid NUMBER,dtSAT DATE,chalyn TEXT,sbank TEXT,sbsr TEXT,schl TEXT,SelfInt NUMBER,SelfPenl NUMBER,SelfOth NUMBER,ChqNo TEXT,ChqDt DATE,DrwnBnk TEXT,Sbranch TEXT,TDS26QB NUMBER,IsClubbed16 NUMBER,IsClubbed16A NUMBER,IsClubbed27D NUMBER,IsClubbed26QB NUMBER,dtSAT1 TEXT,ChqDt1 TEXT)", False, True, "")
            DBQuery(structCQ.Con, "CREATE TABLE TDSDET(tabid NUMBER PRIMARY KEY,CYEAR NUMBER,ASSID NUMBER,type NUMBER,NAME TEXT,addr TEXT,ct TEXT,state TEXT,pcode TEXT,tan TEXT,tcn TEXT,dtpay DATE,a1 NUMBER,a2 NUMBER,a3 NUMBER,a4 NUMBER,a5 NUMBER,eid NUMBER,AdvChqNo TEXT,AdvChqDt DATE,AdvDrwnBnk TEXT,IntOth NUMBER,UTN TEXT,DEDYEAR NUMBER,ISBF TEXT,S44AD TEXT,HeadInc NUMBER,TCRTYPE TEXT,SPAN TEXT,TAADHARNO TEXT,TAADHARNOOTH TEXT,dtpay1 TEXT,AdvChqDt1 TEXT)", False, True, "")
            DBQuery(structCQ.Con, "CREATE TABLE TISAISMast(tabid NUMBER PRIMARY KEY,CYEAR NUMBER,ASSID NUMBER,TAFlag NUMBER,OptFlag NUMBER,InfCode TEXT,InfCate TEXT,InfCateCd TEXT,InfSrc TEXT,InfDesc TEXT,ICount NUMBER,ProcVal NUMBER,DeriVal NUMBER,N1 NUMBER,N2 NUMBER,N3 NUMBER,N4 NUMBER,N5 NUMBER,T1 TEXT,T2 TEXT,T3 TEXT,T4 TEXT,T5 TEXT)", False, True, "")
            DBQuery(structCQ.Con, "CREATE TABLE TISAISDet(tabid NUMBER PRIMARY KEY,CYEAR NUMBER,ASSID NUMBER,MTabid NUMBER,TAFlag NUMBER,OptFlag NUMBER,PartNM TEXT,InfDesc TEXT,InfSrc TEXT,AmtDesc TEXT,RepVal NUMBER,ProcVal NUMBER,DeriVal NUMBER,N1 NUMBER,N2 NUMBER,N3 NUMBER,N4 NUMBER,N5 NUMBER,T1 TEXT,T2 TEXT,T3 TEXT,T4 TEXT,T5 TEXT,T6 TEXT,T7 TEXT,T8 TEXT,T9 TEXT,T10 TEXT,N6 NUMBER,N7 NUMBER,N8 NUMBER,N9 NUMBER,N10 NUMBER)", False, True, "")
            My.Computer.FileSystem.WriteAllText(MAINUPDTPATH & "ATAX1.txt", "", False)
        End If
        Dim TmpStr As String
        Try
            TmpStr = EXEPATH & "\BACKUP"
            If Not My.Computer.FileSystem.FileExists(EXEPATH & "\Backup.txt") Then
                My.Computer.FileSystem.WriteAllText(EXEPATH & "\Backup.txt", TmpStr, False)
            Else
                TmpStr = My.Computer.FileSystem.ReadAllText(EXEPATH & "\Backup.txt")
            End If
            If My.Computer.FileSystem.DirectoryExists(TmpStr) Then Else My.Computer.FileSystem.CreateDirectory(TmpStr)
        Catch ex As Exception
        End Try
        If Not My.Computer.FileSystem.DirectoryExists(GIMAGEPATH) Then My.Computer.FileSystem.CreateDirectory(GIMAGEPATH)
        DateToday = Now.Date
        SetDefOpenPath()

        lblVersion_Click(sender, e)

        Try
            Try
                If My.Computer.FileSystem.FileExists(UAppPath & "\EASign.ssi") Then
                    MsgBox("MELLAVEL @000-11111111", MsgBoxStyle.Information)
                    End
                End If
            Catch ex As Exception
            End Try
        Catch ex As Exception
            Try
                If My.Computer.FileSystem.FileExists("C:\EASign.ssi") Then
                    MsgBox("MELLAVEL @000-11111111", MsgBoxStyle.Information)
                    End
                End If
            Catch ex1 As Exception
            End Try
        End Try

        CheckDatabase(2)

        If My.Computer.FileSystem.FileExists(DATAPATH & "\MASTERS.MDB") Then
            structM.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DATAPATH & "\MASTERS.mdb;Jet OLEDB:Database Password=" & RegTool.MstrPswd)
        Else
            MsgBox("DATA MASTER NOT FOUND !", MsgBoxStyle.Information)
            End
        End If
        If Not My.Computer.FileSystem.FileExists(LanFilePath & "\valrilio.fco") Then
            NEntry.ShowDialog()
            NEntry.BringToFront()
        End If
        If Not My.Computer.FileSystem.FileExists(LanFilePath & "\valrilio.fco") Then
            structM.DisposeConnection(structM)
            End
        Else
        End If
        Try
            Dim lines() As String
            lines = IO.File.ReadAllLines(LanFilePath & "\valrilio.fco")
            For i As Integer = 0 To lines.Length - 1
                lines(i) = NEntry.DeConv2SecText(lines(i))
            Next
            RegTool.MYStatus = lines(14)
            RegTool.MYSrno = lines(19)
            lblMySrNo.Text = RegTool.MYSrno
            lblS_M.Text = RegTool.MYStatus
            Try
                RegTool.MYMobile = lines(12)
            Catch ex As Exception
            End Try
            Try
                RegTool.MYDate = lines(15)
            Catch ex As Exception
            End Try
            If RegTool.MYStatus <> "D" And RegTool.MYStatus.Trim <> "" Then lblOwner.Text = lines(0) Else lblOwner.Text = "V E N D O R"
        Catch ex As Exception
        End Try

        Try
            WebBrowser1.Navigate("https://www.mellavel.example/amsg.html")
        Catch ex As Exception

        End Try

        If RegTool.MYSrno.Trim = "" Then
            NEntry.ShowDialog()
            NEntry.BringToFront()
        End If

        CurrYear = 2017
        cboCurrYear.SelectedIndex = cboCurrYear.Items.Count - 1

        SeteSUPPORTData(2)
        UPDTPATH = LanFilePath & "\UPATH"
        If Not My.Computer.FileSystem.DirectoryExists(UPDTPATH) Then My.Computer.FileSystem.CreateDirectory(UPDTPATH)
        UsrEnvPath = LanFilePath & "\UENVELOP"
        If Not My.Computer.FileSystem.DirectoryExists(UsrEnvPath) Then My.Computer.FileSystem.CreateDirectory(UsrEnvPath)
        GetLoginValue()
        If eTDSRegOk() Then
            pnlLogin.BringToFront()
            pnlLogin.Visible = True
            cboCurrYear.SelectedIndex = cboCurrYear.Items.Count - 1
            cboUsrNm.Focus()
        End If
        If IsSoftUpdateCheck Then
            OnlineExeUpdt()
            If IsNetOnline() Then
                If Not UploadVersionFile() Then
                End If
            End If
        End If
        If RegTool.MYStatus <> "D" Then
            Try
                If Not My.Computer.FileSystem.FileExists(eSUPPORTPATH & "\MAST" & RevNumber(RegTool.MYSrno) & ".DLL") Then
                    If My.Computer.FileSystem.FileExists(OldeSUPPORTPATH & "\MAST" & RevNumber(RegTool.MYSrno) & ".DLL") Then
                        My.Computer.FileSystem.CopyFile(OldeSUPPORTPATH & "\MAST" & RevNumber(RegTool.MYSrno) & ".DLL", eSUPPORTPATH & "\MAST" & RevNumber(RegTool.MYSrno) & ".DLL", False)
                    End If
                End If
            Catch ex As Exception
            End Try
            Try
                If RegTool.MYSrno <> "EA106190" Then
                    If (DateToday.Day = 5 Or DateToday.Day = 15 Or DateToday.Day = 25) Or (Not My.Computer.FileSystem.FileExists(eSUPPORTPATH & "\MAST" & RevNumber(RegTool.MYSrno) & ".DLL")) Then
                        Try
                            If GetValue(structM.Con, "SELECT PSET FROM [YEAR] WHERE REMARK='1017'", True) & GetValue(structM.Con, "SELECT SCHED FROM [YEAR] WHERE REMARK='1017'", True) <> "C1n1" Or Not My.Computer.FileSystem.FileExists(eSUPPORTPATH & "\MAST" & RevNumber(RegTool.MYSrno) & ".DLL") Then
                                If CheckUpldFile(RegTool.MYSrno) Then
                                    If structM.Con.State = ConnectionState.Open Then
                                        If Val(GetValue(structM.Con, "SELECT count(*) FROM [YEAR] WHERE REMARK='1017'", True)) = 0 Then DBQuery(structM.Con, "INSERT INTO [YEAR] VALUES(True, 1000, '1017', 'C1','n1')", False, True, "")
                                    End If
                                Else
                                    MsgBox("Contact MELLAVEL @ 000-11111111, 000-22222222", , "2017:1X" & RegTool.MYSrno)
                                    NEntry.ShowDialog()
                                    NEntry.BringToFront()
                                    structM.Con.Close()
                                    End
                                End If
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                End If
            Catch ex As Exception
            End Try
        Else
            MsgBox("Your software is going to close very soon ! contact MELLAVEL @ 000-11111111, 000-22222222")
        End If

        If DateToday.Year < 2019 Or (DateToday.Month < 3 And DateToday.Year = 2019) Then
            Try
                If Not My.Computer.FileSystem.FileExists(UAppPath & "\EASign.ssi") Then
                    My.Computer.FileSystem.WriteAllText(UAppPath & "\EASign.ssi", GetDateInEntryFormat(Now.Date, True) & "." & My.Computer.Name, True)
                    My.Computer.FileSystem.GetFileInfo(UAppPath & "\EASign.ssi").IsReadOnly = True
                    My.Computer.FileSystem.GetFileInfo(UAppPath & "\EASign.ssi").Attributes = FileAttributes.Hidden
                End If
            Catch ex As Exception
                Try
                    If Not My.Computer.FileSystem.FileExists("C:\EASign.ssi") Then
                        My.Computer.FileSystem.WriteAllText("C:\EASign.ssi", GetDateInEntryFormat(Now.Date, True) & "." & My.Computer.Name, True)
                        My.Computer.FileSystem.GetFileInfo("C:\EASign.ssi").IsReadOnly = True
                        My.Computer.FileSystem.GetFileInfo("C:\EASign.ssi").Attributes = FileAttributes.Hidden
                    End If
                Catch ex1 As Exception
                End Try
            End Try
            MyMesssageBox.Close()
            MsgInputValue = "QUIT"
            MyMesssageBox.MyMessage = "MELLAVEL @000-11111111"
            MyMesssageBox.IsInputBox = True
            MyMesssageBox.ShowDialog()
            If MsgInputValue = "R9009" Then
                Try
                    NEntry.ShowDialog()
                    NEntry.BringToFront()
                    structM.Con.Close()
                Catch ex As Exception
                End Try
            Else
                End
            End If
        End If
        Me.BringToFront()

        If RegTool.MYStatus <> "D" Then
            Dim NeedRenew2019 As Boolean = True
            If My.Computer.FileSystem.FileExists(LanFilePath & "\" & x1FlName) Then
                Try
                    Dim lines() As String
                    lines = IO.File.ReadAllLines(LanFilePath & "\" & x1FlName)
                    For i As Integer = 0 To lines.Length - 1
                        lines(i) = NEntry.DeConv2SecText(lines(i))
                    Next
                    If RegTool.MYSrno.Trim = lines(0).Trim And lblOwner.Text.Trim.ToUpper = lines(1).Trim.ToUpper Then
                        NeedRenew2019 = False
                        cboCurrYear.Items.Add("2019 - 2020")
                        IsYr2019 = True
                    End If
                Catch ex As Exception
                End Try
            End If
            MsgForm.Close()
            If NeedRenew2019 Then MsgBox("Request you to pay renewal payment for FY 2019-20 at the earliest otherwise software is going to close very soon !" & vbCrLf & "(If paid, request you to provide detail of payment at info@mellavel.example)" & vbCrLf & "(Ignore this if information is already submitted)")


            Dim NeedRenew2020 As Boolean = True
            If My.Computer.FileSystem.FileExists(LanFilePath & "\" & x1FlName) Then
                Try
                    Dim lines() As String
                    lines = IO.File.ReadAllLines(LanFilePath & "\" & x1FlName)
                    For i As Integer = 0 To lines.Length - 1
                        lines(i) = NEntry.DeConv2SecText(lines(i))
                    Next
                    If RegTool.MYSrno.Trim = lines(0).Trim And lblOwner.Text.Trim.ToUpper = lines(1).Trim.ToUpper Then
                        NeedRenew2020 = False
                        cboCurrYear.Items.Add("2020 - 2021")
                        IsYr2020 = True
                    End If
                Catch ex As Exception
                End Try
            End If
            MsgForm.Close()
            If NeedRenew2020 Then
                MsgBox("Request you to pay renewal payment for FY 2020-21 at the earliest otherwise software is going to close very soon !" & vbCrLf & "(If paid, request you to provide detail of payment at option 'UPDATE 2020' given on login screen and also send detail at info@mellavel.example)" & vbCrLf & "(Ignore this if information is already submitted)")
                MsgForm.ShowDialog()
            End If

            Dim NeedRenew2021 As Boolean = True
            If My.Computer.FileSystem.FileExists(LanFilePath & "\" & x1FlName21) Then
                Try
                    Dim lines() As String
                    lines = IO.File.ReadAllLines(LanFilePath & "\" & x1FlName21)
                    For i As Integer = 0 To lines.Length - 1
                        lines(i) = NEntry.DeConv2SecText(lines(i))
                    Next
                    If RegTool.MYSrno.Trim = lines(0).Trim And lblOwner.Text.Trim.ToUpper = lines(1).Trim.ToUpper Then
                        NeedRenew2021 = False
                        If DateToday.Month > 3 And DateToday.Year = 2021 Or DateToday.Year > 2021 Then
                            cboCurrYear.Items.Add("2021 - 2022")
                            IsYr2021 = True
                        End If
                    End If
                Catch ex As Exception
                End Try
            End If
            MsgForm.Close()
            If NeedRenew2021 Then
                MsgBox("Request you to pay renewal payment for FY 2021-22 at the earliest otherwise software is going to close very soon !" & vbCrLf & "(If paid, request you to provide detail of payment at option 'RENEWAL 2021' given on login screen and also send detail at info@mellavel.example)" & vbCrLf & "(Ignore this if information is already submitted)")
                MsgForm.ShowDialog()
            End If

            Dim NeedRenew2022 As Boolean = True
            If My.Computer.FileSystem.FileExists(LanFilePath & "\" & x1FlName22) Then
                Try
                    Dim lines() As String
                    lines = IO.File.ReadAllLines(LanFilePath & "\" & x1FlName22)
                    For i As Integer = 0 To lines.Length - 1
                        lines(i) = NEntry.DeConv2SecText(lines(i))
                    Next
                    If RegTool.MYSrno.Trim = lines(0).Trim And lblOwner.Text.Trim.ToUpper = lines(1).Trim.ToUpper Then
                        NeedRenew2022 = False
                        If DateToday.Month > 3 And DateToday.Year = 2022 Or DateToday.Year > 2022 Then
                            cboCurrYear.Items.Add("2022 - 2023")
                            IsYr2022 = True
                        End If
                    End If
                Catch ex As Exception
                End Try
            End If
            MsgForm.Close()
            If NeedRenew2022 Then
                MsgBox("Request you to pay renewal payment for FY 2022-23 at the earliest otherwise software is going to close very soon !" & vbCrLf & "(If paid, request you to provide detail of payment at option 'RENEWAL 2022' given on login screen and also send detail at info@mellavel.example)" & vbCrLf & "(Ignore this if information is already submitted)")
                MsgForm.ShowDialog()
                If DateToday.Month < 5 And DateToday.Day < 25 And DateToday.Year = 2022 Then
                    If IsYr2021 Then
                        If DateToday.Month > 3 And DateToday.Year = 2022 Then
                            cboCurrYear.Items.Add("2022 - 2023")
                            IsYr2022 = True
                        End If
                    End If
                End If
            End If

            Dim NeedRenew2023 As Boolean = True
            If My.Computer.FileSystem.FileExists(LanFilePath & "\" & x1FlName23) Then
                Try
                    Dim lines() As String
                    lines = IO.File.ReadAllLines(LanFilePath & "\" & x1FlName23)
                    For i As Integer = 0 To lines.Length - 1
                        lines(i) = NEntry.DeConv2SecText(lines(i))
                    Next
                    If RegTool.MYSrno.Trim = lines(0).Trim And lblOwner.Text.Trim.ToUpper = lines(1).Trim.ToUpper Then
                        NeedRenew2023 = False
                        If DateToday.Month > 3 And DateToday.Year = 2023 Or DateToday.Year > 2023 Then
                            cboCurrYear.Items.Add("2023 - 2024")
                            IsYr2023 = True
                        End If
                    End If
                Catch ex As Exception
                End Try
            End If
            MsgForm.Close()
            If NeedRenew2023 Then
                MsgBox("To activate new financial year 2023-24, Request you to pay renewal amount at the earliest !" & vbCrLf & vbCrLf & "(If paid, request you to provide detail of payment at option 'RENEWAL 2023' given on login screen and also send detail at info@mellavel.example)" & vbCrLf & "(Ignore this if information is already submitted)", MsgBoxStyle.Information, "VALRILIO : RENEWAL 2023-24")
                MsgForm.ShowDialog()
                If DateToday.Month < 5 And DateToday.Day < 25 And DateToday.Year = 2023 Then
                    If IsYr2022 Then
                        If DateToday.Month > 3 And DateToday.Year = 2023 Then
                            cboCurrYear.Items.Add("2023 - 2024")
                            IsYr2023 = True
                        End If
                    End If
                End If
            End If

            Dim NeedRenew2024 As Boolean = True
            If My.Computer.FileSystem.FileExists(LanFilePath & "\" & x1FlName24) Then
                Try
                    Dim lines() As String
                    lines = IO.File.ReadAllLines(LanFilePath & "\" & x1FlName24)
                    For i As Integer = 0 To lines.Length - 1
                        lines(i) = NEntry.DeConv2SecText(lines(i))
                    Next
                    If RegTool.MYSrno.Trim = lines(0).Trim And lblOwner.Text.Trim.ToUpper = lines(1).Trim.ToUpper Then
                        NeedRenew2024 = False
                        If DateToday.Month > 3 And DateToday.Year = 2024 Or DateToday.Year > 2024 Then
                            cboCurrYear.Items.Add("2024 - 2025")
                            IsYr2024 = True
                        End If
                    End If
                Catch ex As Exception
                End Try
            End If
            MsgForm.Close()
            If NeedRenew2024 Then
                MsgBox("To activate new financial year 2024-25, Request you to pay renewal amount at the earliest !" & vbCrLf & vbCrLf & "(If paid, request you to provide detail of payment at option 'RENEWAL 2024' given on login screen and also send detail at info@mellavel.example)" & vbCrLf & "(Ignore this if information is already submitted)", MsgBoxStyle.Information, "VALRILIO : RENEWAL 2024-25")
                MsgForm.ShowDialog()
                If DateToday.Month < 5 And DateToday.Day < 25 And DateToday.Year = 2024 Then
                    If IsYr2023 Then
                        If DateToday.Month > 3 And DateToday.Year = 2024 Then
                            cboCurrYear.Items.Add("2024 - 2025")
                            IsYr2024 = True
                        End If
                    End If
                End If
            End If

        Else
            Dim IsDemend As Boolean = False
            If Now.Date.Year < 2021 Then IsDemend = True
            Try
                If My.Computer.FileSystem.FileExists(UAppPath & "\eTAX.emo") Then IsDemend = True
            Catch ex As Exception
            End Try
            Dim IsDemoFTSet As Boolean
            Try
                If My.Computer.FileSystem.FileExists(UAppPath & "\DACC.emo") Then
                    Dim DateDiff As Integer = Val(My.Computer.FileSystem.ReadAllText(UAppPath & "\DACC.emo"))
                    If Math.Abs(DateDiff - SetDateInSaveFormat(GetDateInEntryFormat(Now.Date, True))) > 15 Then
                        IsDemend = True
                        Try
                            If Not My.Computer.FileSystem.FileExists(UAppPath & "\eTAX.emo") Then
                                My.Computer.FileSystem.WriteAllText(UAppPath & "\eTAX.emo", SetDateInSaveFormat(GetDateInEntryFormat(Now.Date, True)), True)
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                End If
            Catch ex As Exception
            End Try

            If IsDemend Then
                MyMesssageBox.Close()
                MsgInputValue = "NO"
                MyMesssageBox.MyMessage = "Demo version expired ..." & vbCrLf & "Request you To pay payment For VALRILIO software at the earliest To re-start software." & vbCrLf & "(If paid, request you To provide detail Of payment at info@mellavel.example)" & vbCrLf & vbCrLf & "Would you Like To register software ?"
                MyMesssageBox.IsInputBox = True
                MyMesssageBox.ShowDialog()
                If MsgInputValue = "REG1313" Then
                    Try
                        NEntry.ShowDialog()
                        NEntry.BringToFront()
                        structM.Con.Close()
                    Catch ex As Exception
                    End Try
                    End
                Else
                    If MsgInputValue = "REG1314" Then
                        Try
                            If My.Computer.FileSystem.FileExists(UAppPath & "\DACC.emo") Then
                                My.Computer.FileSystem.GetFileInfo(UAppPath & "\DACC.emo").IsReadOnly = False
                                My.Computer.FileSystem.DeleteFile(UAppPath & "\DACC.emo")
                            End If
                        Catch ex As Exception
                        End Try
                        Try
                            If My.Computer.FileSystem.FileExists(UAppPath & "\eTAX.emo") Then
                                My.Computer.FileSystem.GetFileInfo(UAppPath & "\eTAX.emo").IsReadOnly = False
                                My.Computer.FileSystem.DeleteFile(UAppPath & "\eTAX.emo")
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                    End
                End If
            End If
            Try
                If Not My.Computer.FileSystem.FileExists(UAppPath & "\DACC.emo") Then
                    My.Computer.FileSystem.WriteAllText(UAppPath & "\DACC.emo", SetDateInSaveFormat(GetDateInEntryFormat(Now.Date, True)), True)
                End If
            Catch ex As Exception
            End Try

            IsDemoFTSet = True
            Try
                If My.Computer.FileSystem.FileExists(LanFilePath & "\" & x1FlName) Then
                    Try
                        Dim lines() As String
                        lines = IO.File.ReadAllLines(LanFilePath & "\" & x1FlName)
                        For i As Integer = 0 To lines.Length - 1
                            lines(i) = NEntry.DeConv2SecText(lines(i))
                        Next
                        If RegTool.MYSrno.Trim = lines(0).Trim And lblOwner.Text.Trim.ToUpper = lines(1).Trim.ToUpper Then
                            IsDemoFTSet = False
                        End If
                    Catch ex As Exception
                    End Try
                End If
            Catch ex As Exception
            End Try
            MsgBox("Demo version Is going To expire very soon ..." & vbCrLf & "Request you To pay payment For VALRILIO software at the earliest To activate otherwise software Is going To close very soon." & vbCrLf & "(If paid, request you To provide detail Of payment at info@mellavel.example)")
        End If
        cboCurrYear.SelectedIndex = cboCurrYear.Items.Count - 1
        If RegTool.xCloseSrNo.IndexOf(RegTool.MYSrno.ToString.ToUpper.Trim) > 0 Then
            structM.Con.Close()
            MsgBox("Invalid Copy !", MsgBoxStyle.Question)
            End
        End If
        If RegTool.xCloseSrNo24.IndexOf(RegTool.MYSrno.ToString.ToUpper.Trim) > 0 Then
            structM.Con.Close()
            MsgBox("Invalid Copy !", MsgBoxStyle.Question)
            End
        End If
        If RegTool.MYStatus = "I" Or RegTool.MYStatus = "IU1" Or RegTool.MYStatus = "IU3" Or RegTool.MYStatus = "IU5" Then
            InvoiceOptionOnly = True
        Else
            InvoiceOptionOnly = False
        End If
        DemoFlag = False
        If RegTool.MYStatus = "D" Then
            DemoFlag = True
            cboCurrYear.Items.Clear()
            cboCurrYear.Items.Add("Select")
            cboCurrYear.Items.Add("2022 - 2023")
            cboCurrYear.Items.Add("2023 - 2024")
            cboCurrYear.SelectedIndex = 2
        End If
        MyBase.Show()
        If Not My.Computer.FileSystem.FileExists(Application.StartupPath & "\contact21show.txt") Then
            frmContactUs.Close()
            frmContactUs.CallFromMDI = False
            frmContactUs.ShowDialog()
        End If
    End Sub

End Class
End Namespace
