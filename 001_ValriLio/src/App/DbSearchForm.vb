' Holds the control fields of a Windows Forms dialog: a path box with browse and import buttons,
' option checkboxes, a month picker, an account help box, and a grid whose columns carry party,
' document, date, amount, rate and tax values per row. Construction builds the controls through
' InitializeComponent, and Dispose releases the component container before handing off to the base
' form.
Imports myGTOOL.imsAppFun
Imports mySWTOOL.melraRel.mySWCssFun
Imports mySWTOOL.melraRel.MyForm.MyF
Imports App.AppStrings
Imports App.Forms.DataHelpers

Namespace App
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class DbSearchForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods declared with Handles on these fields receive their events, and
    ''' reassigning a field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents BtnXLImport As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlGST2A As Panel
    Friend WithEvents Chkb2b As CheckBox
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTitle As Label
    Friend WithEvents BtnBrw As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtPath As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblInvOth As Label
    Friend WithEvents ChkExpndFlag As CheckBox
    Friend WithEvents TxtTradAcNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents LblTRADACC As Label
    Friend WithEvents ChkRemOld As CheckBox
    Friend WithEvents PnlGrid As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents DGrdLst As DataGridView
    Friend WithEvents DgGSTNO As DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYNM As DataGridViewTextBoxColumn
    Friend WithEvents DgDocNo As DataGridViewTextBoxColumn
    Friend WithEvents DgDocDt As DataGridViewTextBoxColumn
    Friend WithEvents DgDocDtS As DataGridViewTextBoxColumn
    ''' <summary>
    ''' The only combo-box column in the grid, so its cells pick from an item list instead of taking
    ''' free text.
    ''' </summary>
    Friend WithEvents DgExpAc As DataGridViewComboBoxColumn
    Friend WithEvents DgIAmount As DataGridViewTextBoxColumn
    Friend WithEvents DgPSTATE As DataGridViewTextBoxColumn
    Friend WithEvents DgBTypeStr As DataGridViewTextBoxColumn
    Friend WithEvents DgBType As DataGridViewTextBoxColumn
    Friend WithEvents DgREVCHRG As DataGridViewTextBoxColumn
    Friend WithEvents DgGSTRt As DataGridViewTextBoxColumn
    Friend WithEvents DgTaxable As DataGridViewTextBoxColumn
    Friend WithEvents DgIGSTVl As DataGridViewTextBoxColumn
    Friend WithEvents DgCGSTVl As DataGridViewTextBoxColumn
    Friend WithEvents DgSGSTVl As DataGridViewTextBoxColumn
    Friend WithEvents DgCessVl As DataGridViewTextBoxColumn
    Friend WithEvents DgIGSTRt As DataGridViewTextBoxColumn
    Friend WithEvents DgCGSTRt As DataGridViewTextBoxColumn
    Friend WithEvents DgSGSTRt As DataGridViewTextBoxColumn
    Friend WithEvents DgCESSRt As DataGridViewTextBoxColumn
    Friend WithEvents BtnImportDg As Button
    Friend WithEvents pnlMain As Panel
    Friend WithEvents ChkConfirmDg As CheckBox
    Friend WithEvents lblPeriod As Label
    Friend WithEvents CboMonth As ComboBox
    Friend WithEvents LblExpAcDet As Label

    ''' <summary>
    ''' Field initializers run after the base Form constructor and before the body of Sub New, so
    ''' both strings are set before any control exists.
    ''' </summary>
    Dim _accessKey As String = agke & Messages.byu()
    Dim _companyKey As String = Messages.A()

    ''' <summary>
    ''' InitializeComponent must run first so every control field is assigned before any later setup
    ''' uses it.
    ''' </summary>
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit dispose, and a Nothing container is
        ' skipped.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' The base call runs on every path, so the form's own resources are released even when the
        ' container is skipped.
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
