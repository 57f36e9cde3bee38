' Reads a JSON profile file from disk and writes its fields into several database tables through
' MDBTool. Each of the three public Save routines reads and parses the file again with
' MyJson.GetFirstObject, so they can be called on their own and in any order. SaveAssProfile
' updates identity, type, status, state, the first contact and business-activity flags across the
' StructMGst, StructM and, when open, StructY connections. SaveAssContacts fills signatory rows in
' AKEYPERSON, and SaveAssPlaceofBusiness writes principal and additional premises into APRIMISES
' and copies the principal address into ASSESSEE. Nearly every step sits in its own Try with an
' empty Catch, so a failing step is skipped and the later steps still run.
Imports Newtonsoft.Json
Imports WindowsApplication1.GSTOLModule
Imports System.IO
Imports myGTOOL
Module GSTProfle
    ''' <summary>
    ''' Loads the profile file for assessee xAssId and pushes its fields into ASSESSEE, ASSMASTER,
    ''' AMASTER, AKEYPERSON and APRIMISES. When xDelFlag is True, AKEYPERSON rows with APERSON=0 and
    ''' APRIMISES rows with FLAG=1 are deleted first, so the contact and principal-premises rows are
    ''' rebuilt from the file instead of being matched to old rows.
    ''' </summary>
    Public Function SaveAssProfile(RptLogFile As String, xAssId As Integer, Optional xDelFlag As Boolean = True)
        Dim AutoId As Integer = 0
        Dim iMem As Integer = 0
        Dim SqlStr As String = ""
        Dim xSdt As String = ""
        ' Root object of the parsed file. Every later step reads its keys, for example "lgnm",
        ' "gstin", "dty", "ctb", "contacted" and "nba".
        Dim jObject As Hashtable = Nothing
        Dim pObject As Hashtable = Nothing
        Try
            ' A missing file shows a message and ends the call before any database write.
            If My.Computer.FileSystem.FileExists(RptLogFile) = True Then
                xSdt = My.Computer.FileSystem.ReadAllText(RptLogFile)
                jObject = MyJson.GetFirstObject(xSdt)
                pObject = jObject("pradr")
            Else
                MsgBox("online data file not exit !")
                Exit Function
            End If
        Catch
        End Try
        ' A read or parse exception above is swallowed and leaves jObject as Nothing, so this
        ' check stops the routine before any table is touched.
        If IsNothing(jObject) Then Exit Function
        Dim ckey As Integer = 0
        ' Reused twice: first it holds the contact names for the AKEYPERSON loop, then it is
        ' reassigned to the "nba" list of business activities.
        Dim ContactArr As New ArrayList
        ' GetStatusArr returns a two-item list, numeric code then display label, from the "ctb"
        ' text. This call is outside any Try, so an exception raised here goes to the caller.
        Dim stsArr As ArrayList = GetStatusArr(jObject("ctb"))
        'Get Assessee Type
        Dim BType As Integer = 0
        Dim IsCompo As Boolean = False
        ' Both sides are upper-cased, so the match ignores case. An empty "dty" gives 4 and any
        ' unlisted text gives 8. For example "composition" gives BType 1 with IsCompo True, which
        ' later writes ISCOMP='Y' and COMPOSITION=1.
        Select Case jObject("dty").ToString.ToUpper
            Case "Regular".ToUpper : BType = 1
            Case "NRI".ToUpper : BType = 2
            Case "UID".ToUpper : BType = 3
            Case "" : BType = 4
            Case "Tax Deductor".ToUpper : BType = 5
            Case "Tax Collector".ToUpper : BType = 6
            Case "ISD".ToUpper : BType = 7
            Case "Composite".ToUpper, "Composition".ToUpper, "Composite Person".ToUpper
                BType = 1 : IsCompo = True
            Case Else
                BType = 8
        End Select
        Dim panNum As String = ""
        Try
            ' The PAN is read as the ten characters that start at position 3 of the GSTIN, after
            ' the two-character prefix that the state lookup below reads.
            panNum = Mid(jObject("gstin"), 3, 10)
        Catch
        End Try

        Try
            ' ASSESSEE on the StructMGst connection gets the legal name with single quotes
            ' doubled, the GSTIN, the PAN, the type code, and the status code and label from
            ' GetStatusArr.
            SqlStr = "UPDATE ASSESSEE SET "
            SqlStr += "LNAME='" & jObject("lgnm").ToString.Trim.Replace("'", "''") & "',GSTIN = '" & QStr(jObject("gstin")) & "',"
            SqlStr += "PAN='" & QStr(panNum) & "',"
            SqlStr += "ASSTYPE=" & BType & ","
            SqlStr += "STATUS=" & stsArr(0) & ",STATUSTEXT='" & stsArr(1) & "'"
            SqlStr += " WHERE TABID=" & xAssId
            ' The composite flag and the trade name are written as separate statements after the
            ' main update, and all three sit in the same Try. An exception in any of them skips
            ' the ones after it.
            MDBTool.DBQuery(StructMGst.Con, SqlStr, True)

            'Update Composite
            MDBTool.DBQuery(StructMGst.Con, "UPDATE ASSESSEE SET ISCOMP='" & IIf(IsCompo = True, "Y", "N") & "' WHERE TABID=" & xAssId, False)

            'Update Trade name
            MDBTool.DBQuery(StructMGst.Con, "UPDATE ASSESSEE SET TRADENAME='" & IIf(jObject("tradeNam") = "", jObject("lgnm"), jObject("tradeNam")).ToString.Replace("'", "''") _
                        & "' WHERE TRADENAME = '' AND TABID=" & xAssId, False)
            ' Unlike TRADENAME, which the statement before fills only while it is still blank,
            ' NAME is rewritten on every import: it takes tradeNam, or lgnm when tradeNam is
            ' empty.
            MDBTool.DBQuery(StructMGst.Con, "UPDATE ASSESSEE SET NAME='" & IIf(jObject("tradeNam") = "", jObject("lgnm"), jObject("tradeNam")).ToString.Replace("'", "''") _
                        & "' WHERE TABID=" & xAssId, False)
        Catch
        End Try

        Try
            If BType = 9 Then MDBTool.DBQuery(StructMGst.Con, "UPDATE ASSESSEE SET RETFLAG='Q' WHERE TabId = " & xAssId, True)
        Catch
        End Try

        Try
            ' The same identity fields go to ASSMASTER on StructM, but with other column names.
            ' BATYPE holds the assessee type, BTYPE the status code and BTYPEOTHER the status
            ' label. SWTEXT and CJURISDICTION take the "stj" and "ctj" texts.
            SqlStr = "UPDATE ASSMASTER SET "
            SqlStr += "LNAME='" & jObject("lgnm").ToString.Trim.Replace("'", "''") & "',GSTIN = '" & QStr(jObject("gstin")) & "',"
            SqlStr += "PAN='" & QStr(panNum) & "',BATYPE=" & BType & ","
            SqlStr += "BTYPE='" & stsArr(0) & "',BTYPEOTHER='" & stsArr(1) & "',"
            SqlStr += "SWTEXT='" & QStr(jObject("stj")) & "',CJURISDICTION='" & QStr(jObject("ctj")) & "'"
            SqlStr += " WHERE TABID=" & xAssId
            MDBTool.DBQuery(StructM.Con, SqlStr, True)


            'COMPOSITION
            MDBTool.DBQuery(StructM.Con, "UPDATE ASSMASTER SET COMPOSITION=" & IIf(IsCompo = True, 1, 0) & " WHERE TABID=" & xAssId, True)

            'Update Trade name
            MDBTool.DBQuery(StructM.Con, "UPDATE ASSMASTER SET TRADENAME='" & IIf(jObject("tradeNam") = "", jObject("lgnm"), jObject("tradeNam")).ToString.Replace("'", "''") _
                        & "' WHERE TRADENAME = '' AND TABID=" & xAssId, False)
        Catch
        End Try

        Try
            ' The state comes from the first two GSTIN characters through Val. For example "27..."
            ' gives 27, which is passed to GetStateName. A prefix that does not start with digits
            ' gives 0. A GSTIN shorter than two characters skips both STATE updates.
            If Not jObject("gstin").ToString.Length < 2 Then
                Dim iState As Integer = Val(Mid(jObject("gstin"), 1, 2))
                MDBTool.DBQuery(StructMGst.Con, "UPDATE ASSESSEE SET STATE='" & GSTOLModule.GetStateName(iState) & "' WHERE TabId = " & xAssId, True)
                MDBTool.DBQuery(StructM.Con, "UPDATE ASSMASTER SET STATE='" & GSTOLModule.GetStateName(iState) & "' WHERE TabId = " & xAssId, True)
            End If
        Catch
        End Try


        Try
            ' The AMASTER copy is written only when StructY exists and its connection is already
            ' open. Otherwise this block does nothing.
            If IsNothing(StructY) = False Then
                If StructY.Con.State = ConnectionState.Open Then
                    Dim AssMasterId As Integer = 0
                    ' Finds the AMASTER row for this assessee by ASSID. When the lookup yields 0,
                    ' a row is created with the next TabId, so the UPDATE below always has a row
                    ' to target.
                    AssMasterId = Val(MDBTool.GetValue(StructY.Con, "SELECT TABID FROM AMASTER WHERE ASSID=" & xAssId, False))
                    If AssMasterId = 0 Then
                        AssMasterId = MDBTool.GetNextId(StructY.Con, "AMASTER", "TabId")
                        MDBTool.DBQuery(StructY.Con, "INSERT INTO AMASTER(TABID,ASSID) VALUES(" & AssMasterId & "," & xAssId & ")", True)
                    End If
                    SqlStr = "UPDATE AMASTER SET "
                    SqlStr += "ANAME='" & jObject("lgnm").ToString.Trim.Replace("'", "''") & "',AGSTIN = '" & QStr(jObject("gstin")) & "',"
                    SqlStr += "ASSTYPE=" & BType & ",ASTATUS='" & stsArr(1) & "'"
                    SqlStr += " WHERE TABID=" & AssMasterId
                    MDBTool.DBQuery(StructY.Con, SqlStr, True)
                End If
            End If
        Catch
        End Try

        'upddate related contacts
        Try
            Dim xName As String = ""
            Dim xMob As String = ""
            Dim xMail As String = ""
            Dim i As Integer = 0
            ' "contacted" holds one contact object. Only its "name" is queued, so the loop below
            ' runs once, with k = 0.
            Dim rContact = jObject("contacted")
            If IsNothing(rContact) = False Then

                ContactArr.Add(rContact("name"))

                If xDelFlag = True Then MDBTool.DBQuery(StructM.Con, "DELETE FROM AKEYPERSON WHERE APERSON=0", True)
                ' The row count covers the whole AKEYPERSON table, not only this assessee. A
                ' non-zero count with a FLAG=1 row whose NAME is blank makes the loop reuse that
                ' row's TABID, signalled by setting ckey to -1.
                ckey = Val(MDBTool.GetValue(StructM.Con, "SELECT Count(*) FROM AKEYPERSON", True))
                If ckey > 0 Then
                    If MDBTool.GetValue(StructM.Con, "SELECT NAME FROM AKEYPERSON WHERE FLAG=1", True).ToString.Trim = "" Then
                        i = MDBTool.GetValue(StructM.Con, "SELECT TABID FROM AKEYPERSON WHERE FLAG=1", True)
                        ckey = -1
                    End If
                End If

                For k As Integer = 0 To ContactArr.Count - 1
                    Try
                        Try
                            xName = "" : xName = ContactArr.Item(k).ToString.Trim
                        Catch
                        End Try
                        ' The reserved blank FLAG=1 row is used once, and ckey goes back to 0. In
                        ' every other case the row is matched by exact NAME, so the same person is
                        ' not inserted twice.
                        If ckey = -1 Then
                            AutoId = i
                            ckey = 0
                        Else
                            AutoId = MDBTool.GetValue(StructM.Con, "SELECT TABID FROM AKEYPERSON WHERE NAME='" & QStr(xName) & "'", True)
                        End If
                        If AutoId = 0 Then
                            AutoId = MDBTool.GetNextId(StructM.Con, "AKEYPERSON", "TabId")
                            ' A new row gets FLAG 1 only when it is the first contact and the
                            ' table was empty when counted. Otherwise it gets FLAG 2. APERSON=0
                            ' marks it as the profile contact, which is what the delete above
                            ' targets.
                            MDBTool.DBQuery(StructM.Con, "INSERT INTO AKEYPERSON(TABID,FLAG,ASSID,APERSON) VALUES(" & AutoId & "," & IIf(ckey = 0 And k = 0, 1, 2) & "," & xAssId & ",0)", True)
                        End If
                        SqlStr = "UPDATE AKEYPERSON SET ISOTHER=0 WHERE TABID=" & AutoId
                        MDBTool.DBQuery(StructM.Con, SqlStr, True)
                        SqlStr = "UPDATE AKEYPERSON SET "
                        ' GetNameStr splits the name at spaces. For "A B C", FNAME=A, MNAME=B and
                        ' LNAME=C, while FFNAME=B, FLNAME=C and FANAME="B C" take the second and
                        ' third parts.
                        SqlStr += "FNAME='" & GetNameStr(xName, 0) & "',MNAME='" & GetNameStr(xName, 1) & "',LNAME='" & GetNameStr(xName, 2) & "',"
                        SqlStr += "FFNAME='" & GetNameStr(xName, 1) & "',FMNAME='',FLNAME='" & GetNameStr(xName, 2) & "',"
                        SqlStr += "NAME='" & QStr(xName) & "',"
                        SqlStr += "FANAME='" & GetNameStr(xName, 1) & " " & GetNameStr(xName, 2) & "' "
                        SqlStr += " WHERE TABID=" & AutoId
                        MDBTool.DBQuery(StructM.Con, SqlStr, True)

                        ' Only the first contact's mobile number and email are copied to the
                        ' assessee, into ASSMASTER.MOBILE/EMAIL and ASSESSEE.RMOBILE/REMAIL.
                        If k = 0 Then
                            xMob = rContact("mobNum")
                            xMail = rContact("email")

                            SqlStr = "UPDATE ASSMASTER SET "
                            SqlStr += "MOBILE='" & QStr(xMob) & "',EMAIL='" & QStr(xMail) & "'"
                            SqlStr += " WHERE TABID=" & xAssId
                            MDBTool.DBQuery(StructM.Con, SqlStr, True)

                            Try
                                SqlStr = "UPDATE ASSESSEE SET REMAIL='" & QStr(xMail) & "',RMOBILE='" & QStr(xMob) & "' WHERE TABID=" & xAssId
                                MDBTool.DBQuery(StructMGst.Con, SqlStr, True)
                            Catch
                            End Try
                        End If
                    Catch
                    End Try
                Next
            End If
        Catch
        End Try

        '==============================================================

        Try

            'Principal Place Of Business
            ContactArr = jObject("nba")
            ' A missing "nba" leaves ContactArr as Nothing, so .Count throws and the surrounding
            ' Catch skips the whole premises step.
            If ContactArr.Count > 0 Then
                AutoId = 0
                ' Eighteen flag characters, one for each activity code from 1 to 18. Code n sets
                ' character n to "1", and the characters that stay "0" mean the activity is
                ' absent.
                Dim PresType As String = "000000000000000000"
                Dim AType As Integer = 0
                If xDelFlag = True Then MDBTool.DBQuery(StructM.Con, "DELETE FROM APRIMISES WHERE FLAG=1", True)
                ' As with contacts, the count covers the whole table. When rows exist, the
                ' existing FLAG=1 (principal) row is reused. When there are none, or none is
                ' found, a new FLAG=1 row is inserted.
                ckey = Val(MDBTool.GetValue(StructM.Con, "SELECT Count(*) FROM APRIMISES", True))
                If ckey > 0 Then
                    AutoId = MDBTool.GetValue(StructM.Con, "SELECT TABID FROM APRIMISES WHERE FLAG=1", True)
                End If
                If AutoId = 0 Then
                    AutoId = MDBTool.GetNextId(StructM.Con, "APRIMISES", "TabId")
                    MDBTool.DBQuery(StructM.Con, "INSERT INTO APRIMISES(TABID,FLAG,ASSID) VALUES(" & AutoId & ",1," & xAssId & ")", True)
                End If

                Try
                    For k As Integer = 0 To ContactArr.Count - 1
                        Dim xPresType As String = ContactArr.Item(k).ToString.ToUpper.Trim
                        ' Matching is on upper-cased trimmed text, and both singular and plural
                        ' spellings map to codes 15 and 18. AType is not reset between items, so
                        ' unrecognised text sets the previous item's position again, which is
                        ' already "1".
                        Select Case xPresType
                            Case "Bonded Warehouse".ToUpper.Trim : AType = 1
                            Case "Input Service Distributor".ToUpper.Trim : AType = 2
                            Case "Others".ToUpper.Trim : AType = 3
                            Case "Service Provision".ToUpper.Trim : AType = 4
                            Case "Works Contract".ToUpper.Trim : AType = 5
                            Case "EOU / STP / EHTP".ToUpper.Trim : AType = 6
                            Case "Leasing Business".ToUpper.Trim : AType = 7
                            Case "Retail Business".ToUpper.Trim : AType = 8
                            Case "Service Recipient".ToUpper.Trim : AType = 9
                            Case "Warehouse / Depot".ToUpper.Trim : AType = 10
                            Case "Factory / Manufacturing".ToUpper.Trim : AType = 11
                            Case "Office / Sale Office".ToUpper.Trim : AType = 12
                            Case "SEZ".ToUpper.Trim : AType = 13
                            Case "Wholesale Business".ToUpper.Trim : AType = 14
                            Case "Recipient of Goods or Service".ToUpper.Trim, "Recipient of Goods or Services".ToUpper : AType = 15
                            Case "Import".ToUpper.Trim : AType = 16
                            Case "Export".ToUpper.Trim : AType = 17
                            Case "Supplier of Service".ToUpper.Trim, "Supplier of Services".ToUpper : AType = 18
                        End Select
                        ' Positions 1 and 18 are handled apart because they have no text before or
                        ' after them. For AType 3, Mid(PresType,1,2) & "1" & Mid(PresType,4) gives
                        ' "001" followed by fifteen zeros, so the length stays 18.
                        If AType = 1 Then
                            PresType = "1" & Mid(PresType, 2)
                        ElseIf AType = 18 Then
                            PresType = Mid(PresType, 1, AType - 1) & "1"
                        ElseIf AType > 0 Then
                            PresType = Mid(PresType, 1, AType - 1) & "1" & Mid(PresType, AType + 1)
                        End If
                    Next
                Catch
                End Try

                SqlStr = "UPDATE APRIMISES SET "
                ' PTYPE is always set to 'Own'. BATYPE receives the flag string built above.
                SqlStr += "PTYPE = 'Own',BATYPE = '" & PresType & "'"
                SqlStr += " WHERE TABID=" & AutoId
                MDBTool.DBQuery(StructM.Con, SqlStr, True)
            End If
        Catch
        End Try

    End Function

    ''' <summary>
    ''' Reads "authorisedSignatoryDetl" from the profile file and creates or updates one AKEYPERSON
    ''' row per signatory, marked with APERSON=1. When xDelFlag is True, the old APERSON=1 rows are
    ''' deleted first, so the list is rebuilt from the file.
    ''' </summary>
    Public Function SaveAssContacts(RptLogFile As String, xAssId As Integer, Optional xDelFlag As Boolean = True)

        Try
            Dim AutoId As Integer = 0
            Dim SqlStr As String = ""
            Dim xSdt As String = ""
            Dim jObject As Hashtable = Nothing
            Dim ckey As Integer = 0
            Dim jHash As New ArrayList
            Try
                If My.Computer.FileSystem.FileExists(RptLogFile) = True Then
                    xSdt = My.Computer.FileSystem.ReadAllText(RptLogFile)
                    jObject = MyJson.GetFirstObject(xSdt)
                Else
                    MsgBox("online data file not exit !")
                    Exit Function
                End If
            Catch
            End Try
            Try
                Dim xName As String = ""
                Dim xMob As String = ""
                Dim xMail As String = ""
                If xDelFlag = True Then MDBTool.DBQuery(StructM.Con, "DELETE FROM AKEYPERSON WHERE APERSON=1", True)
                ' The count is taken once, before the loops, and is not raised by the inserts
                ' below. So when it is 0, the first triple of every inner list is inserted with
                ' FLAG 1.
                ckey = Val(MDBTool.GetValue(StructM.Con, "SELECT Count(*) FROM AKEYPERSON WHERE APERSON=1", True))
                ' Each element is a flat list of repeating triples: name, mobile, email. A missing
                ' key or a Nothing jObject throws here and is absorbed by the outer Catch.
                For Each rContact As ArrayList In jObject("authorisedSignatoryDetl")
                    ' Steps by three, so k always points at a name. A short final triple leaves
                    ' the missing mobile or email blank, because the fields are cleared before
                    ' they are read.
                    For k As Integer = 0 To rContact.Count - 1 Step 3
                        Try
                            Try
                                xName = "" : xMob = "" : xMail = ""
                                xName = rContact.Item(k).ToString.Trim
                                xMob = rContact.Item(k + 1).ToString.Trim
                                xMail = rContact.Item(k + 2).ToString.Trim
                            Catch
                            End Try
                            ' Matches by exact NAME across all AKEYPERSON rows. A profile contact
                            ' from SaveAssProfile with the same name is therefore reused, and the
                            ' next statement turns it into a signatory.
                            AutoId = MDBTool.GetValue(StructM.Con, "SELECT TABID FROM AKEYPERSON WHERE NAME='" & QStr(xName) & "'", True)
                            If AutoId = 0 Then
                                AutoId = MDBTool.GetNextId(StructM.Con, "AKEYPERSON", "TabId")
                                MDBTool.DBQuery(StructM.Con, "INSERT INTO AKEYPERSON(TABID,FLAG,ASSID,APERSON) VALUES(" & AutoId & "," & IIf(ckey = 0 And k = 0, 1, 2) & "," & xAssId & ",1)", True)
                            End If
                            ' APERSON is set again even for a matched row. This is what moves a
                            ' reused contact row into the signatory group.
                            SqlStr = "UPDATE AKEYPERSON SET APERSON=1 WHERE TABID=" & AutoId
                            MDBTool.DBQuery(StructM.Con, SqlStr, True)
                            SqlStr = "UPDATE AKEYPERSON SET "
                            SqlStr += "FNAME='" & GetNameStr(xName, 0) & "',MNAME='" & GetNameStr(xName, 1) & "',LNAME='" & GetNameStr(xName, 2) & "',"
                            SqlStr += "FFNAME='" & GetNameStr(xName, 1) & "',FMNAME='',FLNAME='" & GetNameStr(xName, 2) & "',"
                            SqlStr += "NAME='" & QStr(xName) & "',"
                            SqlStr += "FANAME='" & GetNameStr(xName, 1) & " " & GetNameStr(xName, 2) & "',"
                            ' Unlike the profile contact path, the mobile number and email are
                            ' stored on the AKEYPERSON row itself.
                            SqlStr += "MOBILE='" & QStr(xMob) & "',EMAIL='" & QStr(xMail) & "'"
                            SqlStr += " WHERE TABID=" & AutoId
                            MDBTool.DBQuery(StructM.Con, SqlStr, True)
                        Catch
                        End Try
                    Next

                Next
            Catch
            End Try
            '==============================================================
        Catch
        End Try
    End Function
    ''' <summary>
    ''' Writes the principal address ("pradr") and each additional address ("adadr") into APRIMISES
    ''' as FLAG 1 and FLAG 2 rows, with activity flags and address columns. The principal address is
    ''' also copied into ASSESSEE on StructMGst.
    ''' </summary>
    Public Function SaveAssPlaceofBusiness(RptLogFile As String, xAssId As Integer, Optional xDelFlag As Boolean = True)

        Try
            Dim AutoId As Integer = 0
            Dim SqlStr As String = ""
            Dim xSdt As String = ""
            Dim jObject As Hashtable = Nothing
            ' Flat list of triples: the kind ("Principal" or "Add"), the "ntr" activity text and
            ' the "adr" address text. The write loop reads it three items at a time.
            Dim jHash As New ArrayList
            Try
                If My.Computer.FileSystem.FileExists(RptLogFile) = True Then
                    xSdt = My.Computer.FileSystem.ReadAllText(RptLogFile)
                    jObject = MyJson.GetFirstObject(xSdt)
                Else
                    MsgBox("online data file not exit !")
                    Exit Function
                End If
            Catch
            End Try
            Dim xType As String = ""
            Dim xAddress As String = ""
            Dim ndr As String = ""
            ' A read or parse failure above leaves jObject as Nothing, and this lookup then
            ' throws, so the outer Catch ends the call with nothing written.
            Dim xNd As Object = jObject("pradr")
            If IsNothing(xNd) = False Then

                jHash.Add("Principal")
                jHash.Add(xNd("ntr"))
                jHash.Add(xNd("adr"))
            End If
            If IsNothing(jObject("adadr")) = False Then
                For Each rh As Object In jObject("adadr")
                    xNd = rh
                    jHash.Add("Add")
                    jHash.Add(xNd("ntr"))
                    jHash.Add(xNd("adr"))
                Next

            End If

            If jHash.Count > 0 Then
                ' With xDelFlag False, old premises rows stay, and each run adds new FLAG=2 rows,
                ' because additional addresses are never matched to existing ones.
                If xDelFlag = True Then MDBTool.DBQuery(StructM.Con, "DELETE FROM APRIMISES WHERE FLAG=1 OR FLAG=2", True)
                For k As Integer = 0 To jHash.Count - 1 Step 3
                    Try
                        Try
                            ndr = "" : xType = "" : xAddress = ""
                            ndr = jHash.Item(k)
                            xType = jHash.Item(k + 1)
                            xAddress = jHash.Item(k + 2)
                        Catch
                        End Try
                        ' The principal address reuses the FLAG=1 row when one exists, or else
                        ' inserts one. Every other kind always gets a new FLAG=2 row.
                        If ndr.ToUpper = "Principal".ToUpper Then
                            AutoId = Val(MDBTool.GetValue(StructM.Con, "SELECT TABID FROM APRIMISES WHERE FLAG=1", True))
                            If AutoId = 0 Then
                                AutoId = MDBTool.GetNextId(StructM.Con, "APRIMISES", "TabId")
                                MDBTool.DBQuery(StructM.Con, "INSERT INTO APRIMISES(TABID,FLAG,ASSID) VALUES(" & AutoId & ",1," & xAssId & ")", True)
                            End If
                        Else
                            AutoId = MDBTool.GetNextId(StructM.Con, "APRIMISES", "TabId")
                            MDBTool.DBQuery(StructM.Con, "INSERT INTO APRIMISES(TABID,FLAG,ASSID) VALUES(" & AutoId & ",2," & xAssId & ")", True)
                        End If
                        Dim PresType As String = "000000000000000000"
                        ' "ntr" is a comma-separated list of activities. Each part is mapped to a
                        ' code from 1 to 18 and sets that character of PresType, the same way as
                        ' in SaveAssProfile.
                        Dim ArTypeArr As String() = xType.Split(",")
                        ' Single quotes are doubled before the split so the parts can go straight
                        ' into quoted SQL literals. The number of comma-separated parts then
                        ' decides which column layout applies.
                        Dim ArValueArr As String() = xAddress.Replace("'", "''").Split(",")
                        Dim AIndex As Integer = 0
                        Try
                            For t As Integer = 0 To ArTypeArr.Count - 1
                                Dim xPresType As String = ArTypeArr(t).ToString.ToUpper.Trim
                                Select Case xPresType
                                    Case "Bonded Warehouse".ToUpper.Trim : AIndex = 1
                                    Case "Input Service Distributor".ToUpper.Trim : AIndex = 2
                                    Case "Others".ToUpper.Trim : AIndex = 3
                                    Case "Service Provision".ToUpper.Trim : AIndex = 4
                                    Case "Works Contract".ToUpper.Trim : AIndex = 5
                                    Case "EOU / STP / EHTP".ToUpper.Trim : AIndex = 6
                                    Case "Leasing Business".ToUpper.Trim : AIndex = 7
                                    Case "Retail Business".ToUpper.Trim : AIndex = 8
                                    Case "Service Recipient".ToUpper.Trim : AIndex = 9
                                    Case "Warehouse / Depot".ToUpper.Trim : AIndex = 10
                                    Case "Factory / Manufacturing".ToUpper.Trim : AIndex = 11
                                    Case "Office / Sale Office".ToUpper.Trim : AIndex = 12
                                    Case "SEZ".ToUpper.Trim : AIndex = 13
                                    Case "Wholesale Business".ToUpper.Trim : AIndex = 14
                                    Case "Recipient of Goods or Service".ToUpper.Trim, "Recipient of Goods or Services".ToUpper : AIndex = 15
                                    Case "Import".ToUpper.Trim : AIndex = 16
                                    Case "Export".ToUpper.Trim : AIndex = 17
                                    Case "Supplier of Service".ToUpper.Trim, "Supplier of Services".ToUpper : AIndex = 18
                                End Select
                                If AIndex = 1 Then
                                    PresType = "1" & Mid(PresType, 2)
                                ElseIf AIndex = 18 Then
                                    PresType = Mid(PresType, 1, AIndex - 1) & "1"
                                ElseIf AIndex > 0 Then
                                    PresType = Mid(PresType, 1, AIndex - 1) & "1" & Mid(PresType, AIndex + 1)
                                End If
                            Next
                        Catch
                        End Try

                        SqlStr = "UPDATE APRIMISES SET "
                        SqlStr += "PTYPE = 'Own',BATYPE = '" & PresType & "'"
                        SqlStr += " WHERE TABID=" & AutoId
                        MDBTool.DBQuery(StructM.Con, SqlStr, True)
                        '=============================================
                        Try
                            ' Keyed on the highest index, that is the part count minus one. Eleven
                            ' parts (case 10) put parts 0, 2, 4, 6, 7, 8, 9 and 10 into the
                            ' columns and skip parts 1, 3 and 5. Any count outside 6 to 11 parts
                            ' leaves the address columns unwritten.
                            Select Case ArValueArr.Length - 1
                                Case 10
                                    SqlStr = "UPDATE APRIMISES SET "
                                    SqlStr += " BFNO = '" & ArValueArr(0).Trim & "',"
                                    SqlStr += "FLOORNO = '" & ArValueArr(2).Trim & "',"
                                    SqlStr += "BNAME = '" & ArValueArr(4).Trim & "',AREA = '" & ArValueArr(6).Trim & "',"
                                    SqlStr += "VILLAGE = '" & ArValueArr(7).Trim & "',CITY = '" & ArValueArr(8).Trim & "',"
                                    SqlStr += "STATE = '" & ArValueArr(9).Trim & "',COUNTRY = 'India',"
                                    SqlStr += "PIN= '" & ArValueArr(10).Trim & "'"
                                    SqlStr += " WHERE TABID=" & AutoId
                                    MDBTool.DBQuery(StructM.Con, SqlStr, True)
                                    ' Only the principal address is copied to ASSESSEE, into its
                                    ' BFNO, FLOORNO, BNAME, RAREA, RCITY, RSTATE and PIN columns.
                                    ' VILLAGE is not copied.
                                    If ndr.ToUpper = "Principal".ToUpper Then

                                        SqlStr = "UPDATE ASSESSEE SET "
                                        SqlStr += " BFNO = '" & ArValueArr(0).Trim & "',"
                                        SqlStr += "FLOORNO = '" & ArValueArr(2).Trim & "',"
                                        SqlStr += "BNAME = '" & ArValueArr(4).Trim & "',RAREA = '" & ArValueArr(6).Trim & "',"
                                        SqlStr += "RCITY = '" & ArValueArr(8).Trim & "',"
                                        SqlStr += "RSTATE = '" & ArValueArr(9).Trim & "',"
                                        SqlStr += "PIN= '" & ArValueArr(10) & "'"
                                        SqlStr += " WHERE TABID=" & xAssId
                                        MDBTool.DBQuery(StructMGst.Con, SqlStr, False)

                                    End If

                                ' With ten parts, parts 4 and 5 are skipped, and the rest map in
                                ' order: parts 0 to 3 to door, floor, building and area, then
                                ' village, city, state and PIN.
                                Case 9
                                    SqlStr = "UPDATE APRIMISES SET "
                                    SqlStr += " BFNO = '" & ArValueArr(0).Trim & "',"
                                    SqlStr += "FLOORNO = '" & ArValueArr(1).Trim & "',"
                                    SqlStr += "BNAME = '" & ArValueArr(2).Trim & "',AREA = '" & ArValueArr(3).Trim & "',"
                                    SqlStr += "VILLAGE = '" & ArValueArr(6).Trim & "',CITY = '" & ArValueArr(7).Trim & "',"
                                    SqlStr += "STATE = '" & ArValueArr(8).Trim & "',COUNTRY = 'India',"
                                    SqlStr += "PIN= '" & ArValueArr(9).Trim & "'"
                                    SqlStr += " WHERE TABID=" & AutoId
                                    MDBTool.DBQuery(StructM.Con, SqlStr, True)
                                    If ndr.ToUpper = "Principal".ToUpper Then

                                        SqlStr = "UPDATE ASSESSEE SET "
                                        SqlStr += " BFNO = '" & ArValueArr(0).Trim & "',"
                                        SqlStr += "FLOORNO = '" & ArValueArr(1).Trim & "',RAREA = '" & ArValueArr(3).Trim & "',"
                                        SqlStr += "BNAME = '" & ArValueArr(2).Trim & "',"
                                        SqlStr += "RCITY = '" & ArValueArr(7).Trim & "',"
                                        SqlStr += "RSTATE = '" & ArValueArr(8).Trim & "',"
                                        SqlStr += "PIN= '" & ArValueArr(9).Trim & "'"
                                        SqlStr += " WHERE TABID=" & xAssId
                                        MDBTool.DBQuery(StructMGst.Con, SqlStr, False)

                                    End If

                                ' With nine parts there is no floor: FLOORNO is cleared, and parts
                                ' 4 and 5 are skipped before city, state and PIN.
                                Case 8
                                    SqlStr = "UPDATE APRIMISES SET "
                                    SqlStr += " BFNO = '" & ArValueArr(0) & "',"
                                    SqlStr += "FLOORNO = '',"
                                    SqlStr += "BNAME = '" & ArValueArr(1) & "',AREA = '" & ArValueArr(2) & "',"
                                    SqlStr += "VILLAGE = '" & ArValueArr(3) & "',CITY = '" & ArValueArr(6) & "',"
                                    SqlStr += "STATE = '" & ArValueArr(7) & "',COUNTRY = 'India',"
                                    SqlStr += "PIN= '" & ArValueArr(8) & "'"
                                    SqlStr += " WHERE TABID=" & AutoId
                                    MDBTool.DBQuery(StructM.Con, SqlStr, True)
                                    If ndr.ToUpper = "Principal".ToUpper Then

                                        SqlStr = "UPDATE ASSESSEE SET "
                                        SqlStr += " BFNO = '" & ArValueArr(0) & "',"
                                        SqlStr += "FLOORNO = '',RAREA = '" & ArValueArr(2) & "',"
                                        SqlStr += "BNAME = '" & ArValueArr(1) & "',"
                                        SqlStr += "RCITY = '" & ArValueArr(6) & "',"
                                        SqlStr += "RSTATE = '" & ArValueArr(7) & "',"
                                        SqlStr += "PIN= '" & ArValueArr(8) & "'"
                                        SqlStr += " WHERE TABID=" & xAssId
                                        MDBTool.DBQuery(StructMGst.Con, SqlStr, False)

                                    End If

                                ' With eight parts every part is used in order, from door number
                                ' through to PIN.
                                Case 7
                                    SqlStr = "UPDATE APRIMISES SET "
                                    SqlStr += " BFNO = '" & ArValueArr(0) & "',"
                                    SqlStr += "FLOORNO = '" & ArValueArr(1) & "',"
                                    SqlStr += "BNAME = '" & ArValueArr(2) & "',AREA = '" & ArValueArr(3) & "',"
                                    SqlStr += "VILLAGE = '" & ArValueArr(4) & "',CITY = '" & ArValueArr(5) & "',"
                                    SqlStr += "STATE = '" & ArValueArr(6) & "',COUNTRY = 'India',"
                                    SqlStr += "PIN= '" & ArValueArr(7) & "'"
                                    SqlStr += " WHERE TABID=" & AutoId
                                    MDBTool.DBQuery(StructM.Con, SqlStr, True)
                                    If ndr.ToUpper = "Principal".ToUpper Then

                                        SqlStr = "UPDATE ASSESSEE SET "
                                        SqlStr += " BFNO = '" & ArValueArr(0) & "',"
                                        SqlStr += "FLOORNO = '" & ArValueArr(1) & "',RAREA = '" & ArValueArr(3) & "',"
                                        SqlStr += "BNAME = '" & ArValueArr(2) & "',"
                                        SqlStr += "RCITY = '" & ArValueArr(5) & "',"
                                        SqlStr += "RSTATE = '" & ArValueArr(6) & "',"
                                        SqlStr += "PIN= '" & ArValueArr(7) & "'"
                                        SqlStr += " WHERE TABID=" & xAssId
                                        MDBTool.DBQuery(StructMGst.Con, SqlStr, False)

                                    End If

                                ' With seven parts the floor is missing, and the remaining parts
                                ' map in order.
                                Case 6
                                    SqlStr = "UPDATE APRIMISES SET "
                                    SqlStr += " BFNO = '" & ArValueArr(0) & "',"
                                    SqlStr += "FLOORNO = '',"
                                    SqlStr += "BNAME = '" & ArValueArr(1) & "',AREA = '" & ArValueArr(2) & "',"
                                    SqlStr += "VILLAGE = '" & ArValueArr(3) & "',CITY = '" & ArValueArr(4) & "',"
                                    SqlStr += "STATE = '" & ArValueArr(5) & "',COUNTRY = 'India',"
                                    SqlStr += "PIN= '" & ArValueArr(6) & "'"
                                    SqlStr += " WHERE TABID=" & AutoId
                                    MDBTool.DBQuery(StructM.Con, SqlStr, True)
                                    If ndr.ToUpper = "Principal".ToUpper Then

                                        SqlStr = "UPDATE ASSESSEE SET "
                                        SqlStr += " BFNO = '" & ArValueArr(0) & "',"
                                        SqlStr += "FLOORNO = '',RAREA = '" & ArValueArr(2) & "',"
                                        SqlStr += "BNAME = '" & ArValueArr(1) & "',"
                                        SqlStr += "RCITY = '" & ArValueArr(4) & "',"
                                        SqlStr += "RSTATE = '" & ArValueArr(5) & "',"
                                        SqlStr += "PIN= '" & ArValueArr(6) & "'"
                                        SqlStr += " WHERE TABID=" & xAssId
                                        MDBTool.DBQuery(StructMGst.Con, SqlStr, False)

                                    End If

                                ' With six parts both floor and village are cleared. City, state
                                ' and PIN are parts 3, 4 and 5.
                                Case 5
                                    SqlStr = "UPDATE APRIMISES SET "
                                    SqlStr += " BFNO = '" & ArValueArr(0) & "',"
                                    SqlStr += "FLOORNO = '',"
                                    SqlStr += "BNAME = '" & ArValueArr(1) & "',AREA = '" & ArValueArr(2) & "',"
                                    SqlStr += "VILLAGE = '',CITY = '" & ArValueArr(3) & "',"
                                    SqlStr += "STATE = '" & ArValueArr(4) & "',COUNTRY = 'India',"
                                    SqlStr += "PIN= '" & ArValueArr(5) & "'"
                                    SqlStr += " WHERE TABID=" & AutoId
                                    MDBTool.DBQuery(StructM.Con, SqlStr, True)
                                    If ndr.ToUpper = "Principal".ToUpper Then

                                        SqlStr = "UPDATE ASSESSEE SET "
                                        SqlStr += " BFNO = '" & ArValueArr(0) & "',"
                                        SqlStr += "FLOORNO = '',RAREA = '" & ArValueArr(2) & "',"
                                        SqlStr += "BNAME = '" & ArValueArr(1) & "',"
                                        SqlStr += "RCITY = '" & ArValueArr(3) & "',"
                                        SqlStr += "RSTATE = '" & ArValueArr(4) & "',"
                                        SqlStr += "PIN= '" & ArValueArr(5) & "'"
                                        SqlStr += " WHERE TABID=" & xAssId
                                        MDBTool.DBQuery(StructMGst.Con, SqlStr, False)

                                    End If

                            End Select
                        Catch
                        End Try
                    Catch
                    End Try

                Next

            End If
        Catch
        End Try
    End Function
    ''' <summary>
    ''' Splits a name at spaces and returns the part at index NmId (0 first, 1 middle, 2 last), with
    ''' single quotes turned into spaces. Out-of-range indexes and exceptions give "".
    ''' </summary>
    Public Function GetNameStr(xName As String, NmId As Integer) As String
        GetNameStr = ""
        Dim ZFname As New ArrayList
        Try
            Do
                If xName.IndexOf(" ") > -1 Then
                    ZFname.Add(Mid(xName, 1, xName.IndexOf(" ")).Trim)
                    ' Takes the text after the first space and trims it, so runs of spaces never
                    ' produce empty parts.
                    xName = Mid(xName, xName.IndexOf(" ") + 2).Trim
                Else
                    ZFname.Add(xName.Trim)
                    Exit Do
                End If
            Loop
            ' With four or more parts, the second and third are joined, so "A B C D" becomes [A,
            ' "B C", D]. Only one join happens, so "A B C D E" gives index 2 = D, and E is never
            ' returned.
            If ZFname.Count >= 4 Then
                ZFname.Item(1) = ZFname.Item(1) & " " & ZFname.Item(2)
                ZFname.RemoveAt(2)
            End If
            ' For "A B" the parts are [A, B], so NmId 2 returns "". Callers then get an empty
            ' LNAME and an empty FLNAME.
            If NmId < ZFname.Count Then
                GetNameStr = ChkSC(ZFname.Item(NmId))
            ElseIf ZFname.Count <= 2 And NmId = 0 Then
                GetNameStr = ChkSC(xName)
            End If
        Catch
        End Try


    End Function
    ''' <summary>
    ''' Replaces single quotes with spaces instead of doubling them, so the parts of a name can be
    ''' placed straight between SQL quotes.
    ''' </summary>
    Public Function ChkSC(xStr As String) As String
        ChkSC = xStr
        ChkSC = xStr.Replace("'", " ")
    End Function
    ''' <summary>
    ''' Maps a constitution-of-business text to a two-item list: the numeric code first, the display
    ''' label second. Matching is case-insensitive on the whole text. Unknown text gives [0, ""],
    ''' which the callers write as status 0 with an empty label.
    ''' </summary>
    Public Function GetStatusArr(StatusStr As String) As ArrayList
        GetStatusArr = New ArrayList
        Dim bType As Integer = 0
        Dim bTypeStr As String = ""
        Select Case StatusStr.ToUpper
            ' The label is not always the input text: "Foreign Company Registered" is stored as
            ' "Foreign Company Registered (in India)".
            Case "Foreign Company Registered".ToUpper : bType = 1 : bTypeStr = "Foreign Company Registered (in India)"
            Case "Foreign Limited Liability Partnership".ToUpper : bType = 2 : bTypeStr = "Foreign Limited Liability Partnership"
            Case "Government Department".ToUpper : bType = 3 : bTypeStr = "Government Department"
            Case "Hindu Undivided Family".ToUpper : bType = 4 : bTypeStr = "Hindu Undivided Family"
            Case "Limited Liability Partnership".ToUpper : bType = 5 : bTypeStr = "Limited Liability Partnership"
            Case "Local Authority".ToUpper : bType = 6 : bTypeStr = "Local Authority"
            Case "Other".ToUpper : bType = 7 : bTypeStr = "Other"
            Case "Partnership".ToUpper : bType = 8 : bTypeStr = "Partnership"
            Case "Private Limited Company".ToUpper : bType = 9 : bTypeStr = "Private Limited Company"
            Case "Proprietorship".ToUpper : bType = 10 : bTypeStr = "Proprietorship"
            Case "Public Limited Company".ToUpper : bType = 11 : bTypeStr = "Public Limited Company"
            Case "Public Sector Undertaking".ToUpper : bType = 12 : bTypeStr = "Public Sector Undertaking"
            Case "Society/ Club/ Trust/ AOP".ToUpper : bType = 13 : bTypeStr = "Society/ Club/ Trust/ AOP"
            Case "Statutory Body".ToUpper : bType = 14 : bTypeStr = "Statutory Body"
            Case "Unlimited Company".ToUpper : bType = 15 : bTypeStr = "Unlimited Company"

        End Select
        GetStatusArr.Add(bType)
        GetStatusArr.Add(bTypeStr)
    End Function

    'Doubles single quotes so a value can stand inside a quoted SQL literal
    Private Function QStr(xVal As Object) As String
        Return Replace(CStr(xVal), "'", "''")
    End Function

End Module
