' Declares the controls of a Windows Forms entry screen as Friend WithEvents fields, so any code
' in the same assembly can reach them and Handles clauses can bind to their events. The controls
' form two areas. A goods area has a grid with search, print, query, new, modify and remove
' buttons, and an entry panel with date, goods, quantity, rate and total boxes. Beside it sit ten
' numbered quantity boxes with their labels. A lot area has its own grid, buttons and entry
' fields. No control is created here, so each field stays Nothing until a control is assigned to
' it.
Namespace DataEntry
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DataEntryForm2
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Fields declared WithEvents let Handles clauses hook their events, and those handlers follow
    ''' the field. Assigning a different control to one of these fields detaches the handlers from
    ''' the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    ''' <summary>
    ''' The field's declared type decides which events a Handles clause can name. Changing btn_exit
    ''' to another control class breaks any handler that names an event the new class lacks.
    ''' </summary>
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' PnlGoodGrid has the same type, MyPnlDGrdLst, as PnlLotGrid, so code written against that
    ''' type can serve either panel.
    ''' </summary>
    Friend WithEvents PnlGoodGrid As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents BtnGPrnt As System.Windows.Forms.Button
    Friend WithEvents TxtGSearch As System.Windows.Forms.TextBox
    ''' <summary>
    ''' DgGoodsDet is the goods grid itself. The DgG-prefixed column fields below are separate
    ''' objects, and a name such as DgGGOODS refers to a column, not to this grid.
    ''' </summary>
    Friend WithEvents DgGoodsDet As System.Windows.Forms.DataGridView
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents BtnGNew As System.Windows.Forms.Button
    Friend WithEvents BtnGMod As System.Windows.Forms.Button
    Friend WithEvents BtnGRem As System.Windows.Forms.Button
    Friend WithEvents PnlGoodEntry As mySWTOOL.melraRel.MyPnlEntry
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LblQTY As System.Windows.Forms.Label
    ''' <summary>
    ''' TxtQTY, TxtRATE and TxtGTOTAL have the same MyTextbox type as the numbered quantity boxes,
    ''' so they share whatever events that type exposes.
    ''' </summary>
    Friend WithEvents TxtQTY As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtRATE As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnGSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnGBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents BtnGQry As System.Windows.Forms.Button
    Friend WithEvents DtGDate As mySWTOOL.melraRel.Mydate1.MyDate
    ''' <summary>
    ''' TxtGoods, TxtLPurcDet and TxtGroup are the only fields of type MyHelpBox. Handlers written
    ''' for one of them can only name events that exist on that type.
    ''' </summary>
    Friend WithEvents TxtGoods As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents LblNewMod As System.Windows.Forms.Label
    Friend WithEvents TxtGTOTAL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' Each grid column needs its own field so that code can refer to that column by name.
    ''' </summary>
    Friend WithEvents DgGDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' DDgGDATE differs from DgGDATE only by a leading D. They are two distinct column objects, and
    ''' mixing them up compiles without complaint but addresses the wrong column.
    ''' </summary>
    Friend WithEvents DDgGDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGNAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgQTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgRATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGTOTAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGGOODS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGSRNO As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' RdRate and RdValue exclude each other only when they share the same parent container,
    ''' because WinForms groups radio buttons by parent.
    ''' </summary>
    Friend WithEvents RdRate As System.Windows.Forms.RadioButton
    Friend WithEvents RdValue As System.Windows.Forms.RadioButton
    Friend WithEvents PnlGarm As System.Windows.Forms.Panel
    ''' <summary>
    ''' The size boxes are declared from TxtQ10 down to TxtQ1. Declaration order has no effect at
    ''' run time, because screen position and tab order come from properties set on each control.
    ''' </summary>
    Friend WithEvents TxtQ10 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ9 As mySWTOOL.melraRel.myTextbox1.MyTextbox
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
    ''' <summary>
    ''' PnlQDet and BtnQdetBack hold no relation to the numbered quantity boxes anywhere in this
    ''' code, so none should be assumed from the names.
    ''' </summary>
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
    ''' <summary>
    ''' DgLotDet's column fields, such as DgLQty and DgLDate, are easily confused with the text
    ''' boxes TxtLQty and DtLDate. The first are grid columns, the second are entry controls.
    ''' </summary>
    Friend WithEvents DgLotDet As System.Windows.Forms.DataGridView
    Friend WithEvents DgLDesc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLQClr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLQBal As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' dgLText1 starts with a lowercase d, but Visual Basic identifiers ignore case. DgLText1
    ''' therefore names the same field, and declaring a second field under that spelling would
    ''' clash.
    ''' </summary>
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
    ''' <summary>
    ''' DtLDate is the lot entry's date control, while DgLDate is the matching grid column. Code
    ''' that copies values between the grid and the entry panel has to address each of them
    ''' separately.
    ''' </summary>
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
    ''' <summary>
    ''' DtDateCol is a MyDate control, not a DataGridViewTextBoxColumn, despite the Col in its name.
    ''' </summary>
    Friend WithEvents DtDateCol As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents TxtCh3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblCh3 As System.Windows.Forms.Label
    Friend WithEvents LblCh2 As System.Windows.Forms.Label
    Friend WithEvents TxtCh2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' lblTotAmt and lblGCount use a lowercase prefix. Case-insensitivity means they cannot coexist
    ''' with LblTotAmt or LblGCount.
    ''' </summary>
    Friend WithEvents lblTotAmt As System.Windows.Forms.Label
    Friend WithEvents Label155 As System.Windows.Forms.Label
    Friend WithEvents lblGCount As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtGroup As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    ''' <summary>
    ''' LblGroup and TxtGroup are declared last, but position and tab order still come only from the
    ''' properties set on each control.
    ''' </summary>
    Friend WithEvents LblGroup As System.Windows.Forms.Label

End Class
End Namespace
