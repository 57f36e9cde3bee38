' Holds the controls of a Windows Forms window as WithEvents fields, along with two public string
' fields and several private fields that keep state across the form's code.
Namespace DataEntry
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CheckedInputForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets procedures bind to these controls' events with Handles clauses, and
    ''' assigning a new instance to a field moves those bindings to it.
    ''' </summary>
    Friend WithEvents PnlGrd As Panel
    Friend WithEvents Label63 As Label
    Friend WithEvents TxtFormNm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label59 As Label
    Friend WithEvents TxtSrNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkSrNo As CheckBox
    Friend WithEvents TxtImpStart As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents BtnIPartyRegType As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlGoods As Panel
    Friend WithEvents Label51 As Label
    Friend WithEvents CboDefVal As ComboBox
    Friend WithEvents backButton As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' Each grid column is also a named field, so code can refer to a column directly.
    ''' </summary>
    Friend WithEvents columnGrid As DataGridView
    Friend WithEvents checkValueColumn As DataGridViewTextBoxColumn
    Friend WithEvents DgSheetColValue As DataGridViewTextBoxColumn
    Friend WithEvents checkValueIdColumn As DataGridViewTextBoxColumn
    Friend WithEvents Label15 As Label
    Friend WithEvents detailLabel As Label
    Friend WithEvents chkgOpStock As CheckBox
    Friend WithEvents opStockTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkgGroup As CheckBox
    Friend WithEvents groupTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkPOpBal As CheckBox
    Friend WithEvents openBalTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnCopyDefXL As mySWTOOL.melraRel.MyButton.StylishButton

    ''' <summary>
    ''' Both fields are public, so any code holding the form can read or overwrite them, and each
    ''' stays Nothing until assigned.
    ''' </summary>
    Public ExcelFilePath As String
    Public FilterText As String
    Dim _isBusy As Boolean
    ''' <summary>
    ''' These arrays stay Nothing until an array is assigned, so reading Length or an element before
    ''' then throws NullReferenceException.
    ''' </summary>
    Dim _defaultValues() As String
    Dim _initialValues() As String
    ''' <summary>
    ''' These start at 0 and _isBusy at False until code sets them.
    ''' </summary>
    Dim _activeSlot As Integer
    Dim _categoryIndex As Integer
End Class
End Namespace
