Imports mySWTOOL

Namespace App
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As Label
    Friend WithEvents StylishButton1 As imsTools.MyButton.StylishButton
    Friend WithEvents GridPanel As imsTools.PanelGridList
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents SearchTextBox As TextBox
    Friend WithEvents DataGrid1 As DataGridView
    Friend WithEvents Label2 As Label
    Friend WithEvents Button3 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Textbox1 As imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Textbox2 As imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label7 As Label
    Friend WithEvents Textbox3 As imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Textbox4 As imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Textbox5 As imsTools.myTextbox1.MyTextbox
    Friend WithEvents Textbox6 As imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Textbox7 As imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label16 As Label
    Friend WithEvents StylishButton2 As imsTools.MyButton.StylishButton
    Friend WithEvents Panel1 As Panel
    Friend WithEvents DatePicker1 As imsTools.Mydate1.MyDate
    Friend WithEvents StylishButton3 As imsTools.MyButton.StylishButton
    Friend WithEvents DataGrid2 As DataGridView
    Friend WithEvents Button7 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents EntryPanel As imsTools.MyPnlEntry
    Friend WithEvents Label17 As Label
    Friend WithEvents Textbox8 As imsTools.myTextbox1.MyTextbox
    Friend WithEvents Textbox9 As imsTools.myTextbox1.MyTextbox
    Friend WithEvents Label18 As Label
    Friend WithEvents Textbox10 As imsTools.myTextbox1.MyTextbox
    Friend WithEvents StylishButton4 As imsTools.MyButton.StylishButton
End Class
End Namespace
