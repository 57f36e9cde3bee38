Namespace DataEntry
Partial Class ConfigurationForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents productionColumn As DataGridViewTextBoxColumn
    Friend WithEvents consumptionColumn As DataGridViewTextBoxColumn
    Friend WithEvents otherInColumn As DataGridViewTextBoxColumn
    Friend WithEvents otherOutColumn As DataGridViewTextBoxColumn
    Friend WithEvents remarkColumn As DataGridViewTextBoxColumn
    Friend WithEvents garmentCodeColumn As DataGridViewTextBoxColumn
    Friend WithEvents serialNumberColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity1ClosingColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity2ClosingColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity3ClosingColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity4ClosingColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity5ClosingColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity6ClosingColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity7ClosingColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity8ClosingColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity9ClosingColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity10ClosingColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity1OpeningColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity2OpeningColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity3OpeningColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity4OpeningColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity5OpeningColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity6OpeningColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity7OpeningColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity8OpeningColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity9OpeningColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity10OpeningColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity1PurchaseColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity2PurchaseColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity3PurchaseColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity4PurchaseColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity5PurchaseColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity6PurchaseColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity7PurchaseColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity8PurchaseColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity9PurchaseColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity10PurchaseColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity1SaleColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity1OtherInColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity2OtherInColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity3OtherInColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity4OtherInColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity5OtherInColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity6OtherInColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity7OtherInColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity8OtherInColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity9OtherInColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity10OtherInColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity1OtherOutColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity2OtherOutColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity3OtherOutColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity4OtherOutColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity5OtherOutColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity6OtherOutColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity7OtherOutColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantity8OtherOutColumn As DataGridViewTextBoxColumn
End Class
End Namespace
