Namespace ValriLio
Partial Class GPAYCLR
    Inherits System.Windows.Forms.Form

    Friend WithEvents CboMonth As System.Windows.Forms.ComboBox
    Friend WithEvents BtoRetGdDet As System.Windows.Forms.Button
    Friend WithEvents BtnRGSave As System.Windows.Forms.Button
    Friend WithEvents PnlRetGoods As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents TxtRGTransName As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents TxtRGLRNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DtRGLRdate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TxtRGAMT As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnPrintInv As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TxtCTaxable As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TxtCAgComm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtCAgCommRt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TxtCTCharge As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TxtCCLRAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblBTYPE As System.Windows.Forms.Label
    Friend WithEvents CboMode As System.Windows.Forms.ComboBox
    Friend WithEvents PnlClrDetail As System.Windows.Forms.Panel
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents PnlClrVchrEntry As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents CboBank As System.Windows.Forms.ComboBox
    Friend WithEvents TxtClrBank As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents RdCash As System.Windows.Forms.RadioButton
    Friend WithEvents RdBank As System.Windows.Forms.RadioButton
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents TxtIRemark As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DtIDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents BtnBackpClrDetEnt As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnpClrDetSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TxtIAMOUNT As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PnlClrVchrGrid As System.Windows.Forms.Panel
    Friend WithEvents BtnpClrNew As System.Windows.Forms.Button
    Friend WithEvents BtnpClrMod As System.Windows.Forms.Button
    Friend WithEvents BtnpClrRem As System.Windows.Forms.Button
    Friend WithEvents BtnBackpClrDetGrid As System.Windows.Forms.Button
    Friend WithEvents DgIPaid As System.Windows.Forms.DataGridView
    Friend WithEvents BtnBClr As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlClrMain As System.Windows.Forms.Panel
    Friend WithEvents RdFully As System.Windows.Forms.RadioButton
    Friend WithEvents RdPartly As System.Windows.Forms.RadioButton
    Friend WithEvents RdPending As System.Windows.Forms.RadioButton
    Friend WithEvents LblSTATUS As System.Windows.Forms.Label
    Friend WithEvents TxtPendingAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents TxtAgCommAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label80 As System.Windows.Forms.Label

End Class
End Namespace
