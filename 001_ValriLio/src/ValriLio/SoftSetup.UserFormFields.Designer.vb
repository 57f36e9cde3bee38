Namespace ValriLio
Partial Class SoftSetup
    Inherits System.Windows.Forms.Form

    Friend WithEvents BtnUMod As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnUNew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnUDel As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnUView As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DgUForm As System.Windows.Forms.DataGridView
    Friend WithEvents BtnUBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblDetText As System.Windows.Forms.Label
    Friend WithEvents pnlInvMain As System.Windows.Forms.Panel
    Friend WithEvents DgFormNm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDesc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgFileNm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCopyFrom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDSrno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cboUFormat As ComboBox
    Friend WithEvents PnlBillhelp As Panel
    Friend WithEvents DgBM As DataGridView
    Friend WithEvents DgBMacNm As DataGridViewTextBoxColumn
    Friend WithEvents DgBMacDes As DataGridViewTextBoxColumn
    Friend WithEvents BtnBCopy As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnBillBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label66 As Label
    Friend WithEvents BtnBHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label6 As Label
    Friend WithEvents Label73 As Label
    Friend WithEvents txtU4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtU3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label74 As Label
    Friend WithEvents cboCash As ComboBox
    Friend WithEvents Label76 As Label
    Friend WithEvents cboBank As ComboBox
    Friend WithEvents Label75 As Label
    Friend WithEvents CboSptAc As ComboBox
    Friend WithEvents Label81 As Label
    Friend WithEvents CboSepfAc As ComboBox
    Friend WithEvents Label80 As Label
    Friend WithEvents CboStdsAc As ComboBox
    Friend WithEvents Label82 As Label
    Friend WithEvents pnlGoodRt As Panel
    Friend WithEvents TxtsRate3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtsRate2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtsRate1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label83 As Label
    Friend WithEvents Label84 As Label
    Friend WithEvents Label85 As Label
    Friend WithEvents Label86 As Label
    Friend WithEvents pnlFixRate As Panel
    Friend WithEvents btnServTaxRate As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ChkBillType As CheckBox
    Friend WithEvents Label3 As Label
    Friend WithEvents BtnIBrw As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblInvOth As Label
    Friend WithEvents TxtIPath As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label30 As Label
    Friend WithEvents CboInvImg As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents btnPathSetup As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlPath As Panel
    Friend WithEvents Label22 As Label
    Friend WithEvents txtWPath As Label
    Friend WithEvents btnWBrw As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label17 As Label
End Class
End Namespace
