Namespace ValriLio
Partial Class PurcSale
    Inherits System.Windows.Forms.Form

    Friend WithEvents PnlGoodEntry As mySWTOOL.melraRel.MyPnlEntry
    Friend WithEvents LblQTY As Label
    Friend WithEvents TxtQTY As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblRATE As Label
    Friend WithEvents TxtRATE As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label14 As Label
    Friend WithEvents TxtGRemark As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblCATEGORY As Label
    Friend WithEvents TxtCATEGORY As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtGL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtGB As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtGH As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblGRATE As Label
    Friend WithEvents TxtGRATE As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblGDISC As Label
    Friend WithEvents TxtGDISC As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnGSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnGBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label19 As Label
    Friend WithEvents BtnPrice As Button
    Friend WithEvents BtnGQry As Button
    Friend WithEvents Label21 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents TxtGAMOUNT As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PnlBAgainstFrm As Panel
    Friend WithEvents PnlOrder1 As Panel
    Friend WithEvents DtCHDATE As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents DtORDDT As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label25 As Label
    Friend WithEvents LblNDueDays As Label
    Friend WithEvents LblDueOn As Label
    Friend WithEvents DtDFORM As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents CboSFORM As ComboBox
    Friend WithEvents BtnBackForm As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnBackOrder As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnBackLessChrg As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnBackAddChrg As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnPayment As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlClearance As Panel
    Friend WithEvents PnlClrMain As Panel
    Friend WithEvents RdFully As RadioButton
    Friend WithEvents RdPartly As RadioButton
    Friend WithEvents RdPending As RadioButton
    Friend WithEvents BtnClrSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnClrDetail As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnBackClr As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DtDELDATE As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents PnlClrDetail As Panel
    Friend WithEvents BtnBackClrDetEnt As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnClrDetSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlClrType As Panel
    Friend WithEvents RdOther As RadioButton
    Friend WithEvents RdInterest As RadioButton
End Class
End Namespace
