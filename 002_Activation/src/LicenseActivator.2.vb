' Implements the licensing client: it builds and deletes local license files and runs four server
' exchanges (activation, key activation, registration data and device registration).
' CreateLicenseFile joins AppState fields with AppResources.sc() separators, passes the text
' through id and writes the result under the AppState.aw folder. Each server method sets the
' shared _serverUrl and _requestBody fields, hands them to id, parses the returned text with
' Json.NET and reads reply members through late-bound CallByName. A success check then decides
' whether a file is written. Nearly every step swallows its own exceptions, so failures show up
' only as a False result or a missing file.
Imports Newtonsoft.Json

Partial Module LicenseActivator
    ''' <summary>
    ''' Shared by every server method and overwritten on each call. A method that fails before
    ''' assigning one of these leaves the value from the previous call in place.
    ''' </summary>
    Private _serverUrl As String
    Private _requestBody As String

    ''' <summary>
    ''' Declared As Object but returns True on every path, even when both writes fail.
    ''' </summary>
    Public Function CreateLicenseFile() As Object

        ' All eight buffers start from the AppResources.ix() value, and later parts are appended
        ' to that value.
        Dim headerData As String = AppResources.ix()
        Dim jsonContent As String = AppResources.ix()
        Dim firstValues As String = AppResources.ix()
        Dim secondValues As String = AppResources.ix()
        Dim thirdValues As String = AppResources.ix()
        Dim fourthValues As String = AppResources.ix()
        Dim altValues As String = AppResources.ix()
        Dim extraValues As String = AppResources.ix()
        Try
            ' The header order is ci, cw(1), cw(2), cw(8), cw(9), cw(7), cw(6), cj, with sc()
            ' after each one. The cw indices are not in ascending order, so anything that reads
            ' the file back depends on this exact sequence.
            headerData += AppState.ci
            headerData += AppResources.sc()
            headerData += AppState.cw(1)
            headerData += AppResources.sc()
            headerData += AppState.cw(2)
            headerData += AppResources.sc()
            headerData += AppState.cw(8)
            headerData += AppResources.sc()
            headerData += AppState.cw(9).ToString()
            headerData += AppResources.sc()
            headerData += AppState.cw(7).ToString()
            headerData += AppResources.sc()
            headerData += AppState.cw(6)
            headerData += AppResources.sc()
            headerData += AppState.cj
            headerData = headerData & AppResources.sc()
            ' The four cx values go into the header only for the jb() product code, ahead of the
            ' trailing cw(10).
            If AppState.cc = AppResources.jb() Then
                headerData += (AppState.cx(1) & AppResources.sc()) &
                        AppState.cx(2) & AppResources.sc() &
                        AppState.cx(3) & AppResources.sc() &
                        AppState.cx(4)
                headerData = headerData & AppResources.sc()
            End If
            headerData += AppState.cw(10)
            Dim filePath As String
            Select Case AppState.cc
                Case AppResources.jb()
                    ' The year runs from 2024 to 2027, so the arrays are read at indices 0 to 3.
                    ' The guard at 2027 puts sc() between values but not after the last, which
                    ' gives four values and three separators.
                    For yearIndex As Integer = 2024 To 2027
                        firstValues = firstValues & AppState.da(yearIndex - 2024)
                        secondValues = secondValues & AppState.db(yearIndex - 2024)
                        thirdValues = thirdValues & AppState.dc(yearIndex - 2024)
                        fourthValues = fourthValues & AppState.dd(yearIndex - 2024)
                        If yearIndex < 2027 Then
                            firstValues += AppResources.sc()
                            secondValues += AppResources.sc()
                            thirdValues += AppResources.sc()
                            fourthValues += AppResources.sc()
                        End If
                    Next
                    ' For jb() the header is followed by four lists, each led by adf(). For pi()
                    ' and pj() only one list follows. If cc matches none of the three, jsonContent
                    ' keeps its starting value and that value is still written.
                    jsonContent = headerData & AppResources.adf() & firstValues & AppResources.adf() & secondValues & AppResources.adf() & thirdValues & AppResources.adf() & fourthValues
                Case AppResources.pi()
                    For yearIndex As Integer = 2024 To 2027
                        altValues = altValues & AppState.de(yearIndex - 2024)
                        If yearIndex < 2027 Then
                            altValues += AppResources.sc()
                        End If
                    Next
                    jsonContent = headerData & AppResources.adf() & altValues
                Case AppResources.pj()
                    For yearIndex As Integer = 2024 To 2027
                        extraValues = extraValues & AppState.df(yearIndex - 2024)
                        If yearIndex < 2027 Then
                            extraValues += AppResources.sc()
                        End If
                    Next
                    jsonContent = headerData & AppResources.adf() & extraValues
            End Select

            ' Any exception thrown above this point skips the primary write and the debug backup.
            ' The journal write below still runs because it has its own Try.
            filePath = AppState.aw & AppResources.tv() & AppState.dg
            My.Computer.FileSystem.WriteAllText(filePath,
                        id(jsonContent), False)
            ' In debug mode the raw, unprocessed jsonContent is also saved, under the dg name with
            ' qs() replaced by afe().
            If AppState.dm Then
                MsgBox(AppResources.afi() & filePath & AppResources.ov() & jsonContent, MsgBoxStyle.Information, AppResources.tk())
                Dim BackupFileFullName As String = AppState.aw & AppResources.tv() & AppState.dg.Replace(AppResources.qs(), AppResources.afe())
                My.Computer.FileSystem.WriteAllText(BackupFileFullName,
                        jsonContent, False)
            End If
        Catch ex As Exception

        End Try

        Try
            ' This path (aw & afj()) is also written by ActivateWithKey, so the file holds
            ' whichever of the two methods ran last.
            Dim Journal As String = AppState.aw & AppResources.afj()
            My.Computer.FileSystem.WriteAllText(Journal,
                       id(AppState.cw(10)), False)
        Catch ex As Exception
        End Try


        ' Runs on every call whatever happened above, and its result is ignored.
        id(AppState.ci, AppState.cc, AppState.ch, AppState.cs)

        Return True
    End Function
    ''' <summary>
    ''' Each delete has its own Try, so a missing or locked file does not stop the remaining
    ''' deletes.
    ''' </summary>
    Public Sub DeleteLicenseFiles()
        Try
            My.Computer.FileSystem.DeleteFile(AppState.aw & AppResources.tv() & AppState.dg)

        Catch ex As Exception
        End Try
        Try
            My.Computer.FileSystem.DeleteFile(AppState.aw & AppResources.tv() & AppState.dh)

        Catch ex As Exception
        End Try
        Try
            My.Computer.FileSystem.DeleteFile(AppState.aw & AppResources.tv() & AppState.dj)

        Catch ex As Exception
        End Try
        Try
            My.Computer.FileSystem.DeleteFile(AppState.aw & AppResources.tv() & AppState.di)

        Catch ex As Exception
        End Try
        Try

            ' Builds a search pattern from afk(), the lowercased product code and afl(). Matches
            ' are looked for in the top level of aw only.
            Dim FilenameConfig As String = AppResources.afk() & AppState.cc.ToLower() & AppResources.afl()

            For Each foundFile As String In My.Computer.FileSystem.GetFiles(
                        AppState.aw, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, FilenameConfig)
                ' Each match is deleted in its own Try, so one failure does not end the loop.
                Try
                    My.Computer.FileSystem.DeleteFile(foundFile)

                Catch ex As Exception
                End Try
            Next

        Catch ex As Exception
        End Try

    End Sub
    Public Function TryActivate() As Boolean
        Dim Result As Boolean = False
        Dim fieldToChecked As String = AppResources.ix()
        Dim fieldValueToChecked As String = AppResources.ix()
        Dim MessageId As String = AppResources.ix()
        Try
            ' An unset ci stops the method with a warning before any request is built.
            If AppState.ci = AppResources.ix() Then
                MsgBox(AppResources.afm(), MsgBoxStyle.Exclamation, AppResources.afn())
                Return False
            End If

            _serverUrl = AppResources.afo()

            ' bn goes into the body between yh() and yc() only when it is positive. With zero or a
            ' negative value the two markers are joined directly.
            If AppState.bn > 0 Then
                _requestBody = AppResources.afp() & AppState.cc & AppResources.afq() & AppState.ci & AppResources.yh() & AppState.bn & AppResources.yc()
            Else
                _requestBody = AppResources.afp() & AppState.cc & AppResources.afq() & AppState.ci & AppResources.yh() & AppResources.yc()
            End If

            ' The text returned by id is treated as JSON from here on. If it is not valid JSON,
            ' the parse throws, the outer Catch handles it, and the method returns False.
            MessageId = id(_serverUrl, _requestBody, -1, New p())
            If AppState.dm Then
                MsgBox(_requestBody, MsgBoxStyle.OkOnly)
                MsgBox(MessageId, MsgBoxStyle.OkOnly)

            End If

            Dim objResult As Object = JsonConvert.DeserializeObject(MessageId)
            If Not IsNothing(objResult) Then
                ' The yk() member is read only when it exists. Otherwise fieldToChecked keeps its
                ' starting value and cannot equal afr().
                If Not IsNothing(CallByName(objResult, AppResources.yj(), CallType.Get, AppResources.yk())) Then
                    Try
                        fieldToChecked = CallByName(objResult, AppResources.yj(), CallType.Get, AppResources.yk())
                        fieldValueToChecked = CallByName(objResult, AppResources.yj(), CallType.Get, AppResources.yl())

                    Catch ex As Exception
                    End Try
                End If

                ' Success needs two things: the ym() member must equal yn(), and yk() must equal
                ' afr(). A missing ym() member makes this comparison throw, which the outer Catch
                ' turns into False.
                If CallByName(objResult, AppResources.yj(), CallType.Get, AppResources.ym()) = AppResources.yn() Then
                    If fieldToChecked = AppResources.afr() Then
                        Result = True
                    End If
                End If
            End If

            If Result Then
                ' Only the yk() value, processed by id, is stored at aw & afs().
                Dim JsonFilePath As String = AppState.aw & AppResources.afs()
                My.Computer.FileSystem.WriteAllText(
                             JsonFilePath,
                             id(fieldToChecked), False)
            End If

        Catch ex As Exception
        End Try
        Return Result

    End Function
    Public Function ActivateWithKey(ByVal productId As String, ByVal accountId As String, ByVal licenseKey As String) As Boolean
        Dim Result As Boolean = False

        Dim FieldToCheck As String = AppResources.ix()
        Dim fieldValueToChecked As String = AppResources.ix()
        Dim messageId As String = AppResources.ix()

        Try
            If AppState.ci = AppResources.ix() Then
                MsgBox(AppResources.aft(), MsgBoxStyle.Exclamation, AppResources.afn())
                Return False
            End If

            _serverUrl = AppResources.afu()

            ' Only licenseKey is trimmed. productId and accountId are sent as given. A Nothing key
            ' makes Trim throw, and the method returns False.
            _requestBody = AppResources.ya() & productId & AppResources.ye() & accountId & AppResources.afv() & licenseKey.Trim & AppResources.yc()
            messageId = id(_serverUrl, _requestBody, -1, New p())
            If AppState.dm Then
                MsgBox(_requestBody, MsgBoxStyle.OkOnly)
                MsgBox(messageId, MsgBoxStyle.OkOnly)

            End If

            Dim objResult As Object = JsonConvert.DeserializeObject(messageId)
            If Not IsNothing(objResult) Then
                If Not IsNothing(CallByName(objResult, AppResources.yj(), CallType.Get, AppResources.yk())) Then
                    Try
                        FieldToCheck = CallByName(objResult, AppResources.yj(), CallType.Get, AppResources.yk())
                        fieldValueToChecked = CallByName(objResult, AppResources.yj(), CallType.Get, AppResources.yl())

                    Catch ex As Exception
                    End Try
                End If
                ' Success needs the ym()/yn() status, yk() equal to sj(), a non-null yo() member,
                ' and a readable afw() member inside it. FieldToCheck is then replaced by that
                ' afw() value, trimmed.
                If CallByName(objResult, AppResources.yj(), CallType.Get, AppResources.ym()) = AppResources.yn() Then
                    If FieldToCheck = AppResources.sj() Then
                        If Not IsNothing(CallByName(objResult, AppResources.yj(), CallType.Get, AppResources.yo())) Then
                            objResult = CallByName(objResult, AppResources.yj(), CallType.Get, AppResources.yo())
                            Try
                                ' Result is set only after this read succeeds, so a yo() object
                                ' without afw() leaves the result False.
                                FieldToCheck = CallByName(objResult, AppResources.yj(), CallType.Get, AppResources.afw()).ToString().Trim()
                                Result = True
                            Catch ex As Exception

                            End Try
                        End If
                    End If

                End If
            End If

            If Result Then
                Dim JsonFilePath As String = AppState.aw & AppResources.afj()
                My.Computer.FileSystem.WriteAllText(
                         JsonFilePath,
                         id(FieldToCheck),
                         False)
            End If
        Catch ex As Exception
        End Try
        Return Result
    End Function

    ''' <summary>
    ''' Returns True when Value equals ix() or matches keyData exactly. Otherwise both strings are
    ''' split on '$', and the result is True if any token that is not ix() appears in both. For
    ''' example, with Value "a$b" and keyData "c$b", "c" matches nothing, then "b" matches Value's
    ''' second token, giving True.
    ''' </summary>
    Public Function MatchesAnyToken(ByVal Value As String, ByVal keyData As String) As Boolean
        Dim ReturnBool As Boolean = False
        If Value = AppResources.ix() Or Value = keyData Then
            Return True
        End If

        Dim listSplit() As String = Value.Split("$"c)
        Dim keySplit() As String = keyData.Split("$"c)

        For j As Integer = 0 To keySplit.Count - 1
            If keySplit(j) <> AppResources.ix() Then
                For i As Integer = 0 To listSplit.Count - 1
                    If listSplit(i) <> AppResources.ix() Then
                        If (listSplit(i) = keySplit(j)) Then
                            ReturnBool = True
                            ' Exit For leaves only the inner loop. The ReturnBool check below then
                            ' leaves the outer loop.
                            Exit For
                        End If
                    End If
                Next
                If ReturnBool Then
                    Exit For
                End If
            End If
        Next

        Return ReturnBool
    End Function
    Public Function SubmitRegistrationData(ByVal registrationData As String) As Boolean
        Dim Result As Boolean = False

        Dim HashValue As String = AppResources.ix()
        Dim FieldToCheck As String = AppResources.ix()
        Dim value As String = AppResources.ix()
        ' The split runs before the Try, so a Nothing argument throws to the caller instead of
        ' returning False.
        Dim SourceData() As String = registrationData.Split("?"c)
        Dim readCrc32Fail As String = AppResources.ix()
        Try
            If registrationData = AppResources.ix() Then
                MsgBox(AppResources.afx(), MsgBoxStyle.Exclamation, AppResources.afy())
                Return False
            End If


            _serverUrl = AppResources.afz()

            Try
                ' Part 23 is optional. With 23 or fewer parts, readCrc32Fail keeps its starting
                ' value.
                readCrc32Fail = SourceData(23)
            Catch
            End Try
            Try
                ' Parts 0 to 22 are required. For example, "x?y" has only two parts, so
                ' SourceData(2) throws, this Catch swallows it, and _requestBody keeps whatever
                ' the previous call set.
                _requestBody = AppResources.aga() & SourceData(0) &
                    AppResources.agb() & SourceData(1) &
                    AppResources.agc() & SourceData(2) &
                    AppResources.agd() & SourceData(3) &
                    AppResources.yb() & SourceData(4) &
                    AppResources.yd() & SourceData(5) &
                    AppResources.age() & SourceData(6) &
                    AppResources.agf() & SourceData(7) &
                    AppResources.agg() & SourceData(8) &
                    AppResources.agh() & SourceData(9) &
                    AppResources.agi() & SourceData(10) &
                    AppResources.agj() & SourceData(11) &
                    AppResources.agk() & SourceData(12) &
                    AppResources.agl() & SourceData(13) &
                    AppResources.agm() & SourceData(14) &
                    AppResources.agn() & SourceData(15) &
                    AppResources.ago() & SourceData(16) &
                    AppResources.agp() & SourceData(17) &
                    AppResources.agq() & SourceData(18) &
                    AppResources.agr() & SourceData(19) &
                    AppResources.ags() & SourceData(20) &
                    AppResources.agt() & SourceData(21) &
                    AppResources.agu() & SourceData(22) &
                    AppResources.agv() & readCrc32Fail & AppResources.yc()
            Catch
            End Try

            Try
                ' A failed call leaves HashValue at its starting value, which then reaches the
                ' parse below.
                HashValue = id(_serverUrl, _requestBody, -1, New p())

            Catch
            End Try
            If AppState.dm Then
                MsgBox(AppResources.agw() & CStr(SourceData.Length), MsgBoxStyle.OkOnly, AppResources.qn())
                MsgBox(AppResources.agx() & _requestBody, MsgBoxStyle.OkOnly, AppResources.qn())
                MsgBox(AppResources.agy() & HashValue, MsgBoxStyle.OkOnly, AppResources.qn())
            End If
            Dim objResult As Object = JsonConvert.DeserializeObject(HashValue)
            If Not IsNothing(objResult) Then
                If Not IsNothing(CallByName(objResult, AppResources.yj(), CallType.Get, AppResources.agz())) Then
                    Try
                        FieldToCheck = CallByName(objResult, AppResources.yj(), CallType.Get, AppResources.agz())

                    Catch ex As Exception
                    End Try
                End If


                If CallByName(objResult, AppResources.yj(), CallType.Get, AppResources.ym()) = AppResources.yn() Then
                    ' The aha() member must differ from ix() for success. Result is set before the
                    ' extra fields are appended, so a failed append still counts as success and
                    ' stores a partial value.
                    value = CallByName(objResult, AppResources.yj(), CallType.Get, AppResources.aha())
                    If value <> AppResources.ix() Then
                        Result = True
                        Try

                            ' The stored value is aha(), ahb(), ahc() and abx(), each followed by
                            ' sc(), and then ahd().
                            value = value & AppResources.sc()
                            value = value + (CallByName(objResult, AppResources.yj(), CallType.Get, AppResources.ahb()) + AppResources.sc())
                            value = value + (CallByName(objResult, AppResources.yj(), CallType.Get, AppResources.ahc()) + AppResources.sc())
                            value = value + (CallByName(objResult, AppResources.yj(), CallType.Get, AppResources.abx()) + AppResources.sc())
                            value = value & AppResources.ahd()

                        Catch

                        End Try
                    End If
                End If


            End If

            If Result Then
                Dim InfoFilePath As String = AppState.aw & AppResources.ahe()
                My.Computer.FileSystem.WriteAllText(
                         InfoFilePath,
                         id(value), False)
            Else
                ' On failure, any non-ix() raw reply is saved at aw & ahf() instead of the ahe()
                ' file.
                If HashValue <> AppResources.ix() Then
                    Dim JsonFilePath As String = AppState.aw & AppResources.ahf()
                    My.Computer.FileSystem.WriteAllText(
                            JsonFilePath,
                            id(HashValue), False)

                End If
            End If

        Catch ex As Exception
        End Try
        Return Result
    End Function

    Public Function RegisterDevice(ByVal Value As String) As Boolean
        Dim Result As Boolean = False
        Dim PublicId As String = AppResources.ix()
        Dim ProductId As String = AppResources.ix()
        Dim registrationMessage As String = AppResources.ix()
        Dim registrationDate As String = AppResources.ix()

        ' As in SubmitRegistrationData, the split happens outside the Try, so a Nothing Value
        ' throws to the caller.
        Dim SourceData() As String = Value.Split("?"c)

        Try
            If Value = AppResources.ix() Then
                MsgBox(AppResources.afx(), MsgBoxStyle.Exclamation, AppResources.afy())
                Return False
            End If
            Try

                ' The date is day, separator, month, separator, year. The "0#" format pads to two
                ' digits, so 5 March 2025 gives "05", "03" and 2025. A year of 2020 or earlier is
                ' replaced by ada(). IIf evaluates both branches.
                registrationDate = DateTime.Now.Day.ToString("0#") &
                                    AppResources.ahg() &
                                    DateTime.Now.Month.ToString("0#") &
                                    AppResources.ahg() &
                                    IIf(DateTime.Now.Year > 2020, DateTime.Now.Year, AppResources.ada())
            Catch
            End Try


            _serverUrl = AppResources.ahh()

            ' Parts 1 to 12 are read, so Value needs at least 13 '?'-separated parts. With fewer,
            ' an IndexOutOfRangeException reaches the outer Catch and the method returns False.
            ie(AppResources.ahi(), SourceData(1).ToLower())
            ie(AppResources.ahc(), registrationDate)
            ie(AppResources.ahj(), SourceData(2))
            ie(AppResources.ahk(), SourceData(3))
            ie(AppResources.ahl(), SourceData(4))
            ie(AppResources.yp(), AppState.ci)
            ie(AppResources.ahm(), SourceData(5))
            ie(AppResources.ahn(), SourceData(6))
            ie(AppResources.aby(), SourceData(7))
            ie(AppResources.abz(), SourceData(8))
            ie(AppResources.aho(), SourceData(9))

            ' Parts 10 to 12 are passed to ig only when they differ from ix() and name an existing
            ' file. Otherwise they are skipped without a message.
            If SourceData(10) <> AppResources.ix() Then
                If My.Computer.FileSystem.FileExists(SourceData(10)) Then
                    ig(AppResources.ahp(), SourceData(10))

                End If
            End If
            If SourceData(11) <> AppResources.ix() Then
                If My.Computer.FileSystem.FileExists(SourceData(11)) Then
                    ig(AppResources.ahq(), SourceData(11))

                End If
            End If


            If SourceData(12) <> AppResources.ix() Then
                If My.Computer.FileSystem.FileExists(SourceData(12)) Then

                    ig(AppResources.ahr(), SourceData(12))

                End If
            End If
            Dim HardDriveAttribute As New p
            ' ik() replaces the freshly created p instance, and that result, not a request body,
            ' is what reaches id.
            HardDriveAttribute = ik()

            registrationMessage = id(_serverUrl, AppResources.ix(), -1, HardDriveAttribute)
            If AppState.dm Then
                ' _requestBody is not assigned in this method, so the debug box shows whatever an
                ' earlier call left in it.
                MsgBox(_requestBody, MsgBoxStyle.OkOnly)
                MsgBox(registrationMessage, MsgBoxStyle.OkOnly)

            End If
            Dim fieldTocheck As String = AppResources.ix()
            Dim objResult As Object = JsonConvert.DeserializeObject(registrationMessage)
            If Not IsNothing(objResult) Then
                If Not IsNothing(CallByName(objResult, AppResources.yj(), CallType.Get, AppResources.agz())) Then
                    Try
                        ProductId = CallByName(objResult, AppResources.yj(), CallType.Get, AppResources.agz())

                    Catch ex As Exception
                    End Try
                End If
                If CallByName(objResult, AppResources.yj(), CallType.Get, AppResources.ym()) = AppResources.yn() Then

                    PublicId = CallByName(objResult, AppResources.yj(), CallType.Get, AppResources.yk())

                    ' Success needs the ym()/yn() status and yk() equal to sj(). The ahs() value
                    ' is then read for the confirmation message only.
                    If PublicId = AppResources.sj() Then

                        Result = True

                        fieldTocheck = CallByName(objResult, AppResources.yj(), CallType.Get, AppResources.ahs())
                    End If
                End If


            End If

            If Result Then
                ' The confirmation shows part 1 in upper case, although it was sent in lower case.
                MsgBox(AppResources.aht() & SourceData(1).ToUpper() & AppResources.ahu() & fieldTocheck, MsgBoxStyle.Information, AppResources.ahv())
            End If
        Catch ex As Exception
        End Try

        Return Result
    End Function

End Module
