' Holds the form's editing state, its constructor and its disposal: public fields let callers set
' or read values such as mode, counts and title, while private fields track position, totals and
' flags between event handlers.
Namespace Reports
    Partial Class DataEntryForm4
        Inherits System.Windows.Forms.Form

        Public IsEditMode As Boolean = False
        Public IsCancelled As Boolean = False
        Private _baseQuery As String = Localization.StringTable.A()
        Private _currentInvoiceNo As String = Localization.StringTable.A()
        Public RowCount As Integer = 0
        Public ColumnCount As Integer = 0
        Public ItemId As Integer = 0
        Private CurrentRowIndex As Integer = 0
        Private CurrentColumnIndex As Integer = 0
        Private _isDirty As Boolean = False
        Private PeriodTotal As Double = 0
        Private PeriodBalance As Double = 0
        Private SavedDateText As String = Localization.StringTable.A()
        Private InterestRate As Double = 0
        Private _autoAdvanceEnabled As Boolean = False
        Private _currentMode As Integer = 0
        Private _isEditing As Boolean = False
        Private SortOrder As Integer = 0
        Public Capacity As Integer = 0
        Public ItemCount As Integer = 0
        Public FormTitle As String = Localization.StringTable.CachedString700()

        ''' <summary>
        ''' Field initializers run before this body, so every field above already has its default
        ''' when the controls are built.
        ''' </summary>
        Public Sub New()
            InitializeComponent()
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub Dispose(disposing As Boolean)
            ' Disposing is true only for an explicit Dispose call, not finalization; the null
            ' check covers a form that never created a components container.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

    End Class
End Namespace
