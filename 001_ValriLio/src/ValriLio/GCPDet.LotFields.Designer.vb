Imports System.Windows.Forms
Namespace ValriLio
Partial Class GCPDet
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtQ8 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ7 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ6 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblGQ10 As System.Windows.Forms.Label
    Friend WithEvents LblGQ9 As System.Windows.Forms.Label
    Friend WithEvents LblGQ8 As System.Windows.Forms.Label
    Friend WithEvents LblGQ7 As System.Windows.Forms.Label
    Friend WithEvents LblGQ6 As System.Windows.Forms.Label
    Friend WithEvents LblGQ5 As System.Windows.Forms.Label
    Friend WithEvents LblGQ4 As System.Windows.Forms.Label
    Friend WithEvents LblGQ3 As System.Windows.Forms.Label
    Friend WithEvents LblGQ2 As System.Windows.Forms.Label
    Friend WithEvents LblGQ1 As System.Windows.Forms.Label
    Friend WithEvents PnlQDet As System.Windows.Forms.Panel
    Friend WithEvents BtnQdetBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblLotTitle As System.Windows.Forms.Label
    Friend WithEvents PnlLotGrid As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents TxtTotLQty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents BtnLNew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtLSearch As System.Windows.Forms.TextBox
    Friend WithEvents BtnQRem As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DgLotDet As System.Windows.Forms.DataGridView
    Friend WithEvents DgLDesc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLQClr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLQBal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgLText1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLText2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLText3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLNum1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLGSrno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLPLINK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLSrno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtnLMod As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlLEntry As System.Windows.Forms.Panel
    Friend WithEvents LblLDate As System.Windows.Forms.Label
    Friend WithEvents DtLDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents BtnLSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblLNum1 As System.Windows.Forms.Label
    Friend WithEvents lblLotPrompt As System.Windows.Forms.Label
    Friend WithEvents TxtLNum1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtLText3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtLQty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblLText3 As System.Windows.Forms.Label
    Friend WithEvents LblLQty As System.Windows.Forms.Label
    Friend WithEvents TxtLText2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblLText1 As System.Windows.Forms.Label
    Friend WithEvents LblLText2 As System.Windows.Forms.Label
    Friend WithEvents TxtLText1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtLPurcDet As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtLDesc As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnLotDet As mySWTOOL.melraRel.MyButton.StylishButton

End Class
End Namespace
