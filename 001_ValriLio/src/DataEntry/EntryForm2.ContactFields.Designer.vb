Namespace DataEntry
Partial Class EntryForm2
    Inherits System.Windows.Forms.Form

    Friend WithEvents SubmitButton As System.Windows.Forms.Button
    Friend WithEvents HeaderPanel As System.Windows.Forms.Panel
    Friend WithEvents SaveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents NameTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents AddressTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents AddressLabel As System.Windows.Forms.Label
    Friend WithEvents CityTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CityLabel As System.Windows.Forms.Label
    Friend WithEvents PostalCodeTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PostalCodeLabel As System.Windows.Forms.Label
    Friend WithEvents CountryComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CountryLabel As System.Windows.Forms.Label
    Friend WithEvents PhoneLabel As System.Windows.Forms.Label
    Friend WithEvents PhoneTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EmailLabel As System.Windows.Forms.Label
    Friend WithEvents EmailTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CancelButton2 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents NotesLabel As System.Windows.Forms.Label
    Friend WithEvents DateLabel As System.Windows.Forms.Label
    Friend WithEvents DateTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TimeTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ActiveCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ResetButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents FooterPanel2 As System.Windows.Forms.Panel
    Friend WithEvents PrintButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents StatusLabel2 As System.Windows.Forms.Label
    Friend WithEvents BirthDatePicker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents StateComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ExportButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ZipLabel As System.Windows.Forms.Label
    Friend WithEvents FaxLabel As System.Windows.Forms.Label
    Friend WithEvents WebsiteLabel As System.Windows.Forms.Label
    Friend WithEvents LoadProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents ToolbarPanel As System.Windows.Forms.Panel
    Friend WithEvents MaleRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents FemaleRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents ClearButton As System.Windows.Forms.Button
    Friend WithEvents NewsletterCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents IdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AddressColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CityColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PostalCodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PhoneColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmailColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NotesColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatusColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
