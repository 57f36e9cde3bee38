' Declares the designer half of a partial Windows Forms window in the Reports namespace, holding
' the controls, grid columns and custom buttons and text boxes from the mySWTOOL library as
' fields, plus references into the Word object model and a load flag. The constructor calls
' InitializeComponent first. Dispose releases the designer's component container before handing
' off to the base Form. Because the class is partial, the handlers for these WithEvents fields can
' sit in another part of the same class.
Namespace Reports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm2
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared WithEvents, so any method in this class whose Handles clause names
    ''' one of these fields is attached to whichever instance the field holds; assigning a new
    ''' control moves those handlers to it. Friend scope lets other code in the same assembly reach
    ''' the controls directly.
    ''' </summary>
    Friend WithEvents btnExit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlCustSup As Panel
    Friend WithEvents chkcsEmail As CheckBox
    Friend WithEvents chkcsPhone As CheckBox
    Friend WithEvents chkcsVendorId As CheckBox
    Friend WithEvents chkcsCPer As CheckBox
    Friend WithEvents chkcsMobNo As CheckBox
    Friend WithEvents chkcsName As CheckBox
    Friend WithEvents chkcsAdd1 As CheckBox
    Friend WithEvents chkcsGstNo As CheckBox
    Friend WithEvents pnlPanelOne As Panel
    Friend WithEvents optManual As RadioButton
    Friend WithEvents optSupplier As RadioButton
    Friend WithEvents optCust As RadioButton
    Friend WithEvents btnPrint As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents label43 As Label
    Friend WithEvents cboFormat As ComboBox
    Friend WithEvents label1 As Label
    Friend WithEvents txtManual As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents dgrdLst As DataGridView
    Friend WithEvents chkSelectAll As CheckBox
    Friend WithEvents btnSaveSetup As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlMain As Panel
    ''' <summary>
    ''' dgSel is a check box column, so its cells carry a per-row checked state, while the other dg
    ''' columns declared next to it are text columns.
    ''' </summary>
    Friend WithEvents dgSel As DataGridViewCheckBoxColumn
    Friend WithEvents dgPartyNm As DataGridViewTextBoxColumn
    Friend WithEvents dgGstNo As DataGridViewTextBoxColumn
    Friend WithEvents dgGRegType As DataGridViewTextBoxColumn
    Friend WithEvents dgArea As DataGridViewTextBoxColumn
    Friend WithEvents dgCity As DataGridViewTextBoxColumn
    Friend WithEvents dgState As DataGridViewTextBoxColumn
    Friend WithEvents dgSrNo As DataGridViewTextBoxColumn
    Friend WithEvents pnlUsr As Panel
    Friend WithEvents pnlUEnt As Panel
    Friend WithEvents panel2 As Panel
    Friend WithEvents label62 As Label
    Friend WithEvents cboUOther As ComboBox
    Friend WithEvents label63 As Label
    Friend WithEvents txtUFormNm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnUEntBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnUSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents label59 As Label
    Friend WithEvents txtUDescr As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents pnlUGrd As Panel
    Friend WithEvents btnBHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnUMod As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnUNew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnUDel As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnUView As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents dgUForm As DataGridView
    Friend WithEvents dgFormNm As DataGridViewTextBoxColumn
    Friend WithEvents dgDesc As DataGridViewTextBoxColumn
    Friend WithEvents dgFileNm As DataGridViewTextBoxColumn
    Friend WithEvents dgCopyFrom As DataGridViewTextBoxColumn
    Friend WithEvents dgDSrno As DataGridViewTextBoxColumn
    Friend WithEvents btnUBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblDetText As Label
    Friend WithEvents btnUsrDef As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlBillHelp As Panel
    Friend WithEvents btnBCopy As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnBillBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents label66 As Label
    Friend WithEvents dgBM As DataGridView
    Friend WithEvents dgBMacNm As DataGridViewTextBoxColumn
    Friend WithEvents dgBMacDes As DataGridViewTextBoxColumn
    Friend WithEvents cboUFormat As ComboBox
    Friend WithEvents cboUFormEnt As ComboBox
    Friend WithEvents label2 As Label
    Friend WithEvents txtTagLine As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblEnvSize As Label
    Friend WithEvents btnSetup As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents txtSearch As TextBox
    Friend WithEvents label3 As Label
    Friend WithEvents chkSetDef As CheckBox

    ''' <summary>
    ''' These three fields follow Word's object hierarchy: the Application, its Documents
    ''' collection, and one Document from it. They are COM interop references held as fields, so
    ''' they outlive any single method call on this form.
    ''' </summary>
    Private _wordApp As Microsoft.Office.Interop.Word.Application
    Private _wordDocuments As Microsoft.Office.Interop.Word.Documents
    Private _wordDocument As Microsoft.Office.Interop.Word.Document

    ''' <summary>
    ''' Set explicitly to False, which is also the default value of a Boolean field.
    ''' </summary>
    Private _isLoaded As Boolean = False

    ''' <summary>
    ''' InitializeComponent is called before any other work, so code that touches the control fields
    ''' should run only after it has returned.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, not during finalization, so managed
        ' components are released only then; _components can be Nothing when the form owns no
        ' container.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' The base Form call always runs, whether disposing is True or False, so the Form's own
        ' cleanup is never skipped.
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
