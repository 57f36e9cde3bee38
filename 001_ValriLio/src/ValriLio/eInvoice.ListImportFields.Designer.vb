Imports mySWTOOL.melraRel

Namespace ValriLio
Partial Class eInvoice
    Inherits System.Windows.Forms.Form

    Friend WithEvents BtneInvoiceCan As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtneInvoice As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents Pnlgrid As MyPnlDGrdLst
    Friend WithEvents BtnCrNote As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnDbNote As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnTaxInv As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents chkAll As System.Windows.Forms.CheckBox
    Friend WithEvents BtnIRNDet As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlIRNDet As System.Windows.Forms.Panel
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents BtnIRNDetSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnIRNDetBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents TxtIRN As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DtIRN As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label184 As System.Windows.Forms.Label
    Friend WithEvents TxtSearch As System.Windows.Forms.TextBox
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    Friend WithEvents BtnCancelInvDet As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlCancelInv As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnCancelInvSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnCancelInvBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtCanRem As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkUploaded As System.Windows.Forms.CheckBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents cboFUploaded As System.Windows.Forms.ComboBox
    Friend WithEvents cboFSelected As System.Windows.Forms.ComboBox
    Friend WithEvents BtnResetUploaded As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnSetUploaded As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents CboFBType As System.Windows.Forms.ComboBox
    Friend WithEvents CboFInvType As System.Windows.Forms.ComboBox
    Friend WithEvents CboFExFormat As System.Windows.Forms.ComboBox
    Friend WithEvents CboFPState As System.Windows.Forms.ComboBox
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents CboMonth As System.Windows.Forms.ComboBox
    Friend WithEvents LblFExFormat As System.Windows.Forms.Label
    Friend WithEvents LblFInvType As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents RdASelParty As System.Windows.Forms.RadioButton
    Friend WithEvents RdAAllParty As System.Windows.Forms.RadioButton
    Friend WithEvents BtnImport As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlImport As System.Windows.Forms.Panel
    Friend WithEvents BtnBrowse As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtImpPath As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BtnImportM As mySWTOOL.melraRel.MyButton.StylishButton
End Class
End Namespace
