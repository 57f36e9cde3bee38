Namespace DataEntry
Partial Class DataEntryForm3
    Inherits Form

#Region "Window UI /Thiết kế giao diện bằng code"

    'Thuộc tính chung
    Friend WithEvents areaLabel As Label
    ''' <summary>
    ''' Being WithEvents, assigning a new control to any of these fields moves every Handles-bound
    ''' handler from the old control to the new one, and assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents cityLabel As Label
    Friend WithEvents label27 As Label
    Friend WithEvents form3TextTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label29 As Label
    Friend WithEvents sameAsPartyCheckBox As CheckBox

    ''' <summary>
    ''' Friend access lets any code in the same assembly read or replace these controls, so a
    ''' replacement made outside this class still rewires its Handles clauses.
    ''' </summary>
    Friend WithEvents editGoodsButton As mySWTOOL.melraRel.MyButton.StylishButton

    Friend WithEvents addGoodsButton As mySWTOOL.melraRel.MyButton.StylishButton

    Friend WithEvents performaButton As Button
    Friend WithEvents goodsOtherDetailsPanel As Panel
    Friend WithEvents goodsOtherBackButton As mySWTOOL.melraRel.MyButton.StylishButton

    Friend WithEvents goodsDate2Picker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents goodsDate1Picker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents goodsText8Label As Label
    Friend WithEvents goodsText8TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsText7Label As Label
    Friend WithEvents goodsText7TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsText6Label As Label
    Friend WithEvents goodsText6TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsText5Label As Label
    Friend WithEvents goodsText5TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsDate2Label As Label
    Friend WithEvents goodsDate1Label As Label
    Friend WithEvents goodsNum4Label As Label
    Friend WithEvents goodsNum4TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsNum3Label As Label
    Friend WithEvents goodsNum3TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsNum2Label As Label
    Friend WithEvents goodsNum2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsNum1Label As Label
    Friend WithEvents goodsNum1TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsText4Label As Label
    Friend WithEvents goodsText4TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsText3Label As Label
    Friend WithEvents goodsText3TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsText2Label As Label
    Friend WithEvents goodsText2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsText1Label As Label
    Friend WithEvents goodsText1TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label131 As Label
    Friend WithEvents moreDetailButton As mySWTOOL.melraRel.MyButton.StylishButton

    Friend WithEvents directPartyPanel As Panel
    Friend WithEvents cPartyTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents cGstNoTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label60 As Label
    Friend WithEvents label59 As Label
    Friend WithEvents directPartyCheckBox As CheckBox
    Friend WithEvents qtyDetailPanel As Panel
    Friend WithEvents qtyEntryPanel As Panel
    Friend WithEvents lDateLabel As Label
    Friend WithEvents qdDatePicker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents qdetSaveButton As mySWTOOL.melraRel.MyButton.StylishButton

    ''' <summary>
    ''' Quantity and number inputs use the same MyTextbox type as the free-text fields, so no
    ''' numeric type is enforced by these declarations.
    ''' </summary>
    Friend WithEvents qdQtyTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lQtyLabel As Label

#End Region

End Class
End Namespace
