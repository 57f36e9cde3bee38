Namespace ValriLio
    Partial Class GSTR2B
        Inherits System.Windows.Forms.Form

        Friend WithEvents BtnHelpDlt As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents btnHelpAddMore As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents btnHelpModifyMore As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents TxtPartyHelp As System.Windows.Forms.TextBox
        Friend WithEvents lblPartyHelp As System.Windows.Forms.Label
        Friend WithEvents CmbPos As System.Windows.Forms.ComboBox
        Friend WithEvents cmbCDType As System.Windows.Forms.ComboBox
        Friend WithEvents LblCDType As System.Windows.Forms.Label
        Friend WithEvents CmbGSTRate As System.Windows.Forms.ComboBox
        Friend WithEvents LblGSTRate As System.Windows.Forms.Label
        Friend WithEvents LblPos As System.Windows.Forms.Label
        Friend WithEvents CmbRevCharge As System.Windows.Forms.ComboBox
        Friend WithEvents LblRevcharge As System.Windows.Forms.Label
        Friend WithEvents CmbCategory As System.Windows.Forms.ComboBox
        Friend WithEvents lblCategory As System.Windows.Forms.Label
        Friend WithEvents CmbITC As System.Windows.Forms.ComboBox
        Friend WithEvents LblITC As System.Windows.Forms.Label
        Friend WithEvents CmbAmend As System.Windows.Forms.ComboBox
        Friend WithEvents Lblamend As System.Windows.Forms.Label
        Friend WithEvents BtnMatchdata As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents BtnExport As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents btnImportGSTR2B As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents PnlExport As System.Windows.Forms.Panel
        Friend WithEvents PnlFlag As System.Windows.Forms.Panel
        Friend WithEvents MRdBoth As System.Windows.Forms.RadioButton
        Friend WithEvents MRdMatched As System.Windows.Forms.RadioButton
        Friend WithEvents MRdPending As System.Windows.Forms.RadioButton
        Friend WithEvents Label6 As System.Windows.Forms.Label
        Friend WithEvents BtnExportClose As System.Windows.Forms.Button
        Friend WithEvents BtnExpProceed As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents PnlPeriod As System.Windows.Forms.Panel
        Friend WithEvents PTRdBoth As System.Windows.Forms.RadioButton
        Friend WithEvents PTRdPrevmonth As System.Windows.Forms.RadioButton
        Friend WithEvents PTRdCurmonth As System.Windows.Forms.RadioButton
        Friend WithEvents PnlFormType As System.Windows.Forms.Panel
        Friend WithEvents FTRdBoth As System.Windows.Forms.RadioButton
        Friend WithEvents FTRdGSTR2B As System.Windows.Forms.RadioButton
        Friend WithEvents FTRdGSTR2A As System.Windows.Forms.RadioButton
        Friend WithEvents Label5 As System.Windows.Forms.Label
        Friend WithEvents PnlType As System.Windows.Forms.Panel
        Friend WithEvents TRdBoth As System.Windows.Forms.RadioButton
        Friend WithEvents TRdCDN As System.Windows.Forms.RadioButton
        Friend WithEvents TRdB2B As System.Windows.Forms.RadioButton
        Friend WithEvents Label4 As System.Windows.Forms.Label
        Friend WithEvents Label3 As System.Windows.Forms.Label
        Friend WithEvents Label2 As System.Windows.Forms.Label
        Friend WithEvents CmbPM As System.Windows.Forms.ComboBox
        Friend WithEvents LblPM As System.Windows.Forms.Label
        Friend WithEvents btnDownloadGSTR2BExcel As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents MyButton1 As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents lblCopyPath As System.Windows.Forms.Label
        Friend WithEvents lblDefDPath As System.Windows.Forms.Label
        Friend WithEvents pnl2ANew As System.Windows.Forms.Panel
        Friend WithEvents Btn2ATCS As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents Btn2ATDSA As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents Btn2ATDS As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents Btn2ABack As mySWTOOL.melraRel.MyButton.StylishButton
    End Class
End Namespace
