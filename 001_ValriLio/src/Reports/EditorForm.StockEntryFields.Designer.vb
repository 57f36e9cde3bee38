Namespace Reports
Partial Class EditorForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents captionLabel4 As System.Windows.Forms.Label
    Friend WithEvents gridPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents printButton As System.Windows.Forms.Button
    Friend WithEvents queryButton As System.Windows.Forms.Button
    Friend WithEvents searchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents itemGrid As System.Windows.Forms.DataGridView
    Friend WithEvents captionLabel1 As System.Windows.Forms.Label
    Friend WithEvents newButton As System.Windows.Forms.Button
    Friend WithEvents modifyButton As System.Windows.Forms.Button
    Friend WithEvents removeButton As System.Windows.Forms.Button
    Friend WithEvents exitButton As System.Windows.Forms.Button
    Friend WithEvents entryPanel As mySWTOOL.melraRel.MyPnlEntry
    Friend WithEvents storageLabel As System.Windows.Forms.Label
    Friend WithEvents storageTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents openingBalanceLabel As System.Windows.Forms.Label
    Friend WithEvents openingBalanceTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents openingRateLabel As System.Windows.Forms.Label
    Friend WithEvents openingRateTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents purchaseLabel As System.Windows.Forms.Label
    Friend WithEvents purchaseTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents saleLabel As System.Windows.Forms.Label
    Friend WithEvents saleTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents produceLabel As System.Windows.Forms.Label
    Friend WithEvents produceTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents consumeLabel As System.Windows.Forms.Label
    Friend WithEvents consumeTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents otherPurchaseLabel As System.Windows.Forms.Label
    Friend WithEvents otherPurchaseTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents otherSaleLabel As System.Windows.Forms.Label
    Friend WithEvents otherSaleTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents currentSaleLabel As System.Windows.Forms.Label
    Friend WithEvents currentSaleTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents purchaseReturnLabel As System.Windows.Forms.Label
    Friend WithEvents purchaseReturnTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents saleReturnLabel As System.Windows.Forms.Label
    Friend WithEvents saleReturnTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents challanInLabel As System.Windows.Forms.Label
    Friend WithEvents challanInTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents challanOutLabel As System.Windows.Forms.Label
    Friend WithEvents challanOutTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents purchaseRateLabel As System.Windows.Forms.Label
    Friend WithEvents purchaseRateTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents remarkLabel As System.Windows.Forms.Label
    Friend WithEvents remarkTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents groupNameLabel As System.Windows.Forms.Label
    Friend WithEvents groupNameTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents groupCodeLabel As System.Windows.Forms.Label
    Friend WithEvents groupCodeTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents captionLabel6 As System.Windows.Forms.Label
    Friend WithEvents openingValueTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents purchaseValueTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents saleValueTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents captionLabel2 As System.Windows.Forms.Label
    Friend WithEvents captionLabel3 As System.Windows.Forms.Label
    Friend WithEvents captionLabel5 As System.Windows.Forms.Label
    Friend WithEvents captionLabel7 As System.Windows.Forms.Label
End Class
End Namespace
