Namespace DataEntry
    Partial Class DataEntryForm3
        Inherits System.Windows.Forms.Form

        Friend WithEvents qdetExitButton As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents lotTitleLabel As Label
        Friend WithEvents qtyGridPanel As mySWTOOL.melraRel.PanelGridList
        Friend WithEvents qNewButton As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents qRemoveButton As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents qtyDetailGrid As DataGridView
        Friend WithEvents cQDateStrColumn As DataGridViewTextBoxColumn
        Friend WithEvents cQDateColumn As DataGridViewTextBoxColumn
        Friend WithEvents cQtyColumn As DataGridViewTextBoxColumn
        Friend WithEvents qModifyButton As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents qtyDetailButton As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents goodsNameColumn As DataGridViewTextBoxColumn
        Friend WithEvents goodsStartColumn As DataGridViewTextBoxColumn
        Friend WithEvents qtyColumn As DataGridViewTextBoxColumn
        Friend WithEvents rateColumn As DataGridViewTextBoxColumn
        Friend WithEvents totalAmountColumn As DataGridViewTextBoxColumn
        Friend WithEvents cgstColumn As DataGridViewTextBoxColumn
        Friend WithEvents sgstColumn As DataGridViewTextBoxColumn
        Friend WithEvents igstColumn As DataGridViewTextBoxColumn
        Friend WithEvents cessColumn As DataGridViewTextBoxColumn
        Friend WithEvents totalColumn As DataGridViewTextBoxColumn
        Friend WithEvents goodsColumn As DataGridViewTextBoxColumn
        Friend WithEvents goodsDeliveryDateColumn As DataGridViewTextBoxColumn
        Friend WithEvents goodsRemarkColumn As DataGridViewTextBoxColumn
        Friend WithEvents goodsSrNoColumn As DataGridViewTextBoxColumn
        Friend WithEvents goodsText1Column As DataGridViewTextBoxColumn
        Friend WithEvents goodsText2Column As DataGridViewTextBoxColumn
        Friend WithEvents goodsText3Column As DataGridViewTextBoxColumn
        Friend WithEvents goodsText4Column As DataGridViewTextBoxColumn
        Friend WithEvents goodsText5Column As DataGridViewTextBoxColumn
        Friend WithEvents goodsText6Column As DataGridViewTextBoxColumn
        Friend WithEvents goodsText7Column As DataGridViewTextBoxColumn
        Friend WithEvents goodsText8Column As DataGridViewTextBoxColumn
        Friend WithEvents goodsNumber1Column As DataGridViewTextBoxColumn
        Friend WithEvents goodsNumber2Column As DataGridViewTextBoxColumn
        Friend WithEvents goodsNumber3Column As DataGridViewTextBoxColumn
        Friend WithEvents goodsNumber4Column As DataGridViewTextBoxColumn
        Friend WithEvents goodsDate1Column As DataGridViewTextBoxColumn
        Friend WithEvents goodsDate2Column As DataGridViewTextBoxColumn
        Friend WithEvents goodsQtyDetColumn As DataGridViewTextBoxColumn
        Friend WithEvents goodsHeaderPanel As mySWTOOL.melraRel.PanelGridList
        Friend WithEvents goodsAllButton As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents goodsFilterButton As Button
        Friend WithEvents goodsBackButton As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents textBox1 As TextBox
        Friend WithEvents goodsHeaderGrid As DataGridView
        Friend WithEvents headerGoodsNameColumn As DataGridViewTextBoxColumn
        Friend WithEvents headerCCodeColumn As DataGridViewTextBoxColumn
        Friend WithEvents headerGoodsCodeColumn As DataGridViewTextBoxColumn
        Friend WithEvents headerGstRateColumn As DataGridViewTextBoxColumn
        Friend WithEvents headerCessRateColumn As DataGridViewTextBoxColumn
        Friend WithEvents headerGoodsTypeStrColumn As DataGridViewTextBoxColumn
    End Class
End Namespace
