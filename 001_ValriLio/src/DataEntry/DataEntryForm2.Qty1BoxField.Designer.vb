Imports mySWTOOL

Namespace DataEntry
Partial Class DataEntryForm2
    Inherits System.Windows.Forms.Form

    Friend WithEvents Qty1Box As imsTools.myTextbox1.MyTextbox
End Class
End Namespace
