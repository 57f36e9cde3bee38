Namespace ValriLio
Partial Class JVBook
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PnlJVEntry As mySWTOOL.melraRel.MyPnlEntry
    Friend WithEvents LblBANK As System.Windows.Forms.Label
    Friend WithEvents LblDATE As System.Windows.Forms.Label
    Friend WithEvents LblCHQNO As System.Windows.Forms.Label
    Friend WithEvents TxtDJVNO As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblPARTY As System.Windows.Forms.Label
    Friend WithEvents LblAMOUNT As System.Windows.Forms.Label
    Friend WithEvents TxtAMOUNT As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblREMARK As System.Windows.Forms.Label
    Friend WithEvents TxtREMARK As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DtDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents LblAccName As System.Windows.Forms.Label
    Friend WithEvents Btnsave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlGrid As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents BtnPrnt As System.Windows.Forms.Button
    Friend WithEvents BtnQry As System.Windows.Forms.Button
    Friend WithEvents TxtSearch As System.Windows.Forms.TextBox
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnMod As System.Windows.Forms.Button
    Friend WithEvents BtnRem As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents LblNewMod As System.Windows.Forms.Label
    Friend WithEvents PnlDet As System.Windows.Forms.Panel
    Friend WithEvents BtnUBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblDetText As System.Windows.Forms.Label
    Friend WithEvents PnlUEnt As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnUEntBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnUSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlUGrd As System.Windows.Forms.Panel
    Friend WithEvents BtnUMod As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnUNew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnUDel As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DgUForm As System.Windows.Forms.DataGridView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Rd1 As System.Windows.Forms.RadioButton
    Friend WithEvents Rd2 As System.Windows.Forms.RadioButton
    Friend WithEvents BtnCRDet As System.Windows.Forms.Button
    Friend WithEvents BtnDBDet As System.Windows.Forms.Button
    Friend WithEvents RdCredit As System.Windows.Forms.RadioButton
    Friend WithEvents RdDebit As System.Windows.Forms.RadioButton
    Friend WithEvents DgAcc1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGACID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgACCTYPE1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgACTYPE1STR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSRNO1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblClosingBal As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblOne2Many As System.Windows.Forms.Label
    Friend WithEvents lblJVfromOth As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CboMonth As System.Windows.Forms.ComboBox
End Class
End Namespace
