Namespace ValriLio
Partial Class BBook
    Inherits System.Windows.Forms.Form

    Friend WithEvents ChkChlEnt As CheckBox
    Friend WithEvents Label54 As Label
    Friend WithEvents TxtBsrCd As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtChNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnTDet As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnChalDet As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlTDet As System.Windows.Forms.Panel
    Friend WithEvents BtnTBack As Button
    Friend WithEvents PnlSType As Panel
    Friend WithEvents RdNo As RadioButton
    Friend WithEvents RdSal As RadioButton
    Friend WithEvents RdOth As RadioButton
    Friend WithEvents Label55 As Label
    Friend WithEvents PnlSDet As Panel
    Friend WithEvents Label56 As Label
    Friend WithEvents TxtSAdd1A As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtSAdd2A As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtSAdd1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label57 As Label
    Friend WithEvents TxtSAdd2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label58 As Label
    Friend WithEvents Label59 As Label
    Friend WithEvents TxtSTDSA As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtSOthA As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtSNet As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtSPTA As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtSPFA As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label60 As Label
    Friend WithEvents TxtSTds As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtSTAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label61 As Label
    Friend WithEvents Label62 As Label
    Friend WithEvents TxtSOth As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label63 As Label
    Friend WithEvents Label64 As Label
    Friend WithEvents TxtSpf As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtSpt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label65 As Label
    Friend WithEvents PnlODet As Panel
    Friend WithEvents Label66 As Label
    Friend WithEvents CboSect As ComboBox
    Friend WithEvents Label67 As Label
    Friend WithEvents TxtOTdsA As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label68 As Label
    Friend WithEvents Label69 As Label
    Friend WithEvents TxtOTAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtOTds As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtONet As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents pnlDSCQ As Panel
    Friend WithEvents CboSSect As ComboBox
    Friend WithEvents chkIsTDS As CheckBox
    Friend WithEvents BtnBClr As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtTdsRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label70 As Label
    Friend WithEvents BtnAdvance As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ChkAdvance As CheckBox
End Class
End Namespace
