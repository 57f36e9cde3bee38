Namespace ValriLio
Partial Class EBILLEntry
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnMini As System.Windows.Forms.Button
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents pnlMGrid As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents btnRmvAllRec As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblQMonth As System.Windows.Forms.Label
    Friend WithEvents cmbQMonth As System.Windows.Forms.ComboBox
    Friend WithEvents dgMGrid As System.Windows.Forms.DataGridView
    Friend WithEvents TxtSearch As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnLock As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblSearch As System.Windows.Forms.Label
    Friend WithEvents btnQuery As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnPrint As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnRemove As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnNew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnModify As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblInvCount As System.Windows.Forms.Label
    Friend WithEvents pnlMEntry As System.Windows.Forms.Panel
    Friend WithEvents cmbSubSupplyType As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbSupplyType As System.Windows.Forms.ComboBox
    Friend WithEvents LblInward As System.Windows.Forms.Label
    Friend WithEvents cmbDocType As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtDocDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents lblDocDate As System.Windows.Forms.Label
    Friend WithEvents txtDocNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblDocNo As System.Windows.Forms.Label
    Friend WithEvents lblCSearch As System.Windows.Forms.Label
    Friend WithEvents txtCSearch As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents dgItem As System.Windows.Forms.DataGridView
    Friend WithEvents btnMBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnDRemove As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnDModify As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnDnew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents txtPGSTIN As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtPName As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnPHelp As System.Windows.Forms.Button
    Friend WithEvents lblPState As System.Windows.Forms.Label
    Friend WithEvents lblPGSTIN As System.Windows.Forms.Label
    Friend WithEvents lblPName As System.Windows.Forms.Label
    Friend WithEvents cmbPState As System.Windows.Forms.ComboBox
    Friend WithEvents txtPAdd2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtPAdd1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtPPlace As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtPPin As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtCPlace As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtCPin As mySWTOOL.melraRel.myTextbox1.MyTextbox
End Class
End Namespace
