' Declares the designer-side half of a Windows Forms data-entry form. It holds the control fields,
' a few integer state fields with an ArrayList, a constructor that builds the controls through
' InitializeComponent, and a Dispose override that releases the component container. The controls
' are grouped on several panels (cash entry, goods entry, cash party, records), and the records
' panel has a grid with check, date and amount columns.
Namespace DataEntry
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EntryForm3
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is Friend and WithEvents, so a method with a Handles clause on one of these
    ''' fields is attached when the field is assigned. Assigning a new control moves those handlers
    ''' from the old control to the new one.
    ''' </summary>
    Friend WithEvents PnlCashEntry As mySWTOOL.melraRel.MyPnlEntry
    Friend WithEvents Label2 As Label
    Friend WithEvents CboVoucType As ComboBox
    Friend WithEvents TxtParty As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtCash As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Btnsave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblAcc1 As Label
    Friend WithEvents BtnBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DtDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents LblCHQNO As Label
    Friend WithEvents TxtCHQNO As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblAcc2 As Label
    Friend WithEvents LblAMOUNT As Label
    Friend WithEvents TxtAMOUNT As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblREMARK As Label
    Friend WithEvents TxtREMARK As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label5 As Label
    Friend WithEvents TxtFrom As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DtEnd As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents CboType As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents TxtVariation As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label7 As Label
    Friend WithEvents CboHoliday As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents TxtRndOff As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblAccName As Label
    Friend WithEvents PnlAtoInv As Panel
    Friend WithEvents TxtAgentNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents LblAGENT As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents CboTaxes As ComboBox
    Friend WithEvents PnlGoodsEnt As Panel
    Friend WithEvents LblGSTRate As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents LblUnit As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents TxtGoodsNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents LblExpFormat As Label
    Friend WithEvents CboExpFormat As ComboBox
    Friend WithEvents Label37 As Label
    Friend WithEvents CboInvType As ComboBox
    Friend WithEvents cboPplace As ComboBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents LblPGstNo As Label
    Friend WithEvents LblBTYPE As Label
    Friend WithEvents CboBTYPE As ComboBox
    Friend WithEvents ChkPCash As CheckBox
    Friend WithEvents PnlCash As Panel
    Friend WithEvents Label60 As Label
    Friend WithEvents Label59 As Label
    Friend WithEvents TxtCGSTNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtCParty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PnlRecord As Panel
    Friend WithEvents BtnSaveRec As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DgRec As DataGridView
    Friend WithEvents Label14 As Label
    ''' <summary>
    ''' These three are grid column objects, not controls. DgMark is a checkbox column, so its cells
    ''' hold check states rather than text.
    ''' </summary>
    Friend WithEvents DgMark As DataGridViewCheckBoxColumn
    Friend WithEvents DgDate As DataGridViewTextBoxColumn
    Friend WithEvents DgAmt As DataGridViewTextBoxColumn
    Friend WithEvents LblTODate As Label
    Friend WithEvents RdPeriod As RadioButton
    Friend WithEvents RdAnnaul As RadioButton
    Friend WithEvents CboQrt As ComboBox
    Friend WithEvents CboMonth As ComboBox
    Friend WithEvents RdQtr As RadioButton
    Friend WithEvents RdMonthly As RadioButton
    Friend WithEvents Label291 As Label
    Friend WithEvents LblTotRec As Label
    Friend WithEvents pnlAmtType As Panel
    Friend WithEvents rdTransactionAmt As RadioButton
    Friend WithEvents rdTotalAmount As RadioButton

    ''' <summary>
    ''' A class-level Dim is Private. These integers start at zero until the form's code sets them.
    ''' </summary>
    Dim _pageIndex As Integer
    Dim _currentItemId As Integer
    Dim _parentItemId As Integer
    Dim _currentHelpValue As Integer
    Dim _recordTotal As Integer
    ''' <summary>
    ''' The list is created with each form instance, so it is never Nothing after construction.
    ''' ArrayList is untyped, so items come back as Object and must be cast.
    ''' </summary>
    Dim _recordList As ArrayList = New ArrayList

    ''' <summary>
    ''' Every WithEvents control field is Nothing until InitializeComponent runs, so nothing may
    ''' touch a control before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag is True only on an explicit Dispose call, and only then are managed
        ' components released. The IsNot Nothing test covers a form where no container was ever
        ' created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not disposing is True, so the Form base class can still
        ' release its own resources.
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
