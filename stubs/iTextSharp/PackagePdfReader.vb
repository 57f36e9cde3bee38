' Part of the iTextSharp stand-in: the package's PdfReader under a name that PdfReader.vb can
' derive from (inside a project that compiles PdfReader.vb, the name PdfReader means that file's class).
Namespace iTextSharpBridge
    Public Class PackagePdfReader
        Inherits iTextSharp.text.pdf.PdfReader

        Public Sub New(ByVal filename As String, ByVal ownerPassword As Byte())
            MyBase.New(filename, ownerPassword)
        End Sub
    End Class
End Namespace
