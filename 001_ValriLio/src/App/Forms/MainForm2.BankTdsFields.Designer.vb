Namespace App.Forms
Partial Class MainForm2
    Inherits System.Windows.Forms.Form

    Friend WithEvents regKeyTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents actKeyTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents actKeyLabel As Label
    Friend WithEvents regKeyLabel As Label
    Friend WithEvents mainPanel As Panel
    Friend WithEvents schButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents crSchBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents dbSchBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents bankDetailPanel As Panel
    Friend WithEvents custSearchTextBox As TextBox
    Friend WithEvents custSearchLabel As Label
    Friend WithEvents ntViewSInvCheckBox As CheckBox
    Friend WithEvents transIdComboBox As ComboBox
    Friend WithEvents kmLabel As Label
    Friend WithEvents kmTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents bankBackButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents branchNmTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents acTypeComboBox As ComboBox
    Friend WithEvents bNameTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents acNoTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents suppIfscMaskedTextBox As MaskedTextBox
    Friend WithEvents bankDetButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents closeYr1TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents closeYrLabel As Label
    Friend WithEvents excelViewButton As Button
    Friend WithEvents tdsPanel As Panel
    Friend WithEvents tdsPurcExpRadio As RadioButton
    Friend WithEvents tdsChqPayRadio As RadioButton
    Friend WithEvents tdsLabel As Label
    Friend WithEvents chqTemplateComboBox As ComboBox
    Friend WithEvents chqTemplateLabel As Label
    Friend WithEvents importButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents collectPartyButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents importAltButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents bankDetPanel As Panel
    Friend WithEvents bankListPanel As Panel
    Friend WithEvents bankNewButton As Button
    Friend WithEvents bankModButton As Button
    Friend WithEvents bankRemButton As Button
    Friend WithEvents bankGrid As DataGridView
    Friend WithEvents bankButtonPanel As Panel
    Friend WithEvents bankSaveButton As Button
    Friend WithEvents statusLabel As Label
    Friend WithEvents totalLabel As Label
    Friend WithEvents filterTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents summaryLabel As Label
End Class
End Namespace
