Namespace DataEntry
Partial Class EntryForm2
    Inherits System.Windows.Forms.Form

    Friend WithEvents pnlImage As Panel
    Friend WithEvents label21 As Label
    Friend WithEvents txtMRP As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtGroup As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents lblPARTY As Label
    Friend WithEvents btnGrpMaster As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlDisOpt As Panel
    Friend WithEvents rddisPur As RadioButton
    Friend WithEvents rdDisBoth As RadioButton
    Friend WithEvents rdDissale As RadioButton
    Friend WithEvents label22 As Label
    Friend WithEvents cboUQC As ComboBox
    Friend WithEvents lblCmp As Label
    Friend WithEvents cboCmp As ComboBox
    Friend WithEvents btnCopyComp As Button
    Friend WithEvents txtDiscPurc As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label23 As Label
    Friend WithEvents label24 As Label
    Friend WithEvents chkRateDec As CheckBox
    Friend WithEvents txtRateDec As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnRate As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlGRate As Panel
    Friend WithEvents dgRate As DataGridView
    Friend WithEvents btnGRateBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents label25 As Label
    Friend WithEvents label26 As Label
    Friend WithEvents cboTAXES1P As ComboBox
    Friend WithEvents chkDiscRndoff As CheckBox
    Friend WithEvents chkPSDiff As CheckBox
    Friend WithEvents pnlPurcUnit As Panel
    Friend WithEvents label27 As Label
    Friend WithEvents txtSalQty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label28 As Label
    Friend WithEvents label29 As Label
    Friend WithEvents cboUQCPurc As ComboBox
    Friend WithEvents brnSRNo2IntCode As Button
    Friend WithEvents chkConvSale As CheckBox
    Friend WithEvents label30 As Label
    Friend WithEvents txtMinStock As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtMfgCod As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label32 As Label
    Friend WithEvents txtGSize As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label31 As Label
    Friend WithEvents txtJobExRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label33 As Label
    Friend WithEvents lblRFactor As Label
    Friend WithEvents txtMFactor As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkNtViewSInv As CheckBox
    Friend WithEvents txtCSearch As TextBox
    Friend WithEvents label34 As Label
End Class
End Namespace
