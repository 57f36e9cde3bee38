Namespace ValriLio
Partial Class GNewInvoice
    Inherits System.Windows.Forms.Form

    Friend WithEvents PnlValDetail As Panel
    Friend WithEvents PnlValSummary As Panel
    Friend WithEvents TxtSTaxamt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtSAddChrg As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label8 As Label
    Friend WithEvents TxtSTaxable As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtSTotInv As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents DtDue As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents TxtNDays As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblNDueDays As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents LblTInvVal As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents TxtFSupnm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label35 As Label
    Friend WithEvents TxtFCustNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label34 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents cmbPrintFormat As ComboBox
    Friend WithEvents Label16 As Label
    Friend WithEvents PnlCustSlip As Panel
    Friend WithEvents BtnBackCSlip As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label19 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents BtnProceed As Button
    Friend WithEvents TxtRepCustNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label21 As Label
    Friend WithEvents LblTODate As Label
    Friend WithEvents DtFrom As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents DtTo As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents BtnTransNm As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtTransNm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtSubAgentNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtNBales As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label30 As Label
    Friend WithEvents TxtCommRt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label40 As Label
    Friend WithEvents TxtCommAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label43 As Label
    Friend WithEvents LblAGENT As Label
    Friend WithEvents TxtFTranNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label37 As Label
    Friend WithEvents PnlParty As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents CboGRegType As ComboBox
    Friend WithEvents LblGRegType As Label
    Friend WithEvents BtnPMBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtPMSearch As TextBox
    Friend WithEvents Label116 As Label
    Friend WithEvents BtnPMNew As Button
    Friend WithEvents BtnPMMod As Button
    Friend WithEvents DgPartyMast As DataGridView
    Friend WithEvents BtnSuppHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtSuppNm As mySWTOOL.melraRel.myTextbox1.MyTextbox

End Class
End Namespace
