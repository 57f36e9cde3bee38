Namespace ValriLio
Partial Class BBook
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbPcat As System.Windows.Forms.ComboBox
    Friend WithEvents DgPlaceHelp As System.Windows.Forms.DataGridView
    Friend WithEvents DgCPlace As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGTypeHelp As System.Windows.Forms.DataGridView
    Friend WithEvents DgGTypeStr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnMMod As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents CboPType As System.Windows.Forms.ComboBox
    Friend WithEvents LblTYPE As System.Windows.Forms.Label
    Friend WithEvents CboFBTYPE As System.Windows.Forms.ComboBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents CboFEXType As System.Windows.Forms.ComboBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents txtTotCnt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblCnt As System.Windows.Forms.Label
    Friend WithEvents DgNDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNChqNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNParty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNOBank As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNOBranch As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNRem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNGType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNPlace As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNPType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNPTypeStr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNPartyId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNSrno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnRemark As System.Windows.Forms.Button
    Friend WithEvents PnlViewRem As System.Windows.Forms.Panel
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents TxtGRemarkE As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnRemBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents btnULedger As System.Windows.Forms.Button
    Friend WithEvents btnULoad As System.Windows.Forms.Button
    Friend WithEvents btnULED As System.Windows.Forms.Button
    Friend WithEvents btnUL As System.Windows.Forms.Button
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents txtACCSrNo As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents txtGSTSrNo As System.Windows.Forms.Label
    Friend WithEvents lblUpdateGrid As System.Windows.Forms.Label
    Friend WithEvents btnULed1 As System.Windows.Forms.Button
    Friend WithEvents btnUL1 As System.Windows.Forms.Button
    Friend WithEvents pnlClearance As System.Windows.Forms.Panel
    Friend WithEvents TxtBank1 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents ChkInterBank As System.Windows.Forms.CheckBox
    Friend WithEvents btnAutoClearance As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnExpDet As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents chkExpDet As System.Windows.Forms.CheckBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents LblFxDed As System.Windows.Forms.Label
    Friend WithEvents CmbFxDed As System.Windows.Forms.ComboBox
    Friend WithEvents btnPartyAdrBack As System.Windows.Forms.Button
    Friend WithEvents btnPartyAddress As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnfilter As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnPartyHelp As mySWTOOL.melraRel.MyButton.StylishButton
End Class
End Namespace
