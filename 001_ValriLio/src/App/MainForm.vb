' Declares the fields of a Windows Forms window: panels and buttons for import, print, party
' selection and QR or bar code display, two sets of grid columns, date and text inputs, and a few
' private state fields. Only declarations appear here, with no methods, so other code must create,
' lay out and wire these objects. Because the class is Partial, those other parts share every
' field declared here. The Newtonsoft.Json imports make the JSON, LINQ-to-JSON and schema types
' available to the code of this class.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json.Schema

Namespace App
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds an IContainer, the type Windows Forms uses to group components so they can be disposed
    ''' together with the form.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Each control field below is Friend, so any code in the same assembly can reach it, and
    ''' WithEvents, so methods can bind to its events with Handles clauses. Assigning a new object
    ''' to such a field moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents _invoiceFilterCaptionTwo As System.Windows.Forms.Label
    Friend WithEvents _selectedPartyRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents _allPartyRadioButton As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Several buttons, text boxes and date inputs use types from the mySWTOOL.melraRel namespace
    ''' instead of the standard Windows Forms controls. Replacing one with a standard control
    ''' changes the members and events that handlers can rely on.
    ''' </summary>
    Friend WithEvents _importButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _importPanel As System.Windows.Forms.Panel
    Friend WithEvents _browseButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _importPathTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _importCaptionOne As System.Windows.Forms.Label
    Friend WithEvents _importMultipleButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _importBackButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _importCaptionTwo As System.Windows.Forms.Label
    Friend WithEvents _printButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _partyPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents _allButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _filterButton As System.Windows.Forms.Button
    Friend WithEvents _partyBackButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _partySearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _partySearchCaptionLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' This is a plain DataGridView, while _partyPanel next to it is typed as PanelGridList, so the
    ''' two cannot be exchanged without changing code that uses either one.
    ''' </summary>
    Friend WithEvents _partyGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _printPanel As System.Windows.Forms.Panel
    Friend WithEvents _printBrowseButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _printFileNameTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _printFileNameLabel As System.Windows.Forms.Label
    Friend WithEvents _printMultipleButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _printBackButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _printCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents _partyAddressTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _partyAddButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _partyCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents _countLabel As System.Windows.Forms.Label
    Friend WithEvents _proceedButton As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' The first party column is a check-box column, so each row carries a true or false mark. The
    ''' text columns after it hold name, GST number, closing balance, area, type text, type, city
    ''' and serial number.
    ''' </summary>
    Friend WithEvents _partyMarkColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents _partyNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _partyGstNoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _partyClosingBalanceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _partyAreaColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _partyTypeTextColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _partyTypeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _partyCityColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _partySerialNoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _signedQrCodeTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _signedQrCodeLabel As System.Windows.Forms.Label
    Friend WithEvents _ackNoTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _ackNoLabel As System.Windows.Forms.Label
    Friend WithEvents _irnDateTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _irnDateLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' Unlike most inputs here, this is a standard ComboBox, so its choices come from its Items
    ''' collection or a data source.
    ''' </summary>
    Friend WithEvents _cancelReasonComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _printInvoiceButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _printInvoiceLabel As System.Windows.Forms.Label
    Friend WithEvents _showColorButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _qrCodeLabel As System.Windows.Forms.Label
    Friend WithEvents _qrCodePanel As System.Windows.Forms.Panel
    Friend WithEvents _qrCodeExitButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _qrCodePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents _qrCodeCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents _barCodeLabel As System.Windows.Forms.Label
    Friend WithEvents _barCodePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents _directInvoiceButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _bulkPromptLabel As System.Windows.Forms.Label
    Friend WithEvents _directCancelButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _quickIrnInfoButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _cancelDateTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _cancelDateLabel As System.Windows.Forms.Label
    Friend WithEvents _eWayBillCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _toDateLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' From and to dates use the same MyDate type, and _goDateButton is declared next to them.
    ''' </summary>
    Friend WithEvents _fromDatePicker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents _toDatePicker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents _goDateButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _jsonRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents _excelRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents _exportCaptionLabel As Windows.Forms.Label
    ''' <summary>
    ''' The second column set also begins with a check-box column. Its text columns then cover bill,
    ''' party, amount, IRN, acknowledgement, cancellation, file name, signed QR code, serial number
    ''' and type code values.
    ''' </summary>
    Friend WithEvents _eMarkColumn As DataGridViewCheckBoxColumn
    Friend WithEvents _preparedColumn As DataGridViewTextBoxColumn
    Friend WithEvents _billTypeColumn As DataGridViewTextBoxColumn
    Friend WithEvents _exportFormatColumn As DataGridViewTextBoxColumn
    Friend WithEvents _invoiceTypeColumn As DataGridViewTextBoxColumn
    Friend WithEvents _dateColumn As DataGridViewTextBoxColumn
    Friend WithEvents _detailDateColumn As DataGridViewTextBoxColumn
    Friend WithEvents _billColumn As DataGridViewTextBoxColumn
    Friend WithEvents _partyNameTextColumn As DataGridViewTextBoxColumn
    Friend WithEvents _partyGstNoTextColumn As DataGridViewTextBoxColumn
    Friend WithEvents _partyStateColumn As DataGridViewTextBoxColumn
    Friend WithEvents _amountColumn As DataGridViewTextBoxColumn
    Friend WithEvents _remarkColumn As DataGridViewTextBoxColumn
    Friend WithEvents _irnColumn As DataGridViewTextBoxColumn
    Friend WithEvents _irnDateColumn As DataGridViewTextBoxColumn
    Friend WithEvents _ackNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents _cancelColumn As DataGridViewTextBoxColumn
    Friend WithEvents _cancelDateColumn As DataGridViewTextBoxColumn
    Friend WithEvents _cancelReasonColumn As DataGridViewTextBoxColumn
    Friend WithEvents _cancelRemarkColumn As DataGridViewTextBoxColumn
    Friend WithEvents _eInvoiceFileNameColumn As DataGridViewTextBoxColumn
    Friend WithEvents _signedQrCodeColumn As DataGridViewTextBoxColumn
    Friend WithEvents _serialNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents _invoiceTypeCodeColumn As DataGridViewTextBoxColumn
    Friend WithEvents _documentDateLabel As System.Windows.Forms.Label
    Friend WithEvents _documentNoLabel As System.Windows.Forms.Label
    Friend WithEvents _loginButton As mySWTOOL.melraRel.MyButton.StylishButton

    ''' <summary>
    ''' Plain Integer, so it starts at zero with each new form.
    ''' </summary>
    Private _activeOperationCount As Integer
    ''' <summary>
    ''' Public, unlike the other state fields, so code outside the assembly can read and overwrite
    ''' it directly.
    ''' </summary>
    Public RecordCount As Integer
    ''' <summary>
    ''' These three fields are ReadOnly, so they can be assigned only here or in a constructor.
    ''' Because they are typed as Object, any value can be stored in them, and code must cast before
    ''' using it.
    ''' </summary>
    Private ReadOnly _modeOne As Object
    Private ReadOnly _modeTwo As Object
    Private ReadOnly _modeThree As Object
    ''' <summary>
    ''' These Boolean fields start False and _counter starts at zero until code assigns them.
    ''' </summary>
    Private _isEnabled As Boolean
    Private _counter As Integer
    Private _isBusy As Boolean
    ''' <summary>
    ''' Starts as Nothing, not as an empty string, so code that reads it before it is set must allow
    ''' for Nothing.
    ''' </summary>
    Private _extraCriteria As String
    ''' <summary>
    ''' These two fields have the same types as the sender and argument pair of a standard .NET
    ''' event handler, so one such pair can be stored and read later.
    ''' </summary>
    Private _pendingSource As Object
    Private _pendingEventArgs As System.EventArgs
End Class
End Namespace
