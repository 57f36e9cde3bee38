Namespace App.Forms
Partial Class EditorForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents acceptCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents statusLabel As System.Windows.Forms.Label
    Friend WithEvents detailsPanel As System.Windows.Forms.Panel
    Friend WithEvents exitButton As System.Windows.Forms.Button
    Friend WithEvents generateButton As System.Windows.Forms.Button
    Friend WithEvents loadProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents statusLabel13 As System.Windows.Forms.Label
    Friend WithEvents statusLabel16 As System.Windows.Forms.Label
    Friend WithEvents statusLabel17 As System.Windows.Forms.Label
    Friend WithEvents hintLabel As System.Windows.Forms.Label
    Friend WithEvents errorLabel As System.Windows.Forms.Label
    Friend WithEvents warningLabel As System.Windows.Forms.Label
    Friend WithEvents infoLabel As System.Windows.Forms.Label
    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents headerPanel As System.Windows.Forms.Panel
    Friend WithEvents extensionComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents searchBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents countLabel As System.Windows.Forms.Label
    Friend WithEvents applyButton As System.Windows.Forms.Button
    Friend WithEvents fileSaveButton As System.Windows.Forms.Button
    Friend WithEvents captionLabel As System.Windows.Forms.Label
    Friend WithEvents descriptionTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents valueLabel As System.Windows.Forms.Label
    Friend WithEvents outputBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label23 As System.Windows.Forms.Label
    Friend WithEvents saveHtmlButton As System.Windows.Forms.Button
    Friend WithEvents fileTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents waitLabel As System.Windows.Forms.Label
    Friend WithEvents printPreviewDialog As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents label29 As System.Windows.Forms.Label
    Friend WithEvents specialFileLocationLabel As System.Windows.Forms.Label
    Friend WithEvents headerLabel As System.Windows.Forms.Label
    Friend WithEvents label32 As System.Windows.Forms.Label
    Friend WithEvents label31 As System.Windows.Forms.Label
    Friend WithEvents label30 As System.Windows.Forms.Label
    Friend WithEvents label33 As System.Windows.Forms.Label
    Friend WithEvents panel3 As System.Windows.Forms.Panel
    Friend WithEvents label34 As System.Windows.Forms.Label
    Friend WithEvents nilOptionRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents zeroOptionRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents blankOptionRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents specialPageSetupButton As System.Windows.Forms.Button
    Friend WithEvents specialPrintButton As System.Windows.Forms.Button
    Friend WithEvents panel2 As System.Windows.Forms.Panel
    Friend WithEvents panel1 As System.Windows.Forms.Panel
    Friend WithEvents copyOptionRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents printOptionRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents emailOptionRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents viewOptionRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents exportOptionRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents backOptionRadioButton As System.Windows.Forms.RadioButton
End Class
End Namespace
