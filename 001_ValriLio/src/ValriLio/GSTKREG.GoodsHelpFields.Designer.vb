Namespace ValriLio
Partial Class GSTKREG
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtGoodsNm As System.Windows.Forms.TextBox
    Friend WithEvents BtnGoodsHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlGoodsH As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents ChkOrdQtyDet As System.Windows.Forms.CheckBox
End Class
End Namespace
