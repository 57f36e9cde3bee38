' Declares the controls and a few state fields of a Windows Forms window as the designer-generated
' part of a partial class. The constructor builds the controls through InitializeComponent, and
' Dispose releases the component container when the form is disposed. The controls include radio
' buttons, text boxes for days and a rate, date pickers, a data grid with its columns and several
' buttons.
Imports Excel = Microsoft.Office.Interop.Excel
Imports mySWTOOL.melraRel
Imports MessagingToolkit
Imports MessagingToolkit.QRCode.Codec.Filter
Imports myGTOOL.IMS_Class
Imports myGTOOL
Imports System.Data.Odbc


Namespace App.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ReportForm6
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field lets a method bind to that control's events with a Handles clause, and
    ''' assigning a new object to the field moves those bindings to it.
    ''' </summary>
    Friend WithEvents _titleLabel As System.Windows.Forms.Label
    Friend WithEvents _exitButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _ledgerAccountGridPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents _mainPanel As System.Windows.Forms.Panel
    Friend WithEvents _supplierRadio As System.Windows.Forms.RadioButton
    Friend WithEvents _customerRadio As System.Windows.Forms.RadioButton
    Friend WithEvents _shroffRadio As System.Windows.Forms.RadioButton
    Friend WithEvents _proceedButton As System.Windows.Forms.Button
    Friend WithEvents _invoiceDueDayBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _invoiceDueDayLabel As System.Windows.Forms.Label
    Friend WithEvents _partyLabel As System.Windows.Forms.Label
    Friend WithEvents _interestDayCaption As System.Windows.Forms.Label
    Friend WithEvents _interestDayBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _amountCaption As System.Windows.Forms.Label
    Friend WithEvents _interestRateBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _interestRateCaption As System.Windows.Forms.Label
    Friend WithEvents _classDetailPanel As System.Windows.Forms.Panel
    Friend WithEvents _classDetailRadio As System.Windows.Forms.RadioButton
    Friend WithEvents _classSummaryRadio As System.Windows.Forms.RadioButton
    Friend WithEvents _toDateCaption As System.Windows.Forms.Label
    Friend WithEvents _toDatePicker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents _fromDatePicker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents _fromDateCaption As System.Windows.Forms.Label
    Friend WithEvents _dateTitleLabel As System.Windows.Forms.Label
    Friend WithEvents _detailButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _manualRadio As System.Windows.Forms.RadioButton
    Friend WithEvents PnlUForm As System.Windows.Forms.Panel
    Friend WithEvents _entryGridPanel As System.Windows.Forms.Panel
    Friend WithEvents _modifyButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnUNew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnUDel As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _entryFormGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _entryPanel As System.Windows.Forms.Panel
    Friend WithEvents _entryDatePicker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents _dateCaption As System.Windows.Forms.Label
    Friend WithEvents _amountCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents _amountBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _entryBackButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _saveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _entryCancelButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblDetText As System.Windows.Forms.Label
    Friend WithEvents _debitCreditCaption As System.Windows.Forms.Label
    Friend WithEvents _voucherTypeCaption As System.Windows.Forms.Label
    Friend WithEvents _voucherTypeBox As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' These three fields are typed as text-box columns of a DataGridView, so their cells hold
    ''' plain text values.
    ''' </summary>
    Friend WithEvents DgDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _debitCreditColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtnIntrJV As System.Windows.Forms.Button
    Friend WithEvents BtnClrJV As mySWTOOL.melraRel.MyButton.StylishButton

    ''' <summary>
    ''' Untyped Object fields start as Nothing until code assigns them, so any reader must allow for
    ''' that.
    ''' </summary>
    Dim _savedFirstValue As Object
    Dim _cachedData As Object
    Dim JvChk As Object
    ''' <summary>
    ''' Starts False, so the flag is off until code sets it.
    ''' </summary>
    Dim JvPReport As Boolean = False
    ''' <summary>
    ''' Starts True rather than False, so any check on it sees updating in progress until code
    ''' clears it.
    ''' </summary>
    Dim _isGridUpdating As Boolean = True

    ''' <summary>
    ''' InitializeComponent must run before any control field is used, because each field holds
    ''' Nothing until then.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container may never have been created, hence the Nothing check, and when disposing
        ' is False the call comes from finalization, where other managed objects must not be
        ' touched.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' Always called, even when nothing local was disposed, so the base Form can release its
        ' own resources such as the window handle.
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
