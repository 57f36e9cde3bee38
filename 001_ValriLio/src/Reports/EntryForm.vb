' Declares the form's controls as fields: radio buttons, help boxes, combo boxes, labels, panels,
' a DataGridView with its text columns, custom text boxes, buttons and a progress bar. Nothing in
' this part creates or places them, and each field stays Nothing until it is assigned. Importing
' System.Drawing.Color puts that structure's shared members, such as Red, in scope unqualified for
' this file only.
Imports System.Drawing.Color
Imports Microsoft.Office.Interop
Namespace Reports
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class EntryForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    ''' <summary>
    ''' Every control field is Friend WithEvents, so handler methods in other parts of this partial
    ''' class can attach to it with a Handles clause. Renaming a field means renaming it in those
    ''' Handles clauses too.
    ''' </summary>
    Friend WithEvents btnExit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlGrid As PanelGridList
    Friend WithEvents label15 As Label
    ''' <summary>
    ''' Windows Forms treats all RadioButtons in one container as a single group, so each Sel/All
    ''' pair (party here, agent and goods below) only toggles on its own if the pairs sit in
    ''' separate containers.
    ''' </summary>
    Friend WithEvents rdASelParty As RadioButton
    Friend WithEvents rdAAllParty As RadioButton
    Friend WithEvents txtAParty As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents CboAMonth As ComboBox
    Friend WithEvents label84 As Label
    Friend WithEvents rdASelAgent As RadioButton
    Friend WithEvents rdAAllAgent As RadioButton
    ''' <summary>
    ''' Visual Basic identifiers are case-insensitive, so panel2 and Panel1 are distinct only by
    ''' their digit, and a new field named panel1 would clash with Panel1.
    ''' </summary>
    Friend WithEvents panel2 As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents panel3 As Panel
    Friend WithEvents rdSelGd As RadioButton
    Friend WithEvents rdAllGd As RadioButton
    ''' <summary>
    ''' The state and city filters are plain ComboBoxes, so a typed value that matches no item is
    ''' still readable through Text while SelectedItem stays Nothing.
    ''' </summary>
    Friend WithEvents cboFPState As ComboBox
    Friend WithEvents lblFPState As Label
    Friend WithEvents txtAgentNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtGoodsNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents lblFExFormat As Label
    Friend WithEvents cboFExFormat As ComboBox
    ''' <summary>
    ''' dgDet is the only DataGridView field in this part, and it is the only control here with row
    ''' and cell data.
    ''' </summary>
    Friend WithEvents dgDet As DataGridView
    Friend WithEvents cboFPCity As ComboBox
    Friend WithEvents label1 As Label
    ''' <summary>
    ''' These custom MyTextbox fields hold the totals shown under the grid. Their type isn't a plain
    ''' TextBox, so any member beyond those of Control depends on that type.
    ''' </summary>
    Friend WithEvents txtDiscV As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtDiscA As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtAmtAfterDisc As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtIgst As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtAmount As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtCess As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtCgst As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtSgst As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label18 As Label
    Friend WithEvents label76 As Label
    Friend WithEvents label77 As Label
    Friend WithEvents label78 As Label
    Friend WithEvents label33 As Label
    Friend WithEvents lblAmount As Label
    Friend WithEvents lblDiscV As Label
    Friend WithEvents lblDiscP As Label
    ''' <summary>
    ''' txtSearch is a standard TextBox, unlike the custom boxes around it, so only the TextBox
    ''' members and events are available on it.
    ''' </summary>
    Friend WithEvents txtSearch As TextBox
    Friend WithEvents label2 As Label
    Friend WithEvents txtGCount As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label4 As Label
    Friend WithEvents txtTQty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label3 As Label
    Friend WithEvents label12 As Label
    Friend WithEvents label13 As Label
    ''' <summary>
    ''' Despite its prefix, txtRate1 is a ComboBox, so code reads it through ComboBox members such
    ''' as Text or SelectedItem, not through TextBox members.
    ''' </summary>
    Friend WithEvents txtRate1 As ComboBox
    Friend WithEvents btnPrnt As Button
    Friend WithEvents btnExcel As Button
    ''' <summary>
    ''' These grid columns are also WithEvents fields. Code can refer to a column through its field
    ''' instead of by index or header text, so the reference does not depend on the order or caption
    ''' the designer gives it.
    ''' </summary>
    Friend WithEvents dgExFormat As DataGridViewTextBoxColumn
    Friend WithEvents dgDate As DataGridViewTextBoxColumn
    Friend WithEvents dDgDate As DataGridViewTextBoxColumn
    Friend WithEvents dgBill As DataGridViewTextBoxColumn
    Friend WithEvents dgGName As DataGridViewTextBoxColumn
    Friend WithEvents dgGCode As DataGridViewTextBoxColumn
    Friend WithEvents dgGRate As DataGridViewTextBoxColumn
    Friend WithEvents dgQty As DataGridViewTextBoxColumn
    ''' <summary>
    ''' The ten quantity columns dgGQ1 to dgGQ10 are separate fields, so code that walks them must
    ''' list each field or go through the grid's Columns collection.
    ''' </summary>
    Friend WithEvents dgGQ1 As DataGridViewTextBoxColumn
    Friend WithEvents dgGQ2 As DataGridViewTextBoxColumn
    Friend WithEvents dgGQ3 As DataGridViewTextBoxColumn
    Friend WithEvents dgGQ4 As DataGridViewTextBoxColumn
    Friend WithEvents dgGQ5 As DataGridViewTextBoxColumn
    Friend WithEvents dgGQ6 As DataGridViewTextBoxColumn
    Friend WithEvents dgGQ7 As DataGridViewTextBoxColumn
    Friend WithEvents dgGQ8 As DataGridViewTextBoxColumn
    Friend WithEvents dgGQ9 As DataGridViewTextBoxColumn
    Friend WithEvents dgGQ10 As DataGridViewTextBoxColumn
    Friend WithEvents dgUstr As DataGridViewTextBoxColumn
    Friend WithEvents dgRate As DataGridViewTextBoxColumn
    Friend WithEvents dgJGRate As DataGridViewTextBoxColumn
    ''' <summary>
    ''' DgGTOT1 starts with a capital D, but because names are case-insensitive it is the same
    ''' identifier as dgGTOT1, and no other field may take that spelling.
    ''' </summary>
    Friend WithEvents DgGTOT1 As DataGridViewTextBoxColumn
    Friend WithEvents dgDiscAmt As DataGridViewTextBoxColumn
    Friend WithEvents dgGWoTax As DataGridViewTextBoxColumn
    Friend WithEvents dgCgst As DataGridViewTextBoxColumn
    Friend WithEvents dgSgst As DataGridViewTextBoxColumn
    Friend WithEvents dgIgst As DataGridViewTextBoxColumn
    Friend WithEvents dgCess As DataGridViewTextBoxColumn
    Friend WithEvents dgAmtWTax As DataGridViewTextBoxColumn
    Friend WithEvents dgCol1 As DataGridViewTextBoxColumn
    Friend WithEvents dgCol2 As DataGridViewTextBoxColumn
    Friend WithEvents dgRem As DataGridViewTextBoxColumn
    Friend WithEvents dgPartyNm As DataGridViewTextBoxColumn
    Friend WithEvents dgPGstNo As DataGridViewTextBoxColumn
    Friend WithEvents dgPState As DataGridViewTextBoxColumn
    Friend WithEvents dgPartyCt As DataGridViewTextBoxColumn
    Friend WithEvents dgPMob As DataGridViewTextBoxColumn
    Friend WithEvents dgAgentNm As DataGridViewTextBoxColumn
    Friend WithEvents dgAmount As DataGridViewTextBoxColumn
    Friend WithEvents dgDiscRt As DataGridViewTextBoxColumn
    Friend WithEvents dgSgstRt As DataGridViewTextBoxColumn
    Friend WithEvents dgCgstRt As DataGridViewTextBoxColumn
    Friend WithEvents dgIgstRt As DataGridViewTextBoxColumn
    Friend WithEvents dgCessRt As DataGridViewTextBoxColumn
    Friend WithEvents dgGoods As DataGridViewTextBoxColumn
    Friend WithEvents dgGDetId As DataGridViewTextBoxColumn
    Friend WithEvents dgParty As DataGridViewTextBoxColumn
    Friend WithEvents dgAgent As DataGridViewTextBoxColumn
    Friend WithEvents dgSrNo As DataGridViewTextBoxColumn
    Friend WithEvents btnVerifyHsn As Button
    Friend WithEvents btnCsv As Button
    ''' <summary>
    ''' A ProgressBar throws ArgumentOutOfRangeException when Value is set outside Minimum to
    ''' Maximum, so any loop that advances it must keep the count inside the range set on the
    ''' control.
    ''' </summary>
    Friend WithEvents progressBar1 As ProgressBar
End Class
End Namespace
