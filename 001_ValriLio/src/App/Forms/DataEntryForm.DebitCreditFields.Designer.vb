Namespace App.Forms
Partial Class DataEntryForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents btnExit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlMainGrid As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents lblBank As System.Windows.Forms.Label
    Friend WithEvents btnProceed As System.Windows.Forms.Button
    Friend WithEvents pnlGrid As System.Windows.Forms.Panel
    Friend WithEvents dgDebit As System.Windows.Forms.DataGridView
    Friend WithEvents dgCredit As System.Windows.Forms.DataGridView
    Friend WithEvents lblCredit As System.Windows.Forms.Label
    Friend WithEvents lblDebit As System.Windows.Forms.Label
    Friend WithEvents btnBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnPrevDate As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnNextDate As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents dtDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents label5 As System.Windows.Forms.Label
    Friend WithEvents label4 As System.Windows.Forms.Label
    Friend WithEvents label3 As System.Windows.Forms.Label
    Friend WithEvents lblRemark As System.Windows.Forms.Label
    Friend WithEvents lblRefNo As System.Windows.Forms.Label
    Friend WithEvents lblAccName As System.Windows.Forms.Label
    Friend WithEvents lblTotalCredit As System.Windows.Forms.Label
    Friend WithEvents lblTotalDebit As System.Windows.Forms.Label
    Friend WithEvents lblBalance As System.Windows.Forms.Label
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents btnExcel As System.Windows.Forms.Button
    Friend WithEvents btnSettings As System.Windows.Forms.Button
    Friend WithEvents btnAbout As System.Windows.Forms.Button
    Friend WithEvents pnlDate As System.Windows.Forms.Panel
    Friend WithEvents rdoBalance As System.Windows.Forms.RadioButton
    Friend WithEvents rdoAll As System.Windows.Forms.RadioButton
    Friend WithEvents btnDtProceed As System.Windows.Forms.Button
    Friend WithEvents lblSearchCredit As System.Windows.Forms.Label
    Friend WithEvents txtSearchCredit As System.Windows.Forms.TextBox
    Friend WithEvents lblSearchDebit As System.Windows.Forms.Label
    Friend WithEvents txtSearchDebit As System.Windows.Forms.TextBox
    Friend WithEvents btnToggleColumns As System.Windows.Forms.Button
    Friend WithEvents colCreditNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCreditAccountName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCreditNickName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCreditAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCreditBalance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCreditRemark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCreditRefNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCreditAccountId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCreditAcDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDebitAccountId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDebitAccountName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDebitAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDebitNickName As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region
End Class
End Namespace
