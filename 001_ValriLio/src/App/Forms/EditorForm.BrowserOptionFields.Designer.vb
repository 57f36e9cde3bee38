Namespace App.Forms
Partial Class EditorForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents HoverRadio As RadioButton
    Friend WithEvents ClickRadio As RadioButton
    Friend WithEvents OptionCheck As CheckBox
    Friend WithEvents OptionPanel As Panel
    Friend WithEvents InputBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ActionButton As Button
    Friend WithEvents SecondInputBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ThirdInputBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents SecondStatusLabel As Label
    Friend WithEvents ThirdStatusLabel As Label
    Friend WithEvents FourthInputBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents FourthStatusLabel As Label
    Friend WithEvents FifthStatusLabel As Label
    Friend WithEvents FifthInputBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents SixthStatusLabel As Label
    Friend WithEvents SecondActionButton As Button
    Friend WithEvents ThirdActionButton As Button
    Friend WithEvents CheckRadio As RadioButton
    Friend WithEvents SecondCheckRadio As RadioButton
    Friend WithEvents FourthActionButton As Button
    Friend WithEvents BrowserView As WebBrowser
    Friend WithEvents SeventhStatusLabel As Label
    Friend WithEvents FifthActionButton As Button
    Friend WithEvents SixthActionButton As Button
    Friend WithEvents SeventhActionButton As Button
    Friend WithEvents MouseClickRadio As RadioButton
    Friend WithEvents SecondOptionPanel As Panel
    Friend WithEvents EighthStatusLabel As Label
    Friend WithEvents NinthStatusLabel As Label
    Friend WithEvents ThirdOptionCheck As CheckBox
    Friend WithEvents FourthOptionCheck As CheckBox
    Friend WithEvents FifthOptionCheck As CheckBox
    Friend WithEvents TenthStatusLabel As Label
    Friend WithEvents SelectionCombo As ComboBox
    Friend WithEvents EleventhStatusLabel As Label
    Friend WithEvents SixthOptionCheck As CheckBox
    Friend WithEvents TwelfthStatusLabel As Label
    Friend WithEvents ThirteenthStatusLabel As Label
    Friend WithEvents SeventhOptionCheck As CheckBox
    Friend WithEvents FourteenthStatusLabel As Label
    Friend WithEvents SixthInputBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EighthOptionCheck As CheckBox
    Friend WithEvents NinthOptionCheck As CheckBox
    Friend WithEvents TenthOptionCheck As CheckBox
    Friend WithEvents EleventhOptionCheck As CheckBox
    Friend WithEvents EighthActionButton As Button
    Friend WithEvents SecondSelectionCombo As ComboBox
    Friend WithEvents SeventhInputBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TwelfthOptionCheck As CheckBox
    Friend WithEvents NinthActionButton As Button
    Friend WithEvents ThirteenthOptionCheck As CheckBox
    Friend WithEvents FourteenthOptionCheck As CheckBox
End Class
End Namespace
