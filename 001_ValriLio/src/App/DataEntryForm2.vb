' Keeps a data-entry form's state in public text fields, a dirty flag, private counters and string
' arrays. The constructor builds the controls with InitializeComponent, and Dispose releases
' _components before the base form.
Namespace App
Partial Public Class DataEntryForm2
    Inherits System.Windows.Forms.Form

    'Обязательно для дизайнера форм Windows Forms

    Public IsDirty As Boolean = False

    Dim _recordId As Integer = 0
    Dim IsLocked As Boolean = False
    Dim TitleText As String = AppStrings.Messages.EmptyText()

    ''' <summary>
    ''' The option values 1 to 7 are stored boxed as Object and are read-only, so they are set only
    ''' here.
    ''' </summary>
    Private ReadOnly OptionOne As Object = 1
    Private ReadOnly OptionTwo As Object = 2
    Private ReadOnly OptionThree As Object = 3
    Private ReadOnly OptionFour As Object = 4
    Private ReadOnly OptionFive As Object = 5
    Private ReadOnly OptionSix As Object = 6
    Private ReadOnly OptionSeven As Object = 7

    Public PrimaryText As String = AppStrings.Messages.EmptyText()
    Public SecondaryText As String = AppStrings.Messages.EmptyText()
    Public SelectedPartyName As String = AppStrings.Messages.EmptyText()
    Public NoteText As String = AppStrings.Messages.EmptyText()
    Public CodeText As String = AppStrings.Messages.EmptyText()
    Public SelectedGstin As String = AppStrings.Messages.EmptyText()
    Public PhoneText As String = AppStrings.Messages.EmptyText()
    ''' <summary>
    ''' A VB array size is its upper index, so Buffer(10) holds 11 slots (0 to 10) and Alphabet(25)
    ''' holds 26.
    ''' </summary>
    Dim Buffer(10) As String
    Dim Alphabet(25) As String
    Dim Tokens(10) As String
    Dim Codes(10) As String
    Dim Index As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' _components is released only when disposing is True and it exists.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' Being in Finally, base disposal runs even if _components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
