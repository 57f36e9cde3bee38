' Holds the designer-managed half of a Windows Forms form: every control field, a few private
' state fields, the constructor and Dispose. The controls fall into two groups: an entry panel of
' styled text boxes, radio buttons grouped in panels, combo boxes and save and back buttons, and a
' grid-list panel of a search box, a DataGridView with named columns and a row of plain buttons.
' Each control is a Friend WithEvents field, so Handles clauses in this class bind to its events.
' InitializeComponent must run before any control is used, because until then every one of these
' fields is Nothing.
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports Newtonsoft
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Schema
Imports System.Drawing.Text
Imports mySWTOOL.melraRel
Imports mySWTOOL.melraRel.ImsDatAcces
Imports MessagingToolkit.Barcode
Imports MessagingToolkit.QRCode.Codec
Namespace App.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GridEntryForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new instance to any WithEvents field moves every Handles-bound handler onto the
    ''' new object and detaches it from the old one. Replace a control through the designer rather
    ''' than by hand.
    ''' </summary>
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PnlEntry As mySWTOOL.melraRel.MyPnlEntry
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents Btnsave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblOPBAL As System.Windows.Forms.Label
    Friend WithEvents TxtName As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PnlGrid As mySWTOOL.melraRel.PanelGridList
    ''' <summary>
    ''' Fields declared with short type names such as Button and Label resolve through project-level
    ''' imports, since this file imports no System.Windows.Forms namespace. Moving the file to a
    ''' project without that import would break them.
    ''' </summary>
    Friend WithEvents BtnPrnt As Button
    Friend WithEvents BtnQry As Button
    Friend WithEvents TxtSearch As TextBox
    Friend WithEvents DGrdLst As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents BtnNew As Button
    Friend WithEvents BtnMod As Button
    Friend WithEvents BtnRem As Button
    Friend WithEvents BtnExit As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents TxtCOMM As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' The radio buttons sit in separate container panels, and only buttons sharing a container
    ''' exclude each other. Moving one to another panel changes which options can be chosen
    ''' together.
    ''' </summary>
    Friend WithEvents RdFinProd As RadioButton
    Friend WithEvents RdRawMat As RadioButton
    Friend WithEvents RdKgs As RadioButton
    Friend WithEvents RdMeters As RadioButton
    Friend WithEvents RdTradItem As RadioButton
    Friend WithEvents Label3 As Label
    Friend WithEvents TxtGCODE As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblUType As Label
    Friend WithEvents lblGType As Label
    Friend WithEvents pnlGType As Panel
    Friend WithEvents pnlUType As Panel
    Friend WithEvents Label7 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents TxtRemark As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label8 As Label
    Friend WithEvents TxtDetail As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblNewMod As Label
    Friend WithEvents Label64 As Label
    Friend WithEvents CboTAXES1 As ComboBox
    Friend WithEvents CboBTYPE1 As ComboBox
    Friend WithEvents Label49 As Label
    Friend WithEvents rdOthr As RadioButton
    Friend WithEvents rdNos As RadioButton
    Friend WithEvents rdWorkInPrc As RadioButton
    Friend WithEvents Label18 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents RdGd As RadioButton
    Friend WithEvents RdServ As RadioButton
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents TxtRate3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents TxtRate2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents TxtRate1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblCd As Label
    Friend WithEvents TxtCd As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkExmpt As CheckBox
    Friend WithEvents pnlRateAppl As Panel
    Friend WithEvents Label10 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents TxtCSTPERC As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label42 As Label
    Friend WithEvents TxtACSTPERC As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblEXCISEP As Label
    Friend WithEvents TxtVATPerc As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblLSTP As Label
    Friend WithEvents TxtAVATPERC As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents pnlVatCST As Panel
    ''' <summary>
    ''' The grid's columns are fields too, so code can refer to a column by field rather than by
    ''' index or name string. Their order in the grid comes from InitializeComponent, not from the
    ''' order declared here.
    ''' </summary>
    Friend WithEvents DgNAME As DataGridViewTextBoxColumn
    Friend WithEvents DgGCODE As DataGridViewTextBoxColumn
    Friend WithEvents DgREMARK As DataGridViewTextBoxColumn
    Friend WithEvents DgGTYPESTR As DataGridViewTextBoxColumn
    Friend WithEvents DgUTYPESTR As DataGridViewTextBoxColumn
    Friend WithEvents DgDETAIL As DataGridViewTextBoxColumn
    Friend WithEvents DgSRNO As DataGridViewTextBoxColumn
    Friend WithEvents DgUTYPE As DataGridViewTextBoxColumn
    Friend WithEvents DgTYPE As DataGridViewTextBoxColumn
    Friend WithEvents DgMARK As DataGridViewCheckBoxColumn
    Friend WithEvents DgCODE As DataGridViewTextBoxColumn
    Friend WithEvents DgHEAD As DataGridViewTextBoxColumn
    Friend WithEvents DgNEXT1 As DataGridViewTextBoxColumn
    Friend WithEvents DgLAST As DataGridViewTextBoxColumn
    Friend WithEvents DgSTAX As DataGridViewTextBoxColumn
    Friend WithEvents DgCOMM As DataGridViewTextBoxColumn
    Friend WithEvents Label20 As Label
    Friend WithEvents TxtSaleRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label21 As Label
    Friend WithEvents TxtPurcRate As mySWTOOL.melraRel.myTextbox1.MyTextbox

    ''' <summary>
    ''' Field initializers run before the constructor body. This value is therefore set before
    ''' InitializeComponent has created any control, and the initializer must not touch one.
    ''' </summary>
    Private _moduleName As String = Localization.StringTable.A()
    ''' <summary>
    ''' Each new form starts with these at 0 and False. _currentId has no initializer and takes
    ''' Integer's default of 0.
    ''' </summary>
    Private _currentId As Integer
    Private _selectedRow As Integer = 0
    Private _pageIndex As Integer = 0
    Private _isLoaded As Boolean = False

    ''' <summary>
    ''' Extra setup belongs after InitializeComponent. Before that call, every control field is
    ''' still Nothing.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False, Dispose is running from finalization, and managed objects must
        ' not be touched, so the container is released only on an explicit Dispose. The Nothing
        ' check covers a form whose designer code never created the container.
        If disposing AndAlso Me.components IsNot Nothing Then
            Me.components.Dispose()
        End If
        ' Calling the base last lets the form release its own handle and child controls after the
        ' container's components have been released.
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
