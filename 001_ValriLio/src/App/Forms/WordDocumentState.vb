' Keeps module-level Word interop references, from the application down to one document's range
' and table, shared by this module's code.
Imports mySWTOOL.class_SWTOOL

Namespace App.Forms
Partial Module WordDocumentState
    Dim _wordApplication As Microsoft.Office.Interop.Word.Application
    Dim _wordDocuments As Microsoft.Office.Interop.Word.Documents
    Dim _wordDocument As Microsoft.Office.Interop.Word.Document
    Dim _wordRange As Microsoft.Office.Interop.Word.Range
    Dim _wordTable As Microsoft.Office.Interop.Word.Table

End Module
End Namespace
