' Declares the controls and form-level state of RecordEntryForm, a Windows Forms window, and
' Partial lets other declarations of the class add members to the same type. Each control sits in
' a WithEvents field, so handlers bound with Handles follow whichever instance the field holds. An
' OleDb command and data reader are kept as fields rather than locals, so a query started in one
' method can be read or closed in another. The rest are Integer constants naming status,
' goods-or-services, step, view, sort-key and kind codes, plus a public Records list. Because
' these codes are plain Integers rather than an Enum, nothing limits a variable to the named
' values.
Namespace App
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RecordEntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' IContainer.Dispose disposes every component that was added to the container.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents makes each control field a property. Assigning a new control to it unhooks every
    ''' Handles-bound handler from the old control and hooks it to the new one, and assigning
    ''' Nothing unhooks them all. Friend lets any code in the same assembly reach these controls
    ''' directly.
    ''' </summary>
    Friend WithEvents _cdHeaderLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' A plain Button raises Click for a mouse click, for Enter or Space while it has focus, and
    ''' when PerformClick is called from code, so a Handles _closeButton.Click handler runs in each
    ''' of these cases.
    ''' </summary>
    Friend WithEvents _closeButton As System.Windows.Forms.Button
    Friend WithEvents _miniButton As System.Windows.Forms.Button
    ''' <summary>
    ''' Setting a Panel's Visible to False hides every child control with it. While the panel is
    ''' hidden, each child's Visible property reads False even if it was set True, so code that
    ''' tests a child's Visible gets False until the panel is shown again.
    ''' </summary>
    Friend WithEvents _gridPanel As System.Windows.Forms.Panel
    ''' <summary>
    ''' The myGTOOL.Tools controls are declared WithEvents as well, so a Handles clause can bind to
    ''' any event their type exposes, and it rebinds in the same way when the field is reassigned.
    ''' </summary>
    Friend WithEvents _searchTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _lockButton As myGTOOL.Tools.MyButton
    Friend WithEvents _searchLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' With AutoGenerateColumns left at its default of True, assigning DataSource makes the grid
    ''' create one column per bound field. Assigning a different source removes those generated
    ''' columns and builds new ones, so settings applied to a generated column are lost when the
    ''' grid is rebound.
    ''' </summary>
    Friend WithEvents _dbcrGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _backButton As myGTOOL.Tools.MyButton
    Friend WithEvents _saveButton As myGTOOL.Tools.MyButton
    ''' <summary>
    ''' Setting a Panel's Enabled to False disables every child it contains, and each child's
    ''' Enabled property then reads False whatever its own setting is.
    ''' </summary>
    Friend WithEvents _entryPanel As System.Windows.Forms.Panel
    Friend WithEvents _pStateCodeTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _pStateCodeLabel As System.Windows.Forms.Label
    Friend WithEvents _queryButton As myGTOOL.Tools.MyButton
    Friend WithEvents _printButton As myGTOOL.Tools.MyButton
    Friend WithEvents _removeButton As myGTOOL.Tools.MyButton
    Friend WithEvents _modifyButton As myGTOOL.Tools.MyButton
    Friend WithEvents _newButton As myGTOOL.Tools.MyButton
    ''' <summary>
    ''' CheckedChanged fires whenever Checked changes, including when code sets it, so assigning
    ''' Checked while loading a record runs any bound handler just as a user click would. Assigning
    ''' the value it already has raises nothing.
    ''' </summary>
    Friend WithEvents _allOutCheckBox As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' SelectedIndex is -1 and SelectedItem is Nothing when no item is chosen, for example right
    ''' after Items.Clear, so code that reads the selection has to allow for that case before
    ''' casting or indexing.
    ''' </summary>
    Friend WithEvents _invNoComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _invDatePicker As myGTOOL.Tools.MyDate
    Friend WithEvents _invDateLabel As System.Windows.Forms.Label
    Friend WithEvents _invNoLabel As System.Windows.Forms.Label
    Friend WithEvents _supTypeLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' Assigning a non-empty list to DataSource selects its first item and raises
    ''' SelectedIndexChanged during the assignment, so a handler can run before the rest of the form
    ''' has been filled.
    ''' </summary>
    Friend WithEvents _supplyTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _partyIdTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _helpButton As System.Windows.Forms.Button
    Friend WithEvents _pStateLabel As System.Windows.Forms.Label
    Friend WithEvents _pGstinLabel As System.Windows.Forms.Label
    Friend WithEvents _pNameLabel As System.Windows.Forms.Label
    Friend WithEvents _cdDatePicker As myGTOOL.Tools.MyDate
    Friend WithEvents _cdDateLabel As System.Windows.Forms.Label
    Friend WithEvents _cdNoLabel As System.Windows.Forms.Label
    Friend WithEvents _remarkLabel As System.Windows.Forms.Label
    Friend WithEvents _pStateTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _pGstinTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _pNameTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _cdNoTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _remarksTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _dSearchTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _dSearchLabel As System.Windows.Forms.Label
    Friend WithEvents _dRemoveButton As myGTOOL.Tools.MyButton
    Friend WithEvents _dModifyButton As myGTOOL.Tools.MyButton
    Friend WithEvents _dNewButton As myGTOOL.Tools.MyButton
    Friend WithEvents _dEntryPanel As System.Windows.Forms.Panel
    Friend WithEvents _quantityLabel As System.Windows.Forms.Label
    Friend WithEvents _quantityTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _proValTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _discountLabel As System.Windows.Forms.Label
    Friend WithEvents _discountTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _gstLabel As System.Windows.Forms.Label
    Friend WithEvents _rateLabel As System.Windows.Forms.Label
    Friend WithEvents _gstRateTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _rateTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _netValLabel As System.Windows.Forms.Label
    Friend WithEvents _netValTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _gsNameLabel As System.Windows.Forms.Label
    Friend WithEvents _proValLabel As System.Windows.Forms.Label
    Friend WithEvents _dCeAmtTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _dCessLabel As System.Windows.Forms.Label
    Friend WithEvents _dCeRateTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _dBackButton As myGTOOL.Tools.MyButton
    Friend WithEvents _dSaveButton As myGTOOL.Tools.MyButton
    Friend WithEvents _dsAmtTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _dcAmtTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _diAmtTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _dsGstLabel As System.Windows.Forms.Label
    Friend WithEvents _dsRateTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _dcGstLabel As System.Windows.Forms.Label
    Friend WithEvents _dcRateTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _diGstLabel As System.Windows.Forms.Label
    Friend WithEvents _diRateTextbox As myGTOOL.Tools.MyTextbox
    ''' <summary>
    ''' With the default DropDownStyle of DropDown, the user can type text that matches no item.
    ''' SelectedIndex then stays -1 while Text holds the typed value, so Text and SelectedItem can
    ''' disagree.
    ''' </summary>
    Friend WithEvents _gsNameComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _tdcValLabel As System.Windows.Forms.Label
    Friend WithEvents _dcValTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _invValLabel As System.Windows.Forms.Label
    Friend WithEvents _invValTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _invTypeLabel As System.Windows.Forms.Label
    Friend WithEvents _totalPanel As System.Windows.Forms.Panel
    Friend WithEvents _tGsValTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _tGsLabel As System.Windows.Forms.Label
    Friend WithEvents _tNetValTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _tNetValLabel As System.Windows.Forms.Label
    Friend WithEvents _tIgstLabel As System.Windows.Forms.Label
    Friend WithEvents _tCessTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _tCgstLabel As System.Windows.Forms.Label
    Friend WithEvents _tSgstTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _tSgstLabel As System.Windows.Forms.Label
    Friend WithEvents _tCgstTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _tCessLabel As System.Windows.Forms.Label
    Friend WithEvents _tIgstTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _firstLabel As System.Windows.Forms.Label
    Friend WithEvents _tValTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _tDiscValLabel As System.Windows.Forms.Label
    Friend WithEvents _tDiscValTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _dcCountLabel As System.Windows.Forms.Label
    Friend WithEvents _countLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' ThreeState defaults to False, so a user click only toggles between checked and unchecked.
    ''' CheckState.Indeterminate can still be set from code, and Checked then reads True.
    ''' </summary>
    Friend WithEvents _goodsDetCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _gsDetailPanel As System.Windows.Forms.Panel
    Friend WithEvents _gsPanel As System.Windows.Forms.Panel
    ''' <summary>
    ''' Items.Clear empties the list and leaves SelectedIndex at -1, so any code that reads the
    ''' selection afterwards sees no choice until an item is selected again.
    ''' </summary>
    Friend WithEvents _inwardComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _inwardLabel As System.Windows.Forms.Label
    Friend WithEvents _qMonthComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _qMonthLabel As System.Windows.Forms.Label
    Friend WithEvents _qSupplyTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _qSupplyTypeLabel As System.Windows.Forms.Label
    Friend WithEvents _sidePanel As System.Windows.Forms.Panel
    Friend WithEvents _mInOutTypeLabel As System.Windows.Forms.Label
    Friend WithEvents _mPeriodLabel As System.Windows.Forms.Label
    Friend WithEvents _mGsValTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _mLabelThree As System.Windows.Forms.Label
    Friend WithEvents _mNetValTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _mLabelFour As System.Windows.Forms.Label
    Friend WithEvents _mLabelFive As System.Windows.Forms.Label
    Friend WithEvents _mCessTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _mLabelSix As System.Windows.Forms.Label
    Friend WithEvents _mSgstTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _mLabelSeven As System.Windows.Forms.Label
    Friend WithEvents _mCgstTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _mLabelNine As System.Windows.Forms.Label
    Friend WithEvents _mIgstTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _mLabelTen As System.Windows.Forms.Label
    Friend WithEvents _mTotalValTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _mLabelEleven As System.Windows.Forms.Label
    Friend WithEvents _mDiscountTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _qInOutTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _qInOutTypeLabel As System.Windows.Forms.Label
    Friend WithEvents _amendDatePanel As System.Windows.Forms.Panel
    Friend WithEvents _oNoteNoLabel As System.Windows.Forms.Label
    Friend WithEvents _oNoteNoTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _oNoteDateLabel As System.Windows.Forms.Label
    Friend WithEvents _oNoteDatePicker As myGTOOL.Tools.MyDate
    ''' <summary>
    ''' When AllowUserToAddRows is True, its default, Rows ends with a placeholder row for new
    ''' entries, so Rows.Count is one more than the number of data rows. For example, three entered
    ''' rows give a count of 4, and loops must skip the row whose IsNewRow is True.
    ''' </summary>
    Friend WithEvents _itemsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _reasonComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _reasonLabel As System.Windows.Forms.Label
    Friend WithEvents _otherTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _isPreGstCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _taxCalPanel As System.Windows.Forms.Panel
    Friend WithEvents _taxCalLabelTwenty As System.Windows.Forms.Label
    ''' <summary>
    ''' Radio buttons with AutoCheck on, the default, clear each other only when they share one
    ''' parent container. Which buttons form a single choice therefore depends on the control each
    ''' one is added to, not on its name.
    ''' </summary>
    Friend WithEvents _autoRadioButton As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' When the checked button of a group changes, CheckedChanged fires twice: once on the button
    ''' being cleared and once on the button being set. A handler bound to both buttons runs twice
    ''' per switch and has to test Checked.
    ''' </summary>
    Friend WithEvents _manualRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents _removeAllRecButton As myGTOOL.Tools.MyButton
    Friend WithEvents _invManualCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _invNoTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _invTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _typePanel As System.Windows.Forms.Panel
    Friend WithEvents _gsCodeLabel As System.Windows.Forms.Label
    Friend WithEvents _gsCodeTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _gsTypePanel As System.Windows.Forms.Panel
    ''' <summary>
    ''' Setting Checked to True from code on a grouped radio button with AutoCheck on also clears
    ''' the other checked button in the same parent, and both buttons raise CheckedChanged.
    ''' </summary>
    Friend WithEvents _goodsRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents _servicesRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents _gsIdTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _goodsHelpButton As myGTOOL.Tools.MyButton
    Friend WithEvents _selectLabel As System.Windows.Forms.Label
    Friend WithEvents _unitLabel As System.Windows.Forms.Label
    Friend WithEvents _gsLabelEight As System.Windows.Forms.Label
    Friend WithEvents _gsNameTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _itcPanel As System.Windows.Forms.Panel
    Friend WithEvents _itcCessTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _itcIgstTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _itcCgstTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _itcSgstTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _eligibleComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _dItcLabel As System.Windows.Forms.Label
    Friend WithEvents _eligibleLabel As System.Windows.Forms.Label
    Friend WithEvents _roundedComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _roundedCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents _roundOffTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _tAddTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _chargesLabel As System.Windows.Forms.Label
    Friend WithEvents _taItcPanel As System.Windows.Forms.Panel
    Friend WithEvents _taCessTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _taIgstTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _taCessLabel As System.Windows.Forms.Label
    Friend WithEvents _taCgstTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _taCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents _taIgstLabel As System.Windows.Forms.Label
    Friend WithEvents _taSgstLabel As System.Windows.Forms.Label
    Friend WithEvents _taSgstTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _taCgstLabel As System.Windows.Forms.Label
    Friend WithEvents _isServiceCheckBox As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A control drawn over others is on top only because of z-order. BringToFront moves it above
    ''' its siblings in the same parent, but not above controls in other containers.
    ''' </summary>
    Friend WithEvents _helpPanel As System.Windows.Forms.Panel
    Friend WithEvents _hSelectButton As myGTOOL.Tools.MyButton
    ''' <summary>
    ''' Setting Sorted to True while DataSource is assigned throws ArgumentException, so a bound
    ''' combo box can only be ordered by ordering the source list itself.
    ''' </summary>
    Friend WithEvents _hStateComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _stateLabel As System.Windows.Forms.Label
    Friend WithEvents _typeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _helpModifyMoreButton As myGTOOL.Tools.MyButton
    Friend WithEvents _hCloseButton As System.Windows.Forms.Button
    Friend WithEvents _helpAddMoreButton As myGTOOL.Tools.MyButton
    Friend WithEvents _hSearchTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _hCountLabel As System.Windows.Forms.Label
    Friend WithEvents _accLabel As System.Windows.Forms.Label
    Friend WithEvents _helpCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents _titleLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' CurrentRow is Nothing when the grid has no current cell, as when it holds no rows, so code
    ''' that reads the chosen row from it needs a Nothing check first.
    ''' </summary>
    Friend WithEvents _helpGrid As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' FindStringExact returns the index of the first item whose text matches, ignoring case, or -1
    ''' when none matches. That -1 can go straight into SelectedIndex to clear the choice.
    ''' </summary>
    Friend WithEvents _unitComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _appl65RateLabel As System.Windows.Forms.Label
    Friend WithEvents _diffRateComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _isReverseChargeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _invCountTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _extraCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents _invoiceCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents _qNoteTypeComboBox As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' SelectedIndex accepts -1 to clear the choice and 0 to Items.Count - 1 to select an item, and
    ''' any other value throws ArgumentOutOfRangeException. With 12 items, valid values run from -1
    ''' to 11, and 12 throws.
    ''' </summary>
    Friend WithEvents _monthComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _cMonthLabel As System.Windows.Forms.Label
    Friend WithEvents _actionComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _actionLabel As System.Windows.Forms.Label
    Friend WithEvents _amOMonthComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _amOMonthLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' A new Text value is painted only when the UI thread processes messages. Text set just before
    ''' long work on that same thread stays unpainted until Refresh or Update is called or the work
    ''' ends.
    ''' </summary>
    Friend WithEvents _waitLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' Value must lie between Minimum and Maximum, which default to 0 and 100. Under those
    ''' defaults, assigning 101 or -1 throws ArgumentOutOfRangeException, so a count-based value has
    ''' to be scaled or clamped into range first.
    ''' </summary>
    Friend WithEvents _progressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents _summaryButton As myGTOOL.Tools.MyButton
    Friend WithEvents _qReverseComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _qReverseLabel As System.Windows.Forms.Label
    Friend WithEvents _qInvTypeLabel As System.Windows.Forms.Label
    Friend WithEvents _qInvTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _docDetailPanel As System.Windows.Forms.Panel
    Friend WithEvents _closeDocDetailButton As System.Windows.Forms.Button
    Friend WithEvents _docDetailLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' An edited cell's new value reaches the cell only when the edit is committed, for example
    ''' when focus leaves the cell or EndEdit is called. Reading Value while the cell is still in
    ''' edit mode returns the old value.
    ''' </summary>
    Friend WithEvents _docDetailGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _docCountLabel As System.Windows.Forms.Label
    Friend WithEvents _dNetValLabel As System.Windows.Forms.Label
    Friend WithEvents _dTotalValLabel As System.Windows.Forms.Label
    Friend WithEvents _docSummaryLabel As System.Windows.Forms.Label
    Friend WithEvents _docSummaryCaption As System.Windows.Forms.Label
    Friend WithEvents _docTotalCaption As System.Windows.Forms.Label
    Friend WithEvents _docTaxCaption As System.Windows.Forms.Label
    Friend WithEvents _docGstCaption As System.Windows.Forms.Label
    Friend WithEvents _docIgstCaption As System.Windows.Forms.Label
    Friend WithEvents _docCgstCaption As System.Windows.Forms.Label
    Friend WithEvents _docSgstCaption As System.Windows.Forms.Label
    Friend WithEvents _docCessCaption As System.Windows.Forms.Label
    Friend WithEvents _docDiscCaption As System.Windows.Forms.Label
    Friend WithEvents _mainItcPanel As System.Windows.Forms.Panel
    Friend WithEvents _mItcCessTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _mItcIgstTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _mItcCgstTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _mItcSgstTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _qClaimMonthComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _claimNoteLabel As System.Windows.Forms.Label
    Friend WithEvents _itcNoteLabel As System.Windows.Forms.Label
    Friend WithEvents _itcSummaryLabel As System.Windows.Forms.Label
    Friend WithEvents _itcSubLabel As System.Windows.Forms.Label
    Friend WithEvents _itcTotalLabel As System.Windows.Forms.Label
    Friend WithEvents _itcValueLabel As System.Windows.Forms.Label
    Friend WithEvents _mItcClaimLabel As System.Windows.Forms.Label
    Friend WithEvents _itcDetailLabel As System.Windows.Forms.Label
    Friend WithEvents _expenseSumButton As myGTOOL.Tools.MyButton
    Friend WithEvents _qExpenseComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _expenseNoteLabel As System.Windows.Forms.Label
    Friend WithEvents _itcSummaryButton As myGTOOL.Tools.MyButton
    Friend WithEvents _qNewTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _itcViewPanel As System.Windows.Forms.Panel
    Friend WithEvents _mEligibleComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _itcLabel As System.Windows.Forms.Label
    Friend WithEvents _chkItcComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _claimMonthComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _claimMonthLabel As System.Windows.Forms.Label
    Friend WithEvents _expenseComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _expenseLabel As System.Windows.Forms.Label
    Friend WithEvents _changeEligiblePanel As System.Windows.Forms.Panel
    Friend WithEvents _changeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _changeExpenseComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _changeExpenseCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _changeItcCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _changeCloseButton As System.Windows.Forms.Button
    Friend WithEvents _changeGoButton As myGTOOL.Tools.MyButton
    Friend WithEvents _changeItcLabel As System.Windows.Forms.Label
    Friend WithEvents _changeItcComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _changeEligibleComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _changeEligibleLabel As System.Windows.Forms.Label
    Friend WithEvents _changeExpenseLabel As System.Windows.Forms.Label
    Friend WithEvents _setMoButton As myGTOOL.Tools.MyButton
    Friend WithEvents _lblDetailPanel As System.Windows.Forms.Panel
    Friend WithEvents _closeLblDetailButton As System.Windows.Forms.Button
    Friend WithEvents _lblDetailLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' A column object belongs to one DataGridView at a time, and adding a column that already has
    ''' a grid to another grid throws InvalidOperationException. The column fields below therefore
    ''' cannot be shared between grids.
    ''' </summary>
    Friend WithEvents _lblDetailGrid As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' The column fields below are DataGridViewTextBoxColumn objects, which show and edit each
    ''' cell's value as text.
    ''' </summary>
    Friend WithEvents _lblSrNoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' In a bound grid, a text box column gets values only if its DataPropertyName names a field of
    ''' the source. A column with no match keeps empty cells unless code fills them.
    ''' </summary>
    Friend WithEvents _lblInvCntColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _lblCntColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _lblNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' DefaultCellStyle.Format changes only the shown text of values that support formatting, such
    ''' as Decimal or Double. With Format N2 under an English culture, 1234.5 shows as 1,234.50
    ''' while the cell still holds 1234.5, and a String value is shown unchanged.
    ''' </summary>
    Friend WithEvents _lblTotValColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _lblNetValColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _lblIgstColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _lblCgstColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _lblSgstColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _lblCessColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Clicking a button cell raises CellContentClick and CellClick on the owning DataGridView, not
    ''' on the column object. Any handling for this column has to go through those grid events.
    ''' </summary>
    Friend WithEvents _lblInvButtonColumn As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents _detailSumryPanel As System.Windows.Forms.Panel
    Friend WithEvents _viewXlButton As myGTOOL.Tools.MyButton
    Friend WithEvents _detailBackButton As System.Windows.Forms.Button
    Friend WithEvents _detailSumryLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' Clicking a text box column header sorts the grid when the column's SortMode is Automatic,
    ''' its default. When the grid is bound, sorting works only if the source supports it, as a
    ''' DataView does and a List(Of T) does not.
    ''' </summary>
    Friend WithEvents _detailSumryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _detailSrNoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' If these cells hold strings rather than numbers, sorting compares text, so "18" sorts before
    ''' "5", and numeric order needs numeric cell values.
    ''' </summary>
    Friend WithEvents _detailGstRateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _detailInvCntColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _detailGsCntColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _detailTotValColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _detailTaxValColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _detailIgstColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _detailCgstColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _detailSgstColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _detailCessColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' This is also a DataGridViewButtonColumn, so its clicks likewise arrive only through the
    ''' grid's CellContentClick and CellClick events.
    ''' </summary>
    Friend WithEvents _lblButtonColumn As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents _fileStatusButton As System.Windows.Forms.Button
    Friend WithEvents _fileStatusPanel As System.Windows.Forms.Panel
    Friend WithEvents _statusCloseButton As System.Windows.Forms.Button
    Friend WithEvents _fileStatusDate As myGTOOL.Tools.MyDate
    Friend WithEvents _fileStatusComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _fileDateLabel As System.Windows.Forms.Label
    Friend WithEvents _fileStatusCaption As System.Windows.Forms.Label
    Friend WithEvents _qFileStatusPanel As System.Windows.Forms.Panel
    Friend WithEvents _cfsCloseButton As System.Windows.Forms.Button
    Friend WithEvents _mFiledDate As myGTOOL.Tools.MyDate
    Friend WithEvents _filedButton As myGTOOL.Tools.MyButton
    Friend WithEvents _notFiledButton As myGTOOL.Tools.MyButton
    Friend WithEvents _cfsStatusButton As myGTOOL.Tools.MyButton
    Friend WithEvents _webAllCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _gstPayLabel As System.Windows.Forms.Label
    Friend WithEvents _gstPayComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _pmComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _pmLabel As System.Windows.Forms.Label
    Friend WithEvents _amendRectifierButton As myGTOOL.Tools.MyButton
    Friend WithEvents _iffPanel As System.Windows.Forms.Panel
    Friend WithEvents _iffBackButton As System.Windows.Forms.Button
    Friend WithEvents _iffCaption As System.Windows.Forms.Label
    ''' <summary>
    ''' If this button and _beforeUploadRadioButton share one parent, choosing one clears the other.
    ''' Buttons inside a different panel form a separate group and are not affected.
    ''' </summary>
    Friend WithEvents _afterUploadRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents _beforeUploadRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents _beforeUploadIffPanel As System.Windows.Forms.Panel
    Friend WithEvents _b4WholeMonInvRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents _b4SelectedRecRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents _b4CurCntRecRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents _b4SelectedCntLabel As System.Windows.Forms.Label
    Friend WithEvents _b4WholeMonCntLabel As System.Windows.Forms.Label
    Friend WithEvents _b4CurCntRecLabel As System.Windows.Forms.Label
    Friend WithEvents _unmarkBeforeUploadButton As myGTOOL.Tools.MyButton
    Friend WithEvents _markBeforeUploadIffButton As myGTOOL.Tools.MyButton
    Friend WithEvents _afterUploadIffPanel As System.Windows.Forms.Panel
    Friend WithEvents _selectedCntLabel As System.Windows.Forms.Label
    Friend WithEvents _markedCntLabel As System.Windows.Forms.Label
    Friend WithEvents _markedForIffRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents _iffInvDetailLabel As System.Windows.Forms.Label
    Friend WithEvents _reverseIffButton As myGTOOL.Tools.MyButton
    Friend WithEvents _resetIffButton As myGTOOL.Tools.MyButton
    Friend WithEvents _selRecIffRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents _curRecIffRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents _setIffButton As myGTOOL.Tools.MyButton
    Friend WithEvents _iffButton As myGTOOL.Tools.MyButton
    Friend WithEvents _iffUComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _iffUCaption As System.Windows.Forms.Label
    Friend WithEvents _iffComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _iffComboCaption As System.Windows.Forms.Label
    Friend WithEvents _eInvPanel As System.Windows.Forms.Panel
    Friend WithEvents _eInvSrcTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _irnCancelButton As System.Windows.Forms.Button
    Friend WithEvents _irnSaveButton As myGTOOL.Tools.MyButton
    Friend WithEvents _irnTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _irnCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents _irnGenDate As myGTOOL.Tools.MyDate
    Friend WithEvents _irnGenCaption As System.Windows.Forms.Label
    Friend WithEvents _irnDateCaption As System.Windows.Forms.Label
    Friend WithEvents _viewIrnButton As myGTOOL.Tools.MyButton
    Friend WithEvents _irnButton As myGTOOL.Tools.MyButton
    Friend WithEvents _csvButton As myGTOOL.Tools.MyButton

    ''' <summary>
    ''' A data reader keeps its connection busy until Close is called. Because this reader is kept
    ''' in a field, it can stay open across method calls, and another reader opened on the same
    ''' connection meanwhile will throw.
    ''' </summary>
    Private _command As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' The reader moves forward only. To read its rows a second time, the command must be executed
    ''' again.
    ''' </summary>
    Private _oleDbReader As System.Data.OleDb.OleDbDataReader
    ''' <summary>
    ''' Const values are copied into calling code when it is compiled. If these values change, other
    ''' assemblies that use StatusAll or StatusPending keep the old numbers until they are rebuilt.
    ''' </summary>
    Public Const StatusAll As Integer = 0
    ''' <summary>
    ''' An Integer that was never assigned reads 0, which equals StatusAll, so an unset status
    ''' behaves as StatusAll and never as StatusPending.
    ''' </summary>
    Public Const StatusPending As Integer = 1
    ''' <summary>
    ''' Const values are copied into calling code when it is compiled, as above. These two share
    ''' their numbers with _kindGoods (1) and _kindServices (2) below, so the same integer means
    ''' goods or services in both sets.
    ''' </summary>
    Public Const TypeGoods As Integer = 1
    ''' <summary>
    ''' TypeGoods and TypeServices are Public while _kindGoods and _kindServices are Private, so
    ''' code outside this class can name the values 1 and 2 only through the Type constants.
    ''' </summary>
    Public Const TypeServices As Integer = 2

    ''' <summary>
    ''' The step codes are the consecutive integers 0 to 13 with no gaps, so each one maps to
    ''' exactly one step. _currentStep is an Integer field, so it starts at 0, which equals
    ''' _stepInit, until something assigns it.
    ''' </summary>
    Private Const _stepInit As Integer = 0
    Private Const _stepLoad As Integer = 1
    Private Const _stepValidate As Integer = 2
    Private Const _stepCalculate As Integer = 3
    Private Const _stepPreview As Integer = 4
    Private Const _stepSave As Integer = 5
    Private Const _stepSubmit As Integer = 6
    Private Const _stepConfirm As Integer = 7
    Private Const _stepFinish As Integer = 8
    Private Const _stepArchive As Integer = 9
    Private Const _stepReset As Integer = 10
    Private Const _stepRetry As Integer = 11
    Private Const _stepAbort As Integer = 12
    ''' <summary>
    ''' _stepClose is 13, the highest step code. An Integer can hold any other value too, so code
    ''' that maps a number to a step has to handle numbers outside 0 to 13 itself.
    ''' </summary>
    Private Const _stepClose As Integer = 13

    ''' <summary>
    ''' The view codes run from 0 to 10. _currentView starts at 0, which is _viewNone, until it is
    ''' assigned.
    ''' </summary>
    Private Const _viewNone As Integer = 0
    Private Const _viewEntry As Integer = 1
    Private Const _viewSearch As Integer = 2
    Private Const _viewHelp As Integer = 3
    Private Const _viewDetail As Integer = 4
    Private Const _viewSummary As Integer = 5
    Private Const _viewFiled As Integer = 6
    Private Const _viewIff As Integer = 7
    Private Const _viewIrn As Integer = 8
    Private Const _viewItc As Integer = 9
    ''' <summary>
    ''' The view, step, sort-key and kind codes overlap: the value 3 is _viewHelp, _stepCalculate,
    ''' _sortKeyValue and _kindB2b at once. Only the variable a number is kept in tells which set it
    ''' belongs to.
    ''' </summary>
    Private Const _viewExpense As Integer = 10

    ''' <summary>
    ''' Records starts as Nothing, and calling Add or Count before it is assigned throws
    ''' NullReferenceException. ArrayList holds Object, so each element has to be cast back to its
    ''' own type when read.
    ''' </summary>
    Public Records As ArrayList

    ''' <summary>
    ''' The sort keys are the consecutive integers 0 to 10, so none of them repeats a value.
    ''' </summary>
    Private Const _sortKeyDate As Integer = 0
    Private Const _sortKeyNo As Integer = 1
    Private Const _sortKeyName As Integer = 2
    Private Const _sortKeyValue As Integer = 3
    Private Const _sortKeyGst As Integer = 4
    Private Const _sortKeyCess As Integer = 5
    Private Const _sortKeyIgst As Integer = 6
    Private Const _sortKeyCgst As Integer = 7
    Private Const _sortKeySgst As Integer = 8
    Private Const _sortKeyDiscount As Integer = 9
    ''' <summary>
    ''' _sortKeyTotal, 10, is the highest of the eleven keys. Because the keys start at 0, an
    ''' Integer sort-key variable that has not been assigned reads as _sortKeyDate.
    ''' </summary>
    Private Const _sortKeyTotal As Integer = 10

    ''' <summary>
    ''' The kind codes run from 0 to 16. Because 0 is _kindNone, an Integer field that holds a kind
    ''' and has not been assigned reads as _kindNone.
    ''' </summary>
    Private Const _kindNone As Integer = 0
    Private Const _kindGoods As Integer = 1
    Private Const _kindServices As Integer = 2
    Private Const _kindB2b As Integer = 3
    Private Const _kindB2c As Integer = 4
    Private Const _kindExport As Integer = 5
    Private Const _kindImport As Integer = 6
    Private Const _kindNil As Integer = 7
    Private Const _kindExempt As Integer = 8
    Private Const _kindDeemed As Integer = 9
    Private Const _kindSez As Integer = 10
    Private Const _kindRcm As Integer = 11
    Private Const _kindCdn As Integer = 12
    Private Const _kindCdnr As Integer = 13
    Private Const _kindAmend As Integer = 14
    Private Const _kindAdvance As Integer = 15
    ''' <summary>
    ''' Only kind codes 1 and 2 have Public twins, TypeGoods and TypeServices. The codes from 3 to
    ''' 16 exist only as Private constants, so code outside the class cannot refer to them by name.
    ''' </summary>
    Private Const _kindOther As Integer = 16

    ''' <summary>
    ''' Declared as the base EventArgs type, this field can hold arguments of any derived type, such
    ''' as DataGridViewCellEventArgs. Reading the derived members needs TryCast or DirectCast, and
    ''' DirectCast throws InvalidCastException when the stored object is of another type.
    ''' </summary>
    Private _lastEventArgs As System.EventArgs
End Class
End Namespace
