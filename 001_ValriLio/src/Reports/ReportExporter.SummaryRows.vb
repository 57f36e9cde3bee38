Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace Reports
Partial Module ReportExporter
    Public Const ColumnKey As Integer = 0
    Public Const NoteColumn As Integer = 41

    Public Function BuildSummaryRows(ByVal sourceName As String, ByVal groupId As Integer) As ArrayList
        Dim result As New ArrayList
        Dim rowCount As Integer = 0
        Dim lastIndex As Integer = 0
        Dim cmd As OleDbCommand = Nothing
        Dim reader As OleDbDataReader = Nothing
        Dim sql As String
        Try
            sql = StringTable.DefaultText()
            sql = StringTable.CachedString5420() & sourceName & StringTable.CachedString5423() & CStr(groupId) & StringTable.GetText16379()
            cmd = New OleDbCommand(sql, DataHelpers.ConnectionHolder2.connectionString)
            reader = cmd.ExecuteReader
            Dim keyValue As Double = -1
            Dim sum1 As Double = 0
            Dim field1 As Double = 0
            Dim field2 As Double = 0
            Dim field3 As Double = 0
            Dim field4 As Double = 0
            Dim sum2 As Double = 0
            Dim sum3 As Double = 0
            Dim sum4 As Double = 0
            Dim sum5 As Double = 0
            Dim textA As String = StringTable.DefaultText()
            Dim textB As String = StringTable.DefaultText()
            Dim textC As String = StringTable.DefaultText()
            Dim textD As String = StringTable.DefaultText()
            Dim itemId As Integer = 0
            Dim sumOther As Double = 0
            Dim sumTotal As Double = 0
            Dim isMarked As Boolean = False
            Do While reader.Read()
                If keyValue <> reader(StringTable.GetStringSlot2502) Or textA <> reader(StringTable.Text16030).ToString.Trim Or textB <> reader(StringTable.Text15969).ToString.Trim Then
                    If keyValue <> -1 Or textA <> StringTable.DefaultText Or textB <> StringTable.DefaultText Then
                        Dim newRow(ColumnAmountA - 1) As Object
                        result.Add(newRow)
                        lastIndex = result.Count - 1
                        result(lastIndex)(7) = keyValue
                        result(lastIndex)(8) = sum1
                        result(lastIndex)(9) = sum2
                        result(lastIndex)(10) = sum3
                        result(lastIndex)(11) = sum4
                        result(lastIndex)(12) = sum5
                        result(lastIndex)(0) = itemId
                        result(lastIndex)(2) = textA
                        result(lastIndex)(3) = textB
                        result(lastIndex)(4) = textD
                        result(lastIndex)(5) = sumOther
                        result(lastIndex)(6) = sumTotal
                        result(lastIndex)(19) = field1
                        result(lastIndex)(20) = field2
                        result(lastIndex)(21) = field3
                        result(lastIndex)(22) = field4
                        result(lastIndex)(23) = textC
                    End If
                    Try
                        sum1 = 0
                        sum2 = 0
                        sum3 = 0
                        sum4 = 0
                        sum5 = 0
                        sumTotal = 0
                        sumOther = 0
                        itemId = 0
                        field1 = 0
                        field2 = 0
                        field3 = 0
                        field4 = 0
                        textA = reader(StringTable.Text16030).ToString.Trim
                        textB = reader(StringTable.Text15969).ToString.Trim
                        textC = reader(StringTable.Text16029).ToString.Trim
                        textD = reader(StringTable.Text16032).ToString.Trim
                        keyValue = reader(StringTable.GetStringSlot2502)
                        itemId = reader(StringTable.GetText3667)
                        field1 = reader(StringTable.GetString3951)
                        field2 = reader(StringTable.GetString3953)
                        field3 = reader(StringTable.GetString3954)
                        field4 = reader(StringTable.GetString3952)
                    Catch

                    End Try
                End If
                sum1 += reader(StringTable.GetString3835)
                sum2 += reader(StringTable.GetString3836)
                sum3 += reader(StringTable.GetString3837)
                sum4 += reader(StringTable.CachedText1283)
                sum5 += reader(StringTable.GetString3838)
                sumTotal += reader(StringTable.GetString3835) + reader(StringTable.GetString3836) + reader(StringTable.GetString3837) + reader(StringTable.CachedText1283) + reader(StringTable.GetString3838)
                sumOther += reader(StringTable.Text16031)
            Loop
            If keyValue <> -1 Or textA <> StringTable.DefaultText Or textB <> StringTable.DefaultText Then
                Dim lastRow(ColumnAmountA - 1) As Object
                result.Add(lastRow)
                lastIndex = result.Count - 1
                result(lastIndex)(7) = keyValue
                result(lastIndex)(8) = sum1
                result(lastIndex)(9) = sum2
                result(lastIndex)(10) = sum3
                result(lastIndex)(11) = sum4
                result(lastIndex)(12) = sum5
                result(lastIndex)(0) = itemId
                result(lastIndex)(2) = textA
                result(lastIndex)(3) = textB
                result(lastIndex)(4) = textD
                result(lastIndex)(5) = sumOther
                result(lastIndex)(6) = sumTotal
                result(lastIndex)(19) = field1
                result(lastIndex)(20) = field2
                result(lastIndex)(21) = field3
                result(lastIndex)(22) = field4
                result(lastIndex)(23) = textC
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
        Call DataHelpers.CloseReader(cmd, reader, Nothing)
        Return result
    End Function

    Public Function LoadDetailRows(Optional ByVal id As Integer = -1, Optional ByVal useAlternate As Boolean = False) As ArrayList
        Dim result As New ArrayList
        Dim tableName As String = StringTable.DefaultText
        Dim otherName As String = StringTable.DefaultText
        Dim whereClause As String = StringTable.DefaultText
        Try
            tableName = StringTable.Text15918

            Dim lyOr As ArrayList = LoadDetailRows(id, useAlternate, True, 0)
            For ii As Integer = 0 To lyOr.Count - 1
                Try
                    If lyOr(ii)(3).ToString.Trim = StringTable.DefaultText Then Continue For
                    Dim lyim As Integer = 0
                    lyim = DataHelpers.QueryScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.QueryText & tableName & StringTable.GetString5704 & lyOr(ii)(0), True)
                    Dim oldcm As New OleDb.OleDbCommand(StringTable.GetText16377 & lyOr(ii)(0) & StringTable.GetText16378, DataHelpers.ConnectionHolder2.connectionString)
                    Dim olddr As OleDbDataReader = oldcm.ExecuteReader
                    Do While olddr.Read
                        Try
                            Dim drx(DefaultLimit) As Object
                            drx(0) = lyOr(ii)(0)
                            drx(3) = lyOr(ii)(3)
                            drx(37) = lyOr(ii)(37)
                            drx(40) = olddr(StringTable.GetStringSlot2532)
                            drx(29) = olddr(StringTable.Text16091)
                            drx(35) = olddr(StringTable.GetStringSlot2538)
                            drx(33) = olddr(StringTable.GetStringSlot2534)
                            drx(34) = olddr(StringTable.GetText15696)
                            drx(11) = olddr(StringTable.GetText15667)
                            drx(13) = olddr(StringTable.FieldText)
                            If lyim = 1 Then
                                drx(42) = 4
                                drx(41) = StringTable.GetText15871
                            Else
                                drx(42) = olddr(StringTable.GetText16380)
                                drx(41) = olddr(StringTable.GetString3833)
                            End If
                            If olddr(StringTable.CachedString767).ToString.Trim = StringTable.DefaultText Then
                                drx(43) = drx(41)
                            Else
                                drx(43) = olddr(StringTable.CachedString767)
                            End If
                            drx(38) = olddr(StringTable.GetStringSlot2540)
                            result.Add(drx)
                        Catch
                        End Try
                    Loop
                    Call DataHelpers.CloseReader(oldcm, olddr, Nothing)
                Catch
                    MsgBox(Err.Description, MsgBoxStyle.Information)
                End Try
            Next
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
        Return result
    End Function

    Public Function LoadAllRows(Optional ByVal id As Integer = -1, Optional ByVal useAlternate As Boolean = False) As ArrayList
        Dim result As New ArrayList
        Dim tableName As String = StringTable.DefaultText
        Dim otherName As String = StringTable.DefaultText
        Dim whereClause As String = StringTable.DefaultText
        Try
            If useAlternate Then
                tableName = StringTable.GetString4010
                otherName = StringTable.GetString4011
            Else
                tableName = StringTable.GetString4006
                otherName = StringTable.GetString4007
            End If
            If id <> -1 Then
                whereClause = StringTable.GetText3782 & id
            End If
            If FilterEnabled Then
                If whereClause.IndexOf(StringTable.FilterText) >= 0 Then
                    whereClause &= StringTable.GetText16368
                Else
                    whereClause = StringTable.GetText16369
                End If
            End If
            Dim cm As New OleDbCommand(StringTable.CachedString5420 & tableName & StringTable.GetString1155 & whereClause & StringTable.GetText16381, DataHelpers.ConnectionHolder2.connectionString)
            Dim dr As OleDbDataReader = cm.ExecuteReader
            Try
                Do While dr.Read
                    Dim ar As ArrayList = LoadDetailRows(CInt(dr(StringTable.CachedString5463)), False, False, 0)
                    result.AddRange(ar)
                Loop
            Finally
                Call DataHelpers.CloseReader(cm, dr, Nothing)
            End Try
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
        Return result
    End Function

End Module
End Namespace
