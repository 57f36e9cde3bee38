Namespace Reports
Partial Class OptionsForm
    Inherits System.Windows.Forms.Form

End Class
End Namespace
