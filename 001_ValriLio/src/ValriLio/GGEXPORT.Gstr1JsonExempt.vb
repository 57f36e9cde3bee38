' Builds the exempt, nil-rated and non-GST supply section of a GSTR-1 JSON export and writes it
' into a stream the caller already has open. It reads the sales rows and adds each amount into one
' of four supply-type buckets, choosing the bucket from the party's registration type, the GST
' number, BTYPE and INVCTYPE. It then writes one JSON object for each non-empty bucket under "nil"
' and "inv". Indentation depth is shared with the caller through LevelId, and the leading-comma
' state is passed in and returned as CommaStr.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports Newtonsoft.Json
Imports System.IO

Namespace ValriLio
Partial Public Class GGEXPORT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns "," when a section was written so the caller's next section gets a separating comma,
    ''' and otherwise returns CommaStr unchanged. When ReadJSonFlag is True, the output is indented
    ''' at LevelId*2 spaces with CRLF line breaks; when it is False, padding and breaks are dropped.
    ''' </summary>
    Private Function GSTR1Json_exmp(CommaStr As String, ByRef JsonVal As StreamWriter, ByVal ReadJSonFlag As Boolean, ByRef LevelId As Integer, ByVal DecStr As String) As String
        Dim CmdGsale As OleDbCommand = Nothing
        Dim RdrGsale As OleDbDataReader = Nothing
        Try
            Dim SBCnt As Integer = 0
            Dim SBCntC As Integer = 0
            Dim TransStr As String = ""
            Dim InvStr As String = ""
            Dim GSTN_No As String = ""
            Dim CmdParty As OleDbCommand = Nothing
            Dim RdrParty As OleDbDataReader = Nothing
            Dim Inv_No As String
            Dim GrpArray As New ArrayList
            Dim ArrayCno As Integer = 0 : Dim ii As Integer
            ' All three arrays are indexed by bucket. Indexes 1 to 4 are filled and later written
            ' as INTRB2B, INTRB2C, INTRAB2B and INTRAB2C.
            Dim Exmp(4) As Double
            Dim NGsup(4) As Double
            Dim ComExmp(4) As Double

            ' The progress maximum uses the same ENTFLAG and CNCLFLG filter as the reader below,
            ' so the progress bar tracks the rows that are actually read.
            PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GSALE WHERE ENTFLAG = 1 AND CNCLFLG <> 'Y'", True))
            PrgBar.ShowPrgsForm("PLEASE WAIT - EXEMPT")
            ' Rows arrive ordered by date and bill. Because the code only sums amounts, the order
            ' does not change any total.
            CmdGsale = New OleDbCommand("SELECT * FROM GSALE WHERE ENTFLAG = 1 AND CNCLFLG <> 'Y' ORDER BY DATE,BILL", structY.Con)
            RdrGsale = CmdGsale.ExecuteReader
            While RdrGsale.Read
                Try
                    ' Only rows for which CheckEntry returns True on their date are counted, yet
                    ' every row read still advances the progress bar.
                    If CheckEntry(RdrGsale!date) = True Then
                        Try
                            Dim RegTyp As Object
                            ' Each row triggers a separate lookup of the party's GREGID on the
                            ' structC connection. If the lookup fails, the inner Catch skips the
                            ' row silently.
                            RegTyp = GetValue(structC.Con, "SELECT GREGID FROM PARTY WHERE SRNO = " & RdrGsale!PARTY, True)

                            ' For registration types "3", "2" and "0", the bucket depends on
                            ' whether a GST number is present. Any other type always lands in
                            ' bucket 1 or 2.
                            If (RegTyp = "3" OrElse RegTyp = "2") OrElse RegTyp = "0" Then
                                ' A linked row that has a non-blank CPARTYNM uses CGSTNO;
                                ' otherwise the row's own PGSTNO is used.
                                If RdrGsale!CLINK > 0 And Not RdrGsale!CPARTYNM.TOSTRING.TRIM = "" Then
                                    GSTN_No = RdrGsale!CGSTNO
                                Else
                                    GSTN_No = RdrGsale!PGSTNO
                                End If
                                ' A blank GST number sends the amount to bucket 3 when BTYPE is 2
                                ' and to bucket 4 otherwise. In every branch, INVCTYPE 5 adds to
                                ' nil_amt, 6 to ngsup_amt and 2 to expt_amt, and any other
                                ' INVCTYPE adds nothing.
                                If GSTN_No.Trim = "" Then
                                    If RdrGsale!BTYPE = 2 Then
                                        If RdrGsale!INVCTYPE = 5 Then
                                            Exmp(3) += RdrGsale!AMOUNT
                                        ElseIf RdrGsale!INVCTYPE = 6 Then
                                            NGsup(3) += RdrGsale!AMOUNT
                                        ElseIf RdrGsale!INVCTYPE = 2 Then
                                            ComExmp(3) += RdrGsale!AMOUNT
                                        End If
                                    Else
                                        If RdrGsale!INVCTYPE = 5 Then
                                            Exmp(4) += RdrGsale!AMOUNT
                                        ElseIf RdrGsale!INVCTYPE = 6 Then
                                            NGsup(4) += RdrGsale!AMOUNT
                                        ElseIf RdrGsale!INVCTYPE = 2 Then
                                            ComExmp(4) += RdrGsale!AMOUNT
                                        End If
                                    End If
                                Else
                                    If RdrGsale!BTYPE = 2 Then
                                        If RdrGsale!INVCTYPE = 5 Then
                                            Exmp(1) += RdrGsale!AMOUNT
                                        ElseIf RdrGsale!INVCTYPE = 6 Then
                                            NGsup(1) += RdrGsale!AMOUNT
                                        ElseIf RdrGsale!INVCTYPE = 2 Then
                                            ComExmp(1) += RdrGsale!AMOUNT
                                        End If
                                    Else
                                        If RdrGsale!INVCTYPE = 5 Then
                                            Exmp(2) += RdrGsale!AMOUNT
                                        ElseIf RdrGsale!INVCTYPE = 6 Then
                                            NGsup(2) += RdrGsale!AMOUNT
                                        ElseIf RdrGsale!INVCTYPE = 2 Then
                                            ComExmp(2) += RdrGsale!AMOUNT
                                        End If
                                    End If
                                End If
                            Else
                                ' Parties with other registration types follow the same BTYPE and
                                ' INVCTYPE split, but only into buckets 1 and 2.
                                If RdrGsale!BTYPE = 2 Then
                                    If RdrGsale!INVCTYPE = 5 Then
                                        Exmp(1) += RdrGsale!AMOUNT
                                    ElseIf RdrGsale!INVCTYPE = 6 Then
                                        NGsup(1) += RdrGsale!AMOUNT
                                    ElseIf RdrGsale!INVCTYPE = 2 Then
                                        ComExmp(1) += RdrGsale!AMOUNT
                                    End If
                                Else
                                    If RdrGsale!INVCTYPE = 5 Then
                                        Exmp(2) += RdrGsale!AMOUNT
                                    ElseIf RdrGsale!INVCTYPE = 6 Then
                                        NGsup(2) += RdrGsale!AMOUNT
                                    ElseIf RdrGsale!INVCTYPE = 2 Then
                                        ComExmp(2) += RdrGsale!AMOUNT
                                    End If
                                End If
                            End If
                        Catch

                        End Try
                    End If
                    PrgBar.ShowProgress()
                Catch

                End Try
            End While
            ' The reader is closed and the progress form removed before writing, so the JSON is
            ' produced from the finished totals only.
            RdrGsale.Close()
            CmdGsale.Dispose()
            PrgBar.Close()

            ' Buckets are written in a fixed order from 1 to 4. A bucket whose three totals are
            ' all zero or below is omitted entirely.
            For ii = 1 To 4
                If Exmp(ii) > 0 Or ComExmp(ii) > 0 Or NGsup(ii) > 0 Then
                    ' Example: with LevelId 1 and ReadJSonFlag True, "nil" is written at 2 spaces,
                    ' "inv" at 4, each object brace at 6 and its fields at 8.
                    InvStr = Space(LevelId * 2) : InvStr = IIf(ReadJSonFlag = True, InvStr, InvStr.Trim)
                    ' The "nil" and "inv" opening lines are written only before the first bucket
                    ' that is written. SBCntC ensures this happens exactly once.
                    If SBCntC = 0 Then
                        JsonVal.Write(InvStr & CommaStr & Chr(34) & "nil" & Chr(34) & ":" & "{" & IIf(ReadJSonFlag = True, vbCrLf, ""))
                        LevelId += 1
                        InvStr = Space(LevelId * 2) : InvStr = IIf(ReadJSonFlag = True, InvStr, InvStr.Trim)
                        JsonVal.Write(InvStr & Chr(34) & "inv" & Chr(34) & ":" & "[" & IIf(ReadJSonFlag = True, vbCrLf, ""))
                        LevelId += 1
                        InvStr = Space(LevelId * 2) : InvStr = IIf(ReadJSonFlag = True, InvStr, InvStr.Trim)
                        SBCntC += 1
                    End If
                    ' SBCnt adds a comma before every object except the first one in the array.
                    JsonVal.Write(InvStr & IIf(SBCnt = 0, "", ",") & "{" & IIf(ReadJSonFlag = True, vbCrLf, ""))
                    LevelId += 1
                    InvStr = Space(LevelId * 2) : InvStr = IIf(ReadJSonFlag = True, InvStr, InvStr.Trim)
                    Select Case ii
                        Case 1
                            JsonVal.Write(InvStr & Chr(34) & "sply_ty" & Chr(34) & ":" & Chr(34) & "INTRB2B" & Chr(34) & "," & IIf(ReadJSonFlag = True, vbCrLf, ""))
                        Case 2
                            JsonVal.Write(InvStr & Chr(34) & "sply_ty" & Chr(34) & ":" & Chr(34) & "INTRB2C" & Chr(34) & "," & IIf(ReadJSonFlag = True, vbCrLf, ""))
                        Case 3
                            JsonVal.Write(InvStr & Chr(34) & "sply_ty" & Chr(34) & ":" & Chr(34) & "INTRAB2B" & Chr(34) & "," & IIf(ReadJSonFlag = True, vbCrLf, ""))
                        Case 4
                            JsonVal.Write(InvStr & Chr(34) & "sply_ty" & Chr(34) & ":" & Chr(34) & "INTRAB2C" & Chr(34) & "," & IIf(ReadJSonFlag = True, vbCrLf, ""))
                    End Select
                    ' nil_amt and expt_amt use the default Double-to-string conversion, whereas
                    ' ngsup_amt below is formatted with plbs.Transform using DecStr.
                    JsonVal.Write(InvStr & Chr(34) & "nil_amt" & Chr(34) & ":" & Exmp(ii) & "," & IIf(ReadJSonFlag = True, vbCrLf, ""))
                    JsonVal.Write(InvStr & Chr(34) & "expt_amt" & Chr(34) & ":" & ComExmp(ii) & "," & IIf(ReadJSonFlag = True, vbCrLf, ""))
                    ' This is the object's last field, so no trailing comma is written.
                    JsonVal.Write(InvStr & Chr(34) & "ngsup_amt" & Chr(34) & ":" & plbs.Transform(NGsup(ii), DecStr).trim() & "" & IIf(ReadJSonFlag = True, vbCrLf, ""))
                    ' Each object raises LevelId by one and lowers it by one again, so its net
                    ' change is zero.
                    LevelId -= 1
                    InvStr = Space(LevelId * 2) : InvStr = IIf(ReadJSonFlag = True, InvStr, InvStr.Trim)
                    JsonVal.Write(InvStr & "}" & IIf(ReadJSonFlag = True, vbCrLf, ""))
                    SBCnt += 1
                End If
            Next ii

            ' Closing the array and the "nil" object brings LevelId back to its value on entry.
            ' When no bucket was written, nothing was opened, and LevelId and CommaStr are left as
            ' passed.
            If SBCnt > 0 Then
                LevelId -= 1
                InvStr = Space(LevelId * 2) : InvStr = IIf(ReadJSonFlag = True, InvStr, InvStr.Trim)
                JsonVal.Write(InvStr & "]" & IIf(ReadJSonFlag = True, vbCrLf, ""))
                LevelId -= 1
                InvStr = Space(LevelId * 2) : InvStr = IIf(ReadJSonFlag = True, InvStr, InvStr.Trim)
                JsonVal.Write(InvStr & "}" & IIf(ReadJSonFlag = True, vbCrLf, ""))
                CommaStr = ","
            End If
        Catch ex As Exception
            ' On an error the reader and command are released here, because the normal cleanup
            ' above may not have run. Any JSON already written stays in the stream.
            If RdrGsale IsNot Nothing AndAlso Not RdrGsale.IsClosed Then RdrGsale.Close()
            If CmdGsale IsNot Nothing Then CmdGsale.Dispose()
            PrgBar.Close()
            MsgBox("exmp\" & Err.Description)
        End Try
        ' CommaStr was passed ByVal, so the caller only sees the updated separator through this
        ' return value.
        Return CommaStr
    End Function

End Class
End Namespace
