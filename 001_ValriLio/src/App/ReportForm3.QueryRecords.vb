Imports App
Imports App.Forms
Imports Localization
Imports mySWTOOL.melraRel.ToolModule
Imports mySWTOOL.melraRel
Imports MessagingToolkit.QRCode.Codec
Imports myGTOOL.imsTools

Namespace App
Partial Public Class ReportForm3
    Inherits Form

    Public Function QueryRecords(ByRef conAcc As OleDb.OleDbConnection,
                                 ByVal tableName As String,
                                 ByVal fNumber As String,
                                 fValue As String,
                                 ByVal getReCost As Boolean, Optional ByVal blGetOsn As Boolean = True) As ArrayList

        Dim outVal As New ArrayList()
        Dim cell As Integer = 0
        Dim rcti As Integer = 0
        Dim talAcc_Command As Object = Nothing
        Dim talAcc_Reader As Object = Nothing
        Dim rtcAcc_Command As Object = Nothing
        Dim rtcAcc_Reader As Object = Nothing
        Dim bIsEDI As Boolean = True
        If tableName = StringTable.CachedString9729() Then
            bIsEDI = False
        Else
            bIsEDI = True
        End If
        If bIsEDI Then
            Try
                If fValue.ToUpper.IndexOf(StringTable.GetKeyText()) >= 0 Then
                    talAcc_Command = New OleDb.OleDbCommand(StringTable.GetCachedString2947() & tableName & StringTable.GetString1155() & fValue, conAcc)
                Else
                    talAcc_Command = New OleDb.OleDbCommand(StringTable.GetCachedString2947() & tableName & StringTable.GetString1053() & fValue, conAcc)
                End If
                talAcc_Reader = talAcc_Command.ExecuteReader()
                Dim tR_Acc As Integer = 0
                If getReCost Then
                    tR_Acc = CInt(DataHelpers.getTotalRecord(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetCountSqlText() & tableName & StringTable.GetString1155() & fValue.Replace(StringTable.GetString10320(), StringTable.GetEmptyText()), True))
                Else
                    tR_Acc = CInt(DataHelpers.getTotalRecord(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetCountSqlText() & tableName & StringTable.GetString1155() & fValue.Replace(StringTable.GetString10321(), StringTable.GetEmptyText()), True))
                End If

                While (talAcc_Reader.Read())
                    Dim rowData(21) As Object
                    outVal.Add(rowData)
                    cell = outVal.Count - 1
                    Try
                        outVal(cell)(0) = AppUtils.GetLabel(CInt(talAcc_Reader(StringTable.GetStringSlot2312()).ToString.Trim), StringTable.GetEmptyText(), False, 0)
                        outVal(cell)(20) = talAcc_Reader(StringTable.GetText3667()).ToString.Trim
                        outVal(cell)(2) = talAcc_Reader(StringTable.GetStringSlot2616()).ToString.Trim
                        outVal(cell)(3) = talAcc_Reader(StringTable.GetString3815()).ToString.Trim
                        outVal(cell)(6) = talAcc_Reader(StringTable.CachedString5490()).ToString.Trim
                        outVal(cell)(9) = IIf(CDbl(talAcc_Reader(StringTable.GetString3859()).ToString) = 1,
                                              StringTable.GetString869(), StringTable.GetNoText())
                        outVal(cell)(17) = talAcc_Reader(StringTable.GetString3858()).ToString
                        outVal(cell)(1) = IIf(talAcc_Reader(StringTable.GetString3913()).ToString.ToUpper = StringTable.GetString1018() Or
                                              talAcc_Reader(StringTable.GetString3913()).ToString.ToUpper = StringTable.DecodedText3196(), StringTable.GetText3650(), StringTable.CachedText1210())
                        If getReCost Then
                            outVal(cell)(18) = IIf(talAcc_Reader(StringTable.GetString10089()).ToString.ToUpper.Trim = StringTable.GetCachedString2732() Or
                                                   talAcc_Reader(StringTable.GetString10089()).ToString.ToUpper.Trim = StringTable.CachedString700(), StringTable.CachedString700(), StringTable.LazyString2010())
                            outVal(cell)(4) = talAcc_Reader(StringTable.GetString3829()).ToString.Trim
                            outVal(cell)(5) = talAcc_Reader(StringTable.GetString3830()).ToString.Trim
                            outVal(cell)(19) = talAcc_Reader(StringTable.GetString3870()).ToString.Trim
                            outVal(cell)(8) = talAcc_Reader(StringTable.GetStringSlot2417()).ToString.Trim
                            outVal(cell)(7) = CDbl(GetRoundedVal(talAcc_Reader(StringTable.GetString3839()).ToString, 2, RoundType.toRound))
                            outVal(cell)(16) = IIf(CDbl(Val(talAcc_Reader(StringTable.GetString3846())).ToString) = 1, StringTable.GetString869(), StringTable.GetNoText())
                        Else
                            outVal(cell)(4) = talAcc_Reader(StringTable.GetText3673()).ToString.Trim
                            outVal(cell)(5) = talAcc_Reader(StringTable.GetString3827()).ToString.Trim
                            outVal(cell)(19) = talAcc_Reader(StringTable.GetString3875()).ToString.Trim
                            outVal(cell)(8) = talAcc_Reader(StringTable.GetStringSlot2644()).ToString.Trim
                            outVal(cell)(7) = CDbl(GetRoundedVal(talAcc_Reader(StringTable.GetString3828()).ToString, 2, RoundType.toRound))
                            outVal(cell)(16) = IIf(talAcc_Reader(StringTable.GetString3846()).ToString = StringTable.GetFlagText(), StringTable.GetString869(), StringTable.GetNoText())
                        End If
                        If blGetOsn Then
                            Try
                                Dim costList As New ArrayList()
                                Dim sSql As String = StringTable.GetEmptyText()
                                If getReCost Then
                                    sSql = StringTable.CachedString5420() & fNumber & StringTable.GetString10322() & talAcc_Reader(StringTable.GetText3667()).ToString & StringTable.GetString10323()
                                Else
                                    sSql = StringTable.CachedString5420() & fNumber & StringTable.GetString10324() & talAcc_Reader(StringTable.GetText3667()).ToString & StringTable.GetString10323()
                                End If
                                rtcAcc_Command = New OleDb.OleDbCommand(sSql, DataHelpers.ConnectionHolder2.connectionString)
                                rtcAcc_Reader = rtcAcc_Command.ExecuteReader()
                                Dim lastNo As Double = -1
                                Dim total1 As Double = 0
                                Dim total2 As Double = 0
                                Dim total3 As Double = 0
                                Dim total4 As Double = 0
                                Dim total5 As Double = 0
                                Dim flowNo As Integer = 0
                                While (rtcAcc_Reader.Read())
                                    If lastNo <> rtcAcc_Reader(StringTable.GetStringSlot2502()) Then
                                        If lastNo <> -1 Then
                                            Dim costRow(10) As Object
                                            costList.Add(costRow)
                                            rcti = costList.Count - 1
                                            costList(rcti)(0) = lastNo
                                            costList(rcti)(1) = total1
                                            costList(rcti)(2) = total2
                                            costList(rcti)(3) = total3
                                            costList(rcti)(4) = total4
                                            costList(rcti)(5) = total5
                                            costList(rcti)(6) = flowNo
                                        End If
                                        lastNo = CDbl(rtcAcc_Reader(StringTable.GetStringSlot2502()))
                                        flowNo = CInt(rtcAcc_Reader(StringTable.GetText3667()))
                                        total1 = 0
                                        total2 = 0
                                        total3 = 0
                                        total4 = 0
                                        total5 = 0
                                    End If
                                    total1 += GetRoundedVal(rtcAcc_Reader(StringTable.GetString3835()).ToString, 2, RoundType.toRound)
                                    total2 += GetRoundedVal(rtcAcc_Reader(StringTable.GetString3836()).ToString, 2, RoundType.toRound)
                                    total3 += GetRoundedVal(rtcAcc_Reader(StringTable.GetString3837()).ToString, 2, RoundType.toRound)
                                    total4 += GetRoundedVal(rtcAcc_Reader(StringTable.CachedText1283()).ToString, 2, RoundType.toRound)
                                    total5 += GetRoundedVal(rtcAcc_Reader(StringTable.GetString3838()).ToString, 2, RoundType.toRound)
                                End While
                                If lastNo <> -1 Then
                                    Dim lastRow(10) As Object
                                    costList.Add(lastRow)
                                    rcti = costList.Count - 1
                                    costList(rcti)(0) = lastNo.ToString
                                    costList(rcti)(1) = total1
                                    costList(rcti)(2) = total2
                                    costList(rcti)(3) = total3
                                    costList(rcti)(4) = total4
                                    costList(rcti)(5) = total5
                                    costList(rcti)(6) = flowNo
                                End If
                                outVal(cell)(21) = costList
                            Catch ex As Exception

                            End Try
                            DataHelpers.closeReader(rtcAcc_Command, rtcAcc_Reader, Nothing)
                        End If
                    Catch ex As Exception
                        outVal.RemoveAt(cell)
                    End Try
                End While

            Catch ex As Exception
                DataHelpers.closeReader(talAcc_Command, talAcc_Reader, Nothing)
                Throw
            End Try
        Else
            Try
                If fValue.ToUpper.IndexOf(StringTable.GetKeyText()) >= 0 Then
                    talAcc_Command = New OleDb.OleDbCommand(StringTable.GetCachedString2947() & tableName & StringTable.GetString1155() & fValue, conAcc)
                Else
                    talAcc_Command = New OleDb.OleDbCommand(StringTable.GetCachedString2947() & tableName & StringTable.GetString1053() & fValue, conAcc)
                End If
                talAcc_Reader = talAcc_Command.ExecuteReader()
                Dim tR_Acc As Integer = CInt(DataHelpers.getTotalRecord(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetCountSqlText() & tableName & StringTable.GetString1155() & fValue.Replace(StringTable.GetString10327(), StringTable.GetEmptyText()), True))
                While (talAcc_Reader.Read())
                    Dim rowData(21) As Object
                    outVal.Add(rowData)
                    cell = outVal.Count - 1
                    Try
                        outVal(cell)(0) = AppUtils.GetLabel(CInt(talAcc_Reader(StringTable.GetStringSlot2312()).ToString.Trim), StringTable.GetEmptyText(), False, 0)
                        outVal(cell)(20) = talAcc_Reader(StringTable.GetText3667()).ToString.Trim
                        outVal(cell)(2) = talAcc_Reader(StringTable.GetStringSlot2616()).ToString.Trim
                        outVal(cell)(3) = talAcc_Reader(StringTable.GetString3815()).ToString.Trim
                        outVal(cell)(6) = talAcc_Reader(StringTable.GetString10073()).ToString.Trim
                        outVal(cell)(9) = talAcc_Reader(StringTable.GetString10074()).ToString.Trim
                        outVal(cell)(17) = talAcc_Reader(StringTable.GetString3858()).ToString
                        outVal(cell)(1) = IIf(talAcc_Reader(StringTable.GetString3913()).ToString.ToUpper = StringTable.GetString1018() Or
                                              talAcc_Reader(StringTable.GetString3913()).ToString.ToUpper = StringTable.DecodedText3196(), StringTable.GetText3650(), StringTable.CachedText1210())
                        If getReCost Then
                            outVal(cell)(18) = IIf(talAcc_Reader(StringTable.GetString10089()).ToString.ToUpper.Trim = StringTable.GetCachedString2732() Or
                                                   talAcc_Reader(StringTable.GetString10089()).ToString.ToUpper.Trim = StringTable.CachedString700(), StringTable.CachedString700(), StringTable.LazyString2010())
                            outVal(cell)(4) = talAcc_Reader(StringTable.CachedString717()).ToString.Trim
                            outVal(cell)(5) = talAcc_Reader(StringTable.CachedText1407()).ToString.Trim
                            outVal(cell)(19) = talAcc_Reader(StringTable.GetString4922()).ToString.Trim
                            outVal(cell)(8) = talAcc_Reader(StringTable.GetStringSlot2644()).ToString.Trim
                            outVal(cell)(7) = CDbl(GetRoundedVal(talAcc_Reader(StringTable.GetString3828()).ToString, 2, RoundType.toRound))
                            outVal(cell)(16) = talAcc_Reader(StringTable.GetString3846()).ToString.Trim
                        Else
                            outVal(cell)(4) = talAcc_Reader(StringTable.CachedString717()).ToString.Trim
                            outVal(cell)(5) = talAcc_Reader(StringTable.CachedText1407()).ToString.Trim
                            outVal(cell)(19) = talAcc_Reader(StringTable.GetString4922()).ToString.Trim
                            outVal(cell)(8) = talAcc_Reader(StringTable.GetStringSlot2644()).ToString.Trim
                            outVal(cell)(7) = CDbl(GetRoundedVal(talAcc_Reader(StringTable.GetString3828()).ToString, 2, RoundType.toRound))
                            outVal(cell)(16) = talAcc_Reader(StringTable.GetString3846()).ToString.Trim
                        End If
                        outVal(cell)(10) = talAcc_Reader(StringTable.GetStringSlot2502()).ToString.Trim
                        outVal(cell)(11) = CDbl(GetRoundedVal(talAcc_Reader(StringTable.GetString3835()).ToString, 2, RoundType.toRound))
                        outVal(cell)(12) = CDbl(GetRoundedVal(talAcc_Reader(StringTable.GetString4822()).ToString, 2, RoundType.toRound))
                        outVal(cell)(13) = CDbl(GetRoundedVal(talAcc_Reader(StringTable.GetString4823()).ToString, 2, RoundType.toRound))
                        outVal(cell)(14) = CDbl(GetRoundedVal(talAcc_Reader(StringTable.GetString4824()).ToString, 2, RoundType.toRound))
                        outVal(cell)(15) = CDbl(GetRoundedVal(talAcc_Reader(StringTable.GetString4825()).ToString, 2, RoundType.toRound))
                    Catch ex As Exception
                        outVal.RemoveAt(cell)
                    End Try
                End While
            Catch ex As Exception
                DataHelpers.closeReader(talAcc_Command, talAcc_Reader, Nothing)
                Throw
            End Try
        End If

        DataHelpers.closeReader(talAcc_Command, talAcc_Reader, Nothing)
        Return outVal

    End Function


End Class
End Namespace
