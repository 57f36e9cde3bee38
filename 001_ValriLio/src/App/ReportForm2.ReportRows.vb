Imports System.Data.OleDb
Imports App.Forms

Namespace App
Partial Public Class ReportForm2
    Inherits System.Windows.Forms.Form

    Public Function BuildReportRows(ByVal mainTable As String, ByVal detailTable As String, ByVal condition As String) As ArrayList

        Dim firstColumn, secondColumn, thirdColumn, fourthColumn As String

        Dim mainCommand As OleDbCommand
        Dim mainReader As OleDbDataReader

        Dim detailCommand As OleDbCommand
        Dim detailReader As OleDbDataReader


        Dim result As New ArrayList

        For groupIndex = 0 To IIf(UseUnitFilter = True, 4, 10)
            Dim groupRow(_currentStep) As Object
            If UseUnitFilter = True Then
                Select Case groupIndex
                    Case 0
                        groupRow(12) = Localization.StringTable.DecodedText3186
                    Case 1
                        groupRow(12) = Localization.StringTable.DecodedText3187
                    Case 2
                        groupRow(12) = Localization.StringTable.DecodedText3188
                    Case 3
                        groupRow(12) = Localization.StringTable.DecodedText3085
                    Case 4
                        groupRow(12) = Localization.StringTable.DecodedText3058
                End Select
            Else
                Select Case groupIndex
                    Case 0
                        groupRow(0) = Localization.StringTable.UnitText0
                    Case 1
                        groupRow(0) = Localization.StringTable.GetString4041
                    Case 2
                        groupRow(0) = Localization.StringTable.GetString4042
                    Case 3
                        groupRow(0) = Localization.StringTable.GetString4043
                    Case 4
                        groupRow(0) = Localization.StringTable.GetString4044
                    Case 5
                        groupRow(0) = Localization.StringTable.GetString4045
                    Case 6
                        groupRow(0) = Localization.StringTable.GetString4046
                    Case 7
                        groupRow(0) = Localization.StringTable.GetString4047
                    Case 8
                        groupRow(0) = Localization.StringTable.UnitText8
                    Case 9
                        groupRow(0) = Localization.StringTable.UnitText9
                    Case 10
                        groupRow(0) = Localization.StringTable.UnitText10
                End Select
            End If


            groupRow(13) = 0
            groupRow(1) = 0
            groupRow(2) = 0
            groupRow(3) = 0
            groupRow(4) = 0
            groupRow(5) = 0
            groupRow(6) = 0
            groupRow(7) = 0

            Dim typeRows(_gridRows)

            For typeIndex = 0 To _gridRows
                Dim typeRow(_currentStep)
                Select Case typeIndex
                    Case 0
                        typeRow(9) = Localization.StringTable.TypeText0
                    Case 1
                        typeRow(9) = Localization.StringTable.GetCachedString2703
                    Case 2
                        typeRow(9) = Localization.StringTable.DecodedText3104
                    Case 3
                        typeRow(9) = Localization.StringTable.GetString3809
                    Case 4
                        typeRow(9) = Localization.StringTable.DecodedText3103
                    Case 5
                        typeRow(9) = Localization.StringTable.DecodedText3105
                    Case 6
                        typeRow(9) = Localization.StringTable.DecodedText3107

                    Case 7
                        typeRow(9) = Localization.StringTable.GetString5702
                    Case 8
                        typeRow(9) = Localization.StringTable.CachedString5626
                    Case 9
                        typeRow(9) = Localization.StringTable.CachedString5483
                End Select

                typeRow(13) = 0
                typeRow(1) = 0
                typeRow(2) = 0
                typeRow(3) = 0
                typeRow(4) = 0
                typeRow(5) = 0
                typeRow(6) = 0
                typeRow(7) = 0

                typeRows(typeIndex) = typeRow
            Next

            groupRow(8) = typeRows

            result.Add(groupRow)


        Next

        If UseUnitFilter = True Then
            condition = condition & Localization.StringTable.GetString5703
        End If


        LoadProgress.Visible = True
        LoadProgress.Step = 1

        LoadProgress.Maximum = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, Localization.StringTable.CountQueryText & mainTable & Localization.StringTable.GetString1155 & condition, True)
        LoadProgress.BringToFront()
        LoadProgress.Value = 0


        Try
            mainCommand = New OleDbCommand(Localization.StringTable.SelectQueryText & mainTable & Localization.StringTable.GetString1155 & condition & Localization.StringTable.SelectQueryOrder, DataHelpers.ConnectionHolder2.connectionString)
            mainReader = mainCommand.ExecuteReader
            Dim recordId As Integer = 0
            Dim currentGroup As Integer = 0


            Dim recordMarker, lastGroupValue, lastRecordValue As String

            recordMarker = Localization.StringTable.EmptyText
            lastGroupValue = Localization.StringTable.EmptyText
            lastRecordValue = Localization.StringTable.EmptyText
            Dim unitText As String


            While mainReader.Read
                LoadProgress.PerformStep()
                LoadProgress.Update()

                recordId = mainReader.Item(Localization.StringTable.GetText3667).ToString.Trim
                Dim groupText As String
                recordMarker = Localization.StringTable.EmptyText


                detailCommand = New OleDbCommand(Localization.StringTable.GetCachedString2947 & detailTable & Localization.StringTable.GetString5704 & recordId & Localization.StringTable.DetailQueryOrder & IIf(UseUnitFilter = True, Localization.StringTable.GetString3847, Localization.StringTable.GetStringSlot2502) & Localization.StringTable.EmptyText, DataHelpers.ConnectionHolder2.connectionString)
                detailReader = detailCommand.ExecuteReader

                While detailReader.Read

                    If UseUnitFilter = True Then
                        unitText = detailReader.Item(Localization.StringTable.GetString3847).ToString

                        Select Case unitText
                            Case Localization.StringTable.DecodedText3186
                                currentGroup = 0
                            Case Localization.StringTable.DecodedText3187
                                currentGroup = 1
                            Case Localization.StringTable.DecodedText3188
                                currentGroup = 2
                            Case Localization.StringTable.DecodedText3085
                                currentGroup = 3
                            Case Localization.StringTable.EmptyText
                                currentGroup = 4
                            Case Else
                                currentGroup = 4
                        End Select

                        If recordMarker = Localization.StringTable.EmptyText Or (recordMarker <> Localization.StringTable.EmptyText And lastGroupValue <> detailReader.Item(Localization.StringTable.GetString3847).ToString) Then
                            result.Item(currentGroup)(13) += 1
                        End If


                        result.Item(currentGroup)(1) += 1


                        result.Item(currentGroup)(12) = detailReader.Item(Localization.StringTable.GetString3847).ToString



                    Else
                        groupText = detailReader.Item(Localization.StringTable.GetStringSlot2502).ToString

                        Select Case groupText
                            Case Localization.StringTable.UnitText0
                                currentGroup = 0
                            Case Localization.StringTable.GetString4041
                                currentGroup = 1
                            Case Localization.StringTable.GetString4042
                                currentGroup = 2
                            Case Localization.StringTable.GetString4043
                                currentGroup = 3
                            Case Localization.StringTable.GetString4044
                                currentGroup = 4
                            Case Localization.StringTable.GetString4045
                                currentGroup = 5
                            Case Localization.StringTable.GetString4046
                                currentGroup = 6
                            Case Localization.StringTable.GetString4047
                                currentGroup = 7
                            Case Localization.StringTable.UnitText8
                                currentGroup = 8
                            Case Localization.StringTable.UnitText9
                                currentGroup = 9
                            Case Localization.StringTable.UnitText10
                                currentGroup = 10
                        End Select

                        If recordMarker = Localization.StringTable.EmptyText Or lastGroupValue <> detailReader.Item(Localization.StringTable.GetStringSlot2502).ToString Then
                            result.Item(currentGroup)(13) += 1
                        End If


                        result.Item(currentGroup)(1) += 1

                        result.Item(currentGroup)(0) = Val(detailReader.Item(Localization.StringTable.GetStringSlot2502))

                    End If


                    Try
                        If UseUnitFilter = True And Val(mainReader.Item(Localization.StringTable.GetString3846)) = 1 Then
                            firstColumn = Localization.StringTable.GetString3853
                            secondColumn = Localization.StringTable.GetString3854
                            thirdColumn = Localization.StringTable.GetString3855
                            fourthColumn = Localization.StringTable.GetString3856
                        Else
                            firstColumn = Localization.StringTable.GetString3836
                            secondColumn = Localization.StringTable.GetString3837
                            thirdColumn = Localization.StringTable.CachedText1283
                            fourthColumn = Localization.StringTable.GetString3838
                        End If

                    Catch
                        firstColumn = Localization.StringTable.GetString3836
                        secondColumn = Localization.StringTable.GetString3837
                        thirdColumn = Localization.StringTable.CachedText1283
                        fourthColumn = Localization.StringTable.GetString3838
                    End Try


                    result.Item(currentGroup)(2) += Val(myGTOOL.NumTool.GetRoundedVal(detailReader.Item(Localization.StringTable.CachedString5422), 2, myGTOOL.NumTool.RoundType.Round))

                    result.Item(currentGroup)(3) += Val(myGTOOL.NumTool.GetRoundedVal(detailReader.Item(Localization.StringTable.GetString3835), 2, myGTOOL.NumTool.RoundType.Round))
                    result.Item(currentGroup)(4) += Val(myGTOOL.NumTool.GetRoundedVal(detailReader.Item(firstColumn), 2, myGTOOL.NumTool.RoundType.Round))
                    result.Item(currentGroup)(5) += Val(myGTOOL.NumTool.GetRoundedVal(detailReader.Item(secondColumn), 2, myGTOOL.NumTool.RoundType.Round))
                    result.Item(currentGroup)(6) += Val(myGTOOL.NumTool.GetRoundedVal(detailReader.Item(thirdColumn), 2, myGTOOL.NumTool.RoundType.Round))
                    result.Item(currentGroup)(7) += Val(myGTOOL.NumTool.GetRoundedVal(detailReader.Item(fourthColumn), 2, myGTOOL.NumTool.RoundType.Round))

                    Dim typeSlot As Integer = 0


                    Dim typeText As String = mainReader.Item(Localization.StringTable.CachedString5443).ToString
                    Select Case typeText
                        Case Localization.StringTable.TypeText0
                            typeSlot = 0
                        Case Localization.StringTable.DecodedText3103
                            typeSlot = 4
                        Case Localization.StringTable.GetCachedString2703
                            typeSlot = 1
                        Case Localization.StringTable.DecodedText3104
                            typeSlot = 2
                        Case Localization.StringTable.DecodedText3109
                            typeSlot = 9
                        Case Localization.StringTable.DecodedText3106
                            typeSlot = 7
                        Case Localization.StringTable.DecodedText3108
                            typeSlot = 8
                        Case Localization.StringTable.DecodedText3107
                            typeSlot = 6
                        Case Localization.StringTable.DecodedText3105
                            typeSlot = 5
                        Case Localization.StringTable.GetString3809
                            typeSlot = 3
                    End Select


                    If UseUnitFilter = True Then
                        If lastRecordValue = Localization.StringTable.EmptyText Or lastRecordValue <> mainReader.Item(Localization.StringTable.GetText3667).ToString Or ((recordMarker <> Localization.StringTable.EmptyText And lastGroupValue <> detailReader.Item(Localization.StringTable.GetString3847).ToString)) Then
                            result.Item(currentGroup)(8)(typeSlot)(13) += 1
                        End If
                    Else
                        If lastRecordValue = Localization.StringTable.EmptyText Or lastRecordValue <> mainReader.Item(Localization.StringTable.GetText3667).ToString Or lastGroupValue <> detailReader.Item(Localization.StringTable.GetStringSlot2502).ToString Then
                            result.Item(currentGroup)(8)(typeSlot)(13) += 1
                        End If
                    End If


                    result.Item(currentGroup)(8)(typeSlot)(1) += 1
                    result.Item(currentGroup)(8)(typeSlot)(2) += myGTOOL.NumTool.GetRoundedVal(detailReader.Item(Localization.StringTable.CachedString5422), 2, myGTOOL.NumTool.RoundType.Round)
                    result.Item(currentGroup)(8)(typeSlot)(3) += myGTOOL.NumTool.GetRoundedVal(detailReader.Item(Localization.StringTable.GetString3835), 2, myGTOOL.NumTool.RoundType.Round)
                    result.Item(currentGroup)(8)(typeSlot)(4) += Val(myGTOOL.NumTool.GetRoundedVal(detailReader.Item(firstColumn), 2, myGTOOL.NumTool.RoundType.Round))
                    result.Item(currentGroup)(8)(typeSlot)(5) += Val(myGTOOL.NumTool.GetRoundedVal(detailReader.Item(secondColumn), 2, myGTOOL.NumTool.RoundType.Round))
                    result.Item(currentGroup)(8)(typeSlot)(6) += Val(myGTOOL.NumTool.GetRoundedVal(detailReader.Item(thirdColumn), 2, myGTOOL.NumTool.RoundType.Round))
                    result.Item(currentGroup)(8)(typeSlot)(7) += Val(myGTOOL.NumTool.GetRoundedVal(detailReader.Item(fourthColumn), 2, myGTOOL.NumTool.RoundType.Round))

                    recordMarker = mainReader.Item(Localization.StringTable.GetText3667).ToString

                    If UseUnitFilter = True Then
                        lastGroupValue = detailReader.Item(Localization.StringTable.GetString3847).ToString
                    Else
                        lastGroupValue = detailReader.Item(Localization.StringTable.GetStringSlot2502).ToString
                    End If

                    lastRecordValue = mainReader.Item(Localization.StringTable.GetText3667).ToString

                End While
                DataHelpers.ExecuteNonQuery(detailCommand, detailReader, Nothing)

            End While

            DataHelpers.ExecuteNonQuery(mainCommand, mainReader, Nothing)


        Catch
            If detailReader IsNot Nothing AndAlso Not detailReader.IsClosed Then DataHelpers.ExecuteNonQuery(detailCommand, detailReader, Nothing)
            If mainReader IsNot Nothing AndAlso Not mainReader.IsClosed Then DataHelpers.ExecuteNonQuery(mainCommand, mainReader, Nothing)


        End Try

        LoadProgress.Value = 0
        LoadProgress.Visible = False


        Return result

    End Function


End Class
End Namespace
