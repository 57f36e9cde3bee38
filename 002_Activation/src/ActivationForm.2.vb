' Startup logic for a license activation form, run once when the form loads. It reads a date
' separator and a stored install code, works out the data folder, and then reads positional
' command-line arguments into the shared AppState and LicenseActivator fields. One-shot commands
' (check, device, contact, sync, renew, try-activate, key activation, register) each show a status
' panel, call one LicenseActivator method and close the form. Any other command falls to an
' interactive path that loads license info, picks a status code and panel, and writes an encrypted
' request file. That path may end the process through End once the file is written.
Imports myGTOOL

Partial Public Class ActivationForm
    Inherits Form

    ''' <summary>
    ''' Runs on Form.Load. Order matters: folders and AppState values are set before any
    ''' LicenseActivator call reads them, and the command tests come after argument parsing.
    ''' </summary>
    Private Sub HandleStartup(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' The separator is taken as the third character of the stored date format, so a format
            ' such as "dd/MM/yyyy" gives '/'. A missing or shorter value throws at Chars(2), and
            ' the catch falls back to "/".
            AppState.DateFormat = CStr(My.Computer.Registry.GetValue(AppResources.RegistryKeyPath(), AppResources.DateFormatValueName(), AppResources.BlankText()))
            AppState.DateSeparator = AppState.DateFormat.Chars(2)

        Catch ex As Exception
            AppState.DateSeparator = "/"c
        End Try

        ' The required component is checked before any argument is read, so a missing component
        ' triggers the exit call ahead of all activation work.
        Dim Flag_ComCtlsOcx As Boolean = LicenseActivator.CheckRequirement(AppResources.RequiredComponentName())

        If Not Flag_ComCtlsOcx Then ExitApplication(sender, e)

        Try
            ' A read failure is ignored and leaves InstallCode as it was. The interactive path
            ' later replaces a Nothing, blank or short value with the default code.
            AppState.InstallCode = AppState.ReadStoredValue(AppResources.DefaultModuleCode())
        Catch ex As Exception
        End Try

        Dim cmdline_path As Boolean = False
        cmdline_path = LicenseActivator.MatchesAnyToken(AppState.InstallCode, AppState.InstallCode)

        ' GetCommandLineArgs puts the executable path at index 0, so each argument count tested
        ' below is one more than the number of real arguments.
        Dim StartArg As String() = System.Environment.GetCommandLineArgs()
        Dim PathDir As String = System.Windows.Forms.Application.StartupPath
        ' StartupFolder first holds the raw startup path and is overwritten with the stripped form
        ' inside the Try below.
        AppState.StartupFolder = System.Windows.Forms.Application.StartupPath
        Dim resultLine As String
        Try
            ' The path is uppercased before the suffix is removed, and String.Replace is
            ' case-sensitive, so the suffix is stripped only where it matches the uppercase text.
            ' StartupFolder and DataFolder therefore end up in upper case.
            PathDir = System.Windows.Forms.Application.StartupPath.ToUpper.Replace(AppResources.StartupPathSuffix(), AppResources.BlankText())
            AppState.StartupFolder = PathDir
            ' A redirect file in the install root can point the data folder somewhere else.
            ' Without it, the install root itself is the data folder.
            If (My.Computer.FileSystem.FileExists(PathDir & AppResources.RedirectFileName())) Then
                AppState.DataFolder = My.Computer.FileSystem.ReadAllText(PathDir & AppResources.RedirectFileName()).Trim
                ' Only the text before the first argument separator is kept, so content of the
                ' form "X<separator>Y" gives DataFolder "X".
                If (AppState.DataFolder.IndexOf(AppResources.ArgumentSeparator()) > -1) Then AppState.DataFolder = AppState.DataFolder.Substring(0, AppState.DataFolder.IndexOf(AppResources.ArgumentSeparator()))
            Else
                AppState.DataFolder = PathDir
            End If
        Catch ex As Exception
        End Try

        ' Mode 1 is the default, and every accepted argument layout overwrites it from
        ' StartArg(1).
        LicenseActivator.LaunchMode = 1
        resultLine = AppResources.BlankText()
        Try
            ' Twelve elements means eleven positional arguments in a fixed order: mode, product,
            ' output folder, volume serial, year, client, command, installation id, module, user
            ' limit and request token.
            If (StartArg.Length = 12) Then

                ' CInt throws on non-numeric text. The outer catch then shows the
                ' invalid-arguments message and ends the process.
                LicenseActivator.LaunchMode = CInt(StartArg(1))
                AppState.ProductCode = StartArg(2)
                AppState.OutputFolder = StartArg(3)

                Try
                    AppState.VolumeSerial = StartArg(4)
                Catch ex As Exception

                End Try

                Try
                    AppState.FinancialYear = CInt(Val(StartArg(5)))
                Catch ex As Exception
                    AppState.FinancialYear = -1
                End Try

                If AppState.FinancialYear < 2020 Then AppState.FinancialYear = -1
                AppState.ClientId = StartArg(6)
                AppState.Command = StartArg(7)
                AppState.InstallationId = StartArg(8)

                Try
                    AppState.ModuleName = StartArg(9)
                Catch ex As Exception

                End Try

                Try
                    AppState.UserLimit = StartArg(10)
                Catch ex As Exception

                End Try

                Try
                    ' A limit that is not a positive number is cleared. For example, "0" or "abc"
                    ' both have Val <= 0 and become blank.
                    If Val(AppState.UserLimit) <= 0 Then AppState.UserLimit = AppResources.BlankText()
                Catch ex As Exception
                End Try

                AppState.RequestToken = StartArg(11)


            ElseIf (StartArg.Length = 4) Then

                LicenseActivator.LaunchMode = CInt(StartArg(1))

                AppState.Command = StartArg(2)

                ' With four elements, the meaning of StartArg(3) depends on the command. Commands
                ' other than these two parse the mode and command but ignore the last argument.
                Select Case AppState.Command
                    Case AppResources.CheckCommand()
                        AppState.ClientId = StartArg(3)

                    Case AppResources.RenewCommand()
                        AppState.InputFile = StartArg(3)

                End Select


            ElseIf (StartArg.Length = 6) Then

                LicenseActivator.LaunchMode = CInt(StartArg(1))
                AppState.Command = StartArg(2)

                ' With six elements, the three device commands take client, product and device id.
                ' The contact update takes client, email and mobile. Any other command treats
                ' StartArg(3) as both input and source file, with two trimmed extra arguments.
                Select Case AppState.Command
                    Case AppResources.RegisterDeviceCommand(), AppResources.RegisterDeviceAltCommand(), AppResources.VerifyDeviceCommand()
                        AppState.ClientId = StartArg(3)
                        AppState.ProductCode = StartArg(4)
                        AppState.DeviceId = StartArg(5)
                    Case AppResources.UpdateContactCommand()
                        AppState.ClientId = StartArg(3)
                        AppState.ContactEmail = StartArg(4)
                        AppState.ContactMobile = StartArg(5)
                    Case Else
                        AppState.InputFile = StartArg(3)
                        AppState.SourceFile = StartArg(3)
                        AppState.ExtraArgument1 = StartArg(4).Trim
                        AppState.ExtraArgument2 = StartArg(5).Trim
                End Select


            ElseIf (StartArg.Length = 7) Then

                LicenseActivator.LaunchMode = CInt(StartArg(1))
                AppState.Command = StartArg(2)

                ' With seven elements, only key activation and registration read StartArg(3) to
                ' StartArg(6). Other commands here keep only the mode and command.
                Select Case AppState.Command
                    Case AppResources.ActivateKeyCommand()
                        AppState.ProductCode = StartArg(3)
                        AppState.OutputFolder = StartArg(4)
                        AppState.ClientId = StartArg(5)
                        AppState.ActivationKey = StartArg(6)
                    Case AppResources.RegisterCommand()
                        AppState.ProductCode = StartArg(3)
                        AppState.OutputFolder = StartArg(4)
                        AppState.RegistrationData = StartArg(5)
                        AppState.CustomerName = StartArg(6)
                End Select

            Else
                ' Any other argument count opens the help program, and End then stops the process
                ' at once, so none of the code below runs.
                Me.RunExecutable(AppResources.HelpProgramPath(), AppResources.BlankText(), True, AppWinStyle.MaximizedFocus, False)
                End
            End If

        Catch ex As Exception
            ' Reached when a conversion such as CInt on the mode throws. The process ends after
            ' the message.
            MsgBox(AppResources.InvalidArgumentsMessage(), MsgBoxStyle.Exclamation, AppResources.MainProductTitle())
            End

        End Try

        ' Joins every argument after the executable, with a separator after each one, including
        ' the last. For arguments a and b the result is "a<sep>b<sep>".
        For ii As Integer = 1 To StartArg.Length - 1
            Try
                resultLine = resultLine & StartArg(ii)
            Catch ex As Exception
                resultLine = resultLine & AppResources.MissingArgumentText()
            End Try
            resultLine = resultLine & AppResources.ArgumentSeparator()
        Next ii

        Try
            ' Product codes that match none of the three cases leave Label3 with its designer
            ' text, and that text then becomes part of the window title below.
            Select Case AppState.ProductCode
                Case AppResources.MainProductCode()
                    Me.Label3.Text = AppResources.MainProductTitle()
                Case AppResources.SecondProductCode()
                    Me.Label3.Text = AppResources.SecondProductTitle()
                Case AppResources.ThirdProductCode()
                    Me.Label3.Text = AppResources.ThirdProductTitle()
            End Select

        Catch ex As Exception

        End Try

        Try
            Select Case AppState.ModuleName
                Case AppResources.FirstModuleCode() : Me.GetModuleNameLabel.Text = AppResources.FirstModuleTitle()
                Case AppResources.SecondModuleCode() : Me.GetModuleNameLabel.Text = AppResources.SecondModuleTitle()
                Case AppResources.ThirdModuleCode() : Me.GetModuleNameLabel.Text = AppResources.ThirdModuleTitle()
                Case AppResources.DefaultModuleCode() : Me.GetModuleNameLabel.Text = AppResources.DefaultModuleTitle()
            End Select
        Catch ex As Exception

        End Try

        Try
            ' In VB, a Nothing string compares equal to blank, so an output folder that was never
            ' set also gets the default subfolder under DataFolder.
            If AppState.OutputFolder = AppResources.BlankText() Then AppState.OutputFolder = AppState.DataFolder & AppResources.DefaultOutputSubfolder()
        Catch ex As Exception

        End Try

        ' Launch mode 9 sets a special mode caption and adds an extra suffix to the title. Every
        ' other mode only appends the product label after a separator.
        If LicenseActivator.LaunchMode = 9 Then
            LicenseActivator.ModeCaption = AppResources.ModeNineCaption()
            Me.Text = Me.Text & AppResources.TitleSeparator() & Me.Label3.Text & AppResources.ModeNineTitleSuffix()
        Else
            Me.Text = Me.Text & AppResources.TitleSeparator() & Me.Label3.Text
        End If

        ' WorkFolder starts as the output folder. The contact, sync and renew branches repoint it
        ' to the startup path before their calls.
        AppState.WorkFolder = AppState.OutputFolder

        Try
            ' Folder creation errors are swallowed. A folder that cannot be created only shows up
            ' later, when the request file write fails inside its own Try.
            If Not (My.Computer.FileSystem.DirectoryExists(AppState.OutputFolder)) Then My.Computer.FileSystem.CreateDirectory(AppState.OutputFolder)
        Catch ex As Exception

        End Try

        ' These ServicePointManager settings are process-wide. They apply to HTTP web requests
        ' made later in this process.
        System.Net.ServicePointManager.Expect100Continue = True
        System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Ssl3 Or _
                                                          System.Net.SecurityProtocolType.Tls Or _
                                                          System.Net.SecurityProtocolType.Tls11 Or _
                                                          System.Net.SecurityProtocolType.Tls12
        ' flag_CMD stays True only when none of the one-shot command blocks below matched. Each
        ' matching block sets it False and closes the form, so the interactive path is skipped.
        Dim flag_CMD As Boolean = True
        Try
            ' The check command clears the year, shows the client block with the client id and a
            ' checking message, runs validation, then closes.
            If AppState.Command = AppResources.CheckCommand() Then
                AppState.FinancialYear = -1
                flag_CMD = False

                Try
                    Me.GetMembershipNumberLabel.Visible = True
                    Me.GetMembershipNumberLabel.Text = AppState.ClientId.ToString()
                    Me.Label7.Visible = False
                    Me.GetClientBlockPanel.Visible = True
                    Me.GetClientBlockPanel.BringToFront()
                    Me.GetClientVerifyMessageLabel.Text = AppResources.CheckingMessage()
                    Me.GetClientVerifyMessageLabel.Update()
                    ' Only a True result replaces the message with the success text. On False or
                    ' an exception, the checking message stays until the form closes.
                    If LicenseActivator.ValidateLicense() Then
                        Me.GetClientVerifyMessageLabel.Text = AppResources.SuccessMessage()
                        Me.GetClientVerifyMessageLabel.Update()
                    End If

                Catch ex As Exception

                End Try
                ' Close does not leave this method. The later blocks still run their command
                ' tests, but they compare against other command values.
                Me.Close()

            End If
        Catch ex As Exception

        End Try

        Try
            ' VB Or here evaluates all three comparisons. Any of the three device commands enters
            ' this block.
            If AppState.Command = AppResources.RegisterDeviceCommand() Or AppState.Command = AppResources.RegisterDeviceAltCommand() Or AppState.Command = AppResources.VerifyDeviceCommand() Then
                AppState.FinancialYear = -1
                flag_CMD = False

                Try
                    Me.GetMembershipNumberLabel.Visible = True
                    Me.GetMembershipNumberLabel.Text = AppState.ClientId.ToString()
                    Me.Label7.Visible = False
                    Me.GetClientBlockPanel.Visible = True
                    Me.GetClientBlockPanel.BringToFront()
                    ' IIf picks the middle part of the message: the alt text for the alt register
                    ' command, the verify text for the verify command, and the register text
                    ' otherwise. The prefix and suffix wrap whichever part is chosen.
                    Me.GetClientVerifyMessageLabel.Text = AppResources.DeviceMessagePrefix() & IIf(AppState.Command = AppResources.RegisterDeviceAltCommand(), AppResources.DeviceAltMessage(), IIf(AppState.Command = AppResources.VerifyDeviceCommand(), AppResources.DeviceVerifyMessage(), AppResources.DeviceRegisterMessage())) & AppResources.DeviceMessageSuffix()
                    Me.GetClientVerifyMessageLabel.Update()
                    Dim SmartBurnIt As Boolean = False
                    Select Case AppState.Command
                        Case AppResources.RegisterDeviceCommand()
                            SmartBurnIt = LicenseActivator.RegisterDevice(AppState.DeviceId)
                        Case AppResources.RegisterDeviceAltCommand()
                            SmartBurnIt = LicenseActivator.RegisterDevice(AppState.DeviceId)
                        Case AppResources.VerifyDeviceCommand()
                            SmartBurnIt = LicenseActivator.VerifyDevice(AppState.DeviceId)
                    End Select

                    If SmartBurnIt Then
                        Me.GetClientVerifyMessageLabel.Text = AppResources.SuccessMessage()
                        Me.GetClientVerifyMessageLabel.Update()
                    End If

                Catch ex As Exception

                End Try
                Me.Close()

            End If
        Catch ex As Exception

        End Try

        Try
            ' The contact update keeps the form open for user input when the client fetch
            ' succeeds. It closes only when that fetch fails.
            If AppState.Command = AppResources.UpdateContactCommand() Then
                AppState.FinancialYear = -1
                flag_CMD = False

                Try
                    Me.GetMembershipNumberLabel.Visible = True
                    Me.GetMembershipNumberLabel.Text = AppState.ClientId.ToString()
                    Me.Label7.Visible = True
                    Me.Label7.Text = AppResources.UpdateContactCaption()

                    ' The startup path becomes the work folder for this command in place of the
                    ' output folder.
                    AppState.WorkFolder = System.Windows.Forms.Application.StartupPath
                    ' With both email and mobile blank, nothing is fetched and Close is not
                    ' called, so the form stays open without the contact panel.
                    If AppState.ContactEmail <> AppResources.BlankText() Or AppState.ContactMobile <> AppResources.BlankText() Then
                        If LicenseActivator.FetchClientInfo(AppState.ClientId, AppResources.BlankText(), AppResources.ContactModuleName(), AppResources.BlankText(), AppResources.BlankText()) Then
                            Me.GetContactEmailLabel.Text = AppState.ContactEmail
                            Me.ContactMobileLabel.Text = AppState.ContactMobile
                            Me.GetContactClientIdBox.Text = AppState.ClientId.ToString
                            ' The client id box is locked only when it holds non-blank text, so a
                            ' blank id can still be typed.
                            If Me.GetContactClientIdBox.Text.Trim <> AppResources.BlankText() Then Me.GetContactClientIdBox.Enabled = False
                            Me.GetUpdateContactPanel.Visible = True
                            Me.GetUpdateContactPanel.BringToFront()
                            ' Focus goes to the OTP box, since the email and mobile arrive already
                            ' filled from the arguments.
                            Me.GetContactOtpBox.Focus()
                        Else
                            Me.Close()
                        End If
                    End If
                Catch ex As Exception

                End Try

            End If
        Catch ex As Exception

        End Try


        Try
            ' Sync shows a fixed caption in place of a client id, runs from the startup path, and
            ' closes whether or not ProcessSync succeeds.
            If AppState.Command = AppResources.SyncCommand() Then
                AppState.FinancialYear = -1
                flag_CMD = False

                Try
                    Me.GetMembershipNumberLabel.Visible = True
                    Me.GetMembershipNumberLabel.Text = AppResources.SyncCaption()
                    Me.Label7.Visible = False
                    Me.GetClientBlockPanel.Visible = True
                    Me.GetClientBlockPanel.BringToFront()
                    Me.GetClientVerifyMessageLabel.Text = AppResources.SyncMessage()
                    Me.GetClientVerifyMessageLabel.Update()

                    AppState.WorkFolder = System.Windows.Forms.Application.StartupPath
                    If LicenseActivator.ProcessSync() Then
                        Me.GetClientVerifyMessageLabel.Text = AppResources.CompletedMessage()
                        Me.GetClientVerifyMessageLabel.Update()
                    End If
                Catch ex As Exception

                End Try

                Me.Close()

            End If
        Catch ex As Exception

        End Try

        Try
            ' Renew follows the same pattern as sync: fixed caption, startup path as work folder,
            ' then close after ProcessRenewal whatever its result.
            If AppState.Command = AppResources.RenewCommand() Then
                AppState.FinancialYear = -1
                flag_CMD = False

                Try
                    Me.GetMembershipNumberLabel.Visible = True
                    Me.GetMembershipNumberLabel.Text = AppResources.RenewCaption()
                    Me.Label7.Visible = False
                    Me.GetClientBlockPanel.Visible = True
                    Me.GetClientBlockPanel.BringToFront()
                    Me.GetClientVerifyMessageLabel.Text = AppResources.RenewMessage()
                    Me.GetClientVerifyMessageLabel.Update()

                    AppState.WorkFolder = System.Windows.Forms.Application.StartupPath
                    If LicenseActivator.ProcessRenewal() Then
                        Me.GetClientVerifyMessageLabel.Text = AppResources.CompletedMessage()
                        Me.GetClientVerifyMessageLabel.Update()
                    End If
                Catch ex As Exception

                End Try

                Me.Close()

            End If
        Catch ex As Exception

        End Try


        Try
            ' Try-activate shows the client id and a fixed message, calls TryActivate, then
            ' closes.
            If AppState.Command = AppResources.TryActivateCommand() Then
                AppState.FinancialYear = -1
                flag_CMD = False

                Try
                    Me.GetMembershipNumberLabel.Visible = True
                    Me.GetMembershipNumberLabel.Text = AppState.ClientId.ToString()
                    Me.Label7.Visible = False
                    Me.GetClientBlockPanel.Visible = True
                    Me.GetClientBlockPanel.BringToFront()
                    Me.GetClientVerifyMessageLabel.Text = AppResources.TryActivateMessage()
                    Me.GetClientVerifyMessageLabel.Update()

                    If LicenseActivator.TryActivate() Then
                        Me.GetClientVerifyMessageLabel.Text = AppResources.SuccessMessage()
                        Me.GetClientVerifyMessageLabel.Update()
                    End If

                Catch ex As Exception

                End Try

                Me.Close()

            End If

        Catch ex As Exception

        End Try

        Try
            If AppState.Command = AppResources.ActivateKeyCommand() Then
                AppState.FinancialYear = -1
                flag_CMD = False

                Try
                    Me.GetMembershipNumberLabel.Visible = True
                    Me.GetMembershipNumberLabel.Text = AppState.ClientId.ToString()
                    Me.Label7.Visible = False
                    Me.GetClientBlockPanel.Visible = True
                    Me.GetClientBlockPanel.BringToFront()
                    ' The status text shows the activation key passed on the command line, after a
                    ' fixed prefix.
                    Me.GetClientVerifyMessageLabel.Text = AppResources.ActivationKeyMessage() & AppState.ActivationKey
                    Me.GetClientVerifyMessageLabel.Update()

                    If Not LicenseActivator.ActivateWithKey(AppState.ClientId, AppState.ProductCode, AppState.ActivationKey) Then
                        Me.GetClientVerifyMessageLabel.Text = AppResources.SuccessMessage()
                        Me.GetClientVerifyMessageLabel.Update()
                    End If

                Catch ex As Exception

                End Try

                Me.Close()

            End If

        Catch ex As Exception

        End Try


        Try
            ' Registration shows the customer name from the arguments in Label7 and submits the
            ' raw registration data string as given.
            If AppState.Command = AppResources.RegisterCommand() Then
                AppState.FinancialYear = -1
                flag_CMD = False

                Try
                    Me.GetMembershipNumberLabel.Visible = True
                    Me.GetMembershipNumberLabel.Text = AppResources.RegisterCaption()
                    Me.Label7.Visible = True
                    Me.Label7.Text = AppState.CustomerName
                    Me.GetClientBlockPanel.Visible = True
                    Me.GetClientBlockPanel.BringToFront()
                    Me.GetClientVerifyMessageLabel.Text = AppResources.RegisterMessage()
                    Me.GetClientVerifyMessageLabel.Update()

                    If LicenseActivator.SubmitRegistrationData(AppState.RegistrationData) Then
                        Me.GetClientVerifyMessageLabel.Text = AppResources.RegisterSuccessMessage()
                        Me.GetClientVerifyMessageLabel.Update()
                    End If

                Catch ex As Exception

                End Try

                Me.Close()

            End If

        Catch ex As Exception

        End Try

        ' The interactive path runs only when no one-shot command matched. It ends in a status
        ' code, a request file and possibly process exit.
        If flag_CMD Then

            Try
                ' The install code is normalized. Nothing, blank, or fewer than six characters
                ' (for example "12345") becomes the default code, while "123456" is kept.
                If IsNothing(AppState.InstallCode) Then
                    AppState.InstallCode = AppResources.DefaultInstallCode()
                ElseIf AppState.InstallCode = AppResources.BlankText() Then
                    AppState.InstallCode = AppResources.DefaultInstallCode()
                Else
                    If AppState.InstallCode.Length < 6 Then
                        AppState.InstallCode = AppResources.DefaultInstallCode()
                    End If

                End If
            Catch ex As Exception

            End Try

            ' A year of -1 still produces a folder name, ending in "-1" after the prefix.
            AppState.YearFolder = AppState.DataFolder & AppResources.YearFolderPrefix() & CStr(AppState.FinancialYear)

            Dim CI_CMD_burn As Integer = 0
            Dim CI_CMD_txt As String = AppResources.BlankText()

            ' All four file names share one form: prefix, lowercased product code, then a suffix
            ' that differs per file kind.
            AppState.LicenseFileName = AppResources.FilePrefix() & AppState.ProductCode.ToLower & AppResources.LicenseFileSuffix()
            AppState.RequestFileName = AppResources.FilePrefix() & AppState.ProductCode.ToLower & AppResources.RequestFileSuffix()
            AppState.ResponseFileName = AppResources.FilePrefix() & AppState.ProductCode.ToLower & AppResources.ResponseFileSuffix()
            AppState.BackupFileName = AppResources.FilePrefix() & AppState.ProductCode.ToLower & AppResources.BackupFileSuffix()
            ' The dated name uses the last two digits of the year, then the two-digit day, then
            ' the two-digit month. Padleft turns a single-digit day or month such as 7 into "07".
            AppState.DatedFileName = AppResources.FilePrefix() & AppState.ProductCode.ToLower & Mid(CStr(Now.Year), 3, 2) & StrTool.Padleft(CStr(Now.Day), 2, "0"c) & StrTool.Padleft(CStr(Now.Month), 2, "0"c) & AppResources.LicenseFileSuffix()

            If AppState.ClientId <> AppResources.BlankText() Or AppState.RequestToken <> AppResources.BlankText() Then
                If LicenseActivator.LoadLicenseInfo(AppState.ClientId, AppState.ProductCode, AppState.InstallCode, AppState.RequestToken) Then
                    Me.GetMembershipNumberLabel.Visible = True
                    Me.Label7.Visible = True
                    Me.GetMembershipNumberLabel.Text = AppState.ClientId.ToString()
                    Me.Label7.Text = AppState.CustomerName

                    ' CI_CMD_burn records the outcome written to the request file: 1 already
                    ' active, 2 serial mismatch, 3 installation mismatch, 4 new activation, 5
                    ' service, 6 upgrade, 7 activation needed, 8 client id needed, 0 undecided.
                    Select Case AppState.Command
                        Case AppResources.ActivateCommand()
                            ' LicenseFields(0) holds the status and LicenseFields(1) the license
                            ' type. An active license is then checked against the serial list in
                            ' field 6 and the installation id in field 2.
                            If AppState.LicenseFields(0) = AppResources.ActiveStatus() Then
                                If AppState.LicenseFields(1) = AppResources.ModuleCommand() Then
                                    If Not LicenseActivator.MatchesAnyToken(AppState.VolumeSerial, AppState.LicenseFields(6)) Then
                                        CI_CMD_burn = 2
                                        CI_CMD_txt = AppResources.SerialMismatchMessage()
                                    ElseIf AppState.LicenseFields(2) <> AppState.InstallationId And AppState.InstallationId <> AppResources.BlankText() Then
                                        CI_CMD_burn = 3
                                        CI_CMD_txt = AppResources.InstallationMismatchMessage()
                                    Else
                                        CI_CMD_burn = 1
                                        CI_CMD_txt = AppResources.AlreadyActivatedMessage()
                                    End If
                                ElseIf AppState.LicenseFields(1) = AppResources.TrialLicenseType() Then
                                    If LicenseActivator.FetchClientInfo(AppState.ClientId, AppState.ProductCode, AppResources.ModuleCommand(), AppResources.BlankText(), AppResources.BlankText()) Then
                                        Me.Label22.Visible = True
                                        CI_CMD_burn = 7
                                        CI_CMD_txt = AppResources.ActivationRequiredMessage()
                                        Me.Panel1.Visible = True
                                        Me.Panel1.BringToFront()
                                        Me.TextBox1.Text = AppState.ClientId
                                        Me.TextBox1.Enabled = False
                                        Me.TextBox2.Focus()
                                    End If
                                ElseIf AppState.LicenseFields(1) = AppResources.ServiceCommand() Then
                                    If LicenseActivator.FetchClientInfo(AppState.ClientId, AppState.ProductCode, AppResources.ServiceCommand(), AppResources.BlankText(), AppResources.BlankText()) Then
                                        Me.Label20.Visible = True
                                        CI_CMD_burn = 6
                                        CI_CMD_txt = AppResources.UpgradeRequiredMessage()
                                        Me.Panel2.Visible = True
                                        Me.Panel2.BringToFront()
                                        Me.TextBox5.Text = AppState.ClientId
                                        Me.TextBox5.Enabled = False
                                        Me.TextBox3.Focus()
                                    End If
                                ElseIf AppState.LicenseFields(1) = AppResources.UpgradeLicenseType() Or AppState.LicenseFields(1) = AppResources.UpgradeAltLicenseType() Then
                                    If LicenseActivator.FetchClientInfo(AppState.ClientId, AppState.ProductCode, AppResources.UpgradeCommand(), AppResources.BlankText(), AppResources.BlankText()) Then
                                        Me.Label20.Visible = True
                                        CI_CMD_burn = 6
                                        CI_CMD_txt = AppResources.UpgradeRequiredMessage()
                                        Me.Panel2.Visible = True
                                        Me.Label4.Text = AppResources.UpgradeInstruction()
                                        Me.Label4.Update()
                                        Me.Panel2.BringToFront()
                                        Me.TextBox5.Text = AppState.ClientId
                                        Me.TextBox5.Enabled = False
                                        Me.TextBox3.Focus()
                                    End If
                                End If
                            Else
                                ' A license that is not active is treated as a new activation
                                ' (status 4) and uses the same Panel1 entry form as the trial
                                ' case.
                                If LicenseActivator.FetchClientInfo(AppState.ClientId, AppState.ProductCode, AppResources.ModuleCommand(), AppResources.BlankText(), AppResources.BlankText()) Then
                                    Me.Label22.Visible = True
                                    CI_CMD_burn = 4
                                    CI_CMD_txt = AppResources.NewActivationMessage()
                                    Me.Panel1.Visible = True
                                    Me.Panel1.BringToFront()
                                    Me.TextBox1.Text = AppState.ClientId
                                    Me.TextBox1.Enabled = False
                                    Me.TextBox2.Focus()
                                End If
                            End If

                        Case AppResources.ServiceCommand()
                            ' Service and upgrade commands pass the command itself as the fetch
                            ' mode, and no module or year.
                            If LicenseActivator.FetchClientInfo(AppState.ClientId, AppState.ProductCode, AppState.Command, AppResources.BlankText(), AppResources.BlankText()) Then
                                Me.Label20.Visible = True
                                CI_CMD_burn = 5
                                CI_CMD_txt = AppResources.ServiceActivationMessage()
                                Me.Panel3.Visible = True
                                Me.Panel3.BringToFront()
                                Me.ServiceClientIdBox.Text = AppState.ClientId
                                Me.ServiceClientIdBox.Enabled = False
                                Me.TextBox11.Focus()
                            End If

                        Case AppResources.UpgradeCommand(), AppResources.UpgradeAltCommand()
                            If LicenseActivator.FetchClientInfo(AppState.ClientId, AppState.ProductCode, AppState.Command, AppResources.BlankText(), AppResources.BlankText()) Then
                                Me.Label19.Visible = True
                                CI_CMD_burn = 6
                                CI_CMD_txt = AppResources.UpgradeRequiredMessage()
                                Me.Panel2.Visible = True
                                ' The upgrade instruction is added only when the loaded license is
                                ' one of the upgrade types, so other license types see the default
                                ' Label4 text.
                                If AppState.LicenseFields(1) = AppResources.UpgradeLicenseType() Or AppState.LicenseFields(1) = AppResources.UpgradeAltLicenseType() Then
                                    Me.Label4.Text = AppResources.UpgradeInstruction()
                                    Me.Label4.Update()
                                End If
                                Me.Panel2.BringToFront()
                                Me.TextBox5.Text = AppState.ClientId
                                Me.TextBox5.Enabled = False
                                Me.TextBox3.Focus()
                            End If

                        Case AppResources.ModuleCommand()
                            ' The year goes to the fetch as text, so the "no year" value is sent
                            ' as "-1".
                            If LicenseActivator.FetchClientInfo(AppState.ClientId, AppState.ProductCode, AppState.Command, AppState.ModuleName, CStr(AppState.FinancialYear)) Then
                                ' The main product with a named module uses the module activation
                                ' panel. Every other product, or a blank module, uses Panel1.
                                If AppState.ProductCode = AppResources.MainProductCode() And AppState.ModuleName <> AppResources.BlankText() Then
                                    Me.ModuleTitleLabel.Visible = True
                                    If AppState.FinancialYear > 2000 Then
                                        CI_CMD_burn = 7
                                        CI_CMD_txt = AppResources.ModuleYearMessage() & AppState.FinancialYear.ToString()
                                        Me.GetModuleActivationHintLabel.Text = AppResources.ActivationKeyHint()
                                        Me.GetActivationKeyHintLabel.Text &= AppResources.ActivationKeyHintSuffix()
                                        Me.ModuleYearLabel.Visible = True
                                        If AppState.ModuleName = AppResources.SecondModuleCode() Then
                                            ' The label shows the year and the last two digits of
                                            ' the next year. For 2023, Mid("2024", 3, 2) gives
                                            ' "24", so the label reads prefix, "2023", separator,
                                            ' "24". Only the second module uses
                                            ' FinancialYearPrefix; other modules use the alternate
                                            ' prefix.
                                            Me.ModuleYearLabel.Text = AppResources.FinancialYearPrefix() & CStr(AppState.FinancialYear) & AppResources.FinancialYearSeparator() & Mid(CStr(AppState.FinancialYear + 1), 3, 2)
                                        Else
                                            Me.ModuleYearLabel.Text = AppResources.AlternateYearPrefix() & CStr(AppState.FinancialYear) & AppResources.FinancialYearSeparator() & Mid(CStr(AppState.FinancialYear + 1), 3, 2)
                                        End If
                                    Else
                                        CI_CMD_burn = 7
                                        CI_CMD_txt = AppResources.ModuleActivationMessage()
                                        Me.ModuleYearLabel.Text = AppResources.BlankText()
                                        Me.ModuleYearLabel.Visible = False
                                    End If
                                    Me.GetModuleActivationPanel.Visible = True
                                    Me.GetModuleActivationPanel.BringToFront()
                                    Me.GetModuleClientIdBox.Text = AppState.ClientId
                                    Me.GetModuleClientIdBox.Enabled = False
                                    Me.GetModuleActivationKeyBox.Focus()
                                Else
                                    If AppState.FinancialYear > 2000 Then
                                        CI_CMD_burn = 7
                                        CI_CMD_txt = AppResources.StandardYearMessage() & AppState.FinancialYear.ToString()
                                        Me.Label11.Text = AppResources.ActivationKeyHint()
                                        Me.Label2.Text &= AppResources.ActivationKeyHintSuffix()
                                        Me.GetFinancialYearLabel.Visible = True
                                        ' Uses the same year layout as the module label: prefix,
                                        ' year, separator, and the next year's last two digits.
                                        Me.GetFinancialYearLabel.Text = AppResources.FinancialYearPrefix() & CStr(AppState.FinancialYear) & AppResources.FinancialYearSeparator() & Mid(CStr(AppState.FinancialYear + 1), 3, 2)
                                    Else
                                        CI_CMD_burn = 7
                                        CI_CMD_txt = AppResources.StandardActivationMessage()
                                        Me.ModuleYearLabel.Text = AppResources.BlankText()
                                        Me.ModuleYearLabel.Visible = False
                                    End If
                                    Me.Label22.Visible = True
                                    Me.Panel1.Visible = True
                                    Me.Panel1.BringToFront()
                                    Me.TextBox1.Text = AppState.ClientId
                                    Me.TextBox1.Enabled = False
                                    Me.TextBox2.Focus()
                                End If
                            End If

                        Case AppResources.ExtraCommand()
                            ' The extra command opens Panel4 with the client id locked and status
                            ' 7 when the fetch succeeds.
                            If LicenseActivator.FetchClientInfo(AppState.ClientId, AppState.ProductCode, AppState.Command, AppResources.BlankText(), AppResources.BlankText()) Then
                                Me.ExtraTitleLabel.Visible = True
                                CI_CMD_burn = 7
                                CI_CMD_txt = AppResources.ExtraActivationMessage()
                                Me.Panel4.Visible = True
                                Me.Panel4.BringToFront()
                                Me.ExtraClientIdBox.Text = AppState.ClientId
                                Me.ExtraClientIdBox.Enabled = False
                                Me.TextBox7.Focus()
                            End If

                    End Select
                Else
                    ' LoadLicenseInfo failed, so status 8 asks for a client id on Panel5,
                    ' prefilled with the id given on the command line.
                    Me.GetMembershipNumberLabel.Text = AppResources.BlankText()
                    Me.Label7.Text = AppResources.BlankText()
                    CI_CMD_burn = 8
                    CI_CMD_txt = AppResources.ClientIdRequiredMessage()
                    Me.Panel5.Visible = True
                    Me.Panel5.BringToFront()
                    Me.TextBox9.Text = AppState.ClientId
                    Me.TextBox9.Focus()
                End If

            ElseIf AppState.Command = AppResources.ActivateCommand() Then
                Me.GetMembershipNumberLabel.Text = AppResources.BlankText()
                Me.Label7.Text = AppResources.BlankText()
                CI_CMD_burn = 8
                CI_CMD_txt = AppResources.ClientIdRequiredMessage()
                Me.Panel5.Visible = True
                Me.Panel5.BringToFront()
                Me.TextBox9.Focus()

            ElseIf AppState.Command = AppResources.ServiceCommand() Then
                Me.Label20.Visible = True
                CI_CMD_burn = 5
                CI_CMD_txt = AppResources.ServiceActivationMessage()
                Me.Panel3.Visible = True
                Me.Panel3.BringToFront()
                Me.Button10.Text = AppResources.ServiceButtonCaption()
                Me.ServiceClientIdBox.Enabled = True
                Me.ServiceClientIdBox.Text = AppResources.BlankText()
                Me.ServiceClientIdBox.Focus()

            Else
                Me.GetMembershipNumberLabel.Text = AppResources.BlankText()
                Me.Label7.Text = AppResources.BlankText()
                ' Any other command fetches under the module mode with whatever client id is set,
                ' and shows Panel1 with status 7 on success.
                If LicenseActivator.FetchClientInfo(AppState.ClientId, AppState.ProductCode, AppResources.ModuleCommand(), AppResources.BlankText(), AppResources.BlankText()) Then
                    Me.Label22.Visible = True
                    CI_CMD_burn = 7
                    CI_CMD_txt = AppResources.ActivationRequiredMessage()
                    Me.Panel1.Visible = True
                    Me.Panel1.BringToFront()
                    Me.TextBox1.Focus()
                End If
            End If

            Try
                ' The request file lives in WorkFolder, named from the lowercased product code.
                ' The plain-text copy sits beside it with a different suffix.
                Dim requestPath As String = AppState.WorkFolder & AppResources.PathSeparator() & AppState.ProductCode.ToLower & AppResources.RequestFileSuffix()
                Dim plainRequestPath As String = AppState.WorkFolder & AppResources.PathSeparator() & AppState.ProductCode.ToLower & AppResources.PlainRequestSuffix()
                ' Status line layout: code, status separator, message, message separator, trimmed
                ' install code, code separator, volume serial. Status 2 with serial S gives
                ' "2<s>message<m>code<c>S".
                resultLine = CI_CMD_burn.ToString() & AppResources.StatusSeparator() & CI_CMD_txt & AppResources.MessageSeparator() & AppState.InstallCode.ToString().Trim & AppResources.CodeSeparator() & AppState.VolumeSerial

                Try
                    ' The old request file is removed first. Because WriteAllText with append
                    ' False overwrites anyway, a failed delete is harmless.
                    If My.Computer.FileSystem.FileExists(requestPath) Then My.Computer.FileSystem.DeleteFile(requestPath)
                Catch ex As Exception
                End Try

                ' Load blocks the UI thread for two seconds here, between the delete and the
                ' write.
                System.Threading.Thread.Sleep(2000)
                ' Only the encrypted form is written unless SavePlainRequest is set, in which case
                ' the same line is also saved unencrypted.
                My.Computer.FileSystem.WriteAllText(requestPath, LicenseActivator.EncryptText(resultLine), False)
                If AppState.SavePlainRequest Then My.Computer.FileSystem.WriteAllText(plainRequestPath, resultLine, False)
            Catch ex As Exception
            End Try

            ' Already activated under the activate command ends the process silently, after the
            ' request file has been written.
            If CI_CMD_burn = 1 And AppState.Command = AppResources.ActivateCommand() Then
                End
            ElseIf CI_CMD_burn = 2 Or CI_CMD_burn = 3 Or Not (CI_CMD_burn = 8) And AppState.Command = AppResources.ActivateCommand() Then
                MsgBox(CI_CMD_txt, MsgBoxStyle.Exclamation, AppResources.ActivateCommand())
                End
            End If

            ' When no status was decided and a pending command is set, the process ends without
            ' showing the form.
            If CI_CMD_burn = 0 And AppState.PendingCommand <> AppResources.BlankText() Then End
        End If

    End Sub
End Class
