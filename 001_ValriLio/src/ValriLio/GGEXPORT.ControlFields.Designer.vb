Namespace ValriLio
    Partial Class GGEXPORT
        Inherits System.Windows.Forms.Form

        Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents LblTitle As Label
        Friend WithEvents PnlView As Panel
        Friend WithEvents btnFileLoc As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents LblFileDate As Label
        Friend WithEvents Label1 As Label
        Friend WithEvents LblFileNm As Label
        Friend WithEvents BtnViewFile As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents ChkAll As CheckBox
        Friend WithEvents Chkexp As CheckBox
        Friend WithEvents Chkb2b As CheckBox
        Friend WithEvents Chkb2cl As CheckBox
        Friend WithEvents Chkb2cs As CheckBox
        Friend WithEvents Chkexmp As CheckBox
        Friend WithEvents ChkHSN As CheckBox
        Friend WithEvents ChkAT As CheckBox
        Friend WithEvents ChkDoc As CheckBox
        Friend WithEvents Chkcdr As CheckBox
        Friend WithEvents Chkcdur As CheckBox
        Friend WithEvents Panel2 As Panel
        Friend WithEvents RdCSV As RadioButton
        Friend WithEvents RdExcel As RadioButton
        Friend WithEvents BtnImport As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents Label2 As Label
        Friend WithEvents Label3 As Label
        Friend WithEvents Label4 As Label
        Friend WithEvents pnlGST1 As Panel
        Friend WithEvents Label5 As Label
        Friend WithEvents chkPreINV As CheckBox
        Friend WithEvents btnPrint As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents PnlGST2 As Panel
        Friend WithEvents BtnExport2 As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents ChkImpg2 As CheckBox
        Friend WithEvents Chkcdr2 As CheckBox
        Friend WithEvents Chkcdur2 As CheckBox
        Friend WithEvents ChkAT2 As CheckBox
        Friend WithEvents Chkexmp2 As CheckBox
        Friend WithEvents ChkHSN2 As CheckBox
        Friend WithEvents ChkAll2 As CheckBox
        Friend WithEvents ChkImps2 As CheckBox
        Friend WithEvents Chkb2b2 As CheckBox
        Friend WithEvents Chkb2bur2 As CheckBox
        Friend WithEvents Panel3 As Panel
        Friend WithEvents LblTODate As Label
        Friend WithEvents RdPeriod As RadioButton
        Friend WithEvents RdAnnaul As RadioButton
        Friend WithEvents CboQrt As ComboBox
        Friend WithEvents CboMonth As ComboBox
        Friend WithEvents RdQtr As RadioButton
    End Class
End Namespace
