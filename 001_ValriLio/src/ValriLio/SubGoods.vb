' Declares the controls and working state of the SubGoods form, which is split across partial
' class files: three radio buttons, a label, two buttons, the columns of a grid (one check-box
' column and the rest text columns), and private fields for a command string, an id, a grid
' position and a modify flag.
Imports myGTOOL
Imports mySWTOOL
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Schema
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Drawing.Text

Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SubGoods
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any handler in this class attach to these controls through a Handles clause.
    ''' </summary>
    Friend WithEvents RdHighest As RadioButton
    Friend WithEvents Label8 As Label
    Friend WithEvents RdLowest As RadioButton
    Friend WithEvents RdAverage As RadioButton
    Friend WithEvents BtnBackUPrice As Button
    Friend WithEvents btnRefresh As Button
    ''' <summary>
    ''' DgMARK is the only check-box column; every other column holds text.
    ''' </summary>
    Friend WithEvents DgMARK As DataGridViewCheckBoxColumn
    Friend WithEvents DgGNAME As DataGridViewTextBoxColumn
    Friend WithEvents DgGTYPESTR As DataGridViewTextBoxColumn
    Friend WithEvents DgCURBALQTY As DataGridViewTextBoxColumn
    Friend WithEvents DgPURRATE As DataGridViewTextBoxColumn
    Friend WithEvents DgCURBALVAL As DataGridViewTextBoxColumn
    Friend WithEvents DgCURSALE As DataGridViewTextBoxColumn
    Friend WithEvents DgCURSAVAL As DataGridViewTextBoxColumn
    Friend WithEvents DgOPBAL As DataGridViewTextBoxColumn
    Friend WithEvents DgOPRATE As DataGridViewTextBoxColumn
    Friend WithEvents DgCUROPVAL As DataGridViewTextBoxColumn
    Friend WithEvents DgPURCHASE As DataGridViewTextBoxColumn
    Friend WithEvents DgSALE As DataGridViewTextBoxColumn
    Friend WithEvents DgPRET As DataGridViewTextBoxColumn
    Friend WithEvents DgSRET As DataGridViewTextBoxColumn
    Friend WithEvents DgPRODUCE As DataGridViewTextBoxColumn
    Friend WithEvents DgCONSUME As DataGridViewTextBoxColumn
    Friend WithEvents DgOTHPURCH As DataGridViewTextBoxColumn
    Friend WithEvents DgOTHSALE As DataGridViewTextBoxColumn
    Friend WithEvents DgSTORAGE As DataGridViewTextBoxColumn
    Friend WithEvents DgREMARK As DataGridViewTextBoxColumn
    Friend WithEvents DgGCODE As DataGridViewTextBoxColumn
    Friend WithEvents DgSRNO As DataGridViewTextBoxColumn
    Friend WithEvents DgCHALIN As DataGridViewTextBoxColumn
    Friend WithEvents DgCHALOUT As DataGridViewTextBoxColumn

    ''' <summary>
    ''' Dim at class level makes these fields private, starting as Nothing, 0 or False until code
    ''' assigns them.
    ''' </summary>
    Dim cmdstr As String
    Dim GoodsId As Integer
    ''' <summary>
    ''' The single As clause applies to both names, so rowid and colid are both Integer.
    ''' </summary>
    Dim rowid, colid As Integer
    Dim ModifyFlag As Boolean
    ''' <summary>
    ''' Flag starts at 0, which matches neither GOODS_ONLINE nor PRICE_LIST.
    ''' </summary>
    Public Flag As Integer
    ''' <summary>
    ''' With no As clause these fields are typed Object, holding the boxed values 1 and 2.
    ''' </summary>
    Public ReadOnly GOODS_ONLINE = 1, PRICE_LIST = 2
End Class
End Namespace
