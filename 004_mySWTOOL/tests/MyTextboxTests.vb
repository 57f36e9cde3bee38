Imports mySWTOOL.melraRel.myTextbox1

Public Class MyTextboxTests

    Private Class Box
        Inherits MyTextbox
        Public Sub New()
            Dim Frm As New Form
            Frm.Controls.Add(Me)
            Frm.Show()
        End Sub
        ''' <summary>The character the box lets through for a typed key; Chr(0) when refused.</summary>
        Public Function Press(ByVal Key As Char) As Char
            Dim e As New KeyPressEventArgs(Key)
            OnKeyPress(e)
            Return e.KeyChar
        End Function
        Public Sub LeaveBox()
            OnLostFocus(EventArgs.Empty)
        End Sub
    End Class

    <Fact>
    Public Sub TypedEntry_FollowsTheKindOfTheBox()
        Dim Tb As New Box
        Tb.DecimalsPlaces = 2
        Tb.myFlag = MyTextbox.myFlag1.Numbers
        Assert.Equal("0.00", Tb.Text)
        Assert.Equal("7"c, Tb.Press("7"c))
        Assert.Equal(Chr(0), Tb.Press("A"c))
        Assert.Equal(Chr(0), Tb.Press("'"c))
        ' One decimal point goes in while the text has none.
        Tb.Text = "12"
        Assert.Equal("."c, Tb.Press("."c))
        Tb.Text = "12.5"
        Assert.Equal(Chr(0), Tb.Press("."c))
        ' Leaving the box drops the thousands commas and shows the decimals.
        Tb.Text = "1,234.5"
        Tb.LeaveBox()
        Assert.Equal("1234.50", Tb.Text)

        ' Letters only, and a new sentence starts with a capital.
        Tb.myFlag = MyTextbox.myFlag1.Alphabets
        Assert.Equal("B"c, Tb.Press("b"c))
        Assert.Equal(Chr(0), Tb.Press("7"c))
    End Sub

    <Fact>
    Public Sub NegativeNumbers_TakeOneLeadingMinusWhereverItIsTyped()
        Dim Tb As New Box
        Tb.myFlag = MyTextbox.myFlag1.Numbers
        Tb.AllowsNegative = True
        Tb.Text = "25"
        Tb.SelectionStart = 2
        Assert.Equal(Chr(0), Tb.Press("-"c))
        Assert.Equal("-25", Tb.Text)
        Tb.Press("-"c)
        Assert.Equal("-25", Tb.Text)
        ' Nothing may be typed in front of the sign.
        Tb.SelectionStart = 0
        Assert.Equal(Chr(0), Tb.Press("4"c))
    End Sub
End Class
