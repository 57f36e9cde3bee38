' Builds HTML due letters for open sale bills from the GSALE table, one letter per customer name.
' GetDueLetter reads bills ordered by party, date and bill. When the name changes, it renders the
' previous customer's letter through InvoiceDueLetterRep, adds that party's prior-year bills from
' a second connection, prepares the header template and fills DataArr with placeholder pairs. Each
' bill then becomes a nine-column row in TransArr and is summed into TotArr. The main query runs
' on the shared Tool.structY command and reader, while the prior-year query uses its own command
' and reader.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel.ToolModule


Namespace ValriLio
Partial Public Class GPSREG
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns OutStr with the rendered letters appended, and xCPartyStr collects, comma separated,
    ''' the PARTY code of each row that opened a letter. DataArr holds tag/value pairs, TransArr the
    ''' bill rows and TotArr four running totals. xCondStr is pasted straight into both WHERE
    ''' clauses, so it must be empty or start with a space and a further AND condition.
    ''' </summary>
    Private Function GetDueLetter(ByRef DataArr As ArrayList, ByRef TransArr As ArrayList, ByRef TotArr() As Double, ByVal xCondStr As String, ByVal xCon As OleDbConnection, Optional ByVal OutStr As String = "", Optional ByRef xCPartyStr As String = "", Optional ByRef xPrevCon As OleDbConnection = Nothing)
        ' BakCurr keeps the upper-cased name of the customer whose letter is open; it starts
        ' empty, so the first row with a non-empty name opens a letter.
        Dim BakCurr As String = "", CurrName As String = "", CurrGSTNO As String = ""
        Try
            Tool.structY.Cmd = New OleDbCommand("SELECT * FROM GSALE WHERE ENTFLAG = 1 AND PENDAMT <>0" + xCondStr + " ORDER BY PARTY,DATE,BILL", xCon)
            Tool.structY.Dr = Tool.structY.Cmd.ExecuteReader
            Do While Tool.structY.Dr.Read
                ' When CLINK is positive, the CPartyNM and CGSTNO columns name the letter's
                ' customer instead of PartyNM and PGSTNO.
                If Tool.structY.Dr("CLINK") > 0 Then
                    CurrName = Tool.structY.Dr("CPartyNM").ToString.Trim
                    CurrGSTNO = Tool.structY.Dr("CGSTNO")
                Else
                    CurrName = Tool.structY.Dr("PartyNM").ToString.Trim
                    CurrGSTNO = Tool.structY.Dr("PGSTNO")
                End If
                ' A new letter starts whenever this row's name differs, ignoring case, from the
                ' previous one; rows are sorted by PARTY, so only adjacent rows with the same name
                ' share a letter, even across different PARTY codes.
                If BakCurr.Trim <> UCase(CurrName) Then
                    ' DataArr is non-empty only after a letter has been opened, so the previous
                    ' customer is rendered here before the new one is set up; a page break
                    ' separates it from text already in OutStr.
                    If DataArr.Count > 0 Then
                        If OutStr.Trim <> "" Then OutStr += vbCrLf & PAGEBREAK & vbCrLf
                        OutStr = InvoiceDueLetterRep(TransArr, DataArr, TotArr, OutStr)
                    End If
                    ' For example, codes A1 then B7 build the list "A1,B7".
                    xCPartyStr += IIf(xCPartyStr.Trim <> "", ",", "") + Tool.structY.Dr("PARTY").ToString
                    'Get the previous db entries
                    Dim PrevDr As OleDbDataReader = Nothing
                    ' The row count and a copy of the totals are taken first so a failure can undo
                    ' only what the prior-year read added; with 5 rows, 2 added and then an error,
                    ' RemoveRange(5, 2) drops those two.
                    Dim PrevStartCount As Integer = TransArr.Count
                    Dim PrevTotArr() As Double = CType(TotArr.Clone, Double())
                    Try
                        ' Prior-year open bills for this PARTY are read with the same filter. Any
                        ' error there is ignored, so a missing prior-year database does not stop
                        ' the letters; the rows and totals it had added are taken back.
                        If Not IsNothing(xPrevCon) Then
                            ' The PARTY value is bound to the positional ? placeholder; OleDb
                            ' matches parameters by position, so the name given is not used for
                            ' matching.
                            Dim PrevCmd As OleDbCommand = New OleDbCommand("SELECT * FROM GSALE WHERE ENTFLAG = 1 AND PENDAMT <>0" + xCondStr + " AND PARTY=? ORDER BY PARTY,DATE,BILL", xPrevCon)
                            PrevCmd.Parameters.AddWithValue("@PARTY", Tool.structY.Dr("PARTY"))
                            PrevDr = PrevCmd.ExecuteReader
                            Do While PrevDr.Read
                                Dim PrevArrData(8) As Object
                                Try
                                    ' A bad or empty Due value leaves columns 7 and 8 as Nothing
                                    ' instead of dropping the bill.
                                    PrevArrData(7) = SetDateInShowFormat(PrevDr("Due"))
                                    PrevArrData(8) = GetDateDifference(PrevDr("Due"), Tool.DateTodayStr, True)
                                Catch
                                End Try
                                PrevArrData(0) = SetDateInShowFormat(PrevDr("DATE"))
                                PrevArrData(1) = PrevDr("BILL")
                                PrevArrData(2) = PrevDr("TermsDays")
                                PrevArrData(3) = PrevDr("AMOUNT")
                                ' ODISCAMT is added when it can be read; otherwise the cleared
                                ' figure falls back to the three other columns. Current-year rows
                                ' below never include ODISCAMT.
                                Try
                                    PrevArrData(4) = PrevDr("CLRAMT") + PrevDr("DISCOUNT") + PrevDr("Interest") + PrevDr("ODISCAMT")
                                Catch
                                    PrevArrData(4) = PrevDr("CLRAMT") + PrevDr("DISCOUNT") + PrevDr("Interest")
                                End Try
                                PrevArrData(5) = PrevDr("PENDAMT")
                                ' The tax column is filled only for CATEGORY 3 or 4; other rows
                                ' show an empty string and add nothing to TotArr(3).
                                If PrevDr("CATEGORY").ToString = 3 Or PrevDr("CATEGORY").ToString = 4 Then
                                    PrevArrData(6) = PrevDr("TAMT")
                                Else
                                    PrevArrData(6) = ""
                                End If
                                TransArr.Add(PrevArrData) 'Passing the parameters
                                'Getting the direct Total and Group AC name amount
                                TotArr(0) += PrevDr("AMOUNT")
                                Try
                                    TotArr(1) += PrevDr("CLRAMT") + PrevDr("DISCOUNT") + PrevDr("Interest") + PrevDr("ODISCAMT")
                                Catch
                                    TotArr(1) += PrevDr("CLRAMT") + PrevDr("DISCOUNT") + PrevDr("Interest")
                                End Try
                                TotArr(2) += PrevDr("PENDAMT")
                                If PrevDr("CATEGORY").ToString = 3 Or PrevDr("CATEGORY").ToString = 4 Then
                                    TotArr(3) += PrevDr("TAMT") 'Setting the Tax Grand total
                                End If
                            Loop
                            DisposeCmd(PrevCmd, PrevDr, Nothing)
                        End If
                    Catch
                        If Not IsNothing(PrevDr) AndAlso Not PrevDr.IsClosed Then PrevDr.Close()
                        TransArr.RemoveRange(PrevStartCount, TransArr.Count - PrevStartCount)
                        Array.Copy(PrevTotArr, TotArr, PrevTotArr.Length)
                    End Try
                    ' vRetFileStr starts as a copy of the letter header template; 562 is the
                    ' header width and 3 its colspan, and each missing image cell below adds 64 to
                    ' the width and takes one from the colspan.
                    Dim vRetFileStr As String = filestr, vRetTotChrCount As Integer = 562, vcolspan As Integer = 3
                    ' GINVIMG values 1, 2 and 3 pick one of three images under BLANKREPORTPATH;
                    ' any higher value uses the path in GINVPATH.
                    If GSetupArr(GINVIMG) > 0 Then
                        DataArr.Add(New Object() {"?invimg?", IIf(GSetupArr(GINVIMG) = 1, BLANKREPORTPATH + "\CA.jpg", IIf(GSetupArr(GINVIMG) = 2, BLANKREPORTPATH + "\CS.jpg", IIf(GSetupArr(GINVIMG) = 3, BLANKREPORTPATH + "\AD.jpg", GSetupArr(GINVPATH))))})
                    Else
                        If GSetupArr(GINVIMG) > 0 Then
                            DataArr.Add(New Object() {"?invimg?", IIf(GSetupArr(GINVIMG) = 1, BLANKREPORTPATH + "\CA.jpg", IIf(GSetupArr(GINVIMG) = 2, BLANKREPORTPATH + "\CS.jpg", IIf(GSetupArr(GINVIMG) = 3, BLANKREPORTPATH + "\AD.jpg", GSetupArr(GINVPATH))))})
                        Else
                            ' With no first image the <imgtd> section is cut out, keeping the text
                            ' before and after it, which are parts 2 and 3 of the GetHtmTableInfo
                            ' result.
                            Try
                                vRetTotChrCount += 64
                                vcolspan -= 1
                                Dim RetObj As Object
                                RetObj = GetHtmTableInfo("<imgtd>", "</imgtd>", vRetFileStr)
                                If Not IsNothing(RetObj(1)) Then
                                    vRetFileStr = RetObj(2) & RetObj(3)
                                End If
                            Catch
                            End Try
                        End If
                    End If
                    Try
                        ' The second image is added only if its file exists; otherwise its
                        ' <imgtd1> section is removed the same way.
                        If My.Computer.FileSystem.FileExists(GSetupArr(GINVPATH1)) Then
                            DataArr.Add(New Object() {"?invimg1?", GSetupArr(GINVPATH1)})
                        Else
                            vRetTotChrCount += 64
                            vcolspan -= 1
                            Dim RetObj As Object
                            RetObj = GetHtmTableInfo("<imgtd1>", "</imgtd1>", vRetFileStr)
                            If Not IsNothing(RetObj(1)) Then
                                vRetFileStr = RetObj(2) & RetObj(3)
                            End If
                        End If
                        ' The CHEADER block gets solid side borders and the adjusted colspan and
                        ' width. With both images missing, colspan becomes 1 so the attribute is
                        ' dropped, and width is 562+64+64=690; with one missing, colspan 2 and
                        ' width 626. Any error here keeps the template as it stood.
                        Dim RetArr As Object
                        RetArr = GetHtmTableInfo("<CHEADER>", "</CHEADER>", vRetFileStr)
                        If Not IsNothing(RetArr(1)) Then
                            RetArr(1) = RetArr(1).Replace("border-left:medium none #000000; ", "border-left:1px solid;")
                            RetArr(1) = RetArr(1).Replace("border-right:medium none #000000;", "border-right:1px solid;")
                            If vcolspan > 1 Then
                                RetArr(1) = RetArr(1).Replace(" colspan=""3""", " colspan=""" & vcolspan & """")
                            Else
                                RetArr(1) = RetArr(1).Replace(" colspan=""3""", "")
                            End If
                            RetArr(1) = RetArr(1).Replace(" width=""562""", " width=""" & vRetTotChrCount & """")
                            vRetFileStr = RetArr(2) & RetArr(1) & RetArr(3)
                        End If
                    Catch ex As Exception
                    End Try
                    ' A positive GNLINESHEADER replaces the CHEADER block with that many <br>
                    ' tags, so a value of 2 puts "<br><br>" before the rest of the template.
                    If GSetupArr(GNLINESHEADER) > 0 Then
                        Dim RetObj As Object
                        RetObj = GetHtmTableInfo("<CHEADER>", "</CHEADER>", vRetFileStr)
                        If Not IsNothing(RetObj(2)) Then
                            Dim vMainStr As String = ""
                            For xx As Integer = 1 To GSetupArr(GNLINESHEADER)
                                vMainStr += "<br>"
                            Next
                            vRetFileStr = vMainStr
                            vRetFileStr += RetObj(2)
                            vRetFileStr += RetObj(3)
                        End If
                    End If
                    ' The header goes into OutStr now, while the body rows are rendered only when
                    ' the next customer starts.
                    OutStr += vRetFileStr
                    DataArr.Add(New Object() {"?rtitle?", GSetupArr(GDUETITLE)})
                    Dim BkDet As String = ""
                    ' The leading <br> is added only when the due detail text is non-empty, so the
                    ' bank lines start on a new line after it.
                    If chkBankDet.Checked Then
                        If GSetupArr(GDUEDETAIL) <> "" Then BkDet = "<br>"
                        BkDet += "Payment Deposit at :<br>"
                        BkDet += "Bank Name: <I><U>" & GSetupArr(GINVBNAME) & "</U></I>,"
                        BkDet += " A/c No.: <I><U>" & GSetupArr(GINVBACNO) & "</U></I>,"
                        BkDet += " IFS code: <I><U>" & GSetupArr(GINVBIFSC) & "</U></I>"
                    End If
                    ' Line breaks in the setup texts become <br> so they survive in HTML.
                    DataArr.Add(New Object() {"?rdet?", GSetupArr(GDUEDETAIL).Replace(vbCrLf, "<br>") & BkDet})
                    DataArr.Add(New Object() {"?dueremark?", GSetupArr(GDUEREMARK).Replace(vbCrLf, "<br>")})
                    DataArr.Add(New Object() {"?compname?", CompArr(CNAME)})
                    DataArr.Add(New Object() {"?gstno?", CompArr(CGSTNO)})
                    DataArr.Add(New Object() {"?cstate?", CompArr(CSTATEWITHCODE)})
                    DataArr.Add(New Object() {"?fulladdress?", RetCompanyAddress()})
                    DataArr.Add(New Object() {"?cgstno?", CurrGSTNO})
                    DataArr.Add(New Object() {"?csname?", CurrName})
                    DataArr.Add(New Object() {"?csfulladd?", RetPartyAddress(Tool.structY.Dr("PARTY"))})
                    DataArr.Add(New Object() {"?pdt?", SetDateInShowFormat(Tool.DateTodayStr)})
                    ' Stored upper-cased so the name comparison above ignores case.
                    BakCurr = UCase(CurrName)
                End If
                ' Columns: 0 bill date, 1 bill, 2 terms days, 3 amount, 4 cleared plus discount
                ' plus interest, 5 pending, 6 tax or empty, 7 due date, 8 GetDateDifference
                ' between due date and today.
                Dim ArrData(8) As Object
                Try
                    ArrData(7) = SetDateInShowFormat(Tool.structY.Dr("Due"))
                    ArrData(8) = GetDateDifference(Tool.structY.Dr("Due"), Tool.DateTodayStr, True)
                Catch
                End Try
                ArrData(0) = SetDateInShowFormat(Tool.structY.Dr("DATE"))
                ArrData(1) = Tool.structY.Dr("BILL")
                ArrData(2) = Tool.structY.Dr("TermsDays")
                ArrData(3) = Tool.structY.Dr("AMOUNT")
                ArrData(4) = Tool.structY.Dr("CLRAMT") + Tool.structY.Dr("DISCOUNT") + Tool.structY.Dr("Interest")
                ArrData(5) = Tool.structY.Dr("PENDAMT")
                If Tool.structY.Dr("CATEGORY").ToString = 3 Or Tool.structY.Dr("CATEGORY").ToString = 4 Then
                    ArrData(6) = Tool.structY.Dr("TAMT")
                Else
                    ArrData(6) = ""
                End If
                TransArr.Add(ArrData) 'Passing the parameters
                'Getting the direct Total and Group AC name amount
                TotArr(0) += Tool.structY.Dr("AMOUNT")
                TotArr(1) += Tool.structY.Dr("CLRAMT") + Tool.structY.Dr("DISCOUNT") + Tool.structY.Dr("Interest")
                TotArr(2) += Tool.structY.Dr("PENDAMT")
                If Tool.structY.Dr("CATEGORY").ToString = 3 Or Tool.structY.Dr("CATEGORY").ToString = 4 Then
                    TotArr(3) += Tool.structY.Dr("TAMT") 'Setting the Tax Grand total
                End If
            Loop
            ' When the loop ends, the last customer's header is in OutStr but its rows and
            ' placeholders remain in the ByRef arrays; they are not rendered here.
            DisposeCmd(Tool.structY.Cmd, Tool.structY.Dr, Nothing)
        Catch
            ' Any failure shows the message, releases the main reader and returns whatever OutStr
            ' held so far.
            MsgBox(Err.Description)
            DisposeCmd(Tool.structY.Cmd, Tool.structY.Dr, Nothing)
        End Try
        Return OutStr
    End Function

End Class
End Namespace
