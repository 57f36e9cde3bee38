' Runs the activation window's startup logic: it turns command-line arguments into shared AppState
' fields, then into one visible panel, a status code and a written status file. The combined
' Load/FormClosing handler reads a registry value, exits unless a URL check passes, reads WMI
' values and the working folder, then parses the argument list by its length. Any unrecognised
' length launches another program and ends the process. Four special modes skip the main path:
' three close the form at once, and the fourth fills the VM login panel. Every other mode runs
' serial-number checks through AppState, picks a status from 0 to 8, writes it to disk and may end
' the process.
Imports System.Text
Imports Microsoft.VisualBasic.Devices
Imports System.Net
Imports System.IO
Imports System.Net.Sockets
Imports Microsoft.VisualBasic.FileIO
Imports System.Management
Imports myGTOOL.SysTool
Imports System.Runtime.InteropServices
Imports Resources


Partial Public Class ActivationForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Win32 GetVolumeInformation from kernel32. p0 is the root path and p1/p2 are the volume-name
    ''' buffer and its size. p3 receives the volume serial number, p4 the maximum file-name
    ''' component length and p5 the file-system flags. p6/p7 are the file-system name buffer and its
    ''' size.
    ''' </summary>
    <DllImport("kernel32.dll")>
    Private Shared Function GetVolumeInformation(ByVal p0 As String,
            ByVal p1 As StringBuilder,
            ByVal p2 As Integer,
            ByRef p3 As Integer,
            ByRef p4 As Integer,
            ByRef p5 As Integer,
            ByVal p6 As StringBuilder,
            ByVal p7 As Integer) As Long
    End Function

    ''' <summary>
    ''' Handles both Load and FormClosing, so it runs again whenever the form closes, including
    ''' through the Me.Close calls below. Each step stores its result in AppState fields that later
    ''' steps read: bk feeds bm and bl, bq selects the mode, bz is the serial checked, and
    ''' ValationStus with txtValationStus ends up in the status file. Any End stops the process
    ''' before the later steps run.
    ''' </summary>
    Private Sub OnFormLoad(sender As Object, e As System.EventArgs) Handles Me.FormClosing, MyBase.Load

        Try
            ' Reads the value named CachedString335 under key CachedString334, with CachedString0
            ' as the default when it is absent, and be takes its element at index 2. If the value
            ' is Nothing or has fewer than three elements, the indexing throws and be falls back
            ' to '/'.
            AppState.bd = Runtime2.Platform.Registry.GetValue(StringTable.CachedString334(), StringTable.CachedString335(), StringTable.CachedString0())
            AppState.be = AppState.bd(2)
        Catch
            AppState.be = "/"c
        End Try

        ' Only a True result lets loading continue. False goes to OnExitClick, whose End stops the
        ' process, so nothing after this runs.
        Dim DVMLauncher As Boolean = IsUrlReachable(StringTable.CachedString336())

        If Not DVMLauncher Then
            Call OnExitClick(sender, e)
        End If


        Try
            ' A failure here is ignored and cp keeps whatever it held. At the start of the main
            ' path, a cp that is Nothing, empty or shorter than six characters is replaced.
            AppState.cp = SystemInfo.GetCombinedWmiValues(StringTable.CachedString145())
        Catch : End Try

        Dim selfCheck As Boolean = False
        selfCheck = AppState.eb(AppState.cp, AppState.cp)


        Dim CMDArgs As String()
        ' Element 0 is the executable's own path, so the lengths 9, 4, 6 and 7 tested below mean
        ' eight, three, five and six user arguments.
        CMDArgs = Environment.GetCommandLineArgs()


        Dim strWorkPath As String = Application.StartupPath
        AppState.bj = Application.StartupPath

        Try
            ' The path is upper-cased before CachedString337 is removed, so bj is upper case, and
            ' so is bk when no file is found. When a file named by appending CachedString338
            ' exists, its trimmed text up to the first CachedString59 becomes bk. An I/O error
            ' leaves bk as it was.
            strWorkPath = Application.StartupPath.ToUpper.Replace(StringTable.CachedString337(), StringTable.CachedString0())
            AppState.bj = strWorkPath
            If Runtime2.Platform.FileSystem.FileExists(strWorkPath & StringTable.CachedString338()) Then
                AppState.bk = Runtime2.Platform.FileSystem.ReadAllText(strWorkPath & StringTable.CachedString338()).Trim
                If AppState.bk.IndexOf(StringTable.CachedString59()) > -1 Then AppState.bk = AppState.bk.Substring(0, AppState.bk.IndexOf(StringTable.CachedString59()))
            Else
                AppState.bk = strWorkPath
            End If
        Catch ex As Exception

        End Try


        ' cs defaults to 1, and every accepted argument layout overwrites it with argument 1. A
        ' value that cannot be stored in cs throws into the catch at the end of this block, which
        ' shows a message and ends the process.
        AppState.cs = 1
        Dim strSeriall As String = StringTable.CachedString0()

        Try
            ' Eight-argument layout with fixed positions: cs, bv, bm, bw, bi, bz, bq, bx. Val
            ' reads the leading number of argument 5, so "2025" gives 2025, and text with no
            ' leading digits gives 0 rather than an error.
            If CMDArgs.Length = 9 Then
                AppState.cs = CMDArgs(1)
                AppState.bv = CMDArgs(2)
                AppState.bm = CMDArgs(3)
                Try
                    AppState.bw = CMDArgs(4)
                Catch
                End Try
                Try
                    AppState.bi = Val(CMDArgs(5))
                Catch
                    AppState.bi = -1
                End Try
                AppState.bz = CMDArgs(6)
                AppState.bq = CMDArgs(7)
                AppState.bx = CMDArgs(8)
                Dim i As Integer

                ' Each of the eight arguments is appended and followed by CachedString59, so the
                ' string has one separator after every field, including the last.
                For i = 1 To 8
                    Try
                        strSeriall = strSeriall & CMDArgs(i)
                    Catch
                        strSeriall = strSeriall & StringTable.CachedString339()
                    End Try
                    strSeriall = strSeriall & StringTable.CachedString59()
                Next

            ElseIf CMDArgs.Length = 4 Then
                AppState.cs = CMDArgs(1)
                AppState.bq = CMDArgs(2)
                Select Case AppState.bq
                    Case StringTable.CachedString340()
                        AppState.bz = CMDArgs(3)
                    Case StringTable.CachedString341()
                        AppState.bu = CMDArgs(3)
                    Case Else
                        AppState.bv = CMDArgs(2)
                        AppState.bi = CMDArgs(3)
                End Select

                ' Same joining as the eight-argument case, over arguments 1 to 3.
                For i As Integer = 1 To 3
                    Try
                        strSeriall = strSeriall & CMDArgs(i).ToString
                    Catch
                        strSeriall = strSeriall & StringTable.CachedString339()
                    End Try
                    strSeriall = strSeriall & StringTable.CachedString59()
                Next
            ElseIf CMDArgs.Length = 6 Then
                AppState.cs = CMDArgs(1)
                AppState.bq = CMDArgs(2)
                Select Case AppState.bq
                    Case StringTable.CachedString342()
                        AppState.bz = CMDArgs(3)
                        AppState.ce = CMDArgs(4)
                        AppState.cd = CMDArgs(5)
                    Case StringTable.CachedString343()
                        AppState.bu = CMDArgs(3)
                        AppState.bt = CMDArgs(3)
                        AppState.br = CMDArgs(4).Trim
                        AppState.bs = CMDArgs(5).Trim
                End Select


            ElseIf CMDArgs.Length = 7 Then
                AppState.cs = CMDArgs(1)
                AppState.bq = CMDArgs(2)
                Select Case AppState.bq
                    Case StringTable.CachedString344()
                        AppState.bv = CMDArgs(3)
                        AppState.bm = CMDArgs(4)
                        AppState.bz = CMDArgs(5)
                        AppState.bo = CMDArgs(6)
                End Select
            Else
                ' Any other argument count, including no arguments at all, launches a different
                ' program and ends this process, so the form never shows.
                LaunchApplication(StringTable.CachedString345(), StringTable.CachedString0(), True, AppWinStyle.MaximizedFocus, False)
                End
            End If
        Catch
            ' Reaching here means a conversion or indexing step failed during parsing; the process
            ' ends after the warning.
            MsgBox(StringTable.CachedString346(), 48, StringTable.CachedString347())
            End
        End Try

        ' Label07's text depends on bv. An unlisted bv keeps the designer text, which the window
        ' title below also uses.
        Select Case AppState.bv
            Case StringTable.CachedString5()
                GetLabel07().Text = StringTable.CachedString347()
            Case StringTable.CachedString52()
                GetLabel07().Text = StringTable.CachedString348()
            Case StringTable.CachedString53()
                GetLabel07().Text = StringTable.CachedString349()
        End Select
        If AppState.bm = StringTable.CachedString0() Then


            ' When no folder was passed, one is built from bk and CachedString4. CachedString57
            ' followed by cs is added only when cs is positive: cs = 3 appends CachedString57 &
            ' "3", while cs = 0 appends nothing.
            AppState.bm = AppState.bk & StringTable.CachedString4() & IIf(AppState.cs > 0, StringTable.CachedString57() & CStr(AppState.cs), StringTable.CachedString0())

        End If

        ' cs = 9 also sets cr and adds an extra suffix to the title.
        If AppState.cs = 9 Then

            AppState.cr = StringTable.CachedString350()
            Me.Text = Me.Text & StringTable.CachedString351() & GetLabel07().Text & StringTable.CachedString352()
        Else
            Me.Text = Me.Text & StringTable.CachedString351() & GetLabel07().Text
        End If

        AppState.bn = AppState.bm
        ' bn starts as this folder and is the base of the status file written at the end. The
        ' folder is created now so that later write can succeed.
        If Runtime2.Platform.FileSystem.DirectoryExists(AppState.bm) = False Then
            Runtime2.Platform.FileSystem.CreateDirectory(AppState.bm)
        End If

        Dim stause As Boolean = False

        ' These settings apply process-wide to ServicePointManager-based web requests made after
        ' this point: TLS 1.2 is required and the 100-Continue handshake is used.
        Net.ServicePointManager.Expect100Continue = True
        Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12
        ' stause stays True only for the ordinary modes. Each of the four special-mode blocks
        ' below clears it, so the main validation path is skipped.
        stause = True

        Try

            ' Each special mode sits in its own Try, so a failure such as bz being Nothing when
            ' ToString is called skips only that block. The inner Try lets Me.Close run even if a
            ' label update throws.
            If AppState.bq = StringTable.CachedString340() Then
                AppState.bi = -1
                stause = False
                Try
                    GetLabel17().Visible = True

                    GetLabel17().Text = CStr(AppState.bz.ToString)

                    GetLabel18().Visible = False
                    GetPanelVab().Visible = True
                    GetPanelVab().BringToFront()
                    GetLabelValidation().Text = StringTable.CachedString353()
                    GetLabelValidation().Update()
                    ' The label text changes only when AppState.ec() returns True.
                    If AppState.ec() Then
                        GetLabelValidation().Text = StringTable.CachedString354()
                        GetLabelValidation().Update()
                    End If
                Catch
                End Try
                Me.Close()
            End If
        Catch
        End Try
        Try
            If AppState.bq = StringTable.CachedString344() Then
                AppState.bi = -1
                stause = False
                Try
                    GetLabel17().Visible = True

                    GetLabel17().Text = CStr(AppState.bz.ToString)

                    GetLabel18().Visible = False
                    GetPanelVab().Visible = True
                    GetPanelVab().BringToFront()
                    GetLabelValidation().Text = StringTable.CachedString355() & AppState.bo
                    GetLabelValidation().Update()
                    ' Unlike the parameterless call above, this three-argument call changes the
                    ' label when it returns False.
                    If AppState.ec(AppState.bz, AppState.bv, AppState.bo) = False Then
                        GetLabelValidation().Text = StringTable.CachedString354()
                        GetLabelValidation().Update()
                    End If
                Catch
                End Try
                Me.Close()
            End If
        Catch
        End Try

        Try
            ' This mode does not close the form; bn is reset to the startup folder. Only when ce
            ' or cd is non-empty are the VM and user boxes filled, the serial box filled from bz
            ' and locked if non-blank, and the VM panel shown with focus on the password box. With
            ' both empty, no panel is raised.
            If AppState.bq = StringTable.CachedString342() Then
                AppState.bi = -1
                stause = False
                Try
                    GetLabel17().Visible = True

                    GetLabel17().Text = CStr(AppState.bz.ToString)

                    GetLabel18().Visible = True
                    GetLabel18().Text = StringTable.CachedString356()
                    AppState.bn = Application.StartupPath
                    If AppState.ce <> StringTable.CachedString0() Or AppState.cd <> StringTable.CachedString0() Then

                        GetTextboxVm().Text = AppState.ce
                        GetTextboxUser().Text = AppState.cd
                        CType(GetTextboxSerial(), TextBox).Text = CStr(AppState.bz.ToString)
                        If CType(GetTextboxSerial(), TextBox).Text.Trim <> StringTable.CachedString0() Then CType(GetTextboxSerial(), Control).Enabled = False
                        GetPanelVmware().Visible = True
                        GetPanelVmware().BringToFront()
                        CType(GetTextboxPassword(), Control).Focus()
                    End If
                Catch
                End Try

            End If
        Catch
        End Try
        Try
            ' Same shape as the first special mode, but it calls the parameterless AppState.eb.
            If AppState.bq = StringTable.CachedString357() Then
                AppState.bi = -1
                stause = False
                Try
                    GetLabel17().Visible = True

                    GetLabel17().Text = CStr(AppState.bz.ToString)

                    GetLabel18().Visible = False
                    GetPanelVab().Visible = True
                    GetPanelVab().BringToFront()
                    GetLabelValidation().Text = StringTable.CachedString358()
                    GetLabelValidation().Update()
                    If AppState.eb() Then
                        GetLabelValidation().Text = StringTable.CachedString354()
                        GetLabelValidation().Update()
                    End If
                Catch
                End Try
                Me.Close()
            End If
        Catch
        End Try

        ' Main validation path, taken only when no special mode matched.
        If stause Then


            Try
                ' IsNothing is tested first, so Length is never read on Nothing. A cp of fewer
                ' than six characters, for example "AB123", is replaced by CachedString226 just
                ' like a missing one, while "ABC123" is kept.
                If IsNothing(AppState.cp) Then
                    AppState.cp = StringTable.CachedString226()
                Else
                    If AppState.cp = StringTable.CachedString0() Then
                        AppState.cp = StringTable.CachedString226()
                    ElseIf AppState.cp.Length < 6 Then
                        AppState.cp = StringTable.CachedString226()
                    End If
                End If
            Catch
            End Try


            ' bi is -1 when no year was given, so bl then ends in "-1".
            AppState.bl = AppState.bk & StringTable.CachedString359() & CStr(AppState.bi)
            Dim ValationStus As Integer = 0
            Dim txtValationStus As String = StringTable.CachedString0()


            ' The next four names share a prefix and the lower-cased bv, and differ only in their
            ' suffix.
            AppState.cw = StringTable.CachedString360() & AppState.bv.ToLower & StringTable.CachedString60()
            AppState.cx = StringTable.CachedString360() & AppState.bv.ToLower & StringTable.CachedString361()
            AppState.cz = StringTable.CachedString360() & AppState.bv.ToLower & StringTable.CachedString362()
            AppState.da = StringTable.CachedString360() & AppState.bv.ToLower & StringTable.CachedString87()
            ' Built from lower-cased bv, then the last two digits of the year (Mid of "2025" from
            ' position 3 gives "25"), then the day, then the month. Day and month each pass
            ' through Padleft with width 2 and '0', and CachedString60 ends the name.
            AppState.cy = AppState.bv.ToLower & Mid(Now.Year, 3, 2) & myGTOOL.StrTool.Padleft(Now.Day, 2, "0"c) & myGTOOL.StrTool.Padleft(Now.Month, 2, "0"c) & StringTable.CachedString60()


            ' A non-empty serial is checked against bv and cp. On success the mode in bq chooses
            ' the follow-up panel and status; on failure status 8 asks for a new serial. A mode
            ' with no matching case, or an AppState.ea call returning False, leaves ValationStus
            ' at 0 with no panel.
            If AppState.bz <> StringTable.CachedString0() Then

                ' Check SERIAL NUMBER
                If AppState.eb(AppState.bz, AppState.bv, AppState.cp) Then
                    GetLabel17().Visible = True
                    GetLabel18().Visible = True
                    GetLabel17().Text = CStr(AppState.bz.ToString)
                    GetLabel18().Text = AppState.cb & StringTable.CachedString363() & AppState.ca & StringTable.CachedString364()


                    Select Case AppState.bq
                        Case StringTable.CachedString195()
                            ' When co(0) matches CachedString42, co(1) decides between status 1 to
                            ' 3 and the panels. Any other co(0) falls to the status 4 panel.
                            If AppState.co(0) = StringTable.CachedString42() Then
                                If AppState.co(1) = StringTable.CachedString54() Then
                                    ' Status 2 when this second AppState.eb check fails. Otherwise
                                    ' the result is status 3 only if bx was given and differs from
                                    ' co(2), and status 1 in every other case.
                                    If Not AppState.eb(AppState.bw, AppState.co(6)) Then
                                        ValationStus = 2
                                        txtValationStus = StringTable.CachedString366()
                                    Else
                                        ' VB's And evaluates both sides, so co(2) is compared even
                                        ' when bx is empty. An empty bx still always yields status
                                        ' 1.
                                        If AppState.co(2) <> AppState.bx And AppState.bx <> StringTable.CachedString0() Then
                                            ValationStus = 3
                                            txtValationStus = StringTable.CachedString367()
                                        Else
                                            ValationStus = 1
                                            txtValationStus = StringTable.CachedString368()
                                        End If
                                    End If


                                ElseIf AppState.co(1) = StringTable.CachedString156() Then
                                    ' The mode passed to ea differs per branch. co(1) =
                                    ' CachedString156 passes CachedString54, CachedString77 passes
                                    ' itself, and CachedString159 passes CachedString157.
                                    If AppState.ea(AppState.bz, AppState.bv, StringTable.CachedString54(), StringTable.CachedString0()) Then
                                        GetLabel50().Visible = True
                                        ValationStus = 7
                                        txtValationStus = StringTable.CachedString369()
                                        GetPanel01().Visible = True
                                        GetPanel01().BringToFront()
                                        CType(GetTextbox03(), TextBox).Text = CStr(AppState.bz)
                                        CType(GetTextbox03(), Control).Enabled = False
                                        CType(GetTextbox05(), Control).Focus()

                                    End If
                                ElseIf AppState.co(1) = StringTable.CachedString77() Then
                                    If AppState.ea(AppState.bz, AppState.bv, StringTable.CachedString77(), StringTable.CachedString0()) Then
                                        GetPanelModify().Visible = True
                                        ValationStus = 6

                                        txtValationStus = StringTable.CachedString370()
                                        GetPanelMachineCode().Visible = True
                                        GetPanelMachineCode().BringToFront()
                                        CType(GetTextbox15(), TextBox).Text = CStr(AppState.bz)
                                        CType(GetTextbox15(), Control).Enabled = False
                                        CType(GetTextbox11(), Control).Focus()


                                    End If

                                ElseIf AppState.co(1) = StringTable.CachedString159() Then
                                    ' Same as the previous branch except for the mode passed to ea
                                    ' and Label10's changed text.
                                    If AppState.ea(AppState.bz, AppState.bv, StringTable.CachedString157(), StringTable.CachedString0()) Then

                                        GetPanelModify().Visible = True
                                        ValationStus = 6
                                        txtValationStus = StringTable.CachedString370()
                                        GetPanelMachineCode().Visible = True
                                        GetLabel10().Text = StringTable.CachedString371()
                                        GetLabel10().Update()
                                        GetPanelMachineCode().BringToFront()
                                        CType(GetTextbox15(), TextBox).Text = CStr(AppState.bz)
                                        CType(GetTextbox15(), Control).Enabled = False
                                        CType(GetTextbox11(), Control).Focus()


                                    End If
                                End If

                            Else

                                ' When co(0) does not match, the ea check with CachedString54
                                ' leads to status 4. It opens the same Panel01 entry view as
                                ' status 7, with the serial locked.
                                If AppState.ea(AppState.bz, AppState.bv, StringTable.CachedString54(), StringTable.CachedString0()) Then
                                    GetLabel50().Visible = True
                                    ValationStus = 4
                                    txtValationStus = StringTable.CachedString372()
                                    GetPanel01().Visible = True
                                    GetPanel01().BringToFront()
                                    CType(GetTextbox03(), TextBox).Text = CStr(AppState.bz)
                                    CType(GetTextbox03(), Control).Enabled = False
                                    CType(GetTextbox05(), Control).Focus()

                                End If
                            End If
                        ' Status 5 opens the VGA-modify panel, with the serial shown but locked
                        ' and focus on Textbox48.
                        Case StringTable.CachedString77()
                            If AppState.ea(AppState.bz, AppState.bv, AppState.bq, StringTable.CachedString0()) Then
                                GetPanelModify().Visible = True
                                ValationStus = 5
                                txtValationStus = StringTable.CachedString373()
                                GetPanelModifyVga().Visible = True
                                GetPanelModifyVga().BringToFront()
                                CType(GetTextbox21(), TextBox).Text = CStr(AppState.bz)
                                CType(GetTextbox21(), Control).Enabled = False
                                CType(GetTextbox48(), Control).Focus()


                            End If

                        ' Status 6 for both modes; Label10's text changes only when co(1) is
                        ' CachedString159.
                        Case StringTable.CachedString365(), StringTable.CachedString157()
                            If AppState.ea(AppState.bz, AppState.bv, AppState.bq, StringTable.CachedString0()) Then
                                GetLabel43().Visible = True
                                ValationStus = 6
                                txtValationStus = StringTable.CachedString370()
                                GetPanelMachineCode().Visible = True
                                If AppState.co(1) = StringTable.CachedString159() Then
                                    GetLabel10().Text = StringTable.CachedString371()
                                    GetLabel10().Update()
                                End If

                                GetPanelMachineCode().BringToFront()
                                CType(GetTextbox15(), TextBox).Text = CStr(AppState.bz)
                                CType(GetTextbox15(), Control).Enabled = False
                                CType(GetTextbox11(), Control).Focus()

                            End If
                        Case StringTable.CachedString54()

                            ' bi is passed as text. Years after 2024 get a year-range label built
                            ' from bi and the last two digits of bi + 1, so bi = 2025 shows
                            ' "2025", CachedString378 and "26". Both outcomes use status 7 and
                            ' Panel01.
                            If AppState.ea(AppState.bz, AppState.bv, AppState.bq, AppState.bi.ToString) Then
                                If AppState.bi > 2024 Then
                                    ValationStus = 7
                                    txtValationStus = StringTable.CachedString374() & AppState.bi.ToString


                                    GetLabel30().Text = StringTable.CachedString375()
                                    GetLabel04().Text &= StringTable.CachedString376()
                                    GetLabelYearRange().Visible = True
                                    GetLabelYearRange().Text = StringTable.CachedString377() & CStr(AppState.bi) & StringTable.CachedString378() & Mid((AppState.bi + 1).ToString, 3, 2)
                                Else
                                    ValationStus = 7
                                    txtValationStus = StringTable.CachedString379()
                                End If

                                GetLabel50().Visible = True
                                GetPanel01().Visible = True
                                GetPanel01().BringToFront()
                                CType(GetTextbox03(), TextBox).Text = CStr(AppState.bz)
                                CType(GetTextbox03(), Control).Enabled = False

                                CType(GetTextbox05(), Control).Focus()
                            End If

                        ' Status 7 through the MAC-modify panel: Panel23 shows the locked serial,
                        ' and focus moves to the mainboard box.
                        Case StringTable.CachedString82()
                            If AppState.ea(AppState.bz, AppState.bv, AppState.bq, StringTable.CachedString0()) Then
                                GetPanelModifyMac().Visible = True
                                ValationStus = 7
                                txtValationStus = StringTable.CachedString380()
                                GetPanel23().Visible = True
                                GetPanel23().BringToFront()
                                CType(GetTextbox27(), TextBox).Text = CStr(AppState.bz)
                                CType(GetTextbox27(), Control).Enabled = False
                                CType(GetTextboxMainboard(), Control).Focus()
                            End If


                    End Select
                Else
                    ' For a failed serial check, both labels are cleared and status 8 is set.
                    ' Panel34 shows the rejected serial, unlocked, for correction.
                    GetLabel18().Text = StringTable.CachedString0()
                    GetLabel17().Text = StringTable.CachedString0()
                    ValationStus = 8
                    txtValationStus = StringTable.CachedString381()
                    GetPanel34().Visible = True
                    GetPanel34().BringToFront()
                    CType(GetTextbox39(), TextBox).Text = CStr(AppState.bz)
                    CType(GetTextbox39(), Control).Focus()
                End If
            Else
                ' No serial given. Mode CachedString195 asks for one with status 8. Mode
                ' CachedString77 opens the VGA panel with an enabled, empty serial box and status
                ' 5. Any other mode runs the ea check with CachedString54 for status 7.
                If AppState.bq = StringTable.CachedString195() Then

                    GetLabel18().Text = StringTable.CachedString0()
                    GetLabel17().Text = StringTable.CachedString0()
                    ValationStus = 8
                    txtValationStus = StringTable.CachedString381()
                    GetPanel34().Visible = True
                    GetPanel34().BringToFront()
                    CType(GetTextbox39(), Control).Focus()

                Else

                    If AppState.bq = StringTable.CachedString77() Then
                        GetPanelModify().Visible = True
                        ValationStus = 5
                        txtValationStus = StringTable.CachedString373()
                        GetPanelModifyVga().Visible = True
                        GetPanelModifyVga().BringToFront()
                        GetButton45().Text = StringTable.CachedString382()
                        CType(GetTextbox21(), Control).Enabled = True

                        CType(GetTextbox21(), TextBox).Text = StringTable.CachedString0()
                        CType(GetTextbox21(), Control).Focus()

                    Else
                        GetLabel18().Text = StringTable.CachedString0()
                        GetLabel17().Text = StringTable.CachedString0()


                        If AppState.ea(AppState.bz, AppState.bv, StringTable.CachedString54(), StringTable.CachedString0()) Then
                            GetLabel50().Visible = True
                            ValationStus = 7
                            txtValationStus = StringTable.CachedString369()
                            GetPanel01().Visible = True
                            GetPanel01().BringToFront()
                            CType(GetTextbox03(), Control).Focus()

                        End If


                    End If


                End If
            End If
            Try
                ' Both file names come from bn, a separator and the lower-cased bv; the second
                ' differs only in its suffix.
                Dim NewVabPath As String = AppState.bn & StringTable.CachedString383() & AppState.bv.ToLower & StringTable.CachedString361()
                Dim NewVabPath_MD5 As String = AppState.bn & StringTable.CachedString383() & AppState.bv.ToLower & StringTable.CachedString384()
                ' The record joins ValationStus, txtValationStus, the trimmed cp and bw with three
                ' separators; for example, status 8 begins with "8" then CachedString55. This
                ' replaces the argument string built during parsing.
                strSeriall = ValationStus.ToString & StringTable.CachedString55() & txtValationStus & StringTable.CachedString385() & AppState.cp.ToString.Trim & StringTable.CachedString386() & AppState.bw



                Try

                    ' Any existing file is removed first. A failed delete is ignored, and the
                    ' write below overwrites anyway because append is False.
                    If Runtime2.Platform.FileSystem.FileExists(NewVabPath) Then
                        Runtime2.Platform.FileSystem.DeleteFile(NewVabPath)
                    End If

                Catch
                End Try

                ' The two-second pause delays the write and every exit below by that much.
                Threading.Thread.Sleep(2000)
                ' The first file holds the result of AppState.ea on the record. Only when cv is
                ' True does a second file get the record unchanged. Any failure here is swallowed,
                ' and the process continues without a status file.
                Runtime2.Platform.FileSystem.WriteAllText(NewVabPath, AppState.ea(strSeriall), False)

                If AppState.cv Then
                    Runtime2.Platform.FileSystem.WriteAllText(NewVabPath_MD5, strSeriall, False)
                End If


            Catch
            End Try

            ' Comparison binds tighter than Not, Not tighter than And, and And tighter than Or.
            ' The second test therefore reads: status 2 or 3 in any mode, or any status except 8
            ' in mode CachedString195. Status 1 in that mode has already ended silently here.
            ' Status 4 there shows its text and exits, while status 8 keeps the form open for
            ' Panel34.
            If ValationStus = 1 And AppState.bq = StringTable.CachedString195() Then
                End
            ElseIf ValationStus = 2 Or ValationStus = 3 Or Not ValationStus = 8 And AppState.bq = StringTable.CachedString195() Then
                MsgBox(txtValationStus, 48, StringTable.CachedString195())
                End
            End If
            ' Status 0 means no branch above produced a result. If cm is also non-empty, the
            ' process ends silently; otherwise the form stays open.
            If ValationStus = 0 And Not AppState.cm = StringTable.CachedString0() Then
                End
            End If
        End If

    End Sub
    Private Sub OnRetryPanelShown(sender As Object, e As System.EventArgs)

        ' The Boolean result is discarded, so the labels below are shown whatever the check
        ' returns.
        AppState.eb(CType(GetTextbox03(), TextBox).Text, AppState.bv, AppState.cp)

        GetLabel17().Visible = True
        GetLabel18().Visible = True
    End Sub



    ''' <summary>
    ''' End stops the process at once, so it never returns to its caller and code after any call to
    ''' it does not run.
    ''' </summary>
    Private Sub OnExitClick(sender As Object, e As System.EventArgs)
        End
    End Sub

    Private Sub OnCancelClick(sender As Object, e As System.EventArgs)
        ' Unlike the unrecognised-argument case, this launches CachedString387 without ending the
        ' process, so the form stays open.
        LaunchApplication(StringTable.CachedString387(), StringTable.CachedString0(), False, AppWinStyle.MaximizedFocus, False)
    End Sub

  End Class
