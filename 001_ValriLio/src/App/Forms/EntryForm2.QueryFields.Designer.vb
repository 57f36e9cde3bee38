Namespace App.Forms
Partial Class EntryForm2
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtQuery As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents pnl_1 As Panel
    Friend WithEvents btnBackPayment As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlClrDetButtons As Panel
End Class
End Namespace
