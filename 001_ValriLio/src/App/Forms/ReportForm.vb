' Declares the designer-managed half of a Windows Forms report window: its labels, radio buttons,
' combo boxes, custom text, date and help boxes, panels and buttons, plus read-only numeric code
' fields and OleDb command and reader fields. The constructor runs InitializeComponent to build
' the controls, so none of them can be used before construction finishes. Dispose releases the
' component container only on an explicit dispose, then always passes control to the base form.
Namespace App.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ReportForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls' events, and assigning a new control
    ''' to one of these fields moves those handlers to the new instance automatically.
    ''' </summary>
    Friend WithEvents TitleLabel As Label
    Friend WithEvents ExitButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents EntryPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents HeaderPanel As Panel
    Friend WithEvents InvoiceDueRadio As RadioButton
    Friend WithEvents RdDetail As RadioButton
    Friend WithEvents RdSummary As RadioButton
    Friend WithEvents ProceedButton As Button
    Friend WithEvents InvoicePaidRadio As RadioButton
    Friend WithEvents InvoiceDueDayBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents InvoiceDueDayLabel As Label
    Friend WithEvents AgentCombo As ComboBox
    Friend WithEvents TradeAccountCombo As ComboBox
    Friend WithEvents CboPARTY As ComboBox
    Friend WithEvents PartyLabel As Label
    Friend WithEvents AgentLabel As Label
    Friend WithEvents TradeAccountLabel As Label
    Friend WithEvents EffectiveDayLabel As Label
    Friend WithEvents Caption4Label As Label
    Friend WithEvents TxtIntDay As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label1 As Label
    Friend WithEvents TxtIntrRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Caption2Label As Label
    Friend WithEvents Caption5Label As Label
    Friend WithEvents ToDatePicker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents FromDatePicker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents DateLabel As Label
    Friend WithEvents BottomPanel As Panel
    Friend WithEvents Caption6Label As Label
    Friend WithEvents SortByPartyRadio As RadioButton
    Friend WithEvents SortByDateRadio As RadioButton
    Friend WithEvents TradeAccountNameBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents AgentNameBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents PartyNameBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Caption3Label As Label

    ''' <summary>
    ''' Field initializers run before the constructor body, so this takes the value of
    ''' BalanceTools.Choice33 once, at construction, and does not follow later changes; CInt throws
    ''' if that value cannot convert to Integer.
    ''' </summary>
    Public LoadedSetting As Integer = CInt(BalanceTools.Choice33)

    ''' <summary>
    ''' Each of the four groups A to D restarts its codes at 1, and every code is stored boxed as
    ''' Object, so any arithmetic or comparison with them is late-bound.
    ''' </summary>
    Private ReadOnly _codeOneA As Object = 1
    Private ReadOnly _codeTwoA As Object = 2
    Private ReadOnly _codeThreeA As Object = 3
    Private ReadOnly _codeFourA As Object = 4
    Private ReadOnly _codeFiveA As Object = 5

    Private ReadOnly _codeOneB As Object = 1
    Private ReadOnly _codeTwoB As Object = 2
    Private ReadOnly _codeThreeB As Object = 3
    Private ReadOnly _codeFourB As Object = 4
    Private ReadOnly _codeFiveB As Object = 5
    Private ReadOnly _codeSixB As Object = 6
    Private ReadOnly _codeSevenB As Object = 7

    Private ReadOnly _codeOneC As Object = 1
    Private ReadOnly _codeTwoC As Object = 2
    Private ReadOnly _codeThreeC As Object = 3
    Private ReadOnly _codeFourC As Object = 4
    Private ReadOnly _codeFiveC As Object = 5

    ''' <summary>
    ''' Group D holds 1, 2, then 4 through 17, with 14 named _batchColumn.
    ''' </summary>
    Private ReadOnly _codeOneD As Object = 1
    Private ReadOnly _codeTwoD As Object = 2
    Private ReadOnly _codeFourD As Object = 4
    Private ReadOnly _codeFiveD As Object = 5
    Private ReadOnly _codeSixD As Object = 6
    Private ReadOnly _codeSevenD As Object = 7
    Private ReadOnly _codeEightD As Object = 8
    Private ReadOnly _codeNineD As Object = 9
    Private ReadOnly _codeTenD As Object = 10
    Private ReadOnly _codeElevenD As Object = 11
    Private ReadOnly _codeTwelveD As Object = 12
    Private ReadOnly _codeThirteenD As Object = 13
    Private ReadOnly _batchColumn As Object = 14
    Private ReadOnly _codeFifteenD As Object = 15
    Private ReadOnly _codeSixteenD As Object = 16
    Private ReadOnly _codeSeventeenD As Object = 17
    ''' <summary>
    ''' A new form starts with no command or reader open and with _initialized False.
    ''' </summary>
    Private _initialized As Boolean = False
    Private _dbCommand As OleDb.OleDbCommand
    Private _dataReader As OleDb.OleDbDataReader

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, meaning an explicit Dispose
        ' rather than finalization, and only if _components was ever assigned.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' This base call runs on both paths, so the form's window and child controls are released
        ' even when _components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
