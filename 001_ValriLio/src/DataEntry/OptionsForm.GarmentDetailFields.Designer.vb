Namespace DataEntry
Partial Class OptionsForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents quantityTextBox9 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents quantityTextBox8 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents quantityTextBox7 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents quantityTextBox6 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents quantityTextBox5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents quantityTextBox4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents quantityTextBox3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents quantityTextBox2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents quantityTextBox1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents dueRemarkTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents dueDetailTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents dueTitleTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsDate2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsDate1TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsText6TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsText5TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsText4TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsText3TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsText2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsText1TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsText8TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsText7TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsNumber4TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsNumber3TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsNumber2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsNumber1TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents quantityDeductTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
End Class
End Namespace
