Imports mySWTOOL.melraRel

Namespace DataEntry
Partial Public Class OptionsForm
    Inherits Form

    ''' <summary>
    ''' WithEvents lets any handler with a Handles clause on these fields follow the field:
    ''' assigning a new control moves the handler to it, and assigning Nothing detaches it. Friend
    ''' access exposes each control to the whole assembly, so renaming one or changing its type
    ''' affects every use in the project.
    ''' </summary>
    Friend WithEvents eRefNumberCheckBox As CheckBox
    Friend WithEvents paymentTermsTextBox As myTextbox1.MyTextbox
    Friend WithEvents postSalesCheckBox As CheckBox
    Friend WithEvents remarksTextBox As myTextbox1.MyTextbox
    Friend WithEvents addressLine5TextBox As MyHelpTextBox.MyHelpBox
    Friend WithEvents addressLine4TextBox As MyHelpTextBox.MyHelpBox
    Friend WithEvents addressLine3TextBox As MyHelpTextBox.MyHelpBox
    Friend WithEvents addressLine2TextBox As MyHelpTextBox.MyHelpBox
    Friend WithEvents addressLine1TextBox As MyHelpTextBox.MyHelpBox
    Friend WithEvents gstMaxCheckBox As CheckBox
    Friend WithEvents addLessMasterButton As MyButton.StylishButton
    Friend WithEvents textInvoiceCheckBox As CheckBox
    Friend WithEvents chequeTextBox3 As myTextbox1.MyTextbox
    Friend WithEvents chequeTextBox2 As myTextbox1.MyTextbox
    Friend WithEvents chequeLabel1 As Label
    Friend WithEvents chequeTextBox1 As myTextbox1.MyTextbox
    Friend WithEvents gstRateCheckBox As CheckBox
    Friend WithEvents maxGoodsLengthTextBox As myTextbox1.MyTextbox
    Friend WithEvents editGoodsLengthCheckBox As CheckBox
    Friend WithEvents goodsRateCheckBox As CheckBox
    Friend WithEvents remarksBoldCheckBox As CheckBox
    Friend WithEvents printAgainCheckBox As CheckBox
    Friend WithEvents label2CheckBox As CheckBox
    Friend WithEvents label1CheckBox As CheckBox
    Friend WithEvents dcStockCheckBox As CheckBox
    Friend WithEvents agentTextBox As myTextbox1.MyTextbox
    Friend WithEvents consigneeTextBox As myTextbox1.MyTextbox
    Friend WithEvents productTextBox As myTextbox1.MyTextbox
    Friend WithEvents challanNumberTextBox As myTextbox1.MyTextbox
    Friend WithEvents orderNumberTextBox As myTextbox1.MyTextbox
    Friend WithEvents transactionSerialNoCheckBox As CheckBox
    Friend WithEvents udNumberTextBox As myTextbox1.MyTextbox
    Friend WithEvents sizeCheckBox As CheckBox
    Friend WithEvents perQuantityTextBox As myTextbox1.MyTextbox
    Friend WithEvents perQuantityCheckBox As CheckBox
End Class
End Namespace
