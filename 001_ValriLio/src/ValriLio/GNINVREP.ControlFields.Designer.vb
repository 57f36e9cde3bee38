Namespace ValriLio
Partial Class GNINVREP
    Inherits System.Windows.Forms.Form

    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents pnlEnt As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LblTODate As System.Windows.Forms.Label
    Friend WithEvents RdPeriod As System.Windows.Forms.RadioButton
    Friend WithEvents RdAnnaul As System.Windows.Forms.RadioButton
    Friend WithEvents CboQrt As System.Windows.Forms.ComboBox
    Friend WithEvents CboMonth As System.Windows.Forms.ComboBox
    Friend WithEvents RdQtr As System.Windows.Forms.RadioButton
    Friend WithEvents RdMonthly As System.Windows.Forms.RadioButton
    Friend WithEvents Label291 As System.Windows.Forms.Label
    Friend WithEvents DtFrom As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents DtTo As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents ChkPagebreak As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtSuppNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents BtnProceed As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RdDetail As System.Windows.Forms.RadioButton
    Friend WithEvents RdSummary As System.Windows.Forms.RadioButton
    Friend WithEvents TxtCustNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents OptDateSup As System.Windows.Forms.RadioButton
    Friend WithEvents OptCustNm As System.Windows.Forms.RadioButton
    Friend WithEvents OptSupp As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents RdASelCust As System.Windows.Forms.RadioButton
    Friend WithEvents RdAAllCust As System.Windows.Forms.RadioButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents RdASelSup As System.Windows.Forms.RadioButton
    Friend WithEvents RdAAllSupp As System.Windows.Forms.RadioButton
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents ChkPlace As System.Windows.Forms.CheckBox
    Friend WithEvents ChkGSTIN As System.Windows.Forms.CheckBox
    Friend WithEvents OptDateCust As System.Windows.Forms.RadioButton
    Friend WithEvents ChkInvDate As System.Windows.Forms.CheckBox
    Friend WithEvents ChkInvNo As System.Windows.Forms.CheckBox
    Friend WithEvents ChkVRemark As System.Windows.Forms.CheckBox
    Friend WithEvents LblRepDate As System.Windows.Forms.Label
    Friend WithEvents DtRep As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents PnlCustSlip As System.Windows.Forms.Panel
    Friend WithEvents ChkTotTax As System.Windows.Forms.CheckBox
    Friend WithEvents ChkTraNm As System.Windows.Forms.CheckBox
    Friend WithEvents ChkLRDate As System.Windows.Forms.CheckBox
    Friend WithEvents ChkGoodsAmt As System.Windows.Forms.CheckBox
    Friend WithEvents ChkSDate As System.Windows.Forms.CheckBox
    Friend WithEvents ChkLRNo As System.Windows.Forms.CheckBox
    Friend WithEvents ChkTotCharge As System.Windows.Forms.CheckBox
    Friend WithEvents PnlCustDue As System.Windows.Forms.Panel
    Friend WithEvents ChkDuedaysInv As System.Windows.Forms.CheckBox
    Friend WithEvents ChkTermdays As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDuedate As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDuedaysRep As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPartyAddr As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCompAddrHdr As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
End Namespace
