' Holds part of a Windows Forms dialog's control fields; WithEvents lets Handles clauses in the
' class bind their events.
Namespace DataEntry
Partial Class DataSetupForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Friend access lets code anywhere in the same assembly reach these controls.
    ''' </summary>
    Friend WithEvents cboType As ComboBox
    Friend WithEvents btnSave1 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlGST As Panel
    Friend WithEvents rdComposition As RadioButton
    Friend WithEvents txtSalePhno As mySWTOOL.melraRel.myTextbox1.MyTextbox
End Class
End Namespace
