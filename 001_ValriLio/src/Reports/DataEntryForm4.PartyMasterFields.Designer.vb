Imports mySWTOOL.melraRel
Namespace Reports
Partial Public Class DataEntryForm4
    Inherits Form

    ''' <summary>
    ''' WithEvents ties every Handles clause to the field, not to the control. Assigning a new
    ''' control to one of these fields detaches those handlers from the old control and attaches
    ''' them to the new one. Swapping a control only in a Controls collection leaves the handlers on
    ''' the old control.
    ''' </summary>
    Friend WithEvents _custSlipBackButton As MyButton.StylishButton
    Friend WithEvents _custSlipHeaderLabel As Label
    Friend WithEvents _custSlipDetailLabel As Label
    Friend WithEvents _proceedButton As Button
    Friend WithEvents _repCustNameBox As MyHelpTextBox.MyHelpBox
    Friend WithEvents _repCustLabel As Label
    Friend WithEvents _toDateLabel As Label
    Friend WithEvents _fromDateBox As Mydate1.MyDate
    Friend WithEvents _toDateBox As Mydate1.MyDate
    Friend WithEvents _transNameButton As MyButton.StylishButton
    Friend WithEvents _transNameBox As myTextbox1.MyTextbox
    Friend WithEvents _subAgentNameBox As MyHelpTextBox.MyHelpBox
    Friend WithEvents _balesBox As myTextbox1.MyTextbox
    Friend WithEvents _balesLabel As Label
    Friend WithEvents _commRateBox As myTextbox1.MyTextbox
    Friend WithEvents _commRateLabel As Label
    Friend WithEvents _commAmountBox As myTextbox1.MyTextbox
    Friend WithEvents _commAmountLabel As Label
    Friend WithEvents _agentLabel As Label
    Friend WithEvents _transNameHelpBox As MyHelpTextBox.MyHelpBox
    Friend WithEvents _transNameHelpLabel As Label
    Friend WithEvents _partyPanel As PanelGridList
    Friend WithEvents _goodsRegTypeBox As ComboBox
    Friend WithEvents _goodsRegTypeLabel As Label
    Friend WithEvents _partyMasterBackButton As MyButton.StylishButton
    Friend WithEvents _partyMasterSearchBox As TextBox
    Friend WithEvents _partyMasterSearchLabel As Label
    Friend WithEvents _partyMasterAddButton As Button
    Friend WithEvents _partyMasterModButton As Button
    Friend WithEvents _partyMasterGrid As DataGridView
    Friend WithEvents _supplierHelpButton As MyButton.StylishButton
    Friend WithEvents _supplierNameBox As myTextbox1.MyTextbox
    Friend WithEvents _custHelpButton As MyButton.StylishButton
    Friend WithEvents _custNameBox As myTextbox1.MyTextbox
    Friend WithEvents _partyNameColumn As DataGridViewTextBoxColumn
    Friend WithEvents _partyTypeColumn As DataGridViewTextBoxColumn
    Friend WithEvents _partyTypeTextColumn As DataGridViewTextBoxColumn
    Friend WithEvents _partyGstNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents _partyClosingBalColumn As DataGridViewTextBoxColumn
    Friend WithEvents _partyAreaColumn As DataGridViewTextBoxColumn
    Friend WithEvents _partyCityColumn As DataGridViewTextBoxColumn
    Friend WithEvents _partySrNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents _partyNameLabel As Label
    Friend WithEvents _partyTypeLabel As Label
    Friend WithEvents _goodsNameGridColumn As DataGridViewTextBoxColumn
    Friend WithEvents _grossQtyColumn As DataGridViewTextBoxColumn
    Friend WithEvents _dedRateColumn As DataGridViewTextBoxColumn
End Class
End Namespace
