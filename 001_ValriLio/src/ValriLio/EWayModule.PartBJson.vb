' Reads e-way bill records from the database into object arrays and writes vehicle (Part B)
' updates out as a JSON file. Every record is an Object array of EWINDEX + 1 slots. Some slots use
' fixed numbers (0 TABID, 3 bill number, 11 place, 13 state name) and the rest use EWB_ constants.
' GetCEWBillArr reads consolidated bills from CEBILLMAST and calls GetEWBillArr to nest their
' member bills. GetEWBillArr reads EBILLMAST, overlays the latest pending row from EWBPARTB and
' attaches item lists. EWBPARTBJSONFile reads rows in this same slot layout, and the shared
' ReadJSonFlag decides whether its output is indented or compact.
Imports System.IO
Imports mySWTOOL.SWTOOL
Imports Newtonsoft.Json
Imports MessagingToolkit.Barcode
Imports MessagingToolkit.QRCode
Imports System.Drawing.Imaging
Imports mySWTOOL
Imports myGTOOL.DateProcess
Imports myGTOOL.TextProcess

Namespace ValriLio
Partial Module EWayModule

    ''' <summary>
    ''' Writes one vehicleUpdts entry per element of xValueArr, treating each element as a record
    ''' array, and returns the path of the written file so the caller can pick it up.
    ''' </summary>
    Public Function EWBPARTBJSONFile(xValueArr As ArrayList) As String
        Dim JSONOPFile As String = GetAssEWBPath("EWVUPDT")
        ' Errors from the delete are swallowed. The StreamWriter below opens the file in overwrite
        ' mode anyway, so only a locked file would surface as an error.
        Try
            If My.Computer.FileSystem.FileExists(JSONOPFile) Then My.Computer.FileSystem.DeleteFile(JSONOPFile)
        Catch
        End Try
        Dim SW As New System.IO.StreamWriter(JSONOPFile)
        ' sSpace is the current nesting depth and the indent is two spaces per level. i keeps the
        ' element count so the loop can tell which entry is last.
        Dim sSpace As Integer = 0, xSpace As String = "", i As Integer = 0
        If ReadEWBJonFlag Then ReadJSonFlag = True
        xSpace = Space(sSpace * 2)
        ' With ReadJSonFlag off, Trim turns every indent into an empty string and line breaks are
        ' skipped, which yields compact one-line JSON. With it on, depth 2 gives four spaces.
        xSpace = IIf(ReadJSonFlag, xSpace, xSpace.Trim)
        SW.Write("{" & IIf(ReadJSonFlag, vbCrLf, ""))
        sSpace = sSpace + 1
        xSpace = Space(sSpace * 2)
        xSpace = IIf(ReadJSonFlag, xSpace, xSpace.Trim)
        SW.Write(xSpace & """version"":""1.0.0621""," & IIf(ReadJSonFlag, vbCrLf, ""))
        ' The GSTIN is placed between quotes as is, not passed through JsonConvert.ToString.
        SW.Write(xSpace & """userGstin"":""" & CompArr(CGSTNO) & """," & IIf(ReadJSonFlag, vbCrLf, ""))
        Try
            i = xValueArr.Count
            ' The vehicleUpdts key and its opening bracket are written only when there is at least
            ' one element. An empty list writes no array at all.
            If i > 0 Then
                SW.Write(xSpace & """vehicleUpdts"":[" & IIf(ReadJSonFlag, vbCrLf, ""))
                sSpace = sSpace + 1
                xSpace = Space(sSpace * 2)
                xSpace = IIf(ReadJSonFlag, xSpace, xSpace.Trim)
            End If
            For ix As Integer = 0 To xValueArr.Count - 1
                SW.Write(xSpace & "{" & IIf(ReadJSonFlag, vbCrLf, ""))
                sSpace = sSpace + 1
                xSpace = Space(sSpace * 2)
                xSpace = IIf(ReadJSonFlag, xSpace, xSpace.Trim)
                ' If reading any slot fails (bad index or cast), the rest of that entry's fields
                ' are skipped silently, but its closing brace is still written below.
                Try
                    ' ewbno, transMode, fromState and reason are written without quotes, so they
                    ' must be numeric. Text values are quoted and escaped by JsonConvert.ToString.
                    SW.Write(xSpace & """ewbno"":" & xValueArr(ix)(3) & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                    ' transMode comes from EWB_TRANSTYPEID, which GetEWBillArr fills from EWBPARTB
                    ' or defaults to 0.
                    SW.Write(xSpace & """transMode"":" & xValueArr(ix)(EWB_TRANSTYPEID) & "," & IIf(ReadJSonFlag, vbCrLf, ""))

                    SW.Write(xSpace & """vehicleType"":" & JsonConvert.ToString(xValueArr(ix)(EWB_VEHICLETYPE) & "") & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                    SW.Write(xSpace & """vehicleNo"":" & JsonConvert.ToString(xValueArr(ix)(EWB_VEHICLENO) & "") & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                    SW.Write(xSpace & """docNo"":" & JsonConvert.ToString(xValueArr(ix)(EWB_TRANSDOCNO) & "") & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                    ' Val reads only leading digits, so a date string starting with a nonzero
                    ' number such as "01/..." gives 1 and is written quoted. Empty or non-numeric
                    ' text gives 0 and writes an empty string.
                    If Val(xValueArr(ix)(EWB_TRANSDOCDATE).ToString) > 0 Then
                        SW.Write(xSpace & """docDate"":" & """" & xValueArr(ix)(EWB_TRANSDOCDATE) & """," & IIf(ReadJSonFlag, vbCrLf, ""))
                    Else
                        SW.Write(xSpace & """docDate"":" & """""," & IIf(ReadJSonFlag, vbCrLf, ""))
                    End If
                    SW.Write(xSpace & """fromPlace"":" & JsonConvert.ToString(xValueArr(ix)(11) & "") & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                    ' The state name in slot 13 is converted to its code by GetStateCode and
                    ' written unquoted.
                    SW.Write(xSpace & """fromState"":" & GetStateCode(CStr(xValueArr(ix)(13))) & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                    SW.Write(xSpace & """reason"":" & xValueArr(ix)(EWB_REASONID) & "," & IIf(ReadJSonFlag, vbCrLf, ""))

                    ' remark is the last field of an entry, so no comma follows it.
                    SW.Write(xSpace & """remark"":" & JsonConvert.ToString(xValueArr(ix)(EWB_REMARKS) & "") & IIf(ReadJSonFlag, vbCrLf, ""))
                Catch
                End Try
                ' Step back one level before closing the entry's brace.
                sSpace = sSpace - 1
                xSpace = Space(sSpace * 2)
                xSpace = IIf(ReadJSonFlag, xSpace, xSpace.Trim)
                If ix < i - 1 Then
                    SW.Write(xSpace & "}," & IIf(ReadJSonFlag, vbCrLf, ""))
                End If
            Next
            If i > 0 Then
                SW.Write(xSpace & "}" & IIf(ReadJSonFlag, vbCrLf, ""))
                ' Drop back to the top level and close the array. It is the last key of the outer
                ' object, so no comma follows.
                sSpace = sSpace - 1
                xSpace = Space(sSpace * 2)
                xSpace = IIf(ReadJSonFlag, xSpace, xSpace.Trim)
                SW.Write(xSpace & "]" & IIf(ReadJSonFlag, vbCrLf, ""))
            End If
        Catch
        End Try
        sSpace = sSpace - 1
        xSpace = Space(sSpace * 2)
        xSpace = IIf(ReadJSonFlag, xSpace, xSpace.Trim)
        ' The outer brace is written with no indent at depth 0.
        SW.Write("}" & IIf(ReadJSonFlag, vbCrLf, ""))
        SW.Close()
        If ReadEWBJonFlag Then ReadJSonFlag = False
        Return JSONOPFile
    End Function
    ''' <summary>
    ''' Returns one array per CEBILLMAST row, ordered by TABID. TabId -1 means no id filter.
    ''' IsCheckFlag adds CHK=1 only while EWaySelectJsonFlag is also set. WithEWBNoSearch 1 keeps
    ''' rows with an empty EBILLNO, 2 keeps rows with a non-empty EBILLNO, and any other value adds
    ''' nothing.
    ''' </summary>
    Public Function GetCEWBillArr(Optional ByVal TabId As Integer = -1, Optional ByVal IsCheckFlag As Boolean = False, Optional WithEWBNoSearch As Integer = 0) As ArrayList
        Dim xValueArr As New ArrayList
        Dim xarr As Object()
        Dim cmd As OleDb.OleDbCommand, dr As OleDb.OleDbDataReader, xTable As String = ""
        Dim xPartBTable As String = ""
        Dim Xstr As String = ""
        Try
            xTable = "CEBILLMAST"
            xPartBTable = "EBILLMAST"
            If Not TabId = -1 Then
                Xstr = " WHERE " & "TABID" & "=" & TabId
            End If
            If IsCheckFlag Then
                If EWaySelectJsonFlag Then
                    ' Each filter appends with AND if a WHERE already exists, otherwise it starts
                    ' one. TabId 5 with both check flags set and WithEWBNoSearch 2 gives " WHERE
                    ' TABID=5 AND CHK=1 AND EBILLNO<>''".
                    If Xstr.ToUpper.IndexOf("WHERE".ToUpper) >= 0 Then
                        Xstr = Xstr & " AND CHK=1"
                    Else
                        Xstr = " WHERE CHK=1"
                    End If
                End If
            End If
            Select Case WithEWBNoSearch
                Case 1
                    If Xstr.ToUpper.IndexOf("WHERE".ToUpper) >= 0 Then
                        Xstr = Xstr & " AND EBILLNO=''"
                    Else
                        Xstr = " WHERE EBILLNO=''"
                    End If
                Case 2
                    If Xstr.ToUpper.IndexOf("WHERE".ToUpper) >= 0 Then
                        Xstr = Xstr & " AND EBILLNO<>''"
                    Else
                        Xstr = " WHERE EBILLNO<>''"
                    End If
            End Select
            cmd = New OleDb.OleDbCommand("Select * From " & xTable & " " & Xstr & " " & "ORDER BY " & "TABID", structY.Con)
            dr = cmd.ExecuteReader
            Try
            While dr.Read
                ' Each row gets a fresh array, so slots not filled below stay Nothing.
                ReDim xarr(EWINDEX)
                xarr(0) = dr("TABID").ToString.Trim

                xarr(3) = dr("EBILLNO").ToString.Trim
                xarr(EWB_EBILLDATE) = dr("EBILLDATE").ToString.Trim

                xarr(11) = dr("PLACE").ToString.Trim
                xarr(13) = dr("STATE").ToString.Trim
                ' Slot 13 keeps the state name, and slot 14 holds its code from GetStateCode.
                xarr(14) = GetStateCode(dr("STATE").ToString.Trim)

                ' Val makes the transport type numeric, so an empty column becomes 0.
                xarr(EWB_TRANSTYPE) = Val(dr("TRANSTYPEID").ToString.Trim)
                xarr(EWB_TRANSDOCNO) = dr("TRANSDOCNO").ToString.Trim
                xarr(EWB_TRANSDOCDATE) = SetDateInShowFormat(dr("TRANSDOCDATE").ToString.Trim)
                xarr(EWB_VEHICLENO) = dr("VEHICLENO").ToString.Trim

                Dim cmd1 As OleDb.OleDbCommand = Nothing, dr1 As OleDb.OleDbDataReader = Nothing
                Try
                    ' Finds the EBILLMAST rows whose CEWBILLID points at this consolidated row. A
                    ' second reader is opened while the outer one is still reading.
                    cmd1 = New OleDb.OleDbCommand("Select * FROM " & xPartBTable & " Where CEWBILLID=" & dr("Tabid"), structY.Con)
                    dr1 = cmd1.ExecuteReader
                    Dim xxValueArr As New ArrayList
                    Try
                    While dr1.Read
                        ' Each member is loaded through GetEWBillArr with IsEWBFlag True, so only
                        ' its short form is nested (TABID, bill number, bill date, CEWBILLID).
                        ' Rows whose Tabid is not positive are skipped.
                        If Val(dr1("Tabid").ToString) > 0 Then
                            xxValueArr.AddRange(GetEWBillArr(dr1("Tabid"), False, True, -1))
                        End If
                    End While
                    Finally
                    DisposeCmd(cmd1, dr1)
                    End Try
                    ' EWB_ITEMS holds the ArrayList of member arrays, which may be empty.
                    xarr(EWB_ITEMS) = xxValueArr
                Catch
                    If dr1 IsNot Nothing AndAlso Not dr1.IsClosed Then dr1.Close()
                    If cmd1 IsNot Nothing Then cmd1.Dispose()
                    MsgBox(Err.Description, MsgBoxStyle.Information)
                End Try
                xValueArr.Add(xarr)
            End While
            Finally
            DisposeCmd(cmd, dr)
            End Try
        Catch
            ' A failure in the outer query shows a message and returns whatever rows were
            ' collected before it.
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
        Return xValueArr
    End Function
    ''' <summary>
    ''' Builds the same filters as GetCEWBillArr on EBILLMAST, ordered by PGSTIN then DOCNO.
    ''' IsEWBFlag switches to short rows that carry only the bill identity fields.
    ''' </summary>
    Public Function GetEWBillArr(Optional ByVal TabId As Integer = -1, Optional ByVal IsCheckFlag As Boolean = False, Optional ByVal IsEWBFlag As Boolean = False, Optional WithEWBNoSearch As Integer = 0) As ArrayList
        Dim xValueArr As New ArrayList
        Dim xarr As Object()
        Dim cmd As OleDb.OleDbCommand, dr As OleDb.OleDbDataReader, xTable As String = ""
        Dim xPartBTable As String = ""
        Dim Xstr As String = ""
        Try
            xTable = "EBILLMAST"
            xPartBTable = "EBILLDATA"
            If Not TabId = -1 Then
                Xstr = " WHERE " & "TABID" & "=" & TabId
            End If
            If IsCheckFlag Then
                If EWaySelectJsonFlag Then
                    If Xstr.ToUpper.IndexOf("WHERE".ToUpper) >= 0 Then
                        Xstr = Xstr & " AND CHK=1"
                    Else
                        Xstr = " WHERE CHK=1"
                    End If
                End If
            End If
            Select Case WithEWBNoSearch
                Case 1
                    If Xstr.ToUpper.IndexOf("WHERE".ToUpper) >= 0 Then
                        Xstr = Xstr & " AND EBILLNO=''"
                    Else
                        Xstr = " WHERE EBILLNO=''"
                    End If
                Case 2
                    If Xstr.ToUpper.IndexOf("WHERE".ToUpper) >= 0 Then
                        Xstr = Xstr & " AND EBILLNO<>''"
                    Else
                        Xstr = " WHERE EBILLNO<>''"
                    End If
            End Select
            cmd = New OleDb.OleDbCommand("Select * From " & xTable & " " & Xstr & " " & "ORDER BY PGSTIN,DOCNO", structY.Con)

            dr = cmd.ExecuteReader
            Try
            While dr.Read
                ReDim xarr(EWINDEX)
                xarr(0) = dr("TABID").ToString.Trim

                Try
                    ' In short mode the row is added here and the loop moves on, so none of the
                    ' party, amount, transport or item slots are filled.
                    If IsEWBFlag Then
                        xarr(3) = dr("EBILLNO").ToString.Trim
                        xarr(EWB_EBILLDATE) = dr("EBILLDATE").ToString.Trim
                        xarr(EWB_CEWBILLID) = dr("CEWBILLID").ToString.Trim
                        xValueArr.Add(xarr)
                        Continue While
                    End If
                Catch
                End Try
                xarr(6) = dr("DOCTYPE").ToString.Trim
                xarr(4) = dr("SUPTYPE").ToString.Trim
                xarr(5) = Val(dr("SUBSUPTYPEID").ToString.Trim)
                ' Columns read inside their own Try only leave their slot unset when missing.
                ' Columns outside such a Try end the whole read and jump to the outer message.
                Try
                    xarr(EWB_SUBSUPTYPEOTH) = dr("SUBSUPTYPEOTH").ToString.Trim
                Catch
                End Try

                xarr(1) = dr("DOCNO").ToString.Trim
                xarr(2) = SetDateInShowFormat(dr("DOCDATE").ToString)
                xarr(3) = dr("EBILLNO").ToString.Trim
                xarr(EWB_EBILLDATE) = dr("EBILLDATE").ToString.Trim

                xarr(7) = dr("PGSTIN").ToString.Trim
                xarr(8) = dr("PNAME").ToString.Trim

                xarr(9) = dr("PADD1").ToString.Trim
                xarr(10) = dr("PADD2").ToString.Trim
                xarr(11) = dr("PCITY").ToString.Trim
                ' PIN and state codes go through Val, so non-numeric text becomes 0.
                xarr(12) = Val(dr("PPIN").ToString.Trim)
                xarr(13) = dr("PSTATE").ToString.Trim
                xarr(14) = Val(dr("PSTATECODE").ToString.Trim)

                xarr(EWB_DISPATCHSTATE) = dr("DISPATCHSTATE").ToString.Trim

                xarr(15) = dr("CGSTIN").ToString.Trim
                xarr(16) = dr("CNAME").ToString.Trim

                xarr(17) = dr("CADD1").ToString.Trim
                xarr(18) = dr("CADD2").ToString.Trim
                xarr(19) = dr("CCITY").ToString.Trim
                xarr(20) = Val(dr("CPIN").ToString.Trim)
                xarr(21) = dr("CSTATE").ToString.Trim
                xarr(22) = Val(dr("CSTATECODE").ToString.Trim)

                xarr(EWB_SHIPSTATE) = dr("SHIPSTATE").ToString.Trim

                ' Amounts are parsed with Val and rounded to two decimals. "1234.567" is stored as
                ' 1234.57.
                xarr(EWB_NETVAL) = Math.Round(Val(dr("NETVAL").ToString), 2)
                xarr(23) = Math.Round(Val(dr("TOTALVAL").ToString), 2)
                xarr(EWB_TOTALCGST) = Math.Round(Val(dr("TOTALCGST").ToString), 2)
                xarr(EWB_TOTALSGST) = Math.Round(Val(dr("TOTALSGST").ToString), 2)
                xarr(EWB_TOTALIGST) = Math.Round(Val(dr("TOTALIGST").ToString), 2)
                xarr(EWB_TOTALCESS) = Math.Round(Val(dr("TOTALCESS").ToString), 2)

                xarr(EWB_DISTANCE) = dr("TRANSDISTANCE").ToString.Trim
                xarr(EWB_TRANSNAME) = dr("TRANSNAME").ToString.Trim
                xarr(EWB_TRANSID) = dr("TGSTIN").ToString.Trim
                Try
                    xarr(EWB_TSTATUS) = dr("TSTATUS").ToString.Trim
                Catch
                End Try
                Try
                    xarr(EWB_OTHERVAL) = dr("TADDVAL").ToString.Trim
                Catch
                End Try
                Try
                    xarr(EWB_TRANSACTIONTYPE) = dr("TRANSACTIONTYPE").ToString.Trim
                    xarr(EWB_TRANSACTIONTYPEID) = dr("TRANSACTIONTYPEID").ToString.Trim
                Catch
                End Try
                ' These defaults are set before the lookup, so a bill with no pending Part B row
                ' still carries empty transport fields and transport type id 0.
                Try
                    xarr(EWB_TRANSTYPEID) = 0
                    xarr(EWB_TRANSTYPE) = ""
                    xarr(EWB_VEHICLENO) = ""
                    xarr(EWB_TRANSDOCNO) = ""
                    xarr(EWB_TRANSDOCDATE) = ""
                    xarr(EWB_VEHICLETYPE) = ""

                    Dim cmd1 As OleDb.OleDbCommand, dr2 As OleDb.OleDbDataReader
                    ' Only rows marked LSTCHNG=1 and not yet Generated for this invoice are
                    ' considered. Just the first one by TABID is read.
                    cmd1 = New OleDb.OleDbCommand("Select * From " & "EWBPARTB" & " WHERE LSTCHNG=1 AND INVOICEID=" & dr("TABID") & " AND STATUS<>'Generated' ORDER BY TABID", structY.Con)
                    dr2 = cmd1.ExecuteReader()
                    dr2.Read()
                    ' HasRows is checked after Read, so all fields come from that first row. An
                    ' empty VEHICLETYPE there falls back to the master row's VEHICLETYPE.
                    If dr2.HasRows Then
                        Try
                            xarr(EWB_TRANSTYPEID) = dr2("TRANSTYPEID").ToString.Trim
                            xarr(EWB_TRANSTYPE) = dr2("TRANSTYPE").ToString.Trim
                            xarr(EWB_VEHICLENO) = dr2("VEHICLENO").ToString.Trim
                            xarr(EWB_TRANSDOCNO) = dr2("TRANSDOCNO").ToString.Trim
                            xarr(EWB_TRANSDOCDATE) = dr2("TRANSDOCDATESTR").ToString.Trim
                            If Not dr2("VEHICLETYPE").ToString.Trim = "" Then
                                xarr(EWB_VEHICLETYPE) = dr2("VEHICLETYPE").ToString.Trim
                            Else
                                xarr(EWB_VEHICLETYPE) = dr("VEHICLETYPE").ToString.Trim
                            End If
                        Catch
                        End Try
                        Try
                            ' Transport type 1 with no vehicle type defaults to "R".
                            If xarr(EWB_VEHICLETYPE).ToString.Trim = "" And Val(xarr(EWB_TRANSTYPE)) = 1 Then xarr(EWB_VEHICLETYPE) = "R"
                        Catch
                        End Try
                    End If
                    DisposeCmd(cmd1, dr2)
                Catch
                End Try

                Try
                    ' INVFLAG chooses where the items come from. P loads from GPURCH and S from
                    ' GSALE, both by INVTABID. Anything else loads from EBILLDATA by this row's
                    ' TABID.
                    Dim xInvFlag As String = dr("INVFLAG").ToString.ToUpper.Trim
                    Select Case xInvFlag
                        Case "P"
                            xarr(EWB_ITEMS) = EWBPSInvoiceDataFillArr("GPURCH", dr("INVTABID"))
                        Case "S"
                            xarr(EWB_ITEMS) = EWBPSInvoiceDataFillArr("GSALE", dr("INVTABID"))
                        Case Else
                            xarr(EWB_ITEMS) = InvoiceDataFillArr(xPartBTable, dr("TABID"))
                    End Select
                Catch
                    MsgBox(Err.Description, MsgBoxStyle.Information)
                End Try
                ' Commas in the party and consignee address lines are replaced with "/" before the
                ' row is stored.
                xarr(9) = xarr(9).Replace(",", "/")
                xarr(10) = xarr(10).Replace(",", "/")
                xarr(17) = xarr(17).Replace(",", "/")
                xarr(18) = xarr(18).Replace(",", "/")
                xValueArr.Add(xarr)
            End While
            Finally
            DisposeCmd(cmd, dr)
            End Try
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
        Return xValueArr
    End Function

End Module
End Namespace
