' Declares part of a designer-generated Windows Form: controls declared WithEvents, plus integer,
' Boolean and Double fields kept as form-level state, with no logic in this part.
Imports mySWTOOL.melraRel
Imports mySWTOOL.melraRel.MyButton
Imports Microsoft.Office.Interop

Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GCPDet
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers bind to these grid columns through Handles clauses.
    ''' </summary>
    Friend WithEvents DgNQ5 As DataGridViewTextBoxColumn
    Friend WithEvents DgNQ6 As DataGridViewTextBoxColumn
    Friend WithEvents DgNQ7 As DataGridViewTextBoxColumn
    Friend WithEvents DgNQ8 As DataGridViewTextBoxColumn
    Friend WithEvents DgNQ9 As DataGridViewTextBoxColumn
    Friend WithEvents DgNQ10 As DataGridViewTextBoxColumn
    Friend WithEvents DgNGrpID As DataGridViewTextBoxColumn
    Friend WithEvents btnRefresh As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnExcel As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnConsRt As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtNQtyProd As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblNQtyProd As Label

    ''' <summary>
    ''' Public fields can be read and set by any code holding the form instance.
    ''' </summary>
    Public NewEntFlag As Boolean
    ''' <summary>
    ''' Dim at class level makes these fields Private; each comma-separated name here is an Integer
    ''' starting at 0.
    ''' </summary>
    Dim ProdTabid, PGoodsID, Prowid, Pcolid As Integer
    Dim PModifyFlag As Boolean
    Dim GDetTabID, GoodsID, Growid, Gcolid As Integer
    Dim GModifyFlag As Boolean
    Dim FMTabid, rowid, colid, Tabid As Integer
    Dim ModifyFlag As Boolean
    Public GarmFlag As Boolean
    Public CloseMe As Boolean
    Dim LModifyFlag As Boolean
    Dim LotSaleFlag As Boolean
    ''' <summary>
    ''' Both names are Double and hold 0.0 until assigned.
    ''' </summary>
    Public Lcharges, GhatShort As Double

End Class
End Namespace
