Namespace ValriLio
Partial Class eInvoice
    Inherits System.Windows.Forms.Form

    Friend WithEvents BtnImportBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label6 As Label
    Friend WithEvents BtnPrint As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlParty As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents btnAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnFilter As Button
    Friend WithEvents BtnPartyBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtMSearch As TextBox
    Friend WithEvents Label50 As Label
    Friend WithEvents DgPartyH As DataGridView
    Friend WithEvents PnlPrint As Panel
    Friend WithEvents BtnBrowsePrint As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtPrintFileName As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label4 As Label
    Friend WithEvents BtnPrintM As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnPrintBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label7 As Label
    Friend WithEvents TxtAParty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnAParty As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label8 As Label
    Friend WithEvents lblCnt As Label
    Friend WithEvents btnProceed As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DgPMark As DataGridViewCheckBoxColumn
    Friend WithEvents DgPName As DataGridViewTextBoxColumn
    Friend WithEvents DgPGstNoH As DataGridViewTextBoxColumn
    Friend WithEvents DgPCLBAL As DataGridViewTextBoxColumn
    Friend WithEvents DgPArea As DataGridViewTextBoxColumn
    Friend WithEvents DgPTypeStr As DataGridViewTextBoxColumn
    Friend WithEvents DgPType As DataGridViewTextBoxColumn
    Friend WithEvents DgPCity As DataGridViewTextBoxColumn
    Friend WithEvents DgPSrNo As DataGridViewTextBoxColumn
    Friend WithEvents TxtSIGNQRCD As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label9 As Label
    Friend WithEvents TxtAckNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label10 As Label
    Friend WithEvents TxtIRNDate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label11 As Label
    Friend WithEvents CboCanRsn As ComboBox
    Friend WithEvents btnPrintInvoice As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label12 As Label
    Friend WithEvents btnShowColor As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblQrCode As Label
    Friend WithEvents pnlQRCode As Panel
    Friend WithEvents btnQrCodeExit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label13 As Label
    Friend WithEvents lblBARCode As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents btnDirecteInvoice As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblBulkPrompt As Label
    Friend WithEvents btnDirectCancel As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnQuickIRNInfo As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents txtCANdate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label15 As Label
    Friend WithEvents chkeWayBill As CheckBox
    Friend WithEvents LblTODate As Label
    Friend WithEvents DtFrom As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents DtTo As mySWTOOL.melraRel.Mydate1.MyDate
End Class
End Namespace
