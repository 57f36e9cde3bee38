Namespace ValriLio
Partial Class Party
    Inherits System.Windows.Forms.Form

    Friend WithEvents BtnCopyBackM As System.Windows.Forms.Button
    Friend WithEvents BtnShow As System.Windows.Forms.Button
    Friend WithEvents RdCmp As System.Windows.Forms.RadioButton
    Friend WithEvents RdMast As System.Windows.Forms.RadioButton
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents CboCmpList As System.Windows.Forms.ComboBox
    Friend WithEvents PnlCopyGrid As System.Windows.Forms.Panel
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents DgCopy As System.Windows.Forms.DataGridView
    Friend WithEvents BtnCopyBack As System.Windows.Forms.Button
    Friend WithEvents BtnCopySel As System.Windows.Forms.Button
    Friend WithEvents BtnCopy As System.Windows.Forms.Button
    Friend WithEvents BtnUpdt As System.Windows.Forms.Button
    Friend WithEvents PnlUpdt As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ChkTDS As System.Windows.Forms.CheckBox
    Friend WithEvents PnlTDS As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TxtMonTDS As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TxtOSect As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtSSect As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents ChkOTDS As System.Windows.Forms.CheckBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TxtTdsRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkSTDS As System.Windows.Forms.CheckBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents dgCMARK As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCSRNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TxtASFormat As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents btnCaps1stOnly As Button
    Friend WithEvents PnlFixAsset As Panel
    Friend WithEvents Label31 As Label
    Friend WithEvents cboRat As ComboBox
    Friend WithEvents cboBloAss As ComboBox
    Friend WithEvents Label263 As Label
    Friend WithEvents Label269 As Label
    Friend WithEvents btnMoreInfo As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label42 As Label
    Friend WithEvents CboState As ComboBox
    Friend WithEvents Label32 As Label
    Friend WithEvents LblCustId As Label
End Class
End Namespace
