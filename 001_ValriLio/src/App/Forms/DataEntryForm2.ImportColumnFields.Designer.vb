Namespace App.Forms
Partial Class DataEntryForm2
    Inherits System.Windows.Forms.Form

    Friend WithEvents PrimaryHelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents fortyFirstLabel As Label
    Friend WithEvents SecondaryHelpLabel As Label
    Friend WithEvents debitSettingHelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents filterButton As Button
    Friend WithEvents StatusInfoLabel As Label
    Friend WithEvents OptionAllRadio As RadioButton
    Friend WithEvents debitCreditOpeningRadio As RadioButton
    Friend WithEvents StatusProgressBar As ProgressBar
    Friend WithEvents NextButton As Button
    Friend WithEvents BackButton As Button
    Friend WithEvents accButton As Button
    Friend WithEvents explanationPanel As Panel
    Friend WithEvents SourceComboBox As ComboBox
    Friend WithEvents comboG As ComboBox
    Friend WithEvents KeyComboBox As ComboBox
    Friend WithEvents DescriptionLabel As Label
    Friend WithEvents csvButton As Button
    Friend WithEvents groupComboBox As ComboBox
    Friend WithEvents FormatComboBox As ComboBox
    Friend WithEvents EncodingComboBox As ComboBox
    Friend WithEvents GridTextColumn01 As DataGridViewTextBoxColumn
    Friend WithEvents partyTypeColumn As DataGridViewTextBoxColumn
    Friend WithEvents openingBalanceColumn As DataGridViewTextBoxColumn
    Friend WithEvents openingDrCrColumn As DataGridViewTextBoxColumn
    Friend WithEvents closingBalanceColumn As DataGridViewTextBoxColumn
    Friend WithEvents GridTextColumn06 As DataGridViewTextBoxColumn
    Friend WithEvents debitBalanceColumn As DataGridViewTextBoxColumn
    Friend WithEvents creditBalanceColumn As DataGridViewTextBoxColumn
    Friend WithEvents entrySerialNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents entryUpdateColumn As DataGridViewTextBoxColumn
    Friend WithEvents entryUpdatePartyColumn As DataGridViewTextBoxColumn
    Friend WithEvents GridTextColumn12 As DataGridViewTextBoxColumn
    Friend WithEvents gstUpdateColumn As DataGridViewTextBoxColumn
    Friend WithEvents gstUpdatePartyColumn As DataGridViewTextBoxColumn
    Friend WithEvents accSerialNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents accUpdateColumn As DataGridViewTextBoxColumn
    Friend WithEvents accUpdatePartyColumn As DataGridViewTextBoxColumn
    Friend WithEvents mobileNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents remarkColumn As DataGridViewTextBoxColumn
    Friend WithEvents areaColumn As DataGridViewTextBoxColumn
    Friend WithEvents cityColumn As DataGridViewTextBoxColumn
    Friend WithEvents debitNameColumn As DataGridViewTextBoxColumn
    Friend WithEvents GridTextColumn23 As DataGridViewTextBoxColumn
    Friend WithEvents closingDebitColumn As DataGridViewTextBoxColumn
    Friend WithEvents closingCreditColumn As DataGridViewTextBoxColumn
    Friend WithEvents GridTextColumn26 As DataGridViewTextBoxColumn
    Friend WithEvents GridTextColumn27 As DataGridViewTextBoxColumn
    Friend WithEvents serialNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents debitLimitColumn As DataGridViewTextBoxColumn
End Class
End Namespace
