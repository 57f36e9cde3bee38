Imports System
Imports System.Data
Imports System.Drawing
Imports myGtool
Imports mySwtool
Imports System.Data.OleDb
Imports Microsoft.Win32
Imports System.Drawing.Text
Imports MessagingToolkit.QRCode.Codec
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Namespace ValriLio
Partial Public Class Login
    Inherits System.Windows.Forms.Form

#Region "Success_USER_ACTION"

    Private Sub btnLogin_Click(sender As Object, e As EventArgs) Handles btnLogin.Click

        Dim _MSMEVerNumber As String = "", _isVersionOK As Boolean = False, _isVerReadOK As Boolean = True
        Try
            If My.Computer.FileSystem.FileExists(LanFilePath + "\ADATA\" + MSMEVerFile) Then _MSMEVerNumber = My.Computer.FileSystem.ReadAllText(LanFilePath + "\ADATA\" + MSMEVerFile).Replace(vbCrLf, "").Trim
        Catch ex As Exception
            _isVerReadOK = False
        End Try

        Try


#Region "VERSION CHECK"
            If _MSMEVerNumber.Trim <> "" Then
                If CreateDB.SoftVerNumber <> _MSMEVerNumber Then
                    _isVersionOK = (Val(Mid(CreateDB.SoftVerNumber, CreateDB.SoftVerNumber.Length - 1, 2)) < Val(Mid(_MSMEVerNumber, _MSMEVerNumber.Length - 1, 2))) And (Val(Mid(CreateDB.SoftVerNumber, 1, 2)) = Val(Mid(_MSMEVerNumber, 1, 2))) Or (Val(Mid(CreateDB.SoftVerNumber, 1, 2)) < Val(Mid(_MSMEVerNumber, 1, 2)))
                    If (_isVersionOK) Then
                        MsgBox("Sorry Version is not proper !" + vbCrLf + "Please update with lastest version of ValriLio software", MsgBoxStyle.Information)
                        btn_exit_Click(sender, e)
                        End
                    End If

                End If
            End If
            If _isVerReadOK AndAlso CreateDB.SoftVerNumber <> _MSMEVerNumber Then
                Dim _str As String = "", JJJJ As Integer = 0
                For JJJJ = 0 To 150
                    _str = _str + vbCrLf
                Next
                My.Computer.FileSystem.WriteAllText(LanFilePath + "\ADATA\" + MSMEVerFile, _str + CreateDB.SoftVerNumber, False)
            End If
#End Region
        Catch ex As Exception
        End Try


        Try


            If Timer1.Enabled Then Exit Sub


            CurrYear = Mid(cboCurrYear.Text, 1, 4)
            AssYear = CurrYear + 1

            StDate = DateModule.GetDateStrInSysFormat("01/04/" + (CurrYear).ToString)
            NdDate = DateModule.GetDateStrInSysFormat("31/03/" + (CurrYear + 1).ToString)
            ProgressBar1.Value = 0

            If cboUsrNm.SelectedIndex = -1 Then
                MsgBox("PLEASE SELECT USER NAME !", MsgBoxStyle.Information, "ValriLio")
                cboUsrNm.Focus() : Exit Sub
            End If

            If Now.Date.Year = CurrYear Then
                DateToday = Now.Date
            Else
                If (Now.Date.Month > 3) Or Now.Date.Year <> CurrYear + 1 Then
                    Try
                        DateToday = "03/31/" & (CurrYear + 1)
                    Catch
                        Try
                            DateToday = "31/03/" & (CurrYear + 1)
                        Catch
                            DateToday = Now.Date
                        End Try
                    End Try
                Else
                    DateToday = Now.Date
                End If
            End If

            If RegTool.MYStatus <> "D" Then
                Try
                    If Not My.Computer.FileSystem.FileExists(eSUPPORTPATH + "\list2019" + AutoRunK.RevNumber(RegTool.MYSrno) + ".cmd") Then If My.Computer.FileSystem.FileExists(OldeSUPPORTPATH + "\list2019" + AutoRunK.RevNumber(RegTool.MYSrno) + ".cmd") = True Then My.Computer.FileSystem.CopyFile(OldeSUPPORTPATH + "\list2019" + AutoRunK.RevNumber(RegTool.MYSrno) + ".cmd", eSUPPORTPATH + "\list2019" + AutoRunK.RevNumber(RegTool.MYSrno) + ".cmd", False)
                Catch : End Try
                Try
                    If Not My.Computer.FileSystem.FileExists(eSUPPORTPATH + "\demo2020" + AutoRunK.RevNumber(RegTool.MYSrno) + ".dmo") Then If My.Computer.FileSystem.FileExists(OldeSUPPORTPATH + "\demo2020" + AutoRunK.RevNumber(RegTool.MYSrno) + ".dmo") = True Then My.Computer.FileSystem.CopyFile(OldeSUPPORTPATH + "\demo2020" + AutoRunK.RevNumber(RegTool.MYSrno) + ".dmo", eSUPPORTPATH + "\demo2020" + AutoRunK.RevNumber(RegTool.MYSrno) + ".dmo", False)
                Catch : End Try

                Try
                    If Not My.Computer.FileSystem.FileExists(eSUPPORTPATH + "\year2021" + AutoRunK.RevNumber(RegTool.MYSrno) + ".ins") Then If My.Computer.FileSystem.FileExists(OldeSUPPORTPATH + "\year2021" + AutoRunK.RevNumber(RegTool.MYSrno) + ".ins") = True Then My.Computer.FileSystem.CopyFile(OldeSUPPORTPATH + "\year2021" + AutoRunK.RevNumber(RegTool.MYSrno) + ".ins", eSUPPORTPATH + "\year2021" + AutoRunK.RevNumber(RegTool.MYSrno) + ".ins", False)
                Catch : End Try

                Try
                    If Not My.Computer.FileSystem.FileExists(eSUPPORTPATH + "\data2022" + AutoRunK.RevNumber(RegTool.MYSrno) + ".inf") Then If My.Computer.FileSystem.FileExists(OldeSUPPORTPATH + "\data2022" + AutoRunK.RevNumber(RegTool.MYSrno) + ".inf") = True Then My.Computer.FileSystem.CopyFile(OldeSUPPORTPATH + "\data2022" + AutoRunK.RevNumber(RegTool.MYSrno) + ".inf", eSUPPORTPATH + "\data2022" + AutoRunK.RevNumber(RegTool.MYSrno) + ".inf", False)
                Catch : End Try

                Try
                    If Not My.Computer.FileSystem.FileExists(eSUPPORTPATH + "\mast2023" + AutoRunK.RevNumber(RegTool.MYSrno) + ".inf") Then If My.Computer.FileSystem.FileExists(OldeSUPPORTPATH + "\mast2023" + AutoRunK.RevNumber(RegTool.MYSrno) + ".inf") = True Then My.Computer.FileSystem.CopyFile(OldeSUPPORTPATH + "\mast2023" + AutoRunK.RevNumber(RegTool.MYSrno) + ".inf", eSUPPORTPATH + "\mast2023" + AutoRunK.RevNumber(RegTool.MYSrno) + ".inf", False)
                Catch : End Try
                Try
                    If Not My.Computer.FileSystem.FileExists(eSUPPORTPATH + "\m2a02st4" + AutoRunK.RevNumber(RegTool.MYSrno) + ".inf") Then If My.Computer.FileSystem.FileExists(OldeSUPPORTPATH + "\m2a02st4" + AutoRunK.RevNumber(RegTool.MYSrno) + ".inf") = True Then My.Computer.FileSystem.CopyFile(OldeSUPPORTPATH + "\m2a02st4" + AutoRunK.RevNumber(RegTool.MYSrno) + ".inf", eSUPPORTPATH + "\m2a02st4" + AutoRunK.RevNumber(RegTool.MYSrno) + ".inf", False)
                Catch : End Try
                If (RegTool.MYSrno <> "EA106190") Then
                    Try

                        IsACT2020 = True
                        If CurrYear = 2020 Then
                            Dim fn1 As String = eSUPPORTPATH + "\demo2020" + AutoRunK.RevNumber(RegTool.MYSrno) + ".dmo"
                            Try
                                If (My.Computer.FileSystem.FileExists(fn1)) Then
                                    If (My.Computer.FileSystem.GetFileInfo(fn1).Length = 0) Then
                                        Try
                                            My.Computer.FileSystem.GetFileInfo(fn1).IsReadOnly = False
                                            My.Computer.FileSystem.DeleteFile(fn1)
                                        Catch
                                        End Try
                                    Else
                                        If My.Computer.FileSystem.ReadAllText(fn1).Length > 25 Then
                                            Try
                                                My.Computer.FileSystem.GetFileInfo(fn1).IsReadOnly = False
                                                My.Computer.FileSystem.DeleteFile(fn1)
                                            Catch
                                            End Try
                                        End If
                                    End If
                                End If
                            Catch
                            End Try
                            Try
                                If DateToday.Day = 17 Or DateToday.Day = 21 Or DateToday.Day = 27 Or (Not My.Computer.FileSystem.FileExists(eSUPPORTPATH + "\demo2020" + AutoRunK.RevNumber(RegTool.MYSrno) + ".dmo")) Then
                                    Try

                                        If (GetValue(structM.Con, "SELECT PSET FROM [YEAR] WHERE REMARK='1020'", True) & GetValue(structM.Con, "SELECT SCHED FROM [YEAR] WHERE REMARK='1020'", True) <> "C4n4") Or Not My.Computer.FileSystem.FileExists(eSUPPORTPATH + "\demo2020" + AutoRunK.RevNumber(RegTool.MYSrno) + ".dmo") Then
                                            If (CheckUpldFile(RegTool.MYSrno)) = True Then
                                                If structM.Con.State = ConnectionState.Open Then If Val(GetValue(structM.Con, "SELECT count(*) FROM [YEAR] WHERE REMARK='1020'", True)) = 0 Then DBQuery(structM.Con, "INSERT INTO [YEAR] VALUES(True, 1000, '1020', 'C4','n4')", False, True, "")
                                            Else
                                                IsACT2020 = True
                                                MsgBox("Contact MELLAVEL @ 000-11110000, 000-22220000", MsgBoxStyle.OkOnly, CurrYear & ":3X" & RegTool.MYSrno)
                                                MsgForm.Close()
                                                MsgForm.ShowDialog()
                                                MsgForm.BringToFront()
                                                structM.Con.Close()

                                                End
                                            End If

                                        End If
                                    Catch : End Try
                                End If
                            Catch : End Try
                        End If

                        IsACT2021 = True
                        If CurrYear = 2021 Then
                            Dim fn1 As String = eSUPPORTPATH + "\year2021" + AutoRunK.RevNumber(RegTool.MYSrno) + ".ins"
                            Try
                                If (My.Computer.FileSystem.FileExists(fn1)) Then
                                    If (My.Computer.FileSystem.GetFileInfo(fn1).Length = 0) Then
                                        Try
                                            My.Computer.FileSystem.GetFileInfo(fn1).IsReadOnly = False
                                            My.Computer.FileSystem.DeleteFile(fn1)
                                        Catch
                                        End Try
                                    Else
                                        If My.Computer.FileSystem.ReadAllText(fn1).Length > 25 Then
                                            Try
                                                My.Computer.FileSystem.GetFileInfo(fn1).IsReadOnly = False
                                                My.Computer.FileSystem.DeleteFile(fn1)
                                            Catch
                                            End Try
                                        End If
                                    End If
                                End If
                            Catch
                            End Try
                            Try
                                If DateToday.Day = 17 Or DateToday.Day = 21 Or DateToday.Day = 27 Or (Not My.Computer.FileSystem.FileExists(eSUPPORTPATH + "\year2021" + AutoRunK.RevNumber(RegTool.MYSrno) + ".ins")) Then
                                    Try

                                        If GetValue(structM.Con, "SELECT PSET FROM [YEAR] WHERE REMARK='1021'", True) & GetValue(structM.Con, "SELECT SCHED FROM [YEAR] WHERE REMARK='1021'", True) <> "C5n5" Or Not My.Computer.FileSystem.FileExists(eSUPPORTPATH + "\year2021" + AutoRunK.RevNumber(RegTool.MYSrno) + ".ins") Then
                                            If (CheckUpldFile(RegTool.MYSrno)) = True Then
                                                If structM.Con.State = ConnectionState.Open Then If Val(GetValue(structM.Con, "SELECT count(*) FROM [YEAR] WHERE REMARK='1021'", True)) = 0 Then DBQuery(structM.Con, "INSERT INTO [YEAR] VALUES(True, 1000, '1021', 'C5','n5')", False, True, "")
                                            Else
                                                IsACT2021 = False
                                                MsgBox("Contact MELLAVEL @ 000-11110000, 000-22220000", MsgBoxStyle.OkOnly, CurrYear & ":4X" & RegTool.MYSrno)
                                                MsgForm.Close()
                                                MsgForm.ShowDialog()
                                                MsgForm.BringToFront()
                                                structM.Con.Close()

                                                End
                                            End If
                                        End If
                                    Catch : End Try
                                End If
                            Catch : End Try
                        End If

                        Dim _FlgYear As Boolean = True
                        IsACT2022 = True

                        If CurrYear = 2022 Then
                            Dim fn1 As String = eSUPPORTPATH + "\data2022" + AutoRunK.RevNumber(RegTool.MYSrno) + ".inf"
                            Try
                                If (My.Computer.FileSystem.FileExists(fn1)) Then
                                    If (My.Computer.FileSystem.GetFileInfo(fn1).Length = 0) Then
                                        Try
                                            My.Computer.FileSystem.GetFileInfo(fn1).IsReadOnly = False
                                            My.Computer.FileSystem.DeleteFile(fn1)
                                        Catch
                                        End Try
                                    Else
                                        If My.Computer.FileSystem.ReadAllText(fn1).Length > 25 Then
                                            Try
                                                My.Computer.FileSystem.GetFileInfo(fn1).IsReadOnly = False
                                                My.Computer.FileSystem.DeleteFile(fn1)
                                            Catch
                                            End Try
                                        End If
                                    End If
                                End If
                            Catch
                            End Try
                            Try
                                If DateToday.Day = 17 Or DateToday.Day = 21 Or DateToday.Day = 27 Or (Not My.Computer.FileSystem.FileExists(eSUPPORTPATH + "\data2022" + AutoRunK.RevNumber(RegTool.MYSrno) + ".inf")) Then
                                    Try

                                        If GetValue(structM.Con, "SELECT PSET FROM [YEAR] WHERE REMARK='1022'", True) & GetValue(structM.Con, "SELECT SCHED FROM [YEAR] WHERE REMARK='1022'", True) <> "C6n6" Or Not My.Computer.FileSystem.FileExists(eSUPPORTPATH + "\data2022" + AutoRunK.RevNumber(RegTool.MYSrno) + ".inf") Then
                                            If (CheckUpldFile(RegTool.MYSrno)) = True Then
                                                If structM.Con.State = ConnectionState.Open Then If Val(GetValue(structM.Con, "SELECT count(*) FROM [YEAR] WHERE REMARK='1022'", True)) = 0 Then DBQuery(structM.Con, "INSERT INTO [YEAR] VALUES(True, 1000, '1022', 'C6','n6')", False, True, "")
                                            Else
                                                _FlgYear = False
                                                IsACT2022 = False
                                            End If
                                        End If
                                    Catch : End Try
                                End If
                            Catch : End Try

                            If _FlgYear = False Then
                                If (CurrYear = 2022 And Now.Date.Month < 5) And Now.Date.Day < 25 And IsYr2021 Then
                                    MsgBox("To activate new financial year 2022-23, Request you to pay renewal amount at the earliest !" + vbCrLf + vbCrLf + "(If paid, request you to provide detail of payment at option 'RENEWAL 2022' given on login screen and also send detail at info@mellavel.example)" + vbCrLf + "(Ignore this if information is already submitted)")
                                Else
                                    MsgBox("Contact MELLAVEL @ 000-11110000, 000-22220000", MsgBoxStyle.OkOnly, CurrYear & ":6ACSR" & RegTool.MYSrno)
                                    MsgForm.Close()
                                    MsgForm.ShowDialog()
                                    MsgForm.BringToFront()
                                    structM.Con.Close()

                                    End
                                End If
                            End If
                        End If

                        Dim _FlgYear2 As Boolean = True
                        IsACT2023 = True

                        If CurrYear = 2023 Then
                            Dim fn1 As String = eSUPPORTPATH + "\mast2023" + AutoRunK.RevNumber(RegTool.MYSrno) + ".inf"
                            Try
                                If (My.Computer.FileSystem.FileExists(fn1)) Then
                                    If (My.Computer.FileSystem.GetFileInfo(fn1).Length = 0) Then
                                        Try
                                            My.Computer.FileSystem.GetFileInfo(fn1).IsReadOnly = False
                                            My.Computer.FileSystem.DeleteFile(fn1)
                                        Catch
                                        End Try
                                    Else
                                        If My.Computer.FileSystem.ReadAllText(fn1).Length > 25 Then
                                            Try
                                                My.Computer.FileSystem.GetFileInfo(fn1).IsReadOnly = False
                                                My.Computer.FileSystem.DeleteFile(fn1)
                                            Catch
                                            End Try
                                        End If
                                    End If
                                End If
                            Catch
                            End Try
                            Try
                                If DateToday.Day = 17 Or DateToday.Day = 21 Or DateToday.Day = 27 Or (Not My.Computer.FileSystem.FileExists(eSUPPORTPATH + "\mast2023" + AutoRunK.RevNumber(RegTool.MYSrno) + ".inf")) Then
                                    Try

                                        If GetValue(structM.Con, "SELECT PSET FROM [YEAR] WHERE REMARK='1023'", True) & GetValue(structM.Con, "SELECT SCHED FROM [YEAR] WHERE REMARK='1023'", True) <> "C7n7" Or Not My.Computer.FileSystem.FileExists(eSUPPORTPATH + "\mast2023" + AutoRunK.RevNumber(RegTool.MYSrno) + ".inf") Then
                                            If (CheckUpldFile(RegTool.MYSrno)) = True Then
                                                If structM.Con.State = ConnectionState.Open Then If Val(GetValue(structM.Con, "SELECT count(*) FROM [YEAR] WHERE REMARK='1023'", True)) = 0 Then DBQuery(structM.Con, "INSERT INTO [YEAR] VALUES(True, 1000, '1023', 'C7','n7')", False, True, "")
                                            Else
                                                _FlgYear2 = False
                                                IsACT2023 = False
                                            End If
                                        End If
                                    Catch : End Try
                                End If
                            Catch : End Try
                            If _FlgYear2 = False Then
                                If (CurrYear = 2023 And Now.Date.Month < 5) And Now.Date.Day < 25 And IsYr2022 Then
                                    MsgBox("To activate new financial year 2023-24, Request you to pay renewal amount at the earliest !" + vbCrLf + "(If paid, request you to provide detail of payment at option 'RENEWAL 2023' given on login screen and also send detail at info@mellavel.example)" + vbCrLf + "(Ignore this if information is already submitted)")
                                Else
                                    MsgBox("Contact MELLAVEL @ 000-11110000, 000-22220000", MsgBoxStyle.OkOnly, CurrYear & ":7ACSR" & RegTool.MYSrno)
                                    MsgForm.Close()
                                    MsgForm.ShowDialog()
                                    MsgForm.BringToFront()
                                    structM.Con.Close()

                                    End
                                End If
                            End If
                        End If

                        Dim _FlgYear4 As Boolean = True
                        IsACT2024 = True

                        If CurrYear = 2024 Then
                            Dim fn1 As String = eSUPPORTPATH + "\m2a02st4" + AutoRunK.RevNumber(RegTool.MYSrno) + ".inf"
                            Try
                                If (My.Computer.FileSystem.FileExists(fn1)) Then
                                    If (My.Computer.FileSystem.GetFileInfo(fn1).Length = 0) Then
                                        Try
                                            My.Computer.FileSystem.GetFileInfo(fn1).IsReadOnly = False
                                            My.Computer.FileSystem.DeleteFile(fn1)
                                        Catch
                                        End Try
                                    Else
                                        If My.Computer.FileSystem.ReadAllText(fn1).Length > 25 Then
                                            Try
                                                My.Computer.FileSystem.GetFileInfo(fn1).IsReadOnly = False
                                                My.Computer.FileSystem.DeleteFile(fn1)
                                            Catch
                                            End Try
                                        End If
                                    End If
                                End If
                            Catch
                            End Try
                            Try
                                If DateToday.Day = 17 Or DateToday.Day = 21 Or DateToday.Day = 27 Or (Not My.Computer.FileSystem.FileExists(eSUPPORTPATH + "\m2a02st4" + AutoRunK.RevNumber(RegTool.MYSrno) + ".inf")) Then
                                    Try

                                        If GetValue(structM.Con, "SELECT PSET FROM [YEAR] WHERE REMARK='1024'", True) & GetValue(structM.Con, "SELECT SCHED FROM [YEAR] WHERE REMARK='1024'", True) <> "C8n8" Or Not My.Computer.FileSystem.FileExists(eSUPPORTPATH + "\m2a02st4" + AutoRunK.RevNumber(RegTool.MYSrno) + ".inf") Then
                                            If (CheckUpldFile(RegTool.MYSrno)) = True Then
                                                If structM.Con.State = ConnectionState.Open Then If Val(GetValue(structM.Con, "SELECT count(*) FROM [YEAR] WHERE REMARK='1024'", True)) = 0 Then DBQuery(structM.Con, "INSERT INTO [YEAR] VALUES(True, 1000, '1024', 'C8','n8')", False, True, "")
                                            Else
                                                _FlgYear4 = False
                                                IsACT2024 = False
                                            End If
                                        End If
                                    Catch : End Try
                                End If
                            Catch : End Try
                            If _FlgYear4 = False Then
                                If (CurrYear = 2024 And Now.Date.Month < 5) And Now.Date.Day < 10 And IsYr2023 Then
                                    MsgBox("To activate new financial year 2024-25, Request you to pay renewal amount at the earliest !" + vbCrLf + "(If paid, request you to provide detail of payment at option 'RENEWAL 2024' given on login screen and also send detail at info@mellavel.example)" + vbCrLf + "(Ignore this if information is already submitted)")
                                Else
                                    MsgBox("Contact MELLAVEL @ 000-11110000, 000-22220000", MsgBoxStyle.OkOnly, CurrYear & ":8ACSR" & RegTool.MYSrno)
                                    MsgForm.Close()
                                    MsgForm.ShowDialog()
                                    MsgForm.BringToFront()
                                    structM.Con.Close()

                                    End
                                End If
                            End If
                        End If
                    Catch
                    End Try
                End If
            End If

            If GetUserPolicy() = True Then
                ProgressBar1.Visible = True
                Me.Timer1.Enabled = True : Me.Timer1.Start()
            Else
                txtPwd.Focus()
            End If

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try

    End Sub
#End Region

End Class
End Namespace
