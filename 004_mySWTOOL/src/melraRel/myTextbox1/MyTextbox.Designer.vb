Namespace melraRel.myTextbox1
Partial Class MyTextbox
    Inherits System.Windows.Forms.TextBox

    Public WithEvents btnHelp As New mySWTOOL.melraRel.MyButton.StylishButton

    Public WithEvents myHelpcombo As New System.Windows.Forms.ListBox
    Public WithEvents HelpTextBox As New TextBox
    Public WithEvents HelpForm As New Form
End Class
End Namespace
