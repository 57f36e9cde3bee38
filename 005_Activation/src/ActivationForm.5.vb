' Handles three option buttons and a confirm button on the activation form, and checks whether a
' URL answers over HTTP. Each option handler resets its own textbox and label. It then takes the
' value in l.bz, or its linked textbox when l.bz matches CachedString0, and shows the label only
' when l.ea returns True. The confirm handler passes the trimmed MysKtxt text to l.ed and maps the
' reply to a message in l.cm. Some replies close the form, and others keep it open and move focus.
Imports System.Net
Imports Resources

Partial Public Class ActivationForm
    Inherits System.Windows.Forms.Form

    Private Sub OnFirstOptionClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        l.cn = True

        Textbox48.Text = StringTable.CachedString0()

        ' The label stays hidden if l.ea throws, because its visibility is set again only from
        ' l.ea's result.
        MyFileName.Visible = False

        '讀取現用的SDK,KEY
        If l.bz = StringTable.CachedString0() Then
            ' This runs only when l.bz matches CachedString0, so a value already in l.bz is kept
            ' and the textbox is only a fallback.
            l.bz = Textbox21.Text.Trim
        End If

        '開啟資訊視窗
        MyFileName.Visible = l.ea(l.bz, l.bv, StringTable.CachedString77(), StringTable.CachedString0())

    End Sub

    Private Sub OnSecondOptionClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        l.cn = True

        Textbox42.Text = StringTable.CachedString0()

        Label43.Visible = False

        '讀取現用的SDK,KEY
        If l.bz = StringTable.CachedString0() Then
            l.bz = Textbox15.Text.Trim
        End If

        '開啟資訊視窗
        Label43.Visible = l.ea(l.bz, l.bv, StringTable.CachedString157(), StringTable.CachedString0())

    End Sub


    Private Sub OnThirdOptionClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        l.cn = True

        kcaptxt.Text = StringTable.CachedString0()

        MyFileName2.Visible = False

        '讀取現用的SDK,KEY
        If l.bz = StringTable.CachedString0() Then
            l.bz = Textbox27.Text.Trim
        End If

        '開啟資訊視窗
        MyFileName2.Visible = l.ea(l.bz, l.bv, StringTable.CachedString82(), StringTable.CachedString0())

    End Sub

    Public Function IsUrlReachable(ByVal url As String) As Boolean
        Dim result As Boolean
        Try
            ' This sets the protocol for the whole process, so later HTTPS requests elsewhere also
            ' use TLS 1.2.
            System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12
            Dim request As HttpWebRequest = CType(HttpWebRequest.Create(url), HttpWebRequest)
            ' The timeout is in milliseconds: 600000 ms is ten minutes before a Timeout
            ' WebException.
            request.Timeout = 600000
            Using response As HttpWebResponse = CType(request.GetResponse, HttpWebResponse)
                ' Return inside Using still disposes the response. GetResponse normally throws for
                ' error status codes, so those reach the Else branch below with the exception's
                ' message.
                If Not (response.StatusCode = HttpStatusCode.OK) Then
                    Return False
                End If
            End Using
            result = True
        Catch ex As WebException
            ' Only WebException is caught, so a malformed URL's UriFormatException from Create
            ' reaches the caller.
            If ex.Status = WebExceptionStatus.Timeout Then
                MsgBox(StringTable.CachedString464(), MsgBoxStyle.Exclamation, StringTable.CachedString465())
            ElseIf ex.Status = WebExceptionStatus.NameResolutionFailure Then
                MsgBox(StringTable.CachedString466(), MsgBoxStyle.Exclamation, StringTable.CachedString467())
            Else
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, StringTable.CachedString468())
            End If
            result = False
        End Try
        Return result
    End Function

    Private Sub OnConfirmClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim reply As String = StringTable.CachedString0()
        Dim shouldClose As Boolean = False

        ' Input matching CachedString0 stops here without calling l.ed, and focus goes to
        ' Textbox21 rather than headmfpath.
        If headmfpath.Text = StringTable.CachedString0() Then
            MsgBox(StringTable.CachedString388(), MsgBoxStyle.Exclamation, StringTable.CachedString326())
            Textbox21.Enabled = True
            Textbox21.Focus()
            Exit Sub
        Else
            l.cm = StringTable.CachedString0()

            reply = l.ed(l.ce, l.cd, MysKtxt.Text.Trim)

            ' When l.cv is True, the raw reply is shown before the mapped message below.
            If l.cv Then
                MsgBox(reply, MsgBoxStyle.Information, StringTable.CachedString13())
            End If

            ' Select Case runs only the first matching case. Replies CachedString97 and
            ' CachedString475, and unknown replies, close the form. The others keep it open and
            ' focus the field to correct.
            Select Case reply
                Case StringTable.CachedString97()
                    l.cm = StringTable.CachedString473()
                    shouldClose = True
                Case StringTable.CachedString408()
                    l.cm = StringTable.CachedString474()
                    headmfpath.Focus()
                Case StringTable.CachedString469()
                    l.cm = StringTable.CachedString475()
                    MysKtxt.Focus()
                Case StringTable.CachedString470()
                    l.cm = StringTable.CachedString476()
                    MysKtxt.Focus()
                Case StringTable.CachedString471()
                    l.cm = StringTable.CachedString477()
                    MysKtxt.Focus()
                Case StringTable.CachedString472()
                    l.cm = StringTable.CachedString478()
                    MysKtxt.Focus()
                ' CachedString475 is also the message set for CachedString469, so a reply equal to
                ' that text lands here and closes the form.
                Case StringTable.CachedString475()
                    l.cm = StringTable.CachedString479()
                    shouldClose = True
                Case Else
                    l.cm = reply
                    shouldClose = True

            End Select

            ' Every branch sets l.cm, so this is skipped only when the chosen text trims to match
            ' CachedString0.
            If Not l.cm.Trim = StringTable.CachedString0() Then
                Dim style As MsgBoxStyle = MsgBoxStyle.Exclamation
                Try
                    ' Only reply CachedString97, which also closes the form, gets the Information
                    ' icon.
                    If reply = StringTable.CachedString97() Then
                        style = MsgBoxStyle.Information
                    End If

                Catch ex As Exception

                End Try
                MsgBox(reply & StringTable.CachedString120() & l.cm, style, l.bv & StringTable.CachedString481())
            End If

            ' The modal message box comes first, so the user reads the result before the form
            ' closes.
            If shouldClose Then Close()
        End If

    End Sub
End Class
