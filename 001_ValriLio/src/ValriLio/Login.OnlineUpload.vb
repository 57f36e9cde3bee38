' Supports the login form at startup. It seeds database tables and default files once, fills the
' user and table-id lists, and, on the main PC, writes small text and HTML files into the
' application folder. Each file is uploaded over FTP only when an HTTP request for the same name
' on the web server fails. One-time steps are guarded by marker files in UPDTPATH or the startup
' folder; deleting a marker makes its step run again. InsertNewTemplate copies a named cheque
' template row from GSMASTERS.MDB into CHQTEMPMAST through structCQ.Con, and most steps swallow
' exceptions so the form stays usable when a step fails.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel.Mydate1
Namespace ValriLio
Partial Public Class Login
    Inherits System.Windows.Forms.Form

    Friend WithEvents MyDate1 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents cboUsrNm As System.Windows.Forms.ComboBox
    Friend WithEvents cboTabId As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Passes only the key code on to ContKyDwn, together with the combo box that raised the event.
    ''' </summary>
    Private Sub cboUsrNm_KeyDown(sender As Object, e As KeyEventArgs) Handles cboUsrNm.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub
    ''' <summary>
    ''' Treats the machine as online only when both DNS lookups resolve. The lookups run in
    ''' sequence, so the second is tried only if the first succeeds, and an exception from either
    ''' one returns False. The resolved entries themselves are not used.
    ''' </summary>
    Private Function IsNetOnline() As Boolean
        Try
            Dim LocalHostEntry As System.Net.IPHostEntry
            LocalHostEntry = System.Net.Dns.GetHostEntry("www.google.com")
            LocalHostEntry = System.Net.Dns.GetHostEntry("www.vendorweb.example")
            Return True
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns True only when the HTML form step reaches its end, on the main PC with SoftVerNumber
    ''' equal to eNetVerNumber; the outcome of the version text file upload does not affect the
    ''' result. Both uploads follow one pattern: an HTTP request for the file's name, then an FTP
    ''' upload only when that request throws a WebException (for example a 404), so a file already
    ''' on the server is not sent again.
    ''' </summary>
    Public Function UploadVersionFile() As Boolean
        UploadVersionFile = False
        ' Fallback name with the literal DT in the date slot, kept if reading or cleaning MYDate
        ' throws below.
        Dim FileName As String = MYSrno & "_" & My.Computer.Name & "_" & MYMobile & "_DT_" & MYStatus & ".txt"
        ' The server folder is the version with its dots removed, e.g. 2.1.5 gives 215.
        Dim MainFol As String = eNetVerNumber.Replace(".", "")
        Try
            ' The separators '-', '/' and '.' are stripped from MYDate, so a dd/MM/yyyy value
            ' becomes ddMMyyyy and the name reads Srno_PC_Mobile_ddMMyyyy_Status.txt.
            FileName = MYSrno & "_" & My.Computer.Name & "_" & MYMobile & "_" & MYDate.Replace("-", "").Replace("/", "").Replace(".", "") & "_" & MYStatus & ".txt"
        Catch

        End Try
        If MainPC Then
            If SoftVerNumber = eNetVerNumber Then
                ' The file holds only the version string, and append False replaces any earlier
                ' file of the same name.
                My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath & "\" & FileName, SoftVerNumber, False)
                Try
                    If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\" & FileName) Then
                        Dim NetOn As Boolean = False
                        Dim wreq As System.Net.WebRequest
                        ' The HTTP path and the FTP target below must share folder and file name,
                        ' because this request alone decides whether the upload happens.
                        wreq = System.Net.WebRequest.Create("https://www.vendorweb.example/EACC/" & MainFol & "/" & FileName)
                        Try
                            Dim wres As System.Net.WebResponse
                            wres = wreq.GetResponse()
                            wres.Close()
                            NetOn = True
                        Catch ex As System.Net.WebException     'error in http request
                            ' A WebException may carry the server's response, which is closed to
                            ' release the connection; when it carries none, as after a connection
                            ' failure, the upload is still attempted.
                            Dim wres As System.Net.WebResponse = CType(ex.Response, System.Net.WebResponse)
                            If wres IsNot Nothing Then wres.Close()
                            NetOn = False
                        End Try
                        If NetOn = False Then
                            Try
                                ' The file written above in the application folder is uploaded.
                                ' The timeout is 1,000,000 ms, about 16.7 minutes. Failures are
                                ' swallowed.
                                My.Computer.Network.UploadFile(My.Application.Info.DirectoryPath & "\" & FileName, "ftp://vendorweb.example/EACC/" & MainFol & "/" & FileName, "FTP_USER", "FTP_PASSWORD", False, 1000000, FileIO.UICancelOption.DoNothing)
                            Catch
                            End Try
                        End If
                    End If
                Catch

                End Try
                Try
                    ' A blank or whitespace result from PrintNForm skips the HTML upload and
                    ' leaves the function returning False.
                    Dim getFrm As String = PrintNForm()
                    If getFrm.Trim <> "" Then
                        ' PrintFileName is not declared here, so this name, which includes the
                        ' mobile number, stays visible after the call and differs from the one
                        ' UploadMyregDetail sets.
                        PrintFileName = MYSrno & "_" & My.Computer.Name & "_" & MYMobile & ".html"
                        ' FileName is reused for the full local path of the HTML file, so the text
                        ' file's name is no longer held after this point.
                        FileName = My.Application.Info.DirectoryPath & "\" & PrintFileName
                        My.Computer.FileSystem.WriteAllText(FileName, getFrm, False)
                        If My.Computer.FileSystem.FileExists(FileName) Then
                            Try
                                Dim NetOn As Boolean = False
                                Dim wreq As System.Net.WebRequest
                                wreq = System.Net.WebRequest.Create("https://www.vendorweb.example/SYS/EACC/MYFORM/" & PrintFileName)
                                Try
                                    Dim wres As System.Net.WebResponse
                                    wres = wreq.GetResponse()
                                    wres.Close()
                                    NetOn = True
                                Catch ex As System.Net.WebException     'error in http request
                                    Dim wres As System.Net.WebResponse = CType(ex.Response, System.Net.WebResponse)
                                    If wres IsNot Nothing Then wres.Close()
                                    NetOn = False
                                End Try
                                If NetOn = False Then ''''' Not Found
                                    ' Unlike the version file upload, an FTP failure here is
                                    ' caught by the enclosing Try, which skips setting the return
                                    ' value to True.
                                    My.Computer.Network.UploadFile(My.Application.Info.DirectoryPath & "\" & PrintFileName, "ftp://vendorweb.example/EACC/MYFORM/" & PrintFileName, "FTP_USER", "FTP_PASSWORD", False, 1000000, FileIO.UICancelOption.DoNothing)
                                End If
                                ' Reached when the file already exists on the server or the upload
                                ' finished without an exception.
                                UploadVersionFile = True
                            Catch
                            End Try
                        End If
                    End If
                Catch

                End Try
            End If
        End If
    End Function
    ''' <summary>
    ''' On the main PC, uploads the HTML form once per installation, with AccFORM.txt in the startup
    ''' folder marking it done. Unlike UploadVersionFile, the name omits the mobile number, and the
    ''' request and upload go to a different host, the request over plain HTTP.
    ''' </summary>
    Public Sub UploadMyregDetail()
        ' This initial value is replaced by the HTML path before it is ever used.
        Dim FileName As String = MYSrno & ".txt"
        Dim MainFol As String = eNetVerNumber.Replace(".", "")
        If MainPC Then
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\AccFORM.txt") = False Then
                Try
                    Dim getFrm As String = PrintNForm()
                    If getFrm.Trim <> "" Then
                        PrintFileName = MYSrno & "_" & My.Computer.Name & ".html"
                        FileName = My.Application.Info.DirectoryPath & "\" & PrintFileName
                        My.Computer.FileSystem.WriteAllText(FileName, getFrm, False)
                        If My.Computer.FileSystem.FileExists(FileName) Then
                            Try
                                Dim NetOn As Boolean = False
                                Dim wreq As System.Net.WebRequest
                                wreq = System.Net.WebRequest.Create("http://www.vendorportal.example/EACC/MYFORM/" & PrintFileName)
                                Try
                                    Dim wres As System.Net.WebResponse
                                    wres = wreq.GetResponse()
                                    wres.Close()
                                    NetOn = True
                                Catch ex As System.Net.WebException     'error in http request
                                    Dim wres As System.Net.WebResponse = CType(ex.Response, System.Net.WebResponse)
                                    If wres IsNot Nothing Then wres.Close()
                                    NetOn = False
                                End Try
                                If NetOn = False Then ''''' Not Found
                                    My.Computer.Network.UploadFile(My.Application.Info.DirectoryPath & "\" & PrintFileName, "ftp://www.vendorportal.example/EACC/MYFORM/" & PrintFileName, "FTP_USER", "FTP_PASSWORD", False, 1000000, FileIO.UICancelOption.DoNothing)
                                End If
                            Catch ex As Exception
                                ' Only an exception from creating the request or from the upload
                                ' reaches here, since the WebException from GetResponse is handled
                                ' inside; Err.Description gives its text to the user.
                                MsgBox(Err.Description)
                            End Try
                        End If
                    End If
                Catch

                End Try
                ' Written even when PrintNForm returned blank or the upload failed, so later calls
                ' skip all of this method's work; only the file's existence is checked above, not
                ' its contents.
                My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\AccFORM.txt", "1234y73934i94377859z0344348ACC", False)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Always returns True.
    ''' </summary>
    Private Function eTDSRegOk() As Boolean
        eTDSRegOk = True
        Exit Function
    End Function


    ''' <summary>
    ''' Prepares the database and fills the login lists. All steps share one Try, so an exception in
    ''' any step skips every later one, including selecting the first user.
    ''' </summary>
    Private Sub GetLoginValue()
        Try
            ' UpdtUENV.txt is written only after both queries, so if either one throws, the marker
            ' stays absent and the table setup is tried again on the next call.
            If My.Computer.FileSystem.FileExists(UPDTPATH & "\UpdtUENV.txt") = False Then
                DBQuery(structM.Con, "CREATE TABLE UENV(SRNO NUMBER PRIMARY KEY, UDESC TEXT, FORMNAME TEXT, FLNAME TEXT, COPYFROM INTEGER)", False, True, "")
                DBQuery(structM.Con, "INSERT INTO UENV VALUES(100, 'DEFAULT USER-DEFINED ENAVELOP FORMAT', 'UENVDEF', 'UENVDEF.DOC',0)", False, True, "")
                My.Computer.FileSystem.WriteAllText(UPDTPATH & "\UpdtUENV.txt", "", False)
            End If
            ' Copies the default envelope document only when the user copy is missing and the
            ' support copy exists; overwrite False keeps any existing file.
            If My.Computer.FileSystem.FileExists(UsrEnvPath & "\UENVDEF.DOC") = False Then
                If My.Computer.FileSystem.FileExists(eSUPPORTPATH & "\ENVELOPE\ENVELOPEDL.doc") Then
                    My.Computer.FileSystem.CopyFile(eSUPPORTPATH & "\ENVELOPE\ENVELOPEDL.doc", UsrEnvPath & "\UENVDEF.DOC", False)
                End If
            End If

            ' Val turns a blank or non-numeric result into 0, so that case also inserts the
            ' default format row.
            If Val(GetValue(structM.Con, "SELECT COUNT(*) FROM ACCFORMAT", True)) = 0 Then
                DBQuery(structM.Con, "INSERT INTO ACCFORMAT VALUES(1, 'Default', 'Standard Format')", False, True, "")
            End If

            FillList(structM.Con, "select USRname from LOGIN", cboUsrNm, False)
            FillList(structM.Con, "select TABID from LOGIN", cboTabId, False)
            ' The control's text is set in dd/MM/yyyy before SetDateInSaveFormat reads it back for
            ' DateTodayStr, so these two lines must keep this order.
            MyDate1.Text = Format(DateToday, "dd/MM/yyyy")
            DateTodayStr = MyDate1.SetDateInSaveFormat()
            AlterMasterTable()
            ' UpdtCP01.txt guards the one-time copy of three bank cheque templates.
            ' InsertNewTemplate skips a template that already exists and catches its own errors,
            ' so the marker is written even if a copy failed.
            If My.Computer.FileSystem.FileExists(UPDTPATH & "\UpdtCP01.txt") = False Then
                InsertNewTemplate("INDUSIND")
                InsertNewTemplate("CANARA")
                InsertNewTemplate("SBI")
                My.Computer.FileSystem.WriteAllText(UPDTPATH & "\UpdtCP01.txt", "", False)
            End If
            ' Throws when LOGIN has no users, and the empty Catch then hides it.
            cboUsrNm.SelectedIndex = 0
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Copies one cheque template in two steps: an INSERT of a new id and the name, then an UPDATE
    ''' that sets the layout columns from the source row. Nothing happens when GSMASTERS.MDB is
    ''' missing or the template already exists in CHQTEMPMAST.
    ''' </summary>
    Public Sub InsertNewTemplate(ByVal Tempname As String)
        Try
            If My.Computer.FileSystem.FileExists(eSUPPORTPATH & "\GSMASTERS.MDB") Then
                ' An ID of 0 is taken to mean the template is absent; quotes in the name are
                ' doubled for the SQL literal.
                Dim ID As Integer = GetValue(structCQ.Con, "SELECT TABID FROM CHQTEMPMAST WHERE TEMPLATENAME='" & Tempname.Replace("'", "''") & "'", False)
                If ID = 0 Then
                    Dim DBC As New MyDatabase
                    ' Opens the support database through the Jet 4.0 OLE DB provider; the
                    ' connection is disposed in Finally even if the reader fails.
                    DBC.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & eSUPPORTPATH & "\GSMASTERS.mdb")
                    Try
                    DBC.Cmd = New OleDb.OleDbCommand("SELECT * FROM CHQTEMPMAST WHERE TEMPLATENAME=?", DBC.Con)
                    DBC.Cmd.Parameters.AddWithValue("?", Tempname)
                    DBC.Dr = DBC.Cmd.ExecuteReader
                    ' Only the first matching row is used, and HasRows reports whether the query
                    ' returned any row at all.
                    DBC.Dr.Read()
                    If DBC.Dr.HasRows Then
                        ' The UPDATE below finds the new row by this same id.
                        ID = GetNextId(structCQ.Con, "CHQTEMPMAST", -1)
                        DBQuery(structCQ.Con, "INSERT INTO CHQTEMPMAST (TABID,TEMPLATENAME) VALUES(" & ID & ",'" & DBC.Dr.Item("TEMPLATENAME").ToString & "')", False, True, "")
                        Dim myQ As String = ""
                        Try
                            ' Numeric and flag columns are written unquoted from their ToString
                            ' text and text columns in single quotes; if building or running the
                            ' UPDATE throws, the error is swallowed and the inserted row keeps
                            ' just its id and name.
                            myQ = "UPDATE CHQTEMPMAST SET "
                            myQ = myQ & "TEMPLATENAME='" & DBC.Dr.Item("TEMPLATENAME").ToString & "',"
                            myQ = myQ & "ISDATE=" & DBC.Dr.Item("ISDATE").ToString & ","
                            myQ = myQ & "DATELEFT=" & DBC.Dr.Item("DATELEFT").ToString & ","
                            myQ = myQ & "DATETOP=" & DBC.Dr.Item("DATETOP").ToString & ","
                            myQ = myQ & "ISPAYNAME=" & DBC.Dr.Item("ISPAYNAME").ToString & ","
                            myQ = myQ & "PAYNAMELEFT=" & DBC.Dr.Item("PAYNAMELEFT").ToString & ","
                            myQ = myQ & "PAYNAMETOP=" & DBC.Dr.Item("PAYNAMETOP").ToString & ","
                            myQ = myQ & "ISRSWORD1=" & DBC.Dr.Item("ISRSWORD1").ToString & ","
                            myQ = myQ & "RSWORD1LEFT=" & DBC.Dr.Item("RSWORD1LEFT").ToString & ","
                            myQ = myQ & "RSWORD1TOP=" & DBC.Dr.Item("RSWORD1TOP").ToString & ","
                            myQ = myQ & "RSWORD1COUNT=" & DBC.Dr.Item("RSWORD1COUNT").ToString & ","
                            myQ = myQ & "ISRSWORD2=" & DBC.Dr.Item("ISRSWORD2").ToString & ","
                            myQ = myQ & "RSWORD2LEFT=" & DBC.Dr.Item("RSWORD2LEFT").ToString & ","
                            myQ = myQ & "RSWORD2TOP=" & DBC.Dr.Item("RSWORD2TOP").ToString & ","
                            myQ = myQ & "RSWORD2COUNT=" & DBC.Dr.Item("RSWORD2COUNT").ToString & ","
                            myQ = myQ & "ISAMOUNT=" & DBC.Dr.Item("ISAMOUNT").ToString & ","
                            myQ = myQ & "AMOUNTLEFT=" & DBC.Dr.Item("AMOUNTLEFT").ToString & ","
                            myQ = myQ & "AMOUNTTOP=" & DBC.Dr.Item("AMOUNTTOP").ToString & ","
                            myQ = myQ & "ISSIGNATURE=" & DBC.Dr.Item("ISSIGNATURE").ToString & ","
                            myQ = myQ & "SIGNATURELEFT=" & DBC.Dr.Item("SIGNATURELEFT").ToString & ","
                            myQ = myQ & "SIGNATURETOP=" & DBC.Dr.Item("SIGNATURETOP").ToString & ","
                            myQ = myQ & "PAPERHEIGHT=" & DBC.Dr.Item("PAPERHEIGHT").ToString & ","
                            myQ = myQ & "PAPERWIDTH=" & DBC.Dr.Item("PAPERWIDTH").ToString & ","
                            myQ = myQ & "FONTSETUP='" & DBC.Dr.Item("FONTSETUP").ToString & "',"
                            myQ = myQ & "ROTATE=" & DBC.Dr.Item("ROTATE").ToString & ","
                            myQ = myQ & "ISACPAY=" & DBC.Dr.Item("ISACPAY").ToString & ","
                            myQ = myQ & "ISACPAYROTATE=" & DBC.Dr.Item("ISACPAYROTATE").ToString & ","
                            myQ = myQ & "ACPAYLEFT=" & DBC.Dr.Item("ACPAYLEFT").ToString & ","
                            myQ = myQ & "ACPAYTOP=" & DBC.Dr.Item("ACPAYTOP").ToString & ","
                            myQ = myQ & "ISSIGNLINE=" & DBC.Dr.Item("ISSIGNLINE").ToString & ","
                            myQ = myQ & "SIGNLINELEFT=" & DBC.Dr.Item("SIGNLINELEFT").ToString & ","
                            myQ = myQ & "SIGNLINETOP=" & DBC.Dr.Item("SIGNLINETOP").ToString & ","
                            myQ = myQ & "ISSPLSTARTWORD=" & DBC.Dr.Item("ISSPLSTARTWORD").ToString & ","
                            myQ = myQ & "ISSPLENDWORD=" & DBC.Dr.Item("ISSPLENDWORD").ToString & ","
                            myQ = myQ & "SPLCHARWORD='" & DBC.Dr.Item("SPLCHARWORD").ToString & "',"
                            myQ = myQ & "SPLCHARWORDCOUNT=" & DBC.Dr.Item("SPLCHARWORDCOUNT").ToString & ","
                            myQ = myQ & "ISSPLSTARTAMT=" & DBC.Dr.Item("ISSPLSTARTAMT").ToString & ","
                            myQ = myQ & "ISSPLENDAMT=" & DBC.Dr.Item("ISSPLENDAMT").ToString & ","
                            myQ = myQ & "SPLCHARAMT='" & DBC.Dr.Item("SPLCHARAMT").ToString & "',"
                            myQ = myQ & "SPLCHARAMTCOUNT=" & DBC.Dr.Item("SPLCHARAMTCOUNT").ToString & ","
                            myQ = myQ & "AMTLASTTYPE='" & DBC.Dr.Item("AMTLASTTYPE").ToString & "',"
                            myQ = myQ & "ISBEARER=" & DBC.Dr.Item("ISBEARER").ToString & ","
                            myQ = myQ & "BEARERLEFT=" & DBC.Dr.Item("BEARERLEFT").ToString & ","
                            myQ = myQ & "BEARERTOP=" & DBC.Dr.Item("BEARERTOP").ToString & ","
                            myQ = myQ & "BEARERCOUNT=" & DBC.Dr.Item("BEARERCOUNT").ToString & ","
                            myQ = myQ & "BEARERCHAR='" & DBC.Dr.Item("BEARERCHAR").ToString & "',"
                            myQ = myQ & "ISREMARK1=" & DBC.Dr.Item("ISREMARK1").ToString & ",REMARK1LEFT=" & DBC.Dr.Item("REMARK1LEFT").ToString & ","
                            myQ = myQ & "REMARK1TOP=" & DBC.Dr.Item("REMARK1TOP").ToString & ",ISREMARK2=" & DBC.Dr.Item("ISREMARK2").ToString & ","
                            myQ = myQ & "REMARK2LEFT=" & DBC.Dr.Item("REMARK2LEFT").ToString & ",REMARK2TOP=" & DBC.Dr.Item("REMARK2TOP").ToString & ","
                            myQ = myQ & "REMARKFONT='" & DBC.Dr.Item("REMARKFONT").ToString & "',"
                            myQ = myQ & "BANK='" & DBC.Dr.Item("BANK").ToString & "',BRANCH='" & DBC.Dr.Item("BRANCH").ToString & "',"
                            myQ = myQ & "IFSC='" & DBC.Dr.Item("IFSC").ToString & "',CHQIMGNAME='" & DBC.Dr.Item("CHQIMGNAME").ToString & "',"
                            myQ = myQ & "DATESPACE=" & DBC.Dr.Item("DATESPACE").ToString & ",ISDATEDDMMYYYY=" & DBC.Dr.Item("ISDATEDDMMYYYY").ToString
                            myQ = myQ & " WHERE Tabid=" & ID
                            DBQuery(structCQ.Con, myQ, False, True, "")
                        Catch
                        End Try
                    End If
                    Finally
                    ' Runs whether or not a source row was found.
                    DBC.DisposeConnection(DBC)
                    End Try
                End If
            End If

        Catch ex As Exception
            ' Err.Description holds the text of the exception just caught.
            MsgBox(Err.Description)
        End Try

    End Sub

End Class
End Namespace
