' Builds one balance confirmation letter per ticked party in DgParty, as HTML from the
' CONFIRMLTR.HTML template. Header tokens are filled first. A ledger table follows, with an
' opening balance (the stored OpBal plus LEDGER amounts before the From date), each entry up to
' the To date with a running balance, a closing row and grand totals. PrintReportArr is handed
' token/value pairs with template text, and its result becomes the letter text. Letters are joined
' with page breaks into M_STR1 and handed out through filestr, and structY.Cmd/structY.Dr are
' reused for each ledger query in turn.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports mySWTOOL.melraRel
Imports myGTOOL
Namespace ValriLio
Partial Public Class RGLEDGER
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Every path returns True, including errors and the no-data case. The report text is delivered
    ''' only through filestr, which is assigned only when the template file exists.
    ''' </summary>
    Function R_ConfirmationLetter()
        Try
            If My.Computer.FileSystem.FileExists(BLANKREPORTPATH & "\CONFIRMLTR.HTML") Then
                ' Slot 0 stays empty, and ticked SrNos are appended from index 1, matching the
                ' loop that starts at 1. With nothing ticked the length stays 1 and no letter is
                ' built.
                Dim _SELPARTY(0) As Object
                Dim _DT(2) As Object
                ' Sized from _DT, so it has four slots, of which only 1 (From) and 2 (To) are used
                ' in save format.
                Dim _DTPATT(_DT.Length) As String
                Dim _COL(3) As Object
                Dim _CMPADDR As ArrayList = New ArrayList
                Dim _PARTYADDR As ArrayList = New ArrayList
                ' The six cells of a ledger row are date, ref no, particulars, debit, credit and
                ' running balance.
                Dim _LEDREC1(5) As Object
                Dim _OPELEM() As Object = Nothing
                ' Slot 0 receives the list of rows and slots 1 to 6 hold the column tokens, in the
                ' same order as the _LEDREC1 cells.
                Dim _LEDRECHEAD(_LEDREC1.Length) As Object
                Dim _STR As String = ""
                Dim M_STR1 As String = ""
                Dim _STRR As String = ""
                Dim _TOTALADJDBCRPATT As String = ""
                Dim _LEDRECNO As Integer = 0
                Dim _OPDT As String = ""
                ' The radio buttons choose a code from 1 to 4 in order, with 4 when none of the
                ' first three is checked. GetCondStr's text is appended straight after the SRNO
                ' filter in the BALANCE query.
                Dim M_COND1 As String = GetCondStr(IIf(RdHavingClBal.Checked, 1, IIf(RdHaveDBal.Checked, 2, IIf(RdHaveCrBal.Checked, 3, 4))))

                _DT(1) = DtFrom.SetDateInSaveFormat : _DT(2) = DtTo.SetDateInSaveFormat
                For _I As Object = 0 To DgParty.RowCount - 1
                    If DgParty(DgPTick.Name, _I).Value Then
                        ReDim Preserve _SELPARTY(_SELPARTY.Length)
                        _SELPARTY(_SELPARTY.Length - 1) = DgParty(DgPSrNo.Name, _I).Value
                    End If
                Next
                ' A zero width in the particulars, ref no or amount box falls back to 35, 12 or 11
                ' characters.
                _COL(1) = IIf(TxtPart.Value = 0, 35, TxtPart.Value)
                _COL(2) = IIf(TxtRefNo.Value = 0, 12, TxtRefNo.Value)
                _COL(3) = IIf(TxtAmt.Value = 0, 11, TxtAmt.Value)

                ' With the default width of 11, the pattern is eleven 9s followed by ".99", used
                ' for every amount passed to Transform.
                _TOTALADJDBCRPATT = Replicate("9", _COL(3)) & ".99"

                _STR = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\CONFIRMLTR.HTML")

                _DTPATT(1) = _DT(1) : _DTPATT(2) = _DT(2)
                _LEDRECHEAD(1) = "?dt?" : _LEDRECHEAD(2) = "?rno?" : _LEDRECHEAD(3) = "?part?"
                _LEDRECHEAD(4) = "?dbbal?" : _LEDRECHEAD(5) = "?crbal?" : _LEDRECHEAD(6) = "?rbal?"
                For _I As Integer = 1 To _SELPARTY.Length - 1
                    _CMPADDR = New ArrayList : _PARTYADDR = New ArrayList
                    Dim _COMPADDRESS As String = RetCompanyAddress()
                    ' A comma is added only when both the address and the company GSTN are
                    ' non-empty, and the "GSTN : " label only when a GSTN exists.
                    _COMPADDRESS += IIf(_COMPADDRESS <> "" And CompArr(CGSTNO) <> "", ",", "") & IIf(CompArr(CGSTNO) <> "", "GSTN : ", "") & CompArr(CGSTNO)
                    _CMPADDR.Add({"?compname?", CompArr(CNAME)})
                    ' Each side of the period is shown only when that date box is not blank, so a
                    ' blank From date gives just " To : <date>".
                    _CMPADDR.Add({"?period?", IIf(DtFrom.IsBlankDate(, False) = False, DtFrom.Text, "") & IIf(DtTo.IsBlankDate(, False) = False, " To : " & DtTo.Text, "")})
                    _CMPADDR.Add({"?cpan?", CompArr(CPAN)})
                    _CMPADDR.Add({"?fulladdress?", _COMPADDRESS})
                    _CMPADDR.Add({"?date?", SetDateInShowFormat(DateTodayStr)})
                    _CMPADDR.Add({"?pgno?", "1"})

                    ' The totals are reset for each party. The DBTOTAL and CRTOTAL slots
                    ' accumulate the debit and credit sides used for every running balance.
                    Dim _TOTAL As Object = New Object(4) {}
                    _TOTAL(DBTOTAL) = 0.0 : _TOTAL(CRTOTAL) = 0.0 : _TOTAL(DBOPBAL) = 0.0 : _TOTAL(CROPBAL) = 0.0
                    Dim _CMD As OleDb.OleDbCommand = New OleDb.OleDbCommand("SELECT * FROM BALANCE WHERE (OpBal <> 0 OR DbBal <> 0 OR CrBal <> 0) AND SRNO = " & _SELPARTY(_I) & M_COND1, structY.Con)
                    Dim _DR As OleDb.OleDbDataReader = _CMD.ExecuteReader
                    While _DR.Read
                        Try
                            Dim _SRNO = _DR("SrNo")
                            Dim _TYPE = _DR("Type")
                            ' The address is assembled piece by piece, and a separator is added
                            ' only when text already exists before it, so missing fields leave no
                            ' stray commas.
                            If ChkPrintPAddr.Checked = True Then
                                Dim _PADDR As String = ""
                                Dim cmd As OleDb.OleDbCommand = Nothing
                                Dim dr As OleDb.OleDbDataReader = Nothing
                                ' Any failure while reading PARTY is swallowed, so the letter
                                ' still prints with whatever part of the address was built.
                                Try
                                    cmd = New OleDb.OleDbCommand("SELECT * FROM PARTY WHERE SRNO = " & _SRNO, structC.Con)
                                    dr = cmd.ExecuteReader
                                    dr.Read()
                                    _PADDR = dr("BUILDNO").ToString.Trim & IIf(dr("BUILDNO").ToString.Trim <> "", ", ", "") & dr("add1").ToString.Trim
                                    _PADDR += IIf(_PADDR <> "" And (dr("add2").ToString.Trim <> "" Or dr("AREA").ToString.Trim <> ""), ",", "") & dr("add2") & IIf(dr("add2").ToString.Trim <> "", ", ", "") & dr("AREA").ToString.Trim
                                    _PADDR += IIf(_PADDR <> "", ",", "") & dr("CITY") & IIf(dr("PIN").ToString <> "", " - ", "") & dr("PIN")
                                    _PADDR += IIf(_PADDR <> "", ",", "") & dr("STATE").ToString
                                    _PADDR += IIf(_PADDR <> "", ",", "") + IIf(dr("PHONE").ToString <> "", "Phone : " & dr("PHONE"), "") & IIf(dr("Pager").ToString <> "", " Mobile :" & dr("Pager"), "")
                                    If ChkPPan.Checked = True Then _PADDR += IIf(_PADDR <> "" And dr("PANO").ToString.Trim <> "", ",", "") & IIf(dr("PANO").ToString.Trim = "", "", "PAN : " & dr("PANO").ToString)
                                    If ChkPGSTN.Checked = True Then _PADDR += IIf(_PADDR <> "" And dr("GSTNO").ToString.Trim <> "", ",", "") & IIf(dr("GSTNO").ToString.Trim = "", "", "GSTN : " & dr("GSTNO").ToString)
                                    cmd.Dispose() : dr.Close()
                                Catch
                                Finally
                                    If dr IsNot Nothing Then dr.Close()
                                    If cmd IsNot Nothing Then cmd.Dispose()
                                End Try

                                ' The address goes under the party name after a <br> only when it
                                ' is non-blank.
                                _CMPADDR.Add({"?acname?", _DR("PARTYNM") & IIf(_PADDR.Trim <> "", "<br>" & _PADDR, "")})
                            Else
                                _CMPADDR.Add({"?acname?", _DR("PARTYNM")})
                            End If
                            _CMPADDR.Add({"?acpan?", GetValue(structC.Con, "SELECT PANO FROM PARTY WHERE SRNO=" & _DR("SRNO"), True)})
                            ' If the From date equals StDate, the opening row shows the party's
                            ' own OPDATE. Otherwise it shows the From date.
                            If DtFrom.GetDateValue = StDate Then _OPDT = _DR("OPDATE").ToString Else _OPDT = _DTPATT(1)
                            Dim _OPBAL = _DR("OpBal")
                            ' The template copy gets the header tokens first. _CMPADDR is then
                            ' emptied so the later pairs apply only to the <LEDREC> section.
                            _STRR = _STR : _STRR = PrintReportArr(_CMPADDR, _STRR) : _CMPADDR = New ArrayList
                            ' Piece 1 is later filled as the body, and pieces 2 and 3 are placed
                            ' before and after it.
                            _OPELEM = GetHtmTableInfo("<LEDREC>", "</LEDREC>", _STRR)
                            ' Entries dated before the From date are folded into the opening
                            ' balance. For example, OpBal 1000 with earlier amounts +200 and -500
                            ' opens at 700, on the debit side.
                            structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM LEDGER WHERE DbAcc = " & _SRNO & " AND VAL(DATE) < " & Val(_DTPATT(1)) & " ORDER BY DATE", structY.Con)
                            structY.Dr = structY.Cmd.ExecuteReader
                            While structY.Dr.Read
                                _OPBAL += structY.Dr("AMOUNT")
                            End While
                            DisposeCmd(structY.Cmd, structY.Dr)
                            If _OPBAL <> 0 Then
                                ' ReDim without Preserve creates a fresh six-slot array. This
                                ' matters because the ArrayList keeps references, and reusing the
                                ' old array would overwrite rows already added.
                                ReDim _LEDREC1(_LEDREC1.Length - 1)
                                _LEDREC1(0) = DtFrom.SetDateInShowFormat(_OPDT, True)
                                _LEDREC1(1) = ""
                                _LEDREC1(2) = "Opening Balance ..."
                                ' A positive balance is debit and a negative one is credit, and
                                ' the amount seeds the matching total.
                                If _OPBAL > 0 Then
                                    _LEDREC1(3) = Transform(Math.Abs(_OPBAL), _TOTALADJDBCRPATT) : _LEDREC1(4) = "-"
                                    _TOTAL(DBTOTAL) += Math.Abs(_OPBAL)
                                ElseIf _OPBAL < 0 Then
                                    _LEDREC1(3) = "-" : _LEDREC1(4) = Transform(Math.Abs(_OPBAL), _TOTALADJDBCRPATT)
                                    _TOTAL(CRTOTAL) += Math.Abs(_OPBAL)
                                End If
                                ' The running balance is the absolute difference with a "db" or
                                ' "cr" suffix. An exact zero gets "cr".
                                _LEDREC1(5) = Transform(Math.Abs(_TOTAL(DBTOTAL) - _TOTAL(CRTOTAL)), _TOTALADJDBCRPATT) & IIf(_TOTAL(DBTOTAL) - _TOTAL(CRTOTAL) > 0, "db", "cr")
                                _PARTYADDR.Add(_LEDREC1)
                            End If

                            ' All entries up to the To date are read, and the earlier ones are
                            ' skipped below because they are already inside the opening balance.
                            structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM LEDGER WHERE DbAcc = " & _SRNO & " AND VAL(DATE) <= " & Val(_DTPATT(2)) & " ORDER BY DATE", structY.Con)
                            structY.Dr = structY.Cmd.ExecuteReader
                            While structY.Dr.Read
                                If Val(structY.Dr("Date")) < Val(_DTPATT(1)) Then Continue While
                                ReDim _LEDREC1(_LEDREC1.Length - 1)
                                _LEDREC1(0) = SetDateInShowFormat(structY.Dr("Date"))
                                _LEDREC1(1) = Padr(structY.Dr("RefNo"), _COL(2), " "c).Trim
                                ' The particulars show the name of the party on the CrAcc side,
                                ' padded to the particulars width.
                                _LEDREC1(2) = Padr(GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & structY.Dr("CrAcc"), True), _COL(1), " "c)
                                ' The remark is added in italics under the particulars, with CRLF
                                ' turned into <BR>.
                                If ChkRemark.Checked = True And structY.Dr("Remark").ToString.Trim <> "" Then
                                    _LEDREC1(2) &= "<br> <i>" & structY.Dr("Remark").ToString.Replace(vbCrLf, "<BR>").Trim & "</i>"
                                    _LEDRECNO += 1
                                End If
                                ' A zero amount leaves the debit and credit cells unset in the
                                ' fresh array.
                                If structY.Dr("Amount") > 0 Then
                                    _LEDREC1(3) = Transform(Math.Abs(structY.Dr("Amount")), _TOTALADJDBCRPATT) : _LEDREC1(4) = "-"
                                    _TOTAL(DBTOTAL) += Math.Abs(structY.Dr("Amount"))
                                ElseIf structY.Dr("Amount") < 0 Then
                                    _LEDREC1(3) = "-" : _LEDREC1(4) = Transform(Math.Abs(structY.Dr("Amount")), _TOTALADJDBCRPATT)
                                    _TOTAL(CRTOTAL) += Math.Abs(structY.Dr("Amount"))
                                End If
                                _LEDREC1(5) = Transform(Math.Abs(_TOTAL(DBTOTAL) - _TOTAL(CRTOTAL)), _TOTALADJDBCRPATT) & IIf(_TOTAL(DBTOTAL) - _TOTAL(CRTOTAL) > 0, "db", "cr")
                                _PARTYADDR.Add(_LEDREC1)
                            End While
                            DisposeCmd(structY.Cmd, structY.Dr)

                            ' The closing amount goes on the opposite side so both columns
                            ' balance. For example, debit 1500 against credit 500 puts 1000 in the
                            ' credit cell, with a running balance of "1000db".
                            If _TOTAL(DBTOTAL) > 0 Or _TOTAL(CRTOTAL) > 0 Then
                                ReDim _LEDREC1(_LEDREC1.Length - 1)
                                _LEDREC1(0) = "" : _LEDREC1(1) = ""
                                _LEDREC1(2) = "Closing Balance ..."
                                If _TOTAL(DBTOTAL) > _TOTAL(CRTOTAL) Then
                                    _LEDREC1(3) = "-" : _LEDREC1(4) = Transform(Math.Abs(_TOTAL(DBTOTAL) - _TOTAL(CRTOTAL)), _TOTALADJDBCRPATT)
                                Else
                                    _LEDREC1(3) = Transform(Math.Abs(_TOTAL(DBTOTAL) - _TOTAL(CRTOTAL)), _TOTALADJDBCRPATT) : _LEDREC1(4) = "-"
                                End If
                                _LEDREC1(5) = Transform(Math.Abs(_TOTAL(DBTOTAL) - _TOTAL(CRTOTAL)), _TOTALADJDBCRPATT) & IIf(_TOTAL(DBTOTAL) - _TOTAL(CRTOTAL) > 0, "db", "cr")
                                _PARTYADDR.Add(_LEDREC1)
                            End If
                            _LEDRECNO += _PARTYADDR.Count + 4
                            ' The header array is cloned so that reassigning slot 0 for the next
                            ' party does not change this entry.
                            _LEDRECHEAD(0) = _PARTYADDR : _CMPADDR.Add({"LEDREC1", _LEDRECHEAD.Clone})

                            'GRAND TOTAL
                            _PARTYADDR = New ArrayList
                            Dim _GTOT(2) As Object
                            ' After the closing row both sides total the larger figure, so both
                            ' totals equal Math.Max.
                            _GTOT(0) = Transform(Math.Max(_TOTAL(DBTOTAL), _TOTAL(CRTOTAL)), _TOTALADJDBCRPATT)
                            _GTOT(1) = Transform(Math.Max(_TOTAL(DBTOTAL), _TOTAL(CRTOTAL)), _TOTALADJDBCRPATT)
                            _GTOT(2) = Transform(Math.Abs(_TOTAL(DBTOTAL) - _TOTAL(CRTOTAL)), _TOTALADJDBCRPATT) & IIf(_TOTAL(DBTOTAL) - _TOTAL(CRTOTAL) > 0, "db", "cr")
                            _PARTYADDR.Add(_GTOT)
                            _CMPADDR.Add({"TOTROW", New Object() {_PARTYADDR, "?tdbbal?", "?tcrbal?", "?trbal?"}})

                            ' The section body is filled with the ledger rows and total row, then
                            ' wrapped in the surrounding pieces.
                            _STRR = PrintReportArr(_CMPADDR, _OPELEM(1))
                            ' Each letter after the first is preceded by <br> and PAGEBREAK.
                            M_STR1 += IIf(M_STR1 = "", "", "<br>" & PAGEBREAK) & _OPELEM(2) & _STRR & _OPELEM(3)
                        Catch
                            ' An error in one BALANCE row is reported and the loop moves on to the
                            ' next row.
                            MsgBox(Err.Description)
                        End Try
                    End While
                    DisposeCmd(_CMD, _DR)
                    ' Any ?trbal?/?trbalw? left in the accumulated text gets this party's net
                    ' balance as a plain number and in words. Earlier letters were already
                    ' replaced on their own pass.
                    M_STR1 = M_STR1.Replace("?trbal?", Math.Abs(_TOTAL(DBTOTAL) - _TOTAL(CRTOTAL)))
                    M_STR1 = M_STR1.Replace("?trbalw?", ConvAmtInWord(Math.Abs(_TOTAL(DBTOTAL) - _TOTAL(CRTOTAL))))
                Next
                ' The ?fy? token receives CurrYear + 1 across every letter.
                filestr = M_STR1 : filestr = filestr.Replace("?fy?", CurrYear + 1)
            End If
            ' Empty output raises the no-data message, and the function still returns True.
            If filestr.Trim = "" Then MsgBox("REPORT DOES NOT CONTAINS ANY DATA !", MsgBoxStyle.Critical) : Return True
        Catch
            MsgBox(Err.Description)
        End Try
        Return True
    End Function
End Class
End Namespace
