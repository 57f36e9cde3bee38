' Reads TDSDET in TABID order and, for each negative-amount row, moves it and one matching
' positive row to a type code of 8 to 11, so that the two entries are flagged as a pair.
' CheckNegTdsRecord drives this loop and calls FindPositiveofNegRec. isAccountFlag decides, in
' both methods, which connection is used and whether rows are filtered by CYEAR and ASSID. The
' other helpers are independent of this loop: one reformats dates, one finds or creates an EMAST
' row by TAN or PAN, one splits caret-delimited lines, and one handler tints checkboxes.
Imports Newtonsoft.Json
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Partial Public Class EtaxOLApi
    Inherits System.Windows.Forms.Form

    Private Sub CheckNegTdsRecord()
        Dim lCon As OleDb.OleDbConnection
        lCon = StructA.Con
        Dim nAddCriteria As String = ""
        ' In account mode the StructY connection is used and only rows for the current AssYear and
        ' AssId are read.
        If isAccountFlag Then
            lCon = StructY.Con
            nAddCriteria = " WHERE CYEAR=" & AssYear & " AND ASSID=" & AssId
        End If
        Try
            ' Holds the TABID of the last row whose Type was mapped. It stays 0 until such a row
            ' has been read.
            Dim nTabId As Integer = 0
            Dim nType As Integer = 9
            Dim xCmd21 As New System.Data.OleDb.OleDbCommand("select * from TDSDET" & nAddCriteria & " ORDER BY TABID", lCon)
            Dim xDR21 As OleDb.OleDbDataReader = xCmd21.ExecuteReader
            While xDR21.Read()
                Try
                    ' Type 1 maps to 8, 2 to 9, 3 to 10 and 7 to 11. Any other type is skipped
                    ' without updating nTabId.
                    Select Case xDR21("Type")
                        Case 1 : nType = 8
                        Case 2 : nType = 9
                        Case 3 : nType = 10
                        Case 7 : nType = 11
                        Case Else : Continue While
                    End Select
                    If xDR21("a3") < 0 Then
                        ' The negative row is re-flagged before the search. Rows of type 8 or more
                        ' are excluded from the candidate query, so this row cannot match itself.
                        DBQuery(lCon, "UPDATE TDSDET SET type=" & nType & " WHERE TABID = " & xDR21("TABID"), True)
                        ' The first attempt looks only at the previously mapped row. For the first
                        ' row nTabId is 0, which makes the callee skip the search and return
                        ' False. The fallback call with the default -1 then searches all candidate
                        ' rows.
                        If Not FindPositiveofNegRec(xDR21, nType, nTabId) Then
                            Call FindPositiveofNegRec(xDR21, nType)
                        End If
                    End If
                    nTabId = xDR21("TABID")
                Catch ex As Exception
                    ' An error on one row is reported, and the loop continues with the next row.
                    MsgBox("ERROR : " & Err.Description, MsgBoxStyle.Critical, "ONLINE EASYOFFICE TOOL")
                End Try
            End While
            xCmd21.Dispose()
            xDR21.Close()
            Return
        Catch ex As Exception
            MsgBox("ERROR : " & Err.Description, MsgBoxStyle.Critical, "ONLINE EASYOFFICE TOOL")
        End Try
    End Sub
    ''' <summary>
    ''' A TabId of -1 searches every candidate, 0 searches nothing, and any other value checks only
    ''' that TABID. The function returns True only when a row was re-flagged.
    ''' </summary>
    Public Function FindPositiveofNegRec(ByRef nDr As System.Data.OleDb.OleDbDataReader, ntFlag As Integer, Optional ByVal TabId As Integer = -1) As Boolean
        FindPositiveofNegRec = False
        Dim lCon As OleDb.OleDbConnection
        lCon = StructA.Con
        Dim nAddCriteria As String = ""
        If isAccountFlag Then
            lCon = StructY.Con
            nAddCriteria = " AND CYEAR=" & AssYear & " AND ASSID=" & AssId
        End If
        If TabId <> 0 Then
            ' Candidates must have a positive a3 and a type below 8. A positive row that has
            ' already been paired carries 8 to 11, so it is never matched a second time.
            Dim xCmd1 As New System.Data.OleDb.OleDbCommand("select * from TDSDET where a3 > 0 and TYPE < 8 " & IIf(TabId = -1, "", "AND TABID = " & TabId) & nAddCriteria & " ORDER BY TABID", lCon)
            Dim xDR1 As OleDb.OleDbDataReader
            xDR1 = xCmd1.ExecuteReader
            Dim funObj As Boolean = False
            Try
            While xDR1.Read()
                ' Candidates of Type 1 match on any ct. Other types must have the same ct as the
                ' negative row.
                If xDR1("Type") = 1 Then
                    funObj = True
                Else
                    funObj = (xDR1("ct").ToString = nDr("ct").ToString)
                End If
                ' Rows match when tan, dtpay and eid are equal and a1 and a3 are equal in absolute
                ' value. For example, a negative row with a1 of -5000 and a3 of -500 pairs with a
                ' positive row of 5000 and 500.
                If xDR1("tan").ToString = nDr("tan").ToString And funObj And xDR1("dtpay") = nDr("dtpay") And xDR1("eid") = nDr("eid") And Math.Abs(xDR1("a1")) = Math.Abs(nDr("a1")) And Math.Abs(xDR1("a3")) = Math.Abs(nDr("a3")) Then
                    DBQuery(lCon, "UPDATE TDSDET SET type=" & ntFlag & " WHERE TABID = " & xDR1("TABID"), True)
                    FindPositiveofNegRec = True
                    ' Only the first matching row, in TABID order, is flagged.
                    Exit While
                End If
            End While
            Finally
            xCmd1.Dispose()
            xDR1.Close()
            End Try
        End If
    End Function
    ''' <summary>
    ''' Expects an 11-character dd-MMM-yyyy string and returns dd/MM/yyyy. Characters 3 and 7 are
    ''' ignored. Input of any other length is returned unchanged, and an unrecognised month
    ''' abbreviation produces 00.
    ''' </summary>
    Public Function GetDt26ASFormat(ByVal xStr As String) As String
        Dim MonthIndex As Integer = 0
        GetDt26ASFormat = xStr
        If xStr.Length <> 11 Then
            Return GetDt26ASFormat
        End If
        GetDt26ASFormat = Mid(xStr, 1, 2)
        GetDt26ASFormat += "/"
        Select Case Mid(xStr, 4, 3).ToUpper()
            Case "JAN" : MonthIndex = 1
            Case "FEB" : MonthIndex = 2
            Case "MAR" : MonthIndex = 3
            Case "APR" : MonthIndex = 4
            Case "MAY" : MonthIndex = 5
            Case "JUN" : MonthIndex = 6
            Case "JUL" : MonthIndex = 7
            Case "AUG" : MonthIndex = 8
            Case "SEP" : MonthIndex = 9
            Case "OCT" : MonthIndex = 10
            Case "NOV" : MonthIndex = 11
            Case "DEC" : MonthIndex = 12
        End Select
        GetDt26ASFormat += padleft(MonthIndex.ToString, 2, "0"c)
        GetDt26ASFormat += "/"
        GetDt26ASFormat += Mid(xStr, 8, 4)
    End Function
    ''' <summary>
    ''' EmpArr(1) holds the name and EmpArr(2) the TAN or PAN. The lookup uses TAN when is26QbFlag
    ''' is set and PAN otherwise, within the SecCode type. The function returns the existing TABID,
    ''' a new one, or 0 on error.
    ''' </summary>
    Public Function GetEmpId(ByVal EmpArr() As String, Optional SecCode As String = "D", Optional is26QbFlag As Boolean = False) As Integer
        GetEmpId = 0
        If (is26QbFlag) Then
            GetEmpId = Val(GetValue(StructA.Con, "SELECT TABID FROM EMAST WHERE TAN = '" & Replace(EmpArr(2), "'", "''") & "' AND Type='" & Replace(SecCode, "'", "''") & "'", True, False))
            Try
                If GetEmpId = 0 Then
                    ' A new row is inserted with only its id and then filled in by a separate
                    ' UPDATE.
                    GetEmpId = GetNextId(StructA.Con, "emast", True)
                    DBQuery(StructA.Con, "INSERT INTO emast (tabid)VALUES(" & GetEmpId & ")", True)
                    ' The caller's array element is overwritten with the trimmed, quote-doubled
                    ' name.
                    EmpArr(1) = padright(EmpArr(1), 40, " "c).Replace("'", "''").Trim()
                    DBQuery(StructA.Con, "UPDATE emast SET Type='" & Replace(SecCode, "'", "''") & "',name='" & padright(EmpArr(1), 40, " "c).Trim() & "',addr='',ct='',state='',pcode='',pan='',tan='" & Replace(EmpArr(2), "'", "''") & "',tcn='' WHERE tabid=" & GetEmpId, True)
                End If
            Catch ex As Exception
                MsgBox("ERROR : " & ex.Message, MsgBoxStyle.Critical, "ONLINE EASYOFFICE TOOL")
                GetEmpId = 0
            End Try
        Else
            GetEmpId = Val(GetValue(StructA.Con, "SELECT TABID FROM EMAST WHERE PAN = '" & Replace(EmpArr(2), "'", "''") & "' AND Type='" & Replace(SecCode, "'", "''") & "'", True, False))
            Try
                If GetEmpId = 0 Then
                    GetEmpId = GetNextId(StructA.Con, "emast", True)
                    DBQuery(StructA.Con, "INSERT INTO emast (tabid)VALUES(" & GetEmpId & ")", True)
                    EmpArr(1) = padright(EmpArr(1), 40, " "c).Replace("'", "''").Trim()
                    DBQuery(StructA.Con, "UPDATE emast SET Type='" & Replace(SecCode, "'", "''") & "',name='" & padright(EmpArr(1), 40, " "c).Trim() & "',addr='',ct='',state='',pcode='',tan='',pan='" & Replace(EmpArr(2), "'", "''") & "',tcn='' WHERE tabid=" & GetEmpId, True)
                End If
            Catch ex As Exception
                MsgBox("ERROR : " & ex.Message, MsgBoxStyle.Critical, "ONLINE EASYOFFICE TOOL")
                GetEmpId = 0
            End Try
        End If
    End Function

    ''' <summary>
    ''' Splits on "^" and trims each field. Text after the last caret is kept only when x26QBFlag is
    ''' set, so "A^B^C" gives A,B without the flag and A,B,C with it. A line with no caret gives an
    ''' empty array, or a single element when the flag is set.
    ''' </summary>
    Public Function GetDataArrFromRdLn(ByVal LnStr As String, Optional x26QBFlag As Boolean = False) As String()

        Dim DataArr As String() = {}
        Try
            Dim i As Integer = 0
            Dim sp As Integer = LnStr.IndexOf("^", i)
            Dim CNT As Integer = 0

            Do While sp <> -1
                Try
                    ReDim Preserve DataArr(CNT)
                    DataArr(CNT) = LnStr.Substring(i, sp - i).Trim()
                    i = sp + 1
                    sp = LnStr.IndexOf("^", i)
                    CNT = CNT + 1
                Catch
                End Try
            Loop
            If x26QBFlag Then
                ReDim Preserve DataArr(CNT)
                DataArr(CNT) = LnStr.Substring(i).Trim()
            End If
        Catch
        End Try
        Return DataArr
    End Function

    ''' <summary>
    ''' Shared by twelve status checkboxes. Each one turns Honeydew when checked and white when
    ''' cleared.
    ''' </summary>
    Private Sub chkProfileDone_CheckedChanged(sender As Object, e As EventArgs) Handles chkRSDone.CheckedChanged, chkRHDone.CheckedChanged, chkProfileDone.CheckedChanged, chk26ASTextDone.CheckedChanged, chkAISJson.CheckedChanged, chkTISJson.CheckedChanged, chkAISPdf.CheckedChanged, chkITRVDone.CheckedChanged, chkFORMDone.CheckedChanged, chkJSONDone.CheckedChanged, chkIntimation.CheckedChanged, chkUploadITR.CheckedChanged
        Try
            Dim xChk As CheckBox = DirectCast(sender, CheckBox)
            If xChk.Checked Then
                xChk.BackColor = Color.Honeydew
            Else
                xChk.BackColor = Color.White
            End If
        Catch

        End Try
    End Sub


End Class
