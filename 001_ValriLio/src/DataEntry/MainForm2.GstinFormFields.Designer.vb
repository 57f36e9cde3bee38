Imports mySWTOOL

Namespace DataEntry
Partial Class MainForm2
    Inherits System.Windows.Forms.Form

    Friend WithEvents codeInput As TextBox
    Friend WithEvents captchaPicture As PictureBox
    Friend WithEvents captchaPanel As Panel
    Friend WithEvents progressBar As ProgressBar
    Friend WithEvents progressLabel As Label
    Friend WithEvents headerLabel As Label
    Friend WithEvents gstinFormPanel As Panel
    Friend WithEvents infoLabel2 As Label
    Friend WithEvents gstinBox As imsTools.myTextbox1.MyTextbox
    Friend WithEvents infoLabel1 As Label
    Friend WithEvents partyNameBox As imsTools.myTextbox1.MyTextbox
    Friend WithEvents proceedButton As imsTools.MyButton.StylishButton
    Friend WithEvents nextButton As imsTools.MyButton.StylishButton
    Friend WithEvents closeButton As imsTools.MyButton.StylishButton
    Friend WithEvents webUrlTimer As Timer
    Friend WithEvents captchaTimer As Timer
    Friend WithEvents refreshCaptchaButton As imsTools.MyButton.StylishButton
    Friend WithEvents previousButton As imsTools.MyButton.StylishButton
    Friend WithEvents countLabel As Label
    Friend WithEvents Panel7 As Panel
    Friend WithEvents businessActivitiesLabel As Label
    Friend WithEvents infoLabel45 As Label
    Friend WithEvents constitutionBusinessLabel As Label
    Friend WithEvents infoLabel44 As Label
    Friend WithEvents gstinStatusLabel As Label
    Friend WithEvents Label56 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents Label63 As Label
    Friend WithEvents Label62 As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents Label66 As Label
    Friend WithEvents Label65 As Label
    Friend WithEvents Label64 As Label
    Friend WithEvents Label72 As Label
    Friend WithEvents centerJurisdictionLabel As Label
    Friend WithEvents Label70 As Label
    Friend WithEvents Label75 As Label
    Friend WithEvents Label74 As Label
    Friend WithEvents Label73 As Label
    Friend WithEvents Label78 As Label
    Friend WithEvents StylishButton27 As imsTools.MyButton.StylishButton
    Friend WithEvents loginPanel As Panel
    Friend WithEvents Label89 As Label
    Friend WithEvents Label6 As imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label87 As Label
    Friend WithEvents Label7 As imsTools.myTextbox1.MyTextbox
    Friend WithEvents Panel8 As Panel
    Friend WithEvents StylishButton26 As imsTools.MyButton.StylishButton
    Friend WithEvents StylishButton20 As imsTools.MyButton.StylishButton
    Friend WithEvents Label88 As Label
    Friend WithEvents apiNoRadio As RadioButton
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents dataSaveButton As imsTools.MyButton.StylishButton
    Friend WithEvents resetButton As imsTools.MyButton.StylishButton
End Class
End Namespace
