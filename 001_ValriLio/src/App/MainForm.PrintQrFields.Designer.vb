Imports mySWTOOL.melraRel
Imports mySWTOOL.melraRel.myTextbox1
Imports mySWTOOL.melraRel.Mydate1

Namespace App
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Because these fields are WithEvents, Handles clauses stay bound to whichever instance the
    ''' field holds. Assigning a new control moves those handlers to it, and setting it to Nothing
    ''' detaches them. Every field stays Nothing until it is assigned.
    ''' </summary>
    Friend WithEvents printInvoiceButton As MyButton.StylishButton
    Friend WithEvents printInvoiceLabel As Label
    Friend WithEvents showColorButton As MyButton.StylishButton
    Friend WithEvents qrCodeLabel As Label
    Friend WithEvents qrCodePanel As Panel
    Friend WithEvents qrCodeExitButton As MyButton.StylishButton
    Friend WithEvents qrCodePictureBox As PictureBox
    Friend WithEvents qrCodeCaptionLabel As Label
    Friend WithEvents barCodeLabel As Label
    Friend WithEvents barCodePictureBox As PictureBox
    Friend WithEvents directInvoiceButton As MyButton.StylishButton
    Friend WithEvents bulkPromptLabel As Label
    Friend WithEvents directCancelButton As MyButton.StylishButton
    Friend WithEvents quickIrnInfoButton As MyButton.StylishButton
    Friend WithEvents cancelDateTextBox As MyTextbox
    Friend WithEvents cancelDateLabel As Label
    Friend WithEvents eWayBillCheckBox As CheckBox
    Friend WithEvents toDateLabel As Label
    Friend WithEvents fromDatePicker As MyDate
    Friend WithEvents toDatePicker As MyDate
    Friend WithEvents goDateButton As MyButton.StylishButton
    ''' <summary>
    ''' The JSON and Excel radio buttons exclude each other only while they share one parent
    ''' container, so moving either into another panel lets both be checked at once.
    ''' </summary>
    Friend WithEvents jsonRadioButton As RadioButton
    Friend WithEvents excelRadioButton As RadioButton
    Friend WithEvents exportCaptionLabel As Label
    ''' <summary>
    ''' Renaming or removing a column field breaks any Handles clause or code elsewhere in the
    ''' assembly that names it, since Friend exposes it beyond this class.
    ''' </summary>
    Friend WithEvents eMarkColumn As DataGridViewCheckBoxColumn
    Friend WithEvents preparedColumn As DataGridViewTextBoxColumn
    Friend WithEvents billTypeColumn As DataGridViewTextBoxColumn
    Friend WithEvents exportFormatColumn As DataGridViewTextBoxColumn
    Friend WithEvents invoiceTypeColumn As DataGridViewTextBoxColumn
    Friend WithEvents dateColumn As DataGridViewTextBoxColumn
    Friend WithEvents detailDateColumn As DataGridViewTextBoxColumn
    Friend WithEvents billColumn As DataGridViewTextBoxColumn
    Friend WithEvents partyNameTextColumn As DataGridViewTextBoxColumn
    Friend WithEvents partyGstNoTextColumn As DataGridViewTextBoxColumn
    Friend WithEvents partyStateColumn As DataGridViewTextBoxColumn
    Friend WithEvents amountColumn As DataGridViewTextBoxColumn
    Friend WithEvents remarkColumn As DataGridViewTextBoxColumn
    Friend WithEvents irnColumn As DataGridViewTextBoxColumn
    Friend WithEvents irnDateColumn As DataGridViewTextBoxColumn
    Friend WithEvents ackNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents cancelColumn As DataGridViewTextBoxColumn
    Friend WithEvents cancelDateColumn As DataGridViewTextBoxColumn
    Friend WithEvents cancelReasonColumn As DataGridViewTextBoxColumn
    Friend WithEvents cancelRemarkColumn As DataGridViewTextBoxColumn
    Friend WithEvents eInvoiceFileNameColumn As DataGridViewTextBoxColumn
    Friend WithEvents signedQrCodeColumn As DataGridViewTextBoxColumn
    Friend WithEvents serialNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents invoiceTypeCodeColumn As DataGridViewTextBoxColumn
    Friend WithEvents documentDateLabel As Label
    Friend WithEvents documentNoLabel As Label
    Friend WithEvents loginButton As MyButton.StylishButton
End Class
End Namespace
