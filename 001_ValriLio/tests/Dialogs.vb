''' <summary>
''' Answers the message boxes the program shows while a test drives it: each one is noted in
''' Shown (its text) and closed as its OK button would close it, so a test can check what the
''' program said without hanging on a modal box. A Yes/No question is answered Yes while YesToAll
''' is set or when its text holds one of the phrases in Yes.
''' The tests may run on more than one thread: each test starts the watch on its own.
''' </summary>
Public Module Dialogs
    Public ReadOnly Shown As New List(Of String)
    Public ReadOnly Yes As New List(Of String)
    Public YesToAll As Boolean
    <ThreadStatic> Private Closer As Timer
    Private ReadOnly Answered As New HashSet(Of Form)

    ''' <summary>Starts the watch on the calling thread (a timer ticks only on the thread that made it).</summary>
    Public Sub Watch()
        If Closer Is Nothing Then
            Closer = New Timer With {.Interval = 100}
            AddHandler Closer.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(F) F.GetType.Name.Contains("MessageBox")).ToList.ForEach(AddressOf Answer)
            Closer.Start()
        End If
    End Sub

    Private Sub Answer(ByVal Frm As Form)
        ' A box whose buttons are not made yet is answered on a later tick.
        If Not Frm.Visible OrElse Not Frm.Controls.OfType(Of Button).Any OrElse Not Answered.Add(Frm) Then Return
        ' Mono's message box draws its text: it is the form's private field msgbox_text.
        Dim Text = Frm.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim Said As String = If(Text Is Nothing, Frm.Text, Text.GetValue(Frm) & "")
        Shown.Add(Said)
        Dim YesButton = Frm.Controls.OfType(Of Button).FirstOrDefault(Function(B) B.Text.Replace("&", "") = "Yes")
        If YesButton IsNot Nothing AndAlso (YesToAll OrElse Yes.Any(Function(Phrase) Said.Contains(Phrase))) Then
            Frm.DialogResult = DialogResult.Yes
        Else
            Frm.Close()
        End If
    End Sub
End Module
