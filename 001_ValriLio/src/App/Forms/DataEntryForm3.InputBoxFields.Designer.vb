Imports mySWTOOL.melraRel

Namespace App.Forms
Partial Class DataEntryForm3
    Inherits System.Windows.Forms.Form

    Friend WithEvents InfoLabel01 As Label
    Friend WithEvents InfoLabel02 As Label
    Friend WithEvents EntryDate As Mydate1.MyDate
    Friend WithEvents ConfirmButton As MyButton.StylishButton
    Friend WithEvents CancelButton As MyButton.StylishButton
    Friend WithEvents InfoLabel03 As Label
    Friend WithEvents InputBox01 As myTextbox1.MyTextbox
    Friend WithEvents InfoLabel04 As Label
    Friend WithEvents InputBox02 As myTextbox1.MyTextbox
    Friend WithEvents OptionSelector01 As ComboBox
    Friend WithEvents InfoLabel05 As Label
    Friend WithEvents InfoLabel06 As Label
    Friend WithEvents OptionSelector02 As ComboBox
    Friend WithEvents InfoLabel07 As Label
    Friend WithEvents OptionSelector03 As ComboBox
    Friend WithEvents InfoLabel08 As Label
    Friend WithEvents OptionSelector04 As ComboBox
    Friend WithEvents InfoLabel09 As Label
    Friend WithEvents OptionSelector05 As ComboBox
    Friend WithEvents InfoLabel10 As Label
    Friend WithEvents InfoLabel11 As Label
    Friend WithEvents InputBox03 As myTextbox1.MyTextbox
    Friend WithEvents InfoLabel12 As Label
    Friend WithEvents InputBox04 As myTextbox1.MyTextbox
    Friend WithEvents InfoLabel13 As Label
    Friend WithEvents InputBox05 As myTextbox1.MyTextbox
    Friend WithEvents InfoLabel14 As Label
    Friend WithEvents InputBox06 As myTextbox1.MyTextbox
    Friend WithEvents InfoLabel15 As Label
    Friend WithEvents InputBox07 As myTextbox1.MyTextbox
    Friend WithEvents InfoLabel16 As Label
    Friend WithEvents InputBox08 As myTextbox1.MyTextbox
    Friend WithEvents InfoLabel17 As Label
    Friend WithEvents InputBox09 As myTextbox1.MyTextbox
    Friend WithEvents InfoLabel18 As Label
    Friend WithEvents InputBox10 As myTextbox1.MyTextbox
    Friend WithEvents InfoLabel19 As Label
    Friend WithEvents InputBox11 As myTextbox1.MyTextbox
    Friend WithEvents InfoLabel20 As Label
    Friend WithEvents InputBox12 As myTextbox1.MyTextbox
    Friend WithEvents InfoLabel21 As Label
    Friend WithEvents InfoLabel22 As Label
    Friend WithEvents InputBox13 As myTextbox1.MyTextbox
    Friend WithEvents InfoLabel23 As Label
    Friend WithEvents InputBox14 As myTextbox1.MyTextbox
    Friend WithEvents InfoLabel24 As Label
    Friend WithEvents InputBox15 As myTextbox1.MyTextbox
    Friend WithEvents InfoLabel25 As Label
    Friend WithEvents InputBox16 As myTextbox1.MyTextbox
    Friend WithEvents InfoLabel26 As Label
    Friend WithEvents InputBox17 As myTextbox1.MyTextbox
    Friend WithEvents InfoLabel27 As Label
    Friend WithEvents InfoLabel28 As Label
    Friend WithEvents InputBox18 As myTextbox1.MyTextbox
    Friend WithEvents InfoLabel29 As Label
    Friend WithEvents InputBox192 As myTextbox1.MyTextbox
End Class
End Namespace
