Imports myGTOOL
Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class ReportForm2
    Private Sub GenerateDocument(ByVal recordId As Integer)
        Try
            DataHelpers.ConnectionHolder2.Command = New OleDbCommand(StringTable.CachedString5420() + _filterText + StringTable.GetString3948() & recordId, DataHelpers.ConnectionHolder2.connectionString)
            DataHelpers.ConnectionHolder2.Reader = DataHelpers.ConnectionHolder2.Command.ExecuteReader
            DataHelpers.ConnectionHolder2.Reader.Read()
            Dim sContact As String
            Dim sArhitect As String
            Dim sConsultant As String
            Dim sSupervisor As String
            Dim sPTIC As String
            Dim sPTName As String
            Dim sPTPositionStampName As String
            If DataHelpers.ConnectionHolder2.Reader.HasRows Then
                ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(DataHelpers.TemplateFolder + StringTable.GetString5759())
                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.CachedText1514(), DataHelpers.SettingsStore(DataHelpers.SettingIndex1))
                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5760(), DataHelpers.SettingsStore(DataHelpers.SettingIndex2))
                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5761(), DataHelpers.SettingsStore(DataHelpers.SettingIndex3))
                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5762(), DataHelpers.ReadFirstValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString5763(), True))
                sContact = StringTable.EmptyText()
                sArhitect = StringTable.EmptyText()
                sConsultant = StringTable.EmptyText()
                sSupervisor = StringTable.EmptyText()
                sPTIC = StringTable.EmptyText()

                Dim l_iPTInfoID As Integer = DataHelpers.ReadFirstValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString5764(), True)

                sPTName = StringTable.EmptyText()
                sPTPositionStampName = StringTable.EmptyText()
                Dim sDocumentNo As String = DataHelpers.ConnectionHolder2.Reader(StringTable.GetString3815()).ToString.Trim

                Try
                    Dim cmd2 As New OleDbCommand(StringTable.GetString5765() & l_iPTInfoID, DataHelpers.ConnectionHolder2.connectionString)
                    Dim dr2 As OleDbDataReader
                    dr2 = cmd2.ExecuteReader
                    dr2.Read()
                    If dr2.HasRows Then
                        sPTName = Trim(dr2(StringTable.GetString5766()).ToString + StringTable.GetString1155() + dr2(StringTable.GetString5767()).ToString + StringTable.GetString1155() + dr2(StringTable.GetString5768()).ToString + StringTable.Separator() + dr2(StringTable.ColumnNameC()).ToString + StringTable.GetString1155() + dr2(StringTable.GetString5769()).ToString + StringTable.GetString1155() + dr2(StringTable.ColumnNameD()).ToString + StringTable.CachedText1480() + dr2(StringTable.ColumnNameE()).ToString + StringTable.LineSeparator() + dr2(StringTable.ColumnNameF()).ToString + StringTable.GetString1155() + dr2(StringTable.LazyString2293()).ToString + StringTable.TrailingText())
                    End If
                    Dim rs As OleDbConnection = Nothing
                    DataHelpers.ReleaseComObject(cmd2, dr2, rs)
                Catch
                End Try
                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5770(), sPTName)

                Try
                    Dim cmd2 As New OleDbCommand(StringTable.GetString5771() & DataHelpers.ConnectionHolder2.Reader(StringTable.GetString3816()), DataHelpers.ConnectionHolder2.connectionString)
                    Dim dr2 As OleDbDataReader
                    dr2 = cmd2.ExecuteReader
                    dr2.Read()
                    If dr2.HasRows Then
                        sContact = Trim(dr2(StringTable.ColumnNameA()).ToString + StringTable.GetString1155() + dr2(StringTable.ColumnNameB()).ToString + StringTable.GetString1155() + dr2(StringTable.ColumnNameC()).ToString + StringTable.GetString5772() + dr2(StringTable.ColumnNameD()).ToString + StringTable.CachedText1480() + dr2(StringTable.ColumnNameE()).ToString + StringTable.LineSeparator() + dr2(StringTable.ColumnNameF()).ToString + StringTable.TrailingText())
                        sArhitect = dr2(StringTable.GetString5773()).ToString + StringTable.GetString1155() + dr2(StringTable.ColumnNameG()).ToString
                        sConsultant = dr2(StringTable.GetString5774()).ToString
                        sSupervisor = dr2(StringTable.ColumnNameH()).ToString
                        sPTIC = dr2(StringTable.GetString5775()).ToString
                    End If
                    Dim rs As OleDbConnection = Nothing
                    DataHelpers.ReleaseComObject(cmd2, dr2, rs)
                Catch
                End Try

                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5776(), sDocumentNo)
                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5777(), sContact)
                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5778(), sArhitect)
                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5779(), sConsultant)
                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5780(), sSupervisor)
                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5781(), DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2616()).ToString.Trim)
                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5782(), sPTIC)

                Select Case DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString5500()).ToString.Trim
                    Case StringTable.GetString868(), StringTable.DecodedText3283(), StringTable.EmptyText()
                        ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5783(), StringTable.GetCachedString2736())
                    Case Else
                        ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5783(), DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString5500()).ToString.ToUpper)
                End Select

                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5784(), DataHelpers.ConnectionHolder2.Reader(StringTable.GetText3673()).ToString.Trim)
                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5785(), DateTool.SetDateInShowFormat(DataHelpers.ConnectionHolder2.Reader(StringTable.GetString3827()).ToString))

                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5786(), DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString5485()).ToString.Trim)
                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5787(), DateTool.SetDateInShowFormat(DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString5486()).ToString))

                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5788(), ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString5448()), StringTable.CachedText1523()).Trim)
                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5789(), ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString5450()), StringTable.CachedText1523()).Trim)
                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5790(), ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.GetString3835()), StringTable.CachedText1523()).Trim)

                Dim sUnitTitle As String = StringTable.EmptyText()
                Dim sUnit As String = StringTable.EmptyText()
                Dim sPrice As String = StringTable.EmptyText()
                If DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString5445()) = StringTable.CachedText1437() Then
                    sUnitTitle = StringTable.GetString5791()
                    sUnitTitle &= StringTable.GetString5792()
                    sPrice = ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.GetString4824()), StringTable.CachedText1523())
                    sPrice &= StringTable.Separator() + ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.GetString4823()), StringTable.CachedText1523())
                Else
                    sUnitTitle = StringTable.GetString5793()
                    sPrice = ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.GetString4822()), StringTable.CachedText1523())
                End If
                Try
                    If DataHelpers.ConnectionHolder2.Reader(StringTable.GetString4825()) <> 0 Then
                        sUnitTitle &= StringTable.GetString5794()
                        sPrice &= StringTable.Separator() + ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.GetString4825()), StringTable.CachedText1523()).Trim
                    End If
                Catch
                End Try
                Try
                    If DataHelpers.ConnectionHolder2.Reader(StringTable.GetString3850()) <> 0 Then
                        sUnitTitle &= StringTable.GetString5795()
                        sPrice &= StringTable.Separator() + ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.GetString3850()), StringTable.CachedText1523()).Trim()
                    End If
                Catch
                End Try
                Try
                    If DataHelpers.ConnectionHolder2.Reader(StringTable.GetString5796()) <> 0 Then
                        sUnitTitle &= StringTable.GetString5797()
                        sPrice &= StringTable.Separator() + ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.GetString5796()), StringTable.CachedText1523()).Trim()
                    End If
                Catch
                End Try
                Try
                    If DataHelpers.ConnectionHolder2.Reader(StringTable.GetString3852()) <> 0 Then
                        sUnitTitle &= StringTable.GetString5798()
                        sPrice &= StringTable.Separator() + ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.GetString3852()), StringTable.GetString5799()).Trim()
                    End If
                Catch
                End Try

                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5800(), StringTable.GetString5801() + sUnitTitle + StringTable.GetString5802())
                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5803(), sUnit)
                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5804(), sPrice)

                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.CachedText1526(), ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.GetString3828()), StringTable.CachedText1523()).Trim)
                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.CachedText1525(), NumTool.ConvAmtInWord(CDbl(DataHelpers.ConnectionHolder2.Reader(StringTable.GetString3828()))))

                Select Case DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2388()).ToString.Trim
                    Case StringTable.GetString5076()
                        ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5805(), StringTable.GetString5806())
                        ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5807(), ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString5497()), StringTable.CachedText1523()).Trim + StringTable.Separator() + ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.GetString3828()) + DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString5497()), StringTable.CachedText1523()).Trim())
                    Case StringTable.GetString849()
                        ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5805(), StringTable.GetString5808())
                        ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5807(), ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString5497()), StringTable.CachedText1523()).Trim + StringTable.Separator() + ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.GetString3828()) - DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString5497()), StringTable.CachedText1523()).Trim())
                    Case StringTable.GetString5075()
                        ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5805(), StringTable.GetString5809())
                        ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5807(), ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.GetString4822()) + DataHelpers.ConnectionHolder2.Reader(StringTable.GetString4823()) + DataHelpers.ConnectionHolder2.Reader(StringTable.GetString4824()), StringTable.CachedText1523()).Trim)
                    Case Else
                        ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5805(), StringTable.GetString5810())
                        ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5807(), StringTable.EmptyText())
                End Select

                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5811(), DataHelpers.ConnectionHolder2.Reader(StringTable.GetString3832()).ToString.Trim)
                Try
                    Dim _testAddress = StringTable.EmptyText()
                    ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5812(), _testAddress.Replace(StringTable.CachedText1528(), StringTable.Separator()))
                Catch
                    ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5812(), StringTable.EmptyText())
                End Try

                Dim sDirectorName = StringTable.EmptyText()
                Dim sDirectorPosition = StringTable.EmptyText()
                Dim sDirectorPositionStampName = StringTable.EmptyText()
                Try
                    Dim cmd2 As New OleDbCommand(StringTable.GetString5813() & DataHelpers.DirectorId, DataHelpers.ConnectionHolder2.connectionString)
                    Dim dr2 As OleDbDataReader
                    dr2 = cmd2.ExecuteReader
                    dr2.Read()
                    If dr2.HasRows Then
                        sDirectorName = dr2(StringTable.GetString5768()).ToString
                        sDirectorPosition = dr2(StringTable.GetString5814()).ToString
                        sDirectorPositionStampName = dr2(StringTable.GetString5815()).ToString
                    End If
                    Dim rs As OleDbConnection = Nothing
                    DataHelpers.ReleaseComObject(cmd2, dr2, rs)
                Catch
                End Try
                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5816(), sDirectorName)
                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.CachedText1513(), sDirectorPosition)
                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5817(), sDirectorPositionStampName)

                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5818(), DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString5406()).ToString.Trim)

                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5819(), DateTool.SetDateInShowFormat(DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString5460()).ToString))

                Try
                    Dim strSpecialDeclaration As String = StringTable.EmptyText()
                    Dim oDeclarationParts As Object = Me.SplitAroundMarkers(StringTable.GetString5820(), StringTable.GetString5821(), ReportHelpers.OutputBuffer)
                    Dim i As Integer = 1
                    Dim iCount As Integer = 0
                    Dim strAddition As String = StringTable.EmptyText()
                    Dim _lstMiscHour As New ArrayList
                    Dim cmd2 As New OleDbCommand(StringTable.GetCachedString2947() + FilterText + StringTable.CachedString5423() & DataHelpers.ConnectionHolder2.Reader(StringTable.GetString3946()), DataHelpers.ConnectionHolder2.connectionString)
                    Dim dr2 As OleDbDataReader
                    dr2 = cmd2.ExecuteReader
                    While dr2.Read
                        strSpecialDeclaration = strSpecialDeclaration + oDeclarationParts(1)
                        strSpecialDeclaration = strSpecialDeclaration.Replace(StringTable.CachedText1500(), i)
                        strSpecialDeclaration = strSpecialDeclaration.Replace(StringTable.GetString5822(), dr2(StringTable.GetString3929()).ToString.Trim)
                        strSpecialDeclaration = strSpecialDeclaration.Replace(StringTable.GetString5823(), dr2(StringTable.GetString3950()).ToString.Trim)
                        strSpecialDeclaration = strSpecialDeclaration.Replace(StringTable.GetString5824(), ReportHelpers.FormatNumberValue(dr2(StringTable.GetString3955()), StringTable.GetString5825()).Trim)
                        strSpecialDeclaration = strSpecialDeclaration.Replace(StringTable.GetString5826(), dr2(StringTable.GetText3483()).ToString)
                        strSpecialDeclaration = strSpecialDeclaration.Replace(StringTable.GetString5827(), ReportHelpers.FormatNumberValue(dr2(StringTable.GetStringSlot2462()), StringTable.GetString5828()))
                        strSpecialDeclaration = strSpecialDeclaration.Replace(StringTable.GetString5829(), ReportHelpers.FormatNumberValue(dr2(StringTable.CachedString5421()), StringTable.CachedText1523()).Trim())
                        strSpecialDeclaration = strSpecialDeclaration.Replace(StringTable.GetString5830(), ReportHelpers.FormatNumberValue(dr2(StringTable.DecodedText3409()), StringTable.CachedText1523()).Trim())
                        strSpecialDeclaration = strSpecialDeclaration.Replace(StringTable.GetString5831(), ReportHelpers.FormatNumberValue(dr2(StringTable.GetStringSlot2502()), StringTable.GetString5832()).Trim())
                        strSpecialDeclaration = strSpecialDeclaration.Replace(StringTable.GetString5833(), ReportHelpers.FormatNumberValue(dr2(StringTable.GetString3835()), StringTable.CachedText1523()).Trim())
                        i = i + 1
                        iCount = iCount + ZeroIfNull(dr2(StringTable.GetString3955()))

                        Try
                            Dim bUpdateRecord As Boolean = False
                            Dim iRecord As Integer = 0
                            For iRecord = 0 To _lstMiscHour.Count - 1
                                If _lstMiscHour.Item(iRecord)(1) = dr2(StringTable.GetString3950()).ToString.Trim And Val(_lstMiscHour.Item(iRecord)(2)) = dr2(StringTable.GetStringSlot2502()) Then
                                    bUpdateRecord = True
                                    Exit For
                                End If
                            Next
                            Dim _checkarray(10)
                            If bUpdateRecord = False Then
                                _checkarray(1) = dr2(StringTable.GetString3950()).ToString.Trim
                                _checkarray(2) = ReportHelpers.FormatNumberValue(dr2(StringTable.GetStringSlot2502()), StringTable.GetString5828()).Trim
                                If DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString5445()) = StringTable.CachedText1437() Then
                                    _checkarray(3) = ReportHelpers.FormatNumberValue(dr2(StringTable.GetString3953()), StringTable.GetString5828()).Trim
                                    _checkarray(4) = 0
                                    _checkarray(5) = ReportHelpers.FormatNumberValue(dr2(StringTable.GetString3954()), StringTable.GetString5828()).Trim
                                    _checkarray(6) = 0
                                Else
                                    _checkarray(3) = ReportHelpers.FormatNumberValue(dr2(StringTable.GetString3951()), StringTable.GetString5828()).Trim
                                    _checkarray(4) = 0
                                End If
                                _checkarray(7) = ReportHelpers.FormatNumberValue(dr2(StringTable.GetString3952()), StringTable.GetString5828()).Trim
                                _checkarray(8) = 0
                                _checkarray(9) = 0
                                _checkarray(10) = 0
                                _lstMiscHour.Add(_checkarray)
                                iRecord = _lstMiscHour.Count - 1
                            End If

                            If DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString5445()) = StringTable.CachedText1437() Then
                                _lstMiscHour.Item(iRecord)(4) += ZeroIfNull(dr2(StringTable.GetString3837()))
                                _lstMiscHour.Item(iRecord)(6) += ZeroIfNull(dr2(StringTable.CachedText1283()))
                            Else
                                _lstMiscHour.Item(iRecord)(4) += ZeroIfNull(dr2(StringTable.GetString3836()))
                            End If
                            _lstMiscHour.Item(iRecord)(8) += ZeroIfNull(dr2(StringTable.GetString3838()))
                            _lstMiscHour.Item(iRecord)(9) += ZeroIfNull(dr2(StringTable.GetString3835()))
                            _lstMiscHour.Item(iRecord)(10) += ZeroIfNull(dr2(StringTable.GetString3955()))
                        Catch
                        End Try
                    End While
                    Dim rs As OleDbConnection = Nothing
                    DataHelpers.ReleaseComObject(cmd2, dr2, rs)

                    ReportHelpers.OutputBuffer = oDeclarationParts(2) & strSpecialDeclaration & oDeclarationParts(3)
                    ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5834(), ReportHelpers.FormatNumberValue(iCount, StringTable.GetString5835()).Trim)

                    If _lstMiscHour.Count > 0 Then
                        Dim iMarkerCount As Integer = 1
                        strAddition = StringTable.GetString5836()
                        If DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString5445()) = StringTable.CachedText1437() Then
                            strAddition += StringTable.GetString5837() +
                                        ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedString700(), iMarkerCount, StringTable.CellStyle(), StringTable.GetString5838(), False, False, False, 20, 0) + StringTable.GetString5839() +
                                    ReportHelpers.BuildRowEnd(True, True, False, False, True) +
                                        ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedString700(), iMarkerCount, StringTable.CellStyle(), StringTable.GetString5838(), False, False, False, 20, 0) + StringTable.GetString5840() +
                                    ReportHelpers.BuildRowEnd(True, True, False, False, True) +
                                        ReportHelpers.BuildFormattedElement(12, 0, 0, StringTable.CachedString700(), iMarkerCount, StringTable.CellStyle(), StringTable.GetString5838(), False, False, False, 20, 0) + StringTable.GetText3566() +
                                    ReportHelpers.BuildRowEnd(True, True, False, False, True) +
                                        ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.CachedString700(), iMarkerCount, StringTable.CellStyle(), StringTable.GetString5838(), False, False, False, 20, 0) + StringTable.GetText3525() +
                                    ReportHelpers.BuildRowEnd(True, True, False, False, True) +
                                        ReportHelpers.BuildFormattedElement(20, 2, 0, StringTable.CachedString700(), iMarkerCount, StringTable.CellStyle(), StringTable.GetString5838(), False, False, False, 20, 0) + StringTable.GetString5841() +
                                    ReportHelpers.BuildRowEnd(True, True, False, False, True) +
                                        ReportHelpers.BuildFormattedElement(20, 2, 0, StringTable.CachedString700(), iMarkerCount, StringTable.CellStyle(), StringTable.GetString5838(), False, False, False, 20, 0) + StringTable.GetString5842() +
                                    ReportHelpers.BuildRowEnd(True, True, False, False, True) +
                                        ReportHelpers.BuildFormattedElement(21, 2, 0, StringTable.CachedString700(), iMarkerCount, StringTable.CellStyle(), StringTable.GetString5838(), True, False, False, 4, 0) + StringTable.GetString5843() +
                                    ReportHelpers.BuildRowEnd(True, True, False, False, True) + StringTable.GetString5844()

                            For _rightMargin = 0 To _lstMiscHour.Count - 1
                                If Val(_lstMiscHour.Item(_rightMargin)(2).ToString) > 0 Then
                                    strAddition += StringTable.GetString5837()
                                    strAddition += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedString700(), iMarkerCount, StringTable.CellStyle(), StringTable.EmptyText(), False, False, False, 20, 0) + _lstMiscHour.Item(_rightMargin)(1) +
                                                ReportHelpers.BuildRowEnd(True, True, False, False, False)
                                    strAddition += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedString700(), iMarkerCount, StringTable.CellStyle(), StringTable.EmptyText(), False, False, False, 20, 0) +
                                                IIf(Val(_lstMiscHour.Item(_rightMargin)(10)) > 0, _lstMiscHour.Item(_rightMargin)(10).ToString, StringTable.EmptyText()) +
                                                ReportHelpers.BuildRowEnd(True, True, False, False, False)
                                    strAddition += ReportHelpers.BuildFormattedElement(12, 0, 0, StringTable.CachedString700(), iMarkerCount, StringTable.CellStyle(), StringTable.EmptyText(), False, False, False, 14, 0) +
                                                _lstMiscHour.Item(_rightMargin)(2).ToString & StringTable.UnitSuffix() +
                                                ReportHelpers.BuildRowEnd(True, True, False, False, False)
                                    strAddition += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.CachedText1438(), iMarkerCount, StringTable.CellStyle(), StringTable.EmptyText(), False, False, False, 14, 0) +
                                                _lstMiscHour.Item(_rightMargin)(9).ToString +
                                                ReportHelpers.BuildRowEnd(True, True, False, False, False)
                                    strAddition += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.CachedText1438(), iMarkerCount, StringTable.CellStyle(), StringTable.EmptyText(), False, False, False, 14, 0) +
                                                _lstMiscHour.Item(_rightMargin)(3).ToString & StringTable.UnitSuffix() +
                                                ReportHelpers.BuildRowEnd(True, True, False, False, False)
                                    strAddition += ReportHelpers.BuildFormattedElement(12, 0, 0, StringTable.CachedText1438(), iMarkerCount, StringTable.CellStyle(), StringTable.EmptyText(), False, False, False, 14, 0) +
                                                _lstMiscHour.Item(_rightMargin)(4).ToString +
                                                ReportHelpers.BuildRowEnd(True, True, False, False, False)
                                    strAddition += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.CachedText1438(), iMarkerCount, StringTable.CellStyle(), StringTable.EmptyText(), False, False, False, 14, 0) +
                                                _lstMiscHour.Item(_rightMargin)(5).ToString & StringTable.UnitSuffix() +
                                                ReportHelpers.BuildRowEnd(True, True, False, False, False)
                                    strAddition += ReportHelpers.BuildFormattedElement(12, 0, 0, StringTable.CachedText1438(), iMarkerCount, StringTable.CellStyle(), StringTable.EmptyText(), False, False, False, 14, 0) +
                                                _lstMiscHour.Item(_rightMargin)(6).ToString +
                                                ReportHelpers.BuildRowEnd(True, True, False, False, False)
                                    strAddition += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.CachedText1438(), iMarkerCount, StringTable.CellStyle(), StringTable.EmptyText(), False, False, False, 14, 0) +
                                                _lstMiscHour.Item(_rightMargin)(7).ToString & StringTable.UnitSuffix() +
                                                ReportHelpers.BuildRowEnd(True, True, False, False, False)
                                    strAddition += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1438(), iMarkerCount, StringTable.CellStyle(), StringTable.EmptyText(), False, False, False, 21, 0) +
                                                _lstMiscHour.Item(_rightMargin)(8).ToString +
                                                ReportHelpers.BuildRowEnd(True, True, False, False, False)
                                    strAddition += StringTable.GetString5844()
                                End If
                            Next
                        Else
                            strAddition += StringTable.GetString5837() +
                                        ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.CachedString700(), iMarkerCount, StringTable.CellStyle(), StringTable.GetString5838(), False, False, False, 20, 0) + StringTable.GetString5839() +
                                    ReportHelpers.BuildRowEnd(True, True, False, False, True) +
                                        ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedString700(), iMarkerCount, StringTable.CellStyle(), StringTable.GetString5838(), False, False, False, 20, 0) + StringTable.GetString5840() +
                                    ReportHelpers.BuildRowEnd(True, True, False, False, True) +
                                        ReportHelpers.BuildFormattedElement(12, 0, 0, StringTable.CachedString700(), iMarkerCount, StringTable.CellStyle(), StringTable.GetString5838(), False, False, False, 20, 0) + StringTable.GetText3566() +
                                    ReportHelpers.BuildRowEnd(True, True, False, False, True) +
                                        ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.CachedString700(), iMarkerCount, StringTable.CellStyle(), StringTable.GetString5838(), False, False, False, 20, 0) + StringTable.GetText3525() +
                                    ReportHelpers.BuildRowEnd(True, True, False, False, True) +
                                        ReportHelpers.BuildFormattedElement(25, 2, 0, StringTable.CachedString700(), iMarkerCount, StringTable.CellStyle(), StringTable.GetString5838(), False, False, False, 20, 0) + StringTable.GetString5845() +
                                    ReportHelpers.BuildRowEnd(True, True, False, False, True) +
                                        ReportHelpers.BuildFormattedElement(23, 2, 0, StringTable.CachedString700(), iMarkerCount, StringTable.CellStyle(), StringTable.GetString5838(), False, False, False, 4, 0) + StringTable.GetString5843() +
                                    ReportHelpers.BuildRowEnd(True, True, False, False, True) + StringTable.GetString5844()

                            For _rightMargin = 0 To _lstMiscHour.Count - 1
                                If Val(_lstMiscHour.Item(_rightMargin)(2).ToString) > 0 Then
                                    strAddition += StringTable.GetString5837()
                                    strAddition += ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.CachedString700(), iMarkerCount, StringTable.CellStyle(), StringTable.EmptyText(), False, False, False, 20, 0) + _lstMiscHour.Item(_rightMargin)(1) +
                                                ReportHelpers.BuildRowEnd(True, True, False, False, False)
                                    strAddition += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedString700(), iMarkerCount, StringTable.CellStyle(), StringTable.EmptyText(), False, False, False, 20, 0) +
                                                IIf(Val(_lstMiscHour.Item(_rightMargin)(10)) > 0, _lstMiscHour.Item(_rightMargin)(10).ToString, StringTable.EmptyText()) +
                                                ReportHelpers.BuildRowEnd(True, True, False, False, False)
                                    strAddition += ReportHelpers.BuildFormattedElement(12, 0, 0, StringTable.CachedText1438(), iMarkerCount, StringTable.CellStyle(), StringTable.EmptyText(), False, False, False, 14, 0) +
                                                _lstMiscHour.Item(_rightMargin)(2).ToString & StringTable.UnitSuffix() +
                                                ReportHelpers.BuildRowEnd(True, True, False, False, False)
                                    strAddition += ReportHelpers.BuildFormattedElement(20, 0, 0, StringTable.CachedText1438(), iMarkerCount, StringTable.CellStyle(), StringTable.EmptyText(), False, False, False, 14, 0) +
                                                _lstMiscHour.Item(_rightMargin)(9).ToString +
                                                ReportHelpers.BuildRowEnd(True, True, False, False, False)
                                    strAddition += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.CachedText1438(), iMarkerCount, StringTable.CellStyle(), StringTable.EmptyText(), False, False, False, 14, 0) +
                                                _lstMiscHour.Item(_rightMargin)(3).ToString & StringTable.UnitSuffix() +
                                                ReportHelpers.BuildRowEnd(True, True, False, False, False)
                                    strAddition += ReportHelpers.BuildFormattedElement(17, 0, 0, StringTable.CachedText1438(), iMarkerCount, StringTable.CellStyle(), StringTable.EmptyText(), False, False, False, 14, 0) +
                                                _lstMiscHour.Item(_rightMargin)(4).ToString +
                                                ReportHelpers.BuildRowEnd(True, True, False, False, False)
                                    strAddition += ReportHelpers.BuildFormattedElement(8, 0, 0, StringTable.CachedText1438(), iMarkerCount, StringTable.CellStyle(), StringTable.EmptyText(), False, False, False, 14, 0) +
                                                _lstMiscHour.Item(_rightMargin)(7).ToString & StringTable.UnitSuffix() +
                                                ReportHelpers.BuildRowEnd(True, True, False, False, False)
                                    strAddition += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.CachedText1438(), iMarkerCount, StringTable.CellStyle(), StringTable.EmptyText(), False, False, False, 21, 0) +
                                                _lstMiscHour.Item(_rightMargin)(8).ToString +
                                                ReportHelpers.BuildRowEnd(True, True, False, False, False)
                                    strAddition += StringTable.GetString5844()
                                End If
                            Next
                        End If
                        strAddition += StringTable.GetString5846()
                    End If

                    ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5847(), strAddition)
                Catch
                End Try

                OutputPathTextbox.Text = DataHelpers.OutputFolder + StringTable.GetString5848() + SafeFileNamePart(sDocumentNo) + StringTable.CachedText1435() + SafeFileNamePart(DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2616()).ToString.Trim) + StringTable.GetString5849()

                My.Computer.FileSystem.WriteAllText(OutputPathTextbox.Text, ReportHelpers.OutputBuffer, False)

                MainPanel.Visible = False
                PreviewPanel.Visible = True

                PreviewBrowser.Navigate(OutputPathTextbox.Text)
                PreviewBrowser.Focus()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        Finally
            Dim rs1 As OleDbConnection = Nothing
            DataHelpers.ReleaseComObject(DataHelpers.ConnectionHolder2.Command, DataHelpers.ConnectionHolder2.Reader, rs1)
        End Try
    End Sub

    Private Shared Function ZeroIfNull(ByVal value As Object) As Object
        If IsDBNull(value) Then Return 0
        Return value
    End Function

    Private Shared Function SafeFileNamePart(ByVal value As String) As String
        For Each c As Char In System.IO.Path.GetInvalidFileNameChars()
            value = value.Replace(c, "_"c)
        Next
        Return value
    End Function

End Class
End Namespace
