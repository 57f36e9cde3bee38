Namespace DataEntry
Partial Class DataEntryForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents _newQtyTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _label29 As System.Windows.Forms.Label
    Friend WithEvents _panel1 As System.Windows.Forms.Panel
    Friend WithEvents _prodRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents _consRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents _newRateRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents _newValueRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents _newRateTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _newFormulaGoodsHelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents _newGoodsHelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents _newDocDatePicker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents _newDocNoTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _newSaveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _label30 As System.Windows.Forms.Label
    Friend WithEvents _garmentPanel As System.Windows.Forms.Panel
    Friend WithEvents _q10TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _q9TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _q8TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _q7TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _q6TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _q5TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _q4TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _q3TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _q2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _q1TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _gq10Label As System.Windows.Forms.Label
    Friend WithEvents _gq9Label As System.Windows.Forms.Label
    Friend WithEvents _gq8Label As System.Windows.Forms.Label
    Friend WithEvents _gq7Label As System.Windows.Forms.Label
    Friend WithEvents _gq6Label As System.Windows.Forms.Label
    Friend WithEvents _gq5Label As System.Windows.Forms.Label
    Friend WithEvents _gq4Label As System.Windows.Forms.Label
    Friend WithEvents _gq3Label As System.Windows.Forms.Label
    Friend WithEvents _gq2Label As System.Windows.Forms.Label
    Friend WithEvents _gq1Label As System.Windows.Forms.Label
    Friend WithEvents _qualityDetailPanel As System.Windows.Forms.Panel
    Friend WithEvents _qualityBackButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _lotTitleLabel As System.Windows.Forms.Label
    Friend WithEvents _lotGridPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents _label143 As System.Windows.Forms.Label
    Friend WithEvents _totalLotQtyTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _label144 As System.Windows.Forms.Label
    Friend WithEvents _lotNewButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _lotSearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _qualityRemoveButton As mySWTOOL.melraRel.MyButton.StylishButton

End Class
End Namespace
