Imports System.Data.OleDb

Namespace ValriLio
Partial Public Class GGEXPORT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Matched against the OPT fields below to choose which return the button produces.
    ''' </summary>
    Public OptionFlag As Integer
    Public ReadOnly OPTGSTR1
    Public ReadOnly OPTGSTR2
    Public ReadOnly OPTGSTR9
    Public ReadOnly OPTANX1
    Public ReadOnly OPTANX2
    Public ReadOnly OPTGSTR4ANNUAL
    Public ReadOnly OPTCMP08

    Private Sub BtnImport_Click(sender As Object, e As EventArgs) Handles BtnImport.Click

        ' Only the first matching case runs, so option fields sharing a value go to the earlier
        ' branch; a flag matching none exports nothing.
        Select Case OptionFlag
            Case OPTANX1
                ANX1Data()
            Case OPTANX2
                ANX2Data()
            Case OPTGSTR1
                GSTR1Data()
            Case OPTGSTR2
                GSTR2Data()
            Case OPTGSTR9
                GSTR9Data()
            Case OPTGSTR4ANNUAL
                GSTR4ANNUALData()
            Case OPTCMP08
                GSTRCMP8Data()
        End Select


    End Sub

End Class
End Namespace
