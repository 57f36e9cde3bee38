Namespace DataEntry
Partial Public Class ConfigurationForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents latestRadio As RadioButton
    Friend WithEvents highestRadio As RadioButton
    Friend WithEvents costLabel As Label
    Friend WithEvents lowestRadio As RadioButton
    Friend WithEvents averageRadio As RadioButton
    Friend WithEvents averageLabel As Label
    Friend WithEvents jobWorkInTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents jobWorkLabel As Label
    Friend WithEvents jobWorkOutTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents jobWorkSummaryLabel As Label
    Friend WithEvents consumptionTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents productionLabel As Label
    Friend WithEvents productionTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents checkInLabel As Label
    Friend WithEvents checkInTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents checkOutLabel As Label
    Friend WithEvents checkOutTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents otherInLabel As Label
    Friend WithEvents otherInTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents otherOutLabel As Label
    Friend WithEvents otherOutTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents garmentOpeningButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents garmentSaleButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents garmentPurchaseButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents garmentPanel As Panel
    Friend WithEvents backGarmentButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents quantity10TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents quantity9TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents quantity8TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents quantity7TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents quantity6TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents quantity5TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents quantity4TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents quantity3TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents quantity2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents quantity1TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents quantity10Label As Label
    Friend WithEvents quantity9Label As Label
    Friend WithEvents quantity8Label As Label
    Friend WithEvents quantity7Label As Label
    Friend WithEvents quantity6Label As Label
    Friend WithEvents quantity5Label As Label
    Friend WithEvents quantity4Label As Label
    Friend WithEvents quantity3Label As Label
    Friend WithEvents quantity2Label As Label
    Friend WithEvents quantity1Label As Label
    Friend WithEvents subtitleLabel As Label
    Friend WithEvents garmentCloseButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents typePanel As Panel
    Friend WithEvents allRadio As RadioButton
    Friend WithEvents serviceRadio As RadioButton
    Friend WithEvents goodsRadio As RadioButton

End Class
End Namespace
