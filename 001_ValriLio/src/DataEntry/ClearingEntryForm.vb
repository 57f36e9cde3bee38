' Declares the fields through which a Windows Forms entry form reaches its child controls. These
' are five plain panels, three PanelGridList containers, three DataGridViews, seven grid text
' columns, three combo boxes, a check box, two radio buttons, several buttons, and many labels and
' input boxes from the mySWTOOL.melraRel library. Every field is Friend, so code anywhere in the
' same assembly can read or replace these controls, not only the form itself. Each field stays
' Nothing until something assigns it. Any handler or member access before that point fails with a
' NullReferenceException.
Namespace DataEntry
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ClearingEntryForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets handler methods attach through Handles clauses. Assigning a new
    ''' object to any of these fields moves those handlers onto it and detaches them from the old
    ''' one.
    ''' </summary>
    Friend WithEvents pnlClrEntry As System.Windows.Forms.Panel
    ''' <summary>
    ''' Plain labels and input controls are declared with their exact types. A field's declared type
    ''' decides which members code can call on it without a cast, so changing a type here can break
    ''' every caller that uses members of the old type.
    ''' </summary>
    Friend WithEvents label11 As System.Windows.Forms.Label
    ''' <summary>
    ''' The designer rewrites these declarations when the form is saved, so hand edits to this list
    ''' can be lost.
    ''' </summary>
    Friend WithEvents txtCRemark As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label37 As System.Windows.Forms.Label
    Friend WithEvents btnBackClrDetEnt As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents txtCVoucherNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnClrDetSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents label57 As System.Windows.Forms.Label
    Friend WithEvents label35 As System.Windows.Forms.Label
    Friend WithEvents txtGoodsAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' txtCSupNm and txtCCustNm are typed MyHelpBox, unlike the MyTextbox fields around them. Code
    ''' that treats all of these boxes alike can reach only the members the two types have in
    ''' common, unless it casts.
    ''' </summary>
    Friend WithEvents txtCSupNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents dtCDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents txtCCustNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents label34 As System.Windows.Forms.Label
    Friend WithEvents label56 As System.Windows.Forms.Label
    Friend WithEvents pnlClrDetGrid As System.Windows.Forms.Panel
    Friend WithEvents label10 As System.Windows.Forms.Label
    Friend WithEvents lblCTotPaidAmt As System.Windows.Forms.Label
    Friend WithEvents btnClrNew As System.Windows.Forms.Button
    Friend WithEvents btnClrMod As System.Windows.Forms.Button
    Friend WithEvents btnClrRem As System.Windows.Forms.Button
    ''' <summary>
    ''' dGrdLst is one of three DataGridView fields, together with dgGoodsDet and dgInv. Each grid
    ''' owns its own Columns and Rows collections, so a change to one grid never shows in another.
    ''' </summary>
    Friend WithEvents dGrdLst As System.Windows.Forms.DataGridView
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents btnExit As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' pnlInvDetGrid, pnlInv and pnlRetGoods are typed PanelGridList, not Panel. Assigning an
    ''' object of another type needs a conversion, which fails unless the object really is a
    ''' PanelGridList.
    ''' </summary>
    Friend WithEvents pnlInvDetGrid As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents dgGoodsDet As System.Windows.Forms.DataGridView
    Friend WithEvents btnGRem As System.Windows.Forms.Button
    Friend WithEvents pnlInv As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents btnPartyBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents txtMSearch As System.Windows.Forms.TextBox
    Friend WithEvents dgInv As System.Windows.Forms.DataGridView
    Friend WithEvents label99 As System.Windows.Forms.Label
    Friend WithEvents lblSupState As System.Windows.Forms.Label
    Friend WithEvents label4 As System.Windows.Forms.Label
    Friend WithEvents label7 As System.Windows.Forms.Label
    Friend WithEvents LblSupGSTNo As System.Windows.Forms.Label
    Friend WithEvents lblCustState As System.Windows.Forms.Label
    Friend WithEvents lblPGstNo As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtCCCAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label8 As System.Windows.Forms.Label
    Friend WithEvents txtCBCAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label3 As System.Windows.Forms.Label
    Friend WithEvents txtCRDAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents txtCRGAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents txtCCDAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label12 As System.Windows.Forms.Label
    Friend WithEvents txtCRecAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblBank As System.Windows.Forms.Label
    Friend WithEvents lblChqNo As System.Windows.Forms.Label
    Friend WithEvents dtChqDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents label13 As System.Windows.Forms.Label
    ''' <summary>
    ''' A CheckBox raises CheckedChanged each time its Checked value flips. This happens for changes
    ''' made in code as well as for clicks, so a Handles clause on this field also runs when code
    ''' sets Checked.
    ''' </summary>
    Friend WithEvents ChkInvEntry As System.Windows.Forms.CheckBox
    Friend WithEvents txtChqNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtBankNm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ComboBox reports SelectedIndex as -1 while no item is chosen. Code that reads this combo,
    ''' cboMode or cboBank must allow for that value before using the index.
    ''' </summary>
    Friend WithEvents cboMonth As System.Windows.Forms.ComboBox
    Friend WithEvents btoRetGdDet As System.Windows.Forms.Button
    Friend WithEvents btnRGSave As System.Windows.Forms.Button
    Friend WithEvents pnlRetGoods As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents txtRGTransName As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label15 As System.Windows.Forms.Label
    Friend WithEvents label38 As System.Windows.Forms.Label
    Friend WithEvents txtRGLRNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents dtRGLRdate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents label39 As System.Windows.Forms.Label
    Friend WithEvents label16 As System.Windows.Forms.Label
    Friend WithEvents label17 As System.Windows.Forms.Label
    Friend WithEvents txtRGAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnPrintInv As System.Windows.Forms.Button
    Friend WithEvents label18 As System.Windows.Forms.Label
    Friend WithEvents txtCTaxable As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label19 As System.Windows.Forms.Label
    Friend WithEvents txtCAgComm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtCAgCommRt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label21 As System.Windows.Forms.Label
    Friend WithEvents txtCTCharge As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label22 As System.Windows.Forms.Label
    Friend WithEvents txtCCLRAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblBType As System.Windows.Forms.Label
    Friend WithEvents cboMode As System.Windows.Forms.ComboBox
    Friend WithEvents pnlClrDetail As System.Windows.Forms.Panel
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents pnlClrVchrEntry As System.Windows.Forms.Panel
    Friend WithEvents label20 As System.Windows.Forms.Label
    Friend WithEvents cboBank As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' txtClrBank is a MyHelpBox that sits beside the cboBank combo box. Each is a separate control
    ''' with its own value, so code that reads one gets nothing from the other.
    ''' </summary>
    Friend WithEvents txtClrBank As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents label23 As System.Windows.Forms.Label
    Friend WithEvents panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' With AutoCheck on, radio buttons that share a parent container clear each other. When rdCash
    ''' and rdBank share a parent, at most one of the two is checked.
    ''' </summary>
    Friend WithEvents rdCash As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Both radio buttons start with Checked False unless something sets them. AutoCheck only
    ''' clears the other button once one of them becomes checked, so a state with neither checked is
    ''' possible until a choice is made.
    ''' </summary>
    Friend WithEvents rdBank As System.Windows.Forms.RadioButton
    Friend WithEvents label51 As System.Windows.Forms.Label
    Friend WithEvents txtIRemark As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents dtIDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents btnBackpClrDetEnt As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnpClrDetSave As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' These seven DataGridViewTextBoxColumn fields give direct references to grid columns, so code
    ''' can reach them without looking them up by index or name. A column can belong to only one
    ''' DataGridView's Columns collection at a time. Adding it to a second grid throws
    ''' InvalidOperationException.
    ''' </summary>
    Friend WithEvents dgHPendAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents currentAmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgHOthCAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents deductionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents customerIdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgHSupId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgHInvId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblSupGrp As System.Windows.Forms.Label
    Friend WithEvents label5 As System.Windows.Forms.Label
    ''' <summary>
    ''' customerGroupLabel, like lblSupGrp, is a plain Label. Its Text is a string, so any value
    ''' shown in it must be formatted by the code that sets it.
    ''' </summary>
    Friend WithEvents customerGroupLabel As System.Windows.Forms.Label

End Class
End Namespace
