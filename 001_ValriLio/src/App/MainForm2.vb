' Declares the field set of the MainForm2 window: WithEvents references for its panels, labels,
' combo boxes, check boxes, two grids, a progress bar and buttons, text boxes and date pickers
' from three control libraries, plus one OleDb command and reader pair and a group of string
' fields. No logic runs here; the fields only hold references and values that the form's other
' members read and assign. The rules the fields impose are the WithEvents binding described below
' and the single shared reader.
Namespace App
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm2
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is WithEvents, so Handles clauses bind through the field itself.
    ''' Assigning a new control here moves those handlers onto it and detaches them from the old
    ''' one, and setting it to Nothing silently stops that control's events. The designer may
    ''' regenerate these declarations, so hand edits to them can be lost.
    ''' </summary>
    Friend WithEvents _returnBorderPanel As System.Windows.Forms.Panel
    Friend WithEvents _label3 As System.Windows.Forms.Label
    Friend WithEvents _headerPanel As System.Windows.Forms.Panel
    ''' <summary>
    ''' A ComboBox reports SelectedIndex -1 and SelectedItem Nothing when no entry is chosen, so
    ''' code reading this or the other combo boxes must handle that case before using the selection.
    ''' </summary>
    Friend WithEvents _monthlyComboBox As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' StylishButton from mySWTOOL is a different type from the myGTOOL.Tools.MyButton fields and
    ''' the plain Button fields, so a control assigned here must be a StylishButton; the three kinds
    ''' cannot be swapped without changing the declared type.
    ''' </summary>
    Friend WithEvents _proceedButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _returnPeriodLabel As System.Windows.Forms.Label
    Friend WithEvents _closeButton As System.Windows.Forms.Button
    Friend WithEvents _minimizeButton As System.Windows.Forms.Button
    Friend WithEvents _returnModifyPanel As System.Windows.Forms.Panel
    Friend WithEvents _label11 As System.Windows.Forms.Label
    Friend WithEvents _label6 As System.Windows.Forms.Label
    ''' <summary>
    ''' Two unrelated types share the simple name MyTextbox: this one in
    ''' mySWTOOL.melraRel.myTextbox1 and the search box's in myGTOOL.Tools. The full qualification
    ''' keeps them apart, and importing both namespaces would make a bare MyTextbox ambiguous.
    ''' </summary>
    Friend WithEvents _partyGstinTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _partyNameTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _gstr1ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _gstr3bComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _saveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _returnBackButton As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' The date pickers are declared as the MyDate type, not the standard DateTimePicker, so code
    ''' that reads or sets them can use only the members MyDate itself provides.
    ''' </summary>
    Friend WithEvents _date1Picker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents _date3bPicker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents _label22 As System.Windows.Forms.Label
    Friend WithEvents _label24 As System.Windows.Forms.Label
    Friend WithEvents _label23 As System.Windows.Forms.Label
    Friend WithEvents _label25 As System.Windows.Forms.Label
    Friend WithEvents _label4 As System.Windows.Forms.Label
    Friend WithEvents _arng1TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _arng3bTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _label5 As System.Windows.Forms.Label
    Friend WithEvents _assessmentTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _label31 As System.Windows.Forms.Label
    Friend WithEvents _regularEditPanel As System.Windows.Forms.Panel
    Friend WithEvents _compositeEditPanel As System.Windows.Forms.Panel
    Friend WithEvents _label34 As System.Windows.Forms.Label
    Friend WithEvents _label35 As System.Windows.Forms.Label
    Friend WithEvents _label37 As System.Windows.Forms.Label
    Friend WithEvents _label38 As System.Windows.Forms.Label
    Friend WithEvents _label39 As System.Windows.Forms.Label
    Friend WithEvents _label32 As System.Windows.Forms.Label
    Friend WithEvents _gstr4ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _arng4TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _date4Picker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents _arnItc4TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _itc4DatePicker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents _itc4ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _label42 As System.Windows.Forms.Label
    Friend WithEvents _periodLabel As System.Windows.Forms.Label
    Friend WithEvents _arnCitc4TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _citc4DatePicker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents _citc4ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _label62 As System.Windows.Forms.Label
    Friend WithEvents _annualEditPanel As System.Windows.Forms.Panel
    Friend WithEvents _annual9EditPanel As System.Windows.Forms.Panel
    Friend WithEvents _arng9cTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _date9cPicker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents _gstr9cComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _label67 As System.Windows.Forms.Label
    Friend WithEvents _label83 As System.Windows.Forms.Label
    Friend WithEvents _gstr9ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _arng9TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _date9Picker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents _arng9aTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _label82 As System.Windows.Forms.Label
    Friend WithEvents _label84 As System.Windows.Forms.Label
    Friend WithEvents _label85 As System.Windows.Forms.Label
    Friend WithEvents _label86 As System.Windows.Forms.Label
    Friend WithEvents _label87 As System.Windows.Forms.Label
    Friend WithEvents _label88 As System.Windows.Forms.Label
    Friend WithEvents _gstr9aComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _date9aPicker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents _progressPanel As System.Windows.Forms.Panel
    ''' <summary>
    ''' A ProgressBar throws ArgumentOutOfRangeException when Value is set below Minimum or above
    ''' Maximum; with the default range of 0 to 100, a value of 101 fails, so computed progress must
    ''' be clamped or scaled into the range first.
    ''' </summary>
    Friend WithEvents _progressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents _progressLabel As System.Windows.Forms.Label
    Friend WithEvents _partyStateTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _label7 As System.Windows.Forms.Label
    Friend WithEvents _label2 As System.Windows.Forms.Label
    Friend WithEvents _label1 As System.Windows.Forms.Label
    Friend WithEvents _allDataPanel As System.Windows.Forms.Panel
    Friend WithEvents _resetButton As myGTOOL.Tools.MyButton
    Friend WithEvents _quarterSummary2Button As myGTOOL.Tools.MyButton
    Friend WithEvents _excelSummaryButton As myGTOOL.Tools.MyButton
    Friend WithEvents _viewGReturn22Button As myGTOOL.Tools.MyButton
    Friend WithEvents _bulkReturnUpdateButton As System.Windows.Forms.Button
    Friend WithEvents _monthQuarterComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _quarterLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' CheckBox.CheckedChanged is raised both by a user click and by code setting Checked, so a
    ''' handler that changes other check boxes can trigger their handlers in turn.
    ''' </summary>
    Friend WithEvents _selectAllCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _rs2Button As System.Windows.Forms.Button
    Friend WithEvents _regularCheckPanel As System.Windows.Forms.Panel
    Friend WithEvents _regularAllCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _gstr2CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _gstr2aCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _gstr1aCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _gstr3bCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _gstr1CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _gstr3CheckBox As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The DataGridView fields are WithEvents like the others, so replacing a grid also moves its
    ''' cell and selection handlers onto the new grid.
    ''' </summary>
    Friend WithEvents _assDetailGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _allDataGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _cancelDateLabel As System.Windows.Forms.Label
    Friend WithEvents _utilityButton As myGTOOL.Tools.MyButton
    ''' <summary>
    ''' This search box is the myGTOOL.Tools.MyTextbox type, not the mySWTOOL one used for the party
    ''' and ARN text boxes.
    ''' </summary>
    Friend WithEvents _assessmentSearchTextBox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _label54 As System.Windows.Forms.Label
    Friend WithEvents _updateGstrReturnButton As System.Windows.Forms.Button
    Friend WithEvents _totalAssessmentsLabel As System.Windows.Forms.Label
    Friend WithEvents _assessmentModifyButton As myGTOOL.Tools.MyButton
    Friend WithEvents _assessmentBackButton As myGTOOL.Tools.MyButton
    Friend WithEvents _allDataLabel As System.Windows.Forms.Label
    Friend WithEvents _label180 As System.Windows.Forms.Label
    Friend WithEvents _label181 As System.Windows.Forms.Label
    Friend WithEvents _dataProceedButton As myGTOOL.Tools.MyButton
    Friend WithEvents _refreshAssessmentButton As System.Windows.Forms.Button
    Friend WithEvents _regularDateLabel As System.Windows.Forms.Label

    ''' <summary>
    ''' The form keeps one command and one reader, so only one query's rows can be read through them
    ''' at a time. Assigning a new reader here does not close the one it replaces, so any earlier
    ''' reader must be closed before reassigning.
    ''' </summary>
    Private _dbCommand As OleDb.OleDbCommand
    ''' <summary>
    ''' An OleDbDataReader is forward-only and read-only: Read must return True before any column of
    ''' the current row is read, and rows already passed cannot be revisited without running the
    ''' command again.
    ''' </summary>
    Private _dataReader As OleDb.OleDbDataReader
    ''' <summary>
    ''' The string fields start as Nothing until assigned. In Visual Basic, Nothing = "" evaluates
    ''' to True and Len(Nothing) returns 0, but calling an instance member such as .Length or .Trim
    ''' on an unassigned field throws NullReferenceException.
    ''' </summary>
    Private _codeValue As String
    Private _gstinNumber As String
    Private _addressValue As String
    Private _descriptionValue As String
    ''' <summary>
    ''' Holds a path as plain text; nothing here checks that it exists or is well formed, so code
    ''' that opens it must handle a missing or empty value.
    ''' </summary>
    Private _returnFilePath As String
    Private _categoryValue As String
    Private _filterText As String
    Private _groupValue As String
    ''' <summary>
    ''' Like the other string fields, this one keeps the last value assigned to it until something
    ''' overwrites it, so a later use sees the previous value if no new one has been set.
    ''' </summary>
    Private _exportFileName As String
End Class
End Namespace
