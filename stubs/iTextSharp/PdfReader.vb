' Stand-in for the one member of iTextSharp's PdfReader that the served iTextSharp.LGPLv2.Core
' lacks: unethicalreading, which the package names AllowOpenWithFullPermissions. Compiled into
' each project that sets it (with a reference to iTextSharpBridge.vbproj); every other member is
' the package's own.
Namespace Global.iTextSharp.text.pdf
    Friend Class PdfReader
        Inherits iTextSharpBridge.PackagePdfReader

        Public Sub New(ByVal filename As String, ByVal ownerPassword As Byte())
            MyBase.New(filename, ownerPassword)
        End Sub

        ''' <summary>When set, a file opened with its user password may still be copied page by page.</summary>
        Public Shared Property unethicalreading As Boolean
            Get
                Return AllowOpenWithFullPermissions
            End Get
            Set(ByVal value As Boolean)
                AllowOpenWithFullPermissions = value
            End Set
        End Property
    End Class
End Namespace
