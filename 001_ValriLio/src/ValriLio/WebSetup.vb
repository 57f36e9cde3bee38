Namespace ValriLio
''' <summary>
''' Shown when the browser cannot be started: says what the portal screens need (Chrome or Chromium and
''' its chromedriver) and closes on OK.
''' </summary>
Public Class WebSetup
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "BROWSER SETUP"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Size = New Size(460, 170)
        Dim xLabel As New Label With {.Text = "The browser could not be started." & vbCrLf & "Please install Google Chrome (or Chromium) and the matching chromedriver," & vbCrLf & "then try again.", .Location = New Point(12, 12), .Size = New Size(420, 60)}
        Dim xOk As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(180, 85)}
        Me.Controls.Add(xLabel) : Me.Controls.Add(xOk)
        Me.AcceptButton = xOk
    End Sub
End Class
End Namespace
