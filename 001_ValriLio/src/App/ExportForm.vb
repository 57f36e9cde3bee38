' Designer-side half of a Windows Forms dialog that declares its controls, frees its component
' container on disposal, and holds numeric mode values and public settings fields; instance field
' initializers run before the constructor body, so these fields are already set when
' InitializeComponent builds the controls.
Namespace App
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ExportForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose, not from the finalizer, and only if
        ' a container was created.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' The base call runs in both cases so the form's own resources are released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents TisCountLabel As Label
    Friend WithEvents InfoCodeLabel As Label
    Friend WithEvents InfoCodeCombo As ComboBox
    Friend WithEvents TotalPromptLabel As Label
    Friend WithEvents FooterTotalLabel As Label
    Friend WithEvents ExportDividendButton As Button
    Friend WithEvents ExportCapitalGainButton As Button
    Friend WithEvents AssYearCombo As ComboBox
    Friend WithEvents ProceedButton As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents DownloadToolButton As Button

    Public ReadOnly AltSuffix = 1
    Public ReadOnly ExpectedValue = 2
    Public Const MinimumColumns = 4
    Public Const MaximumColumns = 5
    ''' <summary>
    ''' Declared bound 8 gives nine elements, indices 0 through 8.
    ''' </summary>
    Public _buckets(8) As Integer
    ''' <summary>
    ''' Initializers run in textual order, so ExpectedValue is already 2 here and ChosenIndex starts
    ''' at 2.
    ''' </summary>
    Public ChosenIndex As Integer = ExpectedValue
    Public IsStandalone As Boolean = False
    Public BatchNumber As Integer = Global.App.Forms.DataHelpers.aglr

    Public _defaultCaption As String = AppStrings.Messages.A()
    Private _currentIndex As Integer = 0
    Private ReadOnly DetailModeValue = 1
    Private ReadOnly ModeEdit = 2
    Private ReadOnly ModeDelete = 3
    Private ReadOnly FourthLineKey = 4
    Private ReadOnly FifthLineKey = 5
    Private ReadOnly ModeRefresh = 6
    Private ReadOnly ModeBrowse = 7
    Private _counter As Integer = 0

    Private _baseTemplateText As String = AppStrings.Messages.A()
    Public _defaultPath As String = AppStrings.Messages.A()

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
End Namespace
