Namespace Reports
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Every field here is WithEvents, so a Handles clause on a field binds to whichever control
    ''' the field currently holds. Assigning a new control moves those handlers to it, and assigning
    ''' Nothing detaches them.
    ''' </summary>
    Friend WithEvents _jsonPanel As System.Windows.Forms.Panel
    Friend WithEvents _headerLabel As System.Windows.Forms.Label
    Friend WithEvents _closeButton As System.Windows.Forms.Button
    ''' <summary>
    ''' These checkboxes are Friend, so any code in the same assembly can read or set them, not only
    ''' this form. Renaming or removing one can break callers outside this class.
    ''' </summary>
    Friend WithEvents _b2csCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _b2clCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _b2bCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _allCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _docIssueCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _nilCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _hsnCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _advanceTaxCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _cdnurCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _cdnrCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _exportCheckBox As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' StylishButton is not a System.Windows.Forms type. This form needs the assembly that defines
    ''' mySWTOOL.imsTools.MyButton in order to compile and load.
    ''' </summary>
    Friend WithEvents _generateJsButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _titleLabel As System.Windows.Forms.Label
    Friend WithEvents _minimizeButton As System.Windows.Forms.Button
    Friend WithEvents _monthLabel As System.Windows.Forms.Label
    Friend WithEvents _jsonCreatePanel As System.Windows.Forms.Panel
    Friend WithEvents _jsonSuccessPanel As System.Windows.Forms.Panel
    Friend WithEvents _submitJsonFileButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _jsonViewRadio As System.Windows.Forms.RadioButton
    Friend WithEvents _textViewRadio As System.Windows.Forms.RadioButton
    Friend WithEvents _jsonViewButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _callWebsiteButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _exploreJsonButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _jsonCopyButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _jsonTitleLabel As System.Windows.Forms.Label
    Friend WithEvents _jsonSectionLabel As System.Windows.Forms.Label
    Friend WithEvents _jsonViewerPanel As System.Windows.Forms.Panel
    Friend WithEvents _jsonGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _expandViewButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _g2JsonCreatePanel As System.Windows.Forms.Panel
    Friend WithEvents _generateG2Button As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _g2ItcRvslCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _g2NilCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _g2HsnCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _g2TxiCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _g2CdnurCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _g2CdnCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _g2B2burCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _g2ImpsCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _g2ImpgCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _g2B2bCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _g2AllCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _g2Label As System.Windows.Forms.Label
    Friend WithEvents _submitJsonGspButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _gstr3bPanel As System.Windows.Forms.Panel
    Friend WithEvents _gstr3bJsonButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _gstr3bLabel As System.Windows.Forms.Label
    Friend WithEvents _g4JsonCreatePanel As System.Windows.Forms.Panel
    Friend WithEvents _g4AtAdjCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _generateG4Button As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _g4TxosCheckBox As System.Windows.Forms.CheckBox
End Class
End Namespace
