Imports mySWTOOL.melraRel

Namespace App
    Partial Class EntryForm2
        Inherits System.Windows.Forms.Form

        Friend WithEvents comboBox1 As ComboBox
        Friend WithEvents btnMoveBack As Button
        Friend WithEvents chkConfirm As CheckBox
        Friend WithEvents btnMoveProceed As Button
        Friend WithEvents label4 As Label
        Friend WithEvents comboBox2 As ComboBox
        Friend WithEvents chkRemoved As CheckBox
        Friend WithEvents lblEVName As Label
        Friend WithEvents lblEOName As Label
        Friend WithEvents label50 As Label
        Friend WithEvents label49 As Label
        Friend WithEvents txtQty7 As myTextbox1.MyTextbox
        Friend WithEvents txtRate7 As myTextbox1.MyTextbox
        Friend WithEvents txtGCat7 As myTextbox1.MyTextbox
        Friend WithEvents button7 As Button
        Friend WithEvents txtGoodsNm7 As MyHelpTextBox.MyHelpBox
        Friend WithEvents txtAmt7 As myTextbox1.MyTextbox
        Friend WithEvents label48 As Label
        Friend WithEvents txtTaxAmt7 As myTextbox1.MyTextbox
        Friend WithEvents txtTotAmt7 As myTextbox1.MyTextbox
        Friend WithEvents btnTDet As MyButton.StylishButton
        Friend WithEvents pnlTDet As Panel
        Friend WithEvents btnTBack As Button
        Friend WithEvents pnlSType As Panel
        Friend WithEvents rdNo As RadioButton
        Friend WithEvents rdSal As RadioButton
        Friend WithEvents rdOth As RadioButton
        Friend WithEvents label55 As Label
        Friend WithEvents pnlSDet As Panel
        Friend WithEvents label56 As Label
        Friend WithEvents txtSAdd1A As MyHelpTextBox.MyHelpBox
        Friend WithEvents txtSAdd2A As MyHelpTextBox.MyHelpBox
        Friend WithEvents txtSAdd1 As myTextbox1.MyTextbox
        Friend WithEvents label57 As Label
        Friend WithEvents txtSAdd2 As myTextbox1.MyTextbox
        Friend WithEvents label58 As Label
        Friend WithEvents label59 As Label
        Friend WithEvents txtSTDSA As MyHelpTextBox.MyHelpBox
        Friend WithEvents txtSOthA As MyHelpTextBox.MyHelpBox
        Friend WithEvents txtSNet As myTextbox1.MyTextbox
        Friend WithEvents txtSPTA As MyHelpTextBox.MyHelpBox
        Friend WithEvents txtSPFA As MyHelpTextBox.MyHelpBox
        Friend WithEvents label60 As Label
        Friend WithEvents txtSTds As myTextbox1.MyTextbox
        Friend WithEvents txtSTAmt As myTextbox1.MyTextbox
        Friend WithEvents label61 As Label
        Friend WithEvents label62 As Label
        Friend WithEvents txtSOth As myTextbox1.MyTextbox
        Friend WithEvents label63 As Label
    End Class
End Namespace
