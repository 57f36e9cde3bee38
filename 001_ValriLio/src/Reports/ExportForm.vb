' Declares a Windows Forms window for export work: option check boxes, two radio buttons, labels,
' panels and styled buttons from the mySWTOOL library, plus a public busy flag, two row lists and
' fixed-size arrays of Double totals that start at zero. The constructor builds the controls
' first, and Dispose releases the component container before handing off to the base form.
Imports mySWTOOL
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.Net.Mail

Namespace Reports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ExportForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for designer components; it may stay Nothing, which is why Dispose checks it.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any Handles clause on these fields follow the control assigned to them.
    ''' </summary>
    Friend WithEvents SubtitleLabel As System.Windows.Forms.Label
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents LblFileNm As System.Windows.Forms.Label
    Friend WithEvents SearchButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents MonthComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents Label291 As System.Windows.Forms.Label
    Friend WithEvents PnlGST4 As System.Windows.Forms.Panel
    Friend WithEvents BtnExport4 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents FilterCheck1 As System.Windows.Forms.CheckBox
    Friend WithEvents FilterCheck2 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAT2 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkTXOS As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAll2 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkImps2 As System.Windows.Forms.CheckBox
    Friend WithEvents Chkb2b2 As System.Windows.Forms.CheckBox
    Friend WithEvents Chkb2bur2 As System.Windows.Forms.CheckBox
    Friend WithEvents PnlJW4 As System.Windows.Forms.Panel
    Friend WithEvents BtnExpJW4 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ChkAllJW As System.Windows.Forms.CheckBox
    Friend WithEvents ChkMfgToJW As System.Windows.Forms.CheckBox
    Friend WithEvents ChkJWToMfg As System.Windows.Forms.CheckBox
    Friend WithEvents pnlRate As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rdJobRate As System.Windows.Forms.RadioButton
    Friend WithEvents rdPurchaseRate As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Public flag that starts False; other code can read it to see whether the form is working.
    ''' </summary>
    Public IsBusy As Boolean = False
    Private _selectedRows As ArrayList = New ArrayList
    Private _allRows As ArrayList = New ArrayList
    ''' <summary>
    ''' A VB array bound is the last index, so New Double(8) {} holds nine values, indices 0 to 8.
    ''' </summary>
    Private FifthRowValuesA As Double() = New Double(8) {}
    Private FifthRowValuesB As Double() = New Double(8) {}
    Private SixthRowValues As Double() = New Double(8) {}
    Private SeventhRowValues As Double() = New Double(8) {}
    Private FirstRowValues As Double() = New Double(7) {}

    ''' <summary>
    ''' These arrays hold seven values, indices 0 to 6, while FirstRowValues and SecondRowValues
    ''' hold eight.
    ''' </summary>
    Private ThirdRowValues As Double() = New Double(6) {}
    Private _quarterTotalsB As Double() = New Double(6) {}
    Private _quarterTotalsC As Double() = New Double(6) {}
    Private _quarterTotalsD As Double() = New Double(6) {}
    Private FourthRowValues As Double() = New Double(6) {}
    Private NinthRowValues As Double() = New Double(6) {}
    Private EighthRowValues As Double() = New Double(6) {}
    Private SecondRowValues As Double() = New Double(7) {}

    ''' <summary>
    ''' InitializeComponent must run before any code touches the control fields, or they are still
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call; from a finalizer, managed
        ' components are left alone.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' Runs on every path so the base form always frees its own resources.
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
