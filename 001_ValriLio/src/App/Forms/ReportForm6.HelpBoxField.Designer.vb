Namespace App.Forms
Partial Class ReportForm6
    Inherits System.Windows.Forms.Form

    Friend WithEvents HelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
End Class
End Namespace
