Namespace App
Partial Class DataEntryForm2
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnSecondary As System.Windows.Forms.Button
End Class
End Namespace
