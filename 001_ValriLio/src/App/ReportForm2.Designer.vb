Namespace App
Partial Class ReportForm2
    Inherits System.Windows.Forms.Form

    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents NameTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents AddButton As myGTOOL.Tools.MyButton
    Friend WithEvents RemoveButton As myGTOOL.Tools.MyButton
    Friend WithEvents ResetButton As myGTOOL.Tools.MyButton
    Friend WithEvents PrintButton As myGTOOL.Tools.MyButton
    Friend WithEvents CloseButton As myGTOOL.Tools.MyButton
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents FooterPanel As System.Windows.Forms.Panel
    Friend WithEvents CodeTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents AmountTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents QuantityTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents PriceTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents DiscountTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents ItemLabel As System.Windows.Forms.Label
    Friend WithEvents QuantityLabel As System.Windows.Forms.Label
    Friend WithEvents PriceLabel As System.Windows.Forms.Label
    Friend WithEvents DiscountLabel As System.Windows.Forms.Label
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents TaxLabel As System.Windows.Forms.Label
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents NoteTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents DateLabel As System.Windows.Forms.Label
    Friend WithEvents DateTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents DatePicker As myGTOOL.Tools.MyDate
    Friend WithEvents ReferenceTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents ReferenceLabel As System.Windows.Forms.Label
    Friend WithEvents RemarkTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents RemarkLabel As System.Windows.Forms.Label
    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents ApplyButton As System.Windows.Forms.Button
    Friend WithEvents SearchTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents SearchLabel As System.Windows.Forms.Label
    Friend WithEvents ReasonTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents ReasonLabel As System.Windows.Forms.Label
    Friend WithEvents SupplierTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents SupplierCodeTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents SupplierLabel As System.Windows.Forms.Label
    Friend WithEvents UnitTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents UnitLabel As System.Windows.Forms.Label
    Friend WithEvents WeightTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents WeightLabel As System.Windows.Forms.Label
    Friend WithEvents DetailPanel As System.Windows.Forms.Panel
    Friend WithEvents ColorLabel As System.Windows.Forms.Label
    Friend WithEvents SizeLabel As System.Windows.Forms.Label
    Friend WithEvents ModelLabel As System.Windows.Forms.Label
    Friend WithEvents BrandLabel As System.Windows.Forms.Label
    Friend WithEvents CategoryLabel As System.Windows.Forms.Label
    Friend WithEvents CategoryTextbox As myGTOOL.Tools.MyTextbox
End Class
End Namespace
