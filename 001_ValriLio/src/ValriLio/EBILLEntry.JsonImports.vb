Imports mySWTOOL.melraRel
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json

Namespace ValriLio
Partial Public Class EBILLEntry
    Inherits System.Windows.Forms.Form
End Class
End Namespace
