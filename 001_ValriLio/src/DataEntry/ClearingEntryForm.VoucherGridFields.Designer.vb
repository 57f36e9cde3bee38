Namespace DataEntry
Partial Class ClearingEntryForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents label52 As Label
    Friend WithEvents label24 As Label
    Friend WithEvents label25 As Label
    Friend WithEvents txtIAmount As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents pnlClrVchrGrid As Panel
    Friend WithEvents btnpClrNew As Button
    Friend WithEvents btnpClrMod As Button
    Friend WithEvents btnpClrRem As Button
    Friend WithEvents btnBackpClrDetGrid As Button
    Friend WithEvents dgIPaid As DataGridView
    Friend WithEvents btnBClr As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlClrMain As Panel
    Friend WithEvents rdFully As RadioButton
    Friend WithEvents rdPartly As RadioButton
    Friend WithEvents rdPending As RadioButton
    Friend WithEvents lblStatus As Label
    Friend WithEvents txtPendingAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label81 As Label
    Friend WithEvents txtAgCommAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label80 As Label
    Friend WithEvents lblClrAmt As Label
    Friend WithEvents txtPClrAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents dgIDate As DataGridViewTextBoxColumn
    Friend WithEvents dgIAmount As DataGridViewTextBoxColumn
    Friend WithEvents dgIRemark As DataGridViewTextBoxColumn
    Friend WithEvents dgISrNo As DataGridViewTextBoxColumn
    Friend WithEvents dgISLink As DataGridViewTextBoxColumn
    Friend WithEvents dgIFlag As DataGridViewTextBoxColumn
    Friend WithEvents label26 As Label
    Friend WithEvents txtPAgDed As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label27 As Label
    Friend WithEvents panel1 As Panel
    Friend WithEvents txtTotRem As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label28 As Label
    Friend WithEvents txtFCustNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents label29 As Label
    Friend WithEvents txtFSupNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents label30 As Label
    Friend WithEvents btnPrnt As Button
    Friend WithEvents btnExit2 As Button
    Friend WithEvents btnQry As Button
    Friend WithEvents label41 As Label
    Friend WithEvents dgMark As DataGridViewCheckBoxColumn
    Friend WithEvents dgStatusStr As DataGridViewTextBoxColumn
    Friend WithEvents dgCDate As DataGridViewTextBoxColumn
    Friend WithEvents dgCVoucherNo As DataGridViewTextBoxColumn
    Friend WithEvents dgCSupNm As DataGridViewTextBoxColumn
    Friend WithEvents dgCCustNm As DataGridViewTextBoxColumn
    Friend WithEvents dgCRecAmt As DataGridViewTextBoxColumn
    Friend WithEvents dgTotDed As DataGridViewTextBoxColumn
    Friend WithEvents dgCInvAmt As DataGridViewTextBoxColumn
    Friend WithEvents dgCCLRAmt As DataGridViewTextBoxColumn
End Class
End Namespace
