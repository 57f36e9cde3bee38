Imports System.Data.OleDb

Imports System.IO.Compression

Imports Localization

Namespace App.Forms
Partial Module DataHelpers
    Public Function ExportRecords(ByVal firstId As Integer, ByVal secondId As Integer) As Boolean
        Try
            If SettingsStore(SettingKey) = 2 Then
                ProgressForm.StatusProgressBar.Maximum = Math.Max(RunCounter, Now.Year) - 2017
                ProgressForm.StatusProgressBar.Value = 0
                ProgressForm.StatusProgressBar.Step = 1


                ProgressForm.ShowMessage(StringTable.Text0)
                Dim folderPath As String = StringTable.Text0
                Dim targetConnection As OleDbConnection = Nothing

                Dim periodYear As Integer = Math.Max(RunCounter, Now.Year)
                Do
                    Dim listCommand As OleDbCommand = Nothing
                    Dim listReader As OleDbDataReader = Nothing
                    Try
                        ProgressForm.StepProgress()

                        listCommand = New System.Data.OleDb.OleDbCommand(StringTable.LoadString31251 & SettingsStore(SettingKey) & StringTable.LoadString31252 & SettingsStore(SettingKey2), DbSession.connectionString)
                        listReader = listCommand.ExecuteReader()
                        Dim itemCommand As OleDbCommand = Nothing
                        Dim itemReader As OleDbDataReader = Nothing
                        Dim noConnection As OleDbConnection
                        While listReader.Read
                            folderPath = BasePath & StringTable.GetString1043 & listReader(StringTable.Text84) & StringTable.GetString1043 & periodYear
                            If My.Computer.FileSystem.DirectoryExists(folderPath) Then
                                If periodYear = RunCounter And listReader(StringTable.Text84) = CurrentDataKey Then
                                    targetConnection = ConnectionHolder2.connectionString
                                Else
                                    If My.Computer.FileSystem.FileExists(folderPath & StringTable.GetCachedText12601) Then
                                        targetConnection = New OleDbConnection(StringTable.GetString1037 & folderPath & StringTable.GetString1044 & StatusFiles.TitleText)
                                        targetConnection.Open()
                                    Else
                                        Continue While
                                    End If

                                End If

                                Try
                                    If firstId > 0 Then
                                        itemCommand = New System.Data.OleDb.OleDbCommand(StringTable.LoadString31253 & CStr(firstId), ConnectionHolder.connectionString)
                                        itemReader = itemCommand.ExecuteReader
                                        itemReader.Read()
                                        If itemReader.HasRows Then
                                            If QueryScalar(targetConnection, StringTable.LoadString31254 & firstId, False) = 0 Then ExecuteNonQuery(targetConnection, StringTable.LoadString31255 & firstId & StringTable.GetString1160 & itemReader(StringTable.Text200).ToString.Trim.Replace("'", "''") & StringTable.LazyString2228 & itemReader(StringTable.Text201).ToString.Trim.Replace("'", "''") & StringTable.GetString1129, False, True, StringTable.GetString1077 & CStr(firstId))
                                            ExecuteNonQuery(targetConnection, StringTable.Text20913 & itemReader(StringTable.Text200).ToString.Trim.Replace("'", "''") & StringTable.Text20914 & itemReader(StringTable.Text201).ToString.Trim.Replace("'", "''") & StringTable.Text20915 & itemReader(StringTable.Text202).ToString.Replace("'", "''") & StringTable.GetString9022 & _
                                              itemReader(StringTable.CachedString767).ToString.Replace("'", "''") & StringTable.GetString8584 & _
                                              itemReader(StringTable.GetString4094) & StringTable.LookupString15349 & itemReader(StringTable.GetString9062) & StringTable.LookupString15350 & itemReader(StringTable.GetString9056) & StringTable.GetString1046 & firstId, False, True, StringTable.Text0)

                                            ExecuteNonQuery(targetConnection, StringTable.Text20916 & itemReader(StringTable.GetString9046) & StringTable.StringEntry10958 & itemReader(StringTable.Text19309).ToString.Replace("'", "''") & StringTable.LookupString23245 & _
                                              itemReader(StringTable.CachedText6226) & StringTable.GetString1121 & firstId, False, True, StringTable.Text0)


                                            ExecuteNonQuery(targetConnection, StringTable.Text20911 & itemReader(StringTable.Text200).ToString.Trim.Replace("'", "''") & StringTable.StringEntry10972 & itemReader(StringTable.Text201).ToString.Trim.Replace("'", "''") & StringTable.Text20912 & IIf(itemReader(StringTable.GetString9065).ToString = StringTable.GetString1018, itemReader(StringTable.Text20958), itemReader(StringTable.StringAt7211)).ToString.Trim.Replace("'", "''") & StringTable.GetString8584 & itemReader(StringTable.GetString4094) & StringTable.LookupString17227 & firstId, True, True, StringTable.Text0)
                                        End If
                                        noConnection = Nothing
                                        CloseResources(itemCommand, itemReader, noConnection)
                                    End If
                                Catch
                                    MsgBox(StringTable.LoadString31256 & folderPath & StringTable.CachedText1528 & Err.Description)
                                    If itemReader IsNot Nothing AndAlso Not itemReader.IsClosed Then itemReader.Close()
                                    If itemCommand IsNot Nothing Then itemCommand.Dispose()
                                End Try

                                Dim groupCommand As OleDbCommand = Nothing
                                Dim groupReader As OleDbDataReader = Nothing
                                Try
                                    If secondId > 0 Then
                                        groupCommand = New System.Data.OleDb.OleDbCommand(StringTable.Text1570 & CStr(secondId), ConnectionHolder.connectionString)
                                        groupReader = groupCommand.ExecuteReader
                                        groupReader.Read()
                                        If groupReader.HasRows Then
                                            If QueryScalar(targetConnection, StringTable.LazyString2221 & secondId, True) = 0 Then ExecuteNonQuery(targetConnection, StringTable.LazyString2222 & secondId & StringTable.Text194, True, True, StringTable.GetString1077 & CStr(secondId))
                                            ExecuteNonQuery(targetConnection, StringTable.LazyString2283 & groupReader(StringTable.Text83) & StringTable.LazyString2284 & groupReader(StringTable.Text200).ToString.Replace("'", "''") & StringTable.GetString1090 & groupReader(StringTable.LazyString2224).ToString.Replace("'", "''") & StringTable.GetString1094 & StringTable.LoadString31257 & groupReader(StringTable.Text1766).ToString.Replace("'", "''") & StringTable.StringAt12445 & groupReader(StringTable.Text1767).ToString.Replace("'", "''") & StringTable.StringAt12446 & groupReader(StringTable.Text1574).ToString.Replace("'", "''") & StringTable.CachedString28311 & groupReader(StringTable.Text1575).ToString.Replace("'", "''") & StringTable.GetString1094 & StringTable.CachedString28312 & groupReader(StringTable.LazyString2227).ToString.Replace("'", "''") & StringTable.StringEntry10760 & groupReader(StringTable.LazyString2229).ToString.Replace("'", "''") & StringTable.StringEntry10761 & groupReader(StringTable.LazyString2225) & StringTable.StringEntry10762 & groupReader(StringTable.LazyString2226) & StringTable.GetString1076 & StringTable.StringEntry10983 & _
                                            groupReader(StringTable.GetString972).ToString.Replace("'", "''") & StringTable.GetString1059 & StringTable.GetString1046 & secondId, True, True, StringTable.Text0)
                                            ExecuteNonQuery(targetConnection, StringTable.StringAt12442 & groupReader(StringTable.LazyString2291).ToString.Replace("'", "''") & StringTable.StringEntry10765 & groupReader(StringTable.LazyString2289) & StringTable.LoadString31258 & groupReader(StringTable.ResourceString14188).ToString.Replace("'", "''") & StringTable.CachedText1460 & secondId, True, True, StringTable.Text0)
                                            ExecuteNonQuery(targetConnection, StringTable.Text31259 & groupReader(StringTable.Text1768).ToString.Replace("'", "''") & StringTable.Text31260 & groupReader(StringTable.Text1769).ToString.Replace("'", "''") & StringTable.CachedText1460 & secondId, False, True, StringTable.Text0)

                                            ExecuteNonQuery(targetConnection, StringTable.LookupString28339 & groupReader(StringTable.Text83) & StringTable.LazyString2284 & groupReader(StringTable.Text200).ToString.Replace("'", "''") & StringTable.GetString1090 & groupReader(StringTable.LazyString2224).ToString.Replace("'", "''") & StringTable.LookupString28340 & secondId, True, True, StringTable.Text0)
                                            ExecuteNonQuery(targetConnection, StringTable.LookupString28341 & groupReader(StringTable.Text83) & StringTable.LazyString2284 & groupReader(StringTable.Text200).ToString.Replace("'", "''") & StringTable.GetString1090 & groupReader(StringTable.LazyString2224).ToString.Replace("'", "''") & StringTable.LookupString28340 & secondId, True, True, StringTable.Text0)
                                            ExecuteNonQuery(targetConnection, StringTable.LookupString28342 & groupReader(StringTable.Text83) & StringTable.Text1819 & groupReader(StringTable.Text200).ToString.Replace("'", "''") & StringTable.Text1820 & groupReader(StringTable.LazyString2224).ToString.Replace("'", "''") & StringTable.LookupString28343 & secondId, True, True, StringTable.Text0)
                                            ExecuteNonQuery(targetConnection, StringTable.LookupString28344 & groupReader(StringTable.Text83) & StringTable.LookupString28345 & groupReader(StringTable.Text200).ToString.Replace("'", "''") & StringTable.Text1827 & groupReader(StringTable.LazyString2224).ToString.Replace("'", "''") & StringTable.LookupString28346 & secondId, True, True, StringTable.Text0)
                                            ExecuteNonQuery(targetConnection, StringTable.LookupString28347 & groupReader(StringTable.Text200).ToString.Replace("'", "''") & StringTable.Text1820 & groupReader(StringTable.LazyString2224).ToString.Replace("'", "''") & StringTable.LookupString28348 & secondId, True, True, StringTable.Text0)
                                            ExecuteNonQuery(targetConnection, StringTable.LookupString28349 & groupReader(StringTable.Text200).ToString.Replace("'", "''") & StringTable.Text1827 & groupReader(StringTable.LazyString2224).ToString.Replace("'", "''") & StringTable.LookupString28346 & secondId, True, True, StringTable.Text0)
                                            ExecuteNonQuery(targetConnection, StringTable.LookupString28355 & groupReader(StringTable.Text200).ToString.Replace("'", "''") & StringTable.StringAt7348 & groupReader(StringTable.Text1574).ToString.Replace("'", "''") & StringTable.Text31261 & groupReader(StringTable.GetString972).ToString.Replace("'", "''") & StringTable.ResourceString14192 & groupReader(StringTable.Text1575).ToString.Replace("'", "''") & StringTable.Text31262 & groupReader(StringTable.CachedText1478).ToString.Replace("'", "''") & StringTable.ResourceString14193 & secondId, False, True, StringTable.Text0)
                                            ExecuteNonQuery(targetConnection, StringTable.LookupString28353 & groupReader(StringTable.Text200).ToString.Replace("'", "''") & StringTable.LookupString28354 & secondId, True, True, StringTable.Text0)
                                            ExecuteNonQuery(targetConnection, StringTable.LookupString28356 & groupReader(StringTable.Text200).ToString.Replace("'", "''") & StringTable.LookupString28357 & secondId, True, True, StringTable.Text0)
                                            ExecuteNonQuery(targetConnection, StringTable.LookupString28361 & groupReader(StringTable.Text200).ToString.Replace("'", "''") & StringTable.StringAt7348 & groupReader(StringTable.Text1574).ToString.Replace("'", "''") & StringTable.Text31261 & groupReader(StringTable.GetString972).ToString.Replace("'", "''") & StringTable.ResourceString14192 & groupReader(StringTable.Text1575).ToString.Replace("'", "''") & StringTable.Text31262 & groupReader(StringTable.CachedText1478).ToString.Replace("'", "''") & StringTable.ResourceString14193 & secondId, False, True, StringTable.Text0)
                                            ExecuteNonQuery(targetConnection, StringTable.LookupString28360 & groupReader(StringTable.Text200).ToString.Replace("'", "''") & StringTable.LookupString28354 & secondId, True, True, StringTable.Text0)
                                            ExecuteNonQuery(targetConnection, StringTable.LookupString28362 & groupReader(StringTable.Text200).ToString.Replace("'", "''") & StringTable.LookupString28357 & secondId, True, True, StringTable.Text0)
                                            ExecuteNonQuery(targetConnection, StringTable.LookupString28350 & groupReader(StringTable.Text200).ToString.Replace("'", "''") & StringTable.LookupString28340 & secondId, True, True, StringTable.Text0)
                                            ExecuteNonQuery(targetConnection, StringTable.LookupString28366 & groupReader(StringTable.Text200).ToString.Replace("'", "''") & StringTable.LookupString28340 & secondId, True, True, StringTable.Text0)
                                            ExecuteNonQuery(targetConnection, StringTable.LookupString28367 & groupReader(StringTable.Text200).ToString.Replace("'", "''") & StringTable.LookupString28357 & secondId, True, True, StringTable.Text0)
                                            ExecuteNonQuery(targetConnection, StringTable.LookupString28368 & groupReader(StringTable.Text200).ToString.Replace("'", "''") & StringTable.LookupString28369 & secondId, True, True, StringTable.Text0)


                                            Try
                                                ExecuteNonQuery(targetConnection, StringTable.LookupString28363 & groupReader(StringTable.Text200).ToString.Replace("'", "''") & StringTable.LookupString28340 & secondId, True, True, StringTable.Text0)
                                                ExecuteNonQuery(targetConnection, StringTable.LookupString28364 & groupReader(StringTable.Text200).ToString.Replace("'", "''") & StringTable.LookupString28365 & secondId, True, True, StringTable.Text0)
                                                ExecuteNonQuery(targetConnection, StringTable.LookupString28377 & groupReader(StringTable.Text200).ToString.Replace("'", "''") & StringTable.LookupString28354 & secondId, True, True, StringTable.Text0)
                                                ExecuteNonQuery(targetConnection, StringTable.LookupString28378 & groupReader(StringTable.Text200).ToString.Replace("'", "''") & StringTable.StringAt7348 & groupReader(StringTable.Text1574).ToString.Replace("'", "''") & StringTable.LookupString28372 & groupReader(StringTable.Text1575).ToString.Replace("'", "''") & StringTable.LookupString28340 & secondId, True, True, StringTable.Text0)
                                                ExecuteNonQuery(targetConnection, StringTable.LookupString28379 & groupReader(StringTable.Text200).ToString.Replace("'", "''") & StringTable.LookupString28357 & secondId, True, True, StringTable.Text0)
                                                ExecuteNonQuery(targetConnection, StringTable.LookupString28380 & groupReader(StringTable.Text200).ToString.Replace("'", "''") & StringTable.LookupString28354 & secondId, True, True, StringTable.Text0)
                                                ExecuteNonQuery(targetConnection, StringTable.LookupString28381 & groupReader(StringTable.Text200).ToString.Replace("'", "''") & StringTable.StringAt7348 & groupReader(StringTable.Text1574).ToString.Replace("'", "''") & StringTable.LookupString28372 & groupReader(StringTable.Text1575).ToString.Replace("'", "''") & StringTable.LookupString28340 & secondId, True, True, StringTable.Text0)
                                                ExecuteNonQuery(targetConnection, StringTable.LookupString28382 & groupReader(StringTable.Text200).ToString.Replace("'", "''") & StringTable.LookupString28357 & secondId, True, True, StringTable.Text0)
                                                ExecuteNonQuery(targetConnection, StringTable.LookupString28383 & groupReader(StringTable.Text200).ToString.Replace("'", "''") & StringTable.GetString1090 & groupReader(StringTable.LazyString2224).ToString.Replace("'", "''") & StringTable.LookupString28340 & secondId, True, True, StringTable.Text0)
                                                ExecuteNonQuery(targetConnection, StringTable.LookupString28384 & groupReader(StringTable.Text200).ToString.Replace("'", "''") & StringTable.LookupString28340 & secondId, True, True, StringTable.Text0)
                                                ExecuteNonQuery(targetConnection, StringTable.LookupString28385 & groupReader(StringTable.Text200).ToString.Replace("'", "''") & StringTable.LookupString28357 & secondId, True, True, StringTable.Text0)
                                                ExecuteNonQuery(targetConnection, StringTable.LookupString28370 & groupReader(StringTable.Text200).ToString.Replace("'", "''") & StringTable.LookupString28354 & secondId, True, True, StringTable.Text0)
                                                ExecuteNonQuery(targetConnection, StringTable.LookupString28371 & groupReader(StringTable.Text200).ToString.Replace("'", "''") & StringTable.StringAt7348 & groupReader(StringTable.Text1574).ToString.Replace("'", "''") & StringTable.LookupString28372 & groupReader(StringTable.Text1575).ToString.Replace("'", "''") & StringTable.LookupString28340 & secondId, True, True, StringTable.Text0)
                                                ExecuteNonQuery(targetConnection, StringTable.LookupString28373 & groupReader(StringTable.Text200).ToString.Replace("'", "''") & StringTable.LookupString28357 & secondId, True, True, StringTable.Text0)
                                                ExecuteNonQuery(targetConnection, StringTable.LookupString28374 & groupReader(StringTable.Text200).ToString.Replace("'", "''") & StringTable.LookupString28354 & secondId, True, True, StringTable.Text0)
                                                ExecuteNonQuery(targetConnection, StringTable.LookupString28375 & groupReader(StringTable.Text200).ToString.Replace("'", "''") & StringTable.StringAt7348 & groupReader(StringTable.Text1574).ToString.Replace("'", "''") & StringTable.LookupString28372 & groupReader(StringTable.Text1575).ToString.Replace("'", "''") & StringTable.LookupString28340 & secondId, True, True, StringTable.Text0)
                                                ExecuteNonQuery(targetConnection, StringTable.LookupString28376 & groupReader(StringTable.Text200).ToString.Replace("'", "''") & StringTable.LookupString28357 & secondId, True, True, StringTable.Text0)
                                            Catch
                                            End Try



                                        End If
                                        noConnection = Nothing
                                        CloseResources(groupCommand, groupReader, noConnection)
                                    End If
                                Catch
                                    MsgBox(StringTable.Text31263 & folderPath & StringTable.CachedText1528 & Err.Description)
                                    If groupReader IsNot Nothing AndAlso Not groupReader.IsClosed Then groupReader.Close()
                                    If groupCommand IsNot Nothing Then groupCommand.Dispose()
                                End Try
                                If Not (periodYear = RunCounter And listReader(StringTable.Text84) = CurrentDataKey) Then targetConnection.Close()
                            End If
                        End While
                        noConnection = Nothing
                        CloseResources(listCommand, listReader, noConnection)
                    Catch
                        MsgBox(StringTable.Text31264 & folderPath & StringTable.CachedText1528 & Err.Description)
                        If listReader IsNot Nothing AndAlso Not listReader.IsClosed Then listReader.Close()
                        If listCommand IsNot Nothing Then listCommand.Dispose()
                        If targetConnection IsNot Nothing AndAlso targetConnection IsNot ConnectionHolder2.connectionString Then targetConnection.Close()
                    End Try
                    periodYear = periodYear - 1
                Loop While periodYear >= 2017
                ProgressForm.Close()
            End If

        Catch
            MsgBox(StringTable.Text31265 & Err.Description)
        End Try
        Return True
    End Function
End Module
End Namespace
