Namespace ValriLio
Partial Class ImpFormat
    Inherits System.Windows.Forms.Form

    Friend WithEvents DgFormNm As DataGridViewTextBoxColumn
    Friend WithEvents DgSrno As DataGridViewTextBoxColumn
    Friend WithEvents chkCrAmt As CheckBox
    Friend WithEvents txtCredit As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents pnlBank As Panel
    Friend WithEvents PnlCustSup As Panel
    Friend WithEvents ChkPGType As CheckBox
    Friend WithEvents TxtPGType As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkcsEmail As CheckBox
    Friend WithEvents TxtcsEmail As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkcsPhone As CheckBox
    Friend WithEvents TxtcsPhone As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkcsVendorid As CheckBox
    Friend WithEvents TxtcsVendorid As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkcsCPer As CheckBox
    Friend WithEvents TxtcsCPer As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkcsSTD As CheckBox
    Friend WithEvents TxtcsSTD As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label10 As Label
    Friend WithEvents ChkcsState As CheckBox
    Friend WithEvents txtcsState As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkcsAdd2 As CheckBox
    Friend WithEvents TxtcsAdd2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkcsMobno As CheckBox
    Friend WithEvents TxtcsMobno As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkcsName As CheckBox
    Friend WithEvents TxtcsName As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkcsAdd1 As CheckBox
    Friend WithEvents TxtcsAdd1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkcsArea As CheckBox
    Friend WithEvents TxtcsArea As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkcsCity As CheckBox
    Friend WithEvents TxtcsCity As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkcsPIn As CheckBox
    Friend WithEvents TxtcsPIN As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkcsPAN As CheckBox
    Friend WithEvents TxtcsPAN As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkcsGSTNo As CheckBox
    Friend WithEvents TxtcsGSTNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkcsSrno As CheckBox
    Friend WithEvents TxtcssrNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label12 As Label
    Friend WithEvents PnlInvoice As Panel
    Friend WithEvents ChkIPartyCT As CheckBox
    Friend WithEvents TxtIPartyCT As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkIIGSTRt As CheckBox
    Friend WithEvents TxtIIGSTRt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkICGSTRt As CheckBox
    Friend WithEvents TxtICGSTRt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkISGSTRt As CheckBox
    Friend WithEvents TxtISGSTRt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkIApplRt As CheckBox
    Friend WithEvents TxtIApplRt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnIRevChrg As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ChkIHSN As CheckBox
End Class
End Namespace
