' Declares the controls of a Windows Forms data-entry window as Friend WithEvents fields of a
' partial form class. Other code in the same assembly can reach each control through these fields,
' and any method with a Handles clause on one of them receives that control's events.
Namespace App
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each field is Nothing until a control is assigned to it. Because the field is WithEvents,
    ''' assigning a different control moves the Handles-bound handlers from the old instance to the
    ''' new one.
    ''' </summary>
    Friend WithEvents GetOkButton2 As System.Windows.Forms.Button
    Friend WithEvents GetStatusLabel4 As System.Windows.Forms.Label
    Friend WithEvents GetNameBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents GetTitleLabel3 As System.Windows.Forms.Label
    Friend WithEvents GetCodeBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents GetSearchButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents GetClearButton2 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents GetSaveButton2 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents GetCancelButton2 As System.Windows.Forms.Button
    Friend WithEvents GetCategoryCombo3 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' This is the only RadioButton field declared. If it is also alone in its container, clicking
    ''' it cannot clear it, because AutoCheck only unchecks a radio button when a sibling is chosen.
    ''' </summary>
    Friend WithEvents GetModeRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GetActiveCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents GetHelpBox3 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents GetRemarksBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents GetPrintButton2 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents GetKeywordBox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' This results list is a PanelGridList, not the standard DataGridView used for GetItemsGrid
    ''' below, so code that works with one grid cannot assume the other has the same members.
    ''' </summary>
    Friend WithEvents GetResultsGrid As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents GetExportButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents GetRefreshButton2 As System.Windows.Forms.Button
    Friend WithEvents GetNextButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents GetFilterBox As System.Windows.Forms.TextBox
    Friend WithEvents GetFilterLabel2 As System.Windows.Forms.Label
    Friend WithEvents GetItemsGrid As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' All eight column fields are text-box columns, including amount, quantity and total. Their
    ''' cells are edited through a text box, so any numeric check has to happen in the code that
    ''' reads or validates those values.
    ''' </summary>
    Friend WithEvents GetNameColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetCodeColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetAmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetQuantityColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetUnitColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetTotalColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetNoteColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetRowCountLabel As System.Windows.Forms.Label
    Friend WithEvents GetDetailPanel2 As System.Windows.Forms.Panel
    Friend WithEvents GetDetailLabel As System.Windows.Forms.Label
    Friend WithEvents GetApplyButton2 As System.Windows.Forms.Button
    Friend WithEvents GetAmountBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents GetAmountLabel As System.Windows.Forms.Label
    Friend WithEvents GetDatePicker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents GetDescriptionBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents GetDescriptionLabel3 As System.Windows.Forms.Label
    Friend WithEvents GetCodeLabel As System.Windows.Forms.Label
    Friend WithEvents GetCloseButton As System.Windows.Forms.Button
    Friend WithEvents GetConfirmCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GetReferenceBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents GetReferenceLabel As System.Windows.Forms.Label
    Friend WithEvents GetNotesBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents GetNotesLabel As System.Windows.Forms.Label
    Friend WithEvents GetHelpButton As mySWTOOL.melraRel.MyButton.StylishButton
End Class
End Namespace
