' Reformats report date strings into a short day/month/year form, returning input of any other
' length unchanged.
Imports MessagingToolkit.Barcode
Imports MessagingToolkit.QRCode.Codec
Imports System.Drawing.Imaging
Imports Microsoft.Office.Interop.Word
Imports Microsoft.Office.Interop.Excel

Namespace ValriLio
Partial Public Class GNINVREP
    Inherits System.Windows.Forms.Form

    Private Function GetRepDate(xDate As String) As String
        GetRepDate = xDate
        ' Reads eight characters as YYYYMMDD and reorders them into DD/MM/YY.
        If xDate.Length = 8 Then GetRepDate = Mid(xDate, 7, 2) + "/" + Mid(xDate, 5, 2) + "/" + Mid(xDate, 3, 2)
        ' Keeps the first six characters and the last two, so "DD/MM/YYYY" becomes "DD/MM/YY".
        If xDate.Length = 10 Then GetRepDate = Mid(xDate, 1, 6) + Mid(xDate, 9, 2)
    End Function
End Class
End Namespace
