Namespace ValriLio
Partial Class RINTCAL
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlLedgAcc As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RdSupplier As System.Windows.Forms.RadioButton
    Friend WithEvents RdCustomer As System.Windows.Forms.RadioButton
    Friend WithEvents RdShroff As System.Windows.Forms.RadioButton
    Friend WithEvents BtnProceed As System.Windows.Forms.Button
    Friend WithEvents TxtInvDueDay As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblInvDueDay As System.Windows.Forms.Label
    Friend WithEvents LblPARTY As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtIntDay As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtIntrRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PnlClDet As System.Windows.Forms.Panel
    Friend WithEvents RdClDetail As System.Windows.Forms.RadioButton
    Friend WithEvents RdClSummary As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DtTo As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents DtFrom As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LblDATE As System.Windows.Forms.Label
    Friend WithEvents BtnDet As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents RdManual As System.Windows.Forms.RadioButton
    Friend WithEvents PnlUForm As System.Windows.Forms.Panel
    Friend WithEvents PnlUGrd As System.Windows.Forms.Panel
    Friend WithEvents BtnUMod As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnUNew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnUDel As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DgUForm As System.Windows.Forms.DataGridView
    Friend WithEvents PnlUEnt As System.Windows.Forms.Panel
    Friend WithEvents Dtdate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxtAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnUEntBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnUSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnUBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblDetText As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CboBType As System.Windows.Forms.ComboBox
    Friend WithEvents DgDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDbCr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TxtParty As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents chkCumm As System.Windows.Forms.CheckBox
    Friend WithEvents rdOther As System.Windows.Forms.RadioButton
    Friend WithEvents BtnIntrJV As System.Windows.Forms.Button
    Friend WithEvents PnlJVGrid As System.Windows.Forms.Panel
    Friend WithEvents LblIntrTot As System.Windows.Forms.Label
    Friend WithEvents LblTotal As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxtIPAcc As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents BtnClrJV As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnViewJV As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxtIRAcc As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
End Class
End Namespace
