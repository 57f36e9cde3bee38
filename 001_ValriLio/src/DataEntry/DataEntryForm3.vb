' Declares the controls of a data-entry form: a main grid of saved records with month, party and
' search filters; a header area of numbers, dates, party, bill type and tax totals; and a goods
' area whose rate, quantity and tax boxes sit beside a goods detail grid. Secondary panels for
' other details, remarks, consignee, quantity details, goods and party pick lists, and add/less
' amounts each carry their own back or exit button. Every control is a WithEvents field, so any
' Handles clause in the class names these fields and must follow a rename. The last few fields are
' plain state rather than controls.
Namespace DataEntry
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DataEntryForm3
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The Windows Forms Designer writes these declarations and may rewrite them when the form is
    ''' saved in the designer. Friend lets any code in this assembly reach a control directly.
    ''' WithEvents keeps Handles clauses tied to the field: assigning a new control moves the
    ''' handlers from the old instance to the new one, and assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents _stylishExitButton As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' Entered values live in the text boxes, date pickers, combo boxes, check boxes, radio buttons
    ''' and grids among these fields. Labels and panels only show text or group other controls, so
    ''' reading or clearing the form's state means visiting the former.
    ''' </summary>
    Friend WithEvents _titleLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' Declaration order here sets neither parent nor stacking. A control's container and z-order
    ''' come from the Controls collection it is added to and the order of those Add calls. Controls
    ''' inside the form's Controls tree are disposed when the form is disposed.
    ''' </summary>
    Friend WithEvents _entryPanel As System.Windows.Forms.Panel
    Friend WithEvents _label9 As Label
    Friend WithEvents _goodsEntryPanel As Panel
    Friend WithEvents _label3 As Label
    Friend WithEvents _unitLabel As Label
    Friend WithEvents _label19 As Label
    ''' <summary>
    ''' Whatever is typed, Text is a string. In Visual Basic, Val gives 0 for blank text and 12 for
    ''' "12abc", while Decimal.Parse throws on both. The conversion a reader of this or any other
    ''' numeric box picks therefore decides how a blank or mistyped value behaves.
    ''' </summary>
    Friend WithEvents _rateTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _qtyTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' Radio buttons with AutoCheck on are exclusive only within their immediate container. This
    ''' button and _valueRadioButton form one choice only while they share a parent; moving either
    ''' onto another panel lets both be checked at once.
    ''' </summary>
    Friend WithEvents _rateRadioButton As RadioButton
    Friend WithEvents _qtyLabel As Label
    Friend WithEvents _valueRadioButton As RadioButton
    Friend WithEvents _goodsSaveButton As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' This box, _totalGoodsValueTextBox and _totalQtyTextBox are separate controls with no binding
    ''' between them, so a value shown in one changes only when code writes it.
    ''' </summary>
    Friend WithEvents _goodsTotalTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _orderNoTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _saveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _orderDatePicker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents _remark1TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _remarkLabel As System.Windows.Forms.Label
    Friend WithEvents _goodGridPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents _label7 As Label
    Friend WithEvents _totalQtyTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _label2 As Label
    Friend WithEvents _goodsNewButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _goodsModifyButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _goodsRemoveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _goodsDetailGrid As DataGridView
    ''' <summary>
    ''' A standard TextBox raises TextChanged on every change to Text, whether typed or assigned in
    ''' code. A handler that filters the goods grid from it therefore runs once per keystroke and
    ''' again when code clears the box.
    ''' </summary>
    Friend WithEvents _goodsSearchTextBox As TextBox
    Friend WithEvents _totalGoodsValueTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _dateLabel As System.Windows.Forms.Label
    Friend WithEvents _partyLabel As System.Windows.Forms.Label
    Friend WithEvents _qDatePicker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents _qNoTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _label5 As Label
    Friend WithEvents _billLabel As Label
    Friend WithEvents _partyGstNoLabel As Label
    Friend WithEvents _gridPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents _printButton As Button
    Friend WithEvents _queryButton As Button
    Friend WithEvents _label4 As Label
    ''' <summary>
    ''' The same container rule holds for this pair and _allPartiesRadioButton: they stay mutually
    ''' exclusive only while they share one parent.
    ''' </summary>
    Friend WithEvents _selectedPartyRadioButton As RadioButton
    Friend WithEvents _allPartiesRadioButton As RadioButton
    Friend WithEvents _totalRecordsLabel As System.Windows.Forms.Label
    Friend WithEvents _challanButton As Button
    Friend WithEvents _searchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label14 As Label
    ''' <summary>
    ''' When no month is chosen, SelectedIndex is -1 and SelectedItem is Nothing, so code that turns
    ''' the choice into a month number or date range must handle that case first. Items are stored
    ''' as Object and need a cast.
    ''' </summary>
    Friend WithEvents _monthComboBox As ComboBox
    Friend WithEvents _label1 As Label
    Friend WithEvents _newButton As Button
    Friend WithEvents _modifyButton As Button
    Friend WithEvents _removeButton As Button
    Friend WithEvents _exitButton As Button
    ''' <summary>
    ''' When DataSource is set, the rows mirror that source and Rows.Add or Rows.Remove throw
    ''' InvalidOperationException, so edits must go to the source. When the grid is unbound, Rows
    ''' can be changed directly and nothing persists them.
    ''' </summary>
    Friend WithEvents _mainGrid As DataGridView
    Friend WithEvents _tcTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _label6 As Label
    Friend WithEvents _validUptoLabel As Label
    Friend WithEvents _validDatePicker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents _deliveryDateLabel As Label
    Friend WithEvents _deliveryDatePicker As mySWTOOL.melraRel.Mydate1.MyDate
    ''' <summary>
    ''' IGST and the CGST/SGST pair are separate boxes, so nothing here stops all three from holding
    ''' non-zero values at once. Any rule that only one side applies has to be kept by the code that
    ''' fills them.
    ''' </summary>
    Friend WithEvents _igstTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _amountTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _cessTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _cgstTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _sgstTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _label18 As Label
    Friend WithEvents _label76 As Label
    Friend WithEvents _label77 As Label
    Friend WithEvents _label78 As Label
    Friend WithEvents _amountLabel As Label
    Friend WithEvents _gstRateLabel As Label
    Friend WithEvents _gstRate1Label As Label
    Friend WithEvents _billTypeLabel As Label
    ''' <summary>
    ''' If DropDownStyle is DropDown rather than DropDownList, a user can type text that matches no
    ''' item. That leaves SelectedIndex at -1 while Text is not blank, so code that reads the bill
    ''' type must decide which of the two it reads.
    ''' </summary>
    Friend WithEvents _billTypeComboBox As ComboBox
    Friend WithEvents _label16 As Label
    ''' <summary>
    ''' These total boxes and the per-line tax boxes above are independent controls with no binding
    ''' between them. A total changes only when code writes a new value into it after the lines
    ''' change.
    ''' </summary>
    Friend WithEvents _totalTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _label13 As Label
    Friend WithEvents _tcessTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _label15 As Label
    Friend WithEvents _totalCgstTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _label12 As Label
    Friend WithEvents _totalSgstTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _label11 As Label
    Friend WithEvents _totalIgstTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _goodsTotalPanel As System.Windows.Forms.Panel
    Friend WithEvents _editPartyButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _addPartyButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _label17 As Label
    ''' <summary>
    ''' In a row not bound to data, a cell of this check-box column holds Nothing until it is set or
    ''' clicked. Reading it as Boolean needs a check for Nothing first.
    ''' </summary>
    Friend WithEvents _markColumn As DataGridViewCheckBoxColumn
    ''' <summary>
    ''' A text-box column shows whatever object its cells hold, and DefaultCellStyle.Format applies
    ''' only when the value is a formattable type. A date stored as text keeps its text and sorts as
    ''' text, while a Date value is formatted and sorts by date.
    ''' </summary>
    Friend WithEvents _orderDateColumn As DataGridViewTextBoxColumn
    Friend WithEvents _detailOrderDateColumn As DataGridViewTextBoxColumn
    Friend WithEvents _orderNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents _partyNameColumn As DataGridViewTextBoxColumn
    Friend WithEvents _partyGstNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents _qDateColumn As DataGridViewTextBoxColumn
    Friend WithEvents _total1Column As DataGridViewTextBoxColumn
    Friend WithEvents _validToColumn As DataGridViewTextBoxColumn
    Friend WithEvents _deliveryDateColumn As DataGridViewTextBoxColumn
    Friend WithEvents _detailQDateColumn As DataGridViewTextBoxColumn
    Friend WithEvents _qNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents _totalQtyColumn As DataGridViewTextBoxColumn
    Friend WithEvents _amountColumn As DataGridViewTextBoxColumn
    Friend WithEvents _igst1Column As DataGridViewTextBoxColumn
    Friend WithEvents _sgst1Column As DataGridViewTextBoxColumn
    Friend WithEvents _cgst1Column As DataGridViewTextBoxColumn
    Friend WithEvents _cess1Column As DataGridViewTextBoxColumn
    Friend WithEvents _remarkColumn As DataGridViewTextBoxColumn
    Friend WithEvents _partyCityColumn As DataGridViewTextBoxColumn
    Friend WithEvents _partyAreaColumn As DataGridViewTextBoxColumn
    Friend WithEvents _partyColumn As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Header-click sorting compares cell values as they are stored: serial numbers stored as
    ''' strings sort 1, 10, 2, whereas stored as Integer they sort 1, 2, 10.
    ''' </summary>
    Friend WithEvents _srNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents _goodsTaxEntryPanel As Panel
    Friend WithEvents _goodsDeliveryDateLabel As Label
    Friend WithEvents _goodsDeliveryDatePicker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents _otherDetailsButton As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' Where panels overlap, setting Visible to True does not lift a panel above its siblings.
    ''' BringToFront, or the order in the parent's Controls collection, decides which one is drawn
    ''' on top and receives clicks.
    ''' </summary>
    Friend WithEvents _otherDetailsPanel As Panel
    Friend WithEvents _otherBackButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _title2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _label22 As Label
    Friend WithEvents _subjectTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _label21 As Label
    Friend WithEvents _dearTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _label20 As Label
    Friend WithEvents _label10 As Label
    Friend WithEvents _viewRemarkButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _goodsRemarkTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _label49 As Label
    Friend WithEvents _viewRemarkPanel As Panel
    Friend WithEvents _goodsRemarkETextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _remarkBackButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _label103 As Label
    Friend WithEvents _label23 As Label
    Friend WithEvents _printFormatComboBox As ComboBox
    Friend WithEvents _consigneeDetailsButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _consigneeDetailsPanel As Panel
    Friend WithEvents _emailLabel As Label
    Friend WithEvents _consigneeEmailTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _consigneeGstNoTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _label28 As Label
    Friend WithEvents _consigneeNameTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _consigneeStateComboBox As ComboBox
    Friend WithEvents _label24 As Label
    Friend WithEvents _nameLabel As Label
    Friend WithEvents _consigneeBackButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _label25 As Label
    Friend WithEvents _label26 As Label
    ''' <summary>
    ''' The address is split across combo boxes for the first line, area and city, and text boxes
    ''' for building number, second line and PIN. Text is the one property both kinds share, so
    ''' reading Text covers typed and picked values alike.
    ''' </summary>
    Friend WithEvents _consigneeAdd1ComboBox As ComboBox
    Friend WithEvents _consigneeAreaComboBox As ComboBox
    Friend WithEvents _consigneeCityComboBox As ComboBox
    Friend WithEvents _pinLabel As Label
    Friend WithEvents _consigneePinTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _add1Label As Label
    Friend WithEvents _consigneeBuildingNoTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _consigneeAdd2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _areaLabel As Label
    Friend WithEvents _cityLabel As Label
    Friend WithEvents _label27 As Label
    Friend WithEvents _form3TextTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _label29 As Label
    ''' <summary>
    ''' With ThreeState off, Checked is a plain True or False. With ThreeState on, Checked also
    ''' reads True for CheckState.Indeterminate, so code must test CheckState to tell the two apart.
    ''' </summary>
    Friend WithEvents _sameAsPartyCheckBox As CheckBox
    Friend WithEvents _editGoodsButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _addGoodsButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _performaButton As Button
    Friend WithEvents _goodsOtherDetailsPanel As Panel
    Friend WithEvents _goodsOtherBackButton As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' The goods other-details panel declares eight text boxes, four number boxes and two date
    ''' pickers. The goods grid below declares columns with the same numbering, so changing how many
    ''' there are means changing both sets.
    ''' </summary>
    Friend WithEvents _goodsDate2Picker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents _goodsDate1Picker As mySWTOOL.melraRel.Mydate1.MyDate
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
    Friend WithEvents _label131 As Label
    Friend WithEvents _moreDetailButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _directPartyPanel As Panel
    Friend WithEvents _cPartyTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _cGstNoTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _label60 As Label
    Friend WithEvents _label59 As Label
    ''' <summary>
    ''' CheckedChanged fires both on a click and when code sets Checked to a different value. Any
    ''' handler that shows or hides _directPartyPanel from it also runs while a saved record is
    ''' being loaded into the form.
    ''' </summary>
    Friend WithEvents _directPartyCheckBox As CheckBox
    Friend WithEvents _qtyDetailPanel As Panel
    Friend WithEvents _qtyEntryPanel As Panel
    Friend WithEvents _lDateLabel As Label
    Friend WithEvents _qdDatePicker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents _qdetSaveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _qdQtyTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _lQtyLabel As Label
    Friend WithEvents _qdetExitButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _lotTitleLabel As Label
    Friend WithEvents _qtyGridPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents _qNewButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _qRemoveButton As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' With AllowUserToAddRows on, the grid keeps one blank new row at the end. Loops over Rows
    ''' reach it last, with IsNewRow True and empty cells, so a loop that sums or saves rows has to
    ''' skip it.
    ''' </summary>
    Friend WithEvents _qtyDetailGrid As DataGridView
    ''' <summary>
    ''' Two date columns sit side by side, one named as a string. Whatever code writes a row has to
    ''' set both, or the grid can display one date while the other column carries a different one.
    ''' </summary>
    Friend WithEvents _cQDateStrColumn As DataGridViewTextBoxColumn
    Friend WithEvents _cQDateColumn As DataGridViewTextBoxColumn
    Friend WithEvents _cQtyColumn As DataGridViewTextBoxColumn
    Friend WithEvents _qModifyButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _qtyDetailButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _goodsNameColumn As DataGridViewTextBoxColumn
    Friend WithEvents _goodsStartColumn As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Cells of an unbound text-box column keep whatever object code puts into them. A Decimal
    ''' quantity sums as a number, while the same quantity stored as text must be converted before
    ''' any total is taken.
    ''' </summary>
    Friend WithEvents _qtyColumn As DataGridViewTextBoxColumn
    Friend WithEvents _rateColumn As DataGridViewTextBoxColumn
    Friend WithEvents _totalAmountColumn As DataGridViewTextBoxColumn
    Friend WithEvents _cgstColumn As DataGridViewTextBoxColumn
    Friend WithEvents _sgstColumn As DataGridViewTextBoxColumn
    Friend WithEvents _igstColumn As DataGridViewTextBoxColumn
    Friend WithEvents _cessColumn As DataGridViewTextBoxColumn
    Friend WithEvents _totalColumn As DataGridViewTextBoxColumn
    Friend WithEvents _goodsColumn As DataGridViewTextBoxColumn
    Friend WithEvents _goodsDeliveryDateColumn As DataGridViewTextBoxColumn
    Friend WithEvents _goodsRemarkColumn As DataGridViewTextBoxColumn
    Friend WithEvents _goodsSrNoColumn As DataGridViewTextBoxColumn
    ''' <summary>
    ''' These columns use the same numbering as the goods other-details controls: text 1 to 8,
    ''' number 1 to 4, date 1 to 2.
    ''' </summary>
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
    Friend WithEvents _goodsQtyDetColumn As DataGridViewTextBoxColumn
    Friend WithEvents _goodsHeaderPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents _goodsAllButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _goodsFilterButton As Button
    Friend WithEvents _goodsBackButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _textBox1 As TextBox
    ''' <summary>
    ''' A column with Visible set to False still keeps its cell values. A row can thus carry keys
    ''' such as a serial number or code that the user never sees, read back through Cells by column
    ''' name or through these fields.
    ''' </summary>
    Friend WithEvents _goodsHeaderGrid As DataGridView
    Friend WithEvents _headerGoodsNameColumn As DataGridViewTextBoxColumn
    Friend WithEvents _headerCCodeColumn As DataGridViewTextBoxColumn
    Friend WithEvents _headerGoodsCodeColumn As DataGridViewTextBoxColumn
    Friend WithEvents _headerGstRateColumn As DataGridViewTextBoxColumn
    Friend WithEvents _headerCessRateColumn As DataGridViewTextBoxColumn
    Friend WithEvents _headerGoodsTypeStrColumn As DataGridViewTextBoxColumn
    Friend WithEvents _headerDetailColumn As DataGridViewTextBoxColumn
    Friend WithEvents _headerGoodsTypeColumn As DataGridViewTextBoxColumn
    Friend WithEvents _headerUTypeColumn As DataGridViewTextBoxColumn
    Friend WithEvents _headerGoodsSrNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents _label99 As Label
    Friend WithEvents _goodsNewItemButton As Button
    Friend WithEvents _goodsModifyItemButton As Button
    Friend WithEvents _partyPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents _allButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _filterButton As Button
    Friend WithEvents _partyBackButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _mSearchTextBox As TextBox
    Friend WithEvents _label50 As Label
    Friend WithEvents _partyNewButton As Button
    Friend WithEvents _partyModifyButton As Button
    ''' <summary>
    ''' With MultiSelect on, SelectedRows can hold several rows and CurrentRow need not be one of
    ''' them. A single party pick is unambiguous only with MultiSelect off and SelectionMode set to
    ''' FullRowSelect.
    ''' </summary>
    Friend WithEvents _partyHeaderGrid As DataGridView
    Friend WithEvents _partyDisplayNameColumn As DataGridViewTextBoxColumn
    Friend WithEvents _partyTypeColumn As DataGridViewTextBoxColumn
    Friend WithEvents _partyTypeStrColumn As DataGridViewTextBoxColumn
    Friend WithEvents _partyGstNoHeaderColumn As DataGridViewTextBoxColumn
    ''' <summary>
    ''' A format string such as N2 in DefaultCellStyle.Format takes effect only when the cell holds
    ''' a number. A balance stored as text is shown exactly as stored and keeps its sign and
    ''' decimals as written.
    ''' </summary>
    Friend WithEvents _partyClosingBalanceColumn As DataGridViewTextBoxColumn
    Friend WithEvents _partyAreaHeaderColumn As DataGridViewTextBoxColumn
    Friend WithEvents _partyCityHeaderColumn As DataGridViewTextBoxColumn
    Friend WithEvents _partySrNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents _goodsHelpButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _goodsNameTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _partyHelpButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _partyNameTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _aPartyTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _aPartyButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _cPartyHelpButton As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' The add/less sets are matched only by the digit in their names. Code that walks the five
    ''' sets must pair each amount, rate and tax box by hand, and a mismatched digit mixes values
    ''' from two sets.
    ''' </summary>
    Friend WithEvents _addLsPanel As Panel
    ''' <summary>
    ''' The add/less panel holds five sets of controls numbered 1 to 5: round type, GST rate, IGST,
    ''' CGST, SGST, amount and help box. They are separate fields, not arrays, so adding a sixth set
    ''' means declaring each of these fields again.
    ''' </summary>
    Friend WithEvents _alTaxRoundType5ComboBox As ComboBox
    Friend WithEvents _alTaxRoundType4ComboBox As ComboBox
    Friend WithEvents _alTaxRoundType3ComboBox As ComboBox
    Friend WithEvents _alTaxRoundType2ComboBox As ComboBox
    Friend WithEvents _alTaxRoundType1ComboBox As ComboBox
    Friend WithEvents _label111 As Label
    Friend WithEvents _label95 As Label
    Friend WithEvents _gstMaxCheckBox As CheckBox
    Friend WithEvents _alGstRate5TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _alGstRate4TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _alGstRate3TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _alGstRate2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _alGstRate1TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _label79 As Label
    Friend WithEvents _alIgst5TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _alCgst5TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _alSgst5TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _alIgst4TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _alCgst4TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _alSgst4TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _alIgst3TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _alCgst3TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _alSgst3TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _alIgst2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _alCgst2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _alSgst2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _alIgst1TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _alCgst1TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _alSgst1TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _label70 As Label
    Friend WithEvents _label72 As Label
    Friend WithEvents _label74 As Label
    Friend WithEvents _label69 As Label
    Friend WithEvents _label80 As Label
    Friend WithEvents _alAmount5TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _al5HelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents _label81 As Label
    Friend WithEvents _alAmount4TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _al4HelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents _label82 As Label
    Friend WithEvents _alAmount3TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _al3HelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents _label83 As Label
    Friend WithEvents _alAmount2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _al2HelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents _label84 As Label
    Friend WithEvents _alAmount1TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _alBackButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _al1HelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents _label85 As Label
    Friend WithEvents _label86 As Label
    Friend WithEvents _maxGstRateLabel As Label
    ''' <summary>
    ''' This box is separate from the five per-set amount boxes. The figure in it changes only when
    ''' code writes it and does not follow edits made in the panel on its own.
    ''' </summary>
    Friend WithEvents _addLessTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _addLsButton As mySWTOOL.melraRel.MyButton.StylishButton

    ''' <summary>
    ''' ReadOnly lets only a declaration initializer or a constructor of this class assign it;
    ''' without one it stays Nothing for the form's life. Being typed Object, every reader must cast
    ''' it and check for Nothing first.
    ''' </summary>
    Public ReadOnly EditState As Object
    ''' <summary>
    ''' The same ReadOnly and Object rules as EditState apply here. A value set in a constructor
    ''' cannot be changed later, so a form instance keeps one mode for as long as it lives.
    ''' </summary>
    Public ReadOnly AdjustmentMode As Object
    ''' <summary>
    ''' Dim at class level declares Private fields, so this field and the ones below are hidden
    ''' outside the class, unlike the Friend controls above. Each Integer starts at 0, so 0 alone
    ''' cannot mark "no record".
    ''' </summary>
    Dim RecordId As Integer
    ''' <summary>
    ''' Fields of a form belong to its instance. A second copy of the form gets its own _selectedId
    ''' and RecordId, while reusing one instance keeps the last values until code resets them.
    ''' </summary>
    Dim _selectedId As Integer
    ''' <summary>
    ''' Nothing ties this count to Columns.Count of any grid above. If it bounds a loop over
    ''' columns, it must be updated whenever columns are added or removed, or the loop can index
    ''' past the last column and throw.
    ''' </summary>
    Dim _columnCount As Integer

End Class
End Namespace
