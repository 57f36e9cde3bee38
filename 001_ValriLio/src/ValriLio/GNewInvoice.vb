' Declares the controls and state fields of a designer-generated Windows Forms form, which other
' partial declarations of the class can use.
Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GNewInvoice
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers bind to these controls through Handles clauses, and Friend makes
    ''' them visible across the assembly.
    ''' </summary>
    Friend WithEvents btnCustGroup As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtCustGroup As mySWTOOL.melraRel.myTextbox1.MyTextbox

    ''' <summary>
    ''' Public fields can be set or read by code outside the form, for example before the form is
    ''' shown.
    ''' </summary>
    Public IsButtFlag As Boolean
    Private cmdstr As String
    Private Gcmdstr As String
    Public PSTabID As Integer
    Public GDetTabID As Integer
    Public FromEntry As Boolean
    Public GoodsID As Integer

    Private SupId As Integer
    Private CustID As Integer
    Private rowid As Integer
    Private colid As Integer
    Private ModifyFlag As Boolean
    Private OldDiscRate As Double
    Private OldDiscAmt As Double
    Private LastInvDate As String
    Private ClrAmt As Double
    Private EnterKeyFlag As Boolean

    ''' <summary>
    ''' Four rounding-mode codes with distinct values from 0 to 3; as constants they are shared by
    ''' all instances.
    ''' </summary>
    Public Const RND_CLOSEST As Integer = 0
    Public Const RND_UP As Integer = 1
    Public Const RND_DOWN As Integer = 2
    Public Const RND_NO As Integer = 3

    Private PartyTypeID As Integer
    Private HlpOpenFlag As Boolean
    Private TransId As Integer

    Public SUgroupId As Integer
    Public CUgroupId As Integer
    Public GrpFlag As String
End Class
End Namespace
