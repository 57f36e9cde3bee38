Namespace Reports
Partial Public Class DataEntryForm4
    Inherits System.Windows.Forms.Form

    Friend WithEvents searchBox As System.Windows.Forms.TextBox
    Friend WithEvents searchLabel As System.Windows.Forms.Label
    Friend WithEvents fbTypeBox As System.Windows.Forms.ComboBox
    Friend WithEvents fbTypeLabel As System.Windows.Forms.Label
    Friend WithEvents monthBox As System.Windows.Forms.ComboBox
    Friend WithEvents totalAddChargeLabel As System.Windows.Forms.Label
    Friend WithEvents totalDiscountLabel As System.Windows.Forms.Label
    Friend WithEvents totalTaxLabel As System.Windows.Forms.Label
    Friend WithEvents totalLabel As System.Windows.Forms.Label
    Friend WithEvents newButton As System.Windows.Forms.Button
    Friend WithEvents modifyButton As System.Windows.Forms.Button
    Friend WithEvents removeButton As System.Windows.Forms.Button
    Friend WithEvents closeButton As System.Windows.Forms.Button
    Friend WithEvents discountHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents taxHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents chargeHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents lrHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents supplyDateBox As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents transportHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents weightHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents lrNoBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lrNoLabel As System.Windows.Forms.Label
    Friend WithEvents weightBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents fairLabel As System.Windows.Forms.Label
    Friend WithEvents fairBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents taxOnChargeBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents taxOnChargeLabel As System.Windows.Forms.Label
    Friend WithEvents addChargeBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents addChargeLabel As System.Windows.Forms.Label
    Friend WithEvents totalTaxBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents totalTaxHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents goodsPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents partyBackButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents masterSearchBox As System.Windows.Forms.TextBox
    Friend WithEvents goodsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents goodsNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents goodsRateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents goodsUnitColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents goodsTypeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents goodsTypeTextColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents goodsSrNoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents goodsHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents partyNewButton As System.Windows.Forms.Button
    Friend WithEvents partyModButton As System.Windows.Forms.Button
    Friend WithEvents goodGridPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents goodsDetailGrid As System.Windows.Forms.DataGridView
    Friend WithEvents discountRateLabel As System.Windows.Forms.Label
    Friend WithEvents discountRateBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents discountValueHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents discountValueBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents discountAmountBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents discountValueLabel As System.Windows.Forms.Label
End Class
End Namespace
