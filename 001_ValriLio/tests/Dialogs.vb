''' <summary>
''' Answers the message boxes the program shows while a test drives it: each one is noted in
''' Shown (its text) and closed as its OK button would close it, so a test can check what the
''' program said without hanging on a modal box.
''' </summary>
Public Module Dialogs
    Public ReadOnly Shown As New List(Of String)
    Private WithEvents Closer As Timer

    Public Sub Watch()
        If Closer Is Nothing Then
            Closer = New Timer With {.Interval = 100}
            Closer.Start()
        End If
    End Sub

    Private Sub Closer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Closer.Tick
        For Each Frm As Form In Application.OpenForms.Cast(Of Form).ToList
            If Frm.GetType.Name.Contains("MessageBox") Then
                ' Mono's message box draws its text: it is the form's private field msgbox_text.
                Dim Text = Frm.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Shown.Add(If(Text Is Nothing, Frm.Text, Text.GetValue(Frm) & ""))
                Frm.Close()
            End If
        Next
    End Sub
End Module
