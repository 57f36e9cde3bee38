Namespace Reports
Partial Class DbEntryForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents DgGoodsH As System.Windows.Forms.DataGridView
    Friend WithEvents DgGdMark As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DgHGName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHGCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHGstRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHCessRt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHGTypeStr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DetailColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHGType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHUType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHGSrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SearchBox As System.Windows.Forms.TextBox
    Friend WithEvents BtnGFilter As System.Windows.Forms.Button
    Friend WithEvents AllButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents AllCheck As System.Windows.Forms.CheckBox
    Friend WithEvents BackButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents GoodsNameBox As System.Windows.Forms.TextBox
    Friend WithEvents BtnGoodsHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents GoodsPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents ChkOrdQtyDet As System.Windows.Forms.CheckBox
End Class
End Namespace
