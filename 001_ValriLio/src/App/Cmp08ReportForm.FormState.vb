' Holds the report form's state fields, most seeded from the localization string table, plus its
' constructor and disposal logic.
Imports System.ComponentModel

Namespace App
Partial Public Class Cmp08ReportForm
    Inherits Form

    Private _dueItems As New ArrayList
    Public FirstIndex As Integer = 0
    Public AssessmentIndex As Integer = 0
    Public QuarterIndex As Integer = 0
    Private _captionText As String = Localization.StringTable.GetString()
    Private _footerText As String = Localization.StringTable.GetString()

    Private _isDirty As Boolean = False
    Public PartyState As String = Localization.StringTable.GetString4794()
    Public HeaderText As String = Localization.StringTable.GetString9182()

    Public FooterText As String = Localization.StringTable.GetString9183()

    Public AssessmentType As String = Localization.StringTable.GetString4046()
    Private _fallbackText As String = Localization.StringTable.GetString4046()
    Private SelectedPeriodIndex As Integer = 0

#Region "Auto Generated"
    ''' <summary>
    ''' Field initializers run before this body, so the localized strings are already set when
    ''' InitializeComponent builds the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only when disposing is True; on a False call they are
            ' skipped.
            If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        Finally
            ' Runs in Finally so the base form is still disposed if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
#End Region
End Class
End Namespace
