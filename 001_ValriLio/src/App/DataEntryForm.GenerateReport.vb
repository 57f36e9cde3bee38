Imports Microsoft.VisualBasic.CompilerServices
Imports App.Forms
Imports DataEntry
Imports Localization

Namespace App
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    Private Sub GenerateReportClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If DataHelpers.EditLocked = True Then
            MsgBox(StringTable.LockedMessage, vbInformation)
            Call DataGrid1.Focus()

        Else

            Dim monthIndex As Integer
            If IsNothing(DataGrid1.CurrentRow) = False Then monthIndex = DateHelper.ParseMonth(DataGrid1.CurrentRow.Cells(GetTextColumn20.Name).Value)

            If monthIndex >= 1 And monthIndex <= 12 Then
                If CurrentMode = BalanceTools.Choice33 Then
                    If DataHelpers.ScoreGrid(monthIndex, 6) = 1 Then
                        MsgBox(StringTable.AlreadyIssuedMessage, vbInformation)
                        Exit Sub

                    End If
                ElseIf CurrentMode = BalanceTools.Choice35 Then
                    If DataHelpers.ScoreGrid(monthIndex, 7) = 1 Then
                        MsgBox(StringTable.AlreadyIssuedMessage, vbInformation)
                        Exit Sub

                    End If
                End If
            End If

            Try
                If IsNothing(DataGrid1.CurrentRow) = False Then

                    DataHelpers.Db.command = New OleDb.OleDbCommand(StringTable.GetCachedString2947 & _documentCode & StringTable.GetString1046 & DataGrid1.CurrentRow.Cells(GetColumn35.Name).Value, DataHelpers.Db.connectionString)
                    DataHelpers.Db.reader = DataHelpers.Db.command.ExecuteReader
                    DataHelpers.Db.reader.Read()

                    If DataHelpers.Db.reader.HasRows Then

                        Dim entry As Object = Nothing

                        CurrentId = DataHelpers.GetNextId(DataHelpers.Db.connectionString, _documentCode, -1)

                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetText3705 & _documentCode & StringTable.SqlFragment01 & CurrentId & StringTable.GetString1076 & DataHelpers.Db.reader(StringTable.StringAt7247) & StringTable.GetString1076 & DataHelpers.Db.reader(StringTable.GetStringSlot2364) & StringTable.SqlFragment02, True, True, StringTable.GetString1077 & CurrentId)

                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268 & _documentCode & StringTable.StringAt7343 & DataHelpers.Db.reader(StringTable.CachedString723) & StringTable.SqlFragment03 & DataHelpers.Db.reader(StringTable.GetStringSlot2395).ToString.Replace("'", "''") & StringTable.SqlFragment04 & DataHelpers.Db.reader(StringTable.StringAt6497) & StringTable.GetString1076 & StringTable.SqlFragment05 & DataHelpers.Db.reader(StringTable.StringAt6489) & StringTable.SqlFragment06 & DataHelpers.Db.reader(StringTable.CachedString784) & StringTable.StringAt7344 & DataHelpers.Db.reader(StringTable.StringAt6494) & StringTable.GetString1076 & StringTable.SqlFragment07 & DataHelpers.Db.reader(StringTable.StringAt6484).ToString.Replace("'", "''") & StringTable.SqlFragment08 & DataHelpers.Db.reader(StringTable.SqlFragment09).ToString.Replace("'", "''") & StringTable.StringAt7346 & DataHelpers.Db.reader(StringTable.GetStringSlot2642).ToString.Replace("'", "''") & StringTable.StringAt7347 & DataHelpers.Db.reader(StringTable.StringAt6469).ToString.Replace("'", "''") & StringTable.GetString1094 & StringTable.SqlFragment10 & DataHelpers.Db.reader(StringTable.StringAt6454).ToString.Replace("'", "''") & StringTable.GetString1094 & StringTable.SqlFragment11 & DataHelpers.Db.reader(StringTable.CachedText6028).ToString.Replace("'", "''") & StringTable.SqlFragment12 & DataHelpers.Db.reader(StringTable.GetStringSlot2417).ToString.Replace("'", "''") & StringTable.GetString1094 & StringTable.StringAt7352 & DataHelpers.Db.reader(StringTable.GetStringSlot2366) & StringTable.StringAt7353 & DataHelpers.Db.reader(StringTable.GetStringSlot2370) & StringTable.StringAt7354 & DataHelpers.Db.reader(StringTable.StringAt6480).ToString.Replace("'", "''") & StringTable.GetString1094 & StringTable.SqlFragment13 & DataHelpers.Db.reader(StringTable.CachedText1315) & StringTable.SqlFragment14 & DataHelpers.Db.reader(StringTable.GetStringSlot2636) & StringTable.GetString1094 & StringTable.StringAt7349 & DataHelpers.Db.reader(StringTable.LocalizedText7595) & StringTable.StringAt7350 & DataHelpers.Db.reader(StringTable.SqlFragment15).ToString.Replace("'", "''") & StringTable.GetString1094 & StringTable.StringAt7355 & DataHelpers.Db.reader(StringTable.GetStringSlot2388).ToString & StringTable.StringAt7356 & DataHelpers.Db.reader(StringTable.StringAt6474).ToString.Replace("'", "''") & StringTable.StringAt7357 & DataHelpers.Db.reader(StringTable.StringAt6471) & StringTable.GetString1094 & StringTable.SqlFragment16 & DataHelpers.Db.reader(StringTable.CachedText1306).ToString.Replace("'", "''") & StringTable.SqlFragment17 & DataHelpers.Db.reader(StringTable.CachedText1305) & StringTable.StringAt7358 & DataHelpers.Db.reader(StringTable.StringAt6464) & StringTable.StringAt7359 & DataHelpers.Db.reader(StringTable.StringAt6459) & StringTable.GetString1076 & StringTable.StringAt7360 & DataHelpers.Db.reader(StringTable.LocalizedText7596).ToString.Replace("'", "''") & StringTable.StringAt7361 & DataHelpers.Db.reader(StringTable.CachedText6136) & StringTable.StringAt7362 & DataHelpers.Db.reader(StringTable.LocalizedText7597).ToString.Replace("'", "''") & StringTable.GetString1094 & StringTable.SqlFragment18 & DataHelpers.Db.reader(StringTable.StringAt6445) & StringTable.SqlFragment19 & DataHelpers.Db.reader(StringTable.GetStringSlot2464) & StringTable.GetString1076 & StringTable.SqlFragment20 & DataHelpers.Db.reader(StringTable.GetStringSlot2501) & StringTable.SqlFragment21 & DataHelpers.Db.reader(StringTable.SqlFragment22) & StringTable.GetString1076 & StringTable.SqlFragment23 & DataHelpers.Db.reader(StringTable.SqlFragment24) & StringTable.SqlFragment25 & DataHelpers.Db.reader(StringTable.SqlFragment26) & StringTable.StringAt7363 & DataHelpers.Db.reader(StringTable.GetStringSlot2476) & StringTable.GetString1076 & StringTable.SqlFragment27 & DataHelpers.Db.reader(StringTable.DecodedText3294) & StringTable.GetString1092 & DataHelpers.Db.reader(StringTable.CachedString732) & StringTable.SqlFragment28 & DataHelpers.Db.reader(StringTable.CachedString767).ToString.Replace("'", "''") & StringTable.GetString1094 & StringTable.StringAt7365 & DataHelpers.Db.reader(StringTable.GetStringSlot2420) & StringTable.StringAt7366 & DataHelpers.Db.reader(StringTable.GetStringSlot2425) & StringTable.StringAt7367 & DataHelpers.Db.reader(StringTable.GetStringSlot2423).ToString.Replace("'", "''") & StringTable.StringAt7368 & DataHelpers.Db.reader(StringTable.SqlFragment29).ToString.Replace("'", "''") & StringTable.GetString1094 & StringTable.StringAt7369 & DataHelpers.Db.reader(StringTable.GetStringSlot2426).ToString.Replace("'", "''") & StringTable.StringAt7370 & DataHelpers.Db.reader(StringTable.GetStringSlot2427).ToString.Replace("'", "''") & StringTable.StringAt7371 & DataHelpers.Db.reader(StringTable.GetStringSlot2428).ToString.Replace("'", "''") & StringTable.GetString1094 & StringTable.StringAt7372 & DataHelpers.Db.reader(StringTable.GetStringSlot2430).ToString.Replace("'", "''") & StringTable.StringAt7373 & DataHelpers.Db.reader(StringTable.GetStringSlot2429).ToString.Replace("'", "''") & StringTable.StringAt7374 & DataHelpers.Db.reader(StringTable.GetStringSlot2431).ToString.Replace("'", "''") & StringTable.GetString1094 & StringTable.StringAt7375 & DataHelpers.Db.reader(StringTable.GetStringSlot2432).ToString.Replace("'", "''") & StringTable.StringAt7376 & DataHelpers.Db.reader(StringTable.GetStringSlot2518) & StringTable.StringAt7377 & DataHelpers.Db.reader(StringTable.GetStringSlot2516).ToString.Replace("'", "''") & StringTable.StringAt7378 & DataHelpers.Db.reader(StringTable.GetStringSlot2368) & StringTable.GetString1094 & StringTable.SqlFragment30 & DataHelpers.Db.reader(StringTable.StringAt6500) & StringTable.SqlFragment31 & DataHelpers.Db.reader(StringTable.LocalizedText7601) & StringTable.SqlFragment32 & DataHelpers.Db.reader(StringTable.GetStringSlot2502) & StringTable.GetString1076 & StringTable.SqlFragment33 & DataHelpers.Db.reader(StringTable.CachedString5406).ToString.Replace("'", "''") & StringTable.StringAt7380 & DataHelpers.Db.reader(StringTable.LocalizedText7602) & StringTable.GetString1059 & StringTable.GetString1100 & CurrentId, True, True, StringTable.LogTag)

                        Try
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268 & _documentCode & StringTable.StringAt7436 & DataHelpers.Db.reader(StringTable.CachedText1303) & StringTable.StringAt7437 & DataHelpers.Db.reader(StringTable.LocalizedText7603) & StringTable.SqlFragment34 & DataHelpers.Db.reader(StringTable.LocalizedText7612) & StringTable.SqlFragment35 & DataHelpers.Db.reader(StringTable.CachedText1406) & StringTable.GetString1046 & CurrentId, True, True, StringTable.LogTag)

                            If CurrentMode = AdminRole Or (DataHelpers.Db.reader(StringTable.GetStringSlot2370).ToString = StringTable.CachedText1210 Or DataHelpers.Db.reader(StringTable.SqlFragment36).ToString = StringTable.CachedText1434) Then

                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.SqlFragment37 & DataHelpers.Db.reader(StringTable.SqlFragment38) & StringTable.StringAt7407 & DataHelpers.Db.reader(StringTable.SqlFragment39) & StringTable.StringAt7408 & DataHelpers.Db.reader(StringTable.SqlFragment40) & StringTable.StringAt7409 & DataHelpers.Db.reader(StringTable.SqlFragment41) & StringTable.GetString1046 & CurrentId, True, True, StringTable.LogTag)
                            ElseIf CurrentMode = ModeSummary Then

                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7400 & DataHelpers.Db.reader(StringTable.SqlFragment42) & StringTable.StringAt7401 & DataHelpers.Db.reader(StringTable.SqlFragment43) & StringTable.StringAt7402 & DataHelpers.Db.reader(StringTable.SqlFragment44) & StringTable.GetString1046 & CurrentId, True, True, StringTable.LogTag)

                            End If
                        Catch
                        End Try

                        Try
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268 & _documentCode & StringTable.LocalizedText7477 & DataHelpers.Db.reader(StringTable.SqlFragment45) & StringTable.LocalizedText7478 & DataHelpers.Db.reader(StringTable.SqlFragment46) & StringTable.LocalizedText7479 & DataHelpers.Db.reader(StringTable.SqlFragment47) & StringTable.LocalizedText7480 & DataHelpers.Db.reader(StringTable.SqlFragment48) & StringTable.LocalizedText7481 & DataHelpers.Db.reader(StringTable.SqlFragment49) & StringTable.LocalizedText7482 & DataHelpers.Db.reader(StringTable.SqlFragment50) & StringTable.LocalizedText7483 & DataHelpers.Db.reader(StringTable.SqlFragment51) & StringTable.LocalizedText7484 & DataHelpers.Db.reader(StringTable.SqlFragment52) & StringTable.LocalizedText7485 & DataHelpers.Db.reader(StringTable.SqlFragment53) & StringTable.LocalizedText7486 & DataHelpers.Db.reader(StringTable.SqlFragment54) & StringTable.LocalizedText7487 & DataHelpers.Db.reader(StringTable.SqlFragment55) & StringTable.LocalizedText7488 & DataHelpers.Db.reader(StringTable.SqlFragment56) & StringTable.LocalizedText7489 & DataHelpers.Db.reader(StringTable.SqlFragment57) & StringTable.LocalizedText7490 & DataHelpers.Db.reader(StringTable.SqlFragment58) & StringTable.LocalizedText7491 & DataHelpers.Db.reader(StringTable.SqlFragment59) & StringTable.LocalizedText7492 & DataHelpers.Db.reader(StringTable.SqlFragment60) & StringTable.LocalizedText7493 & DataHelpers.Db.reader(StringTable.SqlFragment61) & StringTable.LocalizedText7494 & DataHelpers.Db.reader(StringTable.SqlFragment62) & StringTable.LocalizedText7495 & DataHelpers.Db.reader(StringTable.SqlFragment63) & StringTable.LocalizedText7496 & DataHelpers.Db.reader(StringTable.SqlFragment64) & StringTable.LocalizedText7497 & DataHelpers.Db.reader(StringTable.SqlFragment65) & StringTable.SqlFragment66 & DataHelpers.Db.reader(StringTable.SqlFragment67) & StringTable.LocalizedText7499 & DataHelpers.Db.reader(StringTable.SqlFragment68) & StringTable.LocalizedText7500 & DataHelpers.Db.reader(StringTable.SqlFragment69) & StringTable.LocalizedText7501 & DataHelpers.Db.reader(StringTable.GetString8550) & StringTable.LocalizedText7502 & DataHelpers.Db.reader(StringTable.LocalizedText7625) & StringTable.LocalizedText7503 & DataHelpers.Db.reader(StringTable.GetString8551) & StringTable.LocalizedText7504 & DataHelpers.Db.reader(StringTable.GetString8552) & StringTable.LocalizedText7505 & DataHelpers.Db.reader(StringTable.GetString8553) & StringTable.LocalizedText7506 & DataHelpers.Db.reader(StringTable.GetString8554) & StringTable.GetString1100 & CurrentId, False, True, StringTable.LogTag)
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268 & _documentCode & StringTable.LocalizedText7507 & DataHelpers.Db.reader(StringTable.StringAt6530) & StringTable.LocalizedText7508 & DataHelpers.Db.reader(StringTable.StringAt6527) & StringTable.GetString1046 & CurrentId, False, True, StringTable.LogTag)
                        Catch
                        End Try

                        Try
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268 & _documentCode & StringTable.StringAt7388 & DataHelpers.Db.reader(StringTable.StringAt7415) & StringTable.GetString1046 & CurrentId, False, True, StringTable.LogTag)
                        Catch
                        End Try

                        Try
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268 & _documentCode & StringTable.StringAt7451 & DataHelpers.Db.reader(StringTable.StringAt6523) & StringTable.GetString8555 & DataHelpers.Db.reader(StringTable.StringAt6520) & StringTable.CachedText1460 & CurrentId, False, True, StringTable.LogTag)
                        Catch
                        End Try

                        Try
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268 & _documentCode & StringTable.StringAt7440 & DataHelpers.Db.reader(StringTable.LocalizedText7598) & StringTable.GetString1100 & CurrentId, False, True, StringTable.LogTag)
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268 & _documentCode & StringTable.StringAt7441 & DataHelpers.Db.reader(StringTable.LocalizedText7648) & StringTable.StringAt7442 & DataHelpers.Db.reader(StringTable.LocalizedText7649) & StringTable.GetString1046 & CurrentId, False, True, StringTable.LogTag)
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268 & _documentCode & StringTable.StringAt7443 & DataHelpers.Db.reader(StringTable.LocalizedText7650) & StringTable.StringAt7444 & DataHelpers.Db.reader(StringTable.LocalizedText7651) & StringTable.StringAt7445 & DataHelpers.Db.reader(StringTable.LocalizedText7652) & StringTable.StringAt7446 & DataHelpers.Db.reader(StringTable.LocalizedText7653) & StringTable.StringAt7447 & DataHelpers.Db.reader(StringTable.LocalizedText7654) & StringTable.GetString1100 & CurrentId, False, True, StringTable.LogTag)
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268 & _documentCode & StringTable.LocalizedText7454 & DataHelpers.Db.reader(StringTable.LocalizedText7614).ToString.Replace("'", "''") & StringTable.LocalizedText7455 & DataHelpers.Db.reader(StringTable.LocalizedText7615) & StringTable.CachedText1460 & CurrentId, False, True, StringTable.LogTag)
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268 & _documentCode & StringTable.LocalizedText7472 & DataHelpers.Db.reader(StringTable.LocalizedText7668) & StringTable.GetString1046 & CurrentId, False, True, StringTable.LogTag)
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268 & _documentCode & StringTable.LocalizedText7473 & DataHelpers.Db.reader(StringTable.LocalizedText7669) & StringTable.GetString1046 & CurrentId, False, True, StringTable.LogTag)
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268 & _documentCode & StringTable.LocalizedText7456 & DataHelpers.Db.reader(StringTable.StringAt6517) & StringTable.CachedText1460 & CurrentId, False, True, StringTable.LogTag)
                        Catch
                        End Try

                        Try
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268 & _documentCode & StringTable.LocalizedText7466 & DataHelpers.Db.reader(StringTable.CachedString413) & StringTable.GetString8555 & DataHelpers.Db.reader(StringTable.StringAt6520) & StringTable.CachedText1460 & CurrentId, False, True, StringTable.LogTag)
                        Catch
                        End Try

                        Try
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268 & _documentCode & StringTable.GetString8556 & DataHelpers.Db.reader(StringTable.LocalizedText7671).ToString & StringTable.GetString8557 & Val(DataHelpers.Db.reader(StringTable.LocalizedText7658).ToString) & StringTable.GetString1046 & CurrentId, False, True, StringTable.LogTag)
                            If CurrentMode = AdminRole Then
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268 & _documentCode & StringTable.GetString8558 & DataHelpers.Db.reader(StringTable.LocalizedText7604).ToString & StringTable.GetString1135 & CurrentId, False, True, StringTable.LogTag)
                            End If
                        Catch
                        End Try

                        Try
                            If DataHelpers.RunCounter >= 2020 Then
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268 & _documentCode & StringTable.StringAt7391 & DataHelpers.Db.reader(StringTable.LocalizedText7606) & StringTable.StringAt7392 & DataHelpers.Db.reader(StringTable.LocalizedText7607) & StringTable.StringAt7393 & DataHelpers.Db.reader(StringTable.LocalizedText7608) & StringTable.GetString8559 & DataHelpers.Db.reader(StringTable.LocalizedText7609).ToString & StringTable.CachedText1460 & CurrentId, False, True, StringTable.LogTag)
                            End If
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268 & _documentCode & StringTable.StringAt7396 & DataHelpers.Db.reader(StringTable.LocalizedText7610).ToString.Replace("'", "''") & StringTable.CachedText1460 & CurrentId, False, True, StringTable.LogTag)
                        Catch
                        End Try

                        entry = New Object(9) {}
                        entry(BalanceTools.AccountColumn) = DataHelpers.Db.reader(StringTable.CachedString723)
                        entry(BalanceTools.CategoryColumn) = entry(BalanceTools.AccountColumn)
                        entry(BalanceTools.Choice55) = DataHelpers.Db.reader(StringTable.GetStringSlot2395)
                        entry(BalanceTools.Choice57) = DataHelpers.Db.reader(StringTable.CachedString767).ToString
                        entry(BalanceTools.Choice59) = CurrentId

                        If CurrentMode = ModeSummary Or CurrentMode = CategoryExpense Then

                            BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.CachedString784), BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.CachedString732))
                            BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.StringAt6489), BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.GetStringSlot2501))
                            If DataHelpers.Db.reader(StringTable.CachedText1315) = 2 Then
                                BalanceTools.WriteAmountLine(ImportModule.AccountCode1, BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.SqlFragment26))
                            Else
                                BalanceTools.WriteAmountLine(ImportModule.AccountCode2, BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.SqlFragment24))
                                BalanceTools.WriteAmountLine(ImportModule.AccountCode3, BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.SqlFragment22))
                            End If
                            BalanceTools.WriteAmountLine(ImportModule.AccountCode4, BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.GetStringSlot2476))

                            entry(BalanceTools.Choice56) = DataHelpers.Db.reader(StringTable.CachedString784)
                            entry(BalanceTools.Choice53) = DataHelpers.Db.reader(StringTable.StringAt6489)
                            entry(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.GetStringSlot2501)
                            BalanceTools.WriteRecord(entry, False, BalanceTools.Choice75)

                            If DataHelpers.Db.reader(StringTable.CachedText1315) = 2 Then
                                If DataHelpers.Db.reader(StringTable.SqlFragment26) > 0 Then
                                    entry(BalanceTools.Choice53) = ImportModule.AccountCode1
                                    entry(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.SqlFragment26)
                                    BalanceTools.WriteRecord(entry, False, BalanceTools.Choice75)
                                End If
                            Else
                                If DataHelpers.Db.reader(StringTable.SqlFragment24) > 0 Then
                                    entry(BalanceTools.Choice53) = ImportModule.AccountCode2
                                    entry(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.SqlFragment24)
                                    BalanceTools.WriteRecord(entry, False, BalanceTools.Choice75)
                                End If
                                If DataHelpers.Db.reader(StringTable.SqlFragment22) > 0 Then
                                    entry(BalanceTools.Choice53) = ImportModule.AccountCode3
                                    entry(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.SqlFragment22)
                                    BalanceTools.WriteRecord(entry, False, BalanceTools.Choice75)
                                End If
                            End If
                            If DataHelpers.Db.reader(StringTable.GetStringSlot2476) > 0 Then
                                entry(BalanceTools.Choice53) = ImportModule.AccountCode4
                                entry(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.GetStringSlot2476)
                                BalanceTools.WriteRecord(entry, False, BalanceTools.Choice75)
                            End If

                            Try
                                Dim accountId As Integer
                                Dim slot As Integer
                                accountId = 0
                                For slot = 1 To 5
                                  Try
                                    If DataHelpers.Db.reader(StringTable.GetStringSlot2484 & slot) > 0 Then
                                        accountId = DataHelpers.ExecuteScalar(DataHelpers.DataConnection.connectionString, StringTable.GetStringSlot2485 & DataHelpers.Db.reader(StringTable.GetStringSlot2484 & slot), True)
                                        If accountId > 0 Then
                                            If DataHelpers.Db.reader(StringTable.GetStringSlot2486 & slot) > 0 Then
                                                BalanceTools.WriteAmountLine(accountId, BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.SqlFragment70 & slot))
                                                entry(BalanceTools.Choice56) = DataHelpers.Db.reader(StringTable.LazyString2009)
                                                entry(BalanceTools.Choice53) = accountId
                                            Else
                                                BalanceTools.WriteAmountLine(accountId, BalanceTools.Choice13, BalanceTools.Choice11, NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280, New Object() {DataHelpers.Db.reader(StringTable.SqlFragment70 & slot)}, Nothing, Nothing, Nothing))
                                                entry(BalanceTools.Choice56) = accountId
                                                entry(BalanceTools.Choice53) = DataHelpers.Db.reader(StringTable.LazyString2009)
                                            End If
                                            entry(BalanceTools.AmountColumn) = NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280, New Object() {DataHelpers.Db.reader(StringTable.GetStringSlot2486 & slot)}, Nothing, Nothing, Nothing)
                                            BalanceTools.WriteRecord(entry, False, BalanceTools.Choice75)
                                        End If
                                    End If
                                  Catch
                                  End Try
                                Next
                            Catch
                            End Try

                        Else

                            If DataHelpers.Db.reader(StringTable.GetStringSlot2364) = 1 And DataHelpers.Db.reader(StringTable.GetStringSlot2388) = 2 Then

                                BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.StringAt6489), BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.GetStringSlot2501))
                                BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.CachedString784), BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.GetStringSlot2501))
                                If DataHelpers.Db.reader(StringTable.CachedText1315) = 2 Then
                                    BalanceTools.WriteAmountLine(ImportModule.AccountCode5, BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.SqlFragment26))
                                    BalanceTools.WriteAmountLine(ImportModule.AccountCode1, BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.SqlFragment26))
                                Else
                                    BalanceTools.WriteAmountLine(ImportModule.AccountCode6, BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.SqlFragment24))
                                    BalanceTools.WriteAmountLine(ImportModule.AccountCode7, BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.SqlFragment22))
                                    BalanceTools.WriteAmountLine(ImportModule.AccountCode2, BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.SqlFragment24))
                                    BalanceTools.WriteAmountLine(ImportModule.AccountCode3, BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.SqlFragment22))
                                End If
                                BalanceTools.WriteAmountLine(ImportModule.AccountCode8, BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.GetStringSlot2476))
                                BalanceTools.WriteAmountLine(ImportModule.AccountCode4, BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.GetStringSlot2476))

                                entry(BalanceTools.Choice56) = DataHelpers.Db.reader(StringTable.StringAt6489)
                                entry(BalanceTools.Choice53) = DataHelpers.Db.reader(StringTable.CachedString784)
                                entry(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.GetStringSlot2501)
                                BalanceTools.WriteRecord(entry, False, BalanceTools.Choice74)

                                If DataHelpers.Db.reader(StringTable.CachedText1315) = 2 Then
                                    If DataHelpers.Db.reader(StringTable.SqlFragment26) > 0 Then
                                        entry(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.SqlFragment26)
                                        entry(BalanceTools.Choice56) = ImportModule.AccountCode5
                                        entry(BalanceTools.Choice53) = ImportModule.AccountCode1
                                        BalanceTools.WriteRecord(entry, False, BalanceTools.Choice74)
                                    End If
                                Else
                                    If DataHelpers.Db.reader(StringTable.SqlFragment24) > 0 Then
                                        entry(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.SqlFragment24)
                                        entry(BalanceTools.Choice56) = ImportModule.AccountCode6
                                        entry(BalanceTools.Choice53) = ImportModule.AccountCode2
                                        BalanceTools.WriteRecord(entry, False, BalanceTools.Choice74)
                                    End If
                                    If DataHelpers.Db.reader(StringTable.SqlFragment22) > 0 Then
                                        entry(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.SqlFragment22)
                                        entry(BalanceTools.Choice56) = ImportModule.AccountCode7
                                        entry(BalanceTools.Choice53) = ImportModule.AccountCode3
                                        BalanceTools.WriteRecord(entry, False, BalanceTools.Choice74)
                                    End If
                                End If
                                If DataHelpers.Db.reader(StringTable.GetStringSlot2476) > 0 Then
                                    entry(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.GetStringSlot2476)
                                    entry(BalanceTools.Choice56) = ImportModule.AccountCode8
                                    entry(BalanceTools.Choice53) = ImportModule.AccountCode4
                                    BalanceTools.WriteRecord(entry, False, BalanceTools.Choice74)
                                End If

                            Else

                                BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.StringAt6489), BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.GetStringSlot2501))
                                If DataHelpers.Db.reader(StringTable.CachedText1315) = 2 Then
                                    BalanceTools.WriteAmountLine(ImportModule.AccountCode5, BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.SqlFragment26))
                                Else
                                    BalanceTools.WriteAmountLine(ImportModule.AccountCode6, BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.SqlFragment24))
                                    BalanceTools.WriteAmountLine(ImportModule.AccountCode7, BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.SqlFragment22))
                                End If
                                BalanceTools.WriteAmountLine(ImportModule.AccountCode8, BalanceTools.Choice13, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.GetStringSlot2476))
                                BalanceTools.WriteAmountLine(DataHelpers.Db.reader(StringTable.CachedString784), BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.CachedString732))

                                entry(BalanceTools.Choice53) = DataHelpers.Db.reader(StringTable.CachedString784)
                                entry(BalanceTools.Choice56) = DataHelpers.Db.reader(StringTable.StringAt6489)
                                entry(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.GetStringSlot2501)
                                BalanceTools.WriteRecord(entry, False, BalanceTools.Choice74)

                                If DataHelpers.Db.reader(StringTable.CachedText1315) = 2 Then
                                    If DataHelpers.Db.reader(StringTable.SqlFragment26) > 0 Then
                                        entry(BalanceTools.Choice56) = ImportModule.AccountCode5
                                        entry(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.SqlFragment26)
                                        BalanceTools.WriteRecord(entry, False, BalanceTools.Choice74)
                                    End If
                                Else
                                    If DataHelpers.Db.reader(StringTable.SqlFragment24) > 0 Then
                                        entry(BalanceTools.Choice56) = ImportModule.AccountCode6
                                        entry(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.SqlFragment24)
                                        BalanceTools.WriteRecord(entry, False, BalanceTools.Choice74)
                                    End If
                                    If DataHelpers.Db.reader(StringTable.SqlFragment22) > 0 Then
                                        entry(BalanceTools.Choice56) = ImportModule.AccountCode7
                                        entry(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.SqlFragment22)
                                        BalanceTools.WriteRecord(entry, False, BalanceTools.Choice74)
                                    End If
                                End If
                                If DataHelpers.Db.reader(StringTable.GetStringSlot2476) > 0 Then
                                    entry(BalanceTools.Choice56) = ImportModule.AccountCode8
                                    entry(BalanceTools.AmountColumn) = DataHelpers.Db.reader(StringTable.GetStringSlot2476)
                                    BalanceTools.WriteRecord(entry, False, BalanceTools.Choice74)
                                End If

                                Try
                                    Dim accountId2 As Integer
                                    Dim slot2 As Integer
                                    accountId2 = 0
                                    For slot2 = 1 To 5
                                      Try
                                        If DataHelpers.Db.reader(StringTable.GetStringSlot2484 & slot2) > 0 Then
                                            accountId2 = DataHelpers.ExecuteScalar(DataHelpers.DataConnection.connectionString, StringTable.GetStringSlot2485 & DataHelpers.Db.reader(StringTable.GetStringSlot2484 & slot2), True)
                                            If accountId2 > 0 Then
                                                If DataHelpers.Db.reader(StringTable.GetStringSlot2486 & slot2) > 0 Then
                                                    BalanceTools.WriteAmountLine(accountId2, BalanceTools.Choice13, BalanceTools.Choice11, NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280, New Object() {DataHelpers.Db.reader(StringTable.SqlFragment70 & slot2)}, Nothing, Nothing, Nothing))
                                                    entry(BalanceTools.Choice56) = accountId2
                                                    entry(BalanceTools.Choice53) = DataHelpers.Db.reader(StringTable.LazyString2009)
                                                Else
                                                    BalanceTools.WriteAmountLine(accountId2, BalanceTools.BackupPrefix, BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.SqlFragment70 & slot2))
                                                    entry(BalanceTools.Choice56) = DataHelpers.Db.reader(StringTable.LazyString2009)
                                                    entry(BalanceTools.Choice53) = accountId2
                                                End If
                                                entry(BalanceTools.AmountColumn) = NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280, New Object() {DataHelpers.Db.reader(StringTable.GetStringSlot2486 & slot2)}, Nothing, Nothing, Nothing)
                                                BalanceTools.WriteRecord(entry, False, BalanceTools.Choice74)
                                            End If
                                        End If
                                      Catch
                                      End Try
                                    Next
                                Catch
                                End Try

                            End If
                        End If

                        Try
                            If CurrentMode = AdminRole Then
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString8560 & DataHelpers.Db.reader(StringTable.GetString8561) & StringTable.LocalizedText7522 & DataHelpers.Db.reader(StringTable.GetString8562) & StringTable.LocalizedText7523 & DataHelpers.Db.reader(StringTable.GetString8563) & StringTable.SqlFragment86 & DataHelpers.Db.reader(StringTable.GetString8564) & StringTable.GetString1046 & CurrentId, False, True, StringTable.LogTag)
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString8565 & DataHelpers.Db.reader(StringTable.GetString8566) & StringTable.LocalizedText7526 & DataHelpers.Db.reader(StringTable.GetString8567) & StringTable.LocalizedText7527 & DataHelpers.Db.reader(StringTable.GetString8568) & StringTable.LocalizedText7528 & DataHelpers.Db.reader(StringTable.GetString8569) & StringTable.GetString1046 & CurrentId, False, True, StringTable.LogTag)
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString8570 & DataHelpers.Db.reader(StringTable.GetString8571) & StringTable.LocalizedText7530 & DataHelpers.Db.reader(StringTable.GetString8572) & StringTable.LocalizedText7531 & DataHelpers.Db.reader(StringTable.GetString8573) & StringTable.LocalizedText7532 & DataHelpers.Db.reader(StringTable.GetString8574) & StringTable.GetString1046 & CurrentId, False, True, StringTable.LogTag)
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString8575 & DataHelpers.Db.reader(StringTable.GetString8576) & StringTable.LocalizedText7534 & DataHelpers.Db.reader(StringTable.GetString8577) & StringTable.LocalizedText7535 & DataHelpers.Db.reader(StringTable.GetString8578) & StringTable.SqlFragment87 & DataHelpers.Db.reader(StringTable.GetString8579) & StringTable.GetString1046 & CurrentId, False, True, StringTable.LogTag)
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.SqlFragment37 & DataHelpers.Db.reader(StringTable.SqlFragment38) & StringTable.StringAt7407 & DataHelpers.Db.reader(StringTable.SqlFragment39) & StringTable.StringAt7408 & DataHelpers.Db.reader(StringTable.SqlFragment40) & StringTable.StringAt7409 & DataHelpers.Db.reader(StringTable.SqlFragment41) & StringTable.GetString1046 & CurrentId, False, True, StringTable.LogTag)
                            ElseIf CurrentMode = ModeSummary Then
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7400 & DataHelpers.Db.reader(StringTable.SqlFragment42) & StringTable.StringAt7401 & DataHelpers.Db.reader(StringTable.SqlFragment43) & StringTable.StringAt7402 & DataHelpers.Db.reader(StringTable.SqlFragment44) & StringTable.GetString1046 & CurrentId, False, True, StringTable.LogTag)
                            ElseIf CurrentMode = CategoryTransfer Or CurrentMode = CategoryExpense Then
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268 & _documentCode & StringTable.StringAt7434 & DataHelpers.Db.reader(StringTable.LocalizedText7646) & StringTable.GetString1046 & CurrentId, False, True, StringTable.LogTag)
                            End If
                        Catch
                        End Try

                        DataHelpers.CloseReader(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)

                        DataHelpers.Db.command = New OleDb.OleDbCommand(StringTable.StringAt7187 & _cycle & StringTable.StringAt7263 & DataGrid1.CurrentRow.Cells(GetColumn35.Name).Value, DataHelpers.Db.connectionString)
                        DataHelpers.Db.reader = DataHelpers.Db.command.ExecuteReader

                        While DataHelpers.Db.reader.Read

                            NextSequence = DataHelpers.GetNextId(DataHelpers.Db.connectionString, StringTable.SqlFragment71, -1)

                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.SqlFragment72 & NextSequence & StringTable.GetString1076 & DataHelpers.Db.reader(StringTable.GetString4947) & StringTable.GetString1076 & DataHelpers.Db.reader(StringTable.SqlFragment74) & StringTable.GetString1076 & CurrentId & StringTable.SqlFragment02, True, True, StringTable.GetString1077 & NextSequence)

                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.SqlFragment73 & entry(BalanceTools.AccountColumn) & StringTable.GetString1094 & StringTable.GetString8580 & DataHelpers.Db.reader(StringTable.StringAt7103).ToString.Replace("'", "''") & StringTable.GetString1087 & DataHelpers.Db.reader(StringTable.CachedString784) & StringTable.LocalizedText7715 & DataHelpers.Db.reader(StringTable.StringAt6494) & StringTable.GetString1076 & StringTable.GetString8581 & DataHelpers.Db.reader(StringTable.SqlFragment75) & StringTable.SqlFragment76 & DataHelpers.Db.reader(StringTable.CachedText6064).ToString.Replace("'", "''") & StringTable.GetString1094 & StringTable.GetString8582 & DataHelpers.Db.reader(StringTable.SqlFragment77).ToString.Replace("'", "''") & StringTable.GetString8583 & DataHelpers.Db.reader(StringTable.CachedText6071).ToString.Replace("'", "''") & StringTable.GetString8584 & DataHelpers.Db.reader(StringTable.GetStringSlot2502) & StringTable.GetString1076 & StringTable.SqlFragment78 & DataHelpers.Db.reader(StringTable.SqlFragment09).ToString.Replace("'", "''") & StringTable.GetString1094 & StringTable.GetString8585 & DataHelpers.Db.reader(StringTable.GetString3955) & StringTable.SqlFragment79 & DataHelpers.Db.reader(StringTable.GetStringSlot2462) & StringTable.GetString8586 & DataHelpers.Db.reader(StringTable.GetStringSlot2463) & StringTable.GetString1076 & StringTable.SqlFragment80 & DataHelpers.Db.reader(StringTable.GetString801) & StringTable.SqlFragment19 & DataHelpers.Db.reader(StringTable.GetStringSlot2464) & StringTable.GetString1076 & StringTable.GetString8587 & DataHelpers.Db.reader(StringTable.CachedText6101) & StringTable.GetString8588 & DataHelpers.Db.reader(StringTable.GetStringSlot2456) & StringTable.GetString8589 & DataHelpers.Db.reader(StringTable.GetString8590) & StringTable.GetString1094 & StringTable.GetString8591 & DataHelpers.Db.reader(StringTable.CachedText6089) & StringTable.GetString8592 & DataHelpers.Db.reader(StringTable.CachedText6086) & StringTable.GetString8593 & DataHelpers.Db.reader(StringTable.CachedText6092) & StringTable.GetString8594 & DataHelpers.Db.reader(StringTable.GetStringSlot2474) & StringTable.GetString1076 & StringTable.GetString8595 & DataHelpers.Db.reader(StringTable.SqlFragment22) & StringTable.SqlFragment81 & DataHelpers.Db.reader(StringTable.SqlFragment24) & StringTable.SqlFragment25 & DataHelpers.Db.reader(StringTable.SqlFragment26) & StringTable.StringAt7363 & DataHelpers.Db.reader(StringTable.GetStringSlot2476) & StringTable.GetString1076 & StringTable.SqlFragment82 & DataHelpers.Db.reader(StringTable.GetStringSlot2458) & StringTable.SqlFragment83 & DataHelpers.Db.reader(StringTable.GetStringSlot2460) & StringTable.SqlFragment84 & DataHelpers.Db.reader(StringTable.GetStringSlot2478) & StringTable.LogTag & StringTable.GetString1100 & NextSequence, True, True, StringTable.LogTag)

                            Try
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString8596 & Val(DataHelpers.Db.reader(StringTable.SqlFragment42).ToString) & StringTable.StringAt7401 & Val(DataHelpers.Db.reader(StringTable.SqlFragment43).ToString) & StringTable.StringAt7402 & Val(DataHelpers.Db.reader(StringTable.SqlFragment44).ToString) & StringTable.GetString8597 & Val(DataHelpers.Db.reader(StringTable.SqlFragment38).ToString) & StringTable.StringAt7407 & Val(DataHelpers.Db.reader(StringTable.SqlFragment39).ToString) & StringTable.StringAt7408 & Val(DataHelpers.Db.reader(StringTable.SqlFragment40).ToString) & StringTable.StringAt7409 & Val(DataHelpers.Db.reader(StringTable.SqlFragment41).ToString) & StringTable.GetString1046 & NextSequence, False, True, StringTable.LogTag)
                            Catch
                            End Try

                            Try
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LocalizedText7736 & DataHelpers.Db.reader(StringTable.GetStringSlot2480).ToString.Replace("'", "''") & StringTable.LocalizedText7737 & DataHelpers.Db.reader(StringTable.StringAt7100).ToString.Replace("'", "''") & StringTable.GetString1107 & NextSequence, False, True, StringTable.LogTag)

                                If CurrentMode = ModeSummary Then

                                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LocalizedText7726 & DataHelpers.Db.reader(StringTable.SqlFragment43) & StringTable.GetString8598 & DataHelpers.Db.reader(StringTable.SqlFragment42) & StringTable.StringAt7402 & DataHelpers.Db.reader(StringTable.SqlFragment44) & StringTable.GetString1100 & NextSequence, False, True, StringTable.LogTag)

                                ElseIf (CurrentMode = AdminRole) Or (SecondModeRadio.Checked = True Or GetModeRadio.Checked = True) And (CurrentMode = CategoryTransfer Or CurrentMode = CategoryExpense) Then

                                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LocalizedText7747 & DataHelpers.Db.reader(StringTable.GetCachedString7823) & StringTable.GetString1100 & NextSequence, False, True, StringTable.LogTag)

                                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LocalizedText7732 & DataHelpers.Db.reader(StringTable.SqlFragment38) & StringTable.LocalizedText7733 & DataHelpers.Db.reader(StringTable.SqlFragment39) & StringTable.LocalizedText7734 & DataHelpers.Db.reader(StringTable.SqlFragment40) & StringTable.LocalizedText7735 & DataHelpers.Db.reader(StringTable.SqlFragment41) & StringTable.GetString1100 & NextSequence, False, True, StringTable.LogTag)

                                End If
                            Catch
                            End Try

                            Try
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LocalizedText7753 & DataHelpers.Db.reader(StringTable.GetCachedString7828) & StringTable.GetString1100 & NextSequence, False, True, StringTable.LogTag)
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LocalizedText7763 & DataHelpers.Db.reader(StringTable.GetCachedString7858) & StringTable.LocalizedText7764 & DataHelpers.Db.reader(StringTable.GetCachedString7830) & StringTable.GetString1046 & NextSequence, False, True, StringTable.LogTag)
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LocalizedText7810 & DataHelpers.Db.reader(StringTable.StringAt7282) & StringTable.GetString8599 & DataHelpers.Db.reader(StringTable.GetCachedString7856) & StringTable.LocalizedText7812 & DataHelpers.Db.reader(StringTable.StringAt7281) & StringTable.GetString1107 & NextSequence, False, True, StringTable.LogTag)
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LocalizedText7796 & DataHelpers.Db.reader(StringTable.LocalizedText7800) & StringTable.LocalizedText7797 & DataHelpers.Db.reader(StringTable.GetCachedString7859) & StringTable.LocalizedText7798 & DataHelpers.Db.reader(StringTable.GetCachedString7860) & StringTable.GetString1046 & NextSequence, False, True, StringTable.LogTag)
                            Catch
                            End Try

                            Try
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString8600 & DataHelpers.Db.reader(StringTable.CachedText6226) & StringTable.GetString8601 & DataHelpers.Db.reader(StringTable.StringAt7291) & StringTable.LocalizedText7766 & DataHelpers.Db.reader(StringTable.StringAt7292) & StringTable.LocalizedText7767 & DataHelpers.Db.reader(StringTable.StringAt7293) & StringTable.LocalizedText7768 & DataHelpers.Db.reader(StringTable.StringAt7294) & StringTable.LocalizedText7769 & DataHelpers.Db.reader(StringTable.StringAt7295) & StringTable.LocalizedText7770 & DataHelpers.Db.reader(StringTable.StringAt7296) & StringTable.LocalizedText7771 & DataHelpers.Db.reader(StringTable.StringAt7297) & StringTable.LocalizedText7772 & DataHelpers.Db.reader(StringTable.StringAt7298) & StringTable.LocalizedText7773 & DataHelpers.Db.reader(StringTable.StringAt7299) & StringTable.LocalizedText7774 & DataHelpers.Db.reader(StringTable.StringAt7300) & StringTable.LocalizedText7775 & DataHelpers.Db.reader(StringTable.GetCachedString7840) & StringTable.LocalizedText7776 & DataHelpers.Db.reader(StringTable.GetCachedString7841) & StringTable.LocalizedText7777 & DataHelpers.Db.reader(StringTable.GetCachedString7842) & StringTable.GetString1121 & NextSequence, False, True, StringTable.LogTag)

                                Dim amounts() As Double = {Val(DataHelpers.Db.reader(StringTable.StringAt7291).ToString), Val(DataHelpers.Db.reader(StringTable.StringAt7292).ToString), Val(DataHelpers.Db.reader(StringTable.StringAt7293).ToString), Val(DataHelpers.Db.reader(StringTable.StringAt7294).ToString), Val(DataHelpers.Db.reader(StringTable.StringAt7295).ToString), Val(DataHelpers.Db.reader(StringTable.StringAt7296).ToString), Val(DataHelpers.Db.reader(StringTable.StringAt7297).ToString), Val(DataHelpers.Db.reader(StringTable.StringAt7298).ToString), Val(DataHelpers.Db.reader(StringTable.StringAt7299).ToString), Val(DataHelpers.Db.reader(StringTable.StringAt7300).ToString)}

                                ImportModule.SaveAdjustedValues(DataHelpers.Db.reader(StringTable.SqlFragment75), amounts, BalanceTools.Choice11, IIf(_cycle = BalanceTools.Choice80 Or _cycle = BalanceTools.Choice88, StringTable.CachedText1210, StringTable.CachedText1437))

                            Catch
                            End Try

                            Try
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LocalizedText7779 & DataHelpers.Db.reader(StringTable.GetCachedString7819).ToString.Replace("'", "''") & StringTable.LocalizedText7780 & DataHelpers.Db.reader(StringTable.GetCachedString7820).ToString.Replace("'", "''") & StringTable.LocalizedText7781 & DataHelpers.Db.reader(StringTable.GetCachedString7843).ToString.Replace("'", "''") & StringTable.LocalizedText7782 & DataHelpers.Db.reader(StringTable.GetCachedString7844).ToString.Replace("'", "''") & StringTable.LocalizedText7783 & DataHelpers.Db.reader(StringTable.GetCachedString7845).ToString.Replace("'", "''") & StringTable.LocalizedText7784 & DataHelpers.Db.reader(StringTable.GetCachedString7846).ToString.Replace("'", "''") & StringTable.LocalizedText7785 & DataHelpers.Db.reader(StringTable.GetCachedString7847).ToString.Replace("'", "''") & StringTable.LocalizedText7786 & DataHelpers.Db.reader(StringTable.GetCachedString7848).ToString.Replace("'", "''") & StringTable.LocalizedText7787 & DataHelpers.Db.reader(StringTable.GetCachedString7849) & StringTable.LocalizedText7788 & DataHelpers.Db.reader(StringTable.GetCachedString7850) & StringTable.LocalizedText7789 & DataHelpers.Db.reader(StringTable.GetCachedString7851) & StringTable.LocalizedText7790 & DataHelpers.Db.reader(StringTable.GetCachedString7852) & StringTable.LocalizedText7791 & DataHelpers.Db.reader(StringTable.StringAt7105) & StringTable.LocalizedText7792 & DataHelpers.Db.reader(StringTable.StringAt7108) & StringTable.GetString1135 & NextSequence, False, True, StringTable.LogTag)
                            Catch
                            End Try

                            Try
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.SqlFragment85 & DataHelpers.Db.reader(StringTable.CachedString767).ToString.Replace("'", "''") & StringTable.CachedText1460 & NextSequence, False, True, StringTable.LogTag)
                            Catch
                            End Try

                            ImportModule.ApplyAdjustment(DataHelpers.Db.reader(StringTable.SqlFragment75), DataHelpers.Db.reader(StringTable.GetString3955), BalanceTools.Choice11, DataHelpers.Db.reader(StringTable.SqlFragment74), GetStatusCode())

                        End While

                    End If

                    DataHelpers.CloseReader(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)

                    RefreshGrid(-1)
                    MsgBox(StringTable.GetString8602, vbInformation)
                    Exit Sub

                End If

            Catch ex As Exception
                MsgBox(Err.Description, vbInformation)
                Try
                    DataHelpers.CloseReader(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)
                Catch
                End Try
                Exit Sub
            End Try

        End If

    End Sub

End Class
End Namespace
