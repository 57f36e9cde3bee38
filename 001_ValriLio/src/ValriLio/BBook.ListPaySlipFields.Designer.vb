Namespace ValriLio
Partial Class BBook
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PnlGrid As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents BtnPrnt As System.Windows.Forms.Button
    Friend WithEvents BtnQry As System.Windows.Forms.Button
    Friend WithEvents TxtSearch As System.Windows.Forms.TextBox
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnMod As System.Windows.Forms.Button
    Friend WithEvents BtnRem As System.Windows.Forms.Button
    Friend WithEvents BtnMBack As System.Windows.Forms.Button
    Friend WithEvents PnlPaySlip As mySWTOOL.melraRel.MyPnlEntry
    Friend WithEvents LblBANK As System.Windows.Forms.Label
    Friend WithEvents LblDATE As System.Windows.Forms.Label
    Friend WithEvents LblCHQNO As System.Windows.Forms.Label
    Friend WithEvents TxtCHQNO As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblPARTY As System.Windows.Forms.Label
    Friend WithEvents LblAMOUNT As System.Windows.Forms.Label
    Friend WithEvents TxtAMOUNT As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblREMARK As System.Windows.Forms.Label
    Friend WithEvents TxtREMARK As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblSLIPNO As System.Windows.Forms.Label
    Friend WithEvents TxtSLIPNO As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblOBANK As System.Windows.Forms.Label
    Friend WithEvents LblOCITY As System.Windows.Forms.Label
    Friend WithEvents DtDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents LblAccName As System.Windows.Forms.Label
    Friend WithEvents DtADate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents LblRecOn As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LblRupees As System.Windows.Forms.Label
    Friend WithEvents Btnsave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlButtons As System.Windows.Forms.Panel
    Friend WithEvents BtnProceed As System.Windows.Forms.Button
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnClearance As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DtClrDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents LblClrDate As System.Windows.Forms.Label
    Friend WithEvents CboChqType As System.Windows.Forms.ComboBox
    Friend WithEvents LblChqType As System.Windows.Forms.Label
    Friend WithEvents PnlSlpPrint As System.Windows.Forms.Panel
    Friend WithEvents BtnSlpPrint As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnSlpBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DtPDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtPSlipNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CboChqType1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents pnlPayType As System.Windows.Forms.Panel
    Friend WithEvents txtDSCQty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtLANCount As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmbServiceType As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbPayRcvdBy As System.Windows.Forms.ComboBox
    Friend WithEvents chkDSC As System.Windows.Forms.CheckBox
End Class
End Namespace
