Imports Localization
Imports App.Forms
Imports System.IO
Imports mySWTOOL.SWTOOL
Imports System.ComponentModel
Namespace App
Partial Public Class ReportForm
    Inherits Form

    Private Function ImportFile(ByVal Reporter_Name As String, ByVal Barcode_to_Search As String) As Integer
        Dim num_ticket = 0
        Try
            If Not (Barcode_to_Search.Trim = StringTable.GetString0) Then
                Reporter_Name = Reporter_Name.Replace(StringTable.CachedText1480, StringTable.GetString0)

                Dim LINES() As String = File.ReadAllLines(Barcode_to_Search)
                Dim suma_status(3) As Integer
                Dim blank_counter = 0
                ProgressBar1.Maximum = LINES.Length
                ProgressBar1.Value = 0
                ProgressBar1.Step = 1
                ProgressBar1.Visible = True

                Dim TOTAL_COLUMNS As ArrayList
                Dim day As String = DateHelper.FormatDate(Now.Date, True)
                Dim hour = Now.Hour.ToString & StringTable.GetString4732 & Now.Minute.ToString & StringTable.GetString4732 & Now.Second.ToString
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, CStr(StringTable.GetString4733 & ExportLock & StringTable.GetString4734 & Reporter_Name & StringTable.GetString1059), False, True, StringTable.GetString0)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString4735 & Reporter_Name & StringTable.GetString1059, False, True, StringTable.GetString0)
                Dim OTHER_ID_Search As Integer = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, CStr(StringTable.GetString4736 & ExportLock & StringTable.GetString4734 & Reporter_Name & StringTable.GetString1059), False)
                If OTHER_ID_Search = 0 Then
                    OTHER_ID_Search = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString4737, -1)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString4738 & OTHER_ID_Search & StringTable.GetString4739 & Reporter_Name & StringTable.LazyString2228 & MapFieldName(Reporter_Name) & StringTable.GetString1129, False, True, StringTable.GetString0)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, CStr(StringTable.GetString4740 & ExportLock & StringTable.GetString4741 & day & StringTable.GetString1155 & hour & StringTable.GetText3712 & OTHER_ID_Search), False, True, StringTable.GetString0)
                End If
                Dim Las_Convo As Boolean = False
                For Index As Integer = 2 To LINES.Length - 1
                    TOTAL_COLUMNS = New ArrayList
                    Try
                        Dim indexSali As Integer = 0
                        Dim LINEA As String = LINES(Index)
                        Do
                            Try
                                If LINEA.IndexOf(StringTable.LazyString1976) > -1 Then
                                    Dim nuevita As String = StringTable.GetString0
                                    Dim negar As Boolean = False
                                    For index2 = 0 To LINEA.Length - 1
                                        If negar = False And LINEA(index2) = StringTable.LazyString1976 Then
                                            negar = True
                                        ElseIf negar = True And LINEA(index2) = StringTable.LazyString1976 Then
                                            negar = False
                                        Else
                                            If LINEA(index2) = StringTable.GetString1076 And negar = True Then
                                            Else
                                                nuevita = nuevita & LINEA(index2)
                                            End If
                                        End If
                                    Next
                                    LINEA = nuevita
                                End If
                            Catch ex As Exception
                            End Try
                            indexSali = LINEA.IndexOf(StringTable.GetString1076, 0)
                            If indexSali = -1 Or LINEA.Trim = StringTable.GetString0 Then
                                TOTAL_COLUMNS.Add(LINEA.Replace(StringTable.GetString1059, StringTable.GetString0))
                                Exit Do
                            Else
                                TOTAL_COLUMNS.Add(Mid(LINEA, 1, indexSali).Replace(StringTable.GetString1059, StringTable.GetString0))
                                LINEA = Mid(LINEA, indexSali + 2)
                            End If
                        Loop

                    Catch ex As Exception

                    End Try

                    If TOTAL_COLUMNS.Count >= 16 And Las_Convo = True Then
                        Dim BK As Integer = IIf(TOTAL_COLUMNS.Count = 22, 6, IIf(TOTAL_COLUMNS.Count = 17, 1, 0))
                        ProgressBar1.Value += 1
                        If TOTAL_COLUMNS(0) <> StringTable.GetString0 And TOTAL_COLUMNS(4) <> StringTable.GetString0 Then
                            Dim categoriaLog As String = StringTable.GetString1102
                            If TOTAL_COLUMNS(6).ToString.Length > 0 Then
                                categoriaLog = Mid(TOTAL_COLUMNS(6), 1, 1)
                            End If
                            blank_counter = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString4723, -1)
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, CStr(StringTable.GetString4742 & blank_counter & StringTable.GetString1076 & OTHER_ID_Search & StringTable.GetString1160 & Reporter_Name & StringTable.LazyString2228 & ExportLock & StringTable.LazyString2228 & categoriaLog & StringTable.GetString1129), True, True, StringTable.GetString0)
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, CStr(StringTable.GetString4743 & TOTAL_COLUMNS(0) & StringTable.GetString4744 & TOTAL_COLUMNS(1) & StringTable.GetString4745 & Replace(TOTAL_COLUMNS(14 + BK), StringTable.GetString1059, StringTable.CachedText1480) & StringTable.GetString4746 & TOTAL_COLUMNS(13 + BK) & StringTable.GetString4747 & TOTAL_COLUMNS(2) & StringTable.GetString1094 & StringTable.GetString4748 & TOTAL_COLUMNS(4) & StringTable.GetString4749 & TOTAL_COLUMNS(3) & StringTable.GetString4750 & DataHelpers.LookupValue(TOTAL_COLUMNS(7)) & StringTable.GetString1 & TOTAL_COLUMNS(7) & StringTable.GetString4751 & TOTAL_COLUMNS(15 + BK) & StringTable.GetString4752 & TOTAL_COLUMNS(5) & StringTable.GetString4753 & TOTAL_COLUMNS(8) & StringTable.GetString1076 & StringTable.GetString4754 & TOTAL_COLUMNS(9) & StringTable.GetString4755 & TOTAL_COLUMNS(10) & StringTable.GetString4756 & TOTAL_COLUMNS(11) & StringTable.GetString4757 & TOTAL_COLUMNS(12) & StringTable.GetString4758 & categoriaLog & StringTable.GetString1059 & StringTable.GetText3782 & blank_counter), False, True, StringTable.GetString0)
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString4759 & day & StringTable.GetString4760 & DateHelper.ToCompactDate(TOTAL_COLUMNS(4)) & StringTable.GetString4761 & blank_counter, False, True, StringTable.GetString0)
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString4762 & categoriaLog & StringTable.GetString4763 & blank_counter, False, True, StringTable.GetString0)
                            Try
                                If Len(TOTAL_COLUMNS(3)) > 1 Then
                                    Dim accionLog = StringTable.CachedText1438
                                    Select Case LCase(TOTAL_COLUMNS(3))
                                        Case StringTable.DecodedText3239().ToLower.Trim, StringTable.CachedText1438
                                            accionLog = StringTable.CachedText1438
                                        Case StringTable.DecodedText3240().ToLower.Trim, StringTable.GetString4764
                                            accionLog = StringTable.GetString4764
                                        Case StringTable.DecodedText3241().ToLower.Trim, StringTable.GetString4765
                                            accionLog = StringTable.GetString4765
                                        Case StringTable.GetCachedString2710().ToLower.Trim, StringTable.GetString4766
                                            accionLog = StringTable.GetString4766
                                        Case Else
                                            accionLog = StringTable.GetString4767
                                    End Select
                                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString4768 & accionLog & StringTable.GetText3712 & blank_counter, True, True, StringTable.GetString0)
                                End If

                            Catch
                            End Try
                            Try
                                If TOTAL_COLUMNS(13 + BK).IndexOf(StringTable.GetString4770) > 0 Then
                                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString4771 & blank_counter, False, True, StringTable.GetString0)
                                ElseIf TOTAL_COLUMNS(13 + BK).IndexOf(StringTable.CachedText1480) > 0 Then
                                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString4772 & Val(Mid(TOTAL_COLUMNS(13 + BK), TOTAL_COLUMNS(13 + BK).IndexOf(StringTable.CachedText1480) + 2)) & StringTable.GetText3712 & blank_counter, False, True, StringTable.GetString0)
                                End If

                            Catch
                            End Try
                            Try
                                If Not IsNumeric(Mid(TOTAL_COLUMNS(14 + BK), 1, 2)) Then
                                    Try
                                        Dim cargo = Mid(TOTAL_COLUMNS(14 + BK), 1, 3)
                                        Dim Port = Mid(TOTAL_COLUMNS(14 + BK), 4)

                                        Select Case cargo.ToLower
                                            Case StringTable.GetString4773
                                                cargo = StringTable.GetString4785
                                            Case StringTable.GetString4774
                                                cargo = StringTable.GetString4786
                                            Case StringTable.GetString4775
                                                cargo = StringTable.GetString4787
                                            Case StringTable.GetString4776
                                                cargo = StringTable.GetString4788
                                            Case StringTable.GetString4777
                                                cargo = StringTable.GetString4789
                                            Case StringTable.GetString4778
                                                cargo = StringTable.GetString4790
                                            Case StringTable.GetString4779
                                                cargo = StringTable.GetString4791
                                            Case StringTable.GetString4780
                                                cargo = StringTable.GetString4792
                                            Case StringTable.GetString4781
                                                cargo = StringTable.GetString4793
                                            Case StringTable.GetString4782
                                                cargo = StringTable.GetString2
                                            Case StringTable.GetString4783
                                                cargo = StringTable.GetString4794
                                            Case StringTable.GetString4784
                                                cargo = StringTable.GetString4045
                                        End Select
                                        If Port.Length = 2 Then
                                            cargo &= StringTable.GetString4795 & Port
                                        End If
                                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString4796 & cargo & StringTable.GetText3712 & blank_counter, False, True, StringTable.GetString0)
                                    Catch
                                    End Try
                                End If
                            Catch

                            End Try


                            Select Case LCase(TOTAL_COLUMNS(6))
                                Case StringTable.GetString4797
                                    suma_status(0) += 1
                                Case StringTable.GetString4623
                                    suma_status(1) += 1
                                Case StringTable.GetString4625
                                    suma_status(2) += 1
                                Case Else
                                    suma_status(3) += 1
                            End Select

                            num_ticket += 1
                        End If
                    End If
                    If Las_Convo = False Then
                        Try
                            If TOTAL_COLUMNS(0).ToString.ToUpper = StringTable.GetString4658.ToUpper Then
                                Las_Convo = True
                            End If
                        Catch
                        End Try
                    End If
                Next

                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString4798 & suma_status(0) & StringTable.GetString4799 & suma_status(1) & StringTable.GetString4800 & suma_status(2) & StringTable.GetString4801 & suma_status(3) & StringTable.GetText3782 & OTHER_ID_Search, False, True, StringTable.GetString0)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString4802 & suma_status(0) + suma_status(1) + suma_status(2) + suma_status(3) & StringTable.GetText3782 & OTHER_ID_Search, False, True, StringTable.GetString0)
            End If
        Catch
            MsgBox(Reporter_Name & StringTable.GetString1043 & Err.Description)

        End Try
        ProgressBar1.Visible = False
        Return num_ticket
    End Function


End Class
End Namespace
