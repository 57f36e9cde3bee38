Imports mySWTOOL.melraRel

Namespace App
Partial Class EntryForm2
    Inherits System.Windows.Forms.Form

    Friend WithEvents label32 As Label
    Friend WithEvents txtGLess As myTextbox1.MyTextbox
    Friend WithEvents label31 As Label
    Friend WithEvents txtAfterDisc As myTextbox1.MyTextbox
    Friend WithEvents button1 As Button
    Friend WithEvents txtTaxAmt6 As myTextbox1.MyTextbox
    Friend WithEvents txtGoodsNm6 As MyHelpTextBox.MyHelpBox
    Friend WithEvents txtAmt6 As myTextbox1.MyTextbox
    Friend WithEvents txtTotAmt6 As myTextbox1.MyTextbox
    Friend WithEvents label30 As Label
    Friend WithEvents txtGAdd As myTextbox1.MyTextbox
    Friend WithEvents btnExitInvoice As MyButton.StylishButton
    Friend WithEvents btnSaveInvData As Button
    Friend WithEvents button6 As Button
    Friend WithEvents button5 As Button
    Friend WithEvents button4 As Button
    Friend WithEvents button3 As Button
    Friend WithEvents button2 As Button
    Friend WithEvents btnClear As Button
    Friend WithEvents label29 As Label
    Friend WithEvents label27 As Label
    Friend WithEvents label26 As Label
    Friend WithEvents txtNet As myTextbox1.MyTextbox
    Friend WithEvents txtRndOff As myTextbox1.MyTextbox
    Friend WithEvents txtDiscount As myTextbox1.MyTextbox
    Friend WithEvents txtGross As myTextbox1.MyTextbox
    Friend WithEvents txtTaxAmt5 As myTextbox1.MyTextbox
    Friend WithEvents txtGoodsNm5 As MyHelpTextBox.MyHelpBox
    Friend WithEvents txtAmt5 As myTextbox1.MyTextbox
    Friend WithEvents txtTotAmt5 As myTextbox1.MyTextbox
    Friend WithEvents txtTaxAmt4 As myTextbox1.MyTextbox
    Friend WithEvents txtGoodsNm4 As MyHelpTextBox.MyHelpBox
    Friend WithEvents txtAmt4 As myTextbox1.MyTextbox
    Friend WithEvents txtTotAmt4 As myTextbox1.MyTextbox
    Friend WithEvents txtTaxAmt3 As myTextbox1.MyTextbox
    Friend WithEvents txtGoodsNm3 As MyHelpTextBox.MyHelpBox
    Friend WithEvents txtAmt3 As myTextbox1.MyTextbox
    Friend WithEvents txtTotAmt3 As myTextbox1.MyTextbox
    Friend WithEvents txtTaxAmt2 As myTextbox1.MyTextbox
    Friend WithEvents txtGoodsNm2 As MyHelpTextBox.MyHelpBox
    Friend WithEvents txtAmt2 As myTextbox1.MyTextbox
    Friend WithEvents txtTotAmt2 As myTextbox1.MyTextbox
    Friend WithEvents txtTaxAmt1 As myTextbox1.MyTextbox
    Friend WithEvents txtGoodsNm1 As MyHelpTextBox.MyHelpBox
    Friend WithEvents txtAmt1 As myTextbox1.MyTextbox
End Class
End Namespace
