' Reformats date text for the report form by reordering or trimming fixed character positions.
Imports System.Drawing.Printing
Imports MessagingToolkit.Barcode

Namespace DataEntry
Partial Public Class ReportForm
    Inherits System.Windows.Forms.Form

    Private Function FormatDateText(ByVal dateText As String) As String
        Dim result As String = dateText

        ' An eight-character input becomes characters 7–8, 5–6 and 3–4 joined by a separator, so
        ' "12345678" gives "78", "56", "34"; a null input throws here.
        If dateText.Length = 8 Then
            result = Mid(dateText, 7, 2) & Localization.StringTable.GetString1125() & Mid(dateText, 5, 2) & Localization.StringTable.GetString1125() & Mid(dateText, 3, 2)

        ElseIf dateText.Length = 10 Then
            ' Drops characters 7–8, so "ABCDEFGHIJ" becomes "ABCDEFIJ".
            result = Mid(dateText, 1, 6) & Mid(dateText, 9, 2)
        End If

        ' Other lengths come back unchanged.
        Return result
    End Function

End Class
End Namespace
