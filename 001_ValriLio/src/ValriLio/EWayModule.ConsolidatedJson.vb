' Writes a JSON file of trip sheets from a list of rows, each sheet listing the bill numbers it
' covers, and returns the file's path. CEWBJSONFile gets the file name from GetAssEWBPath, which
' also creates the report folder if needed, then writes the JSON by hand, one field at a time. The
' shared ReadJSonFlag sets the layout: when True every token ends with CRLF and is indented two
' spaces per nesting level, otherwise the output is compact. When ReadEWBJonFlag is set,
' ReadJSonFlag is turned on for the call and turned off again on both the normal and the failing
' exit.
Namespace ValriLio
Partial Module EWayModule

    ''' <summary>
    ''' Column positions inside each row of the list passed to CEWBJSONFile; fromPlace and fromState
    ''' are read from the literal columns 11 and 14 instead.
    ''' </summary>
    Public Const EWB_TRANSTYPE As Integer = 29
    Public Const EWB_TRANSDOCNO As Integer = 33
    Public Const EWB_TRANSDOCDATE As Integer = 34
    Public Const EWB_VEHICLENO As Integer = 35
    Public Const EWB_ITEMS As Integer = 36

    ''' <summary>
    ''' Each row must be indexable by column, and its EWB_ITEMS cell must hold an ArrayList of bill
    ''' rows whose column 3 is the bill number. The nesting depth i drives Cspace, so each opening
    ''' write raises i and each closing write lowers it again.
    ''' </summary>
    Public Function CEWBJSONFile(ByVal xValueArr As ArrayList) As String
        Dim filename As String = GetAssEWBPath("EWBCONS")

        Try
            ' A failed delete is ignored here; the StreamWriter below overwrites the file anyway
            ' and throws if it cannot open it.
            If My.Computer.FileSystem.FileExists(filename) Then
                My.Computer.FileSystem.DeleteFile(filename)
            End If
        Catch

        End Try

        Dim xsw As New System.IO.StreamWriter(filename)
        Dim i As Integer = 0
        Dim Cspace As String = ""
        Dim xCnt As Integer = 0

        If ReadEWBJonFlag Then ReadJSonFlag = True

        Cspace = Space(i * 2)

        ' Trim turns the indent into an empty string, so compact output has no leading spaces.
        Cspace = IIf(ReadJSonFlag = True, Cspace, Cspace.Trim)

        xsw.Write("{" & IIf(ReadJSonFlag = True, vbCrLf, ""))
        i = 1

        Cspace = Space(i * 2)

        Cspace = IIf(ReadJSonFlag = True, Cspace, Cspace.Trim)
        Try
            xCnt = xValueArr.Count

            ' With no rows, neither version nor the tripSheets array is written, and the file
            ' holds just {}.
            If xCnt > 0 Then
                xsw.Write(Cspace & """version"":""1.0.0621"",".ToString & IIf(ReadJSonFlag = True, vbCrLf, ""))
                xsw.Write(Cspace & """tripSheets"":[".ToString & IIf(ReadJSonFlag = True, vbCrLf, ""))
                i = i + 1
                Cspace = Space(i * 2)

                Cspace = IIf(ReadJSonFlag = True, Cspace, Cspace.Trim)
            End If

            For Cnt As Integer = 0 To xValueArr.Count - 1
                xsw.Write(Cspace & "{" & IIf(ReadJSonFlag = True, vbCrLf, ""))
                i = i + 1
                Cspace = Space(i * 2)

                Cspace = IIf(ReadJSonFlag = True, Cspace, Cspace.Trim)

                xsw.Write(Cspace & """userGstin"":""" & CompArr(CGSTNO) & """," & IIf(ReadJSonFlag = True, vbCrLf, ""))


                ' Vehicle number, transport document number and date, and transport mode are left
                ' out when blank, while userGstin, fromPlace and fromState are always written.
                ' Every field ends with a comma, which holds because tripSheetEwbBills always
                ' comes last.
                If xValueArr.Item(Cnt)(EWB_VEHICLENO).ToString.Trim <> "" Then
                    xsw.Write(Cspace & """vehicleNo"":""" & EWBJsonText(xValueArr.Item(Cnt)(EWB_VEHICLENO)) & """," & IIf(ReadJSonFlag = True, vbCrLf, ""))
                End If
                If xValueArr.Item(Cnt)(EWB_TRANSDOCNO).ToString.Trim <> "" Then
                    xsw.Write(Cspace & """transDocNo"":""" & EWBJsonText(xValueArr.Item(Cnt)(EWB_TRANSDOCNO)) & """," & IIf(ReadJSonFlag = True, vbCrLf, ""))
                End If
                If xValueArr.Item(Cnt)(EWB_TRANSDOCDATE).ToString.Trim <> "" Then

                    xsw.Write(Cspace & """transDocDate"":""" & EWBJsonText(xValueArr.Item(Cnt)(EWB_TRANSDOCDATE)) & """," & IIf(ReadJSonFlag = True, vbCrLf, ""))
                End If
                xsw.Write(Cspace & """fromPlace"":""" & EWBJsonText(xValueArr.Item(Cnt)(11)) & """," & IIf(ReadJSonFlag = True, vbCrLf, ""))

                If xValueArr.Item(Cnt)(EWB_TRANSTYPE).ToString.Trim <> "" Then
                    xsw.Write(Cspace & """transMode"":""" & EWBJsonText(xValueArr.Item(Cnt)(EWB_TRANSTYPE)) & """," & IIf(ReadJSonFlag = True, vbCrLf, ""))
                End If
                xsw.Write(Cspace & """fromState"":""" & EWBJsonText(xValueArr.Item(Cnt)(14)) & """," & IIf(ReadJSonFlag = True, vbCrLf, ""))
                ' The items cell must hold an ArrayList. Any exception in this body jumps to the
                ' outer Catch, which closes and removes the file and passes the error on.
                Dim xItmArr As ArrayList = CType(xValueArr.Item(Cnt)(EWB_ITEMS), ArrayList)

                xsw.Write(Cspace & """tripSheetEwbBills"":[".ToString & IIf(ReadJSonFlag = True, vbCrLf, ""))
                i = i + 1
                Cspace = Space(i * 2)

                Cspace = IIf(ReadJSonFlag = True, Cspace, Cspace.Trim)
                Dim CnlStr As String = ""
                For itmCnt As Integer = 0 To xItmArr.Count - 1
                    xsw.Write(Cspace & "{" & IIf(ReadJSonFlag = True, vbCrLf, ""))
                    i = i + 1
                    Cspace = Space(i * 2)

                    Cspace = IIf(ReadJSonFlag = True, Cspace, Cspace.Trim)
                    Try
                        ' The bill number is written unquoted, as a JSON number. A blank cell
                        ' gives 0, and any error reading column 3 also gives 0, so the file is
                        ' still written.
                        xsw.Write(Cspace & """ewbno"":" & IIf(xItmArr(itmCnt)(3).ToString.Trim = "", 0, xItmArr(itmCnt)(3)) & IIf(ReadJSonFlag = True, vbCrLf, ""))
                    Catch
                        xsw.Write(Cspace & """ewbno"":" & 0 & IIf(ReadJSonFlag = True, vbCrLf, ""))
                    End Try
                    i = i - 1
                    Cspace = Space(i * 2)

                    Cspace = IIf(ReadJSonFlag = True, Cspace, Cspace.Trim)
                    ' Commas go only between elements: every bill except the last closes with
                    ' "},", and the last bill's "}" is written once after the loop, only when the
                    ' list is not empty.
                    If itmCnt < xItmArr.Count - 1 Then
                        xsw.Write(Cspace & "}," & IIf(ReadJSonFlag = True, vbCrLf, ""))
                    End If

                Next
                If xItmArr.Count > 0 Then
                    xsw.Write(Cspace & "}" & IIf(ReadJSonFlag = True, vbCrLf, ""))
                End If
                ' Pretty-printed depths are root 0, version and tripSheets 1, a sheet's braces 2,
                ' its fields 3, a bill's braces 4 and ewbno 5. Each close steps back one level, so
                ' it lines up with its opening.
                i = i - 1
                Cspace = Space(i * 2)

                Cspace = IIf(ReadJSonFlag = True, Cspace, Cspace.Trim)
                xsw.Write(Cspace & "]" & IIf(ReadJSonFlag = True, vbCrLf, ""))

                i = i - 1
                Cspace = Space(i * 2)

                Cspace = IIf(ReadJSonFlag = True, Cspace, Cspace.Trim)

                ' Same separator rule for sheets: the last sheet's brace is written after the
                ' loop.
                If Cnt < xCnt - 1 Then
                    xsw.Write(Cspace & "}," & IIf(ReadJSonFlag = True, vbCrLf, ""))
                End If

            Next

            If xCnt > 0 Then
                xsw.Write(Cspace & "}" & IIf(ReadJSonFlag = True, vbCrLf, ""))
                i = i - 1
                Cspace = Space(i * 2)

                Cspace = IIf(ReadJSonFlag = True, Cspace, Cspace.Trim)
                xsw.Write(Cspace & "]" & IIf(ReadJSonFlag = True, vbCrLf, ""))

            End If

        Catch
            ' When a list was passed, the partial file is closed and deleted and the error is
            ' rethrown, so no half-written JSON stays on disk.
            If xValueArr IsNot Nothing Then
                xsw.Close()
                If ReadEWBJonFlag Then ReadJSonFlag = False
                My.Computer.FileSystem.DeleteFile(filename)
                Throw
            End If
        End Try
        ' Back at depth 0; the root "}" is written without indent in both modes.
        i = i - 1
        Cspace = Space(i * 2)

        Cspace = IIf(ReadJSonFlag = True, Cspace, Cspace.Trim)
        xsw.Write("}" & IIf(ReadJSonFlag = True, vbCrLf, ""))

        xsw.Close()

        If ReadEWBJonFlag Then ReadJSonFlag = False
        Return filename
    End Function

    ''' <summary>
    ''' Builds REPORTPATH\YY_CompanyID_RetStr_GSTIN.json, where YY is the third and fourth
    ''' characters of CurrYear's text, the last two digits of a four-digit year. The same year,
    ''' company, RetStr and GSTIN always give the same path, so CEWBJSONFile replaces the earlier
    ''' file.
    ''' </summary>
    Public Function GetAssEWBPath(ByVal RetStr As String) As String
        If My.Computer.FileSystem.DirectoryExists(REPORTPATH) = False Then
            My.Computer.FileSystem.CreateDirectory(REPORTPATH)
        End If

        Return REPORTPATH & "\" & Mid(CurrYear.ToString, 3, 2) & "_" & CompanyID & "_" & RetStr & "_" & CompArr(CGSTNO) & ".json"

    End Function


End Module
End Namespace
