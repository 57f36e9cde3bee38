' Sends email through SmtpClient using settings held in module-level fields, and expands
' placeholder tokens in text using macro definitions stored in a fixed-width text file.
' GetEmailSetupValue fills the SMTP fields from the SoftSetup table and builds the invoice
' subject, Bcc address and HTML body from files in the blank-report folder. SendEmail reads those
' fields, so setup has to run before it. SetMacros loads or creates the MacroDef file, and
' GetMacroVal resolves each macro's value from the database or today's date. ChangeMacroVal then
' replaces every token in a control's text or RTF with the resolved value.
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.Net
Imports System.Net.Mail
Imports Microsoft.VisualBasic.Strings
Imports Microsoft.VisualBasic
Imports System.IO
Namespace ValriLio
Module eMailModule
    ''' <summary>
    ''' Each entry is one fixed-width record: columns 1-100 hold the token, 101-250 a description,
    ''' 251-275 a field name, 276-300 a table name and 301-325 a lookup type; SetMacros replaces the
    ''' array with the file's lines, so its length follows the file.
    ''' </summary>
    Public MacroDef(15) As String
    Public DgRowFocusIndex, DgColFocusIndex As Integer
    ''' <summary>
    ''' These four are filled by GetEmailSetupValue from eBill.txt and BillMail.htm; SendEmail adds
    ''' MailAddress2Me as Bcc whenever it is not blank.
    ''' </summary>
    Public MailBodyofInvoice As String = ""
    Public MailAddress2Me As String = ""
    Public MailSubjectInvoice As String = ""
    Public MailPersonName As String = ""
    Public MailPersonDesg As String = ""
    Public OwnerEmail As String = ""
    Public OwnEmailPasswd As String = ""
    ''' <summary>
    ''' These defaults stay in force until GetEmailSetupValue overwrites them from the SoftSetup
    ''' row.
    ''' </summary>
    Public SMTPHost As String = "smtp.gmail.com"
    Public SMTPPort As Integer = 25
    Public EmailDefSeting As Boolean = False
    Public EmailDelMethod As Integer = 0
    Public EmailSSL As Boolean = True
    Public EmailSpeDirNm As String = ""
    ''' <summary>
    ''' Returns True only when smtp.Send completes without throwing. MsgFlg controls whether the
    ''' send result is shown in a message box, and a non-blank ErrFlName gets one log row appended
    ''' per call.
    ''' </summary>
    Public Function SendEmail(ByVal MsgToAdd As String, Optional ByVal EmailFlNm As String = "", Optional ByVal EmailSub As String = "", Optional ByVal EmailBody As String = "", Optional ByVal MsgFlg As Boolean = False, Optional ByVal ErrFlName As String = "") As Boolean
        Dim MailSendStatus As Boolean = False
        Dim mail As New MailMessage
        Dim smtpPermission As SmtpPermission = New SmtpPermission(SmtpAccess.ConnectToUnrestrictedPort)
        Dim attach As Attachment = Nothing
        Try
            ' A missing or unreadable attachment path leaves attach as Nothing, so the mail is
            ' still sent, just without the file.
            If EmailFlNm.Trim <> "" Then
                attach = New Attachment(EmailFlNm)
            End If
        Catch
        End Try
        Dim smtp As New SmtpClient(SMTPHost, SMTPPort)
        Dim basicAuth As New NetworkCredential(OwnerEmail, OwnEmailPasswd)
        ' The integer is converted to SmtpDeliveryMethod: 0 sends over the network, 1 writes to
        ' the folder in EmailSpeDirNm, 2 uses the IIS pickup folder.
        smtp.DeliveryMethod = EmailDelMethod
        ' SmtpClient.Send throws when SSL is on with pickup-folder delivery, so SSL is forced off
        ' here; the folder is the one the settings name.
        If smtp.DeliveryMethod = SmtpDeliveryMethod.SpecifiedPickupDirectory Then
            smtp.PickupDirectoryLocation = EmailSpeDirNm
            smtp.EnableSsl = False
        Else
            smtp.EnableSsl = EmailSSL
        End If
        ' UseDefaultCredentials is turned off so that the configured address and password are
        ' sent, not the Windows login.
        smtp.UseDefaultCredentials = False
        smtp.Credentials = basicAuth
        Try
            mail.From = New MailAddress(OwnerEmail)
            mail.To.Clear()
            ' A malformed address throws here and is reported as ERR/TOOL/042, but the Send step
            ' below still runs.
            mail.To.Add(MsgToAdd)
            If MailAddress2Me.Trim <> "" Then
                mail.Bcc.Add(MailAddress2Me.Trim)
            End If
            Dim Msubj As New TextBox
            Dim newline As New TextBox
            Msubj.Text = EmailSub
            newline.Text = EmailBody
            ' The body is sent as HTML so the BillMail.htm template prepared by GetEmailSetupValue
            ' keeps its formatting.
            mail.IsBodyHtml = True
            mail.Subject = Msubj.Text
            mail.Body = newline.Text
            mail.Attachments.Clear()
            If Not IsNothing(attach) Then
                mail.Attachments.Add(attach)
            End If
        Catch
            MsgBox("ERR/TOOL/042" & vbCrLf & Err.Description, MsgBoxStyle.Critical)
        End Try
        Dim errMsg As String = ""
        ' Both branches set errMsg so the log row below records either the success text or the
        ' exception message.
        Try
            smtp.Send(mail)
            If MsgFlg Then MsgBox("File Sent Successfully")
            errMsg = "File Sent Successfully"
            MailSendStatus = True
        Catch
            errMsg = Err.Description
            If MsgFlg Then MsgBox("ERR/TOOL/043" & vbCrLf & Err.Description, MsgBoxStyle.Critical)
            MailSendStatus = False
        End Try
        Try
            ' The header is written only when the log file is absent or blank. A first call on a
            ' new file writes the header, a 78-dash line and the row; later calls append just the
            ' address padded to 40 columns, a space and the status.
            If ErrFlName.Trim <> "" Then
                Dim MailSendStatusFlStr As String = ""
                MailSendStatusFlStr &= Tool.Padr("Email Address", 40, " "c) & " " & "Email Send Status" & vbCrLf
                MailSendStatusFlStr &= Tool.Replicate("-", 78) & vbCrLf
                If My.Computer.FileSystem.FileExists(ErrFlName) Then
                    If My.Computer.FileSystem.ReadAllText(ErrFlName).Trim <> "" Then
                        MailSendStatusFlStr = ""
                    End If

                End If
                My.Computer.FileSystem.WriteAllText(ErrFlName, MailSendStatusFlStr & Tool.Padr(MsgToAdd, 40, " "c) & " " & errMsg & vbCrLf, True)
            End If
        Catch
        End Try
        ' Disposing the attachment releases the handle on the attached file.
        mail.Dispose()
        If Not IsNothing(attach) Then attach.Dispose()
        smtp.Dispose()
        Return MailSendStatus
    End Function
    ''' <summary>
    ''' Returns 26 slots, each starting as a single space. Masters-type macros are read from the
    ''' database for the current company, DATETODAY gets today's date, and any other type keeps the
    ''' space.
    ''' </summary>
    Public Function GetMacroVal(ByVal AssInd As Integer)
        Dim MacroVal() As Object
        Try
            ReDim MacroVal(25)
            afill(MacroVal, " ", 0)
            If IsNothing(MacroDef) Then
                SetMacros()
            End If
            Dim ctr As Integer
            For ctr = 0 To MacroDef.Length - 1
                ' Mid is 1-based, so 251 skips the 100-column token and the 150-column
                ' description; for MacroDef(1) the three reads give "add1", "Company" and
                ' "Masters".
                Dim SqlFieldNm As String = Mid(MacroDef(ctr), 251, 25).Trim
                Dim SqlTableNm As String = Mid(MacroDef(ctr), 276, 25).Trim
                Dim SqlWhereTypeNm As String = Mid(MacroDef(ctr), 301, 25).Trim
                Dim SqlWhereClause As String = ""
                Dim SqlIdentifier As String = ""
                Select Case UCase(SqlWhereTypeNm)
                    Case "MASTERS"
                        ' For MacroDef(4) this builds "SELECT city FROM Company WHERE SRNO = "
                        ' followed by the current company ID.
                        SqlIdentifier = " WHERE SRNO = " & Tool.CompanyID
                        MacroVal(ctr) = Tool.GetValue(Tool.structM.Con, "SELECT " & SqlFieldNm & " FROM " & SqlTableNm & SqlIdentifier, True)
                        Select Case UCase(SqlFieldNm)
                            Case "STATUS"
                                MacroVal(ctr) = MacroVal(ctr)
                            Case "DOB"
                                ' A DOB value that cannot convert to a date throws, and the catch
                                ' below ends the loop, leaving later slots as spaces.
                                MacroVal(ctr) = DateModule.GetDateInEntryFormat(CDate(MacroVal(ctr)), True)
                        End Select
                    Case "DATETODAY"
                        MacroVal(ctr) = DateModule.GetDateInEntryFormat(Tool.DateToday, True)
                End Select
            Next
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        Return MacroVal
    End Function
    ''' <summary>
    ''' A RichTextBox contributes its RTF so formatting survives the replacement, and any other
    ''' control contributes its Text. The expanded string is returned and xSrcTxt itself is not
    ''' changed.
    ''' </summary>
    Public Function ChangeMacroVal(ByVal PSrNo, ByRef xSrcTxt)
        ChangeMacroVal = ""
        Try
            Dim i As Integer
            Dim MacroVal() As Object
            If xSrcTxt.GetType().ToString().ToLower = "system.windows.forms.richtextbox" Then
                ChangeMacroVal = xSrcTxt.Rtf
            Else
                ChangeMacroVal = xSrcTxt.Text
            End If
            MacroVal = GetMacroVal(PSrNo)
            For i = 0 To MacroDef.Length - 1
                ' The token is the trimmed first 100 columns; for example, "<COMPANYCITY>" becomes
                ' the city value fetched by GetMacroVal at the same index.
                ChangeMacroVal = ChangeMacroVal.Replace(IIf(Mid(MacroDef(i), 1, 100).Trim.Length > 0, Mid(MacroDef(i), 1, 100).Trim, " "), MacroVal(i))
            Next
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        Return ChangeMacroVal
    End Function
    ''' <summary>
    ''' When the file does not exist, 16 default records are written to it. The file is then always
    ''' read back, so edits made to it take precedence over the defaults.
    ''' </summary>
    Public Sub SetMacros()
        If Not My.Computer.FileSystem.FileExists(Tool.DATAPATH & "\MacroDef.Mdb") Then
            afill(MacroDef, Space(500), 0)
            ' Each record is 100+150+25+25+25 = 325 characters, matching the offsets GetMacroVal
            ' reads with Mid.
            MacroDef(0) = padright("<COMPANYNAME>", 100, " "c) & padright("Company Name", 150, " "c) & padright("Name", 25, " "c) & padright("Company", 25, " "c) & padright("Masters", 25, " "c)
            MacroDef(1) = padright("<COMPANYFLAT>", 100, " "c) & padright("Company Flat", 150, " "c) & padright("add1", 25, " "c) & padright("Company", 25, " "c) & padright("Masters", 25, " "c)
            MacroDef(2) = padright("<COMPANYBUILDING>", 100, " "c) & padright("Company Building", 150, " "c) & padright("add2", 25, " "c) & padright("Company", 25, " "c) & padright("Masters", 25, " "c)
            MacroDef(3) = padright("<COMPANYAREA>", 100, " "c) & padright("Company Area", 150, " "c) & padright("area", 25, " "c) & padright("Company", 25, " "c) & padright("Masters", 25, " "c)
            MacroDef(4) = padright("<COMPANYCITY>", 100, " "c) & padright("Company City", 150, " "c) & padright("city", 25, " "c) & padright("Company", 25, " "c) & padright("Masters", 25, " "c)
            MacroDef(5) = padright("<COMPANYPIN>", 100, " "c) & padright("Company Pin", 150, " "c) & padright("pin", 25, " "c) & padright("Company", 25, " "c) & padright("Masters", 25, " "c)
            MacroDef(6) = padright("<COMPANYPHONE>", 100, " "c) & padright("Company Phone", 150, " "c) & padright("phone", 25, " "c) & padright("Company", 25, " "c) & padright("Masters", 25, " "c)
            MacroDef(7) = padright("<COMPANYEMAIL>", 100, " "c) & padright("Company e-Mail", 150, " "c) & padright("EMAIL", 25, " "c) & padright("Company", 25, " "c) & padright("Masters", 25, " "c)
            MacroDef(8) = padright("<COMPANYPAN>", 100, " "c) & padright("Company PAN", 150, " "c) & padright("PANO", 25, " "c) & padright("Company", 25, " "c) & padright("Masters", 25, " "c)
            MacroDef(9) = padright("<COMPANYTAN>", 100, " "c) & padright("Company TAN", 150, " "c) & padright("TAN", 25, " "c) & padright("Company", 25, " "c) & padright("Masters", 25, " "c)
            MacroDef(10) = padright("<COMPANYSTN>", 100, " "c) & padright("Company SERVICE TAX No.", 150, " "c) & padright("SERVTAXNO", 25, " "c) & padright("Company", 25, " "c) & padright("Masters", 25, " "c)
            MacroDef(11) = padright("<COMPANYSTATUS>", 100, " "c) & padright("Company Status", 150, " "c) & padright("CATEGORYSTR", 25, " "c) & padright("Company", 25, " "c) & padright("Masters", 25, " "c)
            MacroDef(12) = padright("<COMPANYTIN>", 100, " "c) & padright("Company TIN", 150, " "c) & padright("STNO", 25, " "c) & padright("Company", 25, " "c) & padright("Masters", 25, " "c)
            MacroDef(13) = padright("<COMPANYCST>", 100, " "c) & padright("Company CST", 150, " "c) & padright("CSTNO", 25, " "c) & padright("Company", 25, " "c) & padright("Masters", 25, " "c)
            MacroDef(14) = padright("<COMPANYMOBILE>", 100, " "c) & padright("MOBILE", 150, " "c) & padright("PAGER", 25, " "c) & padright("Company", 25, " "c) & padright("Masters", 25, " "c)
            ' DATETODAY in the lookup-type column sends GetMacroVal down its date branch instead
            ' of a query.
            MacroDef(15) = padright("<DATETODAY>", 100, " "c) & padright("DATETODAY", 150, " "c) & padright("DATETODAY", 25, " "c) & padright("DATETODAY", 25, " "c) & padright("DATETODAY", 25, " "c)
            IO.File.WriteAllLines(Tool.DATAPATH & "\MacroDef.Mdb", MacroDef)
        End If
        MacroDef = IO.File.ReadAllLines(Tool.DATAPATH & "\MacroDef.Mdb")
    End Sub

    ''' <summary>
    ''' Reads the SoftSetup row with TABID 1 into the SMTP fields, then the optional eBill.txt and
    ''' BillMail.htm files; each file is skipped when absent.
    ''' </summary>
    Public Sub GetEmailSetupValue()
        Tool.structM.Cmd = New OleDbCommand("Select * from SoftSetup WHERE TABID = 1", Tool.structM.Con)
        Tool.structM.Dr = Tool.structM.Cmd.ExecuteReader()
        Try
        Tool.structM.Dr.Read()
        If Tool.structM.Dr.HasRows Then
            OwnerEmail = Tool.structM.Dr("eMailId").ToString
            OwnEmailPasswd = Tool.structM.Dr("emailpwd").ToString
            SMTPHost = Tool.structM.Dr("smtpHost").ToString
            ' A port stored as 0, blank or non-numeric falls back to 25.
            SMTPPort = IIf(Val(Tool.structM.Dr("smtpport").ToString) = 0, 25, Val(Tool.structM.Dr("smtpport").ToString))
            ' The stored flags are inverted: 0 means True and any other number means False, so
            ' eSSL = 1 gives EmailSSL = False.
            EmailDefSeting = IIf(Val(Tool.structM.Dr("eDefSet").ToString) = 0, True, False)
            EmailDelMethod = Val(Tool.structM.Dr("eDelType").ToString)
            EmailSSL = IIf(Val(Tool.structM.Dr("eSSL").ToString) = 0, True, False)
            EmailSpeDirNm = Tool.structM.Dr("EmailSpeDirNm").ToString
        Else
            ' Only the address and password are cleared when no row exists; host, port and the
            ' other settings keep their earlier values.
            OwnerEmail = ""
            OwnEmailPasswd = ""
        End If
        Finally
        ' The command and reader are disposed even when a missing column throws above.
        Tool.DisposeCmd(Tool.structM.Cmd, Tool.structM.Dr, Nothing)
        End Try
        If My.Computer.FileSystem.FileExists(Tool.BLANKREPORTPATH & "\eBill.txt") Then
            Try
                Dim BillMailInfo() As String = IO.File.ReadAllLines(Tool.BLANKREPORTPATH & "\eBill.txt")
                If BillMailInfo.Length > 1 Then
                    MailAddress2Me = BillMailInfo(1)
                End If
                If BillMailInfo.Length > 2 Then
                    MailSubjectInvoice = BillMailInfo(2)
                End If
                If BillMailInfo.Length > 3 Then
                    MailPersonName = BillMailInfo(3)
                End If
                If BillMailInfo.Length > 4 Then
                    MailPersonDesg = BillMailInfo(4)
                End If
            Catch
            End Try
        End If
        If My.Computer.FileSystem.FileExists(Tool.BLANKREPORTPATH & "\BillMail.htm") Then
            Try
                Dim BODYHTM As String = My.Computer.FileSystem.ReadAllText(Tool.BLANKREPORTPATH & "\BillMail.htm")
                ' The person name and designation come from eBill.txt, which is why that file is
                ' read before the template.
                BODYHTM = BODYHTM.Replace("%compname%", CStr(Tool.CompArr(Tool.CNAME)))
                BODYHTM = BODYHTM.Replace("%add1%", CStr(Tool.CompArr(Tool.CADD1)))
                BODYHTM = BODYHTM.Replace("%add2%", CStr(Tool.CompArr(Tool.CADD2)))
                BODYHTM = BODYHTM.Replace("%area%", CStr(Tool.CompArr(Tool.CAREA)))
                BODYHTM = BODYHTM.Replace("%city%", CStr(Tool.CompArr(Tool.CCITY)))
                BODYHTM = BODYHTM.Replace("%pin%", CStr(Tool.CompArr(Tool.CPIN)))
                BODYHTM = BODYHTM.Replace("%ph%", CStr(Tool.CompArr(Tool.CPHONE)))
                BODYHTM = BODYHTM.Replace("%pname%", MailPersonName.Trim)
                BODYHTM = BODYHTM.Replace("%pdesc%", MailPersonDesg.Trim)
                ' An error while reading or replacing leaves MailBodyofInvoice as it was.
                MailBodyofInvoice = BODYHTM
            Catch
            End Try
        End If
    End Sub
End Module
End Namespace
