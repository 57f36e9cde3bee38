Namespace ValriLio
Partial Class GPurcSale
    Inherits System.Windows.Forms.Form

    Friend WithEvents BtnCourierF1 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtCGSTRt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label170 As Label
    Friend WithEvents BtnCSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnCBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label171 As Label
    Friend WithEvents TxtCWeight As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label172 As Label
    Friend WithEvents TxtCCharges As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label173 As Label
    Friend WithEvents TxtCDestin As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label174 As Label
    Friend WithEvents TxtCCourierNm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DtCDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label175 As Label
    Friend WithEvents Label176 As Label
    Friend WithEvents TxtCDocNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label177 As Label
    Friend WithEvents TxtCPartyNm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label178 As Label
    Friend WithEvents lblOther As Label
    Friend WithEvents Label179 As Label
    Friend WithEvents BtnChallanA5 As Button
    Friend WithEvents btnAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnfilter As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlLogDNoteOpt As Panel
    Friend WithEvents Label180 As Label
    Friend WithEvents CboRefExFormat As ComboBox
    Friend WithEvents Label181 As Label
    Friend WithEvents CboRefInvType As ComboBox
    Friend WithEvents Label182 As Label
    Friend WithEvents TxtRefIAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label183 As Label
    Friend WithEvents TxtRefINo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DtRefI As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label184 As Label
    Friend WithEvents btnPartyExpand As Button
    Friend WithEvents LblLNewText1 As Label
    Friend WithEvents TxtLNewText1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblLNewText As Label
    Friend WithEvents TxtLNewText As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnEditSParty As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnAddSParty As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnrefBal As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnChalwithRate As Button
    Friend WithEvents CboTDSSect As ComboBox
    Friend WithEvents RdExpenditure As RadioButton
    Friend WithEvents ChkSec7 As CheckBox
    Friend WithEvents TxtOrderHelp As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtCh2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnHLotDesc As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtMedBatch As TextBox
    Friend WithEvents PnlBatchHelp As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents BtnBatchAll As mySWTOOL.melraRel.MyButton.StylishButton
End Class
End Namespace
