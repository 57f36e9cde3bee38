' Sets up the report window's state fields, builds its designer-created controls when constructed,
' and releases its component container before handing disposal to the base form.
Namespace App
Partial Public Class ReportForm
    Inherits Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form's disposal run even if disposing the components
        ' throws.
        Try
            ' Components are disposed only on an explicit Dispose call, where disposing is True,
            ' and only when the container exists.
            If disposing AndAlso Components IsNot Nothing Then
                Components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項

#Region "variables"
    Public IsImportRunning As Boolean = False
    ''' <summary>
    ''' The -1 starting value keeps an unset count apart from any real count of zero or more.
    ''' </summary>
    Public RecordCount As Integer = -1
    Public Caption As String = Localization.StringTable.DecodedText1()
    Private SelectedPeriod As String = Localization.StringTable.DecodedText1()
    Private SelectedStatus As String = Localization.StringTable.DecodedText1()
    Private ReadOnly ExportLock As Object = Localization.StringTable.DecodedText2()
    Private ReadOnly ImportLock As Object = Localization.StringTable.DecodedText3()
    Private ReadOnly ProgressLock As Object = Localization.StringTable.DecodedText3051()
    Private _currentRowIndex As Integer = 0
    Private TotalCount As Integer = 0
    Private IsCancelled As Boolean = True
    Private ErrorCount As Integer = 0
    Private IsExporting As Boolean = False
    Private SelectedRows As New ArrayList
#End Region
End Class
End Namespace
