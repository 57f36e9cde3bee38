' Provides combo-box helpers and loads one company's record into shared module state. SetCompArr
' reads the COMPANY row whose SRNO matches into a newly allocated CompArr object array, which is
' indexed by named constants, and copies login and registration values into module-level fields.
' It then reads return-period flags for CurrYear from AMASTER over a separate connection.
' CheckforGSTClosed reads CompArr(CGSTCLOSEDT), so SetCompArr must run first when no date is
' passed. GetCboValue and SetComboFocus work only on a ComboBox's items and are independent of the
' company data.
Imports mySWTOOL.melraRel

Namespace ValriLio
Partial Module Tool
    ''' <summary>
    ''' Checks items in order and returns the index of the first whose substring, starting at
    ''' xStart, equals xCheckVal once both are trimmed. It returns -1 when nothing matches or the
    ''' list is empty. An xLen of -1 makes it pass 0 as the length to SubStr.
    ''' </summary>
    Public Function GetCboValue(ByRef xCbo As ComboBox, xCheckVal As String, xStart As Integer, Optional xLen As Integer = -1) As Integer
        Dim i As Integer = 0, xInt As Integer = -1, xData As String = ""

        For i = 0 To xCbo.Items.Count - 1
            Try
                ' Items shorter than xStart are skipped, and an item that throws is skipped by the
                ' empty Catch instead of ending the search.
                If (Len(xCbo.Items(i)) >= xStart) Then
                    If (xLen = -1) Then
                        xData = SubStr(xCbo.Items(i), xStart, 0)
                    Else
                        xData = SubStr(xCbo.Items(i), xStart, xLen)
                    End If
                    If (xData.Trim = xCheckVal.Trim) Then
                        xInt = i
                        Exit For
                    End If
                End If
            Catch
            End Try
        Next
        Return xInt
    End Function
    Public Function SetCompArr(CompanyID As Integer) As Boolean
        ' CompArr is replaced before the query runs, so when no row is found every slot of the new
        ' array is Nothing. It has COMPARRLEN + 1 slots.
        CompArr = New Object(COMPARRLEN) {}
        Dim Con As OleDb.OleDbConnection = structM.Con, Cmd As OleDb.OleDbCommand, Dr As OleDb.OleDbDataReader

        ' Runs on the shared structM.Con, which ExecuteReader needs already open.
        Cmd = New OleDb.OleDbCommand("SELECT * FROM COMPANY WHERE SRNO = " & CompanyID, Con)
        Dr = Cmd.ExecuteReader
        Dr.Read()
        Dim xFound As Boolean = Dr.HasRows
        ' Read is called before HasRows. If there is no matching row, everything up to the
        ' return-period lookup is skipped, and the function returns False.
        If Dr.HasRows = True Then
            ' Within each group below, loading stops at the first missing or failing column. Any
            ' Ass* value of that group not yet reached keeps whatever it held before this call.
            Try
                AssUserIdGST = Dr("GSTUNM").ToString.Trim()
                AssUserPassGST = Dr("GSTPASS").ToString.Trim()
                AssGSTIN = Dr("GSTNO").ToString.Trim()
                AssName = Dr("NAME").ToString.Trim()
                ' A GTYPE of exactly "Y" gives 9, and any other value, including blank, gives 1.
                AssTypeFlag = IIf(Dr("GTYPE").ToString = "Y", 9, 1)
                AssStateCode = GetStateCode(Dr("STATE").ToString.Trim())
            Catch
            End Try
            Try
                AssUserIdTAX = Dr("ITUNM").ToString.Trim()
                AssITPassword = Dr("ITPASS").ToString.Trim()
                AssPAN = Dr("ITCA").ToString.Trim()
                AssPANName = Dr("NAME").ToString.Trim()
            Catch
            End Try
            Try
                AssUserIdTDS = Dr("TDSUNM").ToString.Trim()
                AssUserPassTDS = Dr("TDSPASS").ToString.Trim()
                AssTAN = Dr("TAN").ToString.Trim()
                AssTANName = Dr("NAME").ToString.Trim()
            Catch
            End Try
            Try
                AssType = Dr("CATEGORYSTR")
            Catch
            End Try
            ' These columns are read outside any Try, so each must exist in COMPANY, or the
            ' exception leaves SetCompArr and reaches the caller.
            CompArr(CNAME) = Dr("NAME").ToString.Trim()
            CompArr(CPROP1) = Dr("PROP1")
            CompArr(CADD1) = Dr("ADD1").ToString.Trim
            CompArr(CADD2) = Dr("ADD2").ToString.Trim()
            CompArr(CAREA) = Dr("AREA").ToString.Trim()
            CompArr(CCITY) = Dr("CITY").ToString.Trim()
            CompArr(CPIN) = Dr("PIN")
            CompArr(CPHONE) = Dr("PHONE")
            CompArr(CFAX) = Dr("FAX")
            CompArr(CWEBSITE) = Dr("TELEX")
            CompArr(CMOBILE) = Dr("PAGER")
            CompArr(CGROUP) = Dr("PANO")
            CompArr(CSTDT) = Dr("STDT")
            CompArr(CSTNO) = Dr("STNO")
            CompArr(CCSTDT) = Dr("CSTDT")
            CompArr(CCSTNO) = Dr("CSTNO")
            CompArr(CPAN) = Dr("ITCA")
            CompArr(CPARTNER) = Dr("STCA")
            CompArr(CCTYPEID) = Dr("CTYPE")
            CompArr(CCMAIN) = Dr("CMAIN")
            CompArr(CCTYPE) = Dr("TYPESTR")
            CompArr(CCATEGORY) = Dr("CATEGORYSTR")
            CompArr(CCATEGORYID) = Dr("CATEGORY")
            CompArr(CEXCISEDT) = Dr("EXCISEDT")
            CompArr(CEXCISENO) = Dr("EXCISENO")
            CompArr(CSERVTAXDT) = Dr("SERVTAXDT")
            CompArr(CSERVTAXNO) = Dr("SERVTAXNO")
            CompArr(CPROFTAXRDT) = Dr("PROFRDT")
            CompArr(CPROFTAXRNO) = Dr("PROFRNO")
            CompArr(CPROFTAXEDT) = Dr("PROFEDT")
            CompArr(CPROFTAXENO) = Dr("PROFENO")
            CompArr(CIMPXPTDT) = Dr("IEDT")
            CompArr(CIMPXPTNO) = Dr("IENO")
            CompArr(CTAN) = Dr("TAN")
            CompArr(CEMAIL) = Dr("EMAIL")

            Try
                ' A missing or failing ASID column leaves the slot at 0 instead of Nothing.
                CompArr(SASID) = Dr("ASID")
            Catch
                CompArr(SASID) = 0
            End Try
            Try
                CompArr(CGSTNO) = Dr("GSTNO").ToString()
                CompArr(CSTATE) = Dr("STATE").ToString()
                ' Stays empty for a blank STATE. Otherwise it becomes the state text followed by
                ' its GetStateCode result in parentheses.
                CompArr(CSTATEWITHCODE) = ""
                If Dr("STATE").ToString.Trim <> "" Then CompArr(CSTATEWITHCODE) = Dr("STATE").ToString() & " (" & GetStateCode(Dr("STATE").ToString()) & ")"
            Catch
            End Try
            Try
                CompArr(CREGCOMPOSITE) = Dr("GTYPE").ToString()
                CompArr(CCSTATUS) = Dr("CSTATUS").ToString()
            Catch
            End Try
            Try
                ' Preset so the slot holds "" whenever the VENDORPM/VENDORID read further down
                ' fails before VENDORID is assigned.
                CompArr(CVENDORID) = ""
            Catch
            End Try
            Try
                ' Both flags default to "N" and are replaced from GGROUP only when Ggroup is above
                ' 0. If Ggroup cannot be compared, the Catch leaves them at "N".
                CompArr(CGROUPUPARTY) = "N"
                CompArr(CGROUPUGOODS) = "N"
                CompArr(CGROUPID) = Dr("Ggroup")
                If CompArr(CGROUPID) > 0 Then CompArr(CGROUPUPARTY) = GetValue(Con, "SELECT UPARTY FROM GGROUP WHERE SRNO = " & Dr("Ggroup"), True)
                If CompArr(CGROUPID) > 0 Then CompArr(CGROUPUGOODS) = GetValue(Con, "SELECT UGOODS FROM GGROUP WHERE SRNO = " & Dr("Ggroup"), True)
            Catch
            End Try
            Try
                CompArr(CMADDHD) = Dr("MADDHD")
                CompArr(CADDHD1) = Dr("NADDHD1")
                CompArr(CADD11) = Dr("NADD11")
                CompArr(CADD21) = Dr("NADD21")
                CompArr(CAREA1) = Dr("NAREA1")
                CompArr(CCITY1) = Dr("NCITY1")
                CompArr(CPIN1) = Dr("NPIN1")
                CompArr(CSTATE1) = Dr("NSTATE1")
                CompArr(CPHONE1) = Dr("NPHONE1")
                CompArr(CFAX1) = Dr("NFAX1")
                CompArr(CMOBILE1) = Dr("NMOBILE1")
                CompArr(CADDHD2) = Dr("NADDHD2")
                CompArr(CADD12) = Dr("NADD12")
                CompArr(CADD22) = Dr("NADD22")
                CompArr(CAREA2) = Dr("NAREA2")
                CompArr(CCITY2) = Dr("NCITY2")
                CompArr(CPIN2) = Dr("NPIN2")
                CompArr(CSTATE2) = Dr("NSTATE2")
                CompArr(CPHONE2) = Dr("NPHONE2")
                CompArr(CFAX2) = Dr("NFAX2")
                CompArr(CMOBILE2) = Dr("NMOBILE2")
            Catch
            End Try
            Try
                CompArr(CSALEMAIL) = Dr("SALEMAIL").ToString.Trim()
                CompArr(CSUPPEMAIL) = Dr("SUPPEMAIL").ToString.Trim()
                CompArr(CSUPPPHNO) = Dr("SUPPPHNO").ToString.Trim()
                CompArr(CTIMING) = Dr("TIMING").ToString.Trim()
            Catch
            End Try
            Try
                CompArr(CVENDORPROMPT) = Dr("VENDORPM").ToString()
                CompArr(CVENDORID) = Dr("VENDORID").ToString()
            Catch
            End Try
            ' Runs after the Try, so the default label is applied both when VENDORPM is blank and
            ' when reading it failed and left the slot at Nothing, because Nothing = "" is True in
            ' Visual Basic.
            If CompArr(CVENDORPROMPT) = "" Then CompArr(CVENDORPROMPT) = "Vendor id"
            Try
                CompArr(CNICKNM) = Dr("NICKNM").ToString.Trim()
            Catch
            End Try
            Try
                AssStatus = GetITStatusId(Dr("ITSTATUS").ToString.Trim())
                AssDob = Dr("DOBT").ToString.Trim
                CompArr(CDOB) = Dr("DOBT").ToString.Trim
                CompArr(CNAMEP) = Dr("NAMEP").ToString.Trim
                CompArr(CNAMET) = Dr("NAMET").ToString.Trim
                CompArr(CITSTATUS) = Dr("ITSTATUS").ToString.Trim
            Catch
            End Try
            Try

                ' Repeats the IT, TDS and GST logins read above into a second set of fields and
                ' adds the e-way pair. A failure here does not undo the earlier group.
                ITUserId = Dr("ITUNM").ToString.Trim()
                ITUserPass = Dr("ITPASS").ToString.Trim()
                TDSUserId = Dr("TDSUNM").ToString.Trim()
                TDSserPass = Dr("TDSPASS").ToString.Trim()
                GSTUserId = Dr("GSTUNM").ToString.Trim()
                GSTUserPass = Dr("GSTPASS").ToString.Trim()
                EWayUserId = Dr("EUNM").ToString.Trim()
                EWayserPass = Dr("EPASS").ToString.Trim()
            Catch
            End Try
            Try
                EInvoiceUserId = Dr("EIUSRNM").ToString.Trim()
                EInvoicePass = Dr("EIUSRPSW").ToString.Trim()
            Catch
            End Try
            Try
                APIUserId = Dr("APIUSRNM").ToString.Trim()
                APIPass = Dr("APIUSRPSW").ToString.Trim()
            Catch
            End Try
            Try
                CompArr(CUDYMREGNO) = Dr("UDYMREGNO").ToString.Trim()
            Catch
            End Try
            Try
                CompArr(CNGRPTYPE) = Dr("NGRPTYPE")
                CompArr(CNGLINK) = Dr("NGLINK")
                ' Holds the SRNO of every company whose NGLINK points at this row. It is filled
                ' only when NGRPTYPE is 1, using a second reader on Con while Dr is still open. If
                ' NGRPTYPE or NGLINK fails, the Catch zeroes both, and CNGLINKARR stays Nothing.
                CompArr(CNGLINKARR) = New ArrayList
                If Dr("NGRPTYPE") = 1 Then
                    Dim xCmd As New OleDb.OleDbCommand("SELECT * FROM COMPANY WHERE NGLINK=" & Dr("SRNO"), Con)
                    Dim xDr As OleDb.OleDbDataReader = xCmd.ExecuteReader
                    While xDr.Read()
                        CompArr(CNGLINKARR).Add(xDr("SRNO"))
                    End While
                    DisposeCmd(xCmd, xDr, Nothing)
                End If
            Catch
                CompArr(CNGRPTYPE) = 0
                CompArr(CNGLINK) = 0
            End Try
            Try
                ' Stored as read. CheckforGSTClosed uses this slot as its default closing date.
                CompArr(CGSTCLOSEDT) = Dr("GSTDTCLOSE")
            Catch

            End Try


        End If

        ' Disposes the COMPANY command and reader before the AMASTER lookup, which runs whether or
        ' not a company row was found.
        DisposeCmd(Cmd, Dr, Nothing)

        Try
            ' Each period starts at "M" and keeps that value when AMASTER has no row for CurrYear
            ' and CompanyID, or when its read fails.
            AssRetPeriodQ1 = "M"
            AssRetPeriodQ2 = "M"
            AssRetPeriodQ3 = "M"
            AssRetPeriodQ4 = "M"
            AssRetPeriod = "M"
            Dim Cmd1 As New OleDb.OleDbCommand("SELECT * FROM AMASTER WHERE CYEAR=" & CurrYear & " AND ASSID=" & CompanyID, structCQ.Con)
            Dim Dr1 As OleDb.OleDbDataReader = Cmd1.ExecuteReader
            Dr1.Read()
            If Dr1.HasRows = True Then
                Try
                    AssRetPeriodQ1 = Dr1("RETFLAGQ1").ToString
                    AssRetPeriodQ2 = Dr1("RETFLAGQ2").ToString
                    AssRetPeriodQ3 = Dr1("RETFLAGQ3").ToString
                    AssRetPeriodQ4 = Dr1("RETFLAGQ4").ToString
                    AssRetPeriod = Dr1("RETFLAG").ToString
                Catch
                End Try
            End If
            DisposeCmd(Cmd1, Dr1, Nothing)
        Catch
        End Try

        ' Reports only whether the COMPANY row existed. The AMASTER outcome does not change it.
        Return xFound
    End Function
    ''' <summary>
    ''' Returns True when GetDateDifference(ChkDate, xInvDate, False) is zero or more. A blank
    ''' ChkDate falls back to the stored GST closing date, and any exception, such as an unset
    ''' CompArr or an unreadable date, gives False.
    ''' </summary>
    Public Function CheckforGSTClosed(xInvDate As String, Optional ChkDate As String = "") As Boolean
        Dim xflag As Boolean = False
        Try
            If ChkDate = "" Then ChkDate = CompArr(CGSTCLOSEDT)
            If GetDateDifference(ChkDate, xInvDate, False) >= 0 Then
                xflag = True
            End If
        Catch
        End Try
        Return xflag
    End Function
    ''' <summary>
    ''' If xFirstFocusId equals the last item's index, that item is selected. Otherwise the list is
    ''' dropped open and the selection is left as it was, and focus is set in both cases. Example:
    ''' with 3 items and the default 0, 0 ≠ 2, so the list drops down, while with 1 item, 0 = 0, so
    ''' item 0 is selected.
    ''' </summary>
    Public Sub SetComboFocus(ByRef xCbo As ComboBox, Optional xFirstFocusId As Integer = 0)
        If (xFirstFocusId = xCbo.Items.Count - 1) Then
            xCbo.SelectedIndex = xFirstFocusId
        Else
            xCbo.DroppedDown() = True
        End If
        xCbo.Focus()
    End Sub

End Module
End Namespace
