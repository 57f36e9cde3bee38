Namespace DataEntry
Partial Class DataEntryForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents qualityRemoveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lotDetailGrid As DataGridView
    Friend WithEvents lotDescColumn As DataGridViewTextBoxColumn
    Friend WithEvents lotQtyColumn As DataGridViewTextBoxColumn
    Friend WithEvents lotQualityClearColumn As DataGridViewTextBoxColumn
    Friend WithEvents lotQualityBalanceColumn As DataGridViewTextBoxColumn
    Friend WithEvents lotText1Column As DataGridViewTextBoxColumn
    Friend WithEvents lotText2Column As DataGridViewTextBoxColumn
    Friend WithEvents lotText3Column As DataGridViewTextBoxColumn
    Friend WithEvents lotNum1Column As DataGridViewTextBoxColumn
    Friend WithEvents lotGoodsSrNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents lotDateColumn As DataGridViewTextBoxColumn
    Friend WithEvents lotProdLinkColumn As DataGridViewTextBoxColumn
    Friend WithEvents lotSrNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents lotModifyButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lotEntryPanel As Panel
    Friend WithEvents lotDateLabel As Label
    Friend WithEvents lotDatePicker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents lotSaveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lotNum1Label As Label
    Friend WithEvents lotPromptLabel As Label
    Friend WithEvents lotNum1TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lotText3TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lotQtyTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lotText3Label As Label
    Friend WithEvents lotQtyLabel As Label
    Friend WithEvents lotText2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lotText1Label As Label
    Friend WithEvents lotText2Label As Label
    Friend WithEvents lotText1TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lotPurchaseDetailHelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents lotDescTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lotDetailButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents newValueTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents newTotalProdValueTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label21 As Label
    Friend WithEvents docDateColumn As DataGridViewTextBoxColumn
    Friend WithEvents dDocDateColumn As DataGridViewTextBoxColumn
    Friend WithEvents docNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents totalQtyColumn As DataGridViewTextBoxColumn
    Friend WithEvents totalValueColumn As DataGridViewTextBoxColumn
    Friend WithEvents totalConsQtyColumn As DataGridViewTextBoxColumn
    Friend WithEvents totalConsValueColumn As DataGridViewTextBoxColumn
    Friend WithEvents srNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents label22 As Label
    Friend WithEvents consLabel1 As Label
    Friend WithEvents prodLabel1 As Label
    Friend WithEvents label23 As Label
    Friend WithEvents label24 As Label
    Friend WithEvents formulaRateTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents formulaTotalTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
End Class
End Namespace
