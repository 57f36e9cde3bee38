' Declares MainForm's controls as Friend WithEvents fields. Event handlers can then bind to these
' controls through Handles clauses, and other code in the same assembly can reach each control by
' name.
Namespace Reports
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Because these are WithEvents fields, assigning a different CheckBox to one moves its
    ''' Handles-bound handlers to the new instance and detaches them from the old one.
    ''' </summary>
    Friend WithEvents g4TxosCheckBox As CheckBox
    Friend WithEvents g4AtCheckBox As CheckBox
    Friend WithEvents g4CdnurCheckBox As CheckBox
    Friend WithEvents g4CdnrCheckBox As CheckBox
    Friend WithEvents g4B2burCheckBox As CheckBox
    Friend WithEvents g4ImpsCheckBox As CheckBox
    Friend WithEvents g4B2bCheckBox As CheckBox
    Friend WithEvents g4AllCheckBox As CheckBox
    Friend WithEvents g4Label As Label
    Friend WithEvents itc4JsonCreatePanel As Panel
    ''' <summary>
    ''' Several buttons use the StylishButton type instead of the standard Button, so a Handles
    ''' clause on them can only name events that type exposes.
    ''' </summary>
    Friend WithEvents generateItc4Button As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents i4J2mCheckBox As CheckBox
    Friend WithEvents i4M2jwCheckBox As CheckBox
    Friend WithEvents i4AllCheckBox As CheckBox
    Friend WithEvents itc4Label As Label
    Friend WithEvents jsonDirectButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents fill3BButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents fill3BLabel As Label
    Friend WithEvents label3B As Label
    Friend WithEvents loginButton As Button
    Friend WithEvents searchGoButton As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' searchTextBox uses the MyTextbox type rather than the standard TextBox and sits beside
    ''' searchGoButton.
    ''' </summary>
    Friend WithEvents searchTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents errListPanel As Panel
    Friend WithEvents errHeaderLabel As Label
    ''' <summary>
    ''' The five DataGridViewTextBoxColumn fields below errGrid are held as their own fields, so
    ''' code can refer to a column by name rather than by its index in the grid.
    ''' </summary>
    Friend WithEvents errGrid As DataGridView
    Friend WithEvents validateButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents sectionComboBox As ComboBox
    Friend WithEvents lineColumn As DataGridViewTextBoxColumn
    Friend WithEvents positionColumn As DataGridViewTextBoxColumn
    Friend WithEvents valueColumn As DataGridViewTextBoxColumn
    Friend WithEvents errDescColumn As DataGridViewTextBoxColumn
    Friend WithEvents lineTextColumn As DataGridViewTextBoxColumn
    Friend WithEvents g2TxpdCheckBox As CheckBox
    Friend WithEvents txpdCheckBox As CheckBox
    Friend WithEvents validJsonUploadButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents uploadViaGspButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents gspServicePanel As Panel
    Friend WithEvents gspLabel As Label
    Friend WithEvents gspFiledButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents gspSubmitButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents gspShowSummaryButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents cashItcButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents cashItcLabel As Label
    Friend WithEvents enableGspButton As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' These four buttons are plain Buttons, unlike the StylishButton ones next to them. Changing a
    ''' field's type means any handlers bound to it must match the new type's event signatures.
    ''' </summary>
    Friend WithEvents loginWebButton As Button
    Friend WithEvents openEwbWebButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents copyPathButton As Button
    Friend WithEvents copyFilePathButton As Button
    Friend WithEvents loginEwbInvButton As Button
    Friend WithEvents openEwbInvButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents goToFileLocationButton As mySWTOOL.melraRel.MyButton.StylishButton
End Class
End Namespace
