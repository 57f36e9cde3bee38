' Drives the licence activation dialog: each handler checks that its required text boxes are
' filled, passes their values plus AppState.ProductName and usually AppState.MachineId to one
' LicenseActivator call, and maps the returned result string to a status text. All handlers share
' AppState.StatusText, which is cleared, then set by a Select Case over the result constants in
' AppResources, then shown in a message box when non-blank. A local flag decides whether the form
' closes afterwards, so some error results still end the dialog while others keep it open with
' focus on the field to correct.
Partial Public Class ActivationForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Asks LicenseActivator.GenerateCodes to work from TextBox1's untrimmed text, then shows
    ''' AppState.MembershipNumber and AppState.ClientId in two labels, so the labels reflect
    ''' whatever AppState holds once that call returns.
    ''' </summary>
    Private Sub ShowGeneratedCodes(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call LicenseActivator.GenerateCodes(TextBox1.Text, AppState.ProductName, AppState.MachineId, AppResources.EmptyText)

        ' Both labels are made visible before their text is set, so they stay visible even if the
        ' assignment below fails.
        GetMembershipNumberLabel.Visible = True
        Label7.Visible = True
        ' Any exception while reading AppState or setting label text is swallowed, leaving the
        ' labels with their previous text.
        Try
            GetMembershipNumberLabel.Text = AppState.MembershipNumber
            Label7.Text = AppState.ClientId
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The End statement stops the whole program at once rather than just closing this form.
    ''' </summary>
    Private Sub ExitApplication(ByVal sender As System.Object, ByVal e As System.EventArgs)
        End
    End Sub

    ''' <summary>
    ''' Standard activation: requires TextBox1, TextBox2 and GetOtpActivationBox, sends their
    ''' trimmed values with the financial year and AppState.ActivationMode, and reports the outcome.
    ''' </summary>
    Private Sub SubmitStandardCode(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim s As String = AppResources.EmptyText
        Dim b As Boolean = False
        ' Fields are checked in screen order; the first empty one gets a warning and focus, and
        ' the handler returns before any activation call.
        If (TextBox1.Text = AppResources.EmptyText) Then
            MsgBox(AppResources.MsgFirstFieldEmpty, MsgBoxStyle.Exclamation, AppResources.TitleStandardActivation)
            TextBox1.Focus()
            Exit Sub
        End If
        If (TextBox2.Text = AppResources.EmptyText) Then
            MsgBox(AppResources.MsgSecondFieldEmpty, MsgBoxStyle.Exclamation, AppResources.TitleStandardActivation)
            TextBox2.Focus()
            Exit Sub
        End If
        If (GetOtpActivationBox.Text = AppResources.EmptyText) Then
            MsgBox(AppResources.MsgOtpFieldEmpty, MsgBoxStyle.Exclamation, AppResources.TitleStandardActivation)
            GetOtpActivationBox.Focus()
            Exit Sub
        End If

        ' Cleared before the call, so any text present afterwards comes from the call or from the
        ' Select below; a result matching no case leaves it as the call left it.
        AppState.StatusText = AppResources.EmptyText

        ' IIf passes the year only when it is above 2000, otherwise -1; for example a
        ' FinancialYear of 0 sends -1. CInt converts IIf's Object result back to Integer.
        s = LicenseActivator.ActivateStandard(TextBox1.Text.Trim, AppState.ProductName, TextBox2.Text.Trim, AppState.MachineId, GetOtpActivationBox.Text.Trim, CInt(IIf(AppState.FinancialYear > 2000, AppState.FinancialYear, -1)), AppState.ActivationMode)
        ' Cases that set b close the form even though most of them report a problem; the others
        ' keep the form open and move focus to the field the result points at.
        Select Case s
            Case AppResources.ResultOk
                b = True
                If AppState.FinancialYear > 2000 Then
                    ' Builds a year span from the year and the last two digits of the next year;
                    ' for 2023, CStr(2024) is "2024" and Mid from position 3 for 2 characters
                    ' gives "24", so the text reads 2023, separator, 24.
                    AppState.StatusText = AppResources.StatusPrefix & Label3.Text & AppResources.StatusYearPrefix & CStr(AppState.FinancialYear) & AppResources.YearSeparator & Mid(CStr(AppState.FinancialYear + 1), 3, 2) & AppResources.StatusActivatedSuffix
                Else
                    AppState.StatusText = AppResources.StatusPrefix & Label3.Text & AppResources.StatusActivatedSuffix
                End If
            Case AppResources.StandardResult1
                AppState.StatusText = AppResources.StatusMemberPrefix & AppState.MembershipNumber & AppResources.StatusMemberSuffix
                TextBox1.Focus()
            Case AppResources.StandardResult2
                AppState.StatusText = AppResources.StatusCloseError
                b = True
            Case AppResources.StandardResult3
                AppState.StatusText = AppResources.StatusPrefix & Label3.Text & AppResources.StatusLabelSuffix
                b = True
            Case AppResources.StandardResult4
                AppState.StatusText = AppResources.StatusCloseNotice
                b = True
            Case AppResources.StandardResult5
                AppState.StatusText = AppResources.StatusSecondFieldError1
                TextBox2.Focus()
            Case AppResources.StandardResult6
                AppState.StatusText = AppResources.StatusSecondFieldError2
                TextBox2.Focus()
            Case AppResources.StandardResult7
                AppState.StatusText = AppResources.StatusLastFieldError1
                GetOtpActivationBox.Focus()
            Case AppResources.StandardResult8
                AppState.StatusText = AppResources.StatusLastFieldError2
                GetOtpActivationBox.Focus()
            Case AppResources.StandardResult9
                AppState.StatusText = AppResources.StatusLastFieldError3
                GetOtpActivationBox.Focus()
            Case AppResources.StandardResult10
                AppState.StatusText = AppResources.StatusLastFieldError4
                GetOtpActivationBox.Focus()
        End Select

        ' A message appears only when the status is non-blank after trimming; its text is the raw
        ' result code, the separator, then the status.
        If AppState.StatusText.Trim <> AppResources.EmptyText Then
            Dim b1 As MsgBoxStyle = MsgBoxStyle.Exclamation
            Try
                ' Information icon only for ResultOk; every other result keeps the Exclamation
                ' icon.
                If s = AppResources.ResultOk Then b1 = MsgBoxStyle.Information
            Catch
            End Try
            MsgBox(s & AppResources.ResultSeparator & AppState.StatusText, b1, AppState.ProductName & AppResources.TitleStandardSuffix)
        End If

        ' Closing happens after the message box has been dismissed, so the user always sees the
        ' status first.
        If b Then Me.Close()
    End Sub

    ''' <summary>
    ''' Saves an activation request from RequestNumberBox and TextBox11; only RequestNumberBox is
    ''' required, and TextBox11 is passed trimmed and may be empty.
    ''' </summary>
    Private Sub SaveRequestFile(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim s As String = AppResources.EmptyText
        Dim b As Boolean = False
        If (RequestNumberBox.Text = AppResources.EmptyText) Then
            MsgBox(AppResources.MsgFirstFieldEmpty, MsgBoxStyle.Exclamation, AppResources.TitleRequest)
            RequestNumberBox.Focus()
            Exit Sub
        End If

        AppState.StatusText = AppResources.EmptyText
        s = LicenseActivator.SaveRequest(RequestNumberBox.Text, AppState.ProductName, TextBox11.Text.Trim)
        ' With AppState.ShowMessages set, the raw result is shown before it is interpreted.
        If AppState.ShowMessages Then MsgBox(s, MsgBoxStyle.Information, AppResources.TitleDebug)
        Select Case s
            Case AppResources.ResultOk
                AppState.StatusText = AppResources.StatusRequestSaved
                ' Path is the application folder plus a prefix, the lower-cased product name, a
                ' middle part, then the current day and month each given to Padleft with width 2
                ' and fill '0', then the extension.
                Dim sFile As String = AppState.AppPath & AppResources.RequestFilePrefix & AppState.ProductName.ToLower & AppResources.RequestFileMiddle & myGTOOL.StrTool.Padleft(CStr(Now.Day), 2, "0"c) & myGTOOL.StrTool.Padleft(CStr(Now.Month), 2, "0"c) & AppResources.RequestFileExtension
                ' A delete failure is ignored, and the half-second pause runs whether or not the
                ' file was removed; no pause happens when the file did not exist.
                If My.Computer.FileSystem.FileExists(sFile) Then
                    Try
                        My.Computer.FileSystem.DeleteFile(sFile)
                    Catch
                    End Try
                    System.Threading.Thread.Sleep(500)
                End If
                If AppState.ShowMessages Then MsgBox(AppResources.MsgFilePrefix & sFile & AppResources.MsgFileSuffix, MsgBoxStyle.Information, AppResources.TitleDebug)
                b = True
            Case AppResources.RequestResult1
                AppState.StatusText = AppResources.StatusFirstFieldError
                RequestNumberBox.Focus()
            Case AppResources.RequestResult2
                AppState.StatusText = AppResources.StatusCloseError
                b = True
            Case AppResources.RequestResult3
                AppState.StatusText = AppResources.StatusPrefix & AppState.ProductName & AppResources.StatusRequestSuffix
                b = True
            Case AppResources.RequestResult4
                AppState.StatusText = AppResources.StatusRequestCloseNotice
                b = True
            Case AppResources.RequestResult5
                AppState.StatusText = AppResources.StatusSecondFieldError1
                RequestNumberBox.Focus()
            Case AppResources.RequestResult6
                AppState.StatusText = AppResources.StatusLastFieldError1
                ' Last-field results move focus to RequestDetailBox, while the value sent to
                ' SaveRequest came from TextBox11.
                RequestDetailBox.Focus()
            Case AppResources.RequestResult7
                AppState.StatusText = AppResources.StatusLastFieldError2
                RequestDetailBox.Focus()
            Case AppResources.RequestResult8
                AppState.StatusText = AppResources.StatusLastFieldError3
                RequestDetailBox.Focus()
            Case AppResources.RequestResult9
                AppState.StatusText = AppResources.StatusLastFieldError4
                RequestDetailBox.Focus()
        End Select

        If AppState.StatusText.Trim <> AppResources.EmptyText Then
            Dim b1 As MsgBoxStyle = MsgBoxStyle.Exclamation
            Try
                If s = AppResources.ResultOk Then b1 = MsgBoxStyle.Information
            Catch
            End Try
            MsgBox(s & AppResources.ResultSeparator & AppState.StatusText, b1, AppState.ProductName & AppResources.TitleRequestSuffix)
        End If

        If b Then Me.Close()
    End Sub

    ''' <summary>
    ''' Full activation: requires TextBox5, TextBox3 and TextBox4, with TextBox10 optional, and
    ''' follows the same result-to-status-to-close flow as the standard handler.
    ''' </summary>
    Private Sub SubmitFullCode(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim s As String = AppResources.EmptyText
        Dim b As Boolean = False
        If (TextBox5.Text = AppResources.EmptyText) Then
            MsgBox(AppResources.MsgFirstFieldEmpty, MsgBoxStyle.Exclamation, AppResources.TitleFullActivation)
            TextBox5.Focus()
            Exit Sub
        End If
        If (TextBox3.Text = AppResources.EmptyText) Then
            MsgBox(AppResources.MsgThirdFieldEmpty, MsgBoxStyle.Exclamation, AppResources.TitleFullActivation)
            TextBox3.Focus()
            Exit Sub
        End If
        If (TextBox4.Text = AppResources.EmptyText) Then
            MsgBox(AppResources.MsgFourthFieldEmpty, MsgBoxStyle.Exclamation, AppResources.TitleFullActivation)
            TextBox4.Focus()
            Exit Sub
        End If

        AppState.StatusText = AppResources.EmptyText
        ' Only TextBox10 is trimmed here; the three required fields are passed exactly as typed.
        s = LicenseActivator.ActivateFull(TextBox5.Text, AppState.ProductName, TextBox3.Text, TextBox4.Text, AppState.MachineId, TextBox10.Text.Trim)
        Select Case s
            Case AppResources.ResultOk
                AppState.StatusText = AppResources.StatusFullActivated
                b = True
            Case AppResources.FullResult1
                AppState.StatusText = AppResources.StatusFirstFieldError
                TextBox5.Focus()
            Case AppResources.FullResult2
                AppState.StatusText = AppResources.StatusCloseError
                b = True
            Case AppResources.FullResult3
                AppState.StatusText = AppResources.StatusFullCloseNotice
                b = True
            Case AppResources.FullResult4
                AppState.StatusText = AppResources.StatusCloseNotice
                b = True
            Case AppResources.FullResult5
                AppState.StatusText = AppResources.StatusSecondFieldError1
                ' Second-field results focus TextBox4, and the third-field result below focuses
                ' TextBox3, matching the order in which these boxes are passed to ActivateFull.
                TextBox4.Focus()
            Case AppResources.FullResult6
                AppState.StatusText = AppResources.StatusSecondFieldError2
                TextBox4.Focus()
            Case AppResources.FullResult7
                AppState.StatusText = AppResources.StatusThirdFieldError
                TextBox3.Focus()
            Case AppResources.FullResult8
                AppState.StatusText = AppResources.StatusLastFieldError1
                TextBox10.Focus()
            Case AppResources.FullResult9
                AppState.StatusText = AppResources.StatusLastFieldError2
                TextBox10.Focus()
            Case AppResources.FullResult10
                AppState.StatusText = AppResources.StatusLastFieldError3
                TextBox10.Focus()
            Case AppResources.FullResult11
                AppState.StatusText = AppResources.StatusLastFieldError4
                TextBox10.Focus()
        End Select

        If AppState.StatusText.Trim <> AppResources.EmptyText Then
            Dim b1 As MsgBoxStyle = MsgBoxStyle.Exclamation
            Try
                If s = AppResources.ResultOk Then b1 = MsgBoxStyle.Information
            Catch
            End Try
            MsgBox(s & AppResources.ResultSeparator & AppState.StatusText, b1, AppState.ProductName & AppResources.TitleFullSuffix)
        End If

        If b Then Me.Close()
    End Sub

    ''' <summary>
    ''' Verifies an existing activation from VerifyMemberBox and TextBox7, with VerifyContactBox
    ''' optional and trimmed.
    ''' </summary>
    Private Sub VerifyCode(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim s As String = AppResources.EmptyText
        Dim b As Boolean = False
        If (VerifyMemberBox.Text = AppResources.EmptyText) Then
            MsgBox(AppResources.MsgFirstFieldEmpty, MsgBoxStyle.Exclamation, AppResources.TitleVerify)
            VerifyMemberBox.Focus()
            Exit Sub
        End If
        If (TextBox7.Text = AppResources.EmptyText) Then
            MsgBox(AppResources.MsgCodeFieldEmpty, MsgBoxStyle.Exclamation, AppResources.TitleVerify)
            TextBox7.Focus()
            Exit Sub
        End If

        s = LicenseActivator.VerifyActivation(VerifyMemberBox.Text, AppState.ProductName, TextBox7.Text, AppState.MachineId, VerifyContactBox.Text.Trim)
        ' Cleared after the call here, unlike the other handlers, so only the Select below can
        ' produce a message; a result matching no case shows nothing and leaves the form open.
        AppState.StatusText = AppResources.EmptyText
        Select Case s
            ' Success sets no status text, so a verified code closes the form silently with no
            ' message box.
            Case AppResources.ResultOk
                b = True
            Case AppResources.VerifyResult1
                AppState.StatusText = AppResources.StatusFirstFieldError
                VerifyMemberBox.Focus()
            Case AppResources.VerifyResult2
                AppState.StatusText = AppResources.StatusCloseError
                b = True
            Case AppResources.VerifyResult3
                AppState.StatusText = AppResources.StatusPrefix & AppState.ProductName & AppResources.StatusVerifySuffix
                b = True
            Case AppResources.VerifyResult4
                AppState.StatusText = AppResources.StatusSecondFieldError1
                TextBox7.Focus()
            Case AppResources.VerifyResult5
                AppState.StatusText = AppResources.StatusSecondFieldError2
                TextBox7.Focus()
            Case AppResources.VerifyResult6
                AppState.StatusText = AppResources.StatusLastFieldError1
                ' Last-field results focus TextBox10, although the optional value in this handler
                ' came from VerifyContactBox.
                TextBox10.Focus()
            Case AppResources.VerifyResult7
                AppState.StatusText = AppResources.StatusLastFieldError2
                TextBox10.Focus()
            Case AppResources.VerifyResult8
                AppState.StatusText = AppResources.StatusLastFieldError3
                TextBox10.Focus()
            Case AppResources.VerifyResult9
                AppState.StatusText = AppResources.StatusLastFieldError4
                TextBox10.Focus()
            Case AppResources.VerifyResult10
                AppState.StatusText = AppResources.StatusVerifyCloseNotice
                b = True
        End Select

        If AppState.StatusText.Trim <> AppResources.EmptyText Then
            Dim b1 As MsgBoxStyle = MsgBoxStyle.Exclamation
            Try
                If s = AppResources.ResultOk Then b1 = MsgBoxStyle.Information
            Catch
            End Try
            MsgBox(s & AppResources.ResultSeparator & AppState.StatusText, b1, AppState.ProductName & AppResources.TitleVerifySuffix)
        End If

        ' The form closes on success, on VerifyResult2 or VerifyResult3, and on VerifyResult10;
        ' every other result keeps it open.
        If b Then Me.Close()
    End Sub

End Class
