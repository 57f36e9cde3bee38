' Splits one comma-separated line into fields, removing every single quote.
Namespace ValriLio
Partial Public Class GImport
    Inherits System.Windows.Forms.Form

    Private Function GetCSVValue(ByVal xValStr As String) As ArrayList
        Dim VALList As New ArrayList
        Try
            Dim subxValStr As String = ""
            Dim TopLeng As Integer = xValStr.IndexOf(",")
            While TopLeng > -1
                subxValStr = Mid(xValStr, 1, TopLeng)
                VALList.Add(subxValStr.Replace("'", ""))
                ' Mid is 1-based, so TopLeng + 2 skips the comma: "a,b" gives "a" then "b".
                xValStr = Mid(xValStr, TopLeng + 2)
                TopLeng = xValStr.IndexOf(",")
            End While
            ' Empty middle fields are kept, but a blank last field is not: "a,," yields "a" and
            ' "".
            If Not xValStr.Trim = "" Then
                VALList.Add(xValStr.Replace("'", ""))
            End If
        Catch ex As Exception
            ' The fields found so far are still returned.
            MsgBox(Err.Description, , "GetCSVValue")
        End Try
        Return VALList
    End Function

End Class
End Namespace
