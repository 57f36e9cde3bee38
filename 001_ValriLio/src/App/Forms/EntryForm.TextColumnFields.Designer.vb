Namespace App.Forms
Partial Class EntryForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents TextColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn11 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn12 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn13 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn14 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn15 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn16 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn17 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn18 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn19 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn20 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn21 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn22 As DataGridViewTextBoxColumn
    Friend WithEvents StylishButton1 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Textbox1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label3 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Textbox2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label4 As Label
    Friend WithEvents StylishButton2 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Textbox3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label5 As Label
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents RadioButton4 As RadioButton
    Friend WithEvents StylishButton3 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TextColumn23 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn24 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn25 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn26 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn27 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn28 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn29 As DataGridViewTextBoxColumn
    Friend WithEvents TextColumn30 As DataGridViewTextBoxColumn
End Class

End Namespace
