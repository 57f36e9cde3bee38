Namespace App
Partial Class ReportForm2
    Inherits System.Windows.Forms.Form

    Friend WithEvents hSearchTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents hCountLabel As System.Windows.Forms.Label
    Friend WithEvents accLabel As System.Windows.Forms.Label
    Friend WithEvents label32 As System.Windows.Forms.Label
    Friend WithEvents helpGrid As System.Windows.Forms.DataGridView
    Friend WithEvents unitCombo As System.Windows.Forms.ComboBox
    Friend WithEvents appl65RateLabel As System.Windows.Forms.Label
    Friend WithEvents diffRateCombo As System.Windows.Forms.ComboBox
    Friend WithEvents ewbDetailButton As myGTOOL.Tools.MyButton
    Friend WithEvents printEwbButton As myGTOOL.Tools.MyButton
    Friend WithEvents webCntrPanel As System.Windows.Forms.Panel
    Friend WithEvents clrModifyButton As myGTOOL.Tools.MyButton
    Friend WithEvents clrDeleteButton As myGTOOL.Tools.MyButton
    Friend WithEvents tpTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents webPendingButton As myGTOOL.Tools.MyButton
    Friend WithEvents clrPendingButton As myGTOOL.Tools.MyButton
    Friend WithEvents clrRejectButton As myGTOOL.Tools.MyButton
    Friend WithEvents clrAcceptButton As myGTOOL.Tools.MyButton
    Friend WithEvents tdTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents tmTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents trTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents taTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents webAllCheck As System.Windows.Forms.CheckBox
    Friend WithEvents webModifyButton As myGTOOL.Tools.MyButton
    Friend WithEvents webAcceptButton As myGTOOL.Tools.MyButton
    Friend WithEvents webRejectButton As myGTOOL.Tools.MyButton
    Friend WithEvents webDeleteButton As myGTOOL.Tools.MyButton
    Friend WithEvents uReceiverButton As myGTOOL.Tools.MyButton
    Friend WithEvents invAllButton As myGTOOL.Tools.MyButton
    Friend WithEvents eTaxpayerButton As myGTOOL.Tools.MyButton
    Friend WithEvents uTaxpayerButton As myGTOOL.Tools.MyButton
    Friend WithEvents label27 As System.Windows.Forms.Label
    Friend WithEvents webActionCombo As System.Windows.Forms.ComboBox
    Friend WithEvents teTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents tuTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents clrErrorButton As myGTOOL.Tools.MyButton
    Friend WithEvents clrUploadButton As myGTOOL.Tools.MyButton
    Friend WithEvents invErrorButton As myGTOOL.Tools.MyButton
    Friend WithEvents invUploadButton As myGTOOL.Tools.MyButton
    Friend WithEvents generateJsonButton As myGTOOL.Tools.MyButton
    Friend WithEvents monthCombo As System.Windows.Forms.ComboBox
    Friend WithEvents cMonthLabel As System.Windows.Forms.Label
End Class
End Namespace
