' A Windows form part declaring WithEvents grid columns, buttons, a label and a checkbox, plus
' fields the form keeps between calls; unset numeric fields start at zero and flags at False.
Imports System.Data.SqlClient
Imports mySWTOOL.melraRel
Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GDelChal
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers declared with Handles attach to these controls' events.
    ''' </summary>
    Friend WithEvents DgGNUMBER3 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGNUMBER4 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGDATE1 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGDATE2 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtnChallanA5 As Windows.Forms.Button
    Friend WithEvents btnA5CR As Windows.Forms.Button
    Friend WithEvents btnA5DB As Windows.Forms.Button
    Friend WithEvents lblClStock As Windows.Forms.Label
    Friend WithEvents chkAll As Windows.Forms.CheckBox

    ''' <summary>
    ''' Set explicitly at declaration, unlike Gcmdstr, which starts as Nothing.
    ''' </summary>
    Private cmdstr As String = ""
    ''' <summary>
    ''' Public, so code outside the form can set it before showing the form.
    ''' </summary>
    Public OutwardFlag As Boolean
    Dim DTabid As Integer
    Dim PartyID As Integer
    Dim ODTabID As Integer
    Dim AgentID As Integer
    Private rowid As Integer
    Private colid As Integer
    Dim ModifyFlag As Boolean
    Dim Gcmdstr As String
    Dim GDetTabID As Integer
    Dim GModifyFlag As Boolean
    Dim GFlag As Integer
    Private GType As Integer
    Private GoodsID As Integer
    Private Growid As Integer
    Private Gcolid As Integer
    Dim TradAccId As Integer
    Dim xGridRowCnt As Integer
    ''' <summary>
    ''' Public like OutwardFlag, and False until some code sets it.
    ''' </summary>
    Public A5Format As Boolean
    Dim xOldQty As Double

End Class
End Namespace
