Imports Localization
Imports App.Forms
Imports myGTOOL.NumTool
Imports mySWTOOL.Browser
Imports mySWTOOL.ExcelTool
Imports mySWTOOL.WordTool

Namespace App
Partial Public Class RecordEntryForm
    Inherits System.Windows.Forms.Form

    Public Function BuildStatisticsRows(tableName As String, fieldName As String, condition As String) As ArrayList

        Dim hasData As Boolean = False


        Dim startIndex As Int32 = 0
        Dim endIndex As Int32 = 0

        Dim unitCounts As String = StringTable.GetString1155 '单位各个数量数组 “，”隔开

        Dim UnitList As New ArrayList '单位数目

        Dim oleb_oDR As System.Data.OleDb.OleDbDataReader = Nothing
        Dim oleb_oCmd As OleDb.OleDbCommand = Nothing

        Dim CologList As New ArrayList

        For i As Int32 = 0 To 17
            Dim rowTemp(_currentStep) As Object
            Select Case i
                Case 0
                    rowTemp(12) = StringTable.DecodedText3146
                Case 1
                    rowTemp(12) = StringTable.DecodedText3147
                Case 2
                    rowTemp(12) = StringTable.DecodedText3148
                Case 3
                    rowTemp(12) = StringTable.DecodedText3149
                Case 4
                    rowTemp(12) = StringTable.DecodedText3150
                Case 5
                    rowTemp(12) = StringTable.DecodedText3151
                Case 6
                    rowTemp(12) = StringTable.DecodedText3152
                Case 7
                    rowTemp(12) = StringTable.DecodedText3153
                Case 8
                    rowTemp(12) = StringTable.DecodedText3154
                Case 9
                    rowTemp(12) = StringTable.DecodedText3155
                Case 10
                    rowTemp(12) = StringTable.DecodedText3156
                Case 11
                    rowTemp(12) = StringTable.DecodedText3157
                Case 12
                    rowTemp(12) = StringTable.DecodedText3158
                Case 13
                    rowTemp(12) = StringTable.DecodedText3159
                Case 14
                    rowTemp(12) = StringTable.DecodedText3160
                Case 15
                    rowTemp(12) = StringTable.DecodedText3161
                Case 16
                    rowTemp(12) = StringTable.OtherCategoryName
            End Select
            rowTemp(13) = 0  '此类产品总数目  
            rowTemp(1) = 0  '此类产品每次含量总数
            rowTemp(2) = 0  '此类产品每个单位含量总数
            rowTemp(3) = 0
            rowTemp(4) = 0
            rowTemp(5) = 0
            rowTemp(6) = 0
            rowTemp(7) = 0

            CologList.Add(rowTemp)
        Next

        GetProgressBar().Visible = True


        GetProgressBar().Step = 1
        GetProgressBar().Maximum = CInt(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CountQueryPrefix + tableName + StringTable.GetString1155 + condition, True))
        GetProgressBar().BringToFront()
        GetProgressBar().Value = 0

        Dim recordCount As Int32 = 0


        Try

            oleb_oCmd = New OleDb.OleDbCommand(StringTable.SelectQueryPrefix + tableName + condition + StringTable.QuerySuffix, DataHelpers.ConnectionHolder2.connectionString)
            oleb_oDR = oleb_oCmd.ExecuteReader

            Dim index As Int32 = 0
            Dim jndex As Int32 = 0


            Dim Product As String

            While oleb_oDR.Read()

                GetProgressBar().PerformStep()
                GetProgressBar().Update()
                Product = oleb_oDR(StringTable.GetString3848).ToString

                Select Case Product
                    Case StringTable.DecodedText3146
                        jndex = 0
                        CologList(jndex)(13) += 1
                    Case StringTable.DecodedText3147
                        jndex = 1
                        CologList(jndex)(13) += 1
                    Case StringTable.DecodedText3148
                        jndex = 2
                        CologList(jndex)(13) += 1
                    Case StringTable.DecodedText3149
                        jndex = 3
                        CologList(jndex)(13) += 1
                    Case StringTable.DecodedText3150
                        jndex = 4
                        CologList(jndex)(13) += 1
                    Case StringTable.DecodedText3151
                        jndex = 5
                        CologList(jndex)(13) += 1
                    Case StringTable.DecodedText3152
                        jndex = 6
                        CologList(jndex)(13) += 1

                    Case StringTable.DecodedText3153
                        jndex = 7
                        CologList(jndex)(13) += 1
                    Case StringTable.DecodedText3154
                        jndex = 8
                        CologList(jndex)(13) += 1
                    Case StringTable.DecodedText3155   '2013.11.8新加
                        jndex = 9
                        CologList(jndex)(13) += 1
                    Case StringTable.DecodedText3156
                        jndex = 10
                        CologList(jndex)(13) += 1
                    Case StringTable.DecodedText3157
                        jndex = 11
                        CologList(jndex)(13) += 1
                    Case StringTable.DecodedText3158
                        jndex = 12
                        CologList(jndex)(13) += 1
                    Case StringTable.DecodedText3159
                        jndex = 13
                        CologList(jndex)(13) += 1
                    Case StringTable.DecodedText3160
                        jndex = 14
                        CologList(jndex)(13) += 1
                    Case StringTable.DecodedText3161
                        jndex = 15
                        CologList(jndex)(13) += 1
                    Case Else
                        jndex = 16
                        CologList(jndex)(13) += 1
                End Select
                ''''''''数量
                CologList(jndex)(1) += Val(oleb_oDR(StringTable.GetString3840).ToString)

                If jndex <> 16 Then CologList(jndex)(12) = oleb_oDR(StringTable.GetString3848).ToString

                CologList(jndex)(2) += Val(GetRoundedVal(oleb_oDR(StringTable.GetString3839), 2, RoundType.LL))
                CologList(jndex)(3) += Val(GetRoundedVal(oleb_oDR(StringTable.GetString3835), 2, RoundType.LL))
                CologList(jndex)(4) += Val(GetRoundedVal(oleb_oDR(StringTable.GetString3836), 2, RoundType.LL))
                CologList(jndex)(5) += Val(GetRoundedVal(oleb_oDR(StringTable.GetString3837), 2, RoundType.LL))
                CologList(jndex)(6) += Val(GetRoundedVal(oleb_oDR(StringTable.CachedText1283), 2, RoundType.LL))
                CologList(jndex)(7) += Val(GetRoundedVal(oleb_oDR(StringTable.GetString3838), 2, RoundType.LL))
            End While
        Catch ex As Exception
            MsgBox(Err.Description)
        Finally
            If oleb_oDR IsNot Nothing Then DataHelpers.ExecuteNonQuery(oleb_oCmd, oleb_oDR)
        End Try

        GetProgressBar().Value = 0
        GetProgressBar().Visible = False

        Return CologList
    End Function

End Class
End Namespace
