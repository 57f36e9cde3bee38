' Declares, as one part of a partial Windows Forms class, the controls of a form and its state
' fields. The form is built around a data grid with description, quantity, cleared and balance
' columns. It also has an entry panel of text, number and date boxes with new, modify and save
' buttons. A set of integer, string and boolean fields keeps form state, and any method in the
' class can read and change them.
Imports mySWTOOL.melraRel

Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GOpGoods
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any method of the class handle these controls' events through a Handles
    ''' clause. Friend makes each control reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents LblLotTitle As Label
    Friend WithEvents PnlLotGrid As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents Label143 As Label
    Friend WithEvents TxtTotLQty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label144 As Label
    Friend WithEvents BtnLNew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtLSearch As TextBox
    Friend WithEvents BtnQRem As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DgLotDet As DataGridView
    Friend WithEvents DgLDesc As DataGridViewTextBoxColumn
    Friend WithEvents DgLQty As DataGridViewTextBoxColumn
    Friend WithEvents DgLQClr As DataGridViewTextBoxColumn
    Friend WithEvents DgLQBal As DataGridViewTextBoxColumn
    Friend WithEvents dgLText1 As DataGridViewTextBoxColumn
    Friend WithEvents DgLText2 As DataGridViewTextBoxColumn
    Friend WithEvents DgLText3 As DataGridViewTextBoxColumn
    Friend WithEvents DgLNum1 As DataGridViewTextBoxColumn
    Friend WithEvents DgLGSrno As DataGridViewTextBoxColumn
    Friend WithEvents DgLDate As DataGridViewTextBoxColumn
    Friend WithEvents DgLPLINK As DataGridViewTextBoxColumn
    Friend WithEvents DgLSrno As DataGridViewTextBoxColumn
    Friend WithEvents BtnLMod As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlLEntry As Panel
    Friend WithEvents LblLDate As Label
    Friend WithEvents DtLDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents BtnLSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblLNum1 As Label
    Friend WithEvents lblLotPrompt As Label
    Friend WithEvents TxtLNum1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtLText3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtLQty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblLText3 As Label
    Friend WithEvents LblLQty As Label
    Friend WithEvents TxtLText2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblLText1 As Label
    Friend WithEvents LblLText2 As Label
    Friend WithEvents TxtLText1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtLPurcDet As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtLDesc As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnLotDet As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DtDateCol As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents TxtCh3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblCh3 As Label
    Friend WithEvents LblCh2 As Label
    Friend WithEvents TxtCh2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblTotAmt As Label
    Friend WithEvents Label155 As Label
    Friend WithEvents lblGCount As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents TxtGroup As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents LblGroup As Label

    ''' <summary>
    ''' These two Public fields can be set by any caller holding a form instance, for example before
    ''' the form is shown. Both are False on a new instance.
    ''' </summary>
    Public GarmFlag As Boolean
    Public IsButtFlag As Boolean
    ''' <summary>
    ''' A Dim at class level declares a Private field. The integers start at 0 and the string at
    ''' Nothing until code assigns them.
    ''' </summary>
    Dim Gcmdstr As String
    Dim GDetTabID As Integer
    ''' <summary>
    ''' GModifyFlag and LModifyFlag are separate booleans, so one can be set while the other stays
    ''' False.
    ''' </summary>
    Private GModifyFlag As Boolean
    Dim GFlag As Integer
    Dim GType As Integer
    Dim GoodsID As Integer
    Dim Growid As Integer
    Dim Gcolid As Integer
    Dim GroupId As Integer
    Private LModifyFlag As Boolean

End Class
End Namespace
