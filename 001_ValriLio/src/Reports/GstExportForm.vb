' Presents a finished export file and lets the user open its folder, view it, save a copy
' elsewhere or email it. Load reads the public fields, so the caller sets them before the form is
' shown. With _isSuccessView set, Load opens straight into the email panel. Otherwise, when _mode
' is 0, it shows the file panel and records the file's extension, which the view and copy handlers
' compare against. Keyboard shortcuts call the same click handlers as the buttons, and closing
' re-enables the consignment search form when _activeFormId is 1002.
Imports App.Forms
Imports Localization

Namespace Reports
Public Class GstExportForm

    Public _actionCode As Int32
    Public Const DefaultMode As Int32 = 0
    Public _mode As Int32 = 0
    Public _filePath As String = ""
    Public _reportTitle As String = ""
    ''' <summary>
    ''' Starts at -1; only the value 1002 causes any action when the form closes.
    ''' </summary>
    Public _activeFormId As Int32 = -1
    ''' <summary>
    ''' Filled only by Load in mode 0, as the upper-cased extension including its leading dot.
    ''' </summary>
    Public _fileExtension As String = ""
    ''' <summary>
    ''' When True, Load shows the email panel instead of the file panel, and the email Back button
    ''' closes the whole form.
    ''' </summary>
    Public _isSuccessView As Boolean = False
    Public _defaultReference As String = ""
    Public _pendingValue As String = ""
    Public _lastStatus As String = ""

#Region "Form Events"

    Private Sub GstExportForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If _activeFormId = 1002 Then
            My.Forms.w1002SearchConsignment.Enabled = True
            My.Forms.w1002SearchConsignment.BringToFront()
        End If
    End Sub

    Private Sub GstExportForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' And binds tighter than Or, so this reads (Alt+F4) Or Escape; a plain F4 falls through to
        ' the view branch below. Only this branch marks the key as handled.
        If (e.Alt = True And e.KeyCode = Keys.F4 Or e.KeyCode = Keys.Escape) Then
            e.Handled = True
            btnClose_Click(sender, e)
        ElseIf e.KeyCode = Keys.F2 Then
            btnExplorerXml_Click(sender, e)
        ElseIf e.KeyCode = Keys.F7 Then
            btnCallWebsite_Click(sender, e)
        ElseIf e.KeyCode = Keys.F4 Then
            btnXview_Click(sender, e)
        ElseIf e.KeyCode = Keys.F3 Then
            btnXcopy_Click(sender, e)
        End If
    End Sub

    Private Sub GstExportForm_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' The form stays hidden while it is scaled and its panels are chosen, and MyBase.Show at
        ' the end makes it visible again.
        Me.Hide()
        ScreenScaler.ScaleForm(Me, True)
        If _isSuccessView Then
            pnlXlsSuccess.Visible = False
            PnlEmail.Visible = True
            PnlEmail.BringToFront()
            ' Without a configured sender the email panel cannot be used, so the form warns and
            ' closes.
            If MailModule.SmtpUser.Trim = "" Then
                MsgBox(StringTable.LookupString16616(), MsgBoxStyle.Exclamation)
                Me.Close()
            Else
                txtFrom.Text = MailModule.SmtpUser
                Try
                    ' A missing or unconvertible stored CC setting is ignored, and the CC box
                    ' keeps its current text.
                    TxtCC.Text = CStr(DataHelpers.SettingsStore(DataHelpers.EmailSettingKey))
                Catch
                End Try
                TxtEmailSub.Text = StringTable.LookupString16617()
                TxtEmailDesc.Text = StringTable.LookupString16618()
                TxtAttach.Text = _defaultReference
                PnlEmail.BringToFront()
                PnlEmail.Visible = True
                TxtCC.Focus()
            End If
        Else
            If _mode = 0 Then
                pnlXlsSuccess.Visible = True
                pnlXlsSuccess.BringToFront()
                LblGSTRNo.Text = _reportTitle
                LblXmlTitle.Text = _filePath
                ' For a path such as C:\out\r.xml this yields ".XML".
                _fileExtension = My.Computer.FileSystem.GetFileInfo(_filePath).Extension.ToUpper()
            End If
        End If
        MyBase.Show()


    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Close acts as a back step first: if the email panel is open it is hidden, and a second
        ' press closes the form.
        If Me.PnlEmail.Visible Then
            Me.PnlEmail.Visible = False
        Else
            Me.Close()
        End If
    End Sub

    Private Sub btnExplorerXml_Click(sender As Object, e As System.EventArgs) Handles BtnExploreXml.Click
        Try
            If My.Computer.FileSystem.FileExists(_filePath) Then
                ' Builds a shell command from two table strings around the file's folder and runs
                ' it without focus; any exception is swallowed.
                Call Shell(StringTable.LookupString16619() & My.Computer.FileSystem.GetFileInfo(_filePath).DirectoryName & StringTable.LazyString1976(), AppWinStyle.NormalNoFocus)
            Else
                MsgBox(StringTable.GetString10333(), MsgBoxStyle.Information)
            End If
        Catch
        End Try
    End Sub

    Private Sub btnXview_Click(sender As Object, e As System.EventArgs) Handles btnXview.Click
        If My.Computer.FileSystem.FileExists(_filePath) Then
            ' Only the second group of extensions is handed to RunProgram; the first group and any
            ' other extension produce no action.
            If _fileExtension = StringTable.LookupString16620() Or _fileExtension = StringTable.LookupString16621() Then
            ElseIf _fileExtension = StringTable.GetString13841() Or _fileExtension = StringTable.LookupString16622() Or _fileExtension = StringTable.LookupString16623() Then
                Call DataHelpers.RunProgram(_filePath)
            End If
        End If
    End Sub

    Private Sub btnXcopy_Click(sender As Object, e As System.EventArgs) Handles btnXcopy.Click
        Try
            Using dlgSave As New SaveFileDialog
            dlgSave.Title = StringTable.LookupString16624()
            dlgSave.DefaultExt = StringTable.LookupString16625()
            ' Picks the save filter by extension; an unmatched extension leaves the filter unset.
            Select Case _fileExtension
                Case StringTable.LookupString16620()
                    dlgSave.Filter = StringTable.LookupString16626()
                Case StringTable.LookupString16621()
                    dlgSave.Filter = StringTable.LookupString16627()
                Case StringTable.GetString13841()
                    dlgSave.Filter = StringTable.LookupString16628()
                Case StringTable.LookupString16622()
                    dlgSave.Filter = StringTable.LookupString16629()
                Case StringTable.LookupString16623()
                    dlgSave.Filter = StringTable.LookupString16630()
            End Select
            ' GetDriveInfo returns the drive root, so for C:\out\r.xml the dialog starts at "C:\",
            ' not in the file's own folder.
            dlgSave.InitialDirectory = My.Computer.FileSystem.GetDriveInfo(_filePath).Name
            dlgSave.FileName = My.Computer.FileSystem.GetFileInfo(_filePath).Name
            dlgSave.FilterIndex = 1
            If dlgSave.ShowDialog() = DialogResult.OK Then
                ' An existing file at the target is overwritten. Any failure is reported by the
                ' Catch below.
                My.Computer.FileSystem.CopyFile(_filePath, dlgSave.FileName, True)
                ' The confirmation appears only if the target file exists after the copy.
                If My.Computer.FileSystem.FileExists(dlgSave.FileName) Then
                    MsgBox(StringTable.LookupString16631() & dlgSave.FileName, MsgBoxStyle.Information)
                End If
            End If
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub btnCallWebsite_Click(sender As Object, e As System.EventArgs) Handles btnCallWebsite.Click
        DataHelpers.LaunchFile(StringTable.LookupString16632(), DataHelpers.LaunchArguments, AppWinStyle.NormalNoFocus)
    End Sub

    Private Sub BtnHelp_Click(sender As Object, e As System.EventArgs) Handles BtnHelp.Click
        ' This form stays disabled while help is open; nothing in this class enables it again.
        Me.Enabled = False
        My.Forms.w1024HelpForm.Show()
    End Sub

    'Attachment Mail Sender Coding
    Private Sub BtnEmailBack_Click(sender As Object, e As System.EventArgs) Handles BtnEmailBack.Click
        ' In the success view the email panel is the form's only content, so Back closes the form;
        ' otherwise it returns to the file panel.
        If _isSuccessView Then
            Me.Close()
        Else
            PnlEmail.Visible = False
        End If
    End Sub

    Private Sub BtnSendMail_Click(sender As Object, e As System.EventArgs) Handles BtnSendMail.Click
        ' The fields are passed exactly as entered, with no checks here.
        MailModule.SendMail(TxtCC.Text, TxtAttach.Text, TxtEmailSub.Text, TxtEmailDesc.Text, True, "")
    End Sub

    Public Sub OnEmailButtonClick(sender As Object, e As System.EventArgs) Handles btnEMail.Click
        If MailModule.SmtpUser.Trim = "" Then
            MsgBox(StringTable.LookupString16616(), MsgBoxStyle.Exclamation)
        Else
            txtFrom.Text = MailModule.SmtpUser
            Try
                TxtCC.Text = CStr(DataHelpers.SettingsStore(DataHelpers.EmailSettingKey))
            Catch
            End Try
            TxtEmailSub.Text = StringTable.CachedString434()
            TxtEmailDesc.Text = ""
            ' Attaches the path shown on the file panel, which Load sets from _filePath only in
            ' mode 0.
            TxtAttach.Text = LblXmlTitle.Text
            PnlEmail.BringToFront()
            PnlEmail.Visible = True
            TxtCC.Focus()
        End If
    End Sub

#End Region

End Class
End Namespace
