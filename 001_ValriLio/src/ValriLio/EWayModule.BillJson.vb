' Writes a batch of bill records to a JSON file for bulk upload and returns the file's path. The
' JSON is built by concatenating text into a StreamWriter, not through an object model. Each entry
' of xValueArr is an indexed record, read by fixed positions and EWB_ constants, whose EWB_ITEMS
' slot holds an ArrayList of item rows that become "itemList". The depth counter ii sets the
' indentation: when ReadJSonFlag is set, output is indented with CRLF breaks, otherwise it is
' compact. EWBJsonText escapes free-text values so they can sit inside quotes the writer emits
' itself.
Imports System.IO
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Namespace ValriLio
Partial Module EWayModule
    ''' <summary>
    ''' Each item is an indexed array and its EWB_ITEMS slot must be an ArrayList, because its Count
    ''' is read. Any exception inside the main Try deletes the partial file and is rethrown.
    ''' </summary>
    Public Function EWBJSONFile(ByVal xValueArr As ArrayList) As String
        ' Any old file is removed first, and a failed delete is ignored, since creating the
        ' StreamWriter below replaces the file's content anyway.
        Dim xJSONFilePath As String = GetAssEWBPath("EWBULK")
        Try
            If My.Computer.FileSystem.FileExists(xJSONFilePath) Then
                My.Computer.FileSystem.DeleteFile(xJSONFilePath)
            End If
        Catch ex As Exception
        End Try
        Dim xWriter As New StreamWriter(xJSONFilePath)
        Dim ii As Integer = 0
        Dim xSpace As String = ""
        Dim ix As Integer = 0
        Dim jj As Integer = 0
        ' ReadEWBJonFlag forces indented output for this call only, and ReadJSonFlag is set back
        ' to False on both exit paths.
        If ReadEWBJonFlag Then
            ReadJSonFlag = True
        End If
        xSpace = Space(ii * 2)
        ' When output is compact, Trim turns the padding into "", so there is no indentation. For
        ' example, ii = 2 gives four spaces when indented and nothing when compact.
        xSpace = IIf(ReadJSonFlag, xSpace, xSpace.Trim)
        xWriter.Write("{" & IIf(ReadJSonFlag, vbCrLf, ""))
        ii = 1
        xSpace = Space(ii * 2)
        xSpace = IIf(ReadJSonFlag, xSpace, xSpace.Trim)
        Try
            ix = xValueArr.Count
            ' With an empty list, neither "version" nor "billLists" is written, so the loop and
            ' the closing block are skipped and the file holds only the two root braces.
            If ix > 0 Then
                xWriter.Write(xSpace & """version"":""1.0.0621""," & IIf(ReadJSonFlag, vbCrLf, ""))
                xWriter.Write(xSpace & """billLists"":[" & IIf(ReadJSonFlag, vbCrLf, ""))
                ii = ii + 1
                xSpace = Space(ii * 2)
                xSpace = IIf(ReadJSonFlag, xSpace, xSpace.Trim)
            End If
            For jj = 0 To xValueArr.Count - 1
                xWriter.Write(xSpace & "{" & IIf(ReadJSonFlag, vbCrLf, ""))
                ii = ii + 1
                xSpace = Space(ii * 2)
                xSpace = IIf(ReadJSonFlag, xSpace, xSpace.Trim)
                ' The document type is derived from position 6 through GetEBillDocType before the
                ' record's fields are written.
                Dim xDocType As String = GetEBillDocType(xValueArr(jj)(6))
                xWriter.Write(xSpace & """userGstin"":""" & CompArr(CGSTNO) & """," & IIf(ReadJSonFlag, vbCrLf, ""))
                xWriter.Write(xSpace & """supplyType"":""" & xValueArr(jj)(4) & """," & IIf(ReadJSonFlag, vbCrLf, ""))
                ' Val turns non-numeric or blank text into 0, so this unquoted field always stays
                ' a valid number.
                xWriter.Write(xSpace & """subSupplyType"":" & Val(xValueArr(jj)(5)) & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                ' If reading the EWB_SUBSUPTYPEOTH slot throws, "subSupplyDesc" is left out and
                ' the rest of the record is still written.
                Try
                    xWriter.Write(xSpace & """subSupplyDesc"":""" & EWBJsonText(xValueArr(jj)(EWB_SUBSUPTYPEOTH)) & """," & IIf(ReadJSonFlag, vbCrLf, ""))
                Catch : End Try
                xWriter.Write(xSpace & """docType"":""" & xDocType & """," & IIf(ReadJSonFlag, vbCrLf, ""))
                xWriter.Write(xSpace & """docNo"":""" & EWBJsonText(xValueArr(jj)(1)) & """," & IIf(ReadJSonFlag, vbCrLf, ""))
                xWriter.Write(xSpace & """docDate"":""" & EWBJsonText(xValueArr(jj)(2)) & """," & IIf(ReadJSonFlag, vbCrLf, ""))
                xWriter.Write(xSpace & """transType"":" & Val(xValueArr(jj)(EWB_TRANSACTIONTYPEID)) & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                xWriter.Write(xSpace & """fromGstin"":""" & EWBJsonText(xValueArr(jj)(7)) & """," & IIf(ReadJSonFlag, vbCrLf, ""))
                xWriter.Write(xSpace & """fromTrdName"":""" & EWBJsonText(xValueArr(jj)(8)) & """," & IIf(ReadJSonFlag, vbCrLf, ""))
                xWriter.Write(xSpace & """fromAddr1"":""" & EWBJsonText(xValueArr(jj)(9)) & """," & IIf(ReadJSonFlag, vbCrLf, ""))
                xWriter.Write(xSpace & """fromAddr2"":""" & EWBJsonText(xValueArr(jj)(10)) & """," & IIf(ReadJSonFlag, vbCrLf, ""))
                xWriter.Write(xSpace & """fromPlace"":""" & EWBJsonText(xValueArr(jj)(11)) & """," & IIf(ReadJSonFlag, vbCrLf, ""))
                ' Pincodes and state codes are written unquoted and unconverted, so the caller
                ' must supply numeric text here.
                xWriter.Write(xSpace & """fromPincode"":" & xValueArr(jj)(12) & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                xWriter.Write(xSpace & """fromStateCode"":" & xValueArr(jj)(14) & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                ' The dispatch state is mapped through GetStateCode, and Val yields 0 when no
                ' numeric code comes back.
                xWriter.Write(xSpace & """actualFromStateCode"":" & Val(GetStateCode(xValueArr(jj)(EWB_DISPATCHSTATE))) & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                xWriter.Write(xSpace & """toGstin"":""" & EWBJsonText(xValueArr(jj)(15)) & """," & IIf(ReadJSonFlag, vbCrLf, ""))
                xWriter.Write(xSpace & """toTrdName"":""" & EWBJsonText(xValueArr(jj)(16)) & """," & IIf(ReadJSonFlag, vbCrLf, ""))
                xWriter.Write(xSpace & """toAddr1"":""" & EWBJsonText(xValueArr(jj)(17)) & """," & IIf(ReadJSonFlag, vbCrLf, ""))
                xWriter.Write(xSpace & """toAddr2"":""" & EWBJsonText(xValueArr(jj)(18)) & """," & IIf(ReadJSonFlag, vbCrLf, ""))
                xWriter.Write(xSpace & """toPlace"":""" & EWBJsonText(xValueArr(jj)(19)) & """," & IIf(ReadJSonFlag, vbCrLf, ""))
                xWriter.Write(xSpace & """toPincode"":" & xValueArr(jj)(20) & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                xWriter.Write(xSpace & """toStateCode"":" & xValueArr(jj)(22) & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                xWriter.Write(xSpace & """actualToStateCode"":" & Val(GetStateCode(xValueArr(jj)(EWB_SHIPSTATE))) & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                ' The amounts below are inserted as given without quotes, so they must already be
                ' numeric text.
                xWriter.Write(xSpace & """totalValue"":" & xValueArr(jj)(EWB_NETVAL) & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                xWriter.Write(xSpace & """cgstValue"":" & xValueArr(jj)(EWB_TOTALCGST) & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                xWriter.Write(xSpace & """sgstValue"":" & xValueArr(jj)(EWB_TOTALSGST) & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                xWriter.Write(xSpace & """igstValue"":" & xValueArr(jj)(EWB_TOTALIGST) & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                xWriter.Write(xSpace & """cessValue"":" & xValueArr(jj)(EWB_TOTALCESS) & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                ' The non-ad-valorem total is always written as 0.
                xWriter.Write(xSpace & """TotNonAdvolVal"":0," & IIf(ReadJSonFlag, vbCrLf, ""))
                xWriter.Write(xSpace & """OthValue"":" & xValueArr(jj)(EWB_OTHERVAL) & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                xWriter.Write(xSpace & """totInvValue"":" & xValueArr(jj)(23) & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                ' A blank or "0" transport type falls back to mode 1. For example, " 0 " trims to
                ' "0" and becomes 1, while "3" is written as 3.
                If xValueArr(jj)(EWB_TRANSTYPEID).ToString.Trim <> "" And xValueArr(jj)(EWB_TRANSTYPEID).ToString.Trim <> "0" Then
                    xWriter.Write(xSpace & """transMode"":" & xValueArr(jj)(EWB_TRANSTYPEID) & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                Else
                    xWriter.Write(xSpace & """transMode"":" & 1 & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                End If
                xWriter.Write(xSpace & """transDistance"":" & Val(xValueArr(jj)(EWB_DISTANCE)) & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                xWriter.Write(xSpace & """transporterName"":""" & EWBJsonText(xValueArr(jj)(EWB_TRANSNAME)) & """," & IIf(ReadJSonFlag, vbCrLf, ""))
                ' Unlike the neighbouring text fields, transporterId, transDocDate and vehicleType
                ' are not passed through EWBJsonText.
                xWriter.Write(xSpace & """transporterId"":""" & xValueArr(jj)(EWB_TRANSID) & """," & IIf(ReadJSonFlag, vbCrLf, ""))
                xWriter.Write(xSpace & """transDocNo"":""" & EWBJsonText(xValueArr(jj)(EWB_TRANSDOCNO)) & """," & IIf(ReadJSonFlag, vbCrLf, ""))
                xWriter.Write(xSpace & """transDocDate"":""" & xValueArr(jj)(EWB_TRANSDOCDATE) & """," & IIf(ReadJSonFlag, vbCrLf, ""))
                xWriter.Write(xSpace & """vehicleNo"":""" & EWBJsonText(xValueArr(jj)(EWB_VEHICLENO)) & """," & IIf(ReadJSonFlag, vbCrLf, ""))
                xWriter.Write(xSpace & """vehicleType"":""" & xValueArr(jj)(EWB_VEHICLETYPE) & """," & IIf(ReadJSonFlag, vbCrLf, ""))
                Dim xHSNCode As String = ""
                Try
                    ' The main HSN comes from the last item's position 2, passed through Val and
                    ' CDbl. "0401" becomes "401", and Val drops embedded spaces, so "8471 30"
                    ' becomes "847130". With no items the index is -1, the Catch swallows the
                    ' error, and the value stays "".
                    xHSNCode = CDbl(Val(xValueArr(jj)(EWB_ITEMS)(xValueArr(jj)(EWB_ITEMS).Count - 1)(2)))
                Catch : End Try
                xWriter.Write(xSpace & """mainHsnCode"":""" & xHSNCode & """," & IIf(ReadJSonFlag, vbCrLf, ""))
                Dim xItemDetsArr As ArrayList = xValueArr(jj)(EWB_ITEMS)
                xWriter.Write(xSpace & """itemList"":[" & IIf(ReadJSonFlag, vbCrLf, ""))
                ii = ii + 1
                xSpace = Space(ii * 2)
                xSpace = IIf(ReadJSonFlag, xSpace, xSpace.Trim)
                Dim xUnit As String = ""
                For iv As Integer = 0 To xItemDetsArr.Count - 1
                    Try
                        xUnit = ""
                        ' The unit is the text before the first hyphen, otherwise its first three
                        ' characters. "NOS-NUMBERS" gives "NOS", "BOXES" gives "BOX" and "KG"
                        ' stays "KG". An empty unit causes "qtyUnit" to be omitted below.
                        If xItemDetsArr(iv)(4).ToString.IndexOf("-") >= 0 Then
                            xUnit = xItemDetsArr(iv)(4).ToString.Split("-")(0)
                        Else
                            If xItemDetsArr(iv)(4).ToString.Length > 3 Then
                                xUnit = Mid(xItemDetsArr(iv)(4).ToString, 1, 3)
                            Else
                                xUnit = xItemDetsArr(iv)(4).ToString
                            End If
                        End If
                    Catch : End Try
                    xWriter.Write(xSpace & "{" & IIf(ReadJSonFlag, vbCrLf, ""))
                    ii = ii + 1
                    xSpace = Space(ii * 2)
                    xSpace = IIf(ReadJSonFlag, xSpace, xSpace.Trim)
                    ' Item numbers are 1-based, taken from the loop index.
                    xWriter.Write(xSpace & """itemNo"":" & CStr(iv + 1) & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                    xWriter.Write(xSpace & """productName"":""" & EWBJsonText(xItemDetsArr(iv)(3)) & """," & IIf(ReadJSonFlag, vbCrLf, ""))
                    xWriter.Write(xSpace & """productDesc"":""" & EWBJsonText(xItemDetsArr(iv)(23)) & """," & IIf(ReadJSonFlag, vbCrLf, ""))
                    xWriter.Write(xSpace & """hsnCode"":""" & xItemDetsArr(iv)(2) & """," & IIf(ReadJSonFlag, vbCrLf, ""))
                    ' "quantity" is skipped when position 5 is blank rather than written as an
                    ' empty value.
                    If xItemDetsArr(iv)(5).ToString.Trim <> "" Then
                        xWriter.Write(xSpace & """quantity"":" & xItemDetsArr(iv)(5) & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                    End If
                    If xUnit <> "" Then
                        xWriter.Write(xSpace & """qtyUnit"":""" & xUnit & """," & IIf(ReadJSonFlag, vbCrLf, ""))
                    End If
                    xWriter.Write(xSpace & """taxableAmount"":" & xItemDetsArr(iv)(8) & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                    ' The rates read positions 21, 20, 19 and 22 for SGST, CGST, IGST and cess,
                    ' which is not the order they are written in.
                    xWriter.Write(xSpace & """sgstRate"":" & plbs.Transform(xItemDetsArr(iv)(21), "99.999") & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                    xWriter.Write(xSpace & """cgstRate"":" & plbs.Transform(xItemDetsArr(iv)(20), "99.999") & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                    xWriter.Write(xSpace & """igstRate"":" & plbs.Transform(xItemDetsArr(iv)(19), "99.999") & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                    xWriter.Write(xSpace & """cessRate"":" & plbs.Transform(xItemDetsArr(iv)(22), "99.999") & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                    ' The last property carries no trailing comma, so the item object can close
                    ' directly.
                    xWriter.Write(xSpace & """cessNonAdvol"":0" & IIf(ReadJSonFlag, vbCrLf, ""))

                    ii = ii - 1
                    xSpace = Space(ii * 2)
                    xSpace = IIf(ReadJSonFlag, xSpace, xSpace.Trim)
                    ' Every item except the last is closed with "},". The last one is closed after
                    ' the loop, only if there was one, so an empty list yields "itemList":[].
                    If iv < xItemDetsArr.Count - 1 Then
                        xWriter.Write(xSpace & "}," & IIf(ReadJSonFlag, vbCrLf, ""))
                    End If
                Next
                If xItemDetsArr.Count > 0 Then
                    xWriter.Write(xSpace & "}" & IIf(ReadJSonFlag, vbCrLf, ""))
                End If
                ' Depth is dropped twice, once to close the item array and once more back to the
                ' record level.
                ii = ii - 1
                xSpace = Space(ii * 2)
                xSpace = IIf(ReadJSonFlag, xSpace, xSpace.Trim)
                xWriter.Write(xSpace & "]" & IIf(ReadJSonFlag, vbCrLf, ""))
                ii = ii - 1
                xSpace = Space(ii * 2)
                xSpace = IIf(ReadJSonFlag, xSpace, xSpace.Trim)
                ' Records follow the same comma rule, and the final record's brace is written
                ' after the loop.
                If jj < ix - 1 Then
                    xWriter.Write(xSpace & "}," & IIf(ReadJSonFlag, vbCrLf, ""))
                End If
            Next
            If ix > 0 Then
                xWriter.Write(xSpace & "}" & IIf(ReadJSonFlag, vbCrLf, ""))
                ii = ii - 1
                xSpace = Space(ii * 2)
                xSpace = IIf(ReadJSonFlag, xSpace, xSpace.Trim)
                xWriter.Write(xSpace & "]" & IIf(ReadJSonFlag, vbCrLf, ""))
            End If
        Catch
            ' On failure the writer is closed before the delete so the file is no longer held
            ' open. The flag is reset, and the exception is rethrown so no path to a half-written
            ' file is returned.
            xWriter.Close()
            If ReadEWBJonFlag Then
                ReadJSonFlag = False
            End If
            My.Computer.FileSystem.DeleteFile(xJSONFilePath)
            Throw
        End Try
        ' ii returns to 0 here. The root brace is written without padding in either mode.
        ii = ii - 1
        xSpace = Space(ii * 2)
        xSpace = IIf(ReadJSonFlag, xSpace, xSpace.Trim)
        xWriter.Write("}" & IIf(ReadJSonFlag, vbCrLf, ""))
        xWriter.Close()
        If ReadEWBJonFlag Then
            ReadJSonFlag = False
        End If
        Return xJSONFilePath
    End Function

    ''' <summary>
    ''' Concatenating with "" turns Nothing into an empty string. JsonConvert.ToString returns the
    ''' text escaped and wrapped in double quotes, and the Substring strips those quotes. For
    ''' example, He said "hi" becomes He said \"hi\", ready to place between the writer's own
    ''' quotes.
    ''' </summary>
    Private Function EWBJsonText(ByVal xValue As Object) As String
        Dim xQuoted As String = JsonConvert.ToString("" & xValue)
        Return xQuoted.Substring(1, xQuoted.Length - 2)
    End Function
End Module
End Namespace
