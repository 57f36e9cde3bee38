Namespace ValriLio
Partial Public Class Company
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' What BtnPassOk runs again once the company's password is given (Proceed, Modify or Remove),
    ''' and whether it was given for that run.
    ''' </summary>
    Dim PassAction As EventHandler
    Dim PassGiven As Boolean

    ''' <summary>
    ''' The company password of the listed company (COMPANY.PASSWD, its hint PASSANS, LOCKENT "Y"
    ''' while the company is locked) into PassWd, PassWdAns and LockCmp.
    ''' </summary>
    Private Sub ReadPassword()
        PassWd = "" : PassWdAns = "" : LockCmp = False
        Dim Cmd As New OleDb.OleDbCommand("SELECT PASSWD, PASSANS, LOCKENT FROM Company WHERE SRNO = ?", structM.Con)
        Cmd.Parameters.AddWithValue("@SRNO", DgCmpList.CurrentRow.Cells(DgSRNO.Name).Value)
        Dim Dr As OleDb.OleDbDataReader = Cmd.ExecuteReader
        If Dr.Read Then
            PassWd = Dr("PASSWD") & ""
            PassWdAns = Dr("PASSANS") & ""
            LockCmp = (Dr("LOCKENT") & "") = "Y"
        End If
        DisposeCmd(Cmd, Dr, Nothing)
    End Sub

    ''' <summary>
    ''' True while the listed company's password is still to be given: the password panel asks for
    ''' it and BtnPassOk runs xAction again. A locked company is not opened (xLockStops) until it is
    ''' unlocked with Lock/Unlock.
    ''' </summary>
    Private Function PasswordAsked(ByVal xAction As EventHandler, Optional ByVal xLockStops As Boolean = False) As Boolean
        If PassGiven Then
            PassGiven = False
            Return False
        End If
        ReadPassword()
        If xLockStops And LockCmp Then
            MsgBox("Company " & DgCmpList.CurrentRow.Cells(DgNAME.Name).Value & " is locked !", MsgBoxStyle.Information, "Company")
            Return True
        End If
        If PassWd = "" Then Return False
        PassAction = xAction
        ChngPass = False
        ShowPassPanel(True)
        Return True
    End Function

    ''' <summary>
    ''' PnlPassword asks the password now set (PnlPassConf) or takes a new one (PnlPassEnt).
    ''' </summary>
    Private Sub ShowPassPanel(ByVal xAsk As Boolean)
        PnlPassConf.Visible = xAsk
        PnlPassEnt.Visible = Not xAsk
        TxtPasswd.Text = ""
        TxtPasswdEnt.Text = "" : txtReEntPass.Text = ""
        TxtPassAns.Text = PassWdAns
        ChkLock.Checked = LockCmp
        PnlGrid.Enabled = False
        PnlPassword.Visible = True
        PnlPassword.BringToFront()
        If xAsk Then TxtPasswd.Focus() Else TxtPasswdEnt.Focus()
    End Sub

    ''' <summary>
    ''' Lock/Unlock: sets, changes or clears the company's password, its hint and its lock, once the
    ''' password now set is given.
    ''' </summary>
    Private Sub btnSetPasswd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSetPasswd.Click
        If IsNothing(DgCmpList.CurrentRow) Then Exit Sub
        ReadPassword()
        ChngPass = True
        ShowPassPanel(PassWd <> "")
    End Sub

    Private Sub BtnPassOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPassOk.Click
        If PnlPassConf.Visible Then
            If TxtPasswd.Text <> PassWd Then
                MsgBox("Wrong password !", MsgBoxStyle.Information, "Company")
                TxtPasswd.Focus()
            ElseIf ChngPass Then
                ShowPassPanel(False)
            Else
                BtnPassBack_Click(sender, e)
                PassGiven = True
                PassAction(sender, e)
            End If
            Exit Sub
        End If
        If TxtPasswdEnt.Text <> txtReEntPass.Text Then
            MsgBox("The re-entered password differs !", MsgBoxStyle.Information, "Company")
            txtReEntPass.Focus()
            Exit Sub
        End If
        Dim Cmd As New OleDb.OleDbCommand("UPDATE Company SET PASSWD = ?, PASSANS = ?, LOCKENT = ? WHERE SRNO = ?", structM.Con)
        Cmd.Parameters.AddWithValue("@PASSWD", TxtPasswdEnt.Text)
        Cmd.Parameters.AddWithValue("@PASSANS", TxtPassAns.Text.Trim)
        Cmd.Parameters.AddWithValue("@LOCKENT", IIf(ChkLock.Checked, "Y", "N"))
        Cmd.Parameters.AddWithValue("@SRNO", DgCmpList.CurrentRow.Cells(DgSRNO.Name).Value)
        Cmd.ExecuteNonQuery()
        Cmd.Dispose()
        BtnPassBack_Click(sender, e)
    End Sub

    Private Sub BtnPassBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPassBack.Click
        PnlPassword.Visible = False
        PnlGrid.Enabled = True
        ChngPass = False
        DgCmpList.Focus()
    End Sub

    ''' <summary>
    ''' Forgot password: the hint saved with it.
    ''' </summary>
    Private Sub BtnFPass_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnFPass.Click
        MsgBox("Password hint : " & PassWdAns, MsgBoxStyle.Information, "Company")
        TxtPasswd.Focus()
    End Sub

    ''' <summary>
    ''' Website Password: the portal user names and passwords (income tax, TDS, GST, e-way bill,
    ''' e-invoice, API) that Save keeps with the company.
    ''' </summary>
    Private Sub BtnPasswd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPasswd.Click
        PnlPasswd.Visible = True
        PnlPasswd.BringToFront()
        TxtITUNm.Focus()
    End Sub

    Private Sub BtnBackPasswd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBackPasswd.Click
        PnlPasswd.Visible = False
    End Sub

    ''' <summary>
    ''' The backup folder that Login keeps in EXEPATH\Backup.txt (EXEPATH\BACKUP until changed there).
    ''' </summary>
    Private Function BackupFolder() As String
        If My.Computer.FileSystem.FileExists(EXEPATH & "\Backup.txt") Then Return My.Computer.FileSystem.ReadAllText(EXEPATH & "\Backup.txt").Trim
        Return EXEPATH & "\BACKUP"
    End Function

    ''' <summary>
    ''' Data Backup: the listed company's data folder DATAPATH\SRNO (its ACCDATA and years) is copied
    ''' to the backup folder as SRNO.
    ''' </summary>
    Private Sub BtnBackup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBackup.Click
        If IsNothing(DgCmpList.CurrentRow) Then Exit Sub
        Dim xName As String = DgCmpList.CurrentRow.Cells(DgNAME.Name).Value & ""
        Dim xId As String = DgCmpList.CurrentRow.Cells(DgSRNO.Name).Value & ""
        Try
            If Not My.Computer.FileSystem.DirectoryExists(DATAPATH & "\" & xId) Then
                MsgBox("Company " & xName & " has no data yet !", MsgBoxStyle.Information, "Data Backup")
                Exit Sub
            End If
            My.Computer.FileSystem.CopyDirectory(DATAPATH & "\" & xId, BackupFolder() & "\" & xId, True)
            MsgBox("Data of " & xName & " backed up in " & BackupFolder() & "\" & xId, MsgBoxStyle.Information, "Data Backup")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Data Backup")
        End Try
        DgCmpList.Focus()
    End Sub

    ''' <summary>
    ''' Data Restore: the listed company's backup is copied back over its data folder, once asked
    ''' (the company's databases are closed first when it is the one last opened).
    ''' </summary>
    Private Sub BtnRestore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRestore.Click
        If IsNothing(DgCmpList.CurrentRow) Then Exit Sub
        Dim xName As String = DgCmpList.CurrentRow.Cells(DgNAME.Name).Value & ""
        Dim xId As String = DgCmpList.CurrentRow.Cells(DgSRNO.Name).Value & ""
        Dim xBackup As String = BackupFolder() & "\" & xId
        Try
            If Not My.Computer.FileSystem.DirectoryExists(xBackup) Then
                MsgBox("No backup of " & xName & " in " & BackupFolder() & " !", MsgBoxStyle.Information, "Data Restore")
                Exit Sub
            End If
            If MsgBox("Restore the data of " & xName & " from " & xBackup & " ? Its present data is replaced.", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Data Restore") <> MsgBoxResult.Yes Then Exit Sub
            If Val(xId) = CompanyID Then
                If Not IsNothing(structY.Con) Then structY.DisposeConnection(structY)
                If Not IsNothing(structC.Con) Then structC.DisposeConnection(structC)
            End If
            My.Computer.FileSystem.CopyDirectory(xBackup, DATAPATH & "\" & xId, True)
            MsgBox("Data of " & xName & " restored.", MsgBoxStyle.Information, "Data Restore")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Data Restore")
        End Try
        DgCmpList.Focus()
    End Sub

    ''' <summary>
    ''' Schedules &amp; Ledger Account Format: the common master accounts (MASTERS.MDB) of the listed
    ''' company's account format, which a new company's ledger gets at its first opening
    ''' (RefreshAccounts). Ledger Accounts opens them in the format chosen last.
    ''' </summary>
    Private Sub BtnAccSch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnAccSch.Click, BtnLedger.Click
        If sender Is BtnAccSch And Not IsNothing(DgCmpList.CurrentRow) Then
            SchFormat.Frmid = Val(GetValue(structM.Con, "SELECT ASID FROM Company WHERE SRNO = " & Val(DgCmpList.CurrentRow.Cells(DgSRNO.Name).Value & ""), True) & "")
        End If
        Party.OptionFlag = COMMONMASTER
        Party.Show()
        Party.BringToFront()
    End Sub

    ''' <summary>Schedules: the common master schedules of the listed company's account format.</summary>
    Private Sub BtnSched_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSched.Click
        If Not IsNothing(DgCmpList.CurrentRow) Then SchFormat.Frmid = Val(GetValue(structM.Con, "SELECT ASID FROM Company WHERE SRNO = " & Val(DgCmpList.CurrentRow.Cells(DgSRNO.Name).Value & ""), True) & "")
        Schedule.OptionFlag = Schedule.COMMONMASTER
        Schedule.Show()
        Schedule.BringToFront()
    End Sub

    ''' <summary>
    ''' Rectify Dataset: the master database's empty fields are given their blank values
    ''' (DataRectify.MastDatabaseRectify).
    ''' </summary>
    Private Sub btnRectifyMaster_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRectifyMaster.Click
        DataRectify.MastDatabaseRectify()
        CmpFillGrid()
    End Sub

    ''' <summary>
    ''' Only a composition dealer states what it is (manufacturer, specified service, other).
    ''' </summary>
    Private Sub RdComposite_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdComposite.CheckedChanged
        lblCompo.Visible = RdComposite.Checked
        CboCStatus.Visible = RdComposite.Checked
    End Sub

    ''' <summary>
    ''' Only an individual or a HUF (I.Tax status) can be an NRI.
    ''' </summary>
    Private Sub CboITS_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboITS.SelectedIndexChanged
        chkNRI.Enabled = (CboITS.SelectedIndex <= 1)
        If Not chkNRI.Enabled Then chkNRI.Checked = False
    End Sub

    ''' <summary>
    ''' A proprietary firm, a partnership firm and a company have one income-tax status each
    ''' (Individual, Firm, Company - Domestic); the others keep the status chosen.
    ''' </summary>
    Private Sub CboCategory_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboCategory.SelectedIndexChanged
        Select Case CboCategory.SelectedIndex
            Case 0 : CboITS.SelectedIndex = 0
            Case 1 : CboITS.SelectedIndex = 2
            Case 2 : CboITS.SelectedIndex = 4
        End Select
    End Sub
End Class
End Namespace
