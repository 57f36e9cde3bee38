' Imports bank statement lines from a comma-separated text file into the XLSIMP table, using a
' per-bank column layout stored in IMPFORMAT. GetBankFormat loads that layout as an ArrayList
' indexed by the constants below. IMPORT_XLS_CsvFile walks the file from a chosen row and uses
' GetFrmValue to pick fields by column. It reshapes dates through GetDateinOurFormat,
' GetRealDtFormat and ReplMonth, then inserts and updates one XLSIMP row per usable line. Errors
' are caught at nearly every step, so a bad line or field is skipped rather than ending the
' import.
Imports System.Data.OleDb
Imports System.IO

Namespace ValriLio
Module ImpModule
    ''' <summary>
    ''' These positions index both the list built by GetBankFormat and the per-line imparr buffer,
    ''' so the field constants must match the order in which GetBankFormat adds its entries.
    ''' </summary>
    Public Const IBANKNAME = 0
    Public Const ISERIALNO = 1
    Public Const ITRANS_ID = 2
    Public Const ITRANS_DT = 3
    Public Const IVALUE_DT = 4
    Public Const ICHQDD_NO = 5
    Public Const IDESC_REM = 6
    Public Const ICR_OR_DB = 7
    Public Const ITRN_TYPE = 8
    Public Const IAMOUNT_T = 9
    Public Const IBALANCEA = 10
    Public Const IPARTY_DC = 11
    Public Const ISTART_ND = 12
    Public Const ICRAMOUNT = 13
    ''' <summary>
    ''' From DT1YN on, the entries describe date cutting: a Y/other flag, then (start, length) pairs
    ''' used with Mid to pull day, month and year out of a date field.
    ''' </summary>
    Public Const DT1YN = 14
    Public Const D1ST = 15
    Public Const M1ST = 16
    Public Const Y1ST = 17
    Public Const DT2YN = 18
    Public Const D2ST = 19
    Public Const M2ST = 20
    Public Const Y2ST = 21
    ''' <summary>
    ''' Returns an empty list when no IMPFORMAT row has the given SRNO, and a partial list if
    ''' reading a column fails part-way.
    ''' </summary>
    Function GetBankFormat(ByVal xFrmId As Integer) As ArrayList
        Dim bnarr As New ArrayList

        Try
            Dim mCmd As New OleDbCommand("SELECT * FROM IMPFORMAT WHERE SRNO = " & xFrmId, structM.Con)
            Dim rRs As OleDbDataReader = mCmd.ExecuteReader
            ' Read is called before HasRows is tested, so only the first matching row is used.
            rRs.Read()
            If rRs.HasRows = True Then
                ' Entry 0 is the format name. The entries that follow are two-string pairs,
                ' normally (flag, 1-based column number) as consumed by GetFrmValue.
                bnarr.Add(rRs("FORMNM").ToString)
                bnarr.Add(New String() {rRs("CSRNO").ToString, rRs("NSRNO").ToString})
                bnarr.Add(New String() {rRs("CHK1").ToString, rRs("NCHK1").ToString})
                bnarr.Add(New String() {rRs("CDATE1").ToString, rRs("NDATE1").ToString})
                bnarr.Add(New String() {rRs("CDATE2").ToString, rRs("NDATE2").ToString})
                bnarr.Add(New String() {rRs("CHK2").ToString, rRs("NCHK2").ToString})
                bnarr.Add(New String() {rRs("CREM").ToString, rRs("NREM").ToString})
                bnarr.Add(New String() {rRs("CHK3").ToString, rRs("NCHK3").ToString})
                bnarr.Add(New String() {rRs("CTYPE").ToString, rRs("NTYPE").ToString})
                bnarr.Add(New String() {rRs("CAMT").ToString, rRs("NAMT").ToString})
                bnarr.Add(New String() {rRs("CHK4").ToString, rRs("NCHK4").ToString})
                bnarr.Add(New String() {rRs("CPARTY").ToString, rRs("NPARTY").ToString})
                ' This pair holds ISTART and IEND instead of a flag and a column, and the import
                ' loop does not read it.
                bnarr.Add(New String() {rRs("ISTART").ToString, rRs("IEND").ToString})
                bnarr.Add(New String() {rRs("CHK5").ToString, rRs("NCHK5").ToString})
                bnarr.Add(New String() {rRs("DT1YN").ToString, ""})
                bnarr.Add(New String() {rRs("D1ST").ToString, rRs("D1LN").ToString})
                bnarr.Add(New String() {rRs("M1ST").ToString, rRs("M1LN").ToString})
                bnarr.Add(New String() {rRs("Y1ST").ToString, rRs("Y1LN").ToString})
                bnarr.Add(New String() {rRs("DT1YN").ToString, ""})
                bnarr.Add(New String() {rRs("D1ST").ToString, rRs("D1LN").ToString})
                bnarr.Add(New String() {rRs("M1ST").ToString, rRs("M1LN").ToString})
                bnarr.Add(New String() {rRs("Y1ST").ToString, rRs("Y1LN").ToString})
            End If
            DisposeCmd(mCmd, rRs, Nothing)
        Catch
        End Try
        Return bnarr
    End Function

    ''' <summary>
    ''' Returns True only when the file exists and the user confirms. A missing file or a No answer
    ''' returns False and writes nothing.
    ''' </summary>
    Function IMPORT_XLS_CsvFile(ByVal xFName As String, ByVal IFrmArr As ArrayList,
                                ByVal iRow As Integer, ByVal BankId As Integer) As Boolean
        Dim xSucc As Boolean = False
        If My.Computer.FileSystem.FileExists(xFName) = False Then
            MsgBox("File is Missing !" & xFName)
        Else
            Dim ex1() As String = Nothing
            ex1 = File.ReadAllLines(xFName)
            ' The caller passes a 1-based start row. It becomes a 0-based index into ex1 here, and
            ' the prompt adds 1 back for display.
            iRow -= 1
            If MsgBox("Your selected bank data import is start with row number '" & iRow + 1 & "'" & vbCrLf &
                  "Are you sure to start Import Process ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' The progress bar is set up only for files with more than five lines. Later steps
                ' test Visible before stepping or hiding it.
                If ex1.Length > 5 Then
                    ImpExcel.ProgressBar1.Visible = True
                    Try
                        ImpExcel.ProgressBar1.Maximum = ex1.Length - 1
                        ImpExcel.ProgressBar1.Value = 1
                        ImpExcel.ProgressBar1.Step = 1
                        ImpExcel.ProgressBar1.Visible = True
                        ImpExcel.ProgressBar1.BringToFront()
                    Catch
                    End Try
                End If
                Dim SuffData As Object
                Dim IPfx As String = ""
                Dim SrNo As Integer = 0
                Dim ImpQ As String = ""
                Dim imparr(25) As Object
                Dim R As Object
                ' When the loop ends, R holds ex1.Length, and the total message relies on that.
                For R = iRow To ex1.Length - 1
                    Try
                        Try
                            ' A quote at position 0 is not handled. Commas inside quoted fields are
                            ' dropped and the quotes are removed. For example, 1,"1,234.50",CR
                            ' becomes 1,1234.50,CR.
                            If ex1(R).IndexOf("""") > 0 Then
                                Dim iPart() As String = ex1(R).Split(""""c)
                                For q As Integer = 1 To iPart.Length - 1 Step 2 : iPart(q) = iPart(q).Replace(",", "") : Next
                                ex1(R) = String.Join("", iPart)
                            End If
                        Catch
                        End Try
                        ' Fields are split on plain commas, so this works only because the
                        ' quoted-comma step above has already removed commas inside quotes.
                        Dim splarr As Object = ex1(R).Split(",")
                        ' Lines whose second field is blank are skipped. A line with no comma
                        ' throws here and is skipped by the outer Catch.
                        If splarr(1).Trim <> "" Then
                            Dim xRead As Boolean = True
                            Try
                                imparr(1) = GetFrmValue(splarr, IFrmArr(1))
                                imparr(2) = GetFrmValue(splarr, IFrmArr(2))
                                ' The date text is padded and trimmed, and reformatted only when
                                ' the DT1YN flag is Y and the text is not empty.
                                imparr(3) = padright(CStr(GetFrmValue(splarr, IFrmArr(3))), IBALANCEA, " "c).Trim
                                Try
                                    If IFrmArr(DT1YN)(0) = "Y" And imparr(3) <> "" Then
                                        imparr(3) = GetDateinOurFormat(imparr(3), IFrmArr(D1ST), IFrmArr(M1ST), IFrmArr(Y1ST))
                                    End If
                                Catch
                                End Try
                                imparr(4) = padright(CStr(GetFrmValue(splarr, IFrmArr(4))), IBALANCEA, " "c).Trim
                                Try
                                    If IFrmArr(DT2YN)(0) = "Y" And imparr(4) <> "" Then
                                        imparr(4) = GetDateinOurFormat(imparr(4), IFrmArr(D2ST), IFrmArr(M2ST), IFrmArr(Y2ST))
                                    End If
                                Catch
                                End Try

                                imparr(5) = GetFrmValue(splarr, IFrmArr(5))
                                imparr(6) = GetFrmValue(splarr, IFrmArr(6))
                                imparr(7) = GetFrmValue(splarr, IFrmArr(7))
                                imparr(8) = GetFrmValue(splarr, IFrmArr(8))
                                imparr(9) = GetFrmValue(splarr, IFrmArr(9))
                                imparr(IBALANCEA) = GetFrmValue(splarr, IFrmArr(IBALANCEA))
                                imparr(IPARTY_DC) = GetFrmValue(splarr, IFrmArr(IPARTY_DC))
                                imparr(ICRAMOUNT) = GetFrmValue(splarr, IFrmArr(ICRAMOUNT))
                                SuffData = ""
                                For C As Integer = 1 To imparr.Length - 1
                                    SuffData += imparr(C) + vbCrLf
                                Next
                                ' A new key is fetched for each line. The row is first inserted
                                ' with just SRNO and TRANSID, falling back to the serial field
                                ' when the transaction id is blank, and then filled by the UPDATE
                                ' below.
                                SrNo = GetNextId(structY.Con, "XLSIMP", -1)

                                DBQuery(structY.Con, "INSERT INTO XLSIMP (SRNO,TRANSID) VALUES (" & SrNo & ",'" &
                                        IIf(imparr(2) = "", imparr(1), imparr(2)) & "')", True, True, "")

                                ' GetRealDtFormat turns a blank or separator-less date into 01/01
                                ' of CurrYear, so every saved row gets some BDATE.
                                imparr(3) = GetRealDtFormat(imparr(3))
                                imparr(4) = GetRealDtFormat(imparr(4))

                                ImpQ = "UPDATE XLSIMP SET "
                                ' SRNUMBER records the 1-based line number in the file, whatever
                                ' the start row was.
                                ImpQ += " [SRNUMBER] = " & R + 1
                                ImpQ += ",[BDATE] = '" & SetDateInSaveFormat(CStr(imparr(3))) & "'"
                                ImpQ += ",[CHQNO] = '" & imparr(5) & "'"
                                ImpQ += ",[DESC] = '" & imparr(6) & " " & imparr(8) & "'"
                                ' With a CR/DB column (flag Y), its text and the amount column are
                                ' stored as they are. Otherwise, the credit column decides: a
                                ' value of 500 gives CR with amount 500, while a blank or 0 gives
                                ' DB with the amount column's value.
                                If IFrmArr(7)(0) = "Y" Then
                                    ImpQ += ",[CRDB] = '" & imparr(7) & "'"
                                    ' ROWNO uses the serial field's numeric value, or the 0-based
                                    ' line index R when that field is blank.
                                    ImpQ += ",[ROWNO] = " & IIf(imparr(1) = "", R, Val(imparr(1)))
                                    ImpQ += ",[AMOUNT] = " & Val(imparr(9))
                                Else
                                    ImpQ += ",[CRDB] = '" & IIf(Val(imparr(ICRAMOUNT)) > 0, "CR", "DB") & "'"
                                    ImpQ += ",[ROWNO] = " & IIf(imparr(1) = "", R, Val(imparr(1)))
                                    ImpQ += ",[AMOUNT] = " & IIf(Val(imparr(ICRAMOUNT)) > 0, Val(imparr(ICRAMOUNT)), Val(imparr(9)))
                                End If
                                ImpQ += ",[BALANCE] = " & Val(imparr(IBALANCEA))
                                ImpQ += ",[REMARK] = '" & imparr(IPARTY_DC) & "'"
                                ImpQ += ",[BANKID] = " & BankId
                                ImpQ += " WHERE [SRNO] = " & SrNo

                                DBQuery(structY.Con, ImpQ, True, True, "")
                            Catch
                            End Try
                        End If
                    Catch
                    End Try
                    Try
                        ' The bar steps once for every line, including skipped ones. Stepping past
                        ' Maximum throws and is caught.
                        If ImpExcel.ProgressBar1.Visible Then
                            Try
                                ImpExcel.ProgressBar1.Value += 1
                            Catch
                            End Try
                        End If
                    Catch
                    End Try
                Next
                Try
                    ImpExcel.ProgressBar1.Visible = False
                Catch ex As Exception

                End Try
                ' With iRow 1 after adjustment and 100 lines, R ends at 100 and the message shows
                ' 99. This count includes skipped lines.
                MsgBox("Total Record : " & R - iRow)
                xSucc = True
            End If
        End If
        Try
            ' The bar is hidden on every path out, including a missing file or a No answer.
            If ImpExcel.ProgressBar1.Visible = True Then ImpExcel.ProgressBar1.Visible = False
        Catch
        End Try
        Return xSucc
    End Function
    ''' <summary>
    ''' For a pair such as {"Y","3"}, this returns the third field (splarr(2)) with single quotes
    ''' removed, which keeps the value from breaking the quoted SQL literals built by the caller.
    ''' Any other flag, a column out of range, or any error gives an empty string.
    ''' </summary>
    Function GetFrmValue(ByRef splarr As Object, ByVal IFrmArr As Array) As Object
        Dim getvl As String = ""
        Try
            If IFrmArr(0) = "Y" Then
                getvl = splarr(IFrmArr(1) - 1).ToString.Replace("'", "")
            Else
                getvl = ""
            End If
        Catch ex As Exception
        End Try
        Return getvl
    End Function

    ''' <summary>
    ''' Each array is a (start, length) pair for Mid, with start 1-based. A part that cannot be read
    ''' or converted stays 0, and any zero part makes the result an empty string. Otherwise the
    ''' result is dd/MM/yyyy, e.g. day 5, month 3 and a four-digit year give 05/03/ followed by that
    ''' year.
    ''' </summary>
    Function GetDateinOurFormat(ByVal DtStr As String, DArr As Object, MArr As Object, YArr As Object) As String
        Dim xDt As String = ""
        Dim Cdt As Integer
        Try
            Cdt = Mid(DtStr, CInt(DArr(0)), CInt(DArr(1)))
        Catch
        End Try
        Dim CMth As Integer
        Try
            CMth = Mid(DtStr, CInt(MArr(0)), CInt(MArr(1)))
        Catch
        End Try
        Dim CYear As Integer
        Try
            CYear = Mid(DtStr, CInt(YArr(0)), CInt(YArr(1)))
        Catch
        End Try
        If Cdt > 0 And CMth > 0 And CYear > 0 Then
            xDt = padleft(CStr(Cdt), 2, "0"c) & "/" & padleft(CStr(CMth), 2, "0"c) & "/" & padleft(CStr(CYear), 4, "0"c)
        End If
        Return xDt
    End Function

    ''' <summary>
    ''' Assumes day-first order after dots and dashes are turned into slashes and month names into
    ''' numbers. With three parts, the day and month are zero-padded to two digits.
    ''' </summary>
    Function GetRealDtFormat(ByVal xDate As String) As String
        Dim xRDt As String = ""
        xDate = xDate.Replace(".", "/")
        xDate = xDate.Replace("-", "/")
        xDate = ReplMonth(xDate.ToUpper)
        Dim dtstr = xDate.Split("/")
        Dim fnDt As String = ""
        Dim fnMn As String = ""
        Dim fnYr As String = ""
        If dtstr.Length > 2 Then
            fnDt = padleft(dtstr(0), 2, "0"c)
            fnMn = padleft(dtstr(1), 2, "0"c)
            ' A year of one or two digits is placed in the 2000s, e.g. 7 becomes 2007. Longer year
            ' text is kept unchanged.
            If dtstr(2).Length <= 2 Then
                fnYr = "20" & padleft(dtstr(2), 2, "0"c)
            Else
                fnYr = dtstr(2)
            End If
        ElseIf dtstr.Length > 1 Then
            fnDt = padleft(dtstr(0), 2, "0"c)
            fnMn = padleft(dtstr(1), 2, "0"c)
            fnYr = CurrYear
        Else
            fnDt = "01"
            fnMn = "01"
            fnYr = CurrYear
        End If
        xRDt = (fnDt & "/" & fnMn & "/" & fnYr)
        Return xRDt
    End Function

    ''' <summary>
    ''' Each test reads res, so every month name in the text is replaced, including one at index 0.
    ''' </summary>
    Function ReplMonth(ByVal xDate As String) As String
        ' Matching is case-sensitive, so callers must pass upper-case text, as GetRealDtFormat
        ' does. A name is replaced wherever it appears, e.g. MAR anywhere in the text becomes 03.
        Dim res As String = xDate
        If res.IndexOf("JAN") >= 0 Then
            res = res.Replace("JAN", "01")
        End If
        If res.IndexOf("FEB") >= 0 Then
            res = res.Replace("FEB", "02")
        End If
        If res.IndexOf("MAR") >= 0 Then
            res = res.Replace("MAR", "03")
        End If
        If res.IndexOf("APR") >= 0 Then
            res = res.Replace("APR", "04")
        End If
        If res.IndexOf("MAY") >= 0 Then
            res = res.Replace("MAY", "05")
        End If
        If res.IndexOf("JUN") >= 0 Then
            res = res.Replace("JUN", "06")
        End If
        If res.IndexOf("JUL") >= 0 Then
            res = res.Replace("JUL", "07")
        End If
        If res.IndexOf("AUG") >= 0 Then
            res = res.Replace("AUG", "08")
        End If
        If res.IndexOf("SEP") >= 0 Then
            res = res.Replace("SEP", "09")
        End If
        If res.IndexOf("OCT") >= 0 Then
            res = res.Replace("OCT", "10")
        End If
        If res.IndexOf("NOV") >= 0 Then
            res = res.Replace("NOV", "11")
        End If
        If res.IndexOf("DEC") >= 0 Then
            res = res.Replace("DEC", "12")
        End If
        Return res
    End Function
End Module
End Namespace
