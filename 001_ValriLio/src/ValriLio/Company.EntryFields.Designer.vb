Namespace ValriLio
Partial Class Company
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlEntry As System.Windows.Forms.Panel
    Friend WithEvents txtPAN As System.Windows.Forms.MaskedTextBox
    Friend WithEvents LblDedrType As System.Windows.Forms.Label
    Friend WithEvents CboCType As System.Windows.Forms.ComboBox
    Friend WithEvents txtArea As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents cbocity As System.Windows.Forms.ComboBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label

    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtAdd2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtPin As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtPhone As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtMob As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtFax As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtGroup As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtAdd1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtCName As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DtCST As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents TxtCST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DtSTax As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents TxtSTaxNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtPropPart As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Btnsave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents txtTelex As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents BtnProceed As System.Windows.Forms.Button
    Friend WithEvents PnlGrid As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents BtnPrnt As System.Windows.Forms.Button
    Friend WithEvents BtnQry As System.Windows.Forms.Button
    Friend WithEvents TxtSearch As System.Windows.Forms.TextBox
    Friend WithEvents DgCmpList As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnMod As System.Windows.Forms.Button
    Friend WithEvents BtnRem As System.Windows.Forms.Button
    Friend WithEvents BtnMin As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnSched As System.Windows.Forms.Button
    Friend WithEvents BtnLedger As System.Windows.Forms.Button
    Friend WithEvents BtnHelpTxt As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents TxtTAN As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents DtIEDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents TxtIENo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents DtProfE As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents TxtProfENo As mySWTOOL.melraRel.myTextbox1.MyTextbox
End Class
End Namespace
