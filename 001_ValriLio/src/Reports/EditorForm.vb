' Declares the controls and two state fields of a Windows Forms window that pairs a list grid
' (DGrdLst inside PnlGrid, with TxtSearch and the action buttons) with an entry panel of label and
' textbox pairs (PnlEntry). Every control is a Friend WithEvents field, so a Handles clause on any
' method of this partial class can bind its events, and assigning a new control to a field moves
' those handlers onto it. Nothing here creates the controls: each field is Nothing until something
' assigns it, so any member that touches them must run after that assignment. Most entry textboxes
' share a name suffix with a grid column, which links a record's fields to its row.
Imports mySWTOOL
Namespace Reports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditorForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' PanelGridList is a type from the mySWTOOL.melraRel library. Only its type is fixed here.
    ''' </summary>
    Friend WithEvents PnlGrid As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents BtnPrnt As System.Windows.Forms.Button
    Friend WithEvents BtnQry As System.Windows.Forms.Button
    Friend WithEvents TxtSearch As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The grid's columns are the Dg fields declared at the end of the class. DGrdLst is the only
    ''' standard DataGridView on the form.
    ''' </summary>
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnMod As System.Windows.Forms.Button
    Friend WithEvents BtnRem As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    ''' <summary>
    ''' The Lbl and Txt pairs below use the library's MyTextbox rather than the standard TextBox.
    ''' This matters wherever code expects TextBox-only members.
    ''' </summary>
    Friend WithEvents PnlEntry As mySWTOOL.melraRel.MyPnlEntry
    Friend WithEvents LblSTORAGE As System.Windows.Forms.Label
    ''' <summary>
    ''' Each Lbl/Txt pair from here to TxtGCODE has a grid column with the same suffix: STORAGE with
    ''' DgSTORAGE, OPBAL with DgOPBAL, and so on through CHALIN, CHALOUT, PURRATE, REMARK, GNAME and
    ''' GCODE.
    ''' </summary>
    Friend WithEvents TxtSTORAGE As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblOPBAL As System.Windows.Forms.Label
    Friend WithEvents TxtOPBAL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblOPRATE As System.Windows.Forms.Label
    Friend WithEvents TxtOPRATE As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblPURCHASE As System.Windows.Forms.Label
    Friend WithEvents TxtPURCHASE As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblSALE As System.Windows.Forms.Label
    Friend WithEvents TxtSALE As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblPRODUCE As System.Windows.Forms.Label
    Friend WithEvents TxtPRODUCE As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblCONSUME As System.Windows.Forms.Label
    Friend WithEvents TxtCONSUME As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblOTHPURCH As System.Windows.Forms.Label
    Friend WithEvents TxtOTHPURCH As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblOTHSALE As System.Windows.Forms.Label
    Friend WithEvents TxtOTHSALE As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblCURSALE As System.Windows.Forms.Label
    Friend WithEvents TxtCURSALE As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblPRET As System.Windows.Forms.Label
    Friend WithEvents TxtPRET As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblSRET As System.Windows.Forms.Label
    Friend WithEvents TxtSRET As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblCHALIN As System.Windows.Forms.Label
    Friend WithEvents TxtCHALIN As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblCHALOUT As System.Windows.Forms.Label
    Friend WithEvents TxtCHALOUT As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblPURRATE As System.Windows.Forms.Label
    Friend WithEvents TxtPURRATE As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblREMARK As System.Windows.Forms.Label
    Friend WithEvents TxtREMARK As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblGNAME As System.Windows.Forms.Label
    Friend WithEvents TxtGNAME As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblGCODE As System.Windows.Forms.Label
    Friend WithEvents TxtGCODE As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' TxtOPVAL, TxtPURCHVAL, TxtSALEVAL and TxtBalance have no column of the same name. The
    ''' nearest grid fields are DgCUROPVAL, DgCURSAVAL, DgCURBALVAL and DgCURBALQTY, so matching
    ''' them by suffix does not work.
    ''' </summary>
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtOPVAL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtPURCHVAL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtSALEVAL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' These numbered labels carry no name hint, so only their layout and text show which textbox
    ''' each one captions.
    ''' </summary>
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtBalance As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' LblGType has no Txt partner. The grid's related column is DgGTYPESTR.
    ''' </summary>
    Friend WithEvents LblGType As System.Windows.Forms.Label
    ''' <summary>
    ''' Btnsave and BtnBack are the library's StylishButton. Every other button on the form is a
    ''' plain System.Windows.Forms.Button.
    ''' </summary>
    Friend WithEvents Btnsave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents BtnPrnPrice As System.Windows.Forms.Button
    Friend WithEvents BtnMUpdtPrice As System.Windows.Forms.Button
    Friend WithEvents PnlPurcPrice As System.Windows.Forms.Panel
    Friend WithEvents BtnUpdtPrice As System.Windows.Forms.Button
    ''' <summary>
    ''' Radio buttons that share a parent container uncheck each other automatically. Whichever
    ''' container these five are added to therefore decides whether only one of RdMaster, RdLatest,
    ''' RdHighest, RdLowest and RdAverage can be checked.
    ''' </summary>
    Friend WithEvents RdMaster As System.Windows.Forms.RadioButton
    Friend WithEvents RdLatest As System.Windows.Forms.RadioButton
    Friend WithEvents RdHighest As System.Windows.Forms.RadioButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents RdLowest As System.Windows.Forms.RadioButton
    Friend WithEvents RdAverage As System.Windows.Forms.RadioButton
    Friend WithEvents BtnBackUPrice As System.Windows.Forms.Button
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    ''' <summary>
    ''' DgMARK is the only checkbox column, and every other Dg column is a text column. The order of
    ''' these fields does not set the on-screen column order, which comes from the grid's Columns
    ''' collection and each column's DisplayIndex.
    ''' </summary>
    Friend WithEvents DgMARK As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DgGNAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGTYPESTR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCURBALQTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPURRATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCURBALVAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCURSALE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCURSAVAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgOPBAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgOPRATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCUROPVAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPURCHASE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSALE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPRET As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSRET As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPRODUCE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCONSUME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgOTHPURCH As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgOTHSALE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSTORAGE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgREMARK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGCODE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSRNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCHALIN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCHALOUT As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' An Integer field, so it holds 0 until it is assigned. A value of 0 cannot be told apart from
    ''' an explicit 0.
    ''' </summary>
    Private _selectedId As Integer
    ''' <summary>
    ''' Public, so code outside the class can read or set it directly. Like _selectedId, it starts
    ''' at 0.
    ''' </summary>
    Public qty As Integer
End Class
End Namespace
