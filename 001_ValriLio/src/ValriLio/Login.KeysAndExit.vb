Imports System.IO
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports mySWTOOL.melraRel
Imports ValriLio.DateModule
Imports MessagingToolkit.QRCode

Namespace ValriLio
Partial Public Class Login
    Inherits System.Windows.Forms.Form

    Friend WithEvents pnlLogin As Panel
    Friend WithEvents btnLogin As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents cboCurrYear As ComboBox
    Friend WithEvents PnlPassword As Panel
    Friend WithEvents PnlPassConf As Panel
    Friend WithEvents TxtPasswd As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtSelPath As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PnlPassEnt As Panel
    Friend WithEvents TxtPasswdEnt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents pnlBank As Panel

    Dim UAppPath As String
    Dim APasswd As String, PasswdAns As String

    Private Sub FrmLOGIN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            If pnlBank.Visible = True Then
                btnBankBack_Click(sender, e)
            Else
                btn_exit_Click(sender, e)
            End If

        ElseIf e.KeyCode = Keys.F5 Then
            btnLogin.Focus()
            If btnLogin.Focused = True Then
                btnLogin_Click(sender, e)
            End If

        ElseIf e.Alt = True And e.KeyCode = Keys.F9 Then
            NEntry.ShowDialog()
            NEntry.BringToFront()
        ElseIf e.Control = True And e.KeyCode = Keys.F12 Then
            If (MainPC = True) Then
                MyMesssageBox.Close()
                MsgInputValue = "QUIT"
                MyMesssageBox.MyMessage = "SUPPORT DESK @555-0100"
                MyMesssageBox.IsInputBox = True
                MyMesssageBox.ShowDialog()
                If (MsgInputValue = "REG@0000") Then
                    Try
                        UAppPath = My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData
                    Catch ex As Exception
                        UAppPath = Application.StartupPath
                    End Try
                    If My.Computer.FileSystem.FileExists(LanFilePath + "\valrilio.fco") Then
                        Try
                            My.Computer.FileSystem.CopyFile(LanFilePath + "\valrilio.fco", DATAPATH + "\valrilio.sur", True)
                            My.Computer.FileSystem.DeleteFile(LanFilePath + "\valrilio.fco")
                        Catch ex As Exception
                        End Try
                    End If
                    End
                End If
            Else
                MsgBox("This Is Not your server computer !")
            End If

        ElseIf e.Control = True And e.Alt = True And e.KeyCode = Keys.A Then
            If (MainPC = True) Then
                MyMesssageBox.Close()
                MsgInputValue = "QUIT"
                MyMesssageBox.MyMessage = "ENTER ACTIVATION KEY OR CONTACT SUPPORT DESK @555-0100"
                MyMesssageBox.IsInputBox = True
                MyMesssageBox.ShowDialog()
                If (MsgInputValue = "ACT@98989" + Now.Day.ToString) Then
                    CreateActFile(MYSrno)
                End If
            Else
                MsgBox("This is not your server computer !")
            End If
        ElseIf e.Alt = True And e.KeyCode = Keys.W Then
            FrmNotes.CmpNoteFlag = False
            FrmNotes.Show()
        ElseIf e.Alt = True And e.KeyCode = Keys.F3 Then
            'Old Year
            If pnlLogin.Visible = True Then
                cboCurrYear.Items.Insert(0, "2015 - 2016")
                cboCurrYear.Items.Insert(0, "2014 - 2015")
            End If
        ElseIf e.Control = True And e.KeyCode = Keys.D0 Then
            'Version
            lblVersion_Click(sender, e)
        ElseIf e.Alt = True And e.KeyCode = Keys.H Then
            APasswd = ""
            PasswdAns = ""
            pnlLogin.Enabled = False
            PnlPassword.Visible = True

            PnlPassword.BringToFront()
            Try
                If My.Computer.FileSystem.FileExists(EXEPATH + "\cdpath.txt") Then
                    TxtSelPath.Text = My.Computer.FileSystem.ReadAllText(EXEPATH + "\cdpath.txt")
                End If
            Catch ex As Exception
            End Try
            Try
                Dim selcmd As New OleDbCommand("Select * from PRINTER WHERE APASSWD<>''", structM.Con)
                Dim rd As OleDbDataReader = selcmd.ExecuteReader
                rd.Read()
                If rd.HasRows Then
                    APasswd = rd("APASSWD").ToString.Trim
                    PasswdAns = rd("PASSANS").ToString.Trim
                End If
                Dim con As OleDbConnection = Nothing
                DisposeCmd(selcmd, rd, con)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
                PnlPassword.Visible = False
                pnlLogin.Enabled = True
                Exit Sub
            End Try

            If APasswd.Trim <> "" Then
                PnlPassEnt.Visible = False
                PnlPassConf.Visible = True
                PnlPassConf.BringToFront()
                TxtPasswd.Focus()
            Else
                PnlPassConf.Visible = False
                PnlPassEnt.Visible = True
                PnlPassEnt.BringToFront()
                TxtPasswdEnt.Focus()
            End If

        End If
    End Sub

    Private Sub btn_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_exit.Click
        Try
            structM.DisposeConnection(structM)
            Dim BackupOption As Integer = 0
            Dim BkDayWeek As Integer = 0
            Try
                Dim skstr() As String = IO.File.ReadAllLines(LanFilePath & "\BSETUPN.txt")
                If (Mid(skstr(0), 51) = "A") Then
                    BackupOption = Val(Mid(skstr(1), 51))
                    BkDayWeek = Val(Mid(skstr(2), 51)) ' Day in week..

                End If
            Catch ex As Exception
            End Try
            Dim IsBackupTaken As Boolean = False
            If IsGARROLINAccountant = True Then
                Me.Close()
                Exit Sub
            End If
            If BackupOption > 0 Then
                If BackupOption = 1 Then
                    IsBackupTaken = TakeBackup()
                ElseIf BackupOption = 2 Then
                    If BkDayWeek = Weekday(DateToday, FirstDayOfWeek.Sunday) - 1 Then
                        IsBackupTaken = TakeBackup()
                    End If
                ElseIf BackupOption = 3 Then
                    If DateToday.Day = Date.DaysInMonth(DateToday.Year, DateToday.Month) Then
                        IsBackupTaken = TakeBackup()
                    End If
                ElseIf BackupOption = 4 Then
                    If GetDateStrInSysFormat(DateToday) = GetDateStrInSysFormat("01/06/" & CurrYear) Or GetDateStrInSysFormat(DateToday) = GetDateStrInSysFormat("01/09/" & CurrYear) _
                        Or GetDateStrInSysFormat(DateToday) = GetDateStrInSysFormat("01/12/" & CurrYear) Or GetDateStrInSysFormat(DateToday) = GetDateStrInSysFormat("01/03/" & CurrYear + 1) Then
                        IsBackupTaken = TakeBackup()
                    End If
                ElseIf BackupOption = 5 Then
                    If GetDateStrInSysFormat(DateToday) = GetDateStrInSysFormat("01/10/" & CurrYear) Then
                        IsBackupTaken = TakeBackup()
                    End If
                ElseIf BackupOption = 6 Then 'ON CLOSING
                    If GetDateStrInSysFormat(DateToday) = GetDateStrInSysFormat("31/03/" & CurrYear + 1) Then
                        IsBackupTaken = TakeBackup()
                    End If
                Else
                    IsBackupTaken = TakeBackup()
                End If
            Else
                IsBackupTaken = TakeBackup()
            End If
            If IsBackupTaken = False Then
                Try
                    If My.Computer.FileSystem.FileExists(EXEPATH + "\LBACKUP.txt") Then
                        Dim LastBckup As String = My.Computer.FileSystem.ReadAllText(EXEPATH + "\LBACKUP.txt")
                        If LastBckup.Trim <> "" Then
                            Dim Dys As Integer = GetDateDifference(LastBckup, GetDateInEntryFormat(Now.Date, True), False)
                            If Dys >= 7 Then
                                If MsgBox("Last backup taken on '" & LastBckup & "' (before " & Dys & " days)" & vbNewLine & vbNewLine & "Would you like to take Backup ?", MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                                    My.Computer.FileSystem.DeleteFile(EXEPATH + "\LBACKUP.txt")
                                    IsBackupTaken = TakeBackup()
                                End If
                            End If
                        End If
                    End If
                Catch ex As Exception
                End Try
            End If

            If IsBackupTaken = True Then
                Me.Close()
            Else
                Try
                    If DateToday.Day = 16 Then
                        Dim CDPath As String = My.Computer.FileSystem.ReadAllText(EXEPATH + "\Backup.txt")
                        If My.Computer.FileSystem.DirectoryExists(CDPath) Then
                            Dim ZFile As String = CDPath + "\M" + GetDateInEntryFormat(DateToday, True).ToString().Replace("/", "") + ".zip"
                            If Not (My.Computer.FileSystem.FileExists(ZFile)) Then
                                Try
                                    Call Shell(Chr(34) & LanFilePath & "\7za.exe" & Chr(34) & " A " & Chr(34) & ZFile & Chr(34) & " " & Chr(34) & DATAPATH & "\Masters.mdb" & Chr(34), AppWinStyle.NormalFocus, True)
                                Catch ex As Exception
                                End Try
                                Threading.Thread.Sleep(5000)
                            End If
                        End If
                    End If
                Catch ex As Exception
                End Try
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub btnMin_Click(sender As Object, e As EventArgs) Handles btnMin.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

End Class
End Namespace
