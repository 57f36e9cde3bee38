Namespace ValriLio
Partial Class EBILLEntry
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label39 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label40 As Label
    Friend WithEvents pnlPartyDet As Panel
    Friend WithEvents btnMBack1 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnSave1 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlPartBEntry As Panel
    Friend WithEvents btnOnlineEWB As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnEWBXlsExport As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlPartB As Panel
    Friend WithEvents Label41 As Label
    Friend WithEvents pnlBGrid As Panel
    Friend WithEvents txtBSearch As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblBSearch As Label
    Friend WithEvents dgBGrid As DataGridView
    Friend WithEvents pnlBEntry As Panel
    Friend WithEvents cmbReason As ComboBox
    Friend WithEvents Label43 As Label
    Friend WithEvents btnBEntryBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnBSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label44 As Label
    Friend WithEvents txtRemarks As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnBBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnBRemove As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnPartBJson As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnBNew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnVehicleUpdate As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblMPeriod As Label
    Friend WithEvents chkTickAll As CheckBox
    Friend WithEvents btnPARTBXlsExport As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnOnlinePARTB As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label42 As Label
    Friend WithEvents cmbQEBillType As ComboBox
    Friend WithEvents btnJsonGenerate As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnJsonGenerate1 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label45 As Label
    Friend WithEvents cmbShipState As ComboBox
    Friend WithEvents Label46 As Label
    Friend WithEvents cmbDispatchState As ComboBox
    Friend WithEvents btnEWBOnlinePrint As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlCancelEWB As Panel
    Friend WithEvents btnCancelBack As Button
    Friend WithEvents Label49 As Label
    Friend WithEvents btnCancelProceed As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label47 As Label
    Friend WithEvents txtCRemark As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents cmbCReason As ComboBox
    Friend WithEvents Label48 As Label
    Friend WithEvents MyButton1 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents MyButton2 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnCancelEWB As mySWTOOL.melraRel.MyButton.StylishButton
End Class
End Namespace
