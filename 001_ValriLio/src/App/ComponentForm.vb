' Declares the form's controls as fields. Customer details and invoice values each come as a
' CheckBox paired with a MyTextbox. The invoice part also has one Panel and one StylishButton.
' Every field is Friend, so code in the same assembly can reach it, and WithEvents, so assigning a
' new control rewires any Handles clause to that control.
Imports mySWTOOL.melraRel
Imports mySWTOOL.melraRel.myTextbox1

Namespace App
Partial Public Class ComponentForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Customer values follow a fixed pattern: a CheckBox named with a Check suffix sits beside a
    ''' MyTextbox with the same stem and a Box suffix, so adding a value means declaring both
    ''' halves.
    ''' </summary>
    Friend WithEvents customerStateCheck As CheckBox
    Friend WithEvents customerStateBox As MyTextbox
    Friend WithEvents customerAddress2Check As CheckBox
    Friend WithEvents customerAddress2Box As MyTextbox
    Friend WithEvents customerMobileCheck As CheckBox
    Friend WithEvents customerMobileBox As MyTextbox
    Friend WithEvents customerNameCheck As CheckBox
    Friend WithEvents customerNameBox As MyTextbox
    Friend WithEvents customerAddress1Check As CheckBox
    Friend WithEvents customerAddress1Box As MyTextbox
    Friend WithEvents customerAreaCheck As CheckBox
    Friend WithEvents customerAreaBox As MyTextbox
    Friend WithEvents customerCityCheck As CheckBox
    Friend WithEvents customerCityBox As MyTextbox
    Friend WithEvents customerPinCheck As CheckBox
    Friend WithEvents customerPinBox As MyTextbox
    Friend WithEvents customerPanCheck As CheckBox
    Friend WithEvents customerPanBox As MyTextbox
    Friend WithEvents customerGstNoCheck As CheckBox
    Friend WithEvents customerGstNoBox As MyTextbox
    Friend WithEvents customerSerialCheck As CheckBox
    Friend WithEvents customerSerialBox As MyTextbox
    ''' <summary>
    ''' This is the only Panel declared here; the invoice pairs below remain fields of the form,
    ''' reachable directly whatever control contains them.
    ''' </summary>
    Friend WithEvents invoicePanel As Panel
    Friend WithEvents invoicePartyCtCheck As CheckBox
    Friend WithEvents invoicePartyCtBox As MyTextbox
    Friend WithEvents invoiceIgstRateCheck As CheckBox
    Friend WithEvents invoiceIgstRateBox As MyTextbox
    Friend WithEvents invoiceCgstRateCheck As CheckBox
    Friend WithEvents invoiceCgstRateBox As MyTextbox
    Friend WithEvents invoiceSgstRateCheck As CheckBox
    Friend WithEvents invoiceSgstRateBox As MyTextbox
    Friend WithEvents invoiceApplicableRateCheck As CheckBox
    Friend WithEvents invoiceApplicableRateBox As MyTextbox
    ''' <summary>
    ''' Reverse charge breaks the check/box pattern: it is a single StylishButton with no CheckBox
    ''' or MyTextbox beside it.
    ''' </summary>
    Friend WithEvents invoiceReverseChargeButton As MyButton.StylishButton
    Friend WithEvents invoiceHsnCheck As CheckBox
    Friend WithEvents invoiceHsnBox As MyTextbox
    Friend WithEvents invoiceRemarkCheck As CheckBox
    Friend WithEvents invoiceRemarkBox As MyTextbox
    Friend WithEvents invoiceGsCheck As CheckBox
    Friend WithEvents invoiceGsBox As MyTextbox
    Friend WithEvents invoiceDiscountRateCheck As CheckBox
    Friend WithEvents invoiceDiscountRateBox As MyTextbox
    Friend WithEvents invoiceDiscountCheck As CheckBox
    Friend WithEvents invoiceDiscountBox As MyTextbox
    Friend WithEvents invoiceAmountCheck As CheckBox
    Friend WithEvents invoiceAmountBox As MyTextbox
    Friend WithEvents invoiceCessRateCheck As CheckBox
    Friend WithEvents invoiceCessRateBox As MyTextbox
    Friend WithEvents invoiceCessCheck As CheckBox
    Friend WithEvents invoiceCessBox As MyTextbox
    Friend WithEvents invoiceGoodsCheck As CheckBox
    Friend WithEvents invoiceGoodsBox As MyTextbox
    Friend WithEvents invoicePartyStateCheck As CheckBox
    Friend WithEvents invoicePartyStateBox As MyTextbox
    Friend WithEvents invoicePartyGstNoCheck As CheckBox
    ''' <summary>
    ''' Like every WithEvents field here, this one holds Nothing until a control is assigned, so its
    ''' handlers do not run and reads of it find no control before then.
    ''' </summary>
    Friend WithEvents invoicePartyGstNoBox As MyTextbox
End Class
End Namespace
