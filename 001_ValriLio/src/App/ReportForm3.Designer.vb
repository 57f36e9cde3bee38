Namespace App
Partial Class ReportForm3
    Inherits System.Windows.Forms.Form

    Friend WithEvents _typeBothRadio As RadioButton
    Friend WithEvents _typeCdnRadio As RadioButton
    Friend WithEvents _typeB2bRadio As RadioButton
    Friend WithEvents _label4 As Label
    Friend WithEvents _label3 As Label
    Friend WithEvents _label2 As Label
    Friend WithEvents _pmComboBox As ComboBox
    Friend WithEvents _pmLabel As Label
    Friend WithEvents _downloadGstr2bExcelButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _myButton1 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _copyPathLabel As Label
    Friend WithEvents _defaultPathLabel As Label
    Friend WithEvents _new2APanel As Panel
    Friend WithEvents _tcs2AButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _tdsa2AButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _tds2AButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _back2AButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _importSez2AButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _import2AButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _isda2AButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _isd2AButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _grid2APanel As Panel
    Friend WithEvents _amend2AComboBox As ComboBox
    Friend WithEvents _itc2AComboBox As ComboBox
    Friend WithEvents _category2AComboBox As ComboBox
    Friend WithEvents _revCharge2AComboBox As ComboBox
    Friend WithEvents _pos2AComboBox As ComboBox
    Friend WithEvents _cdType2AComboBox As ComboBox
    Friend WithEvents _gstRate2AComboBox As ComboBox
    Friend WithEvents _partyHelp2ATextBox As TextBox
    Friend WithEvents _amend2ALabel As Label
    Friend WithEvents _itc2ALabel As Label
    Friend WithEvents _partyHelp2ALabel As Label
    Friend WithEvents _category2ALabel As Label
    Friend WithEvents _pos2ALabel As Label
    Friend WithEvents _revCharge2ALabel As Label
    Friend WithEvents _gstRate2ALabel As Label
    Friend WithEvents _taxable2ALabel As Label
    Friend WithEvents _netValue2ALabel As Label
    Friend WithEvents _cess2ALabel As Label
    Friend WithEvents _sgst2ALabel As Label
    Friend WithEvents _cgst2ALabel As Label
    Friend WithEvents _igst2ALabel As Label
    Friend WithEvents _count2ALabel As Label
    Friend WithEvents _print2AButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _label15 As Label
    Friend WithEvents _search2ATextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
End Class
End Namespace
