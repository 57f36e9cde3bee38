' Declares the controls of a Windows Forms form as Friend WithEvents fields, so any code in the
' same assembly can reach them and handler methods in this class can bind to their events with
' Handles. The controls are a DataGridView of per-item balance and movement columns, an entry
' panel of labelled text boxes, several radio-button sets, a GST rate combo box, four closing
' check boxes, and a row of action buttons. Nothing here creates, sizes or parents a control. Each
' field is Nothing until it is assigned, and using a member before that throws a
' NullReferenceException. The one plain Integer field holds the id of the record in hand.
Namespace DataEntry
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ConfigurationForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared only as an IContainer; nothing in these declarations creates or fills it.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field lets Handles clauses in this partial class attach handlers. Assigning
    ''' a new control to the field detaches handlers from the old one and attaches them to the new
    ''' one.
    ''' </summary>
    Friend WithEvents _dateLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' This panel is declared beside _dataGridList. A field declaration says nothing about nesting,
    ''' because a control's parent comes from its Parent property or from a container's Controls
    ''' collection, so moving one of these does not move the other unless one is actually parented
    ''' to the other.
    ''' </summary>
    Friend WithEvents _gridPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents _printButton As System.Windows.Forms.Button
    Friend WithEvents _queryButton As System.Windows.Forms.Button
    ''' <summary>
    ''' TextChanged fires on each keystroke and also when Text is set from code. A search handler
    ''' hooked to it therefore also runs when the box is cleared or filled programmatically.
    ''' </summary>
    Friend WithEvents _searchTextBox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A column's Index is its place in the Columns collection, while DisplayIndex is the place the
    ''' user sees, and the two can differ after columns are reordered. Code should therefore reach
    ''' cells through the column fields below or their Name, not through a fixed number.
    ''' </summary>
    Friend WithEvents _dataGridList As System.Windows.Forms.DataGridView
    Friend WithEvents _searchLabel As System.Windows.Forms.Label
    Friend WithEvents _newButton As System.Windows.Forms.Button
    Friend WithEvents _modifyButton As System.Windows.Forms.Button
    Friend WithEvents _removeButton As System.Windows.Forms.Button
    Friend WithEvents _exitButton As System.Windows.Forms.Button
    Friend WithEvents _entryPanel As mySWTOOL.melraRel.MyPnlEntry
    Friend WithEvents _openingBalanceLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' Many entry boxes share a name with a grid column (opening balance, opening rate, purchase,
    ''' sale, current sale, returns, purchase rate, remark). No data binding is declared between
    ''' them, so a value typed in a box never reaches its column, or the reverse, unless code copies
    ''' it and names both.
    ''' </summary>
    Friend WithEvents _openingBalanceTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _openingRateLabel As System.Windows.Forms.Label
    Friend WithEvents _openingRateTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _purchaseLabel As System.Windows.Forms.Label
    Friend WithEvents _purchaseTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _saleLabel As System.Windows.Forms.Label
    Friend WithEvents _saleTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _currentSaleLabel As System.Windows.Forms.Label
    Friend WithEvents _currentSaleTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _purchaseReturnLabel As System.Windows.Forms.Label
    Friend WithEvents _purchaseReturnTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _saleReturnLabel As System.Windows.Forms.Label
    Friend WithEvents _saleReturnTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _purchaseRateLabel As System.Windows.Forms.Label
    Friend WithEvents _purchaseRateTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _remarkLabel As System.Windows.Forms.Label
    Friend WithEvents _remarkTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _valueLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' These three value boxes share the single _valueLabel above. Each numbered quantity box, by
    ''' contrast, has a label of its own.
    ''' </summary>
    Friend WithEvents _openingValueTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _purchaseValueTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _saleValueTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _quantityLabel As System.Windows.Forms.Label
    Friend WithEvents _rateLabel As System.Windows.Forms.Label
    Friend WithEvents _balanceLabel As System.Windows.Forms.Label
    Friend WithEvents _amountLabel As System.Windows.Forms.Label
    Friend WithEvents _balanceTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _garmentTypeLabel As System.Windows.Forms.Label
    Friend WithEvents _saveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _backButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _titleLabel As System.Windows.Forms.Label
    Friend WithEvents _refreshButton As System.Windows.Forms.Button
    ''' <summary>
    ''' A select-all pass walks the grid's Rows collection. When the grid lets users add rows, the
    ''' last row is the empty placeholder whose IsNewRow is True, so the loop should check IsNewRow
    ''' before setting the mark cell on it.
    ''' </summary>
    Friend WithEvents _selectAllCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _massUpdatePriceButton As System.Windows.Forms.Button
    ''' <summary>
    ''' Setting this panel's Visible shows or hides every control parented to it in one step. A
    ''' child's Location is measured from the panel's own corner, so moving the panel carries its
    ''' contents with it.
    ''' </summary>
    Friend WithEvents _purchasePricePanel As System.Windows.Forms.Panel
    Friend WithEvents _backUpdatePriceButton As System.Windows.Forms.Button
    Friend WithEvents _updatePriceButton As System.Windows.Forms.Button
    ''' <summary>
    ''' WinForms makes radio buttons mutually exclusive only among siblings in the same container.
    ''' This costing set stays independent of the type, quantity/value and group choices only while
    ''' each set sits in its own parent.
    ''' </summary>
    Friend WithEvents _masterRadio As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' When one costing radio is picked, the radio it replaces is cleared, and CheckedChanged is
    ''' raised on both. A handler shared by the set should act only when the sender's Checked is
    ''' True, or it runs twice per choice, once for the radio cleared and once for the radio set.
    ''' </summary>
    Friend WithEvents _latestRadio As System.Windows.Forms.RadioButton
    Friend WithEvents _highestRadio As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' This label sits among the costing radios in the list, but only RadioButton controls take
    ''' part in the exclusive set. A Label in the same parent has no effect on which radio stays
    ''' checked.
    ''' </summary>
    Friend WithEvents _costLabel As System.Windows.Forms.Label
    Friend WithEvents _lowestRadio As System.Windows.Forms.RadioButton
    Friend WithEvents _averageRadio As System.Windows.Forms.RadioButton
    Friend WithEvents _averageLabel As System.Windows.Forms.Label
    Friend WithEvents _jobWorkInTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _jobWorkLabel As System.Windows.Forms.Label
    Friend WithEvents _jobWorkOutTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _jobWorkSummaryLabel As System.Windows.Forms.Label
    Friend WithEvents _consumptionTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _productionLabel As System.Windows.Forms.Label
    Friend WithEvents _productionTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _checkInLabel As System.Windows.Forms.Label
    Friend WithEvents _checkInTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _checkOutLabel As System.Windows.Forms.Label
    Friend WithEvents _checkOutTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _otherInLabel As System.Windows.Forms.Label
    Friend WithEvents _otherInTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _otherOutLabel As System.Windows.Forms.Label
    Friend WithEvents _otherOutTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _garmentOpeningButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _garmentSaleButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _garmentPurchaseButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _garmentPanel As System.Windows.Forms.Panel
    Friend WithEvents _backGarmentButton As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' The number in each name, not the order of declaration, pairs a text box with its label.
    ''' Declaration order has no effect on layout or on tab order.
    ''' </summary>
    Friend WithEvents _quantity10TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _quantity9TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _quantity8TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _quantity7TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _quantity6TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _quantity5TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _quantity4TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _quantity3TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _quantity2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _quantity1TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _quantity10Label As System.Windows.Forms.Label
    Friend WithEvents _quantity9Label As System.Windows.Forms.Label
    Friend WithEvents _quantity8Label As System.Windows.Forms.Label
    Friend WithEvents _quantity7Label As System.Windows.Forms.Label
    Friend WithEvents _quantity6Label As System.Windows.Forms.Label
    Friend WithEvents _quantity5Label As System.Windows.Forms.Label
    Friend WithEvents _quantity4Label As System.Windows.Forms.Label
    Friend WithEvents _quantity3Label As System.Windows.Forms.Label
    Friend WithEvents _quantity2Label As System.Windows.Forms.Label
    Friend WithEvents _quantity1Label As System.Windows.Forms.Label
    Friend WithEvents _subtitleLabel As System.Windows.Forms.Label
    Friend WithEvents _garmentCloseButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _typePanel As System.Windows.Forms.Panel
    ''' <summary>
    ''' These three are exclusive only among radios sharing the same parent container.
    ''' </summary>
    Friend WithEvents _allRadio As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' A click clears the sibling radios only while AutoCheck is True, which is the default. A
    ''' radio with AutoCheck False is neither set nor cleared by clicks, so code would have to set
    ''' its Checked itself.
    ''' </summary>
    Friend WithEvents _serviceRadio As System.Windows.Forms.RadioButton
    Friend WithEvents _goodsRadio As System.Windows.Forms.RadioButton
    Friend WithEvents _quantityValuePanel As System.Windows.Forms.Panel
    ''' <summary>
    ''' These three are exclusive only among radios sharing the same parent container.
    ''' </summary>
    Friend WithEvents _quantityValueAllRadio As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' WinForms does not force one radio in a set to be checked. Until one is picked, or after all
    ''' are cleared from code, none of these three reads True, so code that reads the set should
    ''' have a default path.
    ''' </summary>
    Friend WithEvents _valueRadio As System.Windows.Forms.RadioButton
    Friend WithEvents _quantityRadio As System.Windows.Forms.RadioButton
    Friend WithEvents _gstRateLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' While no entry is chosen, SelectedIndex is -1 and SelectedItem is Nothing. With the default
    ''' DropDown style, the user can also type Text that matches no item, so reading the rate should
    ''' check both the selection and the typed text.
    ''' </summary>
    Friend WithEvents _gstRateComboBox As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Check boxes are never mutually exclusive, so any mix of these four closing options can be
    ''' ticked at once.
    ''' </summary>
    Friend WithEvents _closingSaleCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _closingPurchaseCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _closingOpeningCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _closingCloseCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _groupPanel As System.Windows.Forms.Panel
    Friend WithEvents _groupLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' These two are exclusive only among radios sharing the same parent container.
    ''' </summary>
    Friend WithEvents _groupAllRadio As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Checking either radio does not enable, disable or clear _groupTextBox, since no link between
    ''' them is declared. Keeping the box in step with the group choice falls to handler code.
    ''' </summary>
    Friend WithEvents _groupSelectedRadio As System.Windows.Forms.RadioButton
    Friend WithEvents _groupTextBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents _totalBalanceLabel As System.Windows.Forms.Label
    Friend WithEvents _footerLabel As System.Windows.Forms.Label
    Friend WithEvents _garmentCancelButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _garmentPendingButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _garmentSaleReturnButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _garmentPurchaseReturnButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _garmentOtherInButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _garmentOtherOutButton As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' This is the only check box column; all other grid columns are text box columns. A new row's
    ''' cell value can be Nothing before it is ticked, so reads should allow for that as well as
    ''' True and False.
    ''' </summary>
    Friend WithEvents _markColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents _garmentNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _gstRateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Quantity and value for the current balance sit in separate columns, as do opening balance
    ''' and opening value, and current sale and its value. Changing one cell never updates its
    ''' partner, so any figure computed from another must be written into its own cell.
    ''' </summary>
    Friend WithEvents _currentBalanceQuantityColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _garmentTypeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _purchaseRateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _currentBalanceValueColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _currentSaleColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _currentSaleValueColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _openingBalanceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _openingRateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _currentOpeningValueColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _purchaseColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _saleColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _purchaseReturnColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _saleReturnColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _jobWorkInColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _jobWorkOutColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _checkInColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _checkOutColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _productionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _consumptionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _otherInColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _otherOutColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _remarkColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _garmentCodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _serialNumberColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The closing, opening, purchase and other-in quantity columns run from 1 to 10, matching the
    ''' ten quantity text boxes. Other-out runs only from 1 to 8, and sale has only 1, 2, 3, 6 and
    ''' 7. A loop that builds column names from 1 to 10 therefore will not find a column for every
    ''' family.
    ''' </summary>
    Friend WithEvents _quantity1ClosingColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity2ClosingColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity3ClosingColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity4ClosingColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity5ClosingColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity6ClosingColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity7ClosingColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity8ClosingColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity9ClosingColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity10ClosingColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity1OpeningColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity2OpeningColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity3OpeningColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity4OpeningColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity5OpeningColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity6OpeningColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity7OpeningColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity8OpeningColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity9OpeningColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity10OpeningColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity1PurchaseColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity2PurchaseColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity3PurchaseColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity4PurchaseColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity5PurchaseColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity6PurchaseColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity7PurchaseColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity8PurchaseColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity9PurchaseColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity10PurchaseColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity1SaleColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity1OtherInColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity2OtherInColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity3OtherInColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity4OtherInColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity5OtherInColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity6OtherInColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity7OtherInColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity8OtherInColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity9OtherInColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity10OtherInColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity1OtherOutColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity2OtherOutColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity3OtherOutColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity4OtherOutColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity5OtherOutColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity6OtherOutColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity7OtherOutColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity8OtherOutColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The item code and item name columns are declared among the quantity columns, but the
    ''' on-screen place of each column comes from its DisplayIndex, not from the order of these
    ''' fields.
    ''' </summary>
    Friend WithEvents _itemCodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _itemNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity2SaleColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity3SaleColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _amountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _discountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity6SaleColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _quantity7SaleColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _noteColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Despite its name, this is a text box column, so the check-box marks live only in
    ''' _markColumn. Its cells hold whatever object is written to them, not a Boolean.
    ''' </summary>
    Friend WithEvents _checkColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Text box cells hold an Object. Unless a ValueType is set on the column, a value the user
    ''' types is stored as a String, and an empty cell reads as Nothing, or as DBNull when the grid
    ''' is bound. Turning an id or an amount into a number therefore needs a guard, such as TryParse
    ''' on the cell's string form.
    ''' </summary>
    Friend WithEvents _idColumn As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Starts at 0 and nothing here marks it as unset, so a 0 cannot be told apart from a real id
    ''' of 0.
    ''' </summary>
    Private _currentRecordId As Integer

End Class
End Namespace
