Imports App.Forms
Imports Localization

Namespace App
Partial Public Class DataEntryForm2
    Inherits Form

    Public Sub ImportFile()
        Dim BNumS, i, dlg1 As Object, Dset(20) As Object, aLines() As String, TotalInput, isInserted As Integer, NotInserted As Integer
        Dim frmOpen As New OpenFileDialog
        frmOpen.Filter = StringTable.StringAt12500
        NotInserted = 0
        isInserted = 0
        If (frmOpen.ShowDialog <> Windows.Forms.DialogResult.Cancel) Then
            dlg1 = frmOpen.FileName
            If My.Computer.FileSystem.FileExists(dlg1) Then
                aLines = My.Computer.FileSystem.ReadAllText(dlg1).Split(ControlChars.Lf)
                BNumS = 0
                TotalInput = 1
                Try
                    TotalInput = InputBox(StringTable.StringAt12515, StringTable.StringAt12516, StringTable.InputDefault)
                Catch
                End Try
                For i = TotalInput To aLines.Length - 1
                    '0      1       2    3       4      5           6    7      8      9    10   11     12   13      14       15   16         17      18       19    20
                    Dset =
                        Split(aLines(i).Replace(StringTable.CachedText1528, StringTable.EmptyString).Replace(StringTable.GetString9137, StringTable.EmptyString),
                              StringTable.GetString1076)
                    For j As Integer = 0 To Dset.Length - 1
                        Dset(j) = Dset(j).ToString.Replace("'", "''")
                    Next
                    If Dset.Length > 20 Then
                        If Trim(Dset(1)) <> StringTable.EmptyString Then
                            BNumS = BNumS + 1
                            If Dset(1) <> StringTable.EmptyString Then _
                                _recordId = DataHelpers.RunQuery(DataHelpers.ConnectionHolder.connectionString,
                                    StringTable.StringAt12517 & BalanceTools.Choice29 & StringTable.StringAt12518 & Dset(1) & StringTable.GetString1059, True)
                            If _recordId = 0 Then _
                                _recordId = DataHelpers.RunQuery(DataHelpers.ConnectionHolder.connectionString,
                                    StringTable.StringAt12517 & BalanceTools.Choice29 & StringTable.StringAt12519 & Dset(5) & StringTable.StringAt12520, False)
                            If _recordId = 0 Then _
                                _recordId = DataHelpers.RunQuery(DataHelpers.ConnectionHolder.connectionString,
                                    StringTable.StringAt12517 & BalanceTools.Choice29 & StringTable.GetString1052 &
                                    IIf(Dset(13) <> StringTable.EmptyString,
                                        StringTable.StringAt12521 & Dset(13) & StringTable.GetString1059,
                                        IIf(Dset(14) <> StringTable.EmptyString,
                                            StringTable.StringEntry10983 & Dset(14) & StringTable.GetString1059,
                                            StringTable.StringEntry10984 & Dset(3) & StringTable.GetString1059)), True)
                            If _recordId = 0 Then
                                _recordId = DataHelpers.RunQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.LazyString2009, -1)
                                DataHelpers.RunQuery(DataHelpers.ConnectionHolder.connectionString,
                                    StringTable.StringAt12522 & _recordId & StringTable.GetString1160 &
                                    CallByName(Dset(3), StringTable.StringAt12523, CallType.Get, StringTable.LazyString1976, StringTable.EmptyString) &
                                    StringTable.StringAt12524 & BalanceTools.Choice29 & StringTable.GetString1160 & Dset(13) & StringTable.GetString1129,
                                    True, False, StringTable.EmptyString)
                                isInserted += 1
                                Dim TransDate As String = StringTable.EmptyString
                                Dim PassDate As String = StringTable.EmptyString
                                Dim MonthNo As Integer = DataHelpers.RunQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt12525, True)
                                Dim YearNo As Integer = DataHelpers.RunQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt12526, True)
                                If MonthNo = 0 Then MonthNo = DataHelpers.RunQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt12527, True)
                                If YearNo = 0 Then YearNo = DataHelpers.RunQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt12528, True)
                                If MonthNo = 0 Then MonthNo = DataHelpers.RunQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt12529, True)
                                If YearNo = 0 Then YearNo = DataHelpers.RunQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt12530, True)
                                TransDate = DataHelpers.RunQuery(DataHelpers.ConnectionHolder.connectionString,
                                    StringTable.StringAt12531 & MonthNo, True)
                                PassDate = DataHelpers.RunQuery(DataHelpers.ConnectionHolder.connectionString,
                                    StringTable.StringAt12531 & YearNo, True)
                                DataHelpers.RunQuery(DataHelpers.ConnectionHolder.connectionString,
                                    StringTable.StringAt12532 & TransDate & StringTable.StringAt12533 & PassDate & StringTable.StringAt12534 & MonthNo &
                                    StringTable.StringAt12535 & YearNo & StringTable.GetString1121 & _recordId,
                                    True, True, StringTable.EmptyString)
                                Try
                                    If DataHelpers.RunQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString2221 & _recordId, True) = 0 Then
                                        DataHelpers.RunQuery(DataHelpers.ConnectionHolder2.connectionString,
                                            StringTable.StringAt12536 & _recordId & StringTable.GetString1160 & Dset(3) & StringTable.StringAt12524 &
                                            BalanceTools.Choice29 & StringTable.ClosingText,
                                            True, True, StringTable.EmptyString)
                                        DataHelpers.RunQuery(DataHelpers.ConnectionHolder2.connectionString,
                                            StringTable.StringAt12537 & TransDate & StringTable.StringAt12538 & PassDate & StringTable.StringAt12539 & MonthNo &
                                            StringTable.StringAt12540 & YearNo & StringTable.GetString1121 & _recordId,
                                            True, True, StringTable.EmptyString)
                                    End If
                                Catch
                                End Try
                                DataHelpers.RunQuery(DataHelpers.ConnectionHolder.connectionString,
                                    StringTable.StringAt12541 & Dset(6) & StringTable.FieldJoin1 & Dset(7) & StringTable.FieldJoin2 & Dset(8) &
                                    StringTable.FieldJoin3 & Dset(9) & StringTable.FieldJoin4 & Dset(10) & StringTable.GetCachedString9288 & Dset(11) &
                                    StringTable.FieldJoin5 & Dset(12) & StringTable.GetCachedString9287 & Dset(14) & StringTable.StringAt12542 &
                                    Mid(Dset(16), 7, 4) & Mid(Dset(16), 1, 2) & Mid(Dset(16), 4, 2) &
                                    StringTable.StringAt12451 & Dset(20) & StringTable.GetString1135 & _recordId,
                                    False, True, StringTable.EmptyString)
                            Else
                                NotInserted += 1
                            End If
                            Try
                                Dim Rsep As Integer = Val(Dset(21).ToString)
                                If Rsep > 0 Then
                                    Select Case Dset(20)
                                        Case StringTable.EntryKindFirst
                                            DataHelpers.RunQuery(DataHelpers.ConnectionHolder.connectionString,
                                                StringTable.StringAt12543 & Rsep & StringTable.GetString1121 & _recordId,
                                                False, True, StringTable.EmptyString)
                                            DataHelpers.RunQuery(DataHelpers.ConnectionHolder.connectionString,
                                                StringTable.StringAt12544 & Rsep & StringTable.GetString1121 & _recordId,
                                                False, True, StringTable.EmptyString)
                                        Case StringTable.StringAt12545
                                            DataHelpers.RunQuery(DataHelpers.ConnectionHolder.connectionString,
                                                StringTable.StringAt12543 & Rsep & StringTable.GetString1121 & _recordId,
                                                False, True, StringTable.EmptyString)
                                            DataHelpers.RunQuery(DataHelpers.ConnectionHolder.connectionString,
                                                StringTable.StringAt12544 & Rsep & StringTable.StringAt12546 & Rsep & StringTable.GetString1121 & _recordId,
                                                False, True, StringTable.EmptyString)
                                        Case StringTable.EntryKindThird
                                            DataHelpers.RunQuery(DataHelpers.ConnectionHolder.connectionString,
                                                StringTable.StringAt12543 & Rsep & StringTable.GetString1121 & _recordId,
                                                False, True, StringTable.EmptyString)
                                            DataHelpers.RunQuery(DataHelpers.ConnectionHolder.connectionString,
                                                StringTable.StringAt12544 & Rsep & StringTable.StringAt12546 & Rsep & StringTable.StringAt12547 & Rsep &
                                                StringTable.GetString1121 & _recordId,
                                                False, True, StringTable.EmptyString)
                                        Case StringTable.CachedString457
                                            DataHelpers.RunQuery(DataHelpers.ConnectionHolder.connectionString,
                                                StringTable.StringAt12548 & Rsep & StringTable.GetString1121 & _recordId,
                                                False, True, StringTable.EmptyString)
                                            DataHelpers.RunQuery(DataHelpers.ConnectionHolder.connectionString,
                                                StringTable.StringAt12549 & Rsep & StringTable.StringAt12550 & Rsep & StringTable.StringAt12551 & Rsep &
                                                StringTable.GetString1121 & _recordId,
                                                False, True, StringTable.EmptyString)
                                    End Select
                                End If
                            Catch
                            End Try
                            If Dset(20) <> StringTable.CachedString457 Then
                                DataHelpers.RunQuery(DataHelpers.ConnectionHolder.connectionString,
                                    StringTable.StringAt12552 & Dset(1) & StringTable.StringAt12450 & Dset(2) & StringTable.FieldJoin6 & Dset(4) &
                                    StringTable.FieldJoin7 & Dset(5) & StringTable.StringAt12542 &
                                    Mid(Dset(16), 7, 4) & Mid(Dset(16), 1, 2) & Mid(Dset(16), 4, 2) &
                                    StringTable.StringAt12451 & Dset(20) & StringTable.GetString1135 & _recordId,
                                    False, True, StringTable.EmptyString)
                                DataHelpers.RunQuery(DataHelpers.ConnectionHolder2.connectionString,
                                    StringTable.StringAt12553 & Dset(1) & StringTable.StringAt12450 & Dset(2) & StringTable.StringAt12554 & Dset(9) &
                                    StringTable.StringEntry10952 & Dset(10) & StringTable.GetCachedString9287 & Dset(14) &
                                    StringTable.StringAt12451 & Dset(20) & StringTable.GetString1135 & _recordId,
                                    False, True, StringTable.EmptyString)
                            End If
                        End If
                    End If
                Next
                MsgBox(StringTable.StringAt12511 & BNumS & StringTable.StringAt12555 & StringTable.CachedText1528 & StringTable.CachedText1528 &
                       StringTable.StringAt12556 & isInserted &
                       StringTable.CachedText1528 & StringTable.StringAt12557 & NotInserted, MsgBoxStyle.Information)
            Else
                MsgBox(StringTable.StringAt12514 + dlg1)
            End If
        End If
    End Sub
End Class
End Namespace
