' Splits a block of text into a list of records at each occurrence of one StringTable string, and
' removes another StringTable string from each record.
Imports System.ComponentModel
Imports Localization
Imports Newtonsoft.Json.Schema
Imports mySWTOOL.gSWTOOL
Imports Microsoft.Office.Interop

Namespace App
Partial Public Class ReportForm4
    Inherits System.Windows.Forms.Form

#Region "Base Functions"

    Private Function SplitRecords(textStr As String) As ArrayList
        Dim mmRES As New ArrayList
        Try
            Dim rowCurValue As String = StringTable.GetString0()
            Dim curIndex As Integer = textStr.IndexOf(StringTable.GetString1076())
            Do While curIndex > -1
                ' IndexOf is zero-based but Mid is one-based, so a curIndex of 3 takes the first
                ' three characters, which is all the text before the delimiter.
                rowCurValue = Mid(textStr, 1, curIndex)
                mmRES.Add(rowCurValue.Replace(StringTable.GetString1059().ToString, StringTable.GetString0()))
                ' Resumes at one-based position curIndex + 2, which skips exactly one character at
                ' the delimiter's position.
                textStr = Mid(textStr, curIndex + 2)
                curIndex = textStr.IndexOf(StringTable.GetString1076())
            Loop
            ' Keeps the text left after the last delimiter unless trimming it leaves it equal to
            ' GetString0.
            If Not textStr.Trim() = StringTable.GetString0() Then mmRES.Add(textStr.Replace(StringTable.GetString1059().ToString, StringTable.GetString0()))
        Catch ex As Exception
            ' After any exception, the records gathered so far are still returned.
            MsgBox(Err.Description, MsgBoxStyle.OkOnly, StringTable.StringEntry10780())
        End Try
        Return mmRES
    End Function
#End Region

End Class
End Namespace
