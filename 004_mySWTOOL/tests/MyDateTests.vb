Imports mySWTOOL.melraRel.Mydate1

Public Class MyDateTests

    Shared Sub New()
        ' Windows always holds the user's short date pattern, which MyDate reads for its separator;
        ' Mono's registry starts empty.
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sShortDate", "dd/MM/yyyy")
    End Sub

    Private Class DateBox
        Inherits MyDate
        Public Sub New()
            ' The box shows its messages as tool tips, so it sits on a form, as in the program.
            Dim Frm As New Form
            Frm.Controls.Add(Me)
            Frm.Show()
            ' Set as the forms' designer code sets them, mask first.
            Mask = "00/00/0000"
            TextMaskFormat = MaskFormat.IncludePromptAndLiterals
        End Sub

        ''' <summary>Runs the check done when focus leaves the box; False keeps focus in it.</summary>
        Public Function Check(ByVal Entry As String) As Boolean
            Text = Entry
            Focus()
            Dim e As New System.ComponentModel.CancelEventArgs
            OnValidating(e)
            Return Not e.Cancel
        End Function
        Public Sub LeaveBox()
            OnLostFocus(EventArgs.Empty)
        End Sub
    End Class

    <Fact>
    Public Sub DateEntry_IsCheckedAgainstItsRange()
        Dim Dt As New DateBox
        Dt.MinDate = #4/1/2024#
        Dt.MaxDate = #3/31/2025#
        Assert.True(Dt.Check("15/03/2025"))
        Assert.Equal("20250315", Dt.SetDateInSaveFormat())
        ' Leaving the box brings its calendar to the date typed.
        Dt.LeaveBox()
        Assert.Equal(#3/15/2025#, Dt.cal.SelectionStart)
        Assert.False(Dt.Check("01/04/2025"))
        Assert.False(Dt.Check("31/03/2024"))
    End Sub

    <Fact>
    Public Sub BlankOrPartEntry_PassesOnlyWhenBlankIsAllowed()
        Dim Dt As New DateBox
        Assert.False(Dt.Check(""))
        Assert.False(Dt.Check("15/03"))
        Dt.AllowBlank = True
        Assert.True(Dt.Check(""))
    End Sub
End Class
