Namespace ValriLio
Partial Class FrmNEWUSER
    Inherits System.Windows.Forms.Form

    Friend WithEvents PNLENTRY As Panel
    Friend WithEvents cboUsrType As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtUsrNm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlIGrid As Panel
    Friend WithEvents Label15 As Label
    Friend WithEvents TxtSearch As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Dg1 As DataGridView
    Friend WithEvents btnnew As Button
    Friend WithEvents btnIexit As Button
    Friend WithEvents btnIchang As Button
    Friend WithEvents btnIremov As Button
    Friend WithEvents btnISave As Button
    Friend WithEvents btnBack As Button
    Friend WithEvents Label5 As Label
    Private WithEvents Label1 As Label
    Friend WithEvents txtPwd As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtPass As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label6 As Label
    Friend WithEvents PnlPswd As Panel
    Friend WithEvents BtnProceed As Button
    Friend WithEvents BtnPassBack As Button
    Friend WithEvents ChkEmailInv As CheckBox
    Friend WithEvents ChkPrintInv As CheckBox
    Friend WithEvents ChkDelComp As CheckBox
    Friend WithEvents ChkModComp As CheckBox
    Friend WithEvents ChkAddComp As CheckBox
    Friend WithEvents ChkModOpBal As CheckBox
    Friend WithEvents ChkAddParty As CheckBox
    Friend WithEvents ChkDelParty As CheckBox
    Friend WithEvents ChkModParty As CheckBox
    Friend WithEvents ChkRemBBook As CheckBox
    Friend WithEvents ChkModBBook As CheckBox
    Friend WithEvents ChkAddBBook As CheckBox
    Friend WithEvents ChkViewInv As CheckBox
    Friend WithEvents ChkViewBBook As CheckBox
    Friend WithEvents ChkViewJV As CheckBox
    Friend WithEvents ChkRemJV As CheckBox
    Friend WithEvents ChkModJV As CheckBox
    Friend WithEvents ChkAddJV As CheckBox
    Friend WithEvents ChkViewCBook As CheckBox
    Friend WithEvents ChkRemCBook As CheckBox
    Friend WithEvents ChkModCBook As CheckBox
    Friend WithEvents ChkAddCBook As CheckBox
End Class
End Namespace
