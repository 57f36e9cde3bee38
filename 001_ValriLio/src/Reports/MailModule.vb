' Sends HTML mail through SmtpClient and fills report placeholder text from a fixed-width layout
' file, with all settings kept in shared module fields. LoadSettings must run before SendMail,
' because it reads the SMTP account, host, port, SSL and delivery method from table A02ALG, and
' the BCC, signature, footer and body template from two ini files. SendMail builds, sends and
' optionally logs one message from those fields. EnsureRecordFile loads or creates the layout
' lines into RecordLines. LoadRecords turns each line into a value, and FillRecordFields swaps
' each line's placeholder name in a control's text for that value.
Imports System.Data.OleDb
Imports System.IO
Imports iTextSharp.text.pdf
Imports mySwTool.Utility
Imports myGTOOL.Utility
Imports System.Net.Mail
Imports App.Forms

Namespace Reports
Module MailModule

    ''' <summary>
    ''' Starts as 16 empty slots, and EnsureRecordFile replaces it with the lines of
    ''' Record_length.ini. In each line, columns 1-100 hold the placeholder name, 101-250 a guide,
    ''' 251-275 a field, 276-300 a table and 301-325 a source type.
    ''' </summary>
    Public RecordLines(15) As String

    Public RecordCursor As Integer = 0

    Public LineCounter As Integer = 0

    ''' <summary>
    ''' Mail_Content.ini text after LoadSettings has replaced its tokens.
    ''' </summary>
    Public BodyTemplate As String = ""

    Public BccAddress As String = ""

    Public TemplateTitle As String = ""

    Public TemplateSignature As String = ""

    Public TemplateFooter As String = ""

    Public SmtpUser As String = ""

    Public SmtpPassword As String = ""

    Public SmtpHost As String = ""

    ''' <summary>
    ''' Replaced by LoadSettings, which falls back to 25 when the stored port reads as zero or
    ''' non-numeric.
    ''' </summary>
    Public SmtpPort As Integer = 25

    Public LegacyFlag As Boolean = False

    ''' <summary>
    ''' Assigned straight to SmtpClient.DeliveryMethod, so 0 is Network, 1 is
    ''' SpecifiedPickupDirectory and 2 is PickupDirectoryFromIis.
    ''' </summary>
    Public DeliveryMethodCode As Integer = 0

    ''' <summary>
    ''' Only applied when DeliveryMethodCode selects network delivery.
    ''' </summary>
    Public EnableSsl As Boolean = True

    ''' <summary>
    ''' Used as the pickup folder only for non-network delivery codes.
    ''' </summary>
    Public PickupDirectory As String = ""

    ''' <summary>
    ''' Returns True only when client.Send completes without throwing. Every other error is either
    ''' shown in a message box or swallowed, so the caller sees just the Boolean.
    ''' </summary>
    Public Function SendMail(
 ByVal toAddress As String,
 Optional attachmentPath As String = "",
 Optional subject As String = "",
 Optional body As String = "",
 Optional showMessage As Boolean = False,
 Optional logPath As String = ""
 ) As Boolean
        Dim result As Boolean = False
        Dim message As New Net.Mail.MailMessage()
        Dim permission = New SmtpPermission(SmtpAccess.ConnectToUnrestrictedPort)
        Dim attachment As Net.Mail.Attachment = Nothing
        ' If the attachment cannot be opened, the error is swallowed, attachment stays Nothing and
        ' the mail goes out without it.
        Try
            If attachmentPath.Trim <> "" Then
                attachment = New Net.Mail.Attachment(attachmentPath)
            End If
        Catch ee As Exception

        End Try
        Dim client As New SmtpClient(SmtpHost, SmtpPort)
        ' The same SmtpUser value serves as the login name and, further down, as the From address,
        ' so it must be a valid mail address.
        Dim credential As New System.Net.NetworkCredential(SmtpUser, SmtpPassword)
        client.DeliveryMethod = DeliveryMethodCode
        ' For codes 1 and 2 the pickup folder is set and SSL is forced off, as Send refuses SSL
        ' with a pickup folder; code 0 uses the stored EnableSsl.
        If client.DeliveryMethod <> SmtpDeliveryMethod.Network Then
            client.PickupDirectoryLocation = PickupDirectory
            client.EnableSsl = False
        Else
            client.EnableSsl = EnableSsl
        End If
        client.UseDefaultCredentials = False
        client.Credentials = credential

        ' A failure while building the message is always shown, whatever showMessage is, and
        ' sending is still attempted afterwards.
        Try
            message.From = New Net.Mail.MailAddress(SmtpUser)
            message.To.Clear()
            message.To.Add(toAddress)
            If BccAddress.Trim <> "" Then
                message.Bcc.Add(BccAddress.Trim)
            End If
            Dim subjectBox As New TextBox
            Dim bodyBox As New TextBox
            subjectBox.Text = subject
            bodyBox.Text = body
            ' The body is sent as HTML, so plain-text line breaks in body are not kept as breaks.
            message.IsBodyHtml = True
            message.Subject = subjectBox.Text
            message.Body = bodyBox.Text
            message.Attachments.Clear()
            If Not IsNothing(attachment) Then
                message.Attachments.Add(attachment)
            End If
        Catch ex As Exception
            MsgBox("發生錯誤, 無法寄信: " & Err.Description, MsgBoxStyle.Critical)
        End Try
        ' status holds the text written to the log: the success message, or the exception
        ' description on failure.
        Dim status As String = ""
        Try
            client.Send(message)
            If showMessage Then
                MsgBox("Mail發送成功")
            End If
            status = "Mail發送成功"
            result = True
        Catch ex As Exception

            status = Err.Description
            If showMessage Then
                MsgBox("發生錯誤, 無法寄信: " & Err.Description, MsgBoxStyle.Critical)
            End If
            result = False
        End Try
        ' Appends one log line: toAddress padded to 40 characters, four spaces, then status. The
        ' column header is written first only when the log file is missing or blank, so it appears
        ' once per file.
        Try
            If logPath.Trim <> "" Then
                Dim header As String = ""
                header = header & DataHelpers.PadText("", 40, " "c) & "執行時間"
                header = header & DataHelpers.PadToWidth("備註", 78) & vbCrLf
                If App.Forms2.FileHelper.FileSystem.FileExists(logPath) Then
                    If App.Forms2.FileHelper.FileSystem.ReadAllText(logPath).Trim <> "" Then
                        header = ""
                    End If
                End If
                ' The True argument appends to the file rather than overwriting it.
                App.Forms2.FileHelper.FileSystem.WriteAllText(logPath, header & DataHelpers.PadText(toAddress, 40, " "c) & "    " & status & vbCrLf, True)
            End If
        Catch ex As Exception

        End Try
        ' Disposing the attachment releases its open file handle, so the attached file can be
        ' moved or deleted after the call.
        message.Dispose()
        If Not IsNothing(attachment) Then attachment.Dispose()
        client.Dispose()
        Return result
    End Function

    ''' <summary>
    ''' Produces one value per layout line, at the same index, for FillRecordFields to use. A line
    ''' whose source type is "M" runs SELECT TOP 1 of its field from its table with
    ''' DataHelpers.RecordFilter appended. Type "Y" gives the formatted NextPeriodStart. Any other
    ''' type keeps the dash filler.
    ''' </summary>
    Public Function LoadRecords(
        ByVal recordId As Integer
        ) As Object
        Dim records() As Object = Nothing
        Try
            ' Gives 26 slots (0 to 25) and seeds them with the dash string, which is what a
            ' placeholder turns into when its line yields no value.
            ReDim records(25)
            ReportHelpers.FillArrayRange(records, "-----------------------------------------------------------", 0)
            ' RecordLines must already be loaded through EnsureRecordFile; this call happens only
            ' when the array reference itself is Nothing.
            If IsNothing(RecordLines) Then
                Call EnsureRecordFile()
            End If
            For index As Integer = 0 To RecordLines.Length - 1
                ' Offsets match the widths EnsureRecordFile writes: 100 + 150 = 250, so the field
                ' starts at column 251, the table at 276 and the source type at 301. In the
                ' default file these columns hold "Port_length", "No_length" and "Psda_length",
                ' which match neither case.
                Dim fieldName As String = Mid(RecordLines(index), 251, 25).Trim
                Dim tableName As String = Mid(RecordLines(index), 276, 25).Trim
                Dim sourceType As String = Mid(RecordLines(index), 301, 25).Trim
                Dim valueText As String = ""
                Dim whereClause As String = ""
                Select Case UCase(sourceType)
                    Case "M"
                        whereClause = "" & DataHelpers.RecordFilter
                        records(index) = DataHelpers.QueryScalar(DataHelpers.Accessor.Connection, "SELECT TOP 1 " & fieldName & " FROM " & tableName & whereClause, True)
                        Select Case UCase(fieldName)
                            Case "QMJ2"
                                records(index) = records(index)
                            Case "QDRQ3"
                                ' A QDRQ3 value must convert with CDate; otherwise the Catch below
                                ' shows the error and the remaining lines are skipped.
                                records(index) = DateHelper.FormatDate(CDate(records(index)), True)
                        End Select
                    Case "Y"
                        records(index) = DateHelper.FormatDate(DataHelpers.NextPeriodStart, True)
                End Select
            Next
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try

        Return records
    End Function

    ''' <summary>
    ''' target is late-bound: its Text is read when its type name is net.webcontrols.dropdownlist,
    ''' and its Value otherwise. Each layout line's trimmed columns 1-100 are then replaced in that
    ''' text by the matching LoadRecords value. For example, with the default file every "Port_name"
    ''' becomes records(0).
    ''' </summary>
    Public Function FillRecordFields(
         ByVal recordId As Object,
         ByRef target As Object
         ) As Object
        Dim text As Object = ""
        Try
            If target.GetType.ToString.ToLower = "net.webcontrols.dropdownlist" Then
                text = target.Text
            Else
                text = target.Value
            End If
            Dim records() As Object = LoadRecords(recordId)
            For index As Integer = 0 To RecordLines.Length - 1
                ' Replacements run in line order, so a value inserted early can be changed again
                ' if it contains a later placeholder name.
                text = text.Replace(IIf(Mid(RecordLines(index), 1, 100).Trim.Length > 0, Mid(RecordLines(index), 1, 100).Trim, ""), records(index))
            Next
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try

        Return text
    End Function

    ''' <summary>
    ''' Writes a default 16-line layout only when Record_length.ini is absent, then always reloads
    ''' RecordLines from the file, so edits to an existing file win. Each line joins widths of 100,
    ''' 150, 25, 25 and 25, for 325 characters in all.
    ''' </summary>
    Public Sub EnsureRecordFile()
        If Not App.Forms2.FileHelper.FileSystem.FileExists(DataHelpers.ArchiveRoot & "Record_length.ini") Then
            ReportHelpers.FillArrayRange(RecordLines, Space(500), 0)
            RecordLines(0) = TextFormatter.FixedWidth("Port_name", 100, " "c) & TextFormatter.FixedWidth("Port_guide", 150, " "c) & TextFormatter.FixedWidth("Port_length", 20 + 5, " "c) & TextFormatter.FixedWidth("No_length", 20 + 5, " "c) & TextFormatter.FixedWidth("Psda_length", 20 + 5, " "c)
            RecordLines(1) = TextFormatter.FixedWidth("Patient", 100, " "c) & TextFormatter.FixedWidth("Patient_guide", 150, " "c) & TextFormatter.FixedWidth("Patient_length", 20 + 5, " "c) & TextFormatter.FixedWidth("No_length", 20 + 5, " "c) & TextFormatter.FixedWidth("Psda_length", 20 + 5, " "c)
            RecordLines(2) = TextFormatter.FixedWidth("Info", 100, " "c) & TextFormatter.FixedWidth("Info_guide", 150, " "c) & TextFormatter.FixedWidth("Info_length", 20 + 5, " "c) & TextFormatter.FixedWidth("No_length", 20 + 5, " "c) & TextFormatter.FixedWidth("Psda_length", 20 + 5, " "c)
            RecordLines(3) = TextFormatter.FixedWidth("Link_num", 100, " "c) & TextFormatter.FixedWidth("Link_num_guide", 150, " "c) & TextFormatter.FixedWidth("Link_num_length", 20 + 5, " "c) & TextFormatter.FixedWidth("No_length", 20 + 5, " "c) & TextFormatter.FixedWidth("Psda_length", 20 + 5, " "c)
            RecordLines(4) = TextFormatter.FixedWidth("Check_num", 100, " "c) & TextFormatter.FixedWidth("Check_num_guide", 150, " "c) & TextFormatter.FixedWidth("Check_num_length", 20 + 5, " "c) & TextFormatter.FixedWidth("No_length", 20 + 5, " "c) & TextFormatter.FixedWidth("Psda_length", 20 + 5, " "c)
            RecordLines(5) = TextFormatter.FixedWidth("Date", 100, " "c) & TextFormatter.FixedWidth("Date_guide", 150, " "c) & TextFormatter.FixedWidth("Date_length", 20 + 5, " "c) & TextFormatter.FixedWidth("No_length", 20 + 5, " "c) & TextFormatter.FixedWidth("Psda_length", 20 + 5, " "c)
            RecordLines(6) = TextFormatter.FixedWidth("Value", 100, " "c) & TextFormatter.FixedWidth("Value_guide", 150, " "c) & TextFormatter.FixedWidth("Value_length", 20 + 5, " "c) & TextFormatter.FixedWidth("No_length", 20 + 5, " "c) & TextFormatter.FixedWidth("Psda_length", 20 + 5, " "c)
            RecordLines(7) = TextFormatter.FixedWidth("Bool", 100, " "c) & TextFormatter.FixedWidth("Bool_guide", 150, " "c) & TextFormatter.FixedWidth("Bool_length", 20 + 5, " "c) & TextFormatter.FixedWidth("No_length", 20 + 5, " "c) & TextFormatter.FixedWidth("Psda_length", 20 + 5, " "c)
            RecordLines(8) = TextFormatter.FixedWidth("Work", 100, " "c) & TextFormatter.FixedWidth("Work_guide", 150, " "c) & TextFormatter.FixedWidth("Work_length", 20 + 5, " "c) & TextFormatter.FixedWidth("No_length", 20 + 5, " "c) & TextFormatter.FixedWidth("Psda_length", 20 + 5, " "c)
            RecordLines(9) = TextFormatter.FixedWidth("RF", 100, " "c) & TextFormatter.FixedWidth("RF_guide", 150, " "c) & TextFormatter.FixedWidth("RF_length", 20 + 5, " "c) & TextFormatter.FixedWidth("No_length", 20 + 5, " "c) & TextFormatter.FixedWidth("Psda_length", 20 + 5, " "c)
            RecordLines(10) = TextFormatter.FixedWidth("TCD", 100, " "c) & TextFormatter.FixedWidth("TCD_guide", 150, " "c) & TextFormatter.FixedWidth("TCD_length", 20 + 5, " "c) & TextFormatter.FixedWidth("No_length", 20 + 5, " "c) & TextFormatter.FixedWidth("Psda_length", 20 + 5, " "c)
            RecordLines(11) = TextFormatter.FixedWidth("Entry", 100, " "c) & TextFormatter.FixedWidth("Entry_guide", 150, " "c) & TextFormatter.FixedWidth("Entry_length", 20 + 5, " "c) & TextFormatter.FixedWidth("No_length", 20 + 5, " "c) & TextFormatter.FixedWidth("Psda_length", 20 + 5, " "c)
            RecordLines(12) = TextFormatter.FixedWidth("Done_by", 100, " "c) & TextFormatter.FixedWidth("Done_by_guide", 150, " "c) & TextFormatter.FixedWidth("Done_by_length", 20 + 5, " "c) & TextFormatter.FixedWidth("No_length", 20 + 5, " "c) & TextFormatter.FixedWidth("Psda_length", 20 + 5, " "c)
            RecordLines(13) = TextFormatter.FixedWidth("Filled_by", 100, " "c) & TextFormatter.FixedWidth("Filled_by_guide", 150, " "c) & TextFormatter.FixedWidth("Filled_by_length", 20 + 5, " "c) & TextFormatter.FixedWidth("No_length", 20 + 5, " "c) & TextFormatter.FixedWidth("Psda_length", 20 + 5, " "c)
            RecordLines(14) = TextFormatter.FixedWidth("Result", 100, " "c) & TextFormatter.FixedWidth("Result_guide", 150, " "c) & TextFormatter.FixedWidth("Result_length", 20 + 5, " "c) & TextFormatter.FixedWidth("No_length", 20 + 5, " "c) & TextFormatter.FixedWidth("Psda_length", 20 + 5, " "c)
            ' The last line fills every column after the name with dashes.
            RecordLines(15) = TextFormatter.FixedWidth("Memo", 100, " "c) & TextFormatter.FixedWidth("-----------------------------------------------------------", 150, " "c) & TextFormatter.FixedWidth("-----------------------------------------------------------", 20 + 5, " "c) & TextFormatter.FixedWidth("-----------------------------------------------------------", 20 + 5, " "c) & TextFormatter.FixedWidth("-----------------------------------------------------------", 20 + 5, " "c)
            System.IO.File.WriteAllLines(DataHelpers.ArchiveRoot & "Record_length.ini", RecordLines)
        End If
        RecordLines = System.IO.File.ReadAllLines(DataHelpers.ArchiveRoot & "Record_length.ini")
    End Sub

    ''' <summary>
    ''' Reads the first A02ALG row whose ALGFCD and ALGMKM are not null. With no such row, only the
    ''' user and password are cleared, and the other SMTP fields keep their previous values.
    ''' </summary>
    Public Sub LoadSettings()
        DataHelpers.Accessor.Command = New OleDbCommand("SELECT ALGFCD, ALGMKM, ALGSJC, ALGDKH, ALGKSL, ALGFSF, ALGSSL, ALGFCM FROM A02ALG WHERE NOT ( ALGFCD IS NULL) AND NOT ( ALGMKM IS NULL)", DataHelpers.Accessor.Connection)
        DataHelpers.Accessor.Reader = DataHelpers.Accessor.Command.ExecuteReader
        Try
        DataHelpers.Accessor.Reader.Read()
        If DataHelpers.Accessor.Reader.HasRows Then
            SmtpUser = DataHelpers.Accessor.Reader("ALGFCD").ToString
            SmtpPassword = DataHelpers.Accessor.Reader("ALGMKM").ToString
            SmtpHost = DataHelpers.Accessor.Reader("ALGSJC").ToString
            SmtpPort = IIf(Val(DataHelpers.Accessor.Reader("ALGDKH").ToString) = 0, 25, Val(DataHelpers.Accessor.Reader("ALGDKH").ToString))
            ' These flags are inverted: a stored 0 or blank gives True and any non-zero gives
            ' False; for example ALGSSL "1" disables SSL.
            LegacyFlag = IIf(Val(DataHelpers.Accessor.Reader("ALGKSL").ToString) = 0, True, False)
            DeliveryMethodCode = Val(DataHelpers.Accessor.Reader("ALGFSF").ToString)
            EnableSsl = IIf(Val(DataHelpers.Accessor.Reader("ALGSSL").ToString) = 0, True, False)
            PickupDirectory = DataHelpers.Accessor.Reader("ALGFCM").ToString
        Else
            SmtpUser = ""
            SmtpPassword = ""
        End If
        Finally
        ' Runs even if reading a column throws, so the shared command and reader are always
        ' closed.
        Call DataHelpers.CloseCommand(DataHelpers.Accessor.Command, DataHelpers.Accessor.Reader, Nothing)
        End Try
        If App.Forms2.FileHelper.FileSystem.FileExists(DataHelpers.SettingsFolder & "Mail_Record.ini") Then
            Try
                Dim lines() As String = IO.File.ReadAllLines(DataHelpers.SettingsFolder & "Mail_Record.ini")
                If lines.Length > 1 Then
                    BccAddress = lines(1)
                End If
                If lines.Length > 2 Then
                    TemplateTitle = lines(2)
                End If
                If lines.Length > 3 Then
                    TemplateSignature = lines(3)
                End If
                If lines.Length > 4 Then
                    TemplateFooter = lines(4)
                End If
            Catch ex As Exception

            End Try
        End If
        ' This must follow the Mail_Record.ini block, because the <>MURC<> and <>MUPJ<> tokens
        ' take the signature and footer loaded there. The other tokens come from the
        ' DataHelpers.SettingsStore slots.
        If App.Forms2.FileHelper.FileSystem.FileExists(DataHelpers.SettingsFolder & "Mail_Content.ini") Then
            Try
                Dim content As String = App.Forms2.FileHelper.FileSystem.ReadAllText(DataHelpers.SettingsFolder & "Mail_Content.ini")
                content = content.Replace("<>MUDZ<>", CStr(DataHelpers.SettingsStore(DataHelpers.SettingSlot1)))
                content = content.Replace("<>MULJ<>", CStr(DataHelpers.SettingsStore(DataHelpers.SettingSlot2)))
                content = content.Replace("<>MUBH<>", CStr(DataHelpers.SettingsStore(DataHelpers.SettingSlot3)))
                content = content.Replace("<>MUER<>", CStr(DataHelpers.SettingsStore(DataHelpers.SettingSlot4)))
                content = content.Replace("<>MURQ<>", CStr(DataHelpers.SettingsStore(DataHelpers.SettingSlot5)))
                content = content.Replace("<>MUFh<>", CStr(DataHelpers.SettingsStore(DataHelpers.SettingSlot6)))
                content = content.Replace("<>MUDC<>", CStr(DataHelpers.SettingsStore(DataHelpers.SettingSlot7)))
                content = content.Replace("<>MURC<>", TemplateSignature.Trim)
                content = content.Replace("<>MUPJ<>", TemplateFooter.Trim)
                ' If reading or any replacement throws, BodyTemplate keeps its previous value.
                BodyTemplate = content
            Catch ex As Exception

            End Try

        End If

    End Sub

End Module
End Namespace
