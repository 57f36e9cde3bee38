Namespace App.Forms
Partial Class EntryForm2
    Inherits System.Windows.Forms.Form

    Friend WithEvents CaptionLabel01 As Label
    Friend WithEvents EntryBox02 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CaptionLabel03 As Label
    Friend WithEvents EntryBox04 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents HostPanel05 As Panel
    Friend WithEvents CaptionLabel06 As Label
    Friend WithEvents CaptionLabel07 As Label
    Friend WithEvents CaptionLabel08 As Label
    Friend WithEvents EntryBox09 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EntryBox10 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CaptionLabel11 As Label
    Friend WithEvents EntryBox12 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EntryBox13 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents HostPanel14 As Panel
    Friend WithEvents CaptionLabel15 As Label
    Friend WithEvents CaptionLabel16 As Label
    Friend WithEvents CaptionLabel17 As Label
    Friend WithEvents EntryBox18 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CaptionLabel19 As Label
    Friend WithEvents EntryBox20 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CaptionLabel21 As Label
    Friend WithEvents CaptionLabel22 As Label
    Friend WithEvents EntryBox23 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EntryBox24 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EntryBox25 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EntryBox26 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CaptionLabel27 As Label
    Friend WithEvents CaptionLabel28 As Label
    Friend WithEvents EntryBox29 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EntryBox30 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CaptionLabel31 As Label
    Friend WithEvents CaptionLabel32 As Label
    Friend WithEvents EntryBox33 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EntryBox34 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ActionButton35 As Button
    Friend WithEvents ActionButton36 As Button
    Friend WithEvents ActionButton37 As Button
    Friend WithEvents CaptionLabel38 As Label
    Friend WithEvents CaptionLabel39 As Label
    Friend WithEvents EntryBox40 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EntryBox41 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CaptionLabel42 As Label
    Friend WithEvents CaptionLabel43 As Label
    Friend WithEvents EntryBox44 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EntryBox45 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CaptionLabel46 As Label
    Friend WithEvents CaptionLabel47 As Label
    Friend WithEvents GridColumn48 As DataGridViewTextBoxColumn
    Friend WithEvents GridColumn49 As DataGridViewTextBoxColumn
    Friend WithEvents GridColumn50 As DataGridViewTextBoxColumn
    Friend WithEvents GridColumn51 As DataGridViewTextBoxColumn
    Friend WithEvents GridColumn52 As DataGridViewTextBoxColumn
    Friend WithEvents GridColumn53 As DataGridViewTextBoxColumn
    Friend WithEvents GridColumn54 As DataGridViewTextBoxColumn
    Friend WithEvents GridColumn55 As DataGridViewTextBoxColumn
    Friend WithEvents GridColumn56 As DataGridViewTextBoxColumn
    Friend WithEvents GridColumn57 As DataGridViewTextBoxColumn
End Class
End Namespace
