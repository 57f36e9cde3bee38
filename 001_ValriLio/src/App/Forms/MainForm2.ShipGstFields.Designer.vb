Namespace App.Forms
Partial Class MainForm2
    Inherits System.Windows.Forms.Form

    Friend WithEvents bsrCdTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents bsrCdLabel As Label
    Friend WithEvents bankLabel As Label
    Friend WithEvents bSelectColumn As DataGridViewCheckBoxColumn
    Friend WithEvents bBanknmColumn As DataGridViewTextBoxColumn
    Friend WithEvents bAcNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents bColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents bAcTypeColumn As DataGridViewTextBoxColumn
    Friend WithEvents bBranchColumn As DataGridViewTextBoxColumn
    Friend WithEvents bBsrCdColumn As DataGridViewTextBoxColumn
    Friend WithEvents bColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents uGst21Button As Button
    Friend WithEvents uAcc21Button As Button
    Friend WithEvents uAccLabel As Label
    Friend WithEvents uGstPanel As Panel
    Friend WithEvents uAcc22Button As Button
    Friend WithEvents uGst22Button As Button
    Friend WithEvents actButnPanel As Panel
    Friend WithEvents filterToggleButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents gstCloseDateControl As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents gstCloseDateLabel As Label
    Friend WithEvents eqButton As Button
    Friend WithEvents gqButton As Button
    Friend WithEvents aqButton As Button
    Friend WithEvents clearFilterButton As Button
    Friend WithEvents countLabel As Label
    Friend WithEvents otdsLabel As Label
    Friend WithEvents otdsAcBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents otdsPanel As Panel
    Friend WithEvents uAcc23Button As Button
    Friend WithEvents uGst23Button As Button
    Friend WithEvents shipDetPanel As Panel
    Friend WithEvents shipDetLabel As Label
    Friend WithEvents sStateComboBox As ComboBox
    Friend WithEvents shipBackButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents sAddressLabel As Label
    Friend WithEvents sAddress1ComboBox As ComboBox
    Friend WithEvents sAddress2ComboBox As ComboBox
    Friend WithEvents sCityComboBox As ComboBox
    Friend WithEvents sPinTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents sExtra1TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents sExtra2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
End Class
End Namespace
