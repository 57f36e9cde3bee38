' Implements a payment-details entry form that reloads earlier entries, validates them and saves
' them. On load, fields are filled from a saved data file, or from a CSV fallback when that file
' is absent. Each submitted field is encoded and joined into one record string. That record is
' written to a main file plus up to five backups. NowSavingVariable then fills RecordWriter with
' the values, attaches the proof document, a rendered report and a signature file, and runs a
' command. BuildReportText fills a template through ReportHelpers, and ReportHelpers.OutputBuffer
' and PrefixText are shared across these steps.
Imports System.IO
Imports App.Forms
Imports Localization

Namespace DataEntry
Public Class BankDetailsForm
    ''' <summary>
    ''' The five backup names and DataFileName all receive the identical record string in
    ''' SubmitButton_Click; each write can be skipped through its own DataHelpers.SkipWrite flag.
    ''' </summary>
    Private BackupFileName5 As String = StringTable.LazyString26066()
    Private BackupFileName4 As String = StringTable.LazyString26067()
    Private BackupFileName3 As String = StringTable.LazyString26068()
    Private BackupFileName2 As String = StringTable.LazyString26069()
    Private BackupFileName1 As String = StringTable.LazyString26070()
    Private DataFileName As String = StringTable.LazyString26071()

    Private Sub BankDetailsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim sFront As String = ""
        Dim sAdd As String = ""

        ScreenScaler.ScaleForm(Me, True)

        SrNoTextBox.Text = StatusFiles.SecondaryText

        ' Today's date is only a default; the saved date read further down replaces it when the
        ' data file loads.
        PayDatePicker.Text = DateHelper.FormatDate(Now.Date, True)

        Me.Text = StringTable.LazyString26103() + MainScreen.UserLabel.Text.ToUpper() + StringTable.TitleSuffix()

        If My.Computer.FileSystem.FileExists(DataHelpers.DataFolder + StringTable.GetString1043() + DataFileName) Then
            Try
                ' Every line is decoded before use, so the indices below refer to decoded lines.
                Dim str() As String = System.IO.File.ReadAllLines(DataHelpers.DataFolder + StringTable.GetString1043() + DataFileName)
                Dim ctrlIndex As Integer
                For i As Integer = 0 To str.Length - 1
                    str(i) = SecurityTools.Decode(str(i))
                Next

                ctrlIndex = 0
                sFront = str(ctrlIndex)
                ctrlIndex += 1
                sAdd = str(ctrlIndex)
                ctrlIndex += 1

                ContactPersonTextBox.Text = str(ctrlIndex)
                ctrlIndex += 1

                MobileTextBox.Text = str(ctrlIndex)

                ctrlIndex += 1
                EmailTextBox.Text = str(ctrlIndex)


                ' The cursor jumps to 11 rather than continuing. SubmitButton_Click writes nine
                ' fields, then two bare separators, then the pay date as the twelfth field, so 11
                ' is where the date sits when each separator ends one line.
                ctrlIndex = 11
                PayDatePicker.Text = str(ctrlIndex)
                ctrlIndex += 1
                TransactionTypeComboBox.Text = str(ctrlIndex)
                ctrlIndex += 1
                AmountTextBox.Text = str(ctrlIndex)

                ctrlIndex += 1
                RefNoTextBox.Text = str(ctrlIndex)
                ctrlIndex += 1
                BankTextBox.Text = str(ctrlIndex)
                ctrlIndex += 1
                PathTextBox.Text = str(ctrlIndex)
                ctrlIndex += 1
                GstinTextBox.Text = str(ctrlIndex)
                ' A file with too few lines throws out of range here. That error is swallowed, so
                ' controls set before the failure keep their loaded values and the rest keep their
                ' defaults.
                ctrlIndex += 1
            Catch

            End Try
        Else
            ' Reached only when the data file is absent, so a previously saved entry always wins
            ' over the CSV values.
            IsCsvExist()
        End If

        Me.CenterToScreen()
        ' Navigates the embedded browser to a local file in the data folder rather than a web
        ' address.
        WebBrowser.Navigate(DataHelpers.DataFolder + StringTable.LazyString26104())

    End Sub

    ''' <summary>
    ''' Picks the primary CSV in the data folder, or else the archive copy. If neither exists, AA
    ''' stays empty, ReadAllLines throws, and the catch leaves the form unchanged.
    ''' </summary>
    Private Sub IsCsvExist()
        Dim AA As String = ""
        If My.Computer.FileSystem.FileExists(DataHelpers.DataFolder + StringTable.PrimaryCsvPath()) = True Then
            AA = DataHelpers.DataFolder + StringTable.PrimaryCsvPath()
        Else
            If My.Computer.FileSystem.FileExists(DataHelpers.ArchiveRoot + StringTable.GetCachedText12733()) = True Then
                AA = DataHelpers.ArchiveRoot + StringTable.GetCachedText12733()
            End If
        End If

        Try
            Dim str() As String = System.IO.File.ReadAllLines(AA)

            ContactPersonTextBox.Text = SecurityTools.Decode(str(3))
            EmailTextBox.Text = SecurityTools.Decode(str(11))
            MobileTextBox.Text = SecurityTools.Decode(str(12))
            GstinTextBox.Text = SecurityTools.Decode(str(29))

        Catch

        End Try

    End Sub
    Private Sub FirstButton_Click(sender As Object, e As EventArgs) Handles FirstButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks run without stopping at the first failure, so every problem shows its own message box
    ''' and focus ends on the last failing control; B09 collects the overall result.
    ''' </summary>
    Private Sub SubmitButton_Click(sender As Object, e As EventArgs) Handles SubmitButton.Click
        '
        Dim B09 As Boolean = True

        '-----------------------------------------------------------------------------------------------
        If DataHelpers.ValidateRequired(RefNoTextBox, "PLEASE ENTER THE REF NO OR PROOF NO (ON PROOF)") = False Then B09 = False
        If DataHelpers.ValidateRequired(AmountTextBox, "PLEASE ENTER THE PAYMENT AMMOUNT") = False Then B09 = False
        If DataHelpers.ValidateRequired(ContactPersonTextBox, "PLEASE ENTER THE BANK NAME") = False Then B09 = False
        If DataHelpers.ValidateRequired(MobileTextBox, StringTable.CachedString25729()) = False Then B09 = False
        '-----------------------------------------------------------------------------------------------
        If DateHelper.IsBlankDateValue(PayDatePicker.Text) Then
            MsgBox("PLEASE ENTER THE PAYMENT DATE.", MsgBoxStyle.Information)
            PayDatePicker.Focus()
            B09 = False
        End If

        If TransactionTypeComboBox.Text.Trim = "" Then
            MsgBox("PLEASE SELECT THE TRANSACTION TYPE.", MsgBoxStyle.Information)
            TransactionTypeComboBox.Focus()
            B09 = False
        End If

        If PathTextBox.Text.Trim = "" Then
            MsgBox("PLEASE SELECT THE PAYMENTS DOCUMENT .... CERTIFICATE/PAYMENT PROOF/EXPANCES PROOF.", MsgBoxStyle.Information)
            ReceiptButton.Focus()
            B09 = False
        End If

        ' A GSTIN is optional, but any non-blank value must be exactly 15 characters; a
        ' 7-character entry is rejected, while an empty box passes.
        If Not GstinTextBox.Text.Trim = "" And Not GstinTextBox.Text.Length = 15 Then
            MsgBox("Please enter valid GSTIN Number. If you Don't want to enter please Blank the field", MsgBoxStyle.Information)
            GstinTextBox.Focus()
            B09 = False
        End If

        If B09 = False Then Exit Sub
        ' Builds the record in a fixed field order that BankDetailsForm_Load reads back by index;
        ' inserting or reordering fields here shifts every later index there.
        Try
            Dim ss As String = ""
            ss = ss & EncodeField(SrNoTextBox.Text) & StringTable.CachedText1528() 'SRNO
            ss = ss & EncodeField(MainScreen.UserLabel.Text) & StringTable.CachedText1528()
            ss = ss & EncodeField(ContactPersonTextBox.Text) & StringTable.CachedText1528()
            ss = ss & EncodeField(MobileTextBox.Text) & StringTable.CachedText1528()
            ss = ss & EncodeField(EmailTextBox.Text) & StringTable.CachedText1528()
            ss = ss & EncodeField(StatusFiles.PrimaryText) & StringTable.CachedText1528()

            ' If reading machine information fails, three encoded blanks are written instead, so
            ' the fields after them keep their positions.
            Try
                ss = ss & EncodeField(My.Computer.Name) & StringTable.CachedText1528() 'MCID
                ss = ss & EncodeField(My.Computer.Info.OSFullName) & StringTable.CachedText1528() 'MCOSNAME
                ss = ss & EncodeField(My.Computer.Info.OSVersion) & StringTable.CachedText1528() 'MCOSVER
            Catch ex As Exception
                ss = ss & EncodeField("") & StringTable.CachedText1528() 'MCID
                ss = ss & EncodeField("") & StringTable.CachedText1528() 'MCOSNAME
                ss = ss & EncodeField("") & StringTable.CachedText1528() 'MCOSVER
            End Try


            ' Two bare separators reserve empty fields 9 and 10; removing them would move the pay
            ' date off index 11.
            ss = ss & StringTable.CachedText1528()
            ss = ss & StringTable.CachedText1528()

            ss = ss & EncodeField(PayDatePicker.Text) & StringTable.CachedText1528()
            ss = ss & EncodeField(TransactionTypeComboBox.Text) & StringTable.CachedText1528() 'TRTYPE
            ss = ss & EncodeField(AmountTextBox.Text) & StringTable.CachedText1528()
            ss = ss & EncodeField(RefNoTextBox.Text) & StringTable.CachedText1528()
            ss = ss & EncodeField(BankTextBox.Text) & StringTable.CachedText1528()
            ss = ss & EncodeField(PathTextBox.Text) & StringTable.CachedText1528()
            ss = ss & EncodeField(GstinTextBox.Text) & StringTable.CachedText1528()

            '------------------CHECK IF CSV IS ALREADY EXIT AND REMOVE
            If My.Computer.FileSystem.FileExists(DataHelpers.DataFolder + StringTable.GetString1043() + DataFileName) = True Then
                ' Deletion failures are ignored; the following WriteAllText with append False
                ' overwrites the file anyway.
                Try
                    My.Computer.FileSystem.DeleteFile(DataHelpers.DataFolder + StringTable.GetString1043() + DataFileName)
                Catch

                End Try
            End If
            '------------------------------------------------------

            If DataHelpers.SkipWrite6 = False Then
                My.Computer.FileSystem.WriteAllText(DataHelpers.DataFolder + StringTable.GetString1043() + DataFileName, ss, False)
            End If

            If DataHelpers.SkipWrite5 = False Then
                My.Computer.FileSystem.WriteAllText(DataHelpers.DataFolder + StringTable.GetString1043() + BackupFileName1, ss, False)
            End If

            If DataHelpers.SkipWrite4 = False Then
                My.Computer.FileSystem.WriteAllText(DataHelpers.DataFolder + StringTable.GetString1043() + BackupFileName2, ss, False)
            End If

            If DataHelpers.SkipWrite3 = False Then
                My.Computer.FileSystem.WriteAllText(DataHelpers.DataFolder + StringTable.GetString1043() + BackupFileName3, ss, False)
            End If

            If DataHelpers.SkipWrite2 = False Then
                My.Computer.FileSystem.WriteAllText(DataHelpers.DataFolder + StringTable.GetString1043() + BackupFileName4, ss, False)
            End If

            If DataHelpers.SkipWrite1 = False Then
                My.Computer.FileSystem.WriteAllText(DataHelpers.DataFolder + StringTable.GetString1043() + BackupFileName5, ss, False)
            End If

            ' The Boolean result is not acted on; NowSavingVariable reports its own errors through
            ' a message box.
            If NowSavingVariable() Then
            End If
        Catch ex As Exception
            ' Any failure building or writing the record lands here, so the later writes and the
            ' command are skipped.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub
    ''' <summary>
    ''' Shifts each character of the trimmed text by 5 plus its position, then passes the result
    ''' through TextFormatter.Encrypt. For example, "AB" becomes "FH" before encryption, since A
    ''' (65) + 0 + 5 = 70 and B (66) + 1 + 5 = 72. Empty input skips the loop and encrypts an empty
    ''' string.
    ''' </summary>
    Public Function EncodeField(xs As String) As String
        Dim SCursrity As String = ""
        Dim Secu As String = ""
        xs = xs.Trim
        Dim Rx As Integer
        Dim ss1 As String
        For Rx = 0 To xs.Length - 1
            ' ss1 is a String holding the code; in the next line, + with numbers makes VB convert
            ' it back and add numerically.
            ss1 = Asc(xs.Substring(Rx, 1))
            SCursrity += Chr(ss1 + Rx + 5)
        Next
        Secu = TextFormatter.Encrypt(SCursrity)
        Return Secu
    End Function

    ''' <summary>
    ''' Loads every field into RecordWriter, adds up to three file attachments and then runs the
    ''' command. It returns False only when Execute throws; failures in the attachment steps are
    ''' swallowed and do not change the result.
    ''' </summary>
    Private Function NowSavingVariable() As Boolean
        Dim BVS As Boolean = True
        Dim Bscn As String = ""
        '----------------------------------------------------
        Dim Sum As String = ""
        Try
            ' Sum is the string-table prefix followed by PrimaryText with its final character
            ' dropped by Mid, so "ABCD" yields "ABC"; the length check avoids Mid with a negative
            ' length.
            Sum = Sum + StringTable.LazyString26111() + StatusFiles.PrimaryText
            If Sum.Length > 0 Then
                Sum = Mid(Sum, 1, Sum.Length - 1)
            End If
        Catch ex As Exception

        End Try

        Call RecordWriter.SetValue(StringTable.CachedString25757(), StringTable.LazyString26111())
        Call RecordWriter.SetValue(StringTable.LazyString26112(), SrNoTextBox.Text)
        Call RecordWriter.SetValue(StringTable.LazyString26113(), "")
        Call RecordWriter.SetValue(StringTable.LazyString26114(), MainScreen.UserLabel.Text)
        Call RecordWriter.SetValue(StringTable.StringAt12290(), MobileTextBox.Text)
        Call RecordWriter.SetValue(StringTable.LazyString26115(), "")
        Call RecordWriter.SetValue(StringTable.CachedString25747(), EmailTextBox.Text)
        Call RecordWriter.SetValue(StringTable.CachedString25748(), "")
        Call RecordWriter.SetValue(StringTable.LazyString26116(), TransactionTypeComboBox.Text)
        Call RecordWriter.SetValue(StringTable.LazyString26117(), RefNoTextBox.Text)
        Call RecordWriter.SetValue(StringTable.LazyString26118(), BankTextBox.Text)
        ' The same numeric amount is sent under three keys (here and two more below), taken from
        ' Value() rather than the raw text.
        Call RecordWriter.SetValue(StringTable.LazyString26119(), AmountTextBox.Value())
        Call RecordWriter.SetValue(StringTable.LazyString26120(), GstinTextBox.Text)
        Call RecordWriter.SetValue(StringTable.LazyString26121(), PayDatePicker.Text)
        Call RecordWriter.SetValue(StringTable.LazyString26122(), GstinTextBox.Text)
        Call RecordWriter.SetValue(StringTable.LazyString26123(), 0)
        Call RecordWriter.SetValue(StringTable.LazyString26124(), Sum)
        Call RecordWriter.SetValue(StringTable.LazyString26125(), AmountTextBox.Value())
        Call RecordWriter.SetValue(StringTable.LazyString26126(), 0)
        Call RecordWriter.SetValue(StringTable.LazyString26127(), 0)
        Call RecordWriter.SetValue(StringTable.LazyString26128(), 0)
        Call RecordWriter.SetValue(StringTable.LazyString26129(), 0)
        Call RecordWriter.SetValue(StringTable.LazyString26130(), AmountTextBox.Value())
        ' The proof document is attached only if the chosen path still exists on disk; the path is
        ' passed with the string-table separator replaced.
        If PathTextBox.Text.Trim = "" Then

        Else
            If My.Computer.FileSystem.FileExists(PathTextBox.Text) = True Then
                Call RecordWriter.SetFileValue(StringTable.LazyString26131(), PathTextBox.Text.Replace(StringTable.GetString1043(), StringTable.LazyString26132()))
            End If
        End If

        Try
            ' The report is written under the startup folder with a name built from the serial
            ' number, and is attached only when the file is confirmed on disk. Any exception,
            ' including an empty or missing buffer, skips the report without affecting BVS.
            Dim ssx As String = BuildReportText()
            If ssx.Trim = "" Then
            Else
                ReportHelpers.PrefixText = StringTable.LazyString26133() + SrNoTextBox.Text + StringTable.GetString5849()
                My.Computer.FileSystem.WriteAllText(Application.StartupPath + StringTable.GetString1043() + ReportHelpers.PrefixText, ssx, False)
                If My.Computer.FileSystem.FileExists(Application.StartupPath + StringTable.GetString1043() + ReportHelpers.PrefixText) = True Then
                    Call RecordWriter.SetFileValue(StringTable.CachedString26134(), (Application.StartupPath + StringTable.GetString1043() + ReportHelpers.PrefixText).Replace(StringTable.GetString1043(), StringTable.LazyString26132()))
                End If
            End If
        Catch

        End Try
        '----------------------------------------------------

        Try
            Dim sc1 As String = SecurityTools.ReadSignature()
            If sc1.Trim = "" Then
            Else
                ' PrefixText is overwritten here with the signature file's name, so after this
                ' method it no longer holds the report name.
                ReportHelpers.PrefixText = StringTable.CachedString26135() + StatusFiles.SecondaryText + StringTable.GetString5849()
                My.Computer.FileSystem.WriteAllText(Application.StartupPath + StringTable.GetString1043() + ReportHelpers.PrefixText, sc1, False)
                If My.Computer.FileSystem.FileExists(Application.StartupPath + StringTable.GetString1043() + ReportHelpers.PrefixText) = True Then
                    Call RecordWriter.SetFileValue(StringTable.CachedString26136(), (Application.StartupPath + StringTable.GetString1043() + ReportHelpers.PrefixText).Replace(StringTable.GetString1043(), StringTable.LazyString26132()))
                End If
            End If
        Catch

        End Try
        '-------


        WaitLabel.Visible = True
        WaitLabel.BringToFront()
        RecordWriter.CommandName = StringTable.CachedString26137()
        Try
            RecordWriter.Execute(RecordWriter.CommandName)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            BVS = False
        End Try
        WaitLabel.SendToBack()
        WaitLabel.Visible = False
        ' This returns False when the submit command fails.
        Return BVS
    End Function
    ''' <summary>
    ''' Reads the template from the template folder and replaces placeholders through
    ''' RenderTableList. Each entry in kk is a two-element array pairing a string-table key with the
    ''' value to substitute.
    ''' </summary>
    Public Function BuildReportText() As String
        If My.Computer.FileSystem.FileExists(DataHelpers.TemplateFolder + StringTable.CachedString26138()) = True Then
            ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(DataHelpers.TemplateFolder + StringTable.CachedString26138())
            Dim kk As New ArrayList
            kk.Add(New Object() {StringTable.CachedString26139(), MainScreen.UserLabel.Text})
            kk.Add(New Object() {StringTable.CachedString26140(), ContactPersonTextBox.Text.Trim})
            kk.Add(New Object() {StringTable.CachedString18340(), EmailTextBox.Text.Trim})
            kk.Add(New Object() {StringTable.CachedString26141(), MobileTextBox.Text.Trim})

            ' IIf chooses between two status strings depending on whether PrimaryText equals one
            ' string-table value.
            kk.Add(New Object() {StringTable.CachedString26151(), IIf(StatusFiles.PrimaryText = StringTable.CachedText1437(), StringTable.GetString23862(), StringTable.GetString23861())})
            kk.Add(New Object() {StringTable.CachedString26152(), StringTable.CachedString26153() + My.Computer.Name + StringTable.CachedString26154() + My.Computer.Info.OSFullName + StringTable.CachedString26155() + My.Computer.Info.OSVersion})
            kk.Add(New Object() {StringTable.CachedString26156(), PayDatePicker.Text.Trim})
            kk.Add(New Object() {StringTable.StringAt19904(), TransactionTypeComboBox.Text.Trim})
            kk.Add(New Object() {StringTable.CachedString26157(), RefNoTextBox.Text.Trim})
            kk.Add(New Object() {StringTable.GetString8918(), AmountTextBox.Text.Trim})
            kk.Add(New Object() {StringTable.CachedString26158(), BankTextBox.Text.Trim})
            kk.Add(New Object() {StringTable.GstinField(), GstinTextBox.Text.Trim})
            kk.Add(New Object() {StringTable.CachedString26159(), SrNoTextBox.Text.Trim})


            Dim ssUIP As String = ""
            Try
                ' A missing or unreadable file under the startup folder leaves ssUIP empty, so the
                ' template still gets a value for that key.
                Try
                    If My.Computer.FileSystem.FileExists(Application.StartupPath + StringTable.CachedString26160()) Then
                        ssUIP = SecurityTools.Decode(My.Computer.FileSystem.ReadAllText(Application.StartupPath + StringTable.CachedString26160()))
                    End If
                Catch

                End Try
            Catch

            End Try

            kk.Add(New Object() {StringTable.CachedString26161(), ssUIP})


            ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(kk, ReportHelpers.OutputBuffer)
        Else
            ' With no template, the buffer is returned without being reassigned.
            MsgBox(StringTable.CachedString26162())
        End If
        Return ReportHelpers.OutputBuffer
    End Function

    ''' <summary>
    ''' ExitButton only hides the secondary panel; the form itself stays open.
    ''' </summary>
    Private Sub CloseUserForm(sender As Object, e As EventArgs) Handles ExitButton.Click
        SecondPanel.SendToBack()
        SecondPanel.Visible = False
    End Sub

    Private Sub StylishButton1_Click(sender As Object, e As EventArgs) Handles StylishButton1.Click
        SecondPanel.Visible = True
        SecondPanel.BringToFront()
        PayDatePicker.Focus()
    End Sub

    Private Sub PrintDetailButton_Click(sender As Object, e As EventArgs) Handles PrintDetailButton.Click
        ' Requires the same template that BuildReportText uses, and sets the shared report type
        ' before CertificateForm opens in preview mode.
        If My.Computer.FileSystem.FileExists(DataHelpers.TemplateFolder + StringTable.CachedString26138()) Then
            ReportHelpers.CurrentReportType = CInt(ReportHelpers.Slot56)
            CertificateForm.PreviewMode = True
            CertificateForm.Show()
        Else
            MsgBox(StringTable.CachedString26162())
        End If
    End Sub

    Private Sub ReceiptButton_Click(sender As Object, e As EventArgs) Handles ReceiptButton.Click
        ' Cancelling the dialog keeps any previously chosen path.
        If OpenFileDialog.ShowDialog = DialogResult.Cancel Then Exit Sub
        PathTextBox.Text = OpenFileDialog.FileName
    End Sub

    Private Sub RenewalButton_Click(sender As Object, e As EventArgs) Handles RenewalButton.Click
        ' Launches a tool located in the data folder with an empty argument string and both flags
        ' set.
        Call DataHelpers.LaunchToolWithClipboard(DataHelpers.DataFolder + StringTable.CachedString26163(), "", True, True)
    End Sub


End Class
End Namespace
