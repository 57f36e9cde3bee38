Namespace DataEntry
Partial Class EntryForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents goodsDetailGrid As System.Windows.Forms.DataGridView
    Friend WithEvents goodsSearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents totalValueTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents packCountTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents captionLabelEightTwo As System.Windows.Forms.Label
    Friend WithEvents placeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents captionLabelSix As System.Windows.Forms.Label
    Friend WithEvents captionLabelThirtyEight As System.Windows.Forms.Label
    Friend WithEvents captionLabelFive As System.Windows.Forms.Label
    Friend WithEvents vehicleNoTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents partyGstLabel As System.Windows.Forms.Label
    Friend WithEvents captionLabelThirtySix As System.Windows.Forms.Label
    Friend WithEvents transportModeTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents billLabel As System.Windows.Forms.Label
    Friend WithEvents billTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents dateField As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dateLabel As System.Windows.Forms.Label
    Friend WithEvents partyLabel As System.Windows.Forms.Label
    Friend WithEvents partyNameTextBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents captionLabelNine As System.Windows.Forms.Label
    Friend WithEvents orderNoTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents orderDateField As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents captionLabelTen As System.Windows.Forms.Label
    Friend WithEvents agentNameTextBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents agentLabel As System.Windows.Forms.Label
    Friend WithEvents markColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents detailDateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents challanNoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents orderDateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents detailOrderDateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents orderNoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents billColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents partyNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents partyGstColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents totalQtyColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents amountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents remarkColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents partyCityColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents partyAreaColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents stockLinkColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents partyColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents serialNoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents captionLabelEleven As System.Windows.Forms.Label
    Friend WithEvents addPartyButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents addGoodsButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents editGoodsButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents viewRemarkButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents goodsRemarkTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents captionLabelFortyNine As System.Windows.Forms.Label
    Friend WithEvents viewRemarkPanel As System.Windows.Forms.Panel
    Friend WithEvents captionLabelTwelve As System.Windows.Forms.Label
    Friend WithEvents goodsRemarkEditBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
End Class
End Namespace
