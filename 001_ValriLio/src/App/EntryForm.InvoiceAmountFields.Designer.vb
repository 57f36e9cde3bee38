Namespace App
    Partial Class EntryForm
        Inherits System.Windows.Forms.Form

        Friend WithEvents _txtNet As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents _txtRndOff As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents _txtDiscount As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents _txtGross As mySWTOOL.melraRel.myTextbox1.MyTextbox
        ''' <summary>
        ''' Each goods line uses four fields: tax, goods name, amount and total, with the line
        ''' number as suffix, here 5 down to 1. A new line needs all four declared the same way.
        ''' </summary>
        Friend WithEvents _txtTaxAmt5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents _txtAmt5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents _txtTotAmt5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents _txtTaxAmt4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents _txtAmt4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents _txtTotAmt4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents _txtTaxAmt3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents _txtAmt3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents _txtTotAmt3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents _txtTaxAmt2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents _txtAmt2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents _txtTotAmt2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents _txtTaxAmt1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents _txtAmt1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents _txtTotAmt1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents _txtAVat As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents _txtVat As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents _txtSShe As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents _txtSCess As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents _txtStax As mySWTOOL.melraRel.myTextbox1.MyTextbox
        ''' <summary>
        ''' There are six category boxes against five goods lines, so the category suffix does not
        ''' map one-to-one onto a goods line number.
        ''' </summary>
        Friend WithEvents _txtGCat6 As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents _txtGCat5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents _txtGCat4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents _txtGCat3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents _txtGCat2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents _txtGCat1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents _rdEVatUlight As System.Windows.Forms.RadioButton
        Friend WithEvents _cboRndType As System.Windows.Forms.ComboBox
        Friend WithEvents _chkBillVerify As System.Windows.Forms.CheckBox
    End Class
End Namespace
