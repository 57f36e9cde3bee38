' Holds the form's state fields, set as the form is constructed, plus the constructor and the
' disposal that releases the form's components.
Imports System.Threading.Thread
Imports System.io
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Firefox
Imports OpenQA.Selenium.Support.UI
Imports OpenQA.Selenium.Remote
Imports OpenQA.Selenium.Internal
Imports OpenQA.Selenium.Interactions
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json

Namespace DataEntry
Partial Public Class DataEntryForm2
    Inherits System.Windows.Forms.Form

    Public HelpLookupActive As Boolean = False
    Public IsPaused As Boolean = False

    ''' <summary>
    ''' Read once per form instance, when the field initializers run.
    ''' </summary>
    Dim _baseDirectory As String = DateSeparators.AppStrings.GetBaseDirectory()
    Dim _currentRecordId As Integer = 0
    Dim _isDirty As Boolean = False

    ''' <summary>
    ''' Starting values come from BalanceTools members, not literals.
    ''' </summary>
    Dim _editingRowIndex As Integer = Global.App.Forms.BalanceTools.Choice87
    Dim _goodsCount As Integer = Global.App.Forms.BalanceTools.Choice09
    Dim _currentIndex As Integer = 0
    Dim _lastIndex As Integer = 0

    Dim _hitCount As Integer = 0
    Dim _auxValue As Integer = 0

    Dim _isEditMode As Boolean = False

    ''' <summary>
    ''' In VB the field initializers above have already run by the time InitializeComponent is
    ''' called.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' _components is released only on an explicit Dispose, not from finalization, and only if
        ' it was created.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
