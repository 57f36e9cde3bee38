' Reads the form's inputs and option buttons, picks a type code and a numeric code, and passes
' them with a two-element array to BuildReport.
Namespace App.Forms
Partial Public Class ReportForm6
    Inherits System.Windows.Forms.Form

    Dim RoundName As Object

    Public Function RunReport() As Object
        Dim DDTYPE, FLNM
        Dim ARR(1) As Double
        ' Type code 2 also becomes True in the BuildReport call.
        DDTYPE = IIf(FifthOptionRadio.Checked, 1, 2)
        _savedFirstValue = ThirdInputTextbox.Value()
        _cachedData = SecondInputTextbox.Value()
        RoundName = InputTextbox.Value()
        FLNM = 0

        If SixthOptionRadio.Checked = False Then
            ARR = HelpBox.SetHelpIDArr(False)
            ' Second option gives 2, first gives 3, otherwise 1.
            FLNM = IIf(SecondOptionRadio.Checked, 2, IIf(FirstOptionRadio.Checked, 3, 1))
        Else
            ' Sixth option bypasses HelpBox and zeroes the array.
            FLNM = 4
            ARR(0) = 0
            ARR(1) = 0
        End If

        RunReport = BuildReport(Me.Handle, ARR, IIf(DDTYPE = 1, False, True), DDTYPE, FLNM)

        ' Callers always receive True, not BuildReport's result.
        Return True

    End Function

End Class
End Namespace
