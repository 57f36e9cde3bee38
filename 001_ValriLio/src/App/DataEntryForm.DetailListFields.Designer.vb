Namespace App
Partial Class DataEntryForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents PrimaryHelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents StatusLabel3 As System.Windows.Forms.Label
    Friend WithEvents HeaderPanel2 As System.Windows.Forms.Panel
    Friend WithEvents OkButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents NameTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents BrowseButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TypeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents TypeLabel As System.Windows.Forms.Label
    Friend WithEvents ValueLabel As System.Windows.Forms.Label
    Friend WithEvents UnitLabel As System.Windows.Forms.Label
    Friend WithEvents RangeLabel As System.Windows.Forms.Label
    Friend WithEvents UnitCombo As System.Windows.Forms.ComboBox
    Friend WithEvents DescriptionLabel3 As System.Windows.Forms.Label
    Friend WithEvents DescriptionTextbox2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DefaultLabel As System.Windows.Forms.Label
    Friend WithEvents DefaultTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents MinLabel As System.Windows.Forms.Label
    Friend WithEvents MaxLabel As System.Windows.Forms.Label
    Friend WithEvents ScaleCombo As System.Windows.Forms.ComboBox
    Friend WithEvents ScaleLabel As System.Windows.Forms.Label
    Friend WithEvents AddButton2 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents RemoveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ListPanel2 As System.Windows.Forms.Panel
    Friend WithEvents DetailPanel As System.Windows.Forms.Panel
    Friend WithEvents ListLabel As System.Windows.Forms.Label
    Friend WithEvents ListTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents OwnerCombo As System.Windows.Forms.ComboBox
    Friend WithEvents GroupCombo As System.Windows.Forms.ComboBox
    Friend WithEvents SourceCombo As System.Windows.Forms.ComboBox
    Friend WithEvents SourceLabel As System.Windows.Forms.Label
    Friend WithEvents TargetLabel As System.Windows.Forms.Label
    Friend WithEvents CountTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TotalTextbox2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TotalLabel2 As System.Windows.Forms.Label
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents NoteTextbox2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ExampleLabel As System.Windows.Forms.Label
    Friend WithEvents HintLabel2 As System.Windows.Forms.Label
    Friend WithEvents HintTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ErrorLabel2 As System.Windows.Forms.Label
    Friend WithEvents ErrorTextbox2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents WarningTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents InfoTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents SecondaryHelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents FooterLabel2 As System.Windows.Forms.Label
End Class
End Namespace
