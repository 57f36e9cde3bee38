' Handles the activation dialog: it starts an external program through a chain of fallback
' executable paths, confirms an entered activation code, requests codes for several steps,
' activates a module and applies a contact update. The handlers share state through AppState: ci
' keeps the first client id captured from any step's box, cu holds the message to show, and cv is
' set to True whenever a code is requested. Most work goes through LicenseActivator calls, whose
' results are checked against AppResources values to choose a message, the box to focus, and
' whether to close the form. Several outcomes end the whole process with End rather than closing
' the form.
Imports System.Management
Imports System.Text
Imports Newtonsoft

Partial Public Class ActivationForm
    Inherits Form

    ''' <summary>
    ''' Win32 GetVolumeInformation binding; the serial number, maximum component length and file
    ''' system flags come back through the ByRef integers, and each StringBuilder must hold at least
    ''' the size passed with it.
    ''' </summary>
    <Runtime.InteropServices.DllImport("kernel32.dll", EntryPoint:="GetVolumeInformation")>
    Private Shared Function GetVolumeInformation(ByVal lpRootPathName As String, ByVal lpVolumeNameBuffer As StringBuilder, ByVal nVolumeNameSize As Integer,
                                                 ByRef lpVolumeSerialNumber As Integer, ByRef lpMaximumComponentLength As Integer, ByRef lpFileSystemFlags As Integer,
                                                 ByVal lpFileSystemNameBuffer As StringBuilder, ByVal nFileSystemNameSize As Integer) As Long
    End Function

    ''' <summary>
    ''' Never reports whether anything started, because every launch error is swallowed. With
    ''' preferExePath False, which is what both launch handlers pass, the fallback chain below runs
    ''' and exePath is tried only last.
    ''' </summary>
    Public Sub RunExecutable(ByVal arguments As String, Optional ByVal exePath As String = "", Optional ByVal useShell As Boolean = False, Optional ByVal windowStyle As AppWinStyle = AppWinStyle.MaximizedFocus, Optional ByVal preferExePath As Boolean = False)


        ' The non-short-circuit And evaluates both operands, which is harmless here because both
        ' are plain comparisons.
        If preferExePath And exePath <> AppResources.ix() Then

            If AppContext.ami.FileSystem.FileExists(exePath) Then

                Try

                    ' The command line is exePath, then vi(), the arguments and vj(),
                    ' concatenated; if Shell throws, nothing else is tried in this branch.
                    Shell(exePath + AppResources.vi() + arguments + AppResources.vj(), windowStyle)

                Catch

                End Try
            End If

        Else

            ' Set only after a launch call returns without throwing, so a candidate whose file
            ' exists but fails to start lets the later candidates run.
            Dim launched As Boolean = False

            ' The file checked comes from vk() while the command line starts with vl(), so the
            ' check and the launched command come from different resource values.
            If AppContext.ami.FileSystem.FileExists(AppResources.vk()) Then

                Try
                    Shell(AppResources.vl() + arguments + AppResources.vj(), windowStyle)
                    launched = True
                Catch

                End Try
            End If

            ' This check is not gated on launched, so when both the vk() and vm() files exist,
            ' both programs are started.
            If AppContext.ami.FileSystem.FileExists(AppResources.vm()) Then

                Try
                    ' useShell chooses between Shell with a vn()-based command line and
                    ' Process.Start on the vm() path with vo() prefixed to the arguments;
                    ' Process.Start does not use windowStyle.
                    If useShell Then
                        Shell(AppResources.vn() + arguments + AppResources.vj(), windowStyle)
                    Else
                        Process.Start(AppResources.vm(), AppResources.vo() + arguments)
                    End If

                    launched = True
                Catch

                End Try
            End If

            ' The vp(), vr() and exePath candidates run in that order, each only while no earlier
            ' attempt has succeeded.
            If Not launched Then

                If AppContext.ami.FileSystem.FileExists(AppResources.vp()) Then

                    Try
                        Shell(AppResources.vq() + arguments + AppResources.vj(), windowStyle)
                        launched = True
                    Catch

                    End Try
                End If
            End If

            If Not launched Then

                If AppContext.ami.FileSystem.FileExists(AppResources.vr()) Then

                    Try
                        Shell(AppResources.vs() + arguments + AppResources.vj(), windowStyle)
                        launched = True
                    Catch

                    End Try
                End If
            End If

            ' Last resort: exePath is used only when it names an existing file.
            If Not launched Then

                If AppContext.ami.FileSystem.FileExists(exePath) Then

                    Try

                        Shell(exePath + AppResources.vi() + arguments + AppResources.vj(), windowStyle)
                        launched = True

                    Catch
                    End Try
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' The first id call checks the code in TextBox9; on failure the license files are deleted, a
    ''' warning is shown and the process ends. On success the status fields in AppState.cw decide
    ''' the message; a message still equal to ix() counts as success.
    ''' </summary>
    Private Sub OnConfirmClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim restartRequired As Boolean = False

        If LicenseActivator.id(TextBox9.Text, AppState.cc, AppState.ch, AppResources.ix()) Then

            Dim message As String = AppResources.ix()

            Try

                ' Reads entries 0, 1 and 6 of cw; any exception in this block, for example from a
                ' shorter array, is swallowed and leaves message as it was.
                If AppState.cw(0) = AppResources.rc() Then

                    Dim status As String = AppState.cw(1)

                    If status = AppResources.ra() Then

                        ' A mismatch between cw(6) and cd writes an id-derived value to a file
                        ' under bo and asks for a restart. A match creates the license file but
                        ' still sets a warning message, so that path ends the process.
                        If Not LicenseActivator.MatchesAnyToken(AppState.cd, AppState.cw(6)) Then
                            message = AppResources.vu()

                            Try

                                AppContext.ami.FileSystem.WriteAllText(AppState.bo + AppResources.vv(), LicenseActivator.id(AppResources.vw() + AppState.cw(6) + AppResources.vx() + AppState.cd), False)

                            Catch
                            End Try

                            ' Set even when the file write above failed, because that failure is
                            ' swallowed.
                            restartRequired = True

                        Else

                            message = AppResources.ur()
                            LicenseActivator.CreateLicenseFile()

                        End If

                    ElseIf status = AppResources.rg() Then

                    ElseIf status = AppResources.qx() Then

                        ' The qx status creates the license file and leaves message unchanged, so
                        ' it takes the success exit; the rg status also leaves message unchanged.
                        LicenseActivator.CreateLicenseFile()

                    ElseIf status = AppResources.vt() Then

                        message = AppResources.tb()

                    End If

                Else

                    message = AppResources.vy()

                End If

            Catch

            End Try

            ' End stops the application at once, so no form closing events run.
            If message = AppResources.ix() Then

                MsgBox(AppResources.vz(), MsgBoxStyle.Information, AppResources.qw())
                End

            Else

                MsgBox(message, MsgBoxStyle.Exclamation, AppResources.wa())

                If restartRequired Then

                    LicenseActivator.DeleteLicenseFiles()
                    GetPleaseWaitLabel().Visible = True
                    GetPleaseWaitLabel().BringToFront()

                    ' Requests a new code with qx, like OnStepTwoClick. On success Panel3 appears
                    ' with the client id filled in and locked, and focus moves to TextBox11 for
                    ' the new code; on failure the form stays as it is.
                    If LicenseActivator.id(AppState.ci, AppState.cc, AppResources.qx(), AppResources.ix(), AppResources.ix()) Then

                        Label20.Visible = True
                        Panel3.Visible = True
                        Panel3.BringToFront()
                        GetUpdateClientIdBox().Text = AppState.ci
                        GetUpdateClientIdBox().Enabled = False
                        TextBox11.Focus()
                    End If
                Else

                    End
                End If
            End If

        Else

            LicenseActivator.DeleteLicenseFiles()
            MsgBox(AppResources.wb(), MsgBoxStyle.Exclamation, AppResources.wc())
            End

        End If

    End Sub

    ''' <summary>
    ''' Step handlers share one pattern: set cv, clear that step's code box, hide its hint label,
    ''' take the client id from the step's box only if ci is still ix(), then show the label when id
    ''' returns True. The third argument picks the step: ra here.
    ''' </summary>
    Private Sub OnStepOneClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        AppState.cv = True
        GetOtpActivationBox().Text = AppResources.ix()

        Label22.Visible = False

        ' Once ci is set, later edits to any step's client id box are ignored.
        If AppState.ci = AppResources.ix() Then
            AppState.ci = TextBox1.Text.Trim
        End If

        Label22.Visible = LicenseActivator.id(AppState.ci, AppState.cc, AppResources.ra(), AppResources.ix(), AppState.bn)

    End Sub

    ''' <summary>
    ''' Same request pattern with qx, and the client id is taken from the update client id box.
    ''' </summary>
    Private Sub OnStepTwoClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AppState.cv = True
        TextBox11.Text = AppResources.ix()
        Label20.Visible = False

        If AppState.ci = AppResources.ix() Then
            AppState.ci = GetUpdateClientIdBox().Text.Trim
        End If

        Label20.Visible = LicenseActivator.id(AppState.ci, AppState.cc, AppResources.qx(), AppResources.ix(), AppResources.ix())
    End Sub

    ''' <summary>
    ''' Same request pattern with qy, and the client id is taken from TextBox5.
    ''' </summary>
    Private Sub OnStepThreeClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AppState.cv = True
        TextBox10.Text = AppResources.ix()
        Label19.Visible = False

        If AppState.ci = AppResources.ix() Then
            AppState.ci = TextBox5.Text.Trim
        End If

        Label19.Visible = LicenseActivator.id(AppState.ci, AppState.cc, AppResources.qy(), AppResources.ix(), AppResources.ix())

    End Sub

    ''' <summary>
    ''' Same request pattern with rb, using the step four boxes and label.
    ''' </summary>
    Private Sub OnStepFourClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AppState.cv = True
        GetStepFourOtpBox().Text = AppResources.ix()
        GetStepFourHintLabel().Visible = False

        If AppState.ci = AppResources.ix() Then
            AppState.ci = GetStepFourClientIdBox().Text.Trim()
        End If

        GetStepFourHintLabel().Visible = LicenseActivator.id(AppState.ci, AppState.cc, AppResources.rb(), AppResources.ix(), AppResources.ix())

    End Sub

    ''' <summary>
    ''' Checks client id, activation key and one-time code in that order and stops at the first
    ''' empty box with a message and focus on it. Then one id call returns a result code that the
    ''' Select maps to a message in cu and a close decision.
    ''' </summary>
    Private Sub OnActivateModuleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)


        Dim result As String = AppResources.ix()
        Dim closeForm As Boolean = False

        If GetModuleClientIdBox().Text = AppResources.ix() Then
            MsgBox(AppResources.sf(), MsgBoxStyle.Exclamation, AppResources.wd())
            GetModuleClientIdBox().Focus()
        Else

            If GetModuleActivationKeyBox().Text = AppResources.ix() Then
                MsgBox(AppResources.we() + GetModuleNameLabel().Text + AppResources.wf(), MsgBoxStyle.Exclamation, AppResources.wd())
                GetModuleActivationKeyBox().Focus()
            Else

                If GetModuleOtpBox().Text = AppResources.ix() Then
                    MsgBox(AppResources.si(), MsgBoxStyle.Exclamation, AppResources.wd())
                    GetModuleOtpBox().Focus()
                Else
                    ' Cleared first so that a result matching no Case leaves cu at ix(), shows no
                    ' message and keeps the form open.
                    AppState.cu = AppResources.ix()
                    result = LicenseActivator.id(GetModuleClientIdBox().Text.Trim, AppState.cc, GetModuleActivationKeyBox().Text.Trim, AppState.ch, GetModuleOtpBox().Text.Trim, AppState.cg, AppState.cf, AppState.bn)


                    Select Case result

                        Case AppResources.sj()

                            ' Example: bn = 2024 gives Mid("2025", 3, 2) = "25", so the message
                            ' holds 2024 and 25 between resource texts. IIf evaluates both
                            ' branches and picks rr() when cf equals pn(), otherwise rt().
                            If AppState.bn > 2000 Then
                                AppState.cu = GetModuleNameLabel().Text + AppResources.wr() & IIf(AppState.cf = AppResources.pn(), AppResources.rr(), AppResources.rt()) & AppState.bn & AppResources.rs() & Mid(AppState.bn + 1, 3, 2) & AppResources.ws()
                            Else
                                AppState.cu = GetModuleNameLabel().Text + AppResources.wt()
                            End If

                            closeForm = True

                        ' Client id error: the message is shown and focus goes to TextBox1, not to
                        ' the module client id box.
                        Case AppResources.wg()

                            AppState.cu = AppResources.tz()
                            TextBox1.Focus()

                        Case AppResources.wh()

                            AppState.cu = AppResources.sz()
                            closeForm = True

                        Case AppResources.wi()

                            AppState.cu = AppResources.wu()
                            closeForm = True

                        Case AppResources.wj()

                            AppState.cu = AppState.cf + AppResources.ta()
                            closeForm = True

                        Case AppResources.wk()

                            AppState.cu = AppResources.tb()
                            closeForm = True

                        Case AppResources.wl()

                            AppState.cu = AppResources.tc()
                            GetModuleActivationKeyBox().Focus()

                        Case AppResources.wm()

                            AppState.cu = AppResources.td()
                            GetModuleActivationKeyBox().Focus()

                        Case AppResources.wn()


                            AppState.cu = AppResources.te()
                            GetModuleOtpBox().Focus()

                        Case AppResources.wo()

                            AppState.cu = AppResources.tf()
                            GetModuleOtpBox().Focus()

                        Case AppResources.wp()

                            AppState.cu = AppResources.tg()
                            GetModuleOtpBox().Focus()

                        Case AppResources.wq()

                            AppState.cu = AppResources.th()
                            GetModuleOtpBox().Focus()

                    End Select

                    ' A message box appears only when cu is not blank after trimming. It uses the
                    ' Information icon only for the sj() success result, and its title joins cc,
                    ' wv() and the module name.
                    If AppState.cu.Trim <> AppResources.ix() Then

                        Dim style As MsgBoxStyle = MsgBoxStyle.Exclamation

                        Try

                            If result = AppResources.sj() Then
                                style = MsgBoxStyle.Information

                            End If

                        Catch

                        End Try

                        MsgBox(result + AppResources.ti() + AppState.cu, style, AppState.cc + AppResources.wv() + GetModuleNameLabel().Text)

                    End If

                    If closeForm Then
                        Close()
                    End If

                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' Same request pattern as the other steps, but it passes cf and bn, the values the module
    ''' activation uses.
    ''' </summary>
    Private Sub OnStepFiveClick(ByVal sender As Object, ByVal e As System.EventArgs)
        AppState.cv = True
        GetModuleOtpBox().Text = AppResources.ix()
        GetModuleOtpHintLabel().Visible = False

        If AppState.ci = AppResources.ix() Then
            AppState.ci = GetModuleClientIdBox().Text.Trim
        End If

        GetModuleOtpHintLabel().Visible = LicenseActivator.id(AppState.ci, AppState.cc, AppResources.ra(), AppState.cf, AppState.bn)

    End Sub

    ''' <summary>
    ''' hd = 9 selects the ww() arguments, any other value selects wx(); exePath is ix() and
    ''' preferExePath is False, so only the fallback chain in RunExecutable is tried.
    ''' </summary>
    Private Sub OnLaunchClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If LicenseActivator.hd = 9 Then
            Me.RunExecutable(AppResources.ww(), AppResources.ix(), False, AppWinStyle.MaximizedFocus, False)
        Else
            Me.RunExecutable(AppResources.wx(), AppResources.ix(), False, AppWinStyle.MaximizedFocus, False)
        End If

    End Sub

    ''' <summary>
    ''' Same behaviour as OnLaunchClick.
    ''' </summary>
    Private Sub OnSecondLaunchClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If LicenseActivator.hd = 9 Then
            Me.RunExecutable(AppResources.ww(), AppResources.ix(), False, AppWinStyle.MaximizedFocus, False)
        Else
            Me.RunExecutable(AppResources.wx(), AppResources.ix(), False, AppWinStyle.MaximizedFocus, False)
        End If
    End Sub

    ''' <summary>
    ''' Clears GetOtpActivationBox and hides Label22 as step one does, but the result sets the
    ''' contact hint label. It passes ix() as the second argument where the other steps pass cc.
    ''' </summary>
    Private Sub OnStepSixClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AppState.cv = True
        GetOtpActivationBox().Text = AppResources.ix()
        Label22.Visible = False

        If AppState.ci = AppResources.ix() Then
            AppState.ci = GetContactClientIdBox().Text.Trim
        End If

        GetContactOtpHintLabel().Visible = LicenseActivator.id(AppState.ci, AppResources.ix(), AppResources.qd(), AppResources.ix(), AppResources.ix())

    End Sub

    ''' <summary>
    ''' Requires text in the contact client id box; when it is empty, the update client id box is
    ''' re-enabled and focused. Otherwise ih receives the trimmed contact code with cn and cm, and
    ''' its result is mapped like the module activation results.
    ''' </summary>
    Private Sub OnApplyClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim result As String = AppResources.ix()
        Dim closeForm As Boolean = False

        If GetContactClientIdBox().Text = AppResources.ix() Then
            MsgBox(AppResources.sf(), MsgBoxStyle.Exclamation, AppResources.[of]())
            GetUpdateClientIdBox().Enabled = True
            GetUpdateClientIdBox().Focus()
        Else

            AppState.cu = AppResources.ix()
            result = LicenseActivator.ih(GetContactOtpBox().Text.Trim, AppState.cn, AppState.cm)

            ' When dm is set, the raw result is shown before it is interpreted.
            If AppState.dm Then

                MsgBox(result, MsgBoxStyle.Information, AppResources.tk())

            End If

            Select Case result

                Case AppResources.sj()

                    AppState.cu = AppResources.xd()
                    closeForm = True

                Case AppResources.tl()

                    AppState.cu = AppResources.tz()
                    GetContactClientIdBox().Focus()

                Case AppResources.wy()

                    AppState.cu = AppResources.te()
                    GetContactOtpBox().Focus()

                Case AppResources.wz()

                    AppState.cu = AppResources.tf()
                    GetContactOtpBox().Focus()

                Case AppResources.xa()

                    AppState.cu = AppResources.tg()
                    GetContactOtpBox().Focus()

                Case AppResources.xb()

                    AppState.cu = AppResources.th()
                    GetContactOtpBox().Focus()

                Case AppResources.xc()

                    AppState.cu = AppResources.xe()
                    closeForm = True


                ' Unlike module activation, an unrecognised result becomes the message text and
                ' closes the form; a result equal to ix() closes the form with no message.
                Case Else

                    AppState.cu = result
                    closeForm = True

            End Select

            If AppState.cu.Trim <> AppResources.ix() Then

                Dim style As MsgBoxStyle = MsgBoxStyle.Exclamation

                Try

                    If result = AppResources.sj() Then
                        style = MsgBoxStyle.Information

                    End If

                Catch

                End Try

                ' Same message rule as module activation, but the title joins cc with xf().
                MsgBox(result + AppResources.ti() + AppState.cu, style, AppState.cc + AppResources.xf())

            End If

            If closeForm Then
                Close()
            End If

        End If

    End Sub

End Class
