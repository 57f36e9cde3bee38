Imports System.Drawing.Text
Imports mySWTOOL.melraRel
Imports System.Drawing.Drawing2D
Imports mySWTOOL
Imports myGTOOL
Imports System.Data.SqlClient
Namespace App
Partial Class EntryForm2
    Inherits System.Windows.Forms.Form

End Class
End Namespace
