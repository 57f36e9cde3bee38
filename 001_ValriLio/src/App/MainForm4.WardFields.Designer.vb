Namespace App
Partial Public Class MainForm4
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblAssName As System.Windows.Forms.Label
    Friend WithEvents txtWCircle As System.Windows.Forms.TextBox
    Friend WithEvents txtWArea As System.Windows.Forms.TextBox

End Class
End Namespace
