' Drives the activation form's submit buttons. Each handler checks its required text boxes, passes
' their contents with shared AppState values to AppState.ea, maps the returned string to a message
' in AppState.cm and a choice of whether to close, then shows that message. OnVerifyClick checks
' through AppState.eb and either ends the process or reveals GroupBox1 and GroupBox4, prefilling
' GetTextbox21 so the user continues in SubmitSerialCode. LaunchApplication starts an external
' program with a string argument by trying a fixed sequence of executable paths. AppState.cm is
' shared scratch state: each handler clears it, and the final message box reads it.
Imports System.Runtime.InteropServices
Imports System.Text
Imports myGTOOL
Imports Resources

Partial Public Class ActivationForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Win32 kernel32 entry point that, for a root path, fills the volume name, serial number,
    ''' maximum file name component length, file system flags and file system name.
    ''' </summary>
    <DllImport("kernel32.dll", EntryPoint:="GetVolumeInformation")> _
    Private Shared Function GetVolumeInformation(ByVal rootPathName As String, ByVal volumeNameBuffer As StringBuilder, ByVal volumeNameSize As Integer, ByRef volumeSerialNumber As Integer, ByRef maximumComponentLength As Integer, ByRef fileSystemFlags As Integer, ByVal fileSystemNameBuffer As StringBuilder, ByVal fileSystemNameSize As Integer) As Long
    End Function

    ''' <summary>
    ''' Checks three fields in order and stops at the first empty one, focusing it so the user can
    ''' correct just that field. Only when all three are filled does it call AppState.ea and act on
    ''' the returned string.
    ''' </summary>
    Private Sub ValidateAndSubmitCode(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim result As String = StringTable.CachedString0
        Dim closeForm As Boolean = False
        If GetTextbox03.Text.Trim = StringTable.CachedString0 Then
            MsgBox(StringTable.CachedString388, MsgBoxStyle.Exclamation, StringTable.CachedString389)
            GetTextbox03.Focus()
            Exit Sub
        End If
        If GetTextbox05.Text.Trim = StringTable.CachedString0 Then
            MsgBox(StringTable.CachedString390, MsgBoxStyle.Exclamation, StringTable.CachedString389)
            GetTextbox05.Focus()
            Exit Sub
        End If
        If TextBox3.Text.Trim = StringTable.CachedString0 Then
            MsgBox(StringTable.CachedString391, MsgBoxStyle.Exclamation, StringTable.CachedString389)
            TextBox3.Focus()
            Exit Sub
        End If
        ' Cleared before the call, so a result that matches no case shows a message only if
        ' AppState.cm is non-empty after ea returns.
        AppState.cm = StringTable.CachedString0
        ' The last argument is AppState.bi only when it exceeds 2024; otherwise -1 is passed.
        result = AppState.ea(GetTextbox03.Text, AppState.bv, GetTextbox05.Text, AppState.cp, TextBox3.Text.Trim, IIf(AppState.bi > 2024, AppState.bi, -1))
        Select Case result
            Case StringTable.CachedString97
                If AppState.bi > 2024 Then
                    ' Builds a range from bi and the next value's last two digits: with bi = 2030,
                    ' bi + 1 = 2031, and Mid of its text from position 3 for 2 characters gives
                    ' 31.
                    AppState.cm = StringTable.CachedString113 & GetLabel07.Text & StringTable.CachedString398 & AppState.bi.ToString & StringTable.CachedString378 & Mid(AppState.bi + 1, 3, 2) & StringTable.CachedString399
                Else
                    AppState.cm = StringTable.CachedString113 & GetLabel07.Text & StringTable.CachedString399
                End If
                closeForm = True
            ' Cases that leave closeForm False keep the form open and move focus to the field the
            ' user should re-enter.
            Case StringTable.CachedString392
                AppState.cm = StringTable.CachedString400 & AppState.bz & StringTable.CachedString401
                GetTextbox03.Focus()
            Case StringTable.CachedString393
                AppState.cm = StringTable.CachedString402
                closeForm = True
            Case StringTable.CachedString394
                AppState.cm = StringTable.CachedString403
                GetTextbox05.Focus()
            Case StringTable.CachedString395
                AppState.cm = StringTable.CachedString113 & AppState.bv & StringTable.CachedString404
                closeForm = True
            Case StringTable.CachedString396
                AppState.cm = StringTable.CachedString405
                closeForm = True
            Case StringTable.CachedString397
                AppState.cm = StringTable.CachedString406
                GetTextbox05.Focus()
        End Select
        ' The message is shown whenever any case set text. Its icon is Information only for the
        ' CachedString97 result, and the raw result string leads the message.
        If Not AppState.cm.Trim = StringTable.CachedString0 Then
            Dim style As MsgBoxStyle = MsgBoxStyle.Exclamation
            Try
                If result = StringTable.CachedString97 Then style = MsgBoxStyle.Information
            Catch
            End Try
            MsgBox(result & StringTable.CachedString120 & AppState.cm, style, AppState.bv & StringTable.CachedString407)
        End If
        ' The form closes only after the message box is dismissed, so the user sees the outcome
        ' first.
        If closeForm Then Me.Close()
    End Sub
    ''' <summary>
    ''' Requires only GetTextbox21, checked without trimming. GetTextbox48 is trimmed and passed
    ''' even when empty.
    ''' </summary>
    Private Sub SubmitSerialCode(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim result As String = StringTable.CachedString0
        Dim closeForm As Boolean = False
        If GetTextbox21.Text = StringTable.CachedString0 Then
            MsgBox(StringTable.CachedString388, MsgBoxStyle.Exclamation, StringTable.CachedString77)
            GetTextbox21.Focus()
            Exit Sub
        End If
        AppState.cm = StringTable.CachedString0
        result = AppState.ea(GetTextbox21.Text, AppState.bv, GetTextbox48.Text.Trim)
        ' When AppState.cv is set, the raw result is shown before any mapping, in addition to the
        ' final message.
        If AppState.cv Then MsgBox(result, MsgBoxStyle.Information, StringTable.CachedString13)
        Select Case result
            Case StringTable.CachedString97
                AppState.cm = StringTable.CachedString413
                ' The file name joins AppState.bv in lower case, the last two digits of the year,
                ' then the day and month each padded to width 2 with '0'. Day 7 of month 3 gives
                ' 0703 after the year digits.
                Dim logPath As String = AppState.bn & StringTable.CachedString57 & AppState.bv.ToLower & Mid(Now.Year, 3, 2) & StrTool.Padleft(Now.Day, 2, "0"c) & StrTool.Padleft(Now.Month, 2, "0"c) & StringTable.CachedString60
                If My.Computer.FileSystem.FileExists(logPath) Then
                    Try
                        ' A failed delete is ignored, and the form still closes as a success.
                        My.Computer.FileSystem.DeleteFile(logPath)
                    Catch
                    End Try
                    ' The 500 ms pause happens only when the file existed, whether or not the
                    ' delete succeeded.
                    System.Threading.Thread.Sleep(500)
                End If
                If AppState.cv Then MsgBox(StringTable.CachedString414 & logPath & StringTable.CachedString415, MsgBoxStyle.Information, StringTable.CachedString13)
                closeForm = True
            Case StringTable.CachedString408
                AppState.cm = StringTable.CachedString416
                GetTextbox21.Focus()
            Case StringTable.CachedString409
                AppState.cm = StringTable.CachedString402
                closeForm = True
            Case StringTable.CachedString410
                AppState.cm = StringTable.CachedString113 & AppState.bv & StringTable.CachedString417
                closeForm = True
            Case StringTable.CachedString411
                AppState.cm = StringTable.CachedString113 & AppState.bv & StringTable.CachedString418
                closeForm = True
            Case StringTable.CachedString412
                AppState.cm = StringTable.CachedString406
                GetTextbox21.Focus()
        End Select
        If Not AppState.cm.Trim = StringTable.CachedString0 Then
            Dim style As MsgBoxStyle = MsgBoxStyle.Exclamation
            Try
                If result = StringTable.CachedString97 Then style = MsgBoxStyle.Information
            Catch
            End Try
            MsgBox(result & StringTable.CachedString120 & AppState.cm, style, AppState.bv & StringTable.CachedString419)
        End If
        If closeForm Then Me.Close()
    End Sub
    ''' <summary>
    ''' Three required fields are checked in order. AppState.ea then gets six arguments, with
    ''' GetTextbox42 trimmed and optional.
    ''' </summary>
    Private Sub ValidateAndSubmitRegistration(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim result As String = StringTable.CachedString0
        Dim closeForm As Boolean = False
        If GetTextbox15.Text = StringTable.CachedString0 Then
            MsgBox(StringTable.CachedString388, MsgBoxStyle.Exclamation, StringTable.CachedString420)
            GetTextbox15.Focus()
            Exit Sub
        End If
        If GetTextbox11.Text = StringTable.CachedString0 Then
            MsgBox(StringTable.CachedString421, MsgBoxStyle.Exclamation, StringTable.CachedString420)
            GetTextbox11.Focus()
            Exit Sub
        End If
        If GetTextbox14.Text = StringTable.CachedString0 Then
            MsgBox(StringTable.CachedString422, MsgBoxStyle.Exclamation, StringTable.CachedString420)
            GetTextbox14.Focus()
            Exit Sub
        End If
        AppState.cm = StringTable.CachedString0
        result = AppState.ea(GetTextbox15.Text, AppState.bv, GetTextbox11.Text, GetTextbox14.Text, AppState.cp, GetTextbox42.Text.Trim)
        Select Case result
            Case StringTable.CachedString97
                AppState.cm = StringTable.CachedString430
                closeForm = True
            Case StringTable.CachedString423
                AppState.cm = StringTable.CachedString416
                GetTextbox15.Focus()
            Case StringTable.CachedString424
                AppState.cm = StringTable.CachedString402
                closeForm = True
            ' Errors tied to a specific field focus that field (GetTextbox11 or GetTextbox14),
            ' while the others close the form.
            Case StringTable.CachedString425
                AppState.cm = StringTable.CachedString431
                GetTextbox11.Focus()
            Case StringTable.CachedString426
                AppState.cm = StringTable.CachedString403
                GetTextbox14.Focus()
            Case StringTable.CachedString427
                AppState.cm = StringTable.CachedString432
                closeForm = True
            Case StringTable.CachedString428
                AppState.cm = StringTable.CachedString405
                closeForm = True
            Case StringTable.CachedString429
                AppState.cm = StringTable.CachedString406
                GetTextbox14.Focus()
        End Select
        If Not AppState.cm.Trim = StringTable.CachedString0 Then
            Dim style As MsgBoxStyle = MsgBoxStyle.Exclamation
            Try
                If result = StringTable.CachedString97 Then style = MsgBoxStyle.Information
            Catch
            End Try
            MsgBox(result & StringTable.CachedString120 & AppState.cm, style, AppState.bv & StringTable.CachedString433)
        End If
        If closeForm Then Me.Close()
    End Sub
    ''' <summary>
    ''' Requires GetTextbox27 and TextBox4. TextBox5 is optional and trimmed.
    ''' </summary>
    Private Sub SubmitThreeFieldCode(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim result As String = StringTable.CachedString0
        Dim closeForm As Boolean = False
        If GetTextbox27.Text = StringTable.CachedString0 Then
            MsgBox(StringTable.CachedString388, MsgBoxStyle.Exclamation, StringTable.CachedString82)
            GetTextbox27.Focus()
            Exit Sub
        End If
        If TextBox4.Text = StringTable.CachedString0 Then
            MsgBox(StringTable.CachedString434, MsgBoxStyle.Exclamation, StringTable.CachedString82)
            TextBox4.Focus()
            Exit Sub
        End If
        result = AppState.ea(GetTextbox27.Text, AppState.bv, TextBox4.Text, AppState.cp, TextBox5.Text.Trim)
        ' Here AppState.cm is cleared after the call, not before, so anything ea left in it is
        ' discarded.
        AppState.cm = StringTable.CachedString0
        Select Case result
            ' Success sets no message, so the form closes without a message box.
            Case StringTable.CachedString97
                closeForm = True
            Case StringTable.CachedString435
                AppState.cm = StringTable.CachedString416
                GetTextbox27.Focus()
            Case StringTable.CachedString436
                AppState.cm = StringTable.CachedString403
                TextBox4.Focus()
            Case StringTable.CachedString437
                AppState.cm = StringTable.CachedString405
                closeForm = True
            Case StringTable.CachedString438
                AppState.cm = StringTable.CachedString402
                closeForm = True
            Case StringTable.CachedString439
                AppState.cm = StringTable.CachedString113 & AppState.bv & StringTable.CachedString441
                closeForm = True
            Case StringTable.CachedString440
                AppState.cm = StringTable.CachedString406
                TextBox4.Focus()
        End Select
        If Not AppState.cm.Trim = StringTable.CachedString0 Then
            Dim style As MsgBoxStyle = MsgBoxStyle.Exclamation
            Try
                If result = StringTable.CachedString97 Then style = MsgBoxStyle.Information
            Catch
            End Try
            MsgBox(result & StringTable.CachedString120 & AppState.cm, style, AppState.bv & StringTable.CachedString442)
        End If
        If closeForm Then Me.Close()
    End Sub
    ''' <summary>
    ''' Starts a program with s as its argument. With isSpt set and a non-empty exe, only exe is
    ''' tried. Otherwise fixed candidate paths are tried in turn, and exe is the last fallback. An
    ''' exception from Shell or Process.Start is swallowed and leaves launched False, so the next
    ''' candidate is still tried.
    ''' </summary>
    Public Sub LaunchApplication(ByVal s As String,
             Optional ByVal exe As String = "",
             Optional ByVal isArg As Boolean = False,
             Optional ByVal showStyle As AppWinStyle = AppWinStyle.MaximizedFocus,
             Optional ByVal isSpt As Boolean = False)
        ' Returns even if exe does not exist or Shell throws, so the candidate chain never runs in
        ' this mode.
        If isSpt And Not exe = StringTable.CachedString0 Then
            If My.Computer.FileSystem.FileExists(exe) Then
                Try
                    Shell(exe & StringTable.CachedString443 & s & StringTable.CachedString444, showStyle)
                Catch
                End Try
            End If
            Exit Sub
        End If
        Dim launched As Boolean = False
        If My.Computer.FileSystem.FileExists(StringTable.CachedString445) Then
            Try
                Shell(StringTable.CachedString446 & s & StringTable.CachedString444, showStyle)
                launched = True
            Catch
            End Try
        End If
        ' Unlike the later candidates, this check does not test launched, so it runs even after
        ' the first candidate started.
        If My.Computer.FileSystem.FileExists(StringTable.CachedString447) Then
            Try
                ' isArg chooses between a Shell command line built around s and Process.Start with
                ' the path and a prefixed argument. showStyle applies only to the Shell calls.
                If isArg Then
                    Shell(StringTable.CachedString448 & s & StringTable.CachedString444, showStyle)
                Else
                    Process.Start(StringTable.CachedString447, StringTable.CachedString449 & s)
                End If
                launched = True
            Catch
            End Try
        End If
        ' From here on, each candidate is tried only while nothing has been launched yet.
        If Not launched Then
            If My.Computer.FileSystem.FileExists(StringTable.CachedString450) Then
                Try
                    Shell(StringTable.CachedString451 & s & StringTable.CachedString444, showStyle)
                    launched = True
                Catch
                End Try
            End If
        End If
        If Not launched Then
            If My.Computer.FileSystem.FileExists(StringTable.CachedString452) Then
                Try
                    Shell(StringTable.CachedString453 & s & StringTable.CachedString444, showStyle)
                    launched = True
                Catch
                End Try
            End If
        End If
        If Not launched Then
            ' Fallback to the caller's exe, with the same argument format used in the isSpt
            ' branch.
            If My.Computer.FileSystem.FileExists(exe) Then
                Try
                    Shell(exe & StringTable.CachedString443 & s & StringTable.CachedString444, showStyle)
                    launched = True
                Catch
                End Try
            End If
        End If
    End Sub
    Private Sub LaunchSupportPage(ByVal sender As Object, ByVal e As System.EventArgs)
        ' isSpt is False, so the fixed candidate chain is used and the empty exe only matters as
        ' the last fallback.
        LaunchApplication(StringTable.CachedString336, StringTable.CachedString0, False, AppWinStyle.MaximizedFocus, False)
    End Sub
    ''' <summary>
    ''' The outcome is decided by AppState.eb and the fields of AppState.co. Most paths finish with
    ''' End, which terminates the process at once rather than closing just the form.
    ''' </summary>
    Private Sub OnVerifyClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim saveNeeded As Boolean = False
        If AppState.eb(GetTextbox39.Text, AppState.bv, AppState.cp) Then
            Dim message As String = StringTable.CachedString0
            Try
                ' The whole check sits in a Try, so an exception (such as co having fewer than
                ' seven elements) leaves message at whatever it held when the exception occurred.
                If AppState.co(0) = StringTable.CachedString42 Then
                    Select Case AppState.co(1)
                        Case StringTable.CachedString54
                            ' When this check fails, the warning is shown and saveNeeded later
                            ' routes the user to the serial entry groups instead of ending.
                            If Not AppState.eb(AppState.bw, AppState.co(6)) Then
                                message = StringTable.CachedString455
                                Try
                                    ' The file is overwritten (append False), and write errors are
                                    ' ignored; saveNeeded is set regardless.
                                    My.Computer.FileSystem.WriteAllText(AppState.bj & StringTable.CachedString456, AppState.ea(StringTable.CachedString457 & AppState.co(6) & StringTable.CachedString458 & AppState.bw), False)
                                Catch
                                End Try
                                saveNeeded = True
                            Else
                                message = StringTable.CachedString459
                                AppState.ea(True)
                            End If
                        ' Sets no message, so it falls through to the empty-message branch and
                        ' ends the process.
                        Case StringTable.CachedString156
                        Case StringTable.CachedString77
                            AppState.ea(True)
                        Case StringTable.CachedString454
                            message = StringTable.CachedString405
                    End Select
                Else
                    message = StringTable.CachedString460
                End If
            Catch
            End Try
            ' An empty message means the information box is shown and the program ends.
            If message = StringTable.CachedString0 Then
                MsgBox(StringTable.CachedString461, MsgBoxStyle.Information, StringTable.CachedString195)
                End
            Else
                MsgBox(message, MsgBoxStyle.Exclamation, StringTable.CachedString462)
                ' Only the saveNeeded path keeps the application running; any other warning ends
                ' it after the box.
                If saveNeeded Then
                    AppState.ea()
                    ' When AppState.cf equals CachedString147, the groups stay hidden and only the
                    ' information box is shown.
                    If Not AppState.cf = StringTable.CachedString147 Then
                        GroupBox1.Visible = True
                        GroupBox1.BringToFront()
                        ' GroupBox4 appears only when this call returns True. GetTextbox21 is
                        ' prefilled from AppState.bz and disabled so SubmitSerialCode receives
                        ' that value, leaving GetTextbox48 as the field to fill.
                        If AppState.ea(AppState.bz, AppState.bv, StringTable.CachedString77, StringTable.CachedString0) Then
                            NumericUpDown4.Visible = True
                            GroupBox4.Visible = True
                            GroupBox4.BringToFront()
                            GetTextbox21.Text = AppState.bz
                            GetTextbox21.Enabled = False
                            GetTextbox48.Focus()
                        End If
                    Else
                        MsgBox(StringTable.CachedString461, MsgBoxStyle.Information, StringTable.CachedString195)
                    End If
                Else
                    End
                End If
            End If
        Else
            ' AppState.eb returned False; the warning is shown and the process ends.
            AppState.ea()
            MsgBox(StringTable.CachedString463, MsgBoxStyle.Exclamation, StringTable.CachedString462)
            End
        End If
    End Sub
    ''' <summary>
    ''' Clears TextBox3 for re-entry and sets AppState.cn. AppState.bz is filled from GetTextbox03
    ''' only when empty, so an existing value is kept.
    ''' </summary>
    Private Sub ResetEntryFields(ByVal sender As Object, ByVal e As System.EventArgs)
        AppState.cn = True
        TextBox3.Text = StringTable.CachedString0
        GetLabel50.Visible = False
        If AppState.bz = StringTable.CachedString0 Then AppState.bz = GetTextbox03.Text.Trim
        ' The label's visibility follows the Boolean from AppState.ea, so it appears only when
        ' that call returns True.
        GetLabel50.Visible = AppState.ea(AppState.bz, AppState.bv, StringTable.CachedString54, StringTable.CachedString0)
    End Sub
End Class
