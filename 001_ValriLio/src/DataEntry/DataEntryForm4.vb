' Defines part of a Windows Forms data entry window: the controls the designer manages, private
' state fields, a public flag, disposal and the constructor. New runs InitializeComponent first,
' so the declared controls exist once construction returns. Dispose frees the designer's component
' container before the base form tears down.
Namespace DataEntry
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DataEntryForm4
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when disposing is True, meaning Dispose was called
        ' explicitly rather than from finalization, and only if the container was ever created.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' The base call runs whether or not components existed, so the form's own handle and child
        ' controls are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods declared with Handles attach to these controls' events.
    ''' </summary>
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtTOTGVALO As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PnlGarm As Windows.Forms.Panel
    Friend WithEvents TxtQ10 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ9 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ8 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ7 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ6 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblGQ10 As Windows.Forms.Label
    Friend WithEvents LblGQ9 As Windows.Forms.Label
    Friend WithEvents LblGQ8 As Windows.Forms.Label
    Friend WithEvents LblGQ7 As Windows.Forms.Label
    Friend WithEvents LblGQ6 As Windows.Forms.Label
    Friend WithEvents LblGQ5 As Windows.Forms.Label
    Friend WithEvents LblGQ4 As Windows.Forms.Label
    Friend WithEvents LblGQ3 As Windows.Forms.Label
    Friend WithEvents LblGQ2 As Windows.Forms.Label
    Friend WithEvents LblGQ1 As Windows.Forms.Label
    Friend WithEvents TxtGroup As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents LblGroup As Windows.Forms.Label
    Friend WithEvents btnExcel As Windows.Forms.Button

#Region "Variables"
    ''' <summary>
    ''' The field initializer runs during construction, before InitializeComponent in New.
    ''' </summary>
    Private _baseQuery As String = DateSeparators.AppStrings.A()
    Private _secondaryHelpId As Integer
    Private _entryMode As Integer = 0
    Private _isAdding As Boolean = False
    Private _gridIndex As Integer = 0
    Private _selectedRowIndex As Integer = 0
    Private _rowCount As Integer = 0
    Private _currentPageIndex As Integer = 0

    ''' <summary>
    ''' Public so other code can read or set it; it starts False for each new form.
    ''' </summary>
    Public HasDetailEntries As Boolean = False
#End Region

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

End Class
End Namespace
