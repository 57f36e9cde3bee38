' Holds the field state of the EntryForm window along with its construction and teardown. Fields
' get their starting values first, the constructor then builds the controls through
' InitializeComponent, and Dispose releases the components container before handing off to the
' base form.
Imports System.ComponentModel
Imports System.Diagnostics.Eventing.Reader
Imports System.Drawing.Drawing2D
Imports System.Net.Sockets
Imports System.Resources
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Interactions
Imports OpenQA.Selenium.PhantomJS
Imports OpenQA.Selenium.Support.PageObjects
Imports OpenQA.Selenium.Support.UI

Namespace App
Partial Class EntryForm
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Each field below gets its starting value when an instance is created, before the constructor
	''' body runs InitializeComponent, so designer-built controls see these values already set.
	''' </summary>
	Dim _initialized As Boolean = False
	Public ClosePending As Boolean = False
	Public IsCancelled As Boolean = False
	Dim _baseQuery As String = AppStrings.Messages.GetText()
	Dim CurrentText As String = AppStrings.Messages.GetText()
	Dim _editModeActive As Boolean = False
	Dim _currentRowIndex As Integer = 0
	Dim _lastSelectedColumn As Integer = 0
	Dim HasPrinted As Boolean = False
	Dim _isReadOnly As Boolean = False
	Dim _currentMode As String = AppStrings.Messages.GetText()
	Dim SavedRecordNumber As Integer = 0
	Dim _userName As String = AppStrings.Messages.GetText()
	Public Mode As Integer = CInt(Global.App.Forms.BalanceTools.Choice01)
	Public FocusSecondary As Boolean = False
	Dim FilterEnabled As Boolean = True
	Dim _filterFourth As String = AppStrings.Messages.GetText()
	Dim _bankCode As String = AppStrings.Messages.GetText()
	Dim _cityCode As String = AppStrings.Messages.GetText()
	Dim _areaCode As String = AppStrings.Messages.GetText()
	Dim _chequeNo As String = AppStrings.Messages.GetText()
	Dim _detailFive As String = AppStrings.Messages.GetText()
	Dim FilterText As String = AppStrings.Messages.GetText()
	Dim StatusCode As Integer = 0
	Dim PendingCount As Integer = 0
	Dim _discountPercent As Integer = 0
	Dim _isVatApplied As Boolean = False
	Dim _currentRowIndex2 As Integer = 0
	Dim _filterPrefix As String = AppStrings.Messages.GetText()
	Dim _itemName As String = AppStrings.Messages.GetText()
	Dim _exportPath As String = AppStrings.Messages.GetText()
	Dim _exportFormat As String = AppStrings.Messages.GetText()
	''' <summary>
	''' Unlike most flags here, this one and FilterEnabled start as True.
	''' </summary>
	Dim IsPendingEdit As Boolean = True

	Public Sub New()
		' This call is required by the designer.
		InitializeComponent()
	End Sub

	''' <summary>
	''' Clean up any resources being used.
	''' </summary>
	''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		' Managed components are released only on an explicit Dispose call; when disposing is
		' False, or _components was never created, this step is skipped.
		If disposing AndAlso _components IsNot Nothing Then
			_components.Dispose()
		End If
		' The base form is disposed on both paths, after the components, so its own cleanup runs
		' last.
		MyBase.Dispose(disposing)
	End Sub
End Class
End Namespace
