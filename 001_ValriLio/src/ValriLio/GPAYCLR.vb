' Part of a Windows Forms form holding its grid text columns, its supplier and customer group
' labels, and the private ids, flags and amounts that the form's other partial code reads and
' writes, along with the clearance status numbers.
Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GPAYCLR
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Because these are declared WithEvents, Handles clauses can attach to them, and assigning a
    ''' new column to a field moves its handlers to that column.
    ''' </summary>
    Friend WithEvents DgGComChrg As DataGridViewTextBoxColumn
    Friend WithEvents DgGCLRAMT As DataGridViewTextBoxColumn
    Friend WithEvents DgGOTHCLRAMT As DataGridViewTextBoxColumn
    Friend WithEvents DgGNetAmt As DataGridViewTextBoxColumn
    Friend WithEvents DgGPendAmt As DataGridViewTextBoxColumn
    Friend WithEvents DgGComRt As DataGridViewTextBoxColumn
    Friend WithEvents DgGAgCom As DataGridViewTextBoxColumn
    Friend WithEvents DgINVID As DataGridViewTextBoxColumn
    Friend WithEvents DgRGLRDATE As DataGridViewTextBoxColumn
    Friend WithEvents DgRGLRNo As DataGridViewTextBoxColumn
    Friend WithEvents DgRGTRNAME As DataGridViewTextBoxColumn
    Friend WithEvents DgGSRNO As DataGridViewTextBoxColumn
    Friend WithEvents DgHInvDate As DataGridViewTextBoxColumn
    Friend WithEvents DgHInvNo As DataGridViewTextBoxColumn
    Friend WithEvents DgHBTYPE As DataGridViewTextBoxColumn
    Friend WithEvents DgHInvAmt As DataGridViewTextBoxColumn
    Friend WithEvents DgHPendAmt As DataGridViewTextBoxColumn
    Friend WithEvents DgHCurCAMT As DataGridViewTextBoxColumn
    Friend WithEvents DgHOthCAMT As DataGridViewTextBoxColumn
    Friend WithEvents DgHDed As DataGridViewTextBoxColumn
    Friend WithEvents DgHCustId As DataGridViewTextBoxColumn
    Friend WithEvents DgHSupId As DataGridViewTextBoxColumn
    Friend WithEvents DgHInvID As DataGridViewTextBoxColumn
    Friend WithEvents LblSupGrp As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents LblCustGrp As Label

    ''' <summary>
    ''' This is the only mutable field here that is Public, so code outside the form can set it.
    ''' </summary>
    Public IsButtFlag As Boolean
    ''' <summary>
    ''' Class-level Dim fields are Private; they start at 0, False or Nothing until assigned.
    ''' </summary>
    Dim IPAIDTabID As Integer
    Dim SupId As Integer
    Dim CustID As Integer
    Dim IPcmdstr As String
    Dim IPModifyFlag As Boolean
    Dim IProwid As Integer
    Dim IPcolid As Integer
    Dim CinvAmt As Double
    Dim VPaidTabID As Integer
    Dim IPFlag As Integer
    ''' <summary>
    ''' The commission's clearance status (GINVPAID.STATUS): not cleared, partly, fully. They had no
    ''' values, so every status compared equal; they take the numbers GPurcSale's statuses have.
    ''' </summary>
    Public ReadOnly NOCLR As Integer = 1
    ''' <summary>
    ''' These are ReadOnly instance fields rather than Const, so they are set when each form is
    ''' constructed and are read through an instance.
    ''' </summary>
    Public ReadOnly PARTCLR As Integer = 2
    Public ReadOnly FULLYCLR As Integer = 3
    Dim SUgroupId As Integer
    Dim CUgroupId As Integer
End Class
End Namespace
