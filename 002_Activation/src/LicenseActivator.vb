' Turns the text of an activation response into an encoded license record on disk, and reports
' whether the response carried usable data. GenerateReport parses the JSON with Json.NET and reads
' every field by late binding through CallByName. It keeps device, license and per-product values
' in locals and in several AppState members. AppState.cc then picks one of three products, whose
' fields and four year slots are joined into a single record that CryptText encodes before it
' overwrites the license file. Afterwards a second file named by AppState.dg is created through
' CreateLicenseFile when it is absent, or deleted and recreated when its decoded text contains
' AppResources.afh.
Imports System.Threading
Imports myGTOOL
Imports Newtonsoft.Json
Imports System.Management

Partial Module LicenseActivator
    ''' <summary>
    ''' Returns True only when the status check passes and the data node is present. Every path that
    ''' gets past parsing still deletes and rewrites the license file, so a rejected response writes
    ''' a record built from whatever AppState already held and from the locals' starting values.
    ''' </summary>
    Function GenerateReport(ByVal responseText As String, Optional reserved1 As String = "", Optional reserved2 As String = "") As Boolean
        Dim success As Boolean = False
        ' response first holds the whole parsed document and is later replaced by its data node.
        ' yearArray is reused for each module's and product's year list in turn.
        Dim response, deviceNode, licenseNode, yearArray As Object
        ' Each product's state starts as AppResources.aah and becomes AppResources.rc only when
        ' its type passes the five-value check below. Every other field starts as AppResources.ix,
        ' so a key that is never read leaves a known value in the record.
        Dim productAState As String = AppResources.aah
        Dim productACode As String = AppResources.ix
        Dim productAType As String = AppResources.ix
        Dim productAOption As String = AppResources.ix
        Dim productALevel As String = AppResources.ix
        Dim productAExtra As String = AppResources.ix
        Dim productALimit As String = AppResources.ix
        Dim productASpare As String = AppResources.ix
        Dim productAName As String = AppResources.ix
        Dim productAEnd As String = AppResources.ix
        Dim productAStart As String = AppResources.ix
        Dim productANote As String = AppResources.ix
        ' Each of the four modules has an info, flag, extra and year value plus a list of per-year
        ' entries. The flag, the year and the entries are what feed the year slots and the record
        ' later on.
        Dim module1Info As String = AppResources.ix
        Dim module1Flag As String = AppResources.ix
        Dim module1Extra As String = AppResources.ix
        Dim module1Year As String = AppResources.ix
        Dim module1Entries As New ArrayList
        Dim module2Info As String = AppResources.ix
        Dim module2Flag As String = AppResources.ix
        Dim module2Extra As String = AppResources.ix
        Dim module2Year As String = AppResources.ix
        Dim module2Entries As New ArrayList
        Dim module3Info As String = AppResources.ix
        Dim module3Flag As String = AppResources.ix
        Dim module3Extra As String = AppResources.ix
        Dim module3Year As String = AppResources.ix
        Dim module3Entries As New ArrayList
        Dim module4Info As String = AppResources.ix
        Dim module4Flag As String = AppResources.ix
        Dim module4Extra As String = AppResources.ix
        Dim module4Year As String = AppResources.ix
        Dim module4Entries As New ArrayList
        ' Products B and C carry one year value and one entry list each, instead of product A's
        ' four modules.
        Dim productBState As String = AppResources.aah
        Dim productBCode As String = AppResources.ix
        Dim productBType As String = AppResources.ix
        Dim productBOption As String = AppResources.ix
        Dim productBLevel As String = AppResources.ix
        Dim productBExtra As String = AppResources.ix
        Dim productBLimit As String = AppResources.ix
        Dim productBSpare As String = AppResources.ix
        Dim productBName As String = AppResources.ix
        Dim productBYear As String = AppResources.ix
        Dim productBEntries As New ArrayList
        Dim productBEnd As String = AppResources.ix
        Dim productBStart As String = AppResources.ix
        Dim productBNote As String = AppResources.ix
        Dim productCState As String = AppResources.aah
        Dim productCCode As String = AppResources.ix
        Dim productCType As String = AppResources.ix
        Dim productCOption As String = AppResources.ix
        Dim productCLevel As String = AppResources.ix
        Dim productCExtra As String = AppResources.ix
        Dim productCLimit As String = AppResources.ix
        Dim productCSpare As String = AppResources.ix
        Dim productCName As String = AppResources.ix
        Dim productCYear As String = AppResources.ix
        Dim productCEntries As New ArrayList
        Dim productCEnd As String = AppResources.ix
        Dim productCStart As String = AppResources.ix
        Dim productCNote As String = AppResources.ix
        ' These seven values are read from the device node and close every record, after
        ' AppState.cm.
        Dim machineInfo1 As String = AppResources.ix
        Dim machineInfo2 As String = AppResources.ix
        Dim machineInfo3 As String = AppResources.ix
        Dim machineInfo4 As String = AppResources.ix
        Dim machineInfo5 As String = AppResources.ix
        Dim machineInfo6 As String = AppResources.ix
        Dim machineInfo7 As String = AppResources.ix
        ' Without a target type, Json.NET returns a late-bound token object, which is why all
        ' access below goes through CallByName. Malformed text throws here, outside any Try, so
        ' the exception leaves the method before any file is touched.
        response = JsonConvert.DeserializeObject(responseText)
        Dim licensePath, debugPath, year1Text, year2Text, year3Text, year4Text, productBYearsText, productCYearsText, record, content As String
        ' entryYear holds the year parsed from the current entry; subtracting 2024 from it gives
        ' the slot index.
        Dim entryYear As Integer
        If Not IsNothing(response) Then
            ' Every JSON lookup in this method calls the member named by AppResources.yj with the
            ' key as its argument. The response is accepted only when the value under
            ' AppResources.ym equals AppResources.yn; otherwise the error branch below runs and
            ' success stays False.
            If CallByName(response, AppResources.yj, CallType.Get, AppResources.ym) = AppResources.yn Then
                If Not IsNothing(CallByName(response, AppResources.yj, CallType.Get, AppResources.yo)) Then
                    Dim extraNode As Object = Nothing
                    ' hi and hj are cleared only on this accepted path, so a rejected response
                    ' leaves their earlier contents as they were.
                    hi.Clear()
                    hj.Clear()
                    ' From here on, response refers to the data node, and the device, license and
                    ' extra nodes are all looked up inside it.
                    response = CallByName(response, AppResources.yj, CallType.Get, AppResources.yo)
                    deviceNode = CallByName(response, AppResources.yj, CallType.Get, AppResources.abu)
                    licenseNode = CallByName(response, AppResources.yj, CallType.Get, AppResources.abv)
                    extraNode = CallByName(response, AppResources.yj, CallType.Get, AppResources.abw)
                    ' A missing device node skips all device reads, leaving AppState.ck, cm and cn
                    ' and the seven machine values as they were.
                    If Not IsNothing(deviceNode) Then
                        ' These three reads share one Try. If one fails, the members after it keep
                        ' their previous values, and the failure is swallowed.
                        Try
                            AppState.ck = CallByName(deviceNode, AppResources.yj, CallType.Get, AppResources.abx).ToString
                            AppState.cm = CallByName(deviceNode, AppResources.yj, CallType.Get, AppResources.aby).ToString
                            AppState.cn = CallByName(deviceNode, AppResources.yj, CallType.Get, AppResources.abz).ToString
                        Catch
                        End Try
                        Try
                            ' Each value is trimmed and any AppResources.sc, the separator placed
                            ' between record fields below, is replaced with AppResources.ix. The
                            ' seven reads share one Try, so the first failing read leaves the
                            ' later values at their starting value.
                            machineInfo1 = CallByName(deviceNode, AppResources.yj, CallType.Get, AppResources.aca).ToString.Trim.Replace(AppResources.sc, AppResources.ix)
                            machineInfo2 = CallByName(deviceNode, AppResources.yj, CallType.Get, AppResources.acb).ToString.Trim.Replace(AppResources.sc, AppResources.ix)
                            machineInfo3 = CallByName(deviceNode, AppResources.yj, CallType.Get, AppResources.acc).ToString.Trim.Replace(AppResources.sc, AppResources.ix)
                            machineInfo4 = CallByName(deviceNode, AppResources.yj, CallType.Get, AppResources.acd).ToString.Trim.Replace(AppResources.sc, AppResources.ix)
                            machineInfo5 = CallByName(deviceNode, AppResources.yj, CallType.Get, AppResources.ace).ToString.Trim.Replace(AppResources.sc, AppResources.ix)
                            machineInfo6 = CallByName(deviceNode, AppResources.yj, CallType.Get, AppResources.acf).ToString.Trim.Replace(AppResources.sc, AppResources.ix)
                            machineInfo7 = CallByName(deviceNode, AppResources.yj, CallType.Get, AppResources.acg).ToString.Trim.Replace(AppResources.sc, AppResources.ix)
                        Catch
                        End Try
                    End If
                    If Not IsNothing(licenseNode) Then
                        Try
                            ' AppState.cj and AppState.cl are optional here: a failure keeps their
                            ' old values. cj later opens the record.
                            AppState.cj = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.ach).ToString
                            AppState.cl = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.aci).ToString
                        Catch
                        End Try
                        ' Unlike its neighbours this read sits outside any Try. A license node
                        ' without this key makes ToString run on Nothing, and the exception leaves
                        ' GenerateReport before the file is rewritten.
                        AppState.ci = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.acj).ToString
                        ' Optional keys are checked with IsNothing first, so a missing one keeps
                        ' the current value instead of throwing from ToString. Required keys rely
                        ' on the surrounding Try instead.
                        If Not IsNothing(CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.ack)) Then AppState.cr = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.ack).ToString
                        Try
                            ' All product A reads share one Try. The first missing required key
                            ' stops the rest: fields read before it keep their values, and the
                            ' later ones stay at AppResources.ix.
                            productAName = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.acl).ToString
                            productAType = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.acm).ToString
                            productACode = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.acn).ToString
                            If Not IsNothing(CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.aco)) Then productAOption = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.aco).ToString
                            productALevel = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.acp).ToString
                            If Not IsNothing(CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.acq)) Then productAExtra = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.acq).ToString
                            productALimit = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.acr).ToString
                            productAEnd = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.acs).ToString
                            productAStart = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.act).ToString
                            If Not IsNothing(CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.acu)) Then productASpare = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.acu).ToString
                            productANote = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.acv).ToString
                        Catch
                        End Try
                        ' Only the five type values listed here unlock the module reads and set
                        ' the product state to AppResources.rc. Any other type, including the
                        ' starting AppResources.ix left by a failed read, keeps the state at
                        ' AppResources.aah and leaves all module fields and entry lists empty.
                        If productAType = AppResources.rg Or productAType = AppResources.ra Or productAType = AppResources.qx Or productAType = AppResources.rj Or productAType = AppResources.rk Then
                            productAState = AppResources.rc
                            Try
                                ' Each module is read inside its own Try, so a failure in one
                                ' module stops only that module's remaining reads.
                                module1Flag = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.acw).ToString
                                module1Info = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.acx).ToString
                                If Not IsNothing(CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.acy)) Then module1Extra = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.acy).ToString
                                ' A failing year read falls back to AppResources.ada. The check
                                ' after this Try applies the same fallback when the value read
                                ' equals AppResources.ix. Either way the year ends up holding
                                ' something that the year fill below passes to CDbl.
                                Try
                                    module1Year = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.acz).ToString
                                Catch
                                    module1Year = AppResources.ada
                                End Try

                                If module1Year = AppResources.ix Then module1Year = AppResources.ada
                                ' The year list is optional. When present, each item becomes one
                                ' entry string, and the four fields read from it are joined with
                                ' AppResources.adf.
                                If Not IsNothing(CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.adb)) Then
                                    yearArray = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.adb)
                                    Dim entry As String = AppResources.ix
                                    ' The item count comes from a member of the list read by name
                                    ' through AppResources.adc. A count of zero gives no
                                    ' iterations, and the module keeps an empty entry list.
                                    For i As Integer = 0 To CallByName(yearArray, AppResources.adc, CallType.Get) - 1
                                        entry = AppResources.ix
                                        Try
                                            Dim yearItem As Object = yearArray(i)
                                            ' The first two fields appended here, under
                                            ' AppResources.ade and AppResources.adg, become the
                                            ' year and the value when the entries are split during
                                            ' the record build.
                                            entry = entry & CallByName(yearItem, AppResources.yj, CallType.Get, AppResources.ade).ToString.Trim
                                            entry = entry & AppResources.adf
                                            entry = entry & CallByName(yearItem, AppResources.yj, CallType.Get, AppResources.adg).ToString.Trim
                                            entry = entry & AppResources.adf
                                            entry = entry & CallByName(yearItem, AppResources.yj, CallType.Get, AppResources.adh).ToString.Trim
                                            entry = entry & AppResources.adf
                                            entry = entry & CallByName(yearItem, AppResources.yj, CallType.Get, AppResources.adi).ToString.Trim
                                        Catch
                                        End Try
                                        ' When a field read fails partway through, entry keeps the
                                        ' fields already appended and is still added unless it
                                        ' equals AppResources.ix. An item that fails on its first
                                        ' read adds nothing.
                                        If entry <> AppResources.ix Then module1Entries.Add(entry)
                                    Next
                                End If
                            Catch
                            End Try
                            ' Modules 2 to 4 repeat module 1's reading with their own keys and
                            ' lists. The shared year item keys ade, adg, adh and adi are the same
                            ' for every list.
                            Try
                                module2Flag = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.adj).ToString
                                module2Info = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.adk).ToString
                                If Not IsNothing(CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.adl)) Then module2Extra = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.adl).ToString
                                Try
                                    module2Year = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.adm).ToString
                                Catch
                                    module2Year = AppResources.ada
                                End Try

                                If module2Year = AppResources.ix Then module2Year = AppResources.ada
                                If Not IsNothing(CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.adn)) Then
                                    yearArray = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.adn)
                                    Dim entry As String = AppResources.ix
                                    For i As Integer = 0 To CallByName(yearArray, AppResources.adc, CallType.Get) - 1
                                        entry = AppResources.ix
                                        Try
                                            Dim yearItem As Object = yearArray(i)
                                            entry = entry & CallByName(yearItem, AppResources.yj, CallType.Get, AppResources.ade).ToString.Trim
                                            entry = entry & AppResources.adf
                                            entry = entry & CallByName(yearItem, AppResources.yj, CallType.Get, AppResources.adg).ToString.Trim
                                            entry = entry & AppResources.adf
                                            entry = entry & CallByName(yearItem, AppResources.yj, CallType.Get, AppResources.adh).ToString.Trim
                                            entry = entry & AppResources.adf
                                            entry = entry & CallByName(yearItem, AppResources.yj, CallType.Get, AppResources.adi).ToString.Trim
                                        Catch
                                        End Try
                                        If entry <> AppResources.ix Then module2Entries.Add(entry)
                                    Next
                                End If
                            Catch
                            End Try
                            Try
                                module3Flag = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.ado).ToString
                                module3Info = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.adp).ToString
                                If Not IsNothing(CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.adq)) Then module3Extra = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.adq).ToString
                                Try
                                    module3Year = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.adr).ToString
                                Catch
                                    module3Year = AppResources.ada
                                End Try

                                If module3Year = AppResources.ix Then module3Year = AppResources.ada
                                If Not IsNothing(CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.ads)) Then
                                    yearArray = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.ads)
                                    Dim entry As String = AppResources.ix
                                    For i As Integer = 0 To CallByName(yearArray, AppResources.adc, CallType.Get) - 1
                                        entry = AppResources.ix
                                        Try
                                            Dim yearItem As Object = yearArray(i)
                                            entry = entry & CallByName(yearItem, AppResources.yj, CallType.Get, AppResources.ade).ToString.Trim
                                            entry = entry & AppResources.adf
                                            entry = entry & CallByName(yearItem, AppResources.yj, CallType.Get, AppResources.adg).ToString.Trim
                                            entry = entry & AppResources.adf
                                            entry = entry & CallByName(yearItem, AppResources.yj, CallType.Get, AppResources.adh).ToString.Trim
                                            entry = entry & AppResources.adf
                                            entry = entry & CallByName(yearItem, AppResources.yj, CallType.Get, AppResources.adi).ToString.Trim
                                        Catch
                                        End Try
                                        If entry <> AppResources.ix Then module3Entries.Add(entry)
                                    Next
                                End If
                            Catch
                            End Try
                            Try
                                module4Flag = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.adt).ToString
                                module4Info = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.adu).ToString
                                If Not IsNothing(CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.adv)) Then module4Extra = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.adv).ToString
                                Try
                                    module4Year = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.adw).ToString
                                Catch
                                    module4Year = AppResources.ada
                                End Try

                                If module4Year = AppResources.ix Then module4Year = AppResources.ada
                                If Not IsNothing(CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.adx)) Then
                                    yearArray = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.adx)
                                    Dim entry As String = AppResources.ix
                                    For i As Integer = 0 To CallByName(yearArray, AppResources.adc, CallType.Get) - 1
                                        entry = AppResources.ix
                                        Try
                                            Dim yearItem As Object = yearArray(i)
                                            entry = entry & CallByName(yearItem, AppResources.yj, CallType.Get, AppResources.ade).ToString.Trim
                                            entry = entry & AppResources.adf
                                            entry = entry & CallByName(yearItem, AppResources.yj, CallType.Get, AppResources.adg).ToString.Trim
                                            entry = entry & AppResources.adf
                                            entry = entry & CallByName(yearItem, AppResources.yj, CallType.Get, AppResources.adh).ToString.Trim
                                            entry = entry & AppResources.adf
                                            entry = entry & CallByName(yearItem, AppResources.yj, CallType.Get, AppResources.adi).ToString.Trim
                                        Catch
                                        End Try
                                        If entry <> AppResources.ix Then module4Entries.Add(entry)
                                    Next
                                End If
                            Catch
                            End Try
                        End If
                        ' Product B's fields are read whatever product A's type turned out to be.
                        ' They reach the record only when AppState.cc selects product B.
                        Try
                            productBName = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.ady).ToString
                            productBType = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.adz).ToString
                            productBCode = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.aea).ToString
                            If Not IsNothing(CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.aeb)) Then productBOption = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.aeb).ToString
                            productBLevel = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.aec).ToString
                            If Not IsNothing(CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.aed)) Then productBExtra = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.aed).ToString
                            productBLimit = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.aee).ToString
                            productBStart = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.aef).ToString
                            productBEnd = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.aeg).ToString
                            If Not IsNothing(CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.aeh)) Then productBSpare = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.aeh).ToString
                            productBNote = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.aei).ToString
                        Catch
                        End Try
                        ' The same five-value gate as product A controls whether product B's year
                        ' and entry list are read and its state becomes AppResources.rc.
                        If productBType = AppResources.rg Or productBType = AppResources.ra Or productBType = AppResources.qx Or productBType = AppResources.rj Or productBType = AppResources.rk Then
                            productBState = AppResources.rc
                            Try
                                ' The inner Try gives the year its AppResources.ada fallback; the
                                ' outer one drops the entry list if the list lookup itself fails.
                                Try
                                    productBYear = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.aej).ToString
                                Catch
                                    productBYear = AppResources.ada
                                End Try

                                If productBYear = AppResources.ix Then productBYear = AppResources.ada
                                If Not IsNothing(CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.aek)) Then
                                    yearArray = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.aek)
                                    Dim entry As String = AppResources.ix
                                    For i As Integer = 0 To CallByName(yearArray, AppResources.adc, CallType.Get) - 1
                                        entry = AppResources.ix
                                        Try
                                            Dim yearItem As Object = yearArray(i)
                                            entry = entry & CallByName(yearItem, AppResources.yj, CallType.Get, AppResources.ade).ToString.Trim
                                            entry = entry & AppResources.adf
                                            entry = entry & CallByName(yearItem, AppResources.yj, CallType.Get, AppResources.adg).ToString.Trim
                                            entry = entry & AppResources.adf
                                            entry = entry & CallByName(yearItem, AppResources.yj, CallType.Get, AppResources.adh).ToString.Trim
                                            entry = entry & AppResources.adf
                                            entry = entry & CallByName(yearItem, AppResources.yj, CallType.Get, AppResources.adi).ToString.Trim
                                        Catch
                                        End Try
                                        If entry <> AppResources.ix Then productBEntries.Add(entry)
                                    Next
                                End If
                            Catch
                            End Try
                        End If
                        ' Product C mirrors product B with its own keys.
                        Try
                            ' The name gets its own Try with a fallback, so a missing product C
                            ' name does not stop the remaining product C reads.
                            Try
                                productCName = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.ael).ToString
                            Catch
                                productCName = AppResources.ix
                            End Try

                            productCType = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.aem).ToString
                            productCCode = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.aen).ToString
                            If Not IsNothing(CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.aeo)) Then productCOption = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.aeo).ToString
                            productCLevel = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.aep).ToString
                            If Not IsNothing(CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.aeq)) Then productCExtra = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.aeq).ToString
                            productCLimit = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.aer).ToString
                            productCStart = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.aes).ToString
                            productCEnd = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.aet).ToString
                            If Not IsNothing(CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.aeu)) Then productCSpare = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.aeu).ToString
                            productCNote = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.aev).ToString
                        Catch
                        End Try
                        ' Product C's state, year and entries are gated by the same five type
                        ' values.
                        If productCType = AppResources.rg Or productCType = AppResources.ra Or productCType = AppResources.qx Or productCType = AppResources.rj Or productCType = AppResources.rk Then
                            productCState = AppResources.rc
                            Try
                                Try
                                    productCYear = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.aew).ToString
                                Catch
                                    productCYear = AppResources.ada
                                End Try

                                If productCYear = AppResources.ix Then productCYear = AppResources.ada
                                If Not IsNothing(CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.aex)) Then
                                    yearArray = CallByName(licenseNode, AppResources.yj, CallType.Get, AppResources.aex)
                                    Dim entry As String = AppResources.ix
                                    For i As Integer = 0 To CallByName(yearArray, AppResources.adc, CallType.Get) - 1
                                        entry = AppResources.ix
                                        Try
                                            Dim yearItem As Object = yearArray(i)
                                            entry = entry & CallByName(yearItem, AppResources.yj, CallType.Get, AppResources.ade).ToString.Trim
                                            entry = entry & AppResources.adf
                                            entry = entry & CallByName(yearItem, AppResources.yj, CallType.Get, AppResources.adg).ToString.Trim
                                            entry = entry & AppResources.adf
                                            entry = entry & CallByName(yearItem, AppResources.yj, CallType.Get, AppResources.adh).ToString.Trim
                                            entry = entry & AppResources.adf
                                            entry = entry & CallByName(yearItem, AppResources.yj, CallType.Get, AppResources.adi).ToString.Trim
                                        Catch
                                        End Try
                                        If entry <> AppResources.ix Then productCEntries.Add(entry)
                                    Next
                                End If
                            Catch
                            End Try
                        End If
                    End If
                    ' The method waits one second on this path only, before reporting success.
                    Thread.Sleep(1000)
                    success = True
                Else
                    ' The status matched but the data node is missing: a message is shown, and
                    ' success stays False while the file rewrite below still runs.
                    MsgBox(AppResources.aey, MsgBoxStyle.Information, AppResources.aez)
                End If
            Else
                ' A rejected status shows a message only when both the detail under
                ' AppResources.yl and the code under AppResources.yk are present and the code
                ' equals AppResources.afa. Any other rejection is silent.
                If Not IsNothing(CallByName(response, AppResources.yj, CallType.Get, AppResources.yl)) Then
                    If Not IsNothing(CallByName(response, AppResources.yj, CallType.Get, AppResources.yk)) Then
                        If CallByName(response, AppResources.yj, CallType.Get, AppResources.yk) = AppResources.afa Then MsgBox(AppResources.afb & CallByName(response, AppResources.yj, CallType.Get, AppResources.yl), MsgBoxStyle.Exclamation, AppResources.afc)
                    End If
                End If
            End If
        Else
            ' Json.NET yields Nothing for a response with no object content. That case is
            ' reported, and the file rewrite still follows.
            MsgBox(AppResources.afd, MsgBoxStyle.Information, AppResources.afc)
        End If
        ' The license file and its plain-text twin share a folder. The twin's name is the license
        ' name with AppResources.qs replaced by AppResources.afe.
        licensePath = AppState.aw & AppResources.tv & AppState.di
        debugPath = AppState.aw & AppResources.tv & AppState.di.Replace(AppResources.qs, AppResources.afe)
        Try
            ' The old license file is removed first, with a two-second wait after deletion. Any
            ' failure here is swallowed, so a file that cannot be deleted is left for the write
            ' below.
            If AppContext.ami.FileSystem.FileExists(licensePath) Then
                AppContext.ami.FileSystem.DeleteFile(licensePath)
                Thread.Sleep(2000)
            End If
        Catch
        End Try
        ' The year texts start empty for every product; only the branch chosen below fills them.
        year1Text = AppResources.ix
        year2Text = AppResources.ix
        year3Text = AppResources.ix
        year4Text = AppResources.ix
        productBYearsText = AppResources.ix
        productCYearsText = AppResources.ix
        record = AppResources.ix
        ' Every record opens with AppState.cj, ci, ck and cr, each followed by AppResources.sc,
        ' whichever product is chosen.
        record = record & AppState.cj & AppResources.sc
        record = record & AppState.ci & AppResources.sc
        record = record & AppState.ck & AppResources.sc
        record = record & AppState.cr & AppResources.sc
        content = AppResources.ix
        entryYear = 0
        ' All six year arrays are passed to AppState.dr before any branch runs. The chosen branch
        ' then fills only its own arrays.
        AppState.dr(AppState.da, AppResources.ix, 0)
        AppState.dr(AppState.db, AppResources.ix, 0)
        AppState.dr(AppState.dc, AppResources.ix, 0)
        AppState.dr(AppState.dd, AppResources.ix, 0)
        AppState.dr(AppState.de, AppResources.ix, 0)
        AppState.dr(AppState.df, AppResources.ix, 0)
        ' AppState.cc picks product A, B or C. When it matches none of the three values, content
        ' stays AppResources.ix, and that is what gets encoded and written.
        Select Case AppState.cc
            Case AppResources.jb
                ' The eleven product fields go into AppState.cw in a fixed order: start time in
                ' slot 7, name in slot 8, end in slot 9 and note in slot 10. Products B and C use
                ' the same slot order.
                AppState.cw(0) = productAState
                AppState.cw(1) = productAType
                AppState.cw(2) = productACode
                AppState.cw(3) = productAOption
                AppState.cw(4) = productALevel
                AppState.cw(5) = productAExtra
                AppState.cw(6) = productALimit
                AppState.cw(7) = productAStart
                AppState.cw(8) = productAName
                AppState.cw(9) = productAEnd.ToString
                AppState.cw(10) = productANote
                ' The loop stops one short of the last slot. This lets product A place its four
                ' module flags before cw(10), while products B and C append cw(10) directly.
                For i As Integer = 0 To AppState.cw.Length - 2
                    record = record & AppState.cw(i) & AppResources.sc
                Next
                ' Slots 1 to 4 of AppState.cx take the module flags; this method does not touch
                ' slot 0.
                AppState.cx(1) = module1Flag
                AppState.cx(2) = module2Flag
                AppState.cx(3) = module3Flag
                AppState.cx(4) = module4Flag
                ' The flags are joined with AppResources.sc and carry no trailing separator; the
                ' separator added next splits them from the note.
                record = record & AppState.cx(1) & AppResources.sc & AppState.cx(2) & AppResources.sc & AppState.cx(3) & AppResources.sc & AppState.cx(4)
                record = record & AppResources.sc
                record = record & AppState.cw(10)
                record = record & AppResources.sc
                record = record & AppState.cn.ToString.Trim
                record = record & AppResources.sc
                record = record & AppState.cm.ToString.Trim
                record = record & AppResources.sc
                record = record & machineInfo1.ToString.Trim
                record = record & AppResources.sc
                record = record & machineInfo2.ToString.Trim
                record = record & AppResources.sc
                record = record & machineInfo3.ToString.Trim
                record = record & AppResources.sc
                record = record & machineInfo4.ToString.Trim
                record = record & AppResources.sc
                record = record & machineInfo5.ToString.Trim
                record = record & AppResources.sc
                record = record & machineInfo6.ToString.Trim
                record = record & AppResources.sc
                record = record & machineInfo7.ToString.Trim
                ' A module fills its year slots only when its flag equals AppResources.ra. For
                ' example, with module1Year equal to 2026, 2026 > 2024 and 2026 > 2025 set slots 0
                ' and 1 to AppResources.ra, while slots 2 and 3 become AppResources.ix and stay
                ' open for per-year entries.
                If module1Flag = AppResources.ra Then
                    For year As Integer = 2024 To 2027
                        ' CDbl sits outside any Try here, so a year that does not convert to a
                        ' number ends GenerateReport with an exception before the file is written.
                        If CDbl(module1Year) > year Then
                            AppState.da(year - 2024) = AppResources.ra
                        Else
                            AppState.da(year - 2024) = AppResources.ix
                        End If
                    Next
                    Try
                        If module1Entries.Count > 0 Then
                            For i As Integer = 0 To module1Entries.Count - 1
                                Try
                                    ' The entry is split by calling the string method named by
                                    ' AppResources.aff with the same AppResources.adf separator
                                    ' used to build it. parts(0) is taken as the year and parts(1)
                                    ' as the value.
                                    Dim parts() As String = CType(CallByName(module1Entries(i), AppResources.aff, CallType.Method, AppResources.adf), String())
                                    year1Text = year1Text & parts(0)
                                    year1Text = year1Text & parts(1) & AppResources.sc
                                    ' Val reads the leading number of the text, so "2027" gives
                                    ' 2027 and slot 3. A year with no slot in the array makes the
                                    ' indexing throw, and the per-entry Catch skips that entry.
                                    entryYear = CInt(Val(parts(0).ToString))
                                    ' An entry only fills a slot still holding AppResources.ix.
                                    ' Years already covered by the module year keep
                                    ' AppResources.ra, and the first entry for a year wins over
                                    ' any later duplicate.
                                    If AppState.da(entryYear - 2024) = AppResources.ix Then
                                        AppState.da(entryYear - 2024) = parts(1)
                                    End If
                                Catch
                                End Try
                            Next
                        End If
                    Catch
                    End Try
                End If
                ' Module 2 follows the same rules into AppState.db, using its own year and entry
                ' list.
                If module2Flag = AppResources.ra Then
                    For year As Integer = 2024 To 2027
                        If CDbl(module2Year) > year Then
                            AppState.db(year - 2024) = AppResources.ra
                        Else
                            AppState.db(year - 2024) = AppResources.ix
                        End If
                    Next
                    Try
                        If module2Entries.Count > 0 Then
                            For i As Integer = 0 To module2Entries.Count - 1
                                Try
                                    Dim parts() As String = CType(CallByName(module2Entries(i), AppResources.aff, CallType.Method, AppResources.adf), String())
                                    year2Text = year2Text & parts(0)
                                    year2Text = year2Text & parts(1) & AppResources.sc
                                    entryYear = CInt(Val(parts(0).ToString))
                                    If AppState.db(entryYear - 2024) = AppResources.ix Then
                                        AppState.db(entryYear - 2024) = parts(1)
                                    End If
                                Catch
                                End Try
                            Next
                        End If
                    Catch ex As Exception

                    End Try
                End If
                ' Module 3 fills AppState.dc the same way.
                If module3Flag = AppResources.ra Then
                    For year As Integer = 2024 To 2027
                        If CDbl(module3Year) > year Then
                            AppState.dc(year - 2024) = AppResources.ra
                        Else
                            AppState.dc(year - 2024) = AppResources.ix
                        End If
                    Next
                    Try
                        If module3Entries.Count > 0 Then
                            For i As Integer = 0 To module3Entries.Count - 1
                                Try
                                    Dim parts() As String = CType(CallByName(module3Entries(i), AppResources.aff, CallType.Method, AppResources.adf), String())
                                    year3Text = year3Text & parts(0)
                                    year3Text = year3Text & parts(1) & AppResources.sc
                                    entryYear = CInt(Val(parts(0).ToString))
                                    If AppState.dc(entryYear - 2024) = AppResources.ix Then
                                        AppState.dc(entryYear - 2024) = parts(1)
                                    End If
                                Catch
                                End Try
                            Next
                        End If
                    Catch
                    End Try
                End If
                ' Module 4 fills AppState.dd the same way.
                If module4Flag = AppResources.ra Then
                    For year As Integer = 2024 To 2027
                        If CDbl(module4Year) > year Then
                            AppState.dd(year - 2024) = AppResources.ra
                        Else
                            AppState.dd(year - 2024) = AppResources.ix
                        End If
                    Next
                    Try
                        If module4Entries.Count > 0 Then
                            For i As Integer = 0 To module4Entries.Count - 1
                                Try
                                    Dim parts() As String = CType(CallByName(module4Entries(i), AppResources.aff, CallType.Method, AppResources.adf), String())
                                    year4Text = year4Text & parts(0)
                                    year4Text = year4Text & parts(1) & AppResources.sc
                                    entryYear = CInt(Val(parts(0).ToString))
                                    If AppState.dd(entryYear - 2024) = AppResources.ix Then
                                        AppState.dd(entryYear - 2024) = parts(1)
                                    End If
                                Catch
                                End Try
                            Next
                        End If
                    Catch
                    End Try
                End If
                ' The year texts are rebuilt purely from the four slots of each array. The text
                ' built while reading entries above is replaced here.
                year1Text = AppResources.ix
                year2Text = AppResources.ix
                year3Text = AppResources.ix
                year4Text = AppResources.ix
                ' Each year text becomes slot0, sc, slot1, sc, slot2, sc, slot3; the year < 2027
                ' check keeps a separator off the end.
                For year As Integer = 2024 To 2027
                    year1Text = year1Text & AppState.da(year - 2024)
                    year2Text = year2Text & AppState.db(year - 2024)
                    year3Text = year3Text & AppState.dc(year - 2024)
                    year4Text = year4Text & AppState.dd(year - 2024)
                    If year < 2027 Then
                        year1Text = year1Text & AppResources.sc
                        year2Text = year2Text & AppResources.sc
                        year3Text = year3Text & AppResources.sc
                        year4Text = year4Text & AppResources.sc
                    End If
                Next

                ' The final content is the record followed by the four module year texts, each
                ' part separated by AppResources.adf.
                content = record & AppResources.adf & year1Text & AppResources.adf & year2Text & AppResources.adf & year3Text & AppResources.adf & year4Text
            ' Product B builds the same record prefix without module flags and keeps its year
            ' slots in AppState.de.
            Case AppResources.pi
                AppState.cw(0) = productBState
                AppState.cw(1) = productBType
                AppState.cw(2) = productBCode
                AppState.cw(3) = productBOption
                AppState.cw(4) = productBLevel
                AppState.cw(5) = productBExtra
                AppState.cw(6) = productBLimit
                AppState.cw(7) = productBStart
                AppState.cw(8) = productBName
                AppState.cw(9) = productBEnd.ToString
                AppState.cw(10) = productBNote
                ' cw(10) follows cw(9) directly here, since product B has no module flags to place
                ' between them.
                For i As Integer = 0 To AppState.cw.Length - 2
                    record = record & AppState.cw(i) & AppResources.sc
                Next
                record = record & AppState.cw(10)
                record = record & AppResources.sc
                record = record & AppState.cn.ToString.Trim
                record = record & AppResources.sc
                record = record & AppState.cm.ToString.Trim
                record = record & AppResources.sc
                record = record & machineInfo1.ToString.Trim
                record = record & AppResources.sc
                record = record & machineInfo2.ToString.Trim
                record = record & AppResources.sc
                record = record & machineInfo3.ToString.Trim
                record = record & AppResources.sc
                record = record & machineInfo4.ToString.Trim
                record = record & AppResources.sc
                record = record & machineInfo5.ToString.Trim
                record = record & AppResources.sc
                record = record & machineInfo6.ToString.Trim
                record = record & AppResources.sc
                record = record & machineInfo7.ToString.Trim
                ' Only four of the five type values accepted while reading fill the slots here. A
                ' type equal to AppResources.rg leaves AppState.de as it stood after AppState.dr,
                ' even though its year and entries were read.
                If productBType = AppResources.ra Or productBType = AppResources.qx Or productBType = AppResources.rj Or productBType = AppResources.rk Then
                    For year As Integer = 2024 To 2027
                        If CDbl(productBYear) > year Then
                            AppState.de(year - 2024) = AppResources.ra
                        Else
                            AppState.de(year - 2024) = AppResources.ix
                        End If
                    Next
                    ' There is no outer Try around this loop. Each entry is guarded by its own
                    ' Try, and the empty-slot and duplicate rules match the module loops.
                    If productBEntries.Count > 0 Then
                        For i As Integer = 0 To productBEntries.Count - 1
                            Try
                                Dim parts() As String = CType(CallByName(productBEntries(i), AppResources.aff, CallType.Method, AppResources.adf), String())
                                productBYearsText = productBYearsText & parts(0)
                                productBYearsText = productBYearsText & parts(1) & AppResources.sc
                                entryYear = CInt(Val(parts(0).ToString))
                                If AppState.de(entryYear - 2024) = AppResources.ix Then
                                    AppState.de(entryYear - 2024) = parts(1)
                                End If
                            Catch
                            End Try
                        Next
                    End If
                End If
                ' As in product A, the year text is rebuilt from the four slots and carries no
                ' trailing separator.
                productBYearsText = AppResources.ix
                For year As Integer = 2024 To 2027
                    productBYearsText = productBYearsText & AppState.de(year - 2024)
                    If year < 2027 Then
                        productBYearsText = productBYearsText & AppResources.sc
                    End If
                Next
                ' Product B's content has exactly two parts: the record and one year text,
                ' separated by AppResources.adf.
                content = record & AppResources.adf & productBYearsText
            ' Product C repeats product B's layout and rules, keeping its year slots in
            ' AppState.df.
            Case AppResources.pj
                AppState.cw(0) = productCState
                AppState.cw(1) = productCType
                AppState.cw(2) = productCCode
                AppState.cw(3) = productCOption
                AppState.cw(4) = productCLevel
                AppState.cw(5) = productCExtra
                AppState.cw(6) = productCLimit
                AppState.cw(7) = productCStart
                AppState.cw(8) = productCName
                AppState.cw(9) = productCEnd.ToString
                AppState.cw(10) = productCNote
                For i As Integer = 0 To AppState.cw.Length - 2
                    record = record & AppState.cw(i) & AppResources.sc
                Next
                record = record & AppState.cw(10)
                record = record & AppResources.sc
                record = record & AppState.cn.ToString.Trim
                record = record & AppResources.sc
                record = record & AppState.cm.ToString.Trim
                record = record & AppResources.sc
                record = record & machineInfo1.ToString.Trim
                record = record & AppResources.sc
                record = record & machineInfo2.ToString.Trim
                record = record & AppResources.sc
                record = record & machineInfo3.ToString.Trim
                record = record & AppResources.sc
                record = record & machineInfo4.ToString.Trim
                record = record & AppResources.sc
                record = record & machineInfo5.ToString.Trim
                record = record & AppResources.sc
                record = record & machineInfo6.ToString.Trim
                record = record & AppResources.sc
                record = record & machineInfo7.ToString.Trim
                ' The same four type values as product B decide whether product C's slots are
                ' filled.
                If productCType = AppResources.ra Or productCType = AppResources.qx Or productCType = AppResources.rj Or productCType = AppResources.rk Then
                    For year As Integer = 2024 To 2027
                        If CDbl(productCYear) > year Then
                            AppState.df(year - 2024) = AppResources.ra
                        Else
                            AppState.df(year - 2024) = AppResources.ix
                        End If
                    Next
                    If productCEntries.Count > 0 Then
                        For i As Integer = 0 To productCEntries.Count - 1
                            Try
                                Dim parts() As String = CType(CallByName(productCEntries(i), AppResources.aff, CallType.Method, AppResources.adf), String())
                                productCYearsText = productCYearsText & parts(0)
                                productCYearsText = productCYearsText & parts(1) & AppResources.sc
                                entryYear = CInt(Val(parts(0).ToString))
                                If AppState.df(entryYear - 2024) = AppResources.ix Then
                                    AppState.df(entryYear - 2024) = parts(1)
                                End If
                            Catch
                            End Try
                        Next
                    End If
                End If
                productCYearsText = AppResources.ix
                For year As Integer = 2024 To 2027
                    productCYearsText = productCYearsText & AppState.df(year - 2024)
                    If year < 2027 Then
                        productCYearsText = productCYearsText & AppResources.sc
                    End If
                Next
                ' Product C's content is the record and its single year text, separated by
                ' AppResources.adf.
                content = record & AppResources.adf & productCYearsText
        End Select
        ' The license file receives the CryptText form of content. This write is not wrapped in a
        ' Try, so a failure here leaves the method with an exception, after the old file has
        ' already been deleted.
        AppContext.ami.FileSystem.WriteAllText(licensePath, CryptText(content), False)
        ' When AppState.dm is True, the plain content is shown together with the license path and
        ' also written to the twin file, unencoded.
        If (AppState.dm) Then
            MsgBox((AppResources.afg & licensePath & AppResources.ov & content), MsgBoxStyle.Information, AppResources.tk)

            AppContext.ami.FileSystem.WriteAllText(debugPath, content, False)
        End If
        Try
            ' The second file lives in the same folder as the license file and is read back
            ' through the same CryptText call used for writing.
            Dim statePath As String = AppState.aw & AppResources.tv & AppState.dg
            If Not AppContext.ami.FileSystem.FileExists(statePath) Then
                ' A missing file is always created through CreateLicenseFile.
                CreateLicenseFile()
            ElseIf AppContext.ami.FileSystem.FileExists(statePath) Then
                Try
                    Dim stateText As String = CryptText(AppContext.ami.FileSystem.ReadAllText(statePath))
                    ' An existing file is replaced only when its decoded text contains
                    ' AppResources.afh. Any failure while reading or deleting is swallowed, and
                    ' the existing file is kept.
                    If stateText.IndexOf(AppResources.afh) >= 0 Then
                        AppContext.ami.FileSystem.DeleteFile(statePath)
                        CreateLicenseFile()
                    End If
                Catch ex As Exception

                End Try
            End If
        Catch

        End Try
        ' The result reflects only the status and data-node checks; a failure during the file
        ' steps does not change it.
        Return success
    End Function
End Module
