Namespace App
Partial Class EntryForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnClrRecty As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnrefBal As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnUGST As Button
    Friend WithEvents btnUAGst As Button
    Friend WithEvents BtnPrintChq As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTDSChalMsg As Label
    Friend WithEvents btnUGST20 As Button
    Friend WithEvents btnUAcc20 As Button
    Friend WithEvents btnUGST21 As Button
    Friend WithEvents btnUAcc201 As Button
    Friend WithEvents txtBanke As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents lblBanke As Label
    Friend WithEvents chkGCLR As CheckBox
    Friend WithEvents Button9 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents btnRefreshType As Button
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents DgRCFLAG As DataGridViewCheckBoxColumn
    Friend WithEvents DgNeedtoCheck As DataGridViewTextBoxColumn
    Friend WithEvents colOffClr As DataGridViewTextBoxColumn
    Friend WithEvents colValClr As DataGridViewTextBoxColumn
    Friend WithEvents colGSTClr As DataGridViewTextBoxColumn
    Friend WithEvents DgNotUpdt As DataGridViewTextBoxColumn
    Friend WithEvents DgBillNo As DataGridViewTextBoxColumn
    Friend WithEvents DDgDate As DataGridViewTextBoxColumn
    Friend WithEvents DgDATE As DataGridViewTextBoxColumn
    Friend WithEvents DgCHQNO As DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYNM As DataGridViewTextBoxColumn
    Friend WithEvents DgPAMOUNT As DataGridViewTextBoxColumn
    Friend WithEvents DgAMOUNT As DataGridViewTextBoxColumn
    Friend WithEvents DDgRCDATE As DataGridViewTextBoxColumn
    Friend WithEvents DgRCDATE As DataGridViewTextBoxColumn
    Friend WithEvents DgSLIPNO As DataGridViewTextBoxColumn
    Friend WithEvents DgInvClr As DataGridViewTextBoxColumn
    Friend WithEvents PAYMNTYPE As DataGridViewTextBoxColumn
    Friend WithEvents RECEIVEDBY As DataGridViewTextBoxColumn
    Friend WithEvents DDgADATE As DataGridViewTextBoxColumn
    Friend WithEvents DgADATE As DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYPTY As DataGridViewTextBoxColumn
    Friend WithEvents DgRcptNo1 As DataGridViewTextBoxColumn
    Friend WithEvents DgExecNm As DataGridViewTextBoxColumn
    Friend WithEvents DgCHQTYPEStr As DataGridViewTextBoxColumn
    Friend WithEvents DgOBANK As DataGridViewTextBoxColumn
    Friend WithEvents DgOCITY As DataGridViewTextBoxColumn
    Friend WithEvents DgREMARK As DataGridViewTextBoxColumn
    Friend WithEvents colPayRemark As DataGridViewTextBoxColumn
    Friend WithEvents DgSRNO As DataGridViewTextBoxColumn
    Friend WithEvents DgTYPE As DataGridViewTextBoxColumn
    Friend WithEvents DgCHQTYPE As DataGridViewTextBoxColumn
    Friend WithEvents DgIBankID As DataGridViewTextBoxColumn
    Friend WithEvents DgIBank As DataGridViewTextBoxColumn
End Class
End Namespace
