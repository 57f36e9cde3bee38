Namespace Reports
Partial Class OptionsForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ChkBPay3 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCRec2 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCPay2 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBChq2 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBPay2 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCRec1 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCPay1 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBChq1 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBPay1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PnlPswd As System.Windows.Forms.Panel
    Friend WithEvents TxtPass As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
End Namespace
