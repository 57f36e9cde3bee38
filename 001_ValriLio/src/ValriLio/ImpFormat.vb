' Declares the controls and state fields of a Windows Forms form: check box and text box pairs for
' item fields (rates, MRP, name, unit, code, GST rate, HSN, serial number, opening stock, group,
' opening balance), plus a mapping panel, grid, combo box and buttons.
Imports System.Data.OleDb
Imports Newtonsoft
Imports System.Data.SqlClient
Imports mySWTOOL.melraRel

Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ImpFormat
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Controls come in check box and text box pairs, one pair per field, such as ChkGMRP with
    ''' TxtgMRP, all text boxes being the library MyTextbox type.
    ''' </summary>
    Friend WithEvents TxtgSaleRt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkGMRP As CheckBox
    Friend WithEvents TxtgMRP As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkGName As CheckBox
    Friend WithEvents TxtGName As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkGPurcRt As CheckBox
    Friend WithEvents TxtgPurcRt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkgUnit As CheckBox
    Friend WithEvents TxtgUnit As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkgICode As CheckBox
    Friend WithEvents TxtgICode As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkgGSTRate As CheckBox
    Friend WithEvents TxtgGSTRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkGhsn As CheckBox
    Friend WithEvents TxtGhsn As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkGSrno As CheckBox
    Friend WithEvents TxtGSrno As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label13 As Label
    Friend WithEvents PnlMapColSetup As Panel
    Friend WithEvents Label51 As Label
    Friend WithEvents CboDefVal As ComboBox
    Friend WithEvents BtnBackM As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' The grid's three text columns are declared just below it: DgCheckValue, DgSheetColValue and
    ''' DgCheckValueId.
    ''' </summary>
    Friend WithEvents DgDbColumn As DataGridView
    Friend WithEvents DgCheckValue As DataGridViewTextBoxColumn
    Friend WithEvents DgSheetColValue As DataGridViewTextBoxColumn
    Friend WithEvents DgCheckValueId As DataGridViewTextBoxColumn
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents chkgOpStock As CheckBox
    Friend WithEvents txtgOpStock As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkgGroup As CheckBox
    Friend WithEvents txtgGroup As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents chkPOpBal As CheckBox
    Friend WithEvents txtPOpBal As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnCopyDefXL As mySWTOOL.melraRel.MyButton.StylishButton

    ''' <summary>
    ''' These two are Public, so code outside the form can set them directly on a form instance.
    ''' </summary>
    Public vFileName As String
    Public iOptFlag As String
    ''' <summary>
    ''' A Boolean field starts as False until assigned.
    ''' </summary>
    Private ModifyFlag As Boolean
    ''' <summary>
    ''' Both arrays are declared without bounds, so they stay Nothing until assigned.
    ''' </summary>
    Dim Date1SetupArr() As String
    Dim Date2SetupArr() As String
    ''' <summary>
    ''' These Integer fields start at 0 until set.
    ''' </summary>
    Dim DateSetupID As Integer
    Dim MapOptId As Integer
End Class
End Namespace
