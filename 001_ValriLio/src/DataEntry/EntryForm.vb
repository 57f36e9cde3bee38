' Declares the fields of a Windows Forms form: its controls, plus the columns of its two
' DataGridView grids. The controls include list panels, text, date and lookup boxes, buttons,
' radio buttons, check boxes, combo boxes and several panels. Every control and column field is
' Friend WithEvents, so code anywhere in the assembly can reach it, and Handles clauses in the
' class can bind to its events. Because the class is Partial, these fields and the Private ones at
' the end are shared with every other part of the same class. The class is marked as designer
' generated, so the Windows Forms designer may rewrite these declarations and hand edits here can
' be lost.
Namespace DataEntry
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing until something is assigned to it, so any code that disposes it must check for
    ''' Nothing first.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring controls WithEvents lets Handles clauses attach handlers to them. Assigning a new
    ''' control to one of these fields moves those handlers to the new instance and detaches them
    ''' from the old one.
    ''' </summary>
    Friend WithEvents _exitButton As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' These fields are Friend rather than Private, so any code in the same assembly can read them
    ''' or assign new controls to them. Renaming or removing a field here can therefore break code
    ''' outside this class as well as inside it.
    ''' </summary>
    Friend WithEvents _titleLabel As Label
    Friend WithEvents _gridPanel As mySWTOOL.melraRel.PanelGridList
    ''' <summary>
    ''' A standard Button raises Click only while it is both Enabled and Visible, and PerformClick
    ''' called from code also does nothing in either of those states.
    ''' </summary>
    Friend WithEvents _printButton As Button
    Friend WithEvents _queryButton As Button
    Friend WithEvents _captionLabelFour As Label
    ''' <summary>
    ''' _selectedPartyRadio and _allPartiesRadio clear each other automatically only while both have
    ''' AutoCheck set and share the same parent control. Moving one of them into a different panel
    ''' ends that exclusion.
    ''' </summary>
    Friend WithEvents _selectedPartyRadio As RadioButton
    Friend WithEvents _allPartiesRadio As RadioButton
    Friend WithEvents _partyTextBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents _recordCountLabel As Label
    Friend WithEvents _challanButton As Button
    ''' <summary>
    ''' TextChanged on a TextBox fires on every keystroke and also whenever code assigns Text. Any
    ''' handler bound to these search boxes therefore runs while values are being loaded, not only
    ''' while the user types.
    ''' </summary>
    Friend WithEvents _searchTextBox As TextBox
    Friend WithEvents _captionLabelFourteen As Label
    ''' <summary>
    ''' Assigning DataSource or SelectedIndex from code raises SelectedIndexChanged on these combo
    ''' boxes. Handlers bound to them therefore also run while their lists are being filled or
    ''' reset.
    ''' </summary>
    Friend WithEvents _monthComboBox As ComboBox
    Friend WithEvents _captionLabelOne As Label
    Friend WithEvents _newButton As Button
    Friend WithEvents _modifyButton As Button
    Friend WithEvents _removeButton As Button
    Friend WithEvents _closeButton As Button
    ''' <summary>
    ''' A DataGridView raises selection and cell events during data binding and row changes as well
    ''' as on user actions. A handler bound to this grid or to _goodsDetailGrid can therefore run
    ''' while the grid is only partly filled.
    ''' </summary>
    Friend WithEvents _entryGrid As DataGridView
    ''' <summary>
    ''' Setting Visible to False on a Panel hides every control inside it. While the panel is
    ''' hidden, those children report Visible as False even if their own setting is True.
    ''' </summary>
    Friend WithEvents _entryPanel As Panel
    Friend WithEvents _goodsEntryPanel As Panel
    Friend WithEvents _captionLabelThree As Label
    Friend WithEvents _unitLabel As Label
    Friend WithEvents _captionLabelNineteen As Label
    Friend WithEvents _rateTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _quantityTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' The same parent rule applies to this pair, _rateRadio with _valueRadio. The two pairs stay
    ''' independent of each other only while they sit in different parent controls; in one shared
    ''' parent, all four would clear one another.
    ''' </summary>
    Friend WithEvents _rateRadio As RadioButton
    Friend WithEvents _quantityLabel As Label
    Friend WithEvents _valueRadio As RadioButton
    Friend WithEvents _goodsSaveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _goodsTotalTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _goodsNameTextBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents _saveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _remarkTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _remarkLabel As Label
    Friend WithEvents _goodsGridPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents _captionLabelSeven As Label
    Friend WithEvents _totalQuantityTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _captionLabelTwo As Label
    Friend WithEvents _goodsNewButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _goodsModifyButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _goodsRemoveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _captionLabelEight As Label
    Friend WithEvents _goodsDetailGrid As DataGridView
    Friend WithEvents _goodsSearchTextBox As TextBox
    Friend WithEvents _totalValueTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _packCountTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _captionLabelEightTwo As Label
    Friend WithEvents _placeComboBox As ComboBox
    Friend WithEvents _captionLabelSix As Label
    Friend WithEvents _captionLabelThirtyEight As Label
    Friend WithEvents _captionLabelFive As Label
    Friend WithEvents _vehicleNoTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _partyGstLabel As Label
    Friend WithEvents _captionLabelThirtySix As Label
    Friend WithEvents _transportModeTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _billLabel As Label
    Friend WithEvents _billTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _dateField As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents _dateLabel As Label
    Friend WithEvents _partyLabel As Label
    Friend WithEvents _partyNameTextBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents _captionLabelNine As Label
    Friend WithEvents _orderNoTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _orderDateField As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents _captionLabelTen As Label
    Friend WithEvents _agentNameTextBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents _agentLabel As Label
    ''' <summary>
    ''' Ticking a cell in a DataGridViewCheckBoxColumn leaves the new value uncommitted until the
    ''' cell leaves edit mode. CellValueChanged therefore fires late unless CommitEdit is called,
    ''' for example from CurrentCellDirtyStateChanged.
    ''' </summary>
    Friend WithEvents _markColumn As DataGridViewCheckBoxColumn
    ''' <summary>
    ''' Holding each column in its own field lets code reach it by reference. That reference stays
    ''' valid when columns are reordered or others are inserted, whereas lookups by index would then
    ''' point at a different column.
    ''' </summary>
    Friend WithEvents _dateColumn As DataGridViewTextBoxColumn
    Friend WithEvents _detailDateColumn As DataGridViewTextBoxColumn
    Friend WithEvents _challanNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents _orderDateColumn As DataGridViewTextBoxColumn
    Friend WithEvents _detailOrderDateColumn As DataGridViewTextBoxColumn
    Friend WithEvents _orderNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents _billColumn As DataGridViewTextBoxColumn
    Friend WithEvents _partyNameColumn As DataGridViewTextBoxColumn
    Friend WithEvents _partyGstColumn As DataGridViewTextBoxColumn
    Friend WithEvents _totalQtyColumn As DataGridViewTextBoxColumn
    Friend WithEvents _amountColumn As DataGridViewTextBoxColumn
    Friend WithEvents _remarkColumn As DataGridViewTextBoxColumn
    Friend WithEvents _partyCityColumn As DataGridViewTextBoxColumn
    Friend WithEvents _partyAreaColumn As DataGridViewTextBoxColumn
    Friend WithEvents _stockLinkColumn As DataGridViewTextBoxColumn
    Friend WithEvents _partyColumn As DataGridViewTextBoxColumn
    Friend WithEvents _serialNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents _captionLabelEleven As Label
    Friend WithEvents _addPartyButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _addGoodsButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _editGoodsButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _viewRemarkButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _goodsRemarkTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _captionLabelFortyNine As Label
    Friend WithEvents _viewRemarkPanel As Panel
    Friend WithEvents _captionLabelTwelve As Label
    Friend WithEvents _goodsRemarkEditBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _removeRemarkBackButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _captionLabelOneOhThree As Label
    Friend WithEvents _bookEditButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _bookAddButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _editPartyButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _tradeAccountNameTextBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents _tradeAccountLabel As Label
    Friend WithEvents _captionLabelThirteen As Label
    Friend WithEvents _bookNameTextBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents _consigneeDetailPanel As Panel
    Friend WithEvents _emailLabel As Label
    Friend WithEvents _consigneeEmailTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _consigneeGstTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _captionLabelTwentyEight As Label
    Friend WithEvents _consigneeNameTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _consigneeStateComboBox As ComboBox
    Friend WithEvents _captionLabelTwentyFour As Label
    Friend WithEvents _nameLabel As Label
    Friend WithEvents _consigneeBackButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _captionLabelTwentyFive As Label
    Friend WithEvents _captionLabelTwentySix As Label
    Friend WithEvents _consigneeAddress1ComboBox As ComboBox
    Friend WithEvents _consigneeAreaComboBox As ComboBox
    Friend WithEvents _consigneeCityComboBox As ComboBox
    Friend WithEvents _pinLabel As Label
    Friend WithEvents _consigneePinTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _address1Label As Label
    Friend WithEvents _consigneeBuildingNoTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _consigneeAddress2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _areaLabel As Label
    Friend WithEvents _cityLabel As Label
    Friend WithEvents _captionLabelTwentySeven As Label
    Friend WithEvents _consigneeDetailButton As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' Setting Checked from code raises CheckedChanged exactly as a click does. Handlers on these
    ''' check boxes therefore also run when values are loaded programmatically.
    ''' </summary>
    Friend WithEvents _halfCheckBox As CheckBox
    Friend WithEvents _halfCopyCheckBox As CheckBox
    Friend WithEvents _channel3TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _channel2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _channel3Label As Label
    Friend WithEvents _channel2Label As Label
    Friend WithEvents _medicineBatchTextBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents _dateColField As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents _sameAsCompanyCheckBox As CheckBox
    Friend WithEvents _goodsOtherDetailPanel As Panel
    Friend WithEvents _goodsOtherBackButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _goodsDate2Field As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents _goodsDate1Field As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents _goodsText8Label As Label
    Friend WithEvents _goodsText8TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _goodsText7Label As Label
    Friend WithEvents _goodsText7TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _goodsText6Label As Label
    Friend WithEvents _goodsText6TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _goodsText5Label As Label
    Friend WithEvents _goodsText5TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _goodsDate2Label As Label
    Friend WithEvents _goodsDate1Label As Label
    Friend WithEvents _goodsNum4Label As Label
    Friend WithEvents _goodsNum4TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _goodsNum3Label As Label
    Friend WithEvents _goodsNum3TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _goodsNum2Label As Label
    Friend WithEvents _goodsNum2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _goodsNum1Label As Label
    Friend WithEvents _goodsNum1TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _goodsText4Label As Label
    Friend WithEvents _goodsText4TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _goodsText3Label As Label
    Friend WithEvents _goodsText3TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _goodsText2Label As Label
    Friend WithEvents _goodsText2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _goodsText1Label As Label
    Friend WithEvents _goodsText1TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _captionLabelOneThirtyOne As Label
    Friend WithEvents _moreDetailButton As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' A bound column shows data only when its DataPropertyName matches a column in the grid's
    ''' source. If a DataSource is assigned while AutoGenerateColumns is on, the grid can add
    ''' further columns beside these declared ones.
    ''' </summary>
    Friend WithEvents _goodsNameColumn As DataGridViewTextBoxColumn
    Friend WithEvents _quantityColumn As DataGridViewTextBoxColumn
    Friend WithEvents _rateColumn As DataGridViewTextBoxColumn
    Friend WithEvents _totalAmountColumn As DataGridViewTextBoxColumn
    Friend WithEvents _goodsColumn As DataGridViewTextBoxColumn
    Friend WithEvents _goodsRemarkColumn As DataGridViewTextBoxColumn
    Friend WithEvents _column1 As DataGridViewTextBoxColumn
    Friend WithEvents _column2 As DataGridViewTextBoxColumn
    Friend WithEvents _goodsSerialNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents _batchIdColumn As DataGridViewTextBoxColumn
    Friend WithEvents _goodsText1Column As DataGridViewTextBoxColumn
    Friend WithEvents _goodsText2Column As DataGridViewTextBoxColumn
    Friend WithEvents _goodsText3Column As DataGridViewTextBoxColumn
    Friend WithEvents _goodsText4Column As DataGridViewTextBoxColumn
    Friend WithEvents _goodsText5Column As DataGridViewTextBoxColumn
    Friend WithEvents _goodsText6Column As DataGridViewTextBoxColumn
    Friend WithEvents _goodsText7Column As DataGridViewTextBoxColumn
    Friend WithEvents _goodsText8Column As DataGridViewTextBoxColumn
    Friend WithEvents _goodsNumber1Column As DataGridViewTextBoxColumn
    Friend WithEvents _goodsNumber2Column As DataGridViewTextBoxColumn
    Friend WithEvents _goodsNumber3Column As DataGridViewTextBoxColumn
    Friend WithEvents _goodsNumber4Column As DataGridViewTextBoxColumn
    Friend WithEvents _goodsDate1Column As DataGridViewTextBoxColumn
    Friend WithEvents _goodsDate2Column As DataGridViewTextBoxColumn
    Friend WithEvents _challanA5Button As Button
    Friend WithEvents _a5CrButton As Button
    Friend WithEvents _a5DbButton As Button
    Friend WithEvents _closingStockLabel As Label
    ''' <summary>
    ''' Unless ThreeState is turned on, this box has only checked and unchecked states, so on its
    ''' own it cannot show that only some rows are marked.
    ''' </summary>
    Friend WithEvents _selectAllCheckBox As CheckBox

    ''' <summary>
    ''' This field is Private, unlike the control fields, so only code in this class, in any of its
    ''' partial parts, can read or write it. Like every Integer field it starts at 0, so a stored 0
    ''' cannot be told apart from a value that was never assigned.
    ''' </summary>
    Private CurrentParentId As Integer
    ''' <summary>
    ''' This field also starts at 0 and keeps its last value for the life of the form instance.
    ''' Hiding and showing the form again does not clear it; only an explicit assignment or a new
    ''' instance changes it.
    ''' </summary>
    Private FirstHelpValue As Integer
    ''' <summary>
    ''' _rowIndex, _currentRowIndex and SavedRowIndex are three independent fields, as are
    ''' _columnIndex and SavedColumnIndex. Writing one never updates the others.
    ''' </summary>
    Private _rowIndex As Integer
End Class
End Namespace
