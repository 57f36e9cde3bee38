Namespace App
    Partial Public Class EntryForm
        Inherits System.Windows.Forms.Form

        Friend WithEvents Label76 As System.Windows.Forms.Label
        Friend WithEvents TxtTotAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents Label77 As System.Windows.Forms.Label
        Friend WithEvents TxtTotAmtClr As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents PnlMNew As System.Windows.Forms.Panel
        Friend WithEvents BtnMEMod As System.Windows.Forms.Button
        Friend WithEvents BtnMENew As System.Windows.Forms.Button
        Friend WithEvents BtnMERem As System.Windows.Forms.Button
        Friend WithEvents BtnMEBack As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents Label79 As System.Windows.Forms.Label
        Friend WithEvents LblTotal As System.Windows.Forms.Label
        Friend WithEvents BtnMESave As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents DgNew As System.Windows.Forms.DataGridView
        Friend WithEvents PnlParty As mySWTOOL.melraRel.PanelGridList
        Friend WithEvents DgParty As System.Windows.Forms.DataGridView
        Friend WithEvents BtnPartyBack As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents TxtMSearch As System.Windows.Forms.TextBox
        Friend WithEvents Label80 As System.Windows.Forms.Label
        Friend WithEvents BtnPNew As System.Windows.Forms.Button
        Friend WithEvents BtnPMod As System.Windows.Forms.Button
        Friend WithEvents btnMultiEntry As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents cmbPcat As System.Windows.Forms.ComboBox
        Friend WithEvents DgPlaceHelp As System.Windows.Forms.DataGridView
        Friend WithEvents DgCPlace As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DgGTypeHelp As System.Windows.Forms.DataGridView
        Friend WithEvents DgGTypeStr As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents btnMMod As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents CboPType As System.Windows.Forms.ComboBox
        Friend WithEvents LblTYPE As System.Windows.Forms.Label
        Friend WithEvents CboFBTYPE As System.Windows.Forms.ComboBox
        Friend WithEvents Label78 As System.Windows.Forms.Label
        Friend WithEvents CboFEXType As System.Windows.Forms.ComboBox
        Friend WithEvents Label74 As System.Windows.Forms.Label
        Friend WithEvents txtTotCnt As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents lblCnt As System.Windows.Forms.Label
        Friend WithEvents DgNDate As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DgNChqNo As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DgNParty As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DgNAmt As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DgNOBank As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DgNOBranch As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DgNRem As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DgNGType As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DgNPlace As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DgNPType As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DgNPTypeStr As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DgNPartyId As System.Windows.Forms.DataGridViewTextBoxColumn

    End Class
End Namespace
