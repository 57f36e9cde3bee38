''' <summary>
''' Turns income-tax return data into CSV files, strings and database rows.
''' CreateReturnStatusCSVFile writes a summary CSV from a collection of return records, plus one
''' activity CSV per assessment year. GetReturnStatus reads such a summary back and picks the row
''' for Tool.AssYear as a five-field string. UpdateAssStatus writes that string into ReturnDet
''' through the StructY, StructA and StructM connections. GetRefundStatus cuts refund amounts and a
''' date out of a text file into a four-field string, which UpdateAssStatus stores when called with
''' "REFUND"; GetEVerify, GetEVerifyStr and GetRWStatus turn codes into numbers or labels along the
''' way. The methods take the current assessee from Tool (AssId, AssYear, AssPAN) rather than from
''' parameters, so those must be set first, and many errors are shown in message boxes or swallowed
''' instead of being raised.
''' </summary>
Module ReturnStatus
    ''' <summary>
    ''' Returns "form,ack no,filing date,filing type,status" for a data row whose A.Y. column equals
    ''' Tool.AssYear, or an empty string when no row matches or the file cannot be read. The first
    ''' row is read as a header and only fixes column positions, so the column order of the file may
    ''' vary. Which of several matching rows wins depends on xRType, as traced below; the five
    ''' fields come out in the order UpdateAssStatus reads when given five columns.
    ''' </summary>
    Public Function GetReturnStatus(ByVal xRetPath As String, Optional ByVal xRType As String = "") As String
        Dim xAssStatus As String = ""

        ' Set when the matched row's status is "57" under the default xRType. It keeps the row
        ' scan running, so that a later row for the same year can replace the result.
        Dim xRefundExists As Boolean = False

        Try
            Dim xReturnTxt As String = My.Computer.FileSystem.ReadAllText(xRetPath)
            Dim xVal As String = ""
            Dim xValCols() As String

            ' Column indexes for year, form, ack no, filing date, filing type and status, in that
            ' order. A column missing from the header stays at 0, so its value is then read from
            ' the first column. For the header written by CreateReturnStatusCSVFile this array
            ' becomes {1, 2, 7, 3, 4, 8}.
            Dim xVals As Integer() = New Integer(5) {}

            Dim xRows() As String = xReturnTxt.Split(vbCrLf)

            xAssStatus = ""

            For i = 0 To xRows.Length - 1
                Try
                    xValCols = Split(xRows(i), ",")
                    If i = 0 Then
                        For j = 0 To xValCols.Length - 1
                            ' Header names are compared with all spaces removed and upper-cased,
                            ' so " Filing Date" and "FilingDate" both match, and the "Filling"
                            ' spellings are accepted as well.
                            Select Case xValCols(j).Trim.Replace(" ", "").ToUpper
                                Case "A.Y", "A.Y."
                                    xVals(0) = j
                                Case "ITR/Form".ToUpper
                                    xVals(1) = j
                                Case "Ack.No.".ToUpper
                                    xVals(2) = j
                                Case "FillingDate".ToUpper, "FilingDate".ToUpper
                                    xVals(3) = j
                                Case "FillingType".ToUpper, "FilingType".ToUpper
                                    xVals(4) = j
                                Case "Status".ToUpper
                                    xVals(5) = j
                            End Select
                        Next
                    Else
                        For j = 0 To xValCols.Length - 1
                            ' Values are trimmed because the summary writer puts ", " between
                            ' fields. "?crlf?" is turned back into a line break, reversing the
                            ' escaping applied when activity text was written.
                            xVal = xValCols(j).Trim.Replace("?crlf?", vbCrLf)

                            ' Only the year column can trigger a match; the other five values are
                            ' then taken straight from their mapped columns of the same row. A row
                            ' shorter than any mapped index throws, which is handled per row
                            ' below.
                            If xVals(0) = j Then
                                If xVal = Tool.AssYear Then
                                    xAssStatus = ""
                                    xAssStatus += xValCols(xVals(1)).Trim + ","
                                    xAssStatus += xValCols(xVals(2)).Trim + ","
                                    xAssStatus += xValCols(xVals(3)).Trim + ","
                                    xAssStatus += xValCols(xVals(4)).Trim + ","
                                    xAssStatus += xValCols(xVals(5)).Trim

                                    ' With the default xRType, a matching row whose status is not
                                    ' "57" ends the column loop and, through the check after the
                                    ' Try, the row scan too, so that row is returned. A "57" row
                                    ' is kept but scanning goes on, so a later row for the same
                                    ' year overrides it; if none follows, the "57" row is
                                    ' returned.
                                    If xRType = "" Then
                                        If xValCols(xVals(5)).Trim <> "57" Then
                                            xRefundExists = False
                                            Exit For
                                        Else
                                            xRefundExists = True
                                        End If

                                    ElseIf xRType = "O" Then
                                        ' For "O" only an original filing (type ORIGINAL or O) may
                                        ' stay as the result, and any other filing type clears it
                                        ' so the scan moves to the next row. xRefundExists is
                                        ' never set on this path, so a kept original row ends the
                                        ' scan whatever its status. xRType values other than ""
                                        ' and "O" keep the first matching row.
                                        Try
                                            If xValCols(xVals(4)).ToString.Trim.ToUpper = "ORIGINAL" Or xValCols(xVals(4)).ToString.Trim.ToUpper = "O" Then
                                                If xValCols(xVals(5)).Trim <> "57" Then
                                                    Exit For

                                                End If
                                            Else
                                                xAssStatus = ""

                                            End If
                                        Catch ex As Exception

                                        End Try
                                    End If
                                End If
                            End If
                        Next
                    End If
                Catch ex As Exception
                    ' A malformed row only raises this message; scanning carries on with the next
                    ' row.
                    MsgBox("ERR 201 : " + Err.Description, MsgBoxStyle.Exclamation,
                           "ONLINE EASYOFFICE TOOL")
                End Try

                ' Ends the scan at the first row that leaves a result without the "57" flag set.
                If xAssStatus <> "" Then
                    If Not xRefundExists Then
                        Exit For
                    End If
                End If
            Next
        Catch ex As Exception
            ' A missing or unreadable file ends up here, and the method then returns an empty
            ' string.
            MsgBox("ERR 202 : " + Err.Description, MsgBoxStyle.Exclamation,
                   "ONLINE EASYOFFICE TOOL")
        End Try

        Return xAssStatus
    End Function
    ''' <summary>
    ''' Builds "date,total refund,principal,interest" from one line of a text file, the order
    ''' UpdateAssStatus reads as columns 0 to 3 in its REFUND branch. The result is only assigned at
    ''' the very end. So a missing file, no suitable line, or an error that reaches the outer
    ''' handler all give an empty string.
    ''' </summary>
    Public Function GetRefundStatus(ByVal xRetPath As String, Optional ByVal xRType As String = "") As String
        Dim xRetStatus As String = ""
        Dim xRType1Pos As Integer
        Dim xRType2Pos As Integer
        Dim xRType3Pos As Integer
        Dim xCdPos As Integer
        ' Amounts default to 0, and that is what is reported when a label is absent or its value
        ' cannot be cut out.
        Dim xRefund1 As Double = 0.0#
        Dim xRefund2 As Double = 0.0#
        Dim xRefund3 As Double = 0.0#
        Dim xRefDt As String = ""
        ' True when the chosen line came from the orderDt: search; only then is the date looked up
        ' again in a separate clearanceDt: line.
        Dim xAckDtExists As Boolean = False

        Try
            If My.Computer.FileSystem.FileExists(xRetPath) Then
                Dim xReturnTxt As String = My.Computer.FileSystem.ReadAllText(xRetPath)

                ' Double quotes are stripped first, so labels and values are matched and cut as
                ' plain text; for example "refundAmt":1500 becomes refundAmt:1500.
                xReturnTxt = xReturnTxt.Replace(Chr(34), "")

                Dim xRows As Array = xReturnTxt.Split(vbCrLf)

                xReturnTxt = ""

                For i = 0 To xRows.Length - 1
                    ' A line holding orderDt: is preferred. IndexOf > 0 means a label at the very
                    ' start of a line counts as not found, a test used for every search in this
                    ' method.
                    If xRows(i).indexof("orderDt:") > 0 Then
                        xReturnTxt = xRows(i)
                        xAckDtExists = True
                        Exit For
                    End If
                Next

                ' Without an orderDt: line, the first line holding clearanceDt: is used instead.
                If xReturnTxt = "" Then
                    For i = 0 To xRows.Length - 1
                        If xRows(i).indexof("clearanceDt:") > 0 Then
                            xReturnTxt = xRows(i)
                            Exit For
                        End If
                    Next
                End If

                If xReturnTxt.Trim <> "" Then
                    ' The chosen line is only read if it also mentions refundAmt or the TIN-NSDL
                    ' website phrase; otherwise the result stays empty.
                    If xReturnTxt.IndexOf("TIN-NSDL website") > 0 Or xReturnTxt.IndexOf("refundAmt") > 0 Then
                        ' The principal comes from "Principal Amount:", whose search needs two
                        ' spaces after the colon, or else from computedRefndAmt:.
                        xRType1Pos = xReturnTxt.IndexOf("Principal Amount:  ")

                        If xRType1Pos > 0 Then
                            Try
                                xRType1Pos += "Principal Amount:".Length
                                ' Mid is 1-based, so Pos + 1 starts just after the label, and the
                                ' length runs up to the next "?". If no "?" follows, IndexOf gives
                                ' -1, the length turns negative and Mid throws, so the catch
                                ' retries up to the next comma. Val reads only the leading number
                                ' and skips the spaces left after the label, so "Principal Amount:
                                ' 1500?..." gives 1500.
                                xRefund1 = Val(Mid(xReturnTxt, xRType1Pos + 1, xReturnTxt.IndexOf("?", xRType1Pos) - xRType1Pos))
                            Catch ex11 As Exception
                                Try
                                    xRefund1 = Val(Mid(xReturnTxt, xRType1Pos + 1, xReturnTxt.IndexOf(",", xRType1Pos) - xRType1Pos))
                                Catch ex12 As Exception

                                End Try
                            End Try

                        Else
                            xRType1Pos = xReturnTxt.IndexOf("computedRefndAmt:")
                            If xRType1Pos > 0 Then
                                Try
                                    xRType1Pos += "computedRefndAmt:".Length
                                    ' Same cutting rule as above. For example
                                    ' "computedRefndAmt:1500,interAmt:60?" cuts to
                                    ' "1500,interAmt:60", and Val stops at the comma, giving 1500.
                                    xRefund1 = Val(Mid(xReturnTxt, xRType1Pos + 1, xReturnTxt.IndexOf("?", xRType1Pos) - xRType1Pos))
                                Catch ex11 As Exception
                                    Try
                                        xRefund1 = Val(Mid(xReturnTxt, xRType1Pos + 1, xReturnTxt.IndexOf(",", xRType1Pos) - xRType1Pos))
                                    Catch ex12 As Exception

                                    End Try
                                End Try

                            End If
                        End If

                        ' Interest is read the same way, from "Interest on Refund:" or else from
                        ' interAmt:.
                        xRType2Pos = xReturnTxt.IndexOf("Interest on Refund:")

                        If xRType2Pos > 0 Then
                            Try
                                xRType2Pos += "Interest on Refund:".Length
                                xRefund2 = Val(Mid(xReturnTxt, xRType2Pos + 1, xReturnTxt.IndexOf("?", xRType2Pos) - xRType2Pos))
                            Catch ex21 As Exception
                                Try
                                    xRefund2 = Val(Mid(xReturnTxt, xRType2Pos + 1, xReturnTxt.IndexOf(",", xRType2Pos) - xRType2Pos))
                                Catch ex12 As Exception

                                End Try
                            End Try

                        Else
                            xRType2Pos = xReturnTxt.IndexOf("interAmt:")
                            If xRType2Pos > 0 Then
                                Try
                                    xRType2Pos += "interAmt:".Length
                                    xRefund2 = Val(Mid(xReturnTxt, xRType2Pos + 1, xReturnTxt.IndexOf("?", xRType2Pos) - xRType2Pos))
                                Catch ex21 As Exception
                                    Try
                                        xRefund2 = Val(Mid(xReturnTxt, xRType2Pos + 1, xReturnTxt.IndexOf(",", xRType2Pos) - xRType2Pos))
                                    Catch ex12 As Exception

                                    End Try
                                End Try

                            End If
                        End If

                        xRType3Pos = xReturnTxt.IndexOf("Total Refund:")

                        ' On either side of this test, the total refund is read from the value
                        ' after refundAmt:. It runs up to the next line break, or to the end of
                        ' the line when none follows.
                        If xRType1Pos > 0 Or xRType2Pos > 0 Or xRType3Pos > 0 Then

                            xRType3Pos = xReturnTxt.IndexOf("refundAmt:")
                            If xRType3Pos > 0 Then
                                Try
                                    xRType3Pos += "refundAmt:".Length
                                    ' When no line break follows the label, IndexOf returns -1 and
                                    ' the Else path reads to the end of the line. Val again keeps
                                    ' only the leading number, so any fields after it are ignored.
                                    If xReturnTxt.IndexOf(vbCrLf, xRType3Pos) > 0 Then
                                        xRefund3 = Val(Mid(xReturnTxt, xRType3Pos + 1, xReturnTxt.IndexOf(vbCrLf, xRType3Pos) - xRType3Pos))
                                    Else
                                        xRefund3 = Val(Mid(xReturnTxt, xRType3Pos + 1))
                                    End If
                                Catch ex12 As Exception

                                End Try

                            End If
                        Else
                            xRType3Pos = xReturnTxt.IndexOf("refundAmt:")

                            If xRType3Pos > 0 Then
                                Try
                                    xRType3Pos += "refundAmt:".Length
                                    If xReturnTxt.IndexOf(vbCrLf, xRType3Pos) > 0 Then
                                        xRefund3 = Val(Mid(xReturnTxt, xRType3Pos + 1, xReturnTxt.IndexOf(vbCrLf, xRType3Pos) - xRType3Pos))
                                    Else
                                        xRefund3 = Val(Mid(xReturnTxt, xRType3Pos + 1))


                                    End If
                                Catch ex12 As Exception

                                End Try

                            End If
                        End If

                        ' The date is cut like the amounts, up to "?" or else a comma, but without
                        ' Val, so the raw text is kept. orderDt: is used only when clearanceDt: is
                        ' absent from this line and the line came from the orderDt: search.
                        xCdPos = xReturnTxt.IndexOf("clearanceDt:")

                        If xCdPos > 0 Then
                            Try
                                xCdPos += "clearanceDt:".Length
                                xRefDt = Mid(xReturnTxt, xCdPos + 1, xReturnTxt.IndexOf("?", xCdPos) - xCdPos)
                            Catch ex12 As Exception
                                Try
                                    xRefDt = Mid(xReturnTxt, xCdPos + 1, xReturnTxt.IndexOf(",", xCdPos) - xCdPos)
                                Catch ex13 As Exception

                                End Try
                            End Try

                        Else
                            If xAckDtExists Then
                                xCdPos = xReturnTxt.IndexOf("orderDt:")

                                If xCdPos > 0 Then
                                    Try
                                        xCdPos += "orderDt:".Length
                                        xRefDt = Mid(xReturnTxt, xCdPos + 1, xReturnTxt.IndexOf("?", xCdPos) - xCdPos)
                                    Catch ex21 As Exception
                                        Try
                                            xRefDt = Mid(xReturnTxt, xCdPos + 1, xReturnTxt.IndexOf(",", xCdPos) - xCdPos)
                                        Catch ex22 As Exception

                                        End Try
                                    End Try

                                End If
                            End If
                        End If

                        ' The line is now chosen again. When the data came from an orderDt: line,
                        ' a separate clearanceDt: line carrying the same refund markers overrides
                        ' the date taken above, so a clearance date wins over an order date.
                        xReturnTxt = ""

                        If xAckDtExists Then
                            For i = 0 To xRows.Length - 1
                                If xRows(i).indexof("clearanceDt:") > 0 Then
                                    xReturnTxt = xRows(i)
                                    Exit For
                                End If
                            Next
                        End If

                        If xReturnTxt.Trim <> "" Then
                            If xReturnTxt.IndexOf("TIN-NSDL website") > 0 Or xReturnTxt.IndexOf("refundAmt") > 0 Then

                                xCdPos = xReturnTxt.IndexOf("clearanceDt:")

                                If xCdPos > 0 Then
                                    Try
                                        xCdPos += "clearanceDt:".Length
                                        xRefDt = Mid(xReturnTxt, xCdPos + 1, xReturnTxt.IndexOf("?", xCdPos) - xCdPos)
                                    Catch ex211 As Exception
                                        Try
                                            xRefDt = Mid(xReturnTxt, xCdPos + 1, xReturnTxt.IndexOf(",", xCdPos) - xCdPos)
                                        Catch ex212 As Exception

                                        End Try
                                    End Try

                                End If
                            End If
                        End If

                        ' Date texts longer than 20 characters are reformatted through the two
                        ' DateTool calls, and shorter ones go out as cut. An amount that was never
                        ' found is written as 0.
                        If xRefDt.Trim.Length > 20 Then
                            xRetStatus = DateTool.GetDateInEntryFormat(DateTool.GetDateStrInSysFormat(xRefDt.Trim, False), True, False) & "," & xRefund3 & "," & xRefund1 & "," & xRefund2
                        Else
                            xRetStatus = xRefDt.Trim() & "," & xRefund3 & "," & xRefund1 & "," & xRefund2
                        End If
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
        Return xRetStatus
    End Function

    ''' <summary>
    ''' Writes a parsed return or refund string into the database. It returns "ITR " plus the form
    ''' for a non-refund update that passes its checks, and an empty string otherwise, including on
    ''' every REFUND call. "REFUND" expects GetRefundStatus's four fields; any other xRType expects
    ''' GetReturnStatus's five, and "O" stores them as the previous filing. xEVerify is a GetEVerify
    ''' code and is saved together with its GetEVerifyStr label.
    ''' </summary>
    Public Function UpdateAssStatus(ByVal xRetDet As String, Optional ByVal xRType As String = "", Optional ByVal xEVerify As Integer = 0) As String
        Dim xAssStatus As String = ""
        Dim xCols() As String
        Dim xEVStr As String = GetEVerifyStr(xEVerify)

        If Not xRetDet.Trim = "" Then
            xCols = Split(xRetDet, ",")

            If xRType = "REFUND" Then
                Try
                    If StructY.Con.State = ConnectionState.Open Then
                        ' Only the ReturnDet rows of Tool.AssId are touched: Refund is set to 0,
                        ' and RecAmt, IntRecAmt and RPRINAMT take the total, interest and
                        ' principal. Str(Val(...)) writes a non-numeric field as 0 and gives a
                        ' dot-decimal literal, so "1500.5" becomes " 1500.5".
                        DBQuery(StructY.Con, "UPDATE ReturnDet SET RefDt = #" & DateTool.GetDateStrInSysFormat(xCols(0), True) & "#,Refund = 0,RecAmt = " & Str(Val(xCols(1))) & ",IntRecAmt = " & Str(Val(xCols(3))) & " WHERE ASSID = " & Tool.AssId, True)
                        ' The date is also kept as text in RefDtT, left blank when DateTool
                        ' reports a blank date. Single quotes are doubled so the text stays inside
                        ' its SQL literal.
                        DBQuery(StructY.Con, "UPDATE ReturnDet SET RefDtT= '" & IIf(DateTool.IsBlankDate(xCols(0)), "", xCols(0).Replace("'", "''")) & "'  WHERE ASSID = " & Tool.AssId, False)
                        DBQuery(StructY.Con, "UPDATE ReturnDet SET RPRINAMT= " & Str(Val(xCols(2))) & "  WHERE ASSID = " & Tool.AssId, False)

                    Else
                        MsgBox("ERR 302REF. Year Connection not open !")
                    End If
                Catch ex As Exception
                    MsgBox("ERR 303REF." + Err.Description, MsgBoxStyle.Exclamation, "ONLINE EASYOFFICE TOOL")
                End Try
            Else
                ' Exactly five fields are required, which is the shape GetReturnStatus returns.
                ' Any other count, a blank date or an empty ack number makes the call do nothing
                ' and return an empty string.
                If xCols.Length = 5 Then
                    If Not DateTool.IsBlankDate(xCols(2)) And Not xCols(1).Trim = "" Then
                        Try
                            xAssStatus = "ITR " + xCols(0).ToString
                        Catch ex As Exception

                        End Try

                        Try
                            If StructY.Con.State = ConnectionState.Open Then

                                ' With Tool.isAccountFlag set, the updates are narrowed by CYEAR =
                                ' Tool.AssYear as well as ASSID.
                                Dim xWhereCd As String = "ASSID = " & Tool.AssId

                                If Tool.isAccountFlag Then
                                    xWhereCd = "ASSID=" & Tool.AssId & " AND CYEAR=" & Tool.AssYear
                                End If

                                ' Quotes are doubled in the ack number and form because both are
                                ' placed inside quoted SQL literals below.
                                Dim xAckNo As String = xCols(1).Trim.Replace("'", "''")
                                Dim xItrNo As String = xCols(0).ToString.Replace("'", "''")

                                ' For "O" the filing is only stored as the previous submission
                                ' (date and ack number); none of the filing-status columns below
                                ' are changed.
                                If xRType = "O" Then
                                    DBQuery(StructY.Con, "UPDATE ReturnDet Set PrevSubDt=#" + DateTool.GetDateStrInSysFormat(xCols(2).Trim, True) + "#, PrevRecNo = '" + xAckNo + "' WHERE " + xWhereCd, False)
                                    DBQuery(StructY.Con, "UPDATE ReturnDet SET PrevSubDt1='" + DateTool.SetDateInSaveFormat(xCols(2).Trim, False) + "' WHERE " + xWhereCd, False)

                                Else
                                    ' Original (ORIGINAL or O) and rectification (RECTIFICATION or
                                    ' T) filings map to RetMethod 0, and any other filing type,
                                    ' such as "R", maps to 1.
                                    Dim xRetMethod As Integer = IIf(xCols(3).Trim.ToUpper = "ORIGINAL" Or xCols(3).Trim.ToUpper = "O" Or xCols(3).Trim.ToString.ToUpper = "RECTIFICATION" Or xCols(3).Trim.ToUpper = "T", 0, 1)
                                    Try
                                        ' The same submission goes into two sets of columns,
                                        ' RetSubDt/RetAckNo and ERetDt/ERefNo, each with
                                        ' FileStatus 3 and DigSign 1. The status text,
                                        ' verification mode and text-format dates follow in
                                        ' separate statements.
                                        DBQuery(StructY.Con, "UPDATE ReturnDet SET RetSubDt = #" & DateTool.GetDateStrInSysFormat(xCols(2).Trim, True) & "#, RetAckNo = '" & xAckNo & "', FileStatus = 3, RetMethod = " & xRetMethod & ", DigSign = 1, ITRNO = 'ITR " & xItrNo & "'" & " WHERE " & xWhereCd, False)
                                        DBQuery(StructY.Con, "UPDATE ReturnDet SET ERetDt = #" & DateTool.GetDateStrInSysFormat(xCols(2).Trim, True) & "#,ERefNo = '" & xAckNo & "',ESubmt = 0,FileStatus = 3,RetMethod = " & xRetMethod & ",DigSign = 1, ITRNO = 'ITR " & xItrNo & "'" & " WHERE " & xWhereCd, False)

                                        ' RWSTATUS gets the description GetRWStatus finds for the
                                        ' status code, or the code itself when ITRSTATUS.lst has
                                        ' no entry for it.
                                        DBQuery(StructY.Con, "UPDATE ReturnDet SET RWSTATUS = '" + GetRWStatus(xCols(4)) + "'" + " WHERE " + xWhereCd, False)

                                        DBQuery(StructY.Con, "UPDATE ReturnDet SET RetThrough = " & xEVerify & ", RetThroughT = '" & xEVStr & "'" & " WHERE " & xWhereCd, False)
                                        DBQuery(StructY.Con, "UPDATE ReturnDet SET RetSubDt1='" + DateTool.SetDateInSaveFormat(xCols(2).Trim, False) + "',ERetDt1 = '" + DateTool.SetDateInSaveFormat(xCols(2).Trim, False) + "' WHERE " + xWhereCd, False)

                                        ' The StructA statements repeat the StructY ones but carry
                                        ' no WHERE clause, so they set every ReturnDet row reached
                                        ' through that connection. Their errors are swallowed, so
                                        ' they cannot stop the StructM update that follows.
                                        If Tool.AssId > 0 And Tool.StructAOpenFlag Then
                                            Try
                                                If StructA.Con.State = ConnectionState.Open Then
                                                    DBQuery(StructA.Con, "UPDATE ReturnDet SET RetSubDt = #" & DateTool.GetDateStrInSysFormat(xCols(2).Trim, True) & "#, RetAckNo = '" & xAckNo & "', FileStatus = 3, RetMethod = " & xRetMethod & ", DigSign = 1, ITRNO = 'ITR " & xItrNo & "'", False)
                                                    DBQuery(StructA.Con, "UPDATE ReturnDet SET ERetDt = #" & DateTool.GetDateStrInSysFormat(xCols(2).Trim, True) & "#,ERefNo = '" & xAckNo & "',ESubmt = 0,FileStatus = 3,RetMethod = " & xRetMethod & ",DigSign = 1, ITRNO = 'ITR " & xItrNo & "'", False)
                                                    DBQuery(StructA.Con, "UPDATE ReturnDet SET RWSTATUS = '" + GetRWStatus(xCols(4)) + "'", False)
                                                    DBQuery(StructA.Con, "UPDATE ReturnDet SET RetThrough = " & xEVerify & ", RetThroughT = '" & xEVStr & "'", False)
                                                    DBQuery(StructA.Con, "UPDATE ReturnDet SET RetSubDt1='" + DateTool.SetDateInSaveFormat(xCols(2).Trim, False) + "', ERetDt1='" + DateTool.SetDateInSaveFormat(xCols(2).Trim, False) + "'", False)
                                                End If
                                            Catch ex As Exception

                                            End Try
                                        End If

                                        ' Guarded only by StructMOpenFlag. AssStatusITD in
                                        ' ASSMNTDET receives the same description as RWSTATUS, for
                                        ' Tool.AssId.
                                        If StructMOpenFlag Then
                                            DBQuery(StructM.Con, "UPDATE ASSMNTDET SET AssStatusITD = '" & GetRWStatus(xCols(4)) & "' WHERE ASSID=" & Tool.AssId, False)
                                        End If
                                        ' Reached only when no statement in this block threw; the
                                        ' first exception skips the remaining statements and shows
                                        ' ERR 302.
                                        EtaxOLApi.Logger("Return status updated successfully ...")
                                    Catch ex As Exception
                                        MsgBox("ERR 302." + Err.Description)
                                    End Try
                                End If
                            Else
                                MsgBox("ERR 302A. Year Connection not open !")
                            End If
                        Catch ex As Exception
                            MsgBox("ERR 303." + Err.Description)
                        End Try
                    End If
                End If
            End If
        End If

        Return xAssStatus
    End Function

    ''' <summary>
    ''' Maps the verification mode named after modeEVrf: in a text file to 1 (DSC), 2 (EVC or BAC),
    ''' 3 (OTP) or 4 (ITRV). Anything else, or no label at all, gives 0. The file read sits outside
    ''' any Try, so a missing or unreadable file raises an exception to the caller.
    ''' </summary>
    Public Function GetEVerify(ByVal xFPath As String) As Integer
        Dim xEVerify As Integer = 0
        Dim xVerifStr As String = ""
        Dim xCodePos As Integer = 0
        Dim xFContent As String = My.Computer.FileSystem.ReadAllText(xFPath)

        If Not xFContent.Trim = "" Then
            xCodePos = xFContent.IndexOf("modeEVrf:")

            If xCodePos > 0 Then
                Try
                    xCodePos += "modeEVrf:".Length
                    ' The value is cut up to the next comma first, or up to the next "?" when no
                    ' comma follows. A failed cut leaves the string empty, which maps to 0.
                    xVerifStr = Mid(xFContent, xCodePos + 1, xFContent.IndexOf(",", xCodePos) - xCodePos)
                Catch ex As Exception
                    Try
                        xVerifStr = Mid(xFContent, xCodePos + 1, xFContent.IndexOf("?", xCodePos) - xCodePos)
                    Catch ex2 As Exception

                    End Try
                End Try
            End If
        End If

        Select Case xVerifStr
            Case "DSC"
                xEVerify = 1
            Case "EVC", "BAC"
                xEVerify = 2
            Case "OTP"
                xEVerify = 3
            Case "ITRV"
                xEVerify = 4
            Case Else
                xEVerify = 0
        End Select

        ' Fallback for a cut that picked up extra text. For example "modeEVrf:EVC?x,..." cuts to
        ' "EVC?x", which matches no case, but the substring test still finds "modeEVrf:EVC" and
        ' gives 2. DSC is tested first when several labels appear.
        If xEVerify = 0 Then
            Try
                If xFContent.IndexOf("modeEVrf:DSC") > 0 Then
                    xEVerify = 1
                ElseIf xFContent.IndexOf("modeEVrf:EVC") > 0 Or xFContent.IndexOf("modeEVrf:BAC") > 0 Then
                    xEVerify = 2
                ElseIf xFContent.IndexOf("modeEVrf:OTP") > 0 Then
                    xEVerify = 3
                ElseIf xFContent.IndexOf("modeEVrf:ITRV") > 0 Then
                    xEVerify = 4
                End If
            Catch ex As Exception

            End Try
        End If

        Return xEVerify
    End Function

    ''' <summary>
    ''' Gives the label UpdateAssStatus saves as RetThroughT for each GetEVerify code. Codes outside
    ''' 1 to 4, including 0, give an empty string.
    ''' </summary>
    Public Function GetEVerifyStr(ByVal xEVCode As Integer) As String
        Dim xEVStr As String = ""

        Try
            Select Case xEVCode
                Case 1
                    xEVStr = "DIGITAL SIGNATURE"
                Case 2
                    xEVStr = "ELECTRONIC VERIFICATION CODE (EVC)"
                Case 3
                    xEVStr = "AADHAR NUMBER"
                Case 4
                    xEVStr = "PHYSICAL ITR-V"
                Case Else
                    xEVStr = ""
            End Select
        Catch ex As Exception

        End Try
        Return xEVStr
    End Function

    ''' <summary>
    ''' Writes a summary CSV with one line per return record, plus an activity CSV per assessment
    ''' year, under Tool.ASSRSTATUSPATH. Returns a four-element array: 1 is the summary path, 2 is
    ''' the activity path for Tool.AssYear (empty if that year is not seen), and 3 is an ArrayList
    ''' with one entry per new year. Element 0 is not set. Each entry starts with year, filing type,
    ''' ack no and ack date, and gains "Y" once its file is started. Records are late-bound and read
    ''' by key.
    ''' </summary>
    Public Function CreateReturnStatusCSVFile(ByVal xRetArr) As Array
        ' The summary path has no year in it, so each call replaces the same summary for the
        ' assessee. The per-year activity path is rebuilt for each record below.
        Dim xRSPath = Tool.ASSRSTATUSPATH & "\" & "ITDetail_" & Tool.AssPAN & "_" & "1" & "_" & Tool.AssId & ".csv"
        Dim xRSFPath = Tool.ASSRSTATUSPATH & "\" & "ITDetail_" & Tool.AssPAN & "_" & Tool.AssYear & "_" & "1" & "_" & Tool.AssId & ".csv"
        Dim xFichPath = Tool.ASSRSTATUSPATH & "\" & "ITDetail_" & Tool.AssPAN & "_" & Tool.AssYear & "_" & "2" & "_" & Tool.AssId & ".csv"

        Dim xRetDetArr(3)
        Dim xActivityStr As String = ""
        ' Holds the state of the replacement rule described further down; xReturnYear keeps the
        ' year of the latest new entry whose status was "57".
        Dim xReturnExists As Integer = 0
        Dim xReturnYear As String = ""
        xRetDetArr(1) = ""
        xRetDetArr(2) = ""
        xRetDetArr(3) = New ArrayList

        Try
            Try
                ' The summary is deleted and rewritten with a header, so each call starts it
                ' fresh. The header names are what GetReturnStatus matches to find its columns.
                If My.Computer.FileSystem.FileExists(xRSPath) Then
                    My.Computer.FileSystem.DeleteFile(xRSPath)
                End If
            Catch ex8 As Exception
                MsgBox(Err.Description, MsgBoxStyle.Information, "EASYOFFICE ONLINE TOOL")
            End Try

            My.Computer.FileSystem.WriteAllText(xRSPath, "PAN, A.Y., ITR/Form, Filing Date, Filing Type, Filing Section, Filled By, Ack.No., Status, Description, Verfication Status., Verfication Mode, Verfication Date, Demand Amount, Refund Amount, Transaction No." + vbCrLf, False)

            Dim xRetObj, xItrDetlList, xActObj As Object

            xItrDetlList = Nothing

            ' Records are handled in collection order. For a year seen twice, the first record
            ' creates the entry, and later ones can only update its ack data or, under the "57"
            ' rule, replace it.
            For i = 0 To xRetArr.Count - 1
                Dim xIRArray As New ArrayList

                Try
                    Try
                        xRetObj = xRetArr(i)
                    Catch ex As Exception
                        MsgBox(Err.Description, MsgBoxStyle.Exclamation, "EASYOFFICE ONLINE TOOL")
                        xRetObj = Nothing
                    End Try

                    If Not IsNothing(xRetObj) Then
                        ' A record whose Count is 5 or less only writes a log line and adds
                        ' nothing.
                        If xRetObj.Count > 5 Then
                            Try

                                Dim xDeduplicate As Boolean = False
                                ' Date, activity code and description of the record's first
                                ' activity written without error; xDeduplicate marks that these
                                ' have been filled.
                                Dim xAckIRStr(3) As String
                                Tool.afill(xAckIRStr, "", 0)
                                Dim xCanAdd As Boolean = True
                                Dim xReplaced As Boolean = False

                                For j As Integer = 0 To xRetDetArr(3).Count - 1
                                    If xRetObj.Item("assmentYear") = xRetDetArr(3)(j)(0).ToString Then
                                        Try
                                            Try
                                                ' For a year already collected, the later ackDt,
                                                ' compared as numbers, takes over the ack number and
                                                ' date; ackDt 200 beats a stored 150. If ackDt
                                                ' cannot be read, the larger ackNum wins instead.
                                                If Val(xRetObj.Item("ackDt").ToString) > Val(xRetDetArr(3)(j)(3).ToString) Then
                                                    xRetDetArr(3)(j)(2) = xRetObj.Item("ackNum")
                                                    xRetDetArr(3)(j)(3) = xRetObj.Item("ackDt")
                                                End If
                                            Catch ex As Exception
                                                If Val(xRetObj.Item("ackNum").ToString) > Val(xRetDetArr(3)(j)(2).ToString) Then
                                                    xRetDetArr(3)(j)(2) = xRetObj.Item("ackNum")
                                                End If
                                            End Try
                                        Catch ex As Exception

                                        End Try

                                        Try
                                            ' Replacement happens only while the flag is 1, that
                                            ' is, after a newly added year's return had status
                                            ' "57". A return with any other status for that same
                                            ' year then takes over that entry's filing
                                            ' type, ack number and ack date. It also moves the
                                            ' flag to 2, so no further replacement occurs.
                                            If xRetObj.Item("efileStatus").ToString.Trim <> "57" And xReturnExists = 1 And xRetObj.Item("assmentYear").ToString = xReturnYear Then
                                                xRetDetArr(3)(j)(1) = xRetObj.Item("filingTypeCd")
                                                xRetDetArr(3)(j)(2) = xRetObj.Item("ackNum")
                                                xRetDetArr(3)(j)(3) = xRetObj.Item("ackDt")
                                                xReturnExists = 2
                                                xReplaced = True
                                            End If
                                        Catch ex As Exception

                                        End Try

                                        ' The year is already collected, so no new entry is made.
                                        ' Its activity file is appended to rather than recreated,
                                        ' unless this return replaced the entry.
                                        xCanAdd = False
                                    End If
                                Next

                                ' Only a year not yet collected gets a new entry, and a status of
                                ' "57" on it arms the replacement rule for later records of that
                                ' year.
                                If xCanAdd Then
                                    Try
                                        xIRArray.Add(xRetObj.Item("assmentYear"))
                                        xIRArray.Add(xRetObj.Item("filingTypeCd"))
                                        xIRArray.Add(xRetObj.Item("ackNum"))
                                        xIRArray.Add(xRetObj.Item("ackDt"))

                                        If xRetObj.Item("efileStatus").ToString.Trim = "57" Then
                                            xReturnExists = 1
                                            xReturnYear = xRetObj.Item("assmentYear").ToString
                                        End If
                                    Catch ex As Exception

                                    End Try
                                End If

                                Try
                                    ' The activity path comes from this record's year: year value
                                    ' Y gives ITDetail_<AssPAN>_Y_1_<AssId>.csv.
                                    xRSFPath = Tool.ASSRSTATUSPATH & "\" & "ITDetail_" & Tool.AssPAN & "_" & xRetObj.Item("assmentYear") & "_" & "1" & "_" & Tool.AssId & ".csv"

                                    ' For a new year, a file left by an earlier call is removed
                                    ' before the header is written below; a failed delete only
                                    ' shows a message.
                                    If xCanAdd Then
                                        Try
                                            If My.Computer.FileSystem.FileExists(xRSFPath) Then
                                                My.Computer.FileSystem.DeleteFile(xRSFPath)
                                            End If
                                        Catch ex8 As Exception
                                            MsgBox(Err.Description, MsgBoxStyle.Information, "EASYOFFICE ONLINE TOOL")
                                        End Try

                                        xIRArray.Add("Y")


                                    End If

                                    ' Only the return that moved the flag to 2 truncates its
                                    ' year's activity file and refills it with only its own
                                    ' activities.
                                    If xReplaced Then
                                        Try
                                            If My.Computer.FileSystem.FileExists(xRSFPath) Then
                                                My.Computer.FileSystem.DeleteFile(xRSFPath)
                                            End If
                                        Catch ex8 As Exception

                                        End Try
                                    End If

                                    Try
                                        ' Element 2 of the result ends up as the activity path for
                                        ' Tool.AssYear; records sharing that year set the same
                                        ' path again.
                                        If Tool.AssYear = xRetObj.Item("assmentYear") Then
                                            xRetDetArr(2) = xRSFPath
                                        End If
                                    Catch ex As Exception

                                    End Try

                                    If xCanAdd Or xReplaced Then
                                        My.Computer.FileSystem.WriteAllText(xRSFPath, "Date, Activity / Status, Download / Status Description" + vbCrLf, False)
                                    End If

                                    Try
                                        ' A record without itrPanDetlList leaves this as Nothing,
                                        ' so the Count below throws into the empty catch further
                                        ' down. No activities are then written, and the summary
                                        ' line falls back to efileStatus.
                                        xItrDetlList = xRetObj.Item("itrPanDetlList")
                                    Catch ex As Exception
                                        xItrDetlList = Nothing
                                    End Try

                                    If xItrDetlList.Count > 0 Then
                                        For j = 0 To xItrDetlList.Count - 1

                                            Try
                                                xActObj = xItrDetlList(j)
                                            Catch ex As Exception
                                                xActObj = Nothing
                                            End Try

                                            Try
                                                Dim xActivityVal As String = ""
                                                xActivityVal = Newtonsoft.Json.JsonConvert.SerializeObject(xActObj.Item("activityTxt"))
                                                Try
                                                    ' Flattens the serialised activity text into one CSV
                                                    ' field. Line breaks become "?crlf?"
                                                    ' (GetReturnStatus turns them back), ", " becomes
                                                    ' "?c?", and single quotes are doubled. Escaped and
                                                    ' plain double quotes and braces are dropped, and
                                                    ' null becomes ''. For example, the text value
                                                    ' "Return filed, verified" ends up as Return
                                                    ' filed?c?verified.
                                                    xActivityVal = xActivityVal.Replace(vbCrLf, "?crlf?").Replace(vbCrLf, "?n?").Replace(", ", "?c?").Replace("'", "''").Replace("\" + Chr(34), "").Replace(Chr(34), "").Replace("{", "").Replace("}", "").Replace("null", "''")
                                                Catch ex8 As Exception

                                                End Try
                                                xActivityStr = ""
                                                ' Activity line: the date converted from its Unix
                                                ' value, the activity code, the status description
                                                ' and the flattened text. It is appended after the
                                                ' header written above.
                                                xActivityStr += DateTool.GetDateInEntryFormat(Tool.UnixToDateTime(xActObj.Item("activityDt")), True, False)
                                                xActivityStr += "," & xActObj.Item("itrActivityCd")
                                                xActivityStr += "," & xActObj.Item("statusDesc")
                                                xActivityStr += "," + xActivityVal


                                                My.Computer.FileSystem.WriteAllText(xRSFPath, xActivityStr + vbCrLf, True)

                                                ' Only the first activity that is written without
                                                ' error is kept for the summary's status columns.
                                                If Not xDeduplicate Then
                                                    xAckIRStr(0) = DateTool.GetDateInEntryFormat(Tool.UnixToDateTime(xActObj.Item("activityDt")), True, False)
                                                    xAckIRStr(1) = xActObj.Item("itrActivityCd")
                                                    xAckIRStr(2) = xActObj.Item("statusDesc")
                                                    xDeduplicate = True
                                                End If
                                            Catch ex As Exception
                                                MsgBox("ERR_RH_001 : " + Err.Description, MsgBoxStyle.Exclamation, "EASYOFFICE ONLINE TOOL")
                                            End Try

                                        Next
                                    End If

                                Catch ex As Exception

                                End Try


                                ' The summary line follows the header's column order: submitUserId
                                ' under PAN, then year, form, ack date, filing type, section,
                                ' submitted by and ack no. None of these reads has its own Try, so
                                ' a missing key drops the whole line into the message below.
                                xActivityStr = ""
                                xActivityStr += xRetObj.Item("submitUserId")
                                xActivityStr += ", " & xRetObj.Item("assmentYear")
                                xActivityStr += ", " & xRetObj.Item("formTypeCd")
                                xActivityStr += ", " & DateTool.GetDateInEntryFormat(Tool.UnixToDateTime(xRetObj.Item("ackDt")), True, False)
                                xActivityStr += ", " & xRetObj.Item("filingTypeCd")
                                xActivityStr += ", " & xRetObj.Item("incmTaxSecCd")
                                xActivityStr += ", " & xRetObj.Item("submitBy")
                                xActivityStr += ", " & xRetObj.Item("ackNum")

                                ' Status and description come from the first written activity when
                                ' there is one, and otherwise from efileStatus and its
                                ' ITRSTATUS.lst description. This is the Status column that
                                ' GetReturnStatus later reads.
                                If xDeduplicate Then
                                    xActivityStr += ", " + xAckIRStr(1)
                                    Try
                                        xActivityStr += ", " + xAckIRStr(2)
                                    Catch ex As Exception
                                        xActivityStr += ", "
                                    End Try

                                Else
                                    xActivityStr += ", " & xRetObj.Item("efileStatus")
                                    Try
                                        xActivityStr += ", " + GetRWStatus(xRetObj.Item("efileStatus"))
                                    Catch ex8 As Exception
                                        xActivityStr += ", "
                                    End Try
                                End If

                                ' Each remaining field has its own Try that writes an empty value
                                ' on failure. The line therefore keeps its column count, and later
                                ' columns stay aligned with the header.
                                Try
                                    xActivityStr += ", " & xRetObj.Item("verStatus")
                                Catch ex8 As Exception
                                    xActivityStr += ", "
                                End Try
                                Try
                                    xActivityStr += ", " & xRetObj.Item("verMode")
                                Catch ex8 As Exception
                                    xActivityStr += ", "
                                End Try
                                Try
                                    xActivityStr += ", " & DateTool.GetDateInEntryFormat(Tool.UnixToDateTime(xRetObj.Item("verDt")), True, False)
                                Catch ex8 As Exception
                                    xActivityStr += ", "
                                End Try
                                Try
                                    xActivityStr += ", " & xRetObj.Item("demandAmt")
                                Catch ex8 As Exception
                                    xActivityStr += ", "
                                End Try

                                Try
                                    xActivityStr += ", " & xRetObj.Item("refundAmt")
                                Catch ex8 As Exception
                                    xActivityStr += ", "
                                End Try

                                Try
                                    xActivityStr += ", " & xRetObj.Item("transactionNo")
                                Catch ex8 As Exception
                                    xActivityStr += ", "
                                End Try

                                ' A trailing empty field follows the transaction number.
                                ' GetReturnStatus finds columns by header name, so this extra
                                ' field shifts nothing.
                                xActivityStr += ", "

                                My.Computer.FileSystem.WriteAllText(xRSPath, xActivityStr + vbCrLf, True)
                            Catch ex As Exception
                                MsgBox(Err.Description, MsgBoxStyle.Information, "EASYOFFICE ONLINE TOOL")
                            End Try
                        Else
                            EtaxOLApi.Logger("No Results found for Return History !")
                        End If
                    End If
                Catch ex As Exception
                    MsgBox("ERR_RS_001 : " + Err.Description, MsgBoxStyle.Exclamation, "EASYOFFICE ONLINE TOOL")
                End Try

                ' Added after the Try, so a year entry built before a later failure in the same
                ' record is still kept.
                If xIRArray.Count > 0 Then
                    xRetDetArr(3).Add(xIRArray)
                End If

            Next
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, "EASYOFFICE ONLINE TOOL")
        End Try

        xRetDetArr(1) = xRSPath

        CreateReturnStatusCSVFile = xRetDetArr
    End Function

    ''' <summary>
    ''' Looks a status code up in ITRSTATUS.lst beside the application and returns its description.
    ''' It returns the code itself when the file, the entry or the entry's line end is missing.
    ''' </summary>
    Public Function GetRWStatus(ByVal xCode As String) As String
        Dim xStatus As String = xCode

        Try

            If My.Computer.FileSystem.FileExists(Application.StartupPath + "\ITRSTATUS.lst") Then
                Dim xRText As String = My.Computer.FileSystem.ReadAllText(Application.StartupPath + "\ITRSTATUS.lst")

                If xRText <> "" Then
                    Dim xStartPos, xEndPos As Integer
                    ' The key is the code passed through Tool.padright with width 4 and a space,
                    ' followed by a dash. A key at the very start of the file is not found because
                    ' of the > 0 test.
                    xStartPos = xRText.IndexOf(Tool.padright(xCode, 4, " ") + "-")

                    If xStartPos > 0 Then
                        xEndPos = xRText.IndexOf(vbCrLf, xStartPos + 5)

                        If xEndPos > xStartPos Then
                            ' Mid is 1-based, so Start + 6 points just past the five-character
                            ' key, and the length runs up to the line break. A key at index 10
                            ' with the line break at 30 gives Mid(text, 16, 15), which is the
                            ' characters at indexes 15 to 29.
                            xStatus = Mid(xRText, xStartPos + 6, xEndPos - xStartPos - 5)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception

        End Try

        ' Single quotes are removed because callers place the result inside quoted SQL literals,
        ' as UpdateAssStatus does for RWSTATUS and AssStatusITD.
        Return xStatus.Replace("'", "").Trim()
    End Function

End Module
