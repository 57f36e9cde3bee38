' Imports a text statement into the tdsdet table in two passes. The first pass reads the file. It
' finds the section whose line contains SrchStr, then splits each row with GetDataArrFromRdLn into
' header rows (arr) and, for most flags, groups of detail rows (DArr). The second pass writes the
' rows to the database. Each tdsdet row is created with GetNextId and an INSERT, then filled by
' UPDATE statements whose columns depend on ImpFlg. The form fields isAccountFlag, AssYear, AssId
' and StDate steer both the connection and the values written, and pgbar1 tracks progress across
' both passes.
Option Explicit On

Imports System.IO
Imports System.Data.OleDb
Imports System.Math
Imports myGTOOL
Imports Newtonsoft.Json
Imports System.Security.Cryptography
Imports System.Globalization
Imports Newtonsoft.Json.Linq

Partial Public Class EtaxOLApi
    Inherits Form
#Region "Online 26AS Call Response Import"

    ''' <summary>
    ''' Import Data from Text File
    ''' </summary>
    ''' <param name="SrchStr"></param>
    ''' <param name="ImpFlg">Using Import form, Forms will activate _
    ''' Import Flag - Value allocation: _
    ''' 0-Recived TDS, _
    ''' 1-Salary TDS, _
    ''' 2-Online TDS, _
    ''' 3-Nor-Sal TDS, _
    ''' 4-Online Advcae TDS,
    ''' 7-Bank TDS,
    ''' 18-26AS Purchase,
    ''' 19-26AS Sales</param>
    ''' <param name="xFileName">Given filname with path and filename by syntax _
    ''' xFileName = path if assign"\"+"File name </param>
    Public Sub ImportData(ByVal SrchStr As String, ByVal ImpFlg As Integer, ByVal xFileName As String)
        Dim Err As Boolean = True
        ' The default connection is StructA.Con. In account mode every read and write goes through
        ' StructY.Con instead, and the rows are tagged with CYEAR/ASSID further down.
        Dim Accon As OleDbConnection = StructA.Con
        If isAccountFlag = True Then Accon = StructY.Con
        Try
            Dim i As Integer, j As Integer
            Dim DtItm As String()
            Dim arr As ArrayList
            Dim DArr As ArrayList
            Dim foundStart As Boolean, DtAry As Object(), NoOfTran As Integer

            Dim FileArr As String()

            If xFileName <> "" Then
                If My.Computer.FileSystem.FileExists(xFileName) Then
                    Dim EId As Integer, Type As Integer
                    i = 0
                    arr = New ArrayList
                    DArr = New ArrayList
                    foundStart = False
                    ' DtAry is one detail group: slot 0 holds the header's numeric id and slot 1
                    ' holds an ArrayList of detail rows. Slot 1 stays Nothing until the first
                    ' header row is seen, so a detail row that appears before any header throws
                    ' and is dropped by the per-line Catch.
                    DtAry = New Object(2) {}
                    NoOfTran = 0
                    FileArr = File.ReadAllLines(xFileName)
                    ' The maximum is sized only when the bar is at zero, so repeated calls that
                    ' share the bar keep adding to one run. One step is taken per scanned line and
                    ' another per written detail row.
                    If pgbar1.Value = 0 Then
                        pgbar1.Maximum = (FileArr.Length - 1) * 2
                    End If

                    ' Scanning starts at index 5, so the first five lines can never match SrchStr
                    ' or be imported.
                    For i = 5 To FileArr.Length - 1
                        Try
                            If foundStart = True Then
                                ' A "no transactions" notice inside the section ends the scan at
                                ' once; whatever was gathered before it is still written.
                                If (UCase(FileArr(i)).IndexOf("NO TRANSACTIONS PRESENT") <> -1) Then
                                    Exit For
                                End If

                                If (FileArr(i).Trim() <> "") Then
                                    ' Any non-blank line resets the blank-line counter, so only
                                    ' consecutive blank lines can end the section (see below).
                                    NoOfTran = 0
                                    ' The second argument to GetDataArrFromRdLn is True only for
                                    ' flags 7, 18 and 19.
                                    DtItm = GetDataArrFromRdLn(FileArr(i), CBool(IIf(ImpFlg = 7 Or ImpFlg = 18 Or ImpFlg = 19, True, False)))

                                    ' Flags 4, 18 and 19 produce flat rows with no header/detail
                                    ' grouping. All other flags group detail rows under the
                                    ' preceding header row.
                                    If (ImpFlg <> 4 And ImpFlg <> 18 And ImpFlg <> 19) Then
                                        ' A row whose first field parses to a positive number is a
                                        ' header. Example: "3 ABC LTD ..." gives Val = 3, so a new
                                        ' group with id 3 begins. A row starting with a non-number
                                        ' gives Val = 0 and is added to the current group as a
                                        ' detail row.
                                        If Val(DtItm(0)) > 0 Then
                                            ' The previous group is kept only if it has at least
                                            ' one detail row, so a header followed by no details
                                            ' adds nothing to DArr. The second pass reads DArr(i)
                                            ' as the group for arr(i), pairing them purely by
                                            ' position.
                                            If Not IsNothing(DtAry(1)) Then
                                                If DtAry(1).count > 0 Then
                                                    DArr.Add(DtAry)
                                                End If
                                            End If
                                            arr.Add(DtItm)
                                            ' The line right after a header is skipped along with
                                            ' the loop's own increment.
                                            i = i + 1
                                            EId = CInt(Val(DtItm(0)))
                                            DtAry = New Object(2) {}
                                            DtAry(0) = EId
                                            DtAry(1) = New ArrayList
                                        Else
                                            ' A detail row is attached to the header most recently
                                            ' opened.
                                            DtAry(1).add(DtItm)
                                        End If
                                    Else
                                        ' Flags 18 and 19 keep every row. Flag 4 keeps only rows
                                        ' whose field 2 is 100 or 300, which are the two cases the
                                        ' second pass maps to ADVANCE TAX and S.A.T.
                                        If (ImpFlg = 19 Or ImpFlg = 18 Or (ImpFlg = 4 And (Val(DtItm(2)) = 100 Or Val(DtItm(2)) = 300))) Then
                                            arr.Add(DtItm)
                                        End If
                                    End If
                                Else
                                    ' NoOfTran counts consecutive blank lines inside the section.
                                    ' One blank line is tolerated; a second in a row flushes the
                                    ' open group and ends the scan.
                                    NoOfTran = NoOfTran + 1

                                    If NoOfTran > 1 Then
                                        If (ImpFlg <> 4 And ImpFlg <> 18 And ImpFlg <> 19) Then
                                            If arr.Count > 0 Then
                                                If Not IsNothing(DtAry) Then
                                                    If DtAry(1).count > 0 Then
                                                        DArr.Add(DtAry)
                                                    End If
                                                End If
                                            End If
                                        End If
                                        Exit For
                                    End If
                                End If
                            End If

                            ' Matching is a case-insensitive substring test. The line after the
                            ' match is skipped, so data begins two lines below the matched line. A
                            ' later line that matches again simply keeps the section open.
                            If UCase(FileArr(i)).IndexOf(UCase(SrchStr)) <> -1 Then
                                foundStart = True
                                i = i + 1
                            End If
                        Catch
                        End Try

                        Try
                            ' Progress bar errors, such as a value over the maximum, are swallowed
                            ' so they never stop the import.
                            pgbar1.Value += 1
                            pgbar1.Update()
                        Catch
                        End Try
                    Next

                    If (ImpFlg <> 4 And ImpFlg <> 18 And ImpFlg <> 19) And arr.Count > 0 Then
                        ' This flushes the last open group when the file ends without two blank
                        ' lines. The Contains check stops the same group object being added twice
                        ' when a double blank line has already flushed it.
                        If Not IsNothing(DtAry(1)) AndAlso Not DArr.Contains(DtAry) Then
                            If DtAry(1).count > 0 Then
                                DArr.Add(DtAry)
                            End If
                        End If
                    End If

                    ' Type begins as ImpFlg, but for flag 1 it is overwritten per detail row (1 or
                    ' 2). The new value carries into later header rows.
                    Type = ImpFlg
                    Dim Name As String = ""
                    Dim Add1 As String = ""
                    Dim EmpId As Integer = 0
                    Dim isTdDF As Boolean = False
                    Dim strSqlCom As New OleDbCommand
                    Dim DtStr As String = ""
                    Dim TempId As Integer

                    ' Each entry of arr is written inside its own Try. A failure abandons the rest
                    ' of that entry, but rows already inserted for it stay in the table.
                    For i = 0 To arr.Count - 1
                        Try
                            isTdDF = True

                            ' Flag 19 rows: field 3 is the date, and "-" means no date, giving an
                            ' empty date string.
                            If Type = 19 Then
                                If arr(i)(3) = "-" Then
                                    DtStr = ""
                                Else
                                    DtStr = GetDt26ASFormat(arr(i)(3))
                                End If

                                ' Every record follows the same sequence: take the next tabid,
                                ' insert a bare row, then fill it by tabid with UPDATEs. Account
                                ' mode also stamps CYEAR and ASSID so the row belongs to the
                                ' current year and assessee.
                                TempId = GetNextId(Accon, "tdsdet", True)
                                Call DBQuery(Accon, "INSERT INTO tdsdet (tabid,type)VALUES(" & TempId & "," & 19 & ")", True)

                                If isAccountFlag = True Then
                                    Call DBQuery(Accon, "UPDATE tdsdet SET CYEAR=" & AssYear & ", ASSID=" & AssId & " WHERE tabid=" & TempId, True)
                                End If

                                ' Rows of six fields or fewer use a short layout: address 1, name
                                ' 2, amount 4 into a2, SPAN 5, and a1 fixed at 0. Longer rows
                                ' carry ct, a1, a2, state and SPAN in fields 4 to 8.
                                If arr(i).length <= 6 Then
                                    ' Apostrophes are removed from the name rather than doubled.
                                    ' Each record stores the date twice: dtpay as an Access #date#
                                    ' literal and dtpay1 as a text date in save format.
                                    Call DBQuery(Accon, "UPDATE tdsdet SET addr='" & SqlText(arr(i)(1)) & "',name='" & arr(i)(2).ToString.Replace("'", "").Trim & "'," & "dtpay=#" & GetDateStrInSysFormat(DtStr, True) & "#,ct = ''," & "a1=0,a2=" & SqlNum(arr(i)(4)) & ",state='',SPAN='" & SqlText(arr(i)(5)) & "'" & " WHERE tabid=" & TempId, True)
                                    Call DBQuery(Accon, "UPDATE tdsdet SET dtpay1='" & SetDateInSaveFormat(DtStr, False) & "',AdvChqDt1 = '' WHERE Tabid = " & TempId, False)
                                Else
                                    Call DBQuery(Accon, "UPDATE tdsdet SET addr='" & SqlText(arr(i)(1)) & "',name='" & arr(i)(2).ToString.Replace("'", "").Trim & "'," & "dtpay=#" & GetDateStrInSysFormat(DtStr, True) & "#,ct = '" & SqlText(arr(i)(4)) & "'," & "a1=" & SqlNum(arr(i)(5)) & ",a2=" & SqlNum(arr(i)(6)) & ",state='" & SqlText(arr(i)(7)) & "',SPAN='" & SqlText(arr(i)(8)) & "'" & " WHERE tabid=" & TempId, True)
                                    Call DBQuery(Accon, "UPDATE tdsdet SET dtpay1='" & SetDateInSaveFormat(DtStr, False) & "',AdvChqDt1 = '' WHERE Tabid = " & TempId, False)
                                End If

                            ElseIf Type = 18 Then
                                ' Flag 18 rows read name from field 1 and address from field 2,
                                ' the reverse of flag 19.
                                Try
                                    DtStr = GetDt26ASFormat(arr(i)(3))
                                    TempId = GetNextId(Accon, "tdsdet", True)
                                    Call DBQuery(Accon, "INSERT INTO tdsdet (tabid,type)VALUES(" & TempId & "," & 18 & ")", True)

                                    If isAccountFlag = True Then
                                        Call DBQuery(Accon, "UPDATE tdsdet SET CYEAR=" & AssYear & ", ASSID=" & AssId & " WHERE tabid=" & TempId, True)
                                    End If

                                    Call DBQuery(Accon, "UPDATE tdsdet SET name='" & SqlText(arr(i)(1)) & "',addr='" & SqlText(arr(i)(2)) & "'," & "dtpay=#" & GetDateStrInSysFormat(DtStr, True) & "#,ct = '" & SqlText(arr(i)(4)) & "'," & "a1=" & SqlNum(arr(i)(5)) & ",a2=" & SqlNum(arr(i)(6)) & " WHERE tabid=" & TempId, False)
                                Catch
                                End Try

                                ' This dtpay1 update sits outside the Try above, so it still runs
                                ' if the insert or fill failed. In that case it uses whatever
                                ' TempId and DtStr were last set.
                                Call DBQuery(Accon, "UPDATE tdsdet SET dtpay1='" & SetDateInSaveFormat(DtStr, False) & "',AdvChqDt1 = '' WHERE Tabid = " & TempId, False)

                            ElseIf Type = 4 Then
                                ' Flag 4 rows are inserted without a type. The UPDATE below then
                                ' sets type 5 for code 300 and type 4 otherwise.
                                TempId = GetNextId(Accon, "tdsdet", True)
                                Call DBQuery(Accon, "INSERT INTO tdsdet (tabid)VALUES(" & TempId & ")", True)

                                If isAccountFlag = True Then
                                    Call DBQuery(Accon, "UPDATE tdsdet SET CYEAR=" & AssYear & ", ASSID=" & AssId & " WHERE tabid=" & TempId, True)
                                End If

                                Name = ""
                                Add1 = ""
                                DtStr = GetDt26ASFormat(arr(i)(11))

                                ' Field 2 picks the fixed name: 300 gives "S.A.T", anything else
                                ' "ADVANCE TAX". Amounts map field 9 to a1 and fields 3 to 6 to a2
                                ' to a5. A state of "0" is stored as empty, and the cheque fields
                                ' are cleared to a blank number, a midnight date and a blank bank.
                                Call DBQuery(Accon, "UPDATE tdsdet SET type=" & IIf(Val(arr(i)(2)) = 300, 5, Type) & "," & "name='" & IIf(Val(arr(i)(2)) = 300, "S.A.T", "ADVANCE TAX") & "',addr='" & padright(Name, 25, " "c).Trim & " " & padright(Add1, 25, " "c).Trim & "'," & "ct='" & SqlText(arr(i)(10)) & "',state='" & SqlText(IIf(arr(i)(12) = "0", "", arr(i)(12))) & "'," & "pcode='',tan=''," & "tcn='',dtpay=#" & GetDateStrInSysFormat(DtStr, True) & "#," & "a1=" & SqlNum(arr(i)(9)) & "," & "a2=" & SqlNum(arr(i)(3)) & ",a3=" & SqlNum(arr(i)(4)) & ",a4=" & SqlNum(arr(i)(5)) & ",a5=" & SqlNum(arr(i)(6)) & "," & "AdvChqNo = '',AdvChqDt = #12:00AM#,AdvDrwnBnk = '' WHERE Tabid = " & TempId, True)
                                Call DBQuery(Accon, "UPDATE tdsdet SET dtpay1='" & SetDateInSaveFormat(DtStr, False) & "',AdvChqDt1 = '' WHERE Tabid = " & TempId, False)

                            ElseIf Type = 7 Then
                                ' Flag 7 writes one record per detail row of the matching group. A
                                ' header whose field 5 is not greater than zero writes nothing.
                                For j = 0 To DArr(i)(1).Count - 1

                                    If arr(i)(5) > 0 Then
                                        TempId = GetNextId(Accon, "tdsdet", True)
                                        Call DBQuery(Accon, "INSERT INTO tdsdet (tabid)VALUES(" & TempId & ")", True)

                                        If isAccountFlag = True Then
                                            Call DBQuery(Accon, "UPDATE tdsdet SET CYEAR=" & AssYear & ", ASSID=" & AssId & " WHERE tabid=" & TempId, True)
                                            Call DBQuery(Accon, "UPDATE tdsdet SET NAME='" & SqlText(arr(i)(1)) & "' WHERE tabid=" & TempId, True)
                                        Else
                                            ' Outside account mode the header's fields 1 to 3 are
                                            ' passed to GetEmpId with "D" to get the eid. In
                                            ' account mode EmpId keeps its earlier value and only
                                            ' the name is written.
                                            EmpId = GetEmpId(New String() {arr(i)(1), arr(i)(2), arr(i)(3)}, "D", True)
                                        End If

                                        Dim stadd As Boolean = False

                                        ' The date is read from header field 4 first. If that
                                        ' fails, detail field 3 is used and stadd marks the detail
                                        ' row as having its columns one position earlier.
                                        Try
                                            DtStr = GetDt26ASFormat(arr(i)(4))
                                        Catch
                                            DtStr = GetDt26ASFormat(DArr(i)(1)(j)(3))
                                            stadd = True
                                        End Try

                                        Dim Per_Check As Double = 0

                                        Dim tcn_check As String = "194IA"

                                        ' Field 7 holding YES, NO or blank means the amount is in
                                        ' field 8. Any other value is taken as the amount itself,
                                        ' which also sets stadd. If the assignment throws, Val of
                                        ' field 7 is used, so text such as "12.5x" gives 12.5.
                                        Try
                                            If DArr(i)(1)(j)(7).ToString.ToUpper.Trim = "YES" Or DArr(i)(1)(j)(7).ToString.ToUpper.Trim = "NO" Or DArr(i)(1)(j)(7).ToString.ToUpper.Trim = "" Then
                                                Per_Check = DArr(i)(1)(j)(8)
                                            Else
                                                Per_Check = DArr(i)(1)(j)(7)
                                                stadd = True
                                            End If
                                        Catch
                                            Per_Check = Val(DArr(i)(1)(j)(7).ToString)
                                        End Try

                                        ' The ct code defaults to "194IA". It is replaced by
                                        ' detail field 2 for the shifted layout or field 3
                                        ' otherwise, and the default stays if that read fails.
                                        Try
                                            If stadd = True Then
                                                tcn_check = DArr(i)(1)(j)(2)
                                            Else
                                                tcn_check = DArr(i)(1)(j)(3)
                                            End If
                                        Catch
                                        End Try

                                        ' The same amount goes into both a2 and a3. It is
                                        ' formatted with the invariant culture so the SQL always
                                        ' gets a dot decimal separator.
                                        Call DBQuery(Accon, "UPDATE tdsdet SET type=" & Type & ",eid=" & EmpId & ",tan='" & SqlText(arr(i)(3)) & "'," & "ct='" & SqlText(tcn_check) & "'," & "tcn='',dtpay=#" & GetDateStrInSysFormat(DtStr, True) & "#," & "a1=" & SqlNum(arr(i)(5)) & "," & "a2=" & Per_Check.ToString(CultureInfo.InvariantCulture) & ",a3=" & Per_Check.ToString(CultureInfo.InvariantCulture) & ",a4=0,a5=0" & " WHERE Tabid = " & TempId, True)
                                        Try
                                            Call DBQuery(Accon, "UPDATE tdsdet SET dtpay1='" & SetDateInSaveFormat(DtStr, False) & "',AdvChqDt1 = '' WHERE Tabid = " & TempId, False)
                                        Catch
                                        End Try
                                    End If
                                Next
                            Else
                                For j = 0 To DArr(i)(1).Count - 1
                                    ' For flag 1 a section code of 192 in detail field 2 marks an
                                    ' employee row (type 1, GetEmpId kind "E"). Every other code
                                    ' becomes type 2 with kind "D".
                                    If ImpFlg = 1 Then
                                        If Val(DArr(i)(1)(j)(2)) = 192 Then
                                            Type = 1
                                        Else
                                            Type = 2
                                        End If

                                        If isAccountFlag <> True Then
                                            EmpId = GetEmpId(arr(i), IIf(Type = 1, "E", "D"), False)
                                        End If
                                    ElseIf ImpFlg = 3 Or ImpFlg = 7 Then
                                        If isAccountFlag <> True Then
                                            EmpId = GetEmpId(arr(i), "D", False)
                                        End If
                                    End If

                                    ' isTdDF is set True at the start of every header, so each
                                    ' detail row always gets a new tdsdet row here.
                                    If isTdDF = True Then
                                        TempId = GetNextId(Accon, "tdsdet", True)
                                        Call DBQuery(Accon, "INSERT INTO tdsdet (tabid)VALUES(" & TempId & ")", True)

                                        If isAccountFlag = True Then
                                            Call DBQuery(Accon, "UPDATE tdsdet SET CYEAR=" & AssYear & ", ASSID=" & AssId & " WHERE tabid=" & TempId, True)
                                            Call DBQuery(Accon, "UPDATE tdsdet SET NAME='" & SqlText(arr(i)(1)) & "' WHERE tabid=" & TempId, True)
                                        End If

                                    End If

                                    ' Detail field 3 holds the date for every detail row of these
                                    ' flags.
                                    DtStr = GetDt26ASFormat(DArr(i)(1)(j)(3))

                                    ' Type 1 maps detail fields 7, 8 and 9 to a1, a3 and a4, and
                                    ' a2 is always 0. IntOth is 1 only when SrchStr is exactly
                                    ' "^PART A1" or "^PART-II".
                                    If Type = 1 Then
                                        Call DBQuery(Accon, "UPDATE tdsdet SET type=" & Type & ",eid=" & EmpId & ",tan='" & SqlText(arr(i)(2)) & "'," & "tcn='',dtpay=#" & GetDateStrInSysFormat(DtStr, True) & "#," & "a1=" & SqlNum(DArr(i)(1)(j)(7)) & ",a2=" & 0 & "," & "a3=" & SqlNum(DArr(i)(1)(j)(8)) & ",a4=" & SqlNum(DArr(i)(1)(j)(9)) & "," & "a5=0,ct = '" & SqlText(DArr(i)(1)(j)(2)) & "',IntOth = " & IIf(SrchStr = "^PART A1" Or SrchStr = "^PART-II", 1, 0) & " WHERE tabid=" & TempId, True)

                                        Try
                                            Call DBQuery(Accon, "UPDATE tdsdet SET dtpay1='" & SetDateInSaveFormat(DtStr, False) & "',AdvChqDt1 = '' WHERE Tabid = " & TempId, False)
                                        Catch
                                        End Try
                                    Else
                                        'If new flag is indicate, it will go working
                                        If AssYear >= 2018 Then

                                            ' From assessment year 2018, a nine-field row in those
                                            ' two sections is stored as type 16 with amounts from
                                            ' fields 6 to 8. Longer rows keep fields 7 to 9.
                                            If (SrchStr = "^PART A1" Or SrchStr = "^PART-II") And AssYear >= 2018 And DArr(i)(1)(j).Length = 9 Then
                                                Call DBQuery(Accon, "UPDATE tdsdet SET type=" & 16 & ",eid=" & EmpId & ",tan='" & SqlText(arr(i)(2)) & "'," & "tcn='" & SqlText(arr(i)(2)) & "',dtpay=#" & GetDateStrInSysFormat(DtStr, True) & "#," & "a1=" & SqlNum(DArr(i)(1)(j)(6)) & ",a2=" & SqlNum(DArr(i)(1)(j)(7)) & "," & "a3=" & SqlNum(DArr(i)(1)(j)(8)) & ",a4=" & 0 & "," & "a5=0,ct = '" & SqlText(DArr(i)(1)(j)(2)) & "',IntOth = " & IIf(SrchStr = "^PART A1" Or SrchStr = "^PART-II", 1, 0) & " WHERE tabid=" & TempId, True)
                                                Try
                                                    Call DBQuery(Accon, "UPDATE tdsdet SET dtpay1='" & SetDateInSaveFormat(DtStr, False) & "',AdvChqDt1 = '' WHERE Tabid = " & TempId, False)
                                                Catch
                                                End Try
                                            Else
                                                Call DBQuery(Accon, "UPDATE tdsdet SET type=" & Type & ",eid=" & EmpId & ",tan='" & SqlText(arr(i)(2)) & "'," & "tcn='" & SqlText(arr(i)(2)) & "',dtpay=#" & GetDateStrInSysFormat(DtStr, True) & "#," & "a1=" & SqlNum(DArr(i)(1)(j)(7)) & ",a2=" & SqlNum(DArr(i)(1)(j)(8)) & "," & "a3=" & SqlNum(DArr(i)(1)(j)(9)) & ",a4=" & 0 & "," & "a5=0,ct = '" & SqlText(DArr(i)(1)(j)(2)) & "',IntOth = " & IIf(SrchStr = "^PART A1" Or SrchStr = "^PART-II", 1, 0) & " WHERE tabid=" & TempId, False)
                                                Try
                                                    Call DBQuery(Accon, "UPDATE tdsdet SET dtpay1='" & SetDateInSaveFormat(DtStr, False) & "',AdvChqDt1 = '' WHERE Tabid = " & TempId, False)
                                                Catch
                                                End Try
                                            End If

                                        Else
                                            ' Before 2018, field 9 fills both a3 and a4. From 2018
                                            ' onward a4 is 0. In all of these branches, tan and
                                            ' tcn both take header field 2.
                                            Call DBQuery(Accon, "UPDATE tdsdet SET type=" & Type & ",eid=" & EmpId & ",tan='" & SqlText(arr(i)(2)) & "'," & "tcn='" & SqlText(arr(i)(2)) & "',dtpay=#" & GetDateStrInSysFormat(DtStr, True) & "#," & "a1=" & SqlNum(DArr(i)(1)(j)(7)) & ",a2=" & SqlNum(DArr(i)(1)(j)(8)) & "," & "a3=" & SqlNum(DArr(i)(1)(j)(9)) & ",a4=" & SqlNum(DArr(i)(1)(j)(9)) & "," & "a5=0,ct = '" & SqlText(DArr(i)(1)(j)(2)) & "',IntOth = " & IIf(SrchStr = "^PART A1" Or SrchStr = "^PART-II", 1, 0) & " WHERE tabid=" & TempId, True)
                                            Try
                                                Call DBQuery(Accon, "UPDATE tdsdet SET dtpay1='" & SetDateInSaveFormat(DtStr, False) & "',AdvChqDt1 = '' WHERE Tabid = " & TempId, False)
                                            Catch
                                            End Try
                                        End If
                                    End If

                                    ' Rows whose payment date falls before StDate are flagged with
                                    ' IsBf = 'Y'.
                                    If GetDateStrInSysFormat(DtStr, True) < StDate Then
                                        Call DBQuery(Accon, "UPDATE tdsdet SET IsBf = 'Y' WHERE TabId = " & TempId, False)
                                    End If

                                    ' UTN is cleared on every row this branch writes, even when
                                    ' nothing else set it.
                                    Call DBQuery(Accon, "UPDATE tdsdet SET UTN = '' WHERE TabId = " & TempId, True)

                                    Try
                                        pgbar1.Value += 1
                                        pgbar1.Update()
                                    Catch
                                    End Try
                                Next
                            End If

                        Catch
                        End Try
                    Next

                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Doubling each apostrophe keeps the value inside a single-quoted SQL literal. For example,
    ''' O'NEIL becomes O''NEIL.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As Object) As String
        Return CStr(value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Val reads only the leading numeric part and stops at the first character it cannot use,
    ''' including a comma. For example, "1234.50" gives 1234.5, "1,234.50" gives 1, and "abc" gives
    ''' 0. The invariant culture keeps the result using a dot as the decimal separator.
    ''' </summary>
    Private Shared Function SqlNum(ByVal value As Object) As String
        Return Val(CStr(value)).ToString(CultureInfo.InvariantCulture)
    End Function

#End Region
End Class
