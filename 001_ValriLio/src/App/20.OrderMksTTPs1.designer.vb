Namespace App
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents _eInvoiceCancelButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _eInvoiceButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _invoiceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _exitButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _titleLabel As System.Windows.Forms.Label
    Friend WithEvents _gridPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents _creditNoteButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _debitNoteButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _taxInvoiceButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _progressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents _selectAllCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _irnDetailsButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _irnDetailsPanel As System.Windows.Forms.Panel
    Friend WithEvents _irnDetailsCaptionOne As System.Windows.Forms.Label
    Friend WithEvents _irnDetailsSaveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _irnDetailsBackButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _irnDetailsCaptionTwo As System.Windows.Forms.Label
    Friend WithEvents _irnTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _irnDatePicker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents _irnDateCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents _searchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _searchLabel As System.Windows.Forms.Label
    Friend WithEvents _cancelInvoiceDetailsButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _cancelInvoicePanel As System.Windows.Forms.Panel
    Friend WithEvents _cancelInvoiceCaptionOne As System.Windows.Forms.Label
    Friend WithEvents _cancelInvoiceCaptionTwo As System.Windows.Forms.Label
    Friend WithEvents _cancelInvoiceSaveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _cancelInvoiceBackButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _cancelInvoiceCaptionThree As System.Windows.Forms.Label
    Friend WithEvents _cancelRemarkTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _uploadedCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _uploadedCaptionOne As System.Windows.Forms.Label
    Friend WithEvents _uploadedCaptionTwo As System.Windows.Forms.Label
    Friend WithEvents _uploadedFilterComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _selectedFilterComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _resetUploadedButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _setUploadedButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _billTypeFilterComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _invoiceTypeFilterComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _exportFormatFilterComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _partyStateFilterComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _filterCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents _monthComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _exportFormatLabel As System.Windows.Forms.Label
    Friend WithEvents _invoiceTypeLabel As System.Windows.Forms.Label
    Friend WithEvents _invoiceFilterCaptionOne As System.Windows.Forms.Label
End Class
End Namespace
