Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome.ChromeDriverService
Imports OpenQA.Selenium.Support.UI
Imports Newtonsoft.Json

Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class JSONCreate
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnJsonDirect As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnFill3B As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label6 As Label
    Friend WithEvents lbl3B As Label
    Friend WithEvents btnLogin As Button
    Friend WithEvents btnSearchGo As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtSearch As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents pnlErrList As Panel
    Friend WithEvents lblErrHeader As Label
    Friend WithEvents dgErrList As DataGridView
    Friend WithEvents btnValidate As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents cmbSection As ComboBox
    ''' <summary>
    ''' These text-box columns are declared as fields so that code can refer to them by name rather
    ''' than by index. Renaming one here also means renaming every reference to it.
    ''' </summary>
    Friend WithEvents cdgLine As DataGridViewTextBoxColumn
    Friend WithEvents cdgPosition As DataGridViewTextBoxColumn
    Friend WithEvents cdgValue As DataGridViewTextBoxColumn
    Friend WithEvents cdgErrDesc As DataGridViewTextBoxColumn
    Friend WithEvents cdgLineText As DataGridViewTextBoxColumn
    Friend WithEvents chkG2TXPD As CheckBox
    Friend WithEvents chkTxPD As CheckBox
    Friend WithEvents btnValidJsonUpload As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnUploadViaGSP As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlGSPService As Panel
    Friend WithEvents Label8 As Label
    Friend WithEvents btnGSPFiled As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnGSPSubmit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnGSPShowSummary As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnCASHITC As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label9 As Label
    Friend WithEvents btnEnableGSP As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnLoginWEBWeb As Button
    Friend WithEvents brnOpenEWBWeb As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnCopyPath As Button
    Friend WithEvents btnCopyFPath As Button
    Friend WithEvents btnLoginEWBINV As Button
    Friend WithEvents btnOpenEWBINV As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnGotofilelocation As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btncopyJsonFile As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnClrTotkenFile As Button
    Friend WithEvents btnQuickUpload As mySWTOOL.melraRel.MyButton.StylishButton

    ''' <summary>
    ''' These members are Public, so the form that opens this screen can set them before showing it.
    ''' Until a caller sets them, the Integer fields read 0, the Boolean fields read False and the
    ''' String fields read Nothing.
    ''' </summary>
    Public CurMonth As Integer
    Public CMonthIndex As Integer
    Public IsEWBWebFlag As Boolean
    Public IsEINVWebFlag As Boolean
    Public IsGSTFlag As Boolean
    Public SRCFLAG As Integer
    ''' <summary>
    ''' These fields have no As clause, so they are typed Object and compile only with Option Strict
    ''' Off. Being ReadOnly, they can be assigned only at declaration or in a constructor of this
    ''' class. Once construction has finished, no other form can change them.
    ''' </summary>
    Public ReadOnly OPTPURCHASE, OPTSALES, OPTCREDITNOTE, OPTDEBITNOTE
    Public JsonFilePath As String
    Public JsonStr As String
    Public CallFrmFlag As Integer
    Public DocType As Integer
    Public DocTable As String
    Public DocNo As String
    Public DocTabID As Integer
    Public DocRowID As Integer
    Public IRNDetailFlag As Boolean

    ''' <summary>
    ''' This field is Private and starts at 0, so only code inside this class can move it.
    ''' </summary>
    Private SearchGridIndex As Integer

End Class
End Namespace
