Namespace ValriLio
Partial Class GSTKREG
    Inherits System.Windows.Forms.Form

    Friend WithEvents RdAllGrp As System.Windows.Forms.RadioButton
    Friend WithEvents RdSelGrp As System.Windows.Forms.RadioButton
    Friend WithEvents TxtGroup As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents RdPSSel As System.Windows.Forms.RadioButton
    Friend WithEvents TxtPartyNm As System.Windows.Forms.TextBox
    Friend WithEvents BtnPartyHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents RdPSAll As System.Windows.Forms.RadioButton
    Friend WithEvents PnlParty As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents btnAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnfilter As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ChkSelAll As System.Windows.Forms.CheckBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents CmbPCate As System.Windows.Forms.ComboBox
    Friend WithEvents BtnPartyBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtMSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents DgParty As System.Windows.Forms.DataGridView
    Friend WithEvents DgPTick As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DgPName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPTypeStr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPGSTNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPCLBAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPArea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPCity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPSrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PnlOrder As System.Windows.Forms.Panel
    Friend WithEvents CboOrdRepType As System.Windows.Forms.ComboBox
    Friend WithEvents RdSaleOrderReg As System.Windows.Forms.RadioButton
    Friend WithEvents RdPurcOrderReg As System.Windows.Forms.RadioButton
    Friend WithEvents RdProdPlan As System.Windows.Forms.RadioButton
    Friend WithEvents ChkPagebreak As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents DgGoodsH As System.Windows.Forms.DataGridView
    Friend WithEvents DgGDMark As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DgHGName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHCCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHGCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHGstRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHCESSRT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHGTypeStr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHDetail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHGType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHUType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHGSrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TxtGsearch As System.Windows.Forms.TextBox
    Friend WithEvents BtnGfilter As System.Windows.Forms.Button
    Friend WithEvents BtnGAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ChkGAll As System.Windows.Forms.CheckBox
    Friend WithEvents BtnGoodsBack As mySWTOOL.melraRel.MyButton.StylishButton
End Class
End Namespace
