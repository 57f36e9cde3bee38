' Collects HTML form fields into name/value lists, encodes them as a multipart/form-data body, and
' sends that body either through a WebBrowser navigation or through a direct HttpWebRequest POST
' whose reply is read according to the endpoint named in xEasyWEB_Post_Url. The form path is
' Automation(browser, form) to scrape fields into WebValues and WebFiles, then SubmitWeb() to
' build the body with CreateContent and navigate. The URL path runs GetHeader first to capture
' response headers and cookies into module state, then SubmitWeb(url), which posts through
' httpost. The field lists, overloadedFiles and cookieContainer are module-wide and nothing here
' clears them, so fields added across calls all go into later bodies.
Imports System.Collections.Generic

Imports System.Net
Imports System.IO
Imports System.Text
Imports System.Windows.Forms
Imports System.Data

Namespace ValriLio
Module EasyWEB
    ''' <summary>
    ''' Set only by the form overload of Automation; SubmitWeb() reads both htmlForm and browser, so
    ''' that overload must run first.
    ''' </summary>
    Private htmlForm As HtmlElement
    ''' <summary>
    ''' Holds the key or text taken from the last reply; httpost returns it, so it can still carry
    ''' an earlier call's value.
    ''' </summary>
    Public xWebKey As String = ""
    Private browser As WebBrowser
    Dim str As String
    ''' <summary>
    ''' Module-level loop counter shared by GetHeader and httpost.
    ''' </summary>
    Dim i As Integer
    Public WebValues As List(Of ValuePair) = New List(Of ValuePair)()
    Public WebFiles As List(Of ValuePair) = New List(Of ValuePair)()
    ''' <summary>
    ''' Maps a file field name to a path that replaces the path scraped from the form when
    ''' CreateContent builds the body.
    ''' </summary>
    Dim overloadedFiles As Dictionary(Of String, String) = New Dictionary(Of String, String)()
    ''' <summary>
    ''' Filled by GetHeader; httpost reads only its Set-Cookie entries.
    ''' </summary>
    Public headerCollection As New WebHeaderCollection
    Public cookieContainer As New CookieContainer

    ''' <summary>
    ''' Receives the HTML of GetHeader's response as its DocumentText.
    ''' </summary>
    Public wb As WebBrowser = New WebBrowser

    Public xEasyWEB_Post_Url As String = "http://service.example/myainfo.php"

    Public Function Automation(b As System.Windows.Forms.WebBrowser, f As HtmlElement)
        htmlForm = f
        browser = b
        GetValuesFromForm(f)
        Return 0
    End Function
    ''' <summary>
    ''' wb is replaced only while headerCollection is empty, so once GetHeader has captured headers
    ''' the earlier browser keeps receiving response HTML.
    ''' </summary>
    Public Function Automation(url As String, ByVal web As WebBrowser)
        If headerCollection.Count = 0 Then
            str = url
            wb = web
        Else
            str = url
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Sends a bodiless POST, copies every response header into headerCollection, adds the response
    ''' cookies to cookieContainer and shows the returned HTML in wb; any error is shown in a
    ''' message box and 0 is still returned.
    ''' </summary>
    Public Function GetHeader(url As String)

        Dim myWebRequest As HttpWebRequest = CType(WebRequest.Create(url), HttpWebRequest)
        myWebRequest.Method = "POST"
        myWebRequest.KeepAlive = True
        myWebRequest.ContentType = "application/x-www-form-urlencoded"
        myWebRequest.Referer = url
        myWebRequest.AllowWriteStreamBuffering = True
        myWebRequest.ProtocolVersion = HttpVersion.Version11
        myWebRequest.UserAgent = "Mozilla/5.0 (Windows; U; Windows NT 6.1; ru; rv:1.9.2.3) Gecko/20100401 Firefox/4.0 (.NET CLR 3.5.30729)"
        myWebRequest.Credentials = CredentialCache.DefaultCredentials
        Try
            Using myWebResponse As HttpWebResponse = CType(myWebRequest.GetResponse(), HttpWebResponse)
                Dim count As Integer = myWebResponse.Headers.Count
                ' Clearing first means headerCollection reflects only the latest response, which
                ' is what httpost later turns into cookies.
                headerCollection.Clear()

                For i = 0 To count - 1
                    headerCollection.Add(myWebResponse.Headers.AllKeys(i), myWebResponse.Headers.Get(i))
                Next
                cookieContainer.Add(myWebResponse.Cookies)
                Dim reader As New StreamReader(myWebResponse.GetResponseStream)
                Dim html As [String] = reader.ReadToEnd()
                wb.DocumentText = html.ToString

            End Using
        Catch Ex As Exception
            MessageBox.Show(Ex.Message)
        End Try
        Return 0
    End Function
    Public Structure ValuePair
        Public Sub New(name As String, value As String)
            Me.New()

            Me.name = name
            Me.value = value
        End Sub

        Public name As String
        Public value As String
    End Structure

    ''' <summary>
    ''' An empty name is rejected with "" instead of 0; repeated names are kept, and each becomes
    ''' its own part in the body.
    ''' </summary>
    Public Function AddWebValue(name As String, value As String)
        If name = "" Then
            Return ""
        End If

        WebValues.Add(New ValuePair(name, value))
        Return 0
    End Function

    Public Function AddWebFile(name As String, value As String)
        If name = "" Then
            Return ""
        End If

        WebFiles.Add(New ValuePair(name, value))
        Return 0
    End Function


    ''' <summary>
    ''' The indexer assignment overwrites an earlier path for the same field, and it only takes
    ''' effect for a field that is also listed in WebFiles, because CreateContent iterates WebFiles.
    ''' </summary>
    Public Function SetWebFile(fieldName As String, filePath As String)

        overloadedFiles(fieldName) = filePath
        Return 0
    End Function

    Public Function HasWebFileField(fieldName As String)
        For Each pair As ValuePair In WebFiles
            If pair.name = fieldName Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Walks every descendant of the form: file inputs go to WebFiles, radios only when checked,
    ''' checkboxes, buttons, image and reset inputs and textareas are ignored, and other inputs and
    ''' selects go to WebValues; unnamed elements are dropped by AddWebValue.
    ''' </summary>
    Public Function GetValuesFromForm(form As HtmlElement)
        For Each element As HtmlElement In form.All
            Select Case element.TagName
                Case "INPUT"
                    Select Case element.GetAttribute("type").ToUpper()
                        Case "FILE"
                            AddWebFile(element.Name, element.GetAttribute("value"))
                            Exit Select
                        Case "CHECKBOX"
                            Exit Select
                        Case "RADIO"
                            If element.GetAttribute("checked").ToLower() = "true" Then
                                AddWebValue(element.Name, element.GetAttribute("value"))
                            End If
                            Exit Select
                        Case "BUTTON"

                            Exit Select
                        Case "IMAGE"

                            Exit Select
                        Case "RESET"
                            Exit Select
                        Case Else
                            AddWebValue(element.Name, element.GetAttribute("value"))
                            Exit Select
                    End Select
                    Exit Select
                Case "TEXTAREA"
                    Exit Select
                Case "SELECT"
                    AddWebValue(element.Name, element.GetAttribute("value"))
                    Exit Select
            End Select
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Builds the body in memory with a boundary made from the current tick count in hex; each
    ''' value part is CRLF, "--", boundary, CRLF, a Content-Disposition line, a blank line, then the
    ''' value, so a pair ("a","1") ends in two CRLFs followed by "1".
    ''' </summary>
    Public Function CreateContent() As RequestParameters
        Dim boundaryString As String = "----------------------------" + DateTime.Now.Ticks.ToString("x")
        Dim multipartContent As Stream = New MemoryStream()
        ' Used only before file parts; value parts carry the same delimiter inside
        ' webValueTemplate.
        Dim boundaryBytes As Byte() = Encoding.ASCII.GetBytes(Convert.ToString(vbCr & vbLf & "--") + boundaryString + vbCr & vbLf)

        'Post Web Values
        Dim webValueTemplate As String = Convert.ToString(vbCr & vbLf & "--") + boundaryString + vbCr & vbLf & "Content-Disposition: form-data; name=""{0}"";" & vbCr & vbLf & vbCr & vbLf & "{1}"
        For Each pair As ValuePair In WebValues
            Dim webValue As String = String.Format(webValueTemplate, pair.name, pair.value)
            Dim bytes As Byte() = Encoding.UTF8.GetBytes(webValue)
            multipartContent.Write(bytes, 0, bytes.Length)
        Next

        'Post Web Files
        For Each pair As ValuePair In WebFiles
            Dim filePath As String
            ' An override path wins even when the scraped value is empty; without one, an empty
            ' file input contributes no part.
            If overloadedFiles.ContainsKey(pair.name) Then
                filePath = overloadedFiles(pair.name)
            Else
                If pair.value.Length = 0 Then
                    ' If the file input is empty, skip it.
                    Continue For
                End If

                filePath = pair.value
            End If
            ' The file is opened before the boundary is written, so a file that cannot be opened
            ' shows a warning and leaves nothing of its part in the body.
            Try
                Dim fileName As String = Path.GetFileName(filePath)
                Dim extension As String = Path.GetExtension(filePath)
                Dim headerTemplate As String = "Content-Disposition: form-data; name=""{0}""; filename=""{1}""" & vbCr & vbLf
                headerTemplate = headerTemplate + "Content-Type: " + contenttype(extension)
                headerTemplate = headerTemplate + vbCr + vbLf + vbCr + vbLf
                Dim fs As New FileStream(filePath, FileMode.Open, FileAccess.Read)
                Dim postFile As String = String.Format(headerTemplate, pair.name, fileName)
                multipartContent.Write(boundaryBytes, 0, boundaryBytes.Length)
                Dim bytes As Byte() = Encoding.UTF8.GetBytes(postFile)
                multipartContent.Write(bytes, 0, bytes.Length)
                ' Copies the file in 1024-byte chunks until Read returns 0.
                Dim buffer As Byte() = New Byte((1024) - 1) {}
                Dim bytesRead As Integer = 0
                While (InlineAssignHelper(bytesRead, fs.Read(buffer, 0, buffer.Length))) <> 0
                    multipartContent.Write(buffer, 0, bytesRead)
                End While

                fs.Close()
            Catch Ex As Exception
                MessageBox.Show(Ex.Message, "Cannot upload the file", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        Next
        ' The closing delimiter is the boundary followed by "--", which ends the multipart body.
        Dim closingBytes As Byte() = Encoding.ASCII.GetBytes(Convert.ToString(vbCr & vbLf & "--") + boundaryString + "--" + vbCr & vbLf)
        multipartContent.Write(closingBytes, 0, closingBytes.Length)
        Dim reqParams As New RequestParameters()
        multipartContent.Position = 0
        ' The stream is rewound and copied into an array sized from its length, cast to Integer,
        ' so the whole body must fit in one array.
        Dim formData As Byte() = New Byte((CType(multipartContent.Length, Integer) - 1)) {}
        reqParams.data = formData
        multipartContent.Read(reqParams.data, 0, CType(multipartContent.Length, Integer))
        multipartContent.Close()
        ' Despite its name, headers carries the Content-Type value that declares the boundary;
        ' httpost sets it as ContentType and SubmitWeb() passes it to Navigate.
        reqParams.headers = "multipart/form-data; boundary=" + boundaryString
        Return reqParams
    End Function
    Public Structure RequestParameters
        Public data As Byte()
        Public headers As String
    End Structure
    ''' <summary>
    ''' Looks the extension up by exact, case-sensitive match in two parallel arrays that must stay
    ''' aligned: ".jpg" matches index 16 and gives "image/jpeg", while ".JPG" or an unlisted
    ''' extension falls back to "application/plain".
    ''' </summary>
    Public Function contenttype(ext As String) As String
        Dim retval As String = "application/plain"
        Dim cnt As Integer
        Dim extcol() As String
        Dim typcol() As String
        extcol = New String() {".rtf", ".pdf", ".txt", ".ppt", ".doc", ".3gp", ".7z", ".swf", ".apk", ".avi", ".bin", ".bmp", ".csv", ".flv", ".gif", ".jpeg", ".jpg", ".exe", ".pptx", ".xlsx", ".docx", ".mp4"}
        typcol = New String() {"application/octet-stream", "application/pdf", "application/plain", "application/vnd.ms-powerpoint", "application/doc", "video/3gpp", "application/x-7z-compressed", "application/x-shockwave-flash", "application/vnd.android.package-archive", "video/x-msvideo", "application/octet-stream", "image/bmp", "text/csv", "video/x-flv", "image/gif", "image/jpeg", "image/jpeg", "application/x-msdownload", "application/vnd.openxmlformats-officedocument.presentationml.presentation", "application/vnd.openxmlformats-officedocument.spreadsheetml.sheet", "application/vnd.openxmlformats-officedocument.wordprocessingml.document", "video/mp4"}
        For cnt = 0 To extcol.Length - 1
            If (ext = extcol(cnt)) Then
                retval = typcol(cnt)
                Exit For
            End If
        Next
        contenttype = retval
    End Function
    ''' <summary>
    ''' Assigns and returns the same value, letting the read loop in CreateContent store and test
    ''' the byte count in one condition.
    ''' </summary>
    Private Function InlineAssignHelper(Of T)(ByRef target As T, value As T) As T
        target = value
        Return value
    End Function


    Public Function httpost(url As String, result As RequestParameters) As String

        Dim formData As Byte() = result.data

        Dim myWebRequest As HttpWebRequest = CType(WebRequest.Create(url), HttpWebRequest)
        Dim sCookie As String = ""

        ' Only Set-Cookie entries are used; each is parsed into cookieContainer for the request
        ' URI, and a value that fails to parse is skipped without error.
        Dim count As Integer = headerCollection.Count
        For i = 0 To count - 1
            Dim sKey As String = headerCollection.GetKey(i)

            If sKey = "Set-Cookie" Then
                sKey = "Cookies"
            Else
                Continue For
            End If

            Dim sValue As String = headerCollection.Get(i)
            sCookie = sValue

            Try
                cookieContainer.SetCookies(myWebRequest.RequestUri, sValue)
            Catch ex As CookieException
            End Try
        Next
        myWebRequest.CookieContainer = cookieContainer

        myWebRequest.Method = "POST"
        myWebRequest.KeepAlive = True
        myWebRequest.ContentType = "application/x-www-form-urlencoded"
        ' This assignment replaces the one above, so the request goes out with the multipart type
        ' and boundary from result.headers.
        myWebRequest.ContentType = result.headers
        myWebRequest.Referer = url
        myWebRequest.AllowWriteStreamBuffering = True
        myWebRequest.ProtocolVersion = HttpVersion.Version11
        myWebRequest.UserAgent = "Mozilla/5.0 (Windows; U; Windows NT 6.1; ru; rv:1.9.2.3) Gecko/20100401 Firefox/4.0 (.NET CLR 3.5.30729)"
        ' ContentLength must equal the number of bytes written to the request stream below.
        myWebRequest.ContentLength = result.data.Length
        myWebRequest.Credentials = CredentialCache.DefaultCredentials
        Try
            Using requestStream As IO.Stream = myWebRequest.GetRequestStream
                requestStream.Write(formData, 0, formData.Length)
                requestStream.Close()
            End Using
            Dim val As String = ""
            Using myWebResponse As HttpWebResponse = CType(myWebRequest.GetResponse, HttpWebResponse)

                Using sr As StreamReader = New StreamReader(myWebResponse.GetResponseStream)
                    val = sr.ReadToEnd()
                End Using
            End Using

            ' The reply is interpreted by the module field xEasyWEB_Post_Url, not by the url
            ' argument, so callers must set the field to match the address they post to.
            If xEasyWEB_Post_Url = "http://service.example/myainfo.php" Then
                Dim xstr As String = val.Replace("<br>", vbCrLf)
                ' An empty reply or one containing an error marker opens the input dialog;
                ' MsgInputValue is preset to "NO" so closing the dialog without input matches
                ' neither code below.
                If xstr.IndexOf("ERROR1") >= 0 Or xstr.IndexOf("ERROR2") >= 0 Or xstr.IndexOf("ERROR3") >= 0 Or xstr = "" Then
                    MyMesssageBox.Close()
                    MsgInputValue = "NO"

                    MyMesssageBox.MyMessage = "Enter Permission Request Code ..."
                    MyMesssageBox.IsInputBox = True
                    MyMesssageBox.ShowDialog()
                    If MsgInputValue <> "KEY13131" Then
                        If MsgInputValue = "KEY13151" Then
                            ' The serial prompt is prefilled with MYSrno when it is not empty.
                            xWebKey = InputBox("Enter VALRILIO Serial Number", "VALRILIO SERIAL NO.", IIf(MYSrno <> "", MYSrno, ""))
                        End If
                    End If
                Else
                    ' On success the reply, with "<br>" turned into line breaks, becomes the
                    ' returned key.
                    xWebKey = xstr
                End If

            ElseIf xEasyWEB_Post_Url = "http://service.example/queryfromsoftware.php" Then
                Dim xstr As String = ""
                ' A reply "T12-x<br>Done" shows "TOKEN NUMBER : T12", a blank line, then "Done";
                ' with no "-" the whole reply is shown with line breaks.
                Dim x1 As Integer = val.IndexOf("-")

                If x1 >= 0 Then
                    xstr = "TOKEN NUMBER : " & val.Substring(0, x1)
                    xstr &= vbCrLf
                    xstr &= vbCrLf
                    xstr &= val.Substring(val.IndexOf("<br>") + 4)
                Else
                    xstr = val.Replace("<br>", vbCrLf)
                End If

                MessageBox.Show(xstr)
            ElseIf xEasyWEB_Post_Url = "http://service.example/referencebysoftware.php" Then
                Dim xstr As String = val.Replace("<br>", vbCrLf)

                MessageBox.Show(xstr)
            ElseIf xEasyWEB_Post_Url = "http://service.example/paymentbysoftware.php" Then
                Dim sr3Sec As String = ""
                Try
                    ' Mid takes the text before the first "<br>"; with no "<br>" its length is -1,
                    ' Mid throws, and the empty Catch skips the file write. The file is written
                    ' only if it does not exist yet, so later replies do not replace it.
                    sr3Sec = Mid(val, 1, val.IndexOf("<br>"))
                    If My.Computer.FileSystem.FileExists(Application.StartupPath & "\valrilio4.pid") = False Then
                        My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\valrilio4.pid", MsgForm.Conv3SecText(sr3Sec), False)
                    End If
                Catch
                End Try
                Dim xstr As String = val.Replace("<br>", vbCrLf)

                MessageBox.Show(xstr)
            ElseIf xEasyWEB_Post_Url = "http://service.example/cusfeedbackbysoftware.php" Then
                Dim xstr As String = val.Replace("<br>", vbCrLf)

                MessageBox.Show(xstr, "VALRILIO")
            ElseIf xEasyWEB_Post_Url = "http://service.example/surrender/surrenderbysoftware.php" Then
                ' xWebKey becomes the text before the first "<", but this branch returns the full
                ' reply instead of xWebKey.
                Dim xstr As String = val
                xWebKey = ""
                Try

                    If xstr <> "" Then
                        xWebKey = xstr.Split("<")(0)
                    End If
                Catch ex As Exception

                End Try
                Return xstr
            ElseIf xEasyWEB_Post_Url = "https://www.gstsearch.in/process.php" Then
                xWebKey = val
            Else
                MessageBox.Show(val)
            End If

        Catch Ex As Exception
            ' On a network or parsing error the message is shown and the current xWebKey is
            ' returned.
            MessageBox.Show(Ex.Message)
        End Try

        Return xWebKey
    End Function
    ''' <summary>
    ''' The form's action is resolved against the browser's current URL, so a relative action works
    ''' and an empty one posts back to the same page.
    ''' </summary>
    Public Function SubmitWeb()
        Dim targetUri As New Uri(browser.Url, htmlForm.GetAttribute("action"))
        Dim reqParams As RequestParameters = CreateContent()
        browser.Navigate(targetUri, htmlForm.GetAttribute("target"), reqParams.data, reqParams.headers)
        Return 0
    End Function
    ''' <summary>
    ''' Builds the body from the collected fields and posts it with httpost, returning the text
    ''' httpost chooses for the active endpoint.
    ''' </summary>
    Public Function SubmitWeb(Url As String)
        Dim Value As String = ""
        Dim RP As New RequestParameters()
        RP = CreateContent()
        Value = httpost(Url, RP)
        Return Value
    End Function
End Module
End Namespace
