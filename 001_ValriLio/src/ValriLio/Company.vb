Imports mySWTOOL

Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Company
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DgPROP As DataGridViewTextBoxColumn
    Friend WithEvents DgESTAB As DataGridViewTextBoxColumn
    Friend WithEvents DgH As DataGridViewTextBoxColumn
    Friend WithEvents DgPSET As DataGridViewTextBoxColumn
    Friend WithEvents DgSCHED As DataGridViewTextBoxColumn
    Friend WithEvents DgCMAIN As DataGridViewTextBoxColumn
    Friend WithEvents DgNGLINK As DataGridViewTextBoxColumn
    Friend WithEvents DgNGRPTYPE As DataGridViewTextBoxColumn
    Friend WithEvents DgStartYr As DataGridViewTextBoxColumn
    Friend WithEvents DgEndYr As DataGridViewTextBoxColumn
    Friend WithEvents Label78 As Label
    Friend WithEvents DtGSTClosed As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents txtNameT As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label81 As Label
    Friend WithEvents Label80 As Label
    Friend WithEvents txtNameP As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label79 As Label
    Friend WithEvents Dtdob As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents lblFinYear As System.Windows.Forms.Label

    ''' <summary>
    ''' A class-level Dim is Private to this form. Until assigned, cmdstr is Nothing.
    ''' </summary>
    Dim cmdstr As String
    ''' <summary>
    ''' Both start at 0 when the form is created, so no explicit reset is needed before first use.
    ''' </summary>
    Dim rowid As Integer, colid As Integer
    Dim ModifyFlag As Boolean
    ''' <summary>
    ''' In VB.NET both names take the String type, not only the last one. Until assigned, each holds
    ''' Nothing rather than an empty string, so calling a member such as Trim or Length on it throws
    ''' NullReferenceException.
    ''' </summary>
    Dim PassWd, PassWdAns As String
    Dim ChngPass As Boolean
    Dim LockCmp As Boolean
    ''' <summary>
    ''' Public, unlike the Dim fields around it, so code outside this class can read or set it. It
    ''' stays 0 until something assigns it. The same applies to ListGroupID.
    ''' </summary>
    Public GgroupId As Integer
    Dim AddId As Integer
    ''' <summary>
    ''' Declared without bounds, so this array is Nothing until it is assigned, and UBound or Length
    ''' on it throws before then. The same holds for the next line.
    ''' </summary>
    Dim OAddr1Arr() As String
    Dim OAddr2Arr() As String
    Dim OldGrpType As Integer

    Dim xGridRowCnt As Integer
    Public ListGroupID As Integer
    ''' <summary>
    ''' Not declared WithEvents, so no Handles clause can name this field, and any event wiring for
    ''' it has to go through AddHandler. The type resolves through Imports mySWTOOL, so imsTools
    ''' here is mySWTOOL.imsTools.
    ''' </summary>
    Dim TxtPswd As imsTools.myTextbox1.MyTextbox
End Class
End Namespace
