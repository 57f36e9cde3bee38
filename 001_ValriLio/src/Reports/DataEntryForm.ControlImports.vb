Imports mySWTOOL.melraRel.myTextbox1
Imports mySWTOOL.melraRel.MyButton

Namespace Reports
    Partial Public Class DataEntryForm
        Inherits Form

    End Class
End Namespace
