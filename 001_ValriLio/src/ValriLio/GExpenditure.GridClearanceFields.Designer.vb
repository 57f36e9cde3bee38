Namespace ValriLio
    Partial Class GExpenditure
        Inherits System.Windows.Forms.Form

        Friend WithEvents ChkPCash As System.Windows.Forms.CheckBox
        Friend WithEvents LblITC As System.Windows.Forms.Label
        Friend WithEvents CboITC As System.Windows.Forms.ComboBox
        Friend WithEvents Label4 As System.Windows.Forms.Label
        Friend WithEvents CboCategory As System.Windows.Forms.ComboBox
        Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
        Friend WithEvents Label3 As System.Windows.Forms.Label
        Friend WithEvents CboTaxRndOffVal As System.Windows.Forms.ComboBox
        Friend WithEvents Label104 As System.Windows.Forms.Label
        Friend WithEvents cboRndType As System.Windows.Forms.ComboBox
        Friend WithEvents Label50 As System.Windows.Forms.Label
        Friend WithEvents TxtRNDOFF As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents DgMARK As System.Windows.Forms.DataGridViewCheckBoxColumn
        Friend WithEvents DgBTYPESTR As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DgDOCDATE As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DDgDOCDATE As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DgDOCNO As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DgEXPENDNM As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DgPARTYNM As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DgAMOUNT As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DgGSTRATE As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DgCGST As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DgSGST As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DgIGST As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DgCess As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DgRndOff As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DgTOTAL As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DgPARTYCT As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DgPARTYAREA As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DgREMARK As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DgPAYTYPE As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DgBTYPE As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DgEXPENDID As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DgPARTY As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DgBCLINK As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DgSRNO As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents cboExType As System.Windows.Forms.ComboBox
        Friend WithEvents Label7 As System.Windows.Forms.Label
        Friend WithEvents btnEditParty As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents btnAddParty As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents btnEditExpense As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents btnAddExpense As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents btnInvoiceSqNo As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents PnlClrDet As System.Windows.Forms.Panel
        Friend WithEvents chkRemoveRecord As System.Windows.Forms.CheckBox
        Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
        Friend WithEvents btnTransSave As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents BtnClrBank As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents Label148 As System.Windows.Forms.Label
        Friend WithEvents pnlBankCash As System.Windows.Forms.Panel
        Friend WithEvents Label151 As System.Windows.Forms.Label
        Friend WithEvents txtclrRem As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents Label150 As System.Windows.Forms.Label
        Friend WithEvents Label149 As System.Windows.Forms.Label
        Friend WithEvents TxtClrAmt1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents Label132 As System.Windows.Forms.Label
        Friend WithEvents RdNCash As System.Windows.Forms.RadioButton
        Friend WithEvents RdNBank As System.Windows.Forms.RadioButton
        Friend WithEvents TxtClrBank1 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
        Friend WithEvents TxtOBANK As System.Windows.Forms.ComboBox
        Friend WithEvents cboOcity As System.Windows.Forms.ComboBox
    End Class
End Namespace
