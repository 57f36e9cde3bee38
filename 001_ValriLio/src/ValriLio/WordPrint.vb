Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Imports MySWTool
Namespace ValriLio
''' <summary>
''' Module fields are shared process-wide, so concurrent print jobs would overwrite the same Word
''' objects.
''' </summary>
Module WordPrint
    Private W As Microsoft.Office.Interop.Word.Application
    Private D As Microsoft.Office.Interop.Word.Documents
    Private WDOC As Microsoft.Office.Interop.Word.Document
    Private WRange As Microsoft.Office.Interop.Word.Range
    Private CWTable As Microsoft.Office.Interop.Word.Table

End Module
End Namespace
