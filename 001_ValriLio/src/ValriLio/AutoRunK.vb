' Issues activation keys for serial numbers and records them in two OLE DB LoadKey tables, one
' reached through StructLoad and one through StructVLoad. UpdtLoadKeyRecord is the entry point. It
' finds or creates the LoadKey row for a serial and financial year, builds a 12-character load key
' with GetStd2019LoadKey or vGetStd2017LoadKey, and derives the matching run key with
' Get2019RunKey or vGet2017RunKey. It stores both keys with today's date, then writes a text file
' for the serial under a per-year UPLOAD folder. The key builders reduce arithmetic on the serial
' and year to single digits through the SConvNo functions and GetTotalofDigits; the pad helpers
' fix string widths. Callers must set the StructLoad/StructVLoad connections and iSrNo/vSrNo
' first, and LoadTabId is shared state that the lookups and Save functions overwrite and the later
' UPDATEs read.
Namespace ValriLio
Module AutoRunK

    ''' <summary>
    ''' UpdtLoadKeyRecord reads .Con from StructLoad for the iSrNo branch and from StructVLoad for
    ''' the vSrNo branch, so each must be assigned before the matching serial is set.
    ''' </summary>
    Public StructLoad As Tool.MyDatabase = Nothing
    Public StructVLoad As Tool.MyDatabase = Nothing
    ''' <summary>
    ''' UpdtLoadKeyRecord reads these serials; an empty iSrNo or vSrNo skips that whole branch,
    ''' including its upload file.
    ''' </summary>
    Public iSrNo As String = ""
    Public vSrNo As String = ""
    Public aSrNo As String = ""
    Public gSrNo As String = ""
    Public DosPartyId As String = ""
    ''' <summary>
    ''' Id of the LoadKey row that the current UPDATEs target. It is set by the TabId lookup or by
    ''' SaveNewLoadKey/vSaveNewLoadKey, and each branch refreshes it before its own updates.
    ''' </summary>
    Public LoadTabId As Integer = 1

    ''' <summary>
    ''' Integer product ids passed as SWID to GetStd2019LoadKey, whose Select Case handles only 1,
    ''' 3, 4, 9 and 10. EASYSERV and EASYXBRL are also reused there as the slot indexes 10 and 11.
    ''' </summary>
    Public Const EASYOFFICE As Integer = 0
    Public Const EASYTAX As Integer = 1
    Public Const EASYFBT As Integer = 2
    Public Const ETDSR As Integer = 3
    Public Const EASYAUDIT As Integer = 4
    Public Const EASYWEALTH As Integer = 5
    Public Const MYDESK As Integer = 6
    Public Const CHALLPRINT As Integer = 7
    Public Const EASYROC As Integer = 8
    Public Const EASYCMA As Integer = 9
    Public Const EASYSERV As Integer = 10
    Public Const EASYXBRL As Integer = 11
    ''' <summary>
    ''' Indexes into the late-bound UpdtArr flag array. Each entry is tested as a Boolean to choose
    ''' which keys, payment marks and file digits are produced, so UpdtArr needs slots up to index
    ''' 12.
    ''' </summary>
    Public ReadOnly R_EASYTAX As Object = 1
    Public ReadOnly R_EASYTDS As Object = 2
    Public ReadOnly R_EASYAUDIT As Object = 3
    Public ReadOnly R_EASYSERV As Object = 4
    Public ReadOnly R_EASYROC As Object = 5
    Public ReadOnly R_EASYCMA As Object = 6
    Public ReadOnly R_EASYXBRL As Object = 7
    Public ReadOnly R_EASYVAT As Object = 8
    Public ReadOnly R_OFFICECLR As Object = 11
    Public ReadOnly R_VATCLR As Object = 12

    ''' <summary>
    ''' Hold the load and run keys last generated for each product; UpdtLoadKeyRecord writes them
    ''' just before embedding them in its UPDATE.
    ''' </summary>
    Private eTaxLoadKey As String = ""
    Private eTaxRunKey As String = ""
    Private eTdsLoadKey As String = ""
    Private eTdsRunKey As String = ""
    Private eAdtLoadKey As String = ""
    Private eAdtRunKey As String = ""
    Private ServLoadKey As String = ""
    Private ServRunKey As String = ""
    Private RocLoadKey As String = ""
    Private RocRunKey As String = ""
    Private CmaLoadKey As String = ""
    Private CmaRunKey As String = ""
    Private XbrlLoadKey As String = ""
    Private XbrlRunKey As String = ""
    Private VatLoadKey As String = ""
    Private VatRunKey As String = ""

    ''' <summary>
    ''' Base folders for the upload text files: UploadFileFunc uses ACTVATPATH and UploadVFileFunc
    ''' uses vACTVATPATH, each adding an UPLOAD&lt;year&gt; subfolder.
    ''' </summary>
    Public ACTVATPATH = "E:\EASYOFFICE\EasyOfficeActivation\ActivationKey\bin\Debug"
    Public vACTVATPATH = "E:\EasyVat\VATActivation\ActivationKey\bin\Debug"
    Public vDSCPATH = "D:\DIGISIGN\DATA2013_DEC"

    ''' <summary>
    ''' Doubles every single quote so a value can sit inside a '...' SQL literal; applied to serials
    ''' and years in every statement here.
    ''' </summary>
    Private Function SqlText(ByVal Value As String) As String
        Return Replace(Value, "'", "''")
    End Function

    ''' <summary>
    ''' Expects YrVal as a four-digit starting year and UpdtArr as an indexable set of Boolean flags
    ''' keyed by the R_ constants; xName is only passed through to the upload files.
    ''' </summary>
    Public Sub UpdtLoadKeyRecord(PartyId As Integer, UpdtArr As Object, YrVal As String, xName As String)
        Dim ReadytoLoad As Boolean = False
        Dim LoadBy As String = "OFFICE"
        ' Formatted once and reused for every load and run date written during this call.
        Dim LoadDate As String = GetDateInEntryFormat(Now.Date, True)

        ' Turns the start year into the stored FinYear form, so "2019" becomes "2019 - 2020"; a
        ' non-numeric YrVal gives Val 0 and ends in " - 1". Later, Mid(YrVal,1,4) and
        ' padright(YrVal,4) cut it back to "2019".
        YrVal = YrVal & " - " & (Val(YrVal) + 1)
        If iSrNo <> "" Then
            ' The row is located or created only when at least one of these five flags is set.
            ' R_OFFICECLR alone leaves ReadytoLoad False, so Payment is not marked, though the
            ' upload file below is still written.
            If UpdtArr(R_EASYTAX) Or UpdtArr(R_EASYTDS) Or UpdtArr(R_EASYAUDIT) Or UpdtArr(R_EASYSERV) Or UpdtArr(R_EASYCMA) Then
                ' A result that Val reads as 0 is treated as no row existing for this serial and
                ' year.
                LoadTabId = Val(GetValue(StructLoad.Con, "SELECT TabId FROM LoadKey where srno='" & SqlText(iSrNo) & "' AND finyear = '" & SqlText(YrVal) & "'", True))
                If LoadTabId = 0 Then
                    ' SaveNewLoadKey overwrites LoadTabId with the new row's id and returns True
                    ' even if its statements fail, so this path always proceeds.
                    If SaveNewLoadKey(StructLoad.Con, iSrNo, 1, YrVal) Then
                        ReadytoLoad = True
                    End If
                Else
                    ReadytoLoad = True
                End If
            End If

            If ReadytoLoad Then
                Try
                    ' Rewrites FinYear on the chosen row; errors are swallowed so a failure here
                    ' does not stop the key updates.
                    DBQuery(StructLoad.Con, "UPDATE LoadKey SET FinYear='" & SqlText(YrVal) & "' WHERE TabId=" & LoadTabId & " AND SrNo='" & SqlText(iSrNo) & "'", True, True, "")
                Catch
                End Try
                ' Each product block runs in its own Try, so one failed update does not stop the
                ' others. Every block builds the load key from the year's first four characters,
                ' derives the run key from it, then writes 'Y', both keys, today's date and LoadBy
                ' into that product's column group.
                Try
                    If UpdtArr(R_EASYTAX) Then
                        ' EASYTAX (1) selects the Case 1 layout in GetStd2019LoadKey; the year
                        ' passed is the start year, e.g. "2019".
                        eTaxLoadKey = GetStd2019LoadKey(EASYTAX, Mid(YrVal, 1, 4), iSrNo)
                        eTaxRunKey = Get2019RunKey(eTaxLoadKey)
                        DBQuery(StructLoad.Con, "UPDATE LoadKey SET Actetax='Y', ELoadKey='" & eTaxLoadKey & "',ERunKey='" & eTaxRunKey & "',Eloaddate=#" & GetDateStrInSysFormat(LoadDate) & "#, ERundate=#" & GetDateStrInSysFormat(LoadDate) & "#,Eloadby='" & LoadBy & "' WHERE TabId=" & LoadTabId & " AND SrNo='" & SqlText(iSrNo) & "'", True, True, "")
                    End If
                Catch
                End Try
                Try
                    If UpdtArr(R_EASYTDS) Then
                        ' Passes ETDSR (3), not R_EASYTDS (2), because GetStd2019LoadKey picks its
                        ' layout by the integer product constants.
                        eTdsLoadKey = GetStd2019LoadKey(ETDSR, Mid(YrVal, 1, 4), iSrNo)
                        eTdsRunKey = Get2019RunKey(eTdsLoadKey)
                        DBQuery(StructLoad.Con, "UPDATE LoadKey SET ActeTDS='Y', Tloadkey='" & eTdsLoadKey & "',Trunkey='" & eTdsRunKey & "',Tloaddate=#" & GetDateStrInSysFormat(LoadDate) & "#, TRundate=#" & GetDateStrInSysFormat(LoadDate) & "#,Tloadby='" & LoadBy & "' WHERE TabId=" & LoadTabId & " AND SrNo='" & SqlText(iSrNo) & "'", True, True, "")
                    End If
                Catch
                End Try
                Try
                    If UpdtArr(R_EASYAUDIT) Then
                        eAdtLoadKey = GetStd2019LoadKey(EASYAUDIT, Mid(YrVal, 1, 4), iSrNo)
                        eAdtRunKey = Get2019RunKey(eAdtLoadKey)
                        DBQuery(StructLoad.Con, "UPDATE LoadKey SET ActeADT='Y', Aloadkey='" & eAdtLoadKey & "',Arunkey='" & eAdtRunKey & "',Aloaddate=#" & GetDateStrInSysFormat(LoadDate) & "#, ARundate=#" & GetDateStrInSysFormat(LoadDate) & "#,Aloadby='" & LoadBy & "' WHERE TabId=" & LoadTabId & " AND SrNo='" & SqlText(iSrNo) & "'", True, True, "")
                    End If
                Catch
                End Try

                Try
                    If UpdtArr(R_EASYSERV) Then
                        ServLoadKey = GetStd2019LoadKey(EASYSERV, Mid(YrVal, 1, 4), iSrNo)
                        ServRunKey = Get2019RunKey(ServLoadKey)
                        DBQuery(StructLoad.Con, "UPDATE LoadKey SET ActSERV='Y', Sloadkey='" & ServLoadKey & "',Srunkey='" & ServRunKey & "',Sloaddate=#" & GetDateStrInSysFormat(LoadDate) & "#, SRundate=#" & GetDateStrInSysFormat(LoadDate) & "#,Sloadby='" & LoadBy & "' WHERE TabId=" & LoadTabId & " AND SrNo='" & SqlText(iSrNo) & "'", True, True, "")
                    End If
                Catch
                End Try

                Try
                    If UpdtArr(R_EASYCMA) Then
                        CmaLoadKey = GetStd2019LoadKey(EASYCMA, Mid(YrVal, 1, 4), iSrNo)
                        CmaRunKey = Get2019RunKey(CmaLoadKey)
                        DBQuery(StructLoad.Con, "UPDATE LoadKey SET ActCMA='Y', Cloadkey='" & CmaLoadKey & "',Crunkey='" & CmaRunKey & "',Cloaddate=#" & GetDateStrInSysFormat(LoadDate) & "#, CRundate=#" & GetDateStrInSysFormat(LoadDate) & "#,Cloadby='" & LoadBy & "' WHERE TabId=" & LoadTabId & " AND SrNo='" & SqlText(iSrNo) & "'", True, True, "")
                    End If
                Catch
                End Try

                ' This update is outside any Try, so a failure here propagates to the caller and
                ' the upload file is not written.
                If UpdtArr(R_OFFICECLR) Then
                    DBQuery(StructLoad.Con, "UPDATE LoadKey SET Payment='T' WHERE TabId=" & LoadTabId & " AND SrNo='" & SqlText(iSrNo) & "'", True, True, "")
                End If
            End If
            ' Runs whenever iSrNo is set, even if no row was updated; padright(YrVal,4) names the
            ' folder by the start year, e.g. UPLOAD2019.
            UploadFileFunc(iSrNo.ToString.Trim, UpdtArr, xName, padright(YrVal, 4))
        End If
        ' Reset so the VAT branch decides readiness only from its own flag.
        ReadytoLoad = False
        If vSrNo <> "" Then
            If UpdtArr(R_EASYVAT) Then
                ' Same find-or-create step as above, but against the StructVLoad database and only
                ' when R_EASYVAT is set.
                LoadTabId = Val(GetValue(StructVLoad.Con, "SELECT TabId FROM LoadKey where srno='" & SqlText(vSrNo) & "' AND finyear = '" & SqlText(YrVal) & "'", True))
                If LoadTabId = 0 Then
                    ' The return value is not checked; vSaveNewLoadKey leaves the new row's id in
                    ' LoadTabId.
                    vSaveNewLoadKey(StructVLoad.Con, vSrNo, 1, YrVal)
                    ReadytoLoad = True
                Else
                    ReadytoLoad = True
                End If
            End If
            If ReadytoLoad Then
                Try
                    If UpdtArr(R_EASYVAT) Then
                        VatLoadKey = vGetStd2017LoadKey(Mid(YrVal, 1, 4), vSrNo)
                        VatRunKey = vGet2017RunKey(VatLoadKey)
                        ' FinYear is written in the same statement as the key columns here, unlike
                        ' the first branch.
                        DBQuery(StructVLoad.Con, "UPDATE LoadKey SET FinYear='" & SqlText(YrVal) & "',Actetax='Y',ELoadKey='" & VatLoadKey & "',ERunKey='" & VatRunKey & "',Eloaddate=#" & GetDateStrInSysFormat(LoadDate) & "#,ERundate=#" & GetDateStrInSysFormat(LoadDate) & "#,Eloadby='" & LoadBy & "' WHERE TabId=" & LoadTabId & " AND SrNo='" & SqlText(vSrNo) & "'", True, True, "")
                        ' The payment mark for this database is only considered inside the
                        ' R_EASYVAT block.
                        If UpdtArr(R_VATCLR) Then
                            DBQuery(StructVLoad.Con, "UPDATE LoadKey SET Payment='T' WHERE TabId=" & LoadTabId & " AND SrNo='" & SqlText(vSrNo) & "'", True, True, "")
                        End If
                        ' Unlike UploadFileFunc above, this file is written only after a VAT key
                        ' was issued, and any failure in this block is swallowed.
                        UploadVFileFunc(vSrNo.ToString.Trim, UpdtArr, xName, padright(YrVal, 4))
                    End If
                Catch
                End Try
            End If
        End If


    End Sub
    ''' <summary>
    ''' Appends a LoadKey row for pSrNo and YrVal, then blanks every product column group so later
    ''' UPDATEs start from known values. LoadTabId is set from GetNextId first, and callers read the
    ''' new id from it. The Boolean result is True whether or not the SQL succeeds.
    ''' </summary>
    Public Function SaveNewLoadKey(Con As OleDb.OleDbConnection, pSrNo As String, pSeqNo As String, YrVal As String) As Boolean
        LoadTabId = GetNextId(Con, "LoadKey", -1)
        Dim Qry As String

        Try
            ' Val(pSeqNo) stores a number, so a non-numeric pSeqNo becomes 0.
            DBQuery(Con, "INSERT INTO LoadKey(srno,TabId,SeqNo,FinYear)values('" & SqlText(pSrNo) & "'," & LoadTabId & "," & Val(pSeqNo) & ",'" & SqlText(YrVal) & "')", True, True, "")
            ' Each group gets flag 'N', empty key strings and a midnight date literal for both
            ' dates; the row is addressed by TabId alone.
            Qry = "UPDATE LoadKey SET "
            Qry = Qry + "Actetax='N',ELoadKey='',ERunKey='',Eloaddate=#12:00AM#,ERundate=#12:00AM#,Eloadby='',"
            Qry = Qry + "ActeTDS='N',TLoadKey='',TRunKey='',Tloaddate=#12:00AM#,TRundate=#12:00AM#,Tloadby='',"
            Qry = Qry + "ActeADT='N',ALoadKey='',ARunKey='',Aloaddate=#12:00AM#,ARundate=#12:00AM#,Aloadby='',"
            Qry = Qry + "ActSERV='N',SLoadKey='',SRunKey='',Sloaddate=#12:00AM#,SRundate=#12:00AM#,Sloadby='',"
            Qry = Qry + "ActROC='N',RLoadKey='',RRunKey='',Rloaddate=#12:00AM#,RRundate=#12:00AM#,Rloadby='',"
            Qry = Qry + "ActCMA='N',CLoadKey='',CRunKey='',Cloaddate=#12:00AM#,CRundate=#12:00AM#,Cloadby='',"
            Qry = Qry + "ActXBRL='N',XLoadKey='',XRunKey='',Xloaddate=#12:00AM#,XRundate=#12:00AM#,Xloadby=''"
            Qry = Qry + " WHERE TabId = " & LoadTabId
            DBQuery(Con, Qry, True, True, "")

            ' The F group is reset in a second statement; if the first UPDATE throws, this one is
            ' skipped because both share one Try.
            Qry = "UPDATE LoadKey SET "
            Qry = Qry + "ActeFBT='N',FLoadKey='',FRunKey='',Floaddate=#12:00AM#,FRundate=#12:00AM#,Floadby=''"
            Qry = Qry + " WHERE TabId = " & LoadTabId
            DBQuery(Con, Qry, True, True, "")
        Catch
        End Try
        Return (True)
    End Function
    ''' <summary>
    ''' Works like SaveNewLoadKey for the StructVLoad database but resets the E, F, A, T and R
    ''' column groups in one statement. It also returns True regardless of errors.
    ''' </summary>
    Public Function vSaveNewLoadKey(Con As OleDb.OleDbConnection, pSrNo As String, pSeqNo As String, YrVal As String) As Boolean
        LoadTabId = GetNextId(Con, "LoadKey", -1)
        Dim Qry As String

        Try
            DBQuery(Con, "INSERT INTO LoadKey(srno,TabId,SeqNo,FinYear)values('" & SqlText(pSrNo) & "'," & LoadTabId & "," & Val(pSeqNo) & ",'" & SqlText(YrVal) & "')", True, True, "")
            Qry = "UPDATE LoadKey SET "
            Qry = Qry + "Actetax='N',ELoadKey='',ERunKey='',Eloaddate=#12:00AM#,ERundate=#12:00AM#,Eloadby='',"
            Qry = Qry + "ActeFBT='N',FLoadKey='',FRunKey='',Floaddate=#12:00AM#,FRundate=#12:00AM#,Floadby='',"
            Qry = Qry + "ActeADT='N',ALoadKey='',ARunKey='',Aloaddate=#12:00AM#,ARundate=#12:00AM#,Aloadby='',"
            Qry = Qry + "ActeTDS='N',TLoadKey='',TRunKey='',Tloaddate=#12:00AM#,TRundate=#12:00AM#,Tloadby='',"
            Qry = Qry + "ActROC='N',RLoadKey='',RRunKey='',Rloaddate=#12:00AM#,RRundate=#12:00AM#,Rloadby=''"
            Qry = Qry + " WHERE TabId = " & LoadTabId
            DBQuery(Con, Qry, True, True, "")
        Catch
        End Try
        Return (True)
    End Function
    ''' <summary>
    ''' Writes RV&lt;SrNo&gt;.txt into an UPLOAD&lt;FYear&gt; folder below ACTVATPATH. The file
    ''' holds a fixed title line, then the serial, a dash, a 15-character digit string, a dash and
    ''' xName. Any error creating the folder or writing the file ends the sub without report.
    ''' </summary>
    Public Sub UploadFileFunc(ByVal SrNo As String, ByVal UpdtArr As Object, ByVal xName As String, FYear As String)
        Dim ReadytoLoad As Boolean = False
        Dim LacPath As String = ACTVATPATH & "\UPLOAD" & FYear

        Try
            If Not My.Computer.FileSystem.DirectoryExists(LacPath) Then
                My.Computer.FileSystem.CreateDirectory(LacPath)
            End If
            ' An existing file is deleted first; a failed delete is ignored, and WriteAllText with
            ' append False overwrites the file anyway.
            LacPath = LacPath & "\RV" + SrNo + ".txt"
            Try
                If My.Computer.FileSystem.FileExists(LacPath) Then
                    My.Computer.FileSystem.DeleteFile(LacPath)
                End If

            Catch
            End Try
            Dim FileTextStr As String = "EASYOFFICE : A TAXATION MANAGEMENT SOFTWARE" + vbCrLf
            FileTextStr += SrNo.ToString + "-"
            ' Each pair starts with a fixed digit, and its second digit is set only when that
            ' UpdtArr flag is true, otherwise 0. With only the tax and CMA flags set, the string
            ' is "918070605540302".
            FileTextStr += "9" & IIf(UpdtArr(R_EASYTAX), "1", "0")
            FileTextStr += "8" & IIf(UpdtArr(R_EASYTDS), "2", "0")
            FileTextStr += "7" & IIf(UpdtArr(R_EASYAUDIT), "3", "0")
            ' These pairs have no flag behind them, so R_EASYSERV, for example, never changes the
            ' file.
            FileTextStr += "60"
            FileTextStr += "5" & IIf(UpdtArr(R_EASYCMA), "5", "0")
            FileTextStr += "40"
            FileTextStr += "30"
            FileTextStr += "2"
            FileTextStr += "-"
            FileTextStr += xName

            My.Computer.FileSystem.WriteAllText(LacPath, FileTextStr, False)

        Catch
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Variant for the VAT path with the same layout under vACTVATPATH and a different title line,
    ''' but its digit string is constant and UpdtArr is never consulted.
    ''' </summary>
    Public Sub UploadVFileFunc(ByVal SrNo As String, ByVal UpdtArr As Object, ByVal xName As String, FYear As String)
        Dim ReadytoLoad As Boolean = False
        Dim LacPath As String = vACTVATPATH & "\UPLOAD" & FYear

        Try
            If Not My.Computer.FileSystem.DirectoryExists(LacPath) Then
                My.Computer.FileSystem.CreateDirectory(LacPath)
            End If
            LacPath = LacPath & "\RV" + SrNo + ".txt"
            Try
                If My.Computer.FileSystem.FileExists(LacPath) Then
                    My.Computer.FileSystem.DeleteFile(LacPath)
                End If

            Catch
            End Try
            Dim FileTextStr As String = "EASYVAT : VALUE ADDED TAX MANAGEMENT SOFTWARE" + vbCrLf
            FileTextStr += SrNo.ToString + "-"
            FileTextStr += "91"
            FileTextStr += "82"
            FileTextStr += "73"
            FileTextStr += "63"
            FileTextStr += "54"
            FileTextStr += "42"
            FileTextStr += "31"
            FileTextStr += "20"
            FileTextStr += "-"
            FileTextStr += xName

            My.Computer.FileSystem.WriteAllText(LacPath, FileTextStr, False)

        Catch
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Centres intstr by putting half the spare width on each side, then padright cuts or extends
    ''' the result to exactly wid. For "ABC" at width 10, (10-3)/2 = 3.5 rounds to 4 on assignment
    ''' to Integer, so 4+3+4 = 11 characters are trimmed back to 10. Nothing gives wid spaces, and
    ''' intstr wider than wid makes a negative count that Space rejects with an exception.
    ''' </summary>
    Public Function padcentre(ByVal intstr As String, ByVal wid As Integer) As String
        Dim outstr As String = ""
        If IsNothing(intstr) Then
            outstr = padright(outstr, wid)
        Else
            Dim blanks As Integer = (wid - intstr.Length) / 2
            outstr = Space(blanks) + intstr + Space(blanks)
            outstr = padright(outstr, wid)
        End If
        Return outstr
    End Function
    ''' <summary>
    ''' Prepends Replicate(PadChar, wid - Len) when oname fits. When oname is longer than wid, Mid
    ''' keeps the text from the position equal to the overflow, so "ABCDE" at width 3 gives "BCDE".
    ''' Errors are shown in a message box and the initial single space is returned.
    ''' </summary>
    Public Function padleft(ByVal oname As String, ByVal wid As Integer, Optional ByVal PadChar As Char = " "c) As String
        Dim outstr As String = " "
        Try
            Dim i As Integer = wid - Len(oname)
            If i >= 0 Then
                outstr = Replicate(PadChar, i) + oname
            Else
                i = -i
                outstr = Mid(oname, i)
            End If
        Catch ex As Exception
            MsgBox("PLEFT/01 : " + Err.Description)
        End Try
        Return (outstr)
    End Function

    ''' <summary>
    ''' Returns exactly wid characters: short text is padded with PadChar and long text is cut, so
    ''' "2019 - 2020" at 4 gives "2019". Nothing gives wid pad characters.
    ''' </summary>
    Public Function padright(ByVal oname As String, ByVal wid As Integer, Optional ByVal PadChar As Char = " "c) As String
        Dim outstr As String = ""
        If IsNothing(oname) Then
            outstr = outstr.PadRight(wid, PadChar)
        Else
            outstr = oname.PadRight(wid, PadChar)
            outstr = outstr.Substring(0, wid)
        End If
        Return (outstr)
    End Function
    ''' <summary>
    ''' Reverses the character order, so "123" becomes "321"; both run-key functions call it twice.
    ''' </summary>
    Public Function RevNumber(ByVal pKey As String) As String
        Dim i As Integer
        Dim TempstrKey As String = ""
        Dim Len As Integer = pKey.Length
        For i = Len To 1 Step -1
            TempstrKey = TempstrKey & Mid(pKey, i, 1)
        Next
        Return (TempstrKey)
    End Function
    ''' <summary>
    ''' Builds a 12-character load key for product SWID from the serial and start year. SrNoMod is
    ''' the serial times 69 and YearMod is the year times the serial. Each slot takes a Mid slice of
    ''' these, reduced to a digit by Get2019SConvNo or shifted to a character by Chr, and one slot
    ''' holds a fixed letter for the layout. Slices past the end give "" and Val 0, so short values
    ''' still fill all 12 slots. SWID 2, or any id without a Case, leaves every slot empty and
    ''' returns "".
    ''' </summary>
    Public Function GetStd2019LoadKey(SWID As Integer, AssYear As String, Optional MainSrNo As String = "") As String
        ' This local shadows the module field, so the key depends only on MainSrNo; an empty
        ' MainSrNo makes both products 0.
        Dim iSrNo As String = MainSrNo
        Dim TempstrKey As String = ""
        Dim loadKeyNo(12) As String
        Dim i As Integer
        Dim SrNoMod As String
        Dim YearMod As String
        For i = 1 To loadKeyNo.Length - 1
            loadKeyNo(i) = ""
        Next
        SrNoMod = ""
        YearMod = ""

        ' For example, MainSrNo "5" and AssYear "2019" give SrNoMod "345" and YearMod "10095". In
        ' Case 1, slot 1 is Get2019SConvNo(45, 95, 1) = 141, which reduces to 1+4+1 = 6, so the
        ' key starts with "6".
        SrNoMod = (Val(iSrNo) * 69).ToString
        YearMod = (AssYear * Val(iSrNo)).ToString

        ' The cases are the integer product constants 1, 3, 4, 9 and 10; the fixed letter sits in
        ' slot 2, except for 10, where it is in slot 3.
        Select Case SWID
            Case 1          'EasyOffice [E]
                loadKeyNo(1) = Get2019SConvNo(Val(Mid(SrNoMod, 2, 3).ToString), Val(Mid(YearMod, 4, 2).ToString), SWID)
                loadKeyNo(2) = "E"
                loadKeyNo(3) = Get2019SConvNo(Val(Mid(SrNoMod, 3, 2).ToString), 2, SWID)
                loadKeyNo(4) = Get2019SConvNo(Val(Mid(SrNoMod, 2, 1).ToString), -20, SWID)
                loadKeyNo(5) = Chr(Val(Mid(SrNoMod, 4, 1).ToString) + 79)
                loadKeyNo(6) = Get2019SConvNo(Val(Mid(SrNoMod, 1, 4).ToString), Val(Mid(YearMod, 2, 3).ToString), SWID)
                loadKeyNo(7) = Get2019SConvNo(Val(Mid(SrNoMod, 3, 2).ToString), 15, SWID)
                loadKeyNo(8) = Chr(Val(Mid(SrNoMod, 2, 1).ToString) + 67)
                loadKeyNo(9) = Chr(Val(Mid(SrNoMod, 3, 1).ToString) + 69)
                ' EASYSERV and EASYXBRL act here only as the numbers 10 and 11 for slot positions.
                loadKeyNo(EASYSERV) = Get2019SConvNo(Val(Mid(SrNoMod, 3, 1).ToString), Val(Mid(YearMod, 1, 4).ToString), SWID)
                loadKeyNo(EASYXBRL) = Get2019SConvNo(Val(Mid(SrNoMod, 2, 2).ToString), Val(Mid(YearMod, 3, 1).ToString), SWID)
                loadKeyNo(12) = Get2019SConvNo(Val(Mid(SrNoMod, 1, 1).ToString), -29, SWID)
            Case 3          'EasyTDS [T]
                loadKeyNo(1) = Get2019SConvNo(Val(Mid(SrNoMod, 1, 4).ToString), Val(Mid(YearMod, 3, 2).ToString), SWID)
                loadKeyNo(2) = "T"
                loadKeyNo(3) = Get2019SConvNo(Val(Mid(SrNoMod, 4, 1).ToString), 2, SWID)
                loadKeyNo(4) = Get2019SConvNo(Val(Mid(SrNoMod, 3, 2).ToString), Val(Mid(YearMod, 1, 3).ToString), SWID)
                loadKeyNo(5) = Chr(Val(Mid(SrNoMod, 3, 1).ToString) + 71)
                loadKeyNo(6) = Get2019SConvNo(Val(Mid(SrNoMod, 2, 3).ToString), -3, SWID)
                loadKeyNo(7) = Get2019SConvNo(Val(Mid(SrNoMod, 1, 1).ToString), -39, SWID)
                loadKeyNo(8) = Get2019SConvNo(Val(Mid(SrNoMod, 1, 3).ToString), Val(Mid(YearMod, 2, 2).ToString), SWID)
                loadKeyNo(9) = Chr(Val(Mid(SrNoMod, 4, 1).ToString) + 75)
                loadKeyNo(EASYSERV) = Get2019SConvNo(Val(Mid(SrNoMod, 1, 2).ToString), 44, SWID)
                loadKeyNo(EASYXBRL) = Get2019SConvNo(Val(Mid(SrNoMod, 2, 1).ToString), Val(Mid(YearMod, 3, 1).ToString), SWID)
                loadKeyNo(12) = Chr(Val(Mid(SrNoMod, 2, 1).ToString) + 72)
            Case 4          'EasyAudit [A]
                loadKeyNo(1) = Get2019SConvNo(Val(Mid(SrNoMod, 3, 2).ToString), Val(Mid(YearMod, 2, 3).ToString), SWID)
                loadKeyNo(2) = "A"
                loadKeyNo(3) = Chr(Val(Mid(SrNoMod, 3, 1).ToString) + 74)
                loadKeyNo(4) = Get2019SConvNo(Val(Mid(SrNoMod, 2, 3).ToString), Val(Mid(YearMod, 3, 2).ToString), SWID)
                loadKeyNo(5) = Get2019SConvNo(Val(Mid(SrNoMod, 1, 2).ToString), Val(Mid(YearMod, 1, 4).ToString), SWID)
                loadKeyNo(6) = Get2019SConvNo(Val(Mid(SrNoMod, 2, 1).ToString), -39, SWID)
                loadKeyNo(7) = Get2019SConvNo(Val(Mid(SrNoMod, 1, 3).ToString), 50, SWID)
                loadKeyNo(8) = Get2019SConvNo(Val(Mid(SrNoMod, 3, 2).ToString), Val(Mid(YearMod, 4, 1).ToString), SWID)
                loadKeyNo(9) = Get2019SConvNo(Val(Mid(SrNoMod, 1, 4).ToString), 21, SWID)
                loadKeyNo(EASYSERV) = Chr(Val(Mid(SrNoMod, 2, 1).ToString) + 73)
                loadKeyNo(EASYXBRL) = Chr(Val(Mid(SrNoMod, 4, 1).ToString) + 68)
                loadKeyNo(12) = Get2019SConvNo(Val(Mid(SrNoMod, 2, 2).ToString), -22, SWID)
            Case 10         'EasyServ [S]
                loadKeyNo(1) = Get2019SConvNo(Val(Mid(SrNoMod, 3, 2).ToString), Val(Mid(YearMod, 2, 2).ToString), SWID)
                loadKeyNo(2) = Get2019SConvNo(Val(Mid(SrNoMod, 1, 3).ToString), 2, SWID)
                loadKeyNo(3) = "S"
                loadKeyNo(4) = Get2019SConvNo(Val(Mid(SrNoMod, 1, 2).ToString), Val(Mid(YearMod, 1, 3).ToString), SWID)
                loadKeyNo(5) = Chr(Val(Mid(SrNoMod, 4, 1).ToString) + 72)
                loadKeyNo(6) = Get2019SConvNo(Val(Mid(SrNoMod, 2, 3).ToString), -39, SWID)
                loadKeyNo(7) = Get2019SConvNo(Val(Mid(SrNoMod, 3, 2).ToString), 74, SWID)
                loadKeyNo(8) = Get2019SConvNo(Val(Mid(SrNoMod, 4, 1).ToString), Val(Mid(YearMod, 4, 1).ToString), SWID)
                loadKeyNo(9) = Chr(Val(Mid(SrNoMod, 3, 1).ToString) + 77)
                loadKeyNo(EASYSERV) = Chr(Val(Mid(SrNoMod, 2, 1).ToString) + 69)
                loadKeyNo(EASYXBRL) = Get2019SConvNo(Val(Mid(SrNoMod, 2, 1).ToString), Val(Mid(YearMod, 3, 2).ToString), SWID)
                loadKeyNo(12) = Get2019SConvNo(Val(Mid(SrNoMod, 1, 4).ToString), -18, SWID)
            Case 9         'EasyCMA [C]
                loadKeyNo(1) = Get2019SConvNo(Val(Mid(SrNoMod, 1, 2).ToString), Val(Mid(YearMod, 4, 1).ToString), SWID)
                loadKeyNo(2) = "C"
                loadKeyNo(3) = Get2019SConvNo(Val(Mid(SrNoMod, 2, 3).ToString), 13, SWID)
                loadKeyNo(4) = Get2019SConvNo(Val(Mid(SrNoMod, 3, 2).ToString), Val(Mid(YearMod, 2, 3).ToString), SWID)
                loadKeyNo(5) = Get2019SConvNo(Val(Mid(SrNoMod, 4, 1).ToString), -93, SWID)
                loadKeyNo(6) = Chr(Val(Mid(SrNoMod, 4, 1).ToString) + 80)
                loadKeyNo(7) = Get2019SConvNo(Val(Mid(SrNoMod, 1, 4).ToString), 20, SWID)
                loadKeyNo(8) = Get2019SConvNo(Val(Mid(SrNoMod, 1, 3).ToString), Val(Mid(YearMod, 3, 2).ToString), SWID)
                loadKeyNo(9) = Chr(Val(Mid(SrNoMod, 3, 1).ToString) + 81)
                loadKeyNo(EASYSERV) = Get2019SConvNo(Val(Mid(SrNoMod, 2, 2).ToString), -43, SWID)
                loadKeyNo(EASYXBRL) = Get2019SConvNo(Val(Mid(SrNoMod, 3, 1).ToString), Val(Mid(YearMod, 1, 4).ToString), SWID)
                loadKeyNo(12) = Chr(Val(Mid(SrNoMod, 2, 1).ToString) + 68)

            ' No layout exists for this id, so every slot stays empty.
            Case 2          'EasyFBT [F]  Not Applicable
        End Select
        TempstrKey = ""
        ' Joins slots 1 to 12; slot 0 is never filled and is skipped.
        For i = 1 To loadKeyNo.Length - 1
            TempstrKey = TempstrKey & loadKeyNo(i)
        Next
        Return (TempstrKey)
    End Function
    ''' <summary>
    ''' Reduces iNumb + SWId + iAdd to a one-digit string. The magnitude is digit-summed until one
    ''' digit remains, the sign is restored, and a negative value is raised by 9. For example,
    ''' 34+1+2 = 37 reduces to 10 and then "1", while 3+1-20 = -16 reduces to 7, becomes -7 and
    ''' gives "2". On the normal path the result is one digit from 0 to 9.
    ''' </summary>
    Public Function Get2019SConvNo(ByVal iNumb As Integer, ByVal iAdd As Integer, SWId As Integer) As String
        Dim i As Integer = 0
        Dim r As Integer = 0

        Dim ResetNeg As Boolean = False
        r = iNumb
        r = r + SWId
        r = r + iAdd
        ResetNeg = IIf(r < 0, True, False)
        r = Math.Abs(r)
        Try
            If r > 9 Then
                Dim s As Integer = r
                Do
                    Dim t As Integer = 0
                    Dim l As Integer = s.ToString.Length
                    For i = 1 To l
                        ' Mid works on the decimal text of the Integer s, and Val adds each digit
                        ' into t.
                        t = t + Val(Mid(s, i, 1).ToString)
                    Next
                    If t.ToString.Length = 1 Then
                        r = t
                        Exit Do
                    Else
                        s = t
                    End If
                Loop
            End If
        Catch
            ' This fallback runs only if the digit loop throws. It adds 5 when SWId is above 9,
            ' otherwise SWId, and the Select below pulls the value back toward one digit.
            r = r + IIf(SWId > 9, 5, SWId)
        End Try
        If ResetNeg Then
            r = 0 - r
        End If
        ' On the normal path r is between -9 and 9 here, so only the < 0 branch changes it; for
        ' example, -7 becomes 2.
        Select Case r
            Case Is < 0
                r = r + 9
            Case Is > 9
                r = r - 9
                If r > 9 Then
                    r = r - 9
                End If
            Case Else
                'ok
        End Select
        ' padright keeps only the first character of the number's text.
        Return (padright(r.ToString.Trim, 1))
    End Function
    ''' <summary>
    ''' Derives a digit-only run key as long as aKey. Each character's code minus its position is
    ''' digit-summed to one digit. Each resulting digit character's code is digit-summed again. Then
    ''' 9 and 8 are remapped and the order is reversed. For "5E", '5' gives 53 → 8, then Asc("8") =
    ''' 56 → 2. 'E' at index 1 gives 68 → 5, then Asc("5") = 53 → 8, which becomes 3. The result is
    ''' "32".
    ''' </summary>
    Public Function Get2019RunKey(aKey As String) As String
        Dim i As Integer
        Dim cc As String
        Dim tK As String
        Dim TempstrKey As String = ""
        Dim RetKey As String = ""
        For i = 0 To aKey.Length - 1
            cc = aKey.Substring(i, 1)
            tK = GetTotalofDigits(Asc(cc) - i).ToString
            TempstrKey = TempstrKey & tK
        Next
        ' Walks backwards, so RetKey starts with the last position; the first RevNumber below
        ' restores position order before the replacements.
        For i = aKey.Length - 1 To 0 Step -1
            cc = TempstrKey.Substring(i, 1)
            tK = GetTotalofDigits(Asc(cc)).ToString
            RetKey = RetKey + tK
        Next
        RetKey = RevNumber(RetKey)
        ' The replacements run in sequence, so a 1 produced from a 9 is not changed by the later
        ' Replace calls.
        RetKey = RetKey.Replace("9", "1")
        RetKey = RetKey.Replace("8", "3")
        RetKey = RetKey.Replace("0", "9")
        ' After this final reversal, the run key lists the digit for the last load-key position
        ' first.
        RetKey = RevNumber(RetKey)
        Return (RetKey)
    End Function
    ''' <summary>
    ''' Builds the VAT load key with the same slot scheme, using SrNoMod = serial × 59, YearMod =
    ''' FYear × serial, vGet2017SConvNo for digits and a fixed "V" in slot 3; it takes no product
    ''' id. FYear is the first four characters of the financial year, converted to Integer by the
    ''' call.
    ''' </summary>
    Public Function vGetStd2017LoadKey(FYear As Integer, iSrNo As String) As String
        Dim TempstrKey As String = ""

        Dim loadKeyNo(12) As String
        Dim i As Integer

        Dim SrNoMod As String
        Dim YearMod As String
        SrNoMod = ""
        YearMod = ""

        SrNoMod = (Val(iSrNo) * 59).ToString
        YearMod = (FYear * Val(iSrNo)).ToString

        For i = 1 To loadKeyNo.Length - 1
            loadKeyNo(i) = ""
        Next
        ' For example, serial "5" and FYear 2019 give SrNoMod "295" and YearMod "10095". Slot 1 is
        ' then vGet2017SConvNo(95, 9) = 104, which reduces to 5.
        loadKeyNo(1) = vGet2017SConvNo(CInt(Val(Mid(SrNoMod, 2, 2).ToString)), CInt(Val(Mid(YearMod, 3, 2).ToString)), 2015)
        loadKeyNo(2) = vGet2017SConvNo(CInt(Val(Mid(SrNoMod, 2, 3).ToString)), 1, 2015)
        loadKeyNo(3) = "V"
        loadKeyNo(4) = vGet2017SConvNo(CInt(Val(Mid(SrNoMod, 3, 2).ToString)), CInt(Val(Mid(YearMod, 1, 4).ToString)), 2015)
        loadKeyNo(5) = Chr(CInt(Val(Mid(SrNoMod, 4, 1).ToString) + 68))
        loadKeyNo(6) = vGet2017SConvNo(CInt(Val(Mid(SrNoMod, 1, 4).ToString)), -19, 2015)
        loadKeyNo(7) = vGet2017SConvNo(CInt(Val(Mid(SrNoMod, 4, 1).ToString)), 25, 2015)
        loadKeyNo(8) = vGet2017SConvNo(CInt(Val(Mid(SrNoMod, 1, 2).ToString)), CInt(Val(Mid(YearMod, 2, 3).ToString)), 2015)
        loadKeyNo(9) = Chr(CInt(Val(Mid(SrNoMod, 3, 1).ToString) + 70))
        loadKeyNo(EASYSERV) = Chr(CInt(Val(Mid(SrNoMod, 2, 1).ToString) + 73))
        loadKeyNo(EASYXBRL) = vGet2017SConvNo(CInt(Val(Mid(SrNoMod, 1, 3).ToString)), CInt(Val(Mid(YearMod, 4, 1).ToString)), 2015)
        loadKeyNo(12) = vGet2017SConvNo(CInt(Val(Mid(SrNoMod, 3, 1).ToString)), -112, 2015)

        TempstrKey = ""
        For i = 1 To loadKeyNo.Length - 1
            TempstrKey = TempstrKey & loadKeyNo(i)
        Next
        Return (TempstrKey)
    End Function
    ''' <summary>
    ''' Uses the same reduction as Get2019SConvNo, except that no product id is added and a failure
    ''' in the digit loop leaves r unchanged; for example, 95 + 9 = 104 gives "5".
    ''' </summary>
    Public Function vGet2017SConvNo(ByVal iNumb As Integer, ByVal iAdd As Integer, Optional ByVal FYear As Integer = 2015) As String
        Dim i As Integer = 0
        Dim r As Integer = 0

        Dim ResetNeg As Boolean = False
        r = iNumb
        r = r + iAdd
        ResetNeg = IIf(r < 0, True, False)
        r = Math.Abs(r)
        Try
            If r > 9 Then
                Dim s As Integer = r
                Do
                    Dim t As Integer = 0
                    Dim l As Integer = s.ToString.Length
                    For i = 1 To l
                        t = t + Val(Mid(s, i, 1).ToString)
                    Next
                    If t.ToString.Length = 1 Then
                        r = t
                        Exit Do
                    Else
                        s = t
                    End If
                Loop
            End If
        Catch
        End Try
        If ResetNeg Then
            r = 0 - r
        End If
        Select Case r
            Case Is < 0
                r = r + 9
            Case Is > 9
                r = r - 9
                If r > 9 Then
                    r = r - 9
                End If
            Case Else
                'ok
        End Select

        Return (padright(r.ToString.Trim, 1))
    End Function
    ''' <summary>
    ''' Uses the same digit passes and reversals as Get2019RunKey; only the remapping differs (7→3,
    ''' then 2→1, then 5→9), so "5E" gives "81" here instead of "32".
    ''' </summary>
    Public Function vGet2017RunKey(aKey As String) As String
        Dim i As Integer
        Dim cc As String
        Dim tK As String
        Dim TempstrKey As String = ""
        Dim RetKey As String = ""
        For i = 0 To aKey.Length - 1
            cc = aKey.Substring(i, 1)
            tK = GetTotalofDigits(Asc(cc) - i).ToString
            TempstrKey = TempstrKey & tK
        Next
        For i = aKey.Length - 1 To 0 Step -1
            cc = TempstrKey.Substring(i, 1)
            tK = GetTotalofDigits(Asc(cc)).ToString
            RetKey = RetKey + tK
        Next
        RetKey = RevNumber(RetKey)
        RetKey = RetKey.Replace("7", "3")
        RetKey = RetKey.Replace("2", "1")
        RetKey = RetKey.Replace("5", "9")
        RetKey = RevNumber(RetKey)
        Return (RetKey)
    End Function
    ''' <summary>
    ''' Repeatedly sums the decimal digits of xVal until one digit is left, so 68 → 14 → 5 and 56 →
    ''' 11 → 2, while 0 to 9 come back unchanged. The padleft line sets a provisional value that the
    ''' loop replaces unless it throws; if it throws, the catch returns the second character of the
    ''' right-padded text instead.
    ''' </summary>
    Public Function GetTotalofDigits(ByVal xVal As Integer) As Integer
        Dim i As Integer
        Dim TVal As Integer
        Dim z As Integer = xVal
        Try

            TVal = padleft(xVal.ToString.Trim, 2, "0"c).Substring(1, 1)
            Do
                Dim t As Integer = 0
                Dim l As Integer = z.ToString.Length
                For i = 1 To l
                    t = t + Val(Mid(z, i, 1).ToString)
                Next
                If t.ToString.Length = 1 Then
                    TVal = t
                    Exit Do
                Else
                    z = t
                End If
            Loop
        Catch
            TVal = padright(xVal.ToString.Trim, 2, "0"c).Substring(1, 1)
        End Try
        Return (TVal)
    End Function


End Module
End Namespace
