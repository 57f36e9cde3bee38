' Builds an HTML receipt for one expenditure record selected in the grid and returns it as a
' string. The code loads a report template from disk and reads the expenditure row and its party
' row through two shared command/reader pairs. It then collects placeholder/value pairs, plus a
' row table for the item grid, and hands them to PrintReportArr to fill the template. Image cells
' in the header are either given a path or cut out, and the header table's width and colspan are
' adjusted to match. Both readers are disposed in the Finally block whatever happens.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel

Namespace ValriLio
Partial Public Class GExpenditure
    Inherits System.Windows.Forms.Form

#Region "PRINT FUNCTION "
    
    ''' <summary>
    ''' xRowId is a row index in DGrdLst, and its SRNO cell identifies the record. An empty string
    ''' comes back if anything fails before the template is loaded.
    ''' </summary>
    Private Function PrintReceiptNEW(ByVal xRowId As Integer) As String
        Dim RetStr = ""
        Try
            Dim intCnt As Int32 = 1
            ' Before reading, this clears the MARK flag on the GADVANCE row that shares this SRNO.
            DBQuery(structY.Con, "UPDATE GADVANCE SET [MARK] = FALSE WHERE SRNO = " & DGrdLst.Item(DgSRNO.Name, xRowId).Value, True, True, "")
            structY.Cmd = New OleDbCommand("SELECT * FROM GEXPENDITURE WHERE SRNO = ?", structY.Con)
            structY.Cmd.Parameters.AddWithValue("@SRNO", DGrdLst.Item(DgSRNO.Name, xRowId).Value)
            structY.Dr = structY.Cmd.ExecuteReader()
            ' The PARTY lookup on the next lines uses this reader's PARTY column, so the reader
            ' must stay on its row until the end of the method.
            structY.Dr.Read()

            structC.Cmd = New OleDbCommand("SELECT * FROM PARTY WHERE SRNO = ?", structC.Con)
            structC.Cmd.Parameters.AddWithValue("@SRNO", structY.Dr.Item("PARTY"))
            structC.Dr = structC.Cmd.ExecuteReader
            structC.Dr.Read()

            Dim retTbl As New ArrayList()
            Dim herTbl As New ArrayList()
            Dim arrDat As New ArrayList()

            Dim reportpath = "GEXPDET.HTML"
            ' filestr is a class-level field, so the template text stays held after the call.
            filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\GSTREPORT\" & reportpath)

            ' RetStr is still empty here, so the first branch keeps everything up to </body>. The
            ' other branch would add only the body content after a page break.
            If RetStr.Trim() = "" Then
                RetStr += filestr.Substring(0, filestr.IndexOf("</body>"))
            Else
                RetStr += vbCrLf & PAGEBREAK & vbCrLf & filestr.Substring(filestr.IndexOf("<body>") + 6, filestr.IndexOf("</body>") - (filestr.IndexOf("<body>") + 6))
            End If

            retTbl.Add(New Object() {"?compname?", CompArr(CNAME)})
            ' Each address part and its separator appears only when the part is non-empty. Email
            ' and website are shown only when an email exists.
            retTbl.Add(New Object() {"?fulladdress?", "<b>" & CompArr(CADD1) & IIf(CompArr(CADD1) <> "", ", ", "") & CompArr(CADD2) & IIf(CompArr(CADD1) <> "" Or CompArr(CADD2) <> "", "<br>", "") & CompArr(CAREA) & IIf(CompArr(CAREA) <> "", ", ", "") & CompArr(CCITY) & IIf(CompArr(CPIN) <> "", " - ", "") & CompArr(CPIN) & "</b>" & "<br>" & IIf(CompArr(CPHONE) <> "", "Phone : <b>" & CompArr(CPHONE) & "</b>", "") & IIf(CompArr(CMOBILE) <> "", " M)<b>" & CompArr(CMOBILE) & "</b>", "") & IIf(CompArr(CFAX) <> "", "  Fax :<b>" & CompArr(CFAX) & "</b>", "") & IIf(CompArr(CEMAIL) <> "", HtmlSpace(0) & HtmlSpace(0) & "e-Mail : <b>" & CompArr(CEMAIL) & "</b>" & IIf(CompArr(CWEBSITE) <> "", HtmlSpace(0) & HtmlSpace(0) & "Web :<b>" & CompArr(CWEBSITE) & "</b>", ""), "") & ""})
            retTbl.Add(New Object() {"?gstno?", CompArr(CGSTNO)})
            retTbl.Add(New Object() {"?cstate?", CompArr(CSTATEWITHCODE)})

            retTbl.Add(New Object() {"?extype?", IIf(OptFlag = OPTCAPITALEXPENDITURE, "C A P I T A L" & HtmlSpace(4), "") & "E X P E N D I T U R E"})
            ' xw and xc are the header table's pixel width and its colspan. Each removed image
            ' cell adds 64 to the width and takes 1 from the colspan.
            Dim xw = 562
            Dim xc = 3
            Dim atbl As Object

            ' A setting of 1, 2 or 3 selects one of the bundled images, and any higher value uses
            ' the custom path. A setting of 0 or less removes the whole <imgtd> section from the
            ' template.
            If GSetupArr(GINVIMG) > 0 Then
                retTbl.Add(New Object() {"?invimg?", IIf(GSetupArr(GINVIMG) = 1, BLANKREPORTPATH & "\CA.jpg", IIf(GSetupArr(GINVIMG) = 2, BLANKREPORTPATH & "\CS.jpg", IIf(GSetupArr(GINVIMG) = 3, BLANKREPORTPATH & "\AD.jpg", GSetupArr(GINVPATH))))})
            Else
                If GSetupArr(GINVIMG) > 0 Then retTbl.Add(New Object() {"?invimg?", IIf(GSetupArr(GINVIMG) = 1, BLANKREPORTPATH & "\CA.jpg", IIf(GSetupArr(GINVIMG) = 2, BLANKREPORTPATH & "\CS.jpg", IIf(GSetupArr(GINVIMG) = 3, BLANKREPORTPATH & "\AD.jpg", GSetupArr(GINVPATH))))})
                Try
                    xw = xw + 64 : xc = xc - 1
                    atbl = GetHtmTableInfo("<imgtd>", "</imgtd>", RetStr)
                    ' GetHtmTableInfo is used here as returning the section body at index 1 and
                    ' the text before and after it at indexes 2 and 3. Joining only 2 and 3
                    ' deletes the section.
                    If Not IsNothing(atbl(1)) Then RetStr = atbl(2) & atbl(3)
                Catch
                End Try
            End If

            Try
                ' The second image is shown only when its file exists. Otherwise its cell is
                ' removed in the same way.
                If My.Computer.FileSystem.FileExists(GSetupArr(GINVPATH1)) Then
                    retTbl.Add(New Object() {"?invimg1?", GSetupArr(GINVPATH1)})
                Else
                    xw = xw + 64 : xc = xc - 1
                    atbl = GetHtmTableInfo("<imgtd1>", "</imgtd1>", RetStr)
                    If Not IsNothing(atbl(1)) Then RetStr = atbl(2) & atbl(3)
                End If

                atbl = GetHtmTableInfo("<CHEADER>", "</CHEADER>", RetStr)
                If Not IsNothing(atbl(1)) Then
                    atbl(1) = atbl(1).Replace("border-left:medium none #000000; ", "border-left:1px solid;")
                    atbl(1) = atbl(1).Replace("border-right:medium none #000000;", "border-right:1px solid;")
                    ' Trace: with both images removed, xc = 3 - 1 - 1 = 1, so the colspan
                    ' attribute is dropped, and xw = 562 + 64 + 64 = 690.
                    If xc > 1 Then
                        atbl(1) = atbl(1).Replace(" colspan=""3""", " colspan=""" & xc & """")
                    Else
                        atbl(1) = atbl(1).Replace(" colspan=""3""", "")
                    End If

                    atbl(1) = atbl(1).Replace(" width=""562""", " width=""" & xw & """")
                    RetStr = atbl(2) & atbl(1) & atbl(3)
                End If
            Catch
            End Try

            retTbl.Add(New Object() {"?invno?", structY.Dr.Item("DOCNO")})
            retTbl.Add(New Object() {"?invdt?", DtDATE.SetDateInShowFormat(structY.Dr.Item("DOCDATE"), True)})
            ' Builds the party address as address lines, then "CITY:PIN", then the state followed
            ' by its code in brackets.
            Dim partyadd As String = structC.Dr.Item("add1") & "<BR>" & structC.Dr.Item("add2") & "<br>" & structC.Dr.Item("CITY") & ":" & structC.Dr.Item("PIN") & "<br> " & structC.Dr.Item("STATE").ToString() & " (" & GetStateCode(structC.Dr.Item("STATE")) & ")"
            Dim partgstno As String = structC.Dr.Item("GSTNO").ToString()
            ' When CLINK is positive, the customer name and tax number come from the expenditure
            ' row itself and the address is left blank. Otherwise they come from the party record.
            If structY.Dr.Item("CLINK") > 0 Then
                retTbl.Add(New Object() {"?csname?", structY.Dr.Item("CPARTYNM").ToString()})
                retTbl.Add(New Object() {"?csfulladd?", ""})
                retTbl.Add(New Object() {"?cgstno?", structY.Dr.Item("CGSTNO").ToString()})
            Else
                retTbl.Add(New Object() {"?csname?", structC.Dr.Item("name")})
                retTbl.Add(New Object() {"?csfulladd?", partyadd})
                retTbl.Add(New Object() {"?cgstno?", partgstno})
            End If

            ' The 13 slots match, in order, the 13 column placeholders listed in the INVREC entry
            ' below.
            Dim xTmp(12) As Object
            xTmp(0) = intCnt
            xTmp(1) = structY.Dr.Item("EXPENDNM").ToString()
            xTmp(2) = ""
            xTmp(3) = Transform(structY.Dr.Item("AMOUNT"), "99999999.999").Trim
            ' When BTYPE is 2, only the integrated tax columns are filled. Otherwise the rate is
            ' split evenly between the central and state columns, for example 18 becomes 9 and 9.
            If structY.Dr.Item("BTYPE") = 2 Then
                xTmp(4) = ""
                xTmp(5) = ""
                xTmp(6) = ""
                xTmp(7) = ""
                xTmp(8) = Transform(structY.Dr.Item("GSTRATE"), "999999.99")
                xTmp(9) = Transform(structY.Dr.Item("IAMT"), "9999999999.99")
            Else
                xTmp(4) = Transform(structY.Dr.Item("GSTRATE") / 2, "999999.99")
                xTmp(5) = Transform(structY.Dr.Item("CAMT"), "9999999999.99")
                xTmp(6) = Transform(structY.Dr.Item("GSTRATE") / 2, "999999.99")
                xTmp(7) = Transform(structY.Dr.Item("SAMT"), "9999999999.99")
                xTmp(8) = ""
                xTmp(9) = ""
            End If
            xTmp(10) = ""
            If structY.Dr.Item("CSAMT") > 0 Then xTmp(11) = Transform(structY.Dr.Item("CSAMT"), "9999999999.99") Else xTmp(11) = ""
            xTmp(12) = Transform(structY.Dr.Item("TOTAL"), "9999999999.99")

            herTbl.Add(xTmp)
            ' t is the index of the last grid row. It starts at 15 and drops by one for each line
            ' break after the first, counted across item names and the remark, but never below 1.
            Dim y As Integer, t As Integer = 15
            Dim tmpstr As String = ""
            Dim t11 As Integer = 0

            For y = 0 To herTbl.Count - 1
                tmpstr = herTbl(y)(1).ToString().ToLower()
                Do While tmpstr.IndexOf("<br>") > -1
                    t11 = t11 + 1
                    If t11 >= 2 And t > 1 Then t = t - 1
                    tmpstr = tmpstr.Substring(tmpstr.IndexOf("<br>") + 4)
                Loop
            Next

            tmpstr = structY.Dr.Item("Remark").ToString().Replace(vbCrLf, "<br>")

            ' t11 carries over from the item loop, so breaks in the remark and in item names share
            ' one count.
            Do While tmpstr.IndexOf("<br>") > -1
                t11 = t11 + 1
                If t11 >= 2 And t > 1 Then t = t - 1
                tmpstr = tmpstr.Substring(tmpstr.IndexOf("<br>") + 4)
            Loop

            ' Pads the grid with blank rows up to index t. Trace: one item and a remark with 3
            ' breaks gives t = 13, so 13 blank rows are added, making 14 rows in all.
            For y = herTbl.Count To t
                ReDim xTmp(12)
                PrintModule.afill(xTmp, "", 0)
                herTbl.Add(xTmp)
            Next
            ' INVREC pairs the row table with the placeholder that each column fills in the
            ' repeated row markup.
            retTbl.Add(New Object() {"INVREC", New Object() {herTbl, "?s?", "?part?", "?hc?", "?tval?", "?cgr?",
                    "?cga?", "?sgr?", "?sga?", "?igr?", "?iga?", "?csr?", "?csa?", "?tnet?"}})

            retTbl.Add(New Object() {"?ttval?", Transform(structY.Dr.Item("AMOUNT"), "9999999999.99")})
            If structY.Dr.Item("BTYPE") = 2 Then
                retTbl.Add(New Object() {"?tcg?", ""})
                retTbl.Add(New Object() {"?tsg?", ""})
                retTbl.Add(New Object() {"?tig?", Transform(structY.Dr.Item("IAMT"), "9999999999.99")})
            Else
                retTbl.Add(New Object() {"?tcg?", Transform(structY.Dr.Item("CAMT"), "9999999999.99")})
                retTbl.Add(New Object() {"?tsg?", Transform(structY.Dr.Item("SAMT"), "9999999999.99")})
                retTbl.Add(New Object() {"?tig?", ""})
            End If

            If structY.Dr.Item("CSAMT") > 0 Then retTbl.Add(New Object() {"?tcs?", Transform(structY.Dr.Item("CSAMT"), "9999999999.99")}) Else retTbl.Add(New Object() {"?tcs?", ""})
            retTbl.Add(New Object() {"?tnet?", Transform(structY.Dr.Item("TOTAL"), "9999999999.99")})
            retTbl.Add(New Object() {"?wordamt?", ConvAmtInWord(CDbl(structY.Dr.Item("TOTAL")))})
            ' A positive round-off is printed above the total. A zero or negative value shows only
            ' the total.
            If structY.Dr.Item("Rndoff") > 0 Then retTbl.Add(New Object() {"?totamt?", "Rnd off : " & Transform(structY.Dr.Item("Rndoff"), "99.99") & "<BR>" & Transform(structY.Dr.Item("TOTAL"), "9999999999.99")}) Else retTbl.Add(New Object() {"?totamt?", Transform(structY.Dr.Item("TOTAL"), "9999999999.99")})
            retTbl.Add(New Object() {"?rem?", structY.Dr.Item("Remark").ToString().Replace(vbCrLf, "<br>")})
            ' Every placeholder added to retTbl must be in the list before this single
            ' substitution pass.
            RetStr = PrintReportArr(retTbl, RetStr)

        Catch ex As Exception
            ' On any failure the message is shown and RetStr is returned as it stood, which may be
            ' empty or an unfilled template.
            MsgBox(Err.Description)
        Finally
            ' Runs on both success and failure and releases the commands and readers of both
            ' shared structures.
            DisposeCmd(structC.Cmd, structC.Dr, Nothing)
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        End Try
        Return RetStr

    End Function

#End Region

End Class
End Namespace
