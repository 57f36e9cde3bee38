' Declares part of a designer-generated Windows Forms form: a run of text-box grid columns held as
' WithEvents fields, plus public flags that outside code can set and private fields for a command
' string, a goods id, a row and column index, a modify flag and a Boolean array.
Option Explicit On 
Option Infer On
Imports mySWTOOL.melraRel
Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GSubGoods
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets code in the assembly reach each column and lets methods attach to its
    ''' events with Handles clauses.
    ''' </summary>
    Friend WithEvents DgQ7OI As DataGridViewTextBoxColumn
    Friend WithEvents DgQ8OI As DataGridViewTextBoxColumn
    Friend WithEvents DgQ9OI As DataGridViewTextBoxColumn
    Friend WithEvents DgQ10OI As DataGridViewTextBoxColumn
    Friend WithEvents DgQ1OO As DataGridViewTextBoxColumn
    Friend WithEvents DgQ2OO As DataGridViewTextBoxColumn
    Friend WithEvents DgQ3OO As DataGridViewTextBoxColumn
    Friend WithEvents DgQ4OO As DataGridViewTextBoxColumn
    Friend WithEvents DgQ5OO As DataGridViewTextBoxColumn
    Friend WithEvents DgQ6OO As DataGridViewTextBoxColumn
    Friend WithEvents DgQ7OO As DataGridViewTextBoxColumn
    Friend WithEvents DgQ8OO As DataGridViewTextBoxColumn
    Friend WithEvents DgQ9OO As DataGridViewTextBoxColumn
    Friend WithEvents DgQ10OO As DataGridViewTextBoxColumn
    Friend WithEvents DgQ2S As DataGridViewTextBoxColumn
    Friend WithEvents DgQ3S As DataGridViewTextBoxColumn
    Friend WithEvents DgQ4S As DataGridViewTextBoxColumn
    Friend WithEvents DgQ5S As DataGridViewTextBoxColumn
    Friend WithEvents DgQ6S As DataGridViewTextBoxColumn
    Friend WithEvents DgQ7S As DataGridViewTextBoxColumn
    Friend WithEvents DgQ8S As DataGridViewTextBoxColumn
    Friend WithEvents DgQ9S As DataGridViewTextBoxColumn
    Friend WithEvents DgQ10S As DataGridViewTextBoxColumn

    Public IsButtFlag As Boolean
    Public GarmFlag As Boolean
    Dim cmdstr As String
    Dim GoodsId As Integer
    ''' <summary>
    ''' Both rowid and colid are Integer, and each starts at zero.
    ''' </summary>
    Dim rowid, colid As Integer
    Dim ModifyFlag As Boolean
    ''' <summary>
    ''' Declared without a size, HideFlag is Nothing until it is ReDim'd or assigned, so indexing it
    ''' earlier throws NullReferenceException.
    ''' </summary>
    Dim HideFlag() As Boolean
End Class
End Namespace
