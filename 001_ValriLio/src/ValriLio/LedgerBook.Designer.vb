Namespace ValriLio
Partial Class LedgerBook
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents MyPnlDGrdLst1 As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents LblBANK As System.Windows.Forms.Label
    Friend WithEvents BtnProceed As System.Windows.Forms.Button
    Friend WithEvents PnlGrid As System.Windows.Forms.Panel
    Friend WithEvents DgDebit As System.Windows.Forms.DataGridView
    Friend WithEvents DgCredit As System.Windows.Forms.DataGridView
    Friend WithEvents LblCredit As System.Windows.Forms.Label
    Friend WithEvents LblDebit As System.Windows.Forms.Label
    Friend WithEvents BtnBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnPrevDate As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnNextDate As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DtDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LblRemark As System.Windows.Forms.Label
    Friend WithEvents LblRefNo As System.Windows.Forms.Label
    Friend WithEvents LblAccName As System.Windows.Forms.Label
    Friend WithEvents LblTotCr As System.Windows.Forms.Label
    Friend WithEvents LblBalCF As System.Windows.Forms.Label
    Friend WithEvents LblTotDB As System.Windows.Forms.Label
    Friend WithEvents PnlButtons As System.Windows.Forms.Panel
    Friend WithEvents btnExcel As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnJV As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RdBal As System.Windows.Forms.RadioButton
    Friend WithEvents RdSTD As System.Windows.Forms.RadioButton
    Friend WithEvents btnDtProceed As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSearch1 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtSearch As System.Windows.Forms.TextBox
    Friend WithEvents btnGroupLedger As System.Windows.Forms.Button
    Friend WithEvents DDgCrAcDt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCrAcNm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCrAcAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCrNickNm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCrAcType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCrRefNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCrRemark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCrAcId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCrAcDt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DDgDbAcDt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDbAcNm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDbAcAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDbNickNm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDbAcType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDbRefNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDbRemark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDbAcId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDbAcDt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDbLINK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCrLINK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PnlParty As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents CmbPCate As System.Windows.Forms.ComboBox
    Friend WithEvents BtnPartyBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtMSearch As System.Windows.Forms.TextBox
End Class
End Namespace
