' Declares the entry form's state and its lifetime: public flags other code can set or read,
' private counters, amounts and mode text seeded from the string table. The constructor builds the
' designer controls, and Dispose releases them.
Imports Localization

Namespace App.Forms
Partial Public Class EntryForm
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private _components As System.ComponentModel.IContainer

    Public QuitRequested As Boolean = False
    Public IsInitialized As Boolean = False
    Dim _initialText As String = StringTable.A()

    Dim _selectedRowIndex As Integer = 0
    Dim SavedColumnIndex As Integer = 0

    Dim _savePending As Boolean = False
    Public Paused As Boolean = False
    Public OpenedFromSearch As Boolean = False

    Dim _lastRecordNumber As Integer = 0
    Dim _dueAmount As Double = 0
    Dim _protocolRecord As Integer = 0
    Dim _protocolTable As String = StringTable.A()

    Dim RowsWritten As Boolean = False
    Dim _loaded As Boolean = False
    Dim HasPendingChanges As Boolean = False
    Dim _tablesValid As Boolean = False
    Dim _currentMode As String = StringTable.LazyString2010()

    ''' <summary>
    ''' Builds the designer controls; the field initializers above run before this body.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal, and only if the designer created a
        ' container.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
