Namespace ValriLio
Partial Class GEnvelope
    Inherits System.Windows.Forms.Form

    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PnlCustSup As System.Windows.Forms.Panel
    Friend WithEvents ChkcsEmail As System.Windows.Forms.CheckBox
    Friend WithEvents ChkcsPhone As System.Windows.Forms.CheckBox
    Friend WithEvents ChkcsVendorid As System.Windows.Forms.CheckBox
    Friend WithEvents ChkcsCPer As System.Windows.Forms.CheckBox
    Friend WithEvents ChkcsMobno As System.Windows.Forms.CheckBox
    Friend WithEvents ChkcsName As System.Windows.Forms.CheckBox
    Friend WithEvents ChkcsAdd1 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkcsGSTNo As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents OptManual As System.Windows.Forms.RadioButton
    Friend WithEvents OptSupplier As System.Windows.Forms.RadioButton
    Friend WithEvents OptCust As System.Windows.Forms.RadioButton
    Friend WithEvents BtnPrint As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents CboFormat As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtManual As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    Friend WithEvents chkSelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents BtnSaveSetup As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlMain As System.Windows.Forms.Panel
    Friend WithEvents DgSel As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DgPARTYNM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGSTNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGREGTYPE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgArea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgState As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSRNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PnlUsr As System.Windows.Forms.Panel
    Friend WithEvents PnlUEnt As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents CboUOther As System.Windows.Forms.ComboBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents TxtUFormNm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnUEntBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnUSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents TxtUDescr As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PnlUGrd As System.Windows.Forms.Panel
    Friend WithEvents BtnBHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnUMod As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnUNew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnUDel As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnUView As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DgUForm As System.Windows.Forms.DataGridView
    Friend WithEvents DgFormNm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDesc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgFileNm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCopyFrom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDSrno As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
