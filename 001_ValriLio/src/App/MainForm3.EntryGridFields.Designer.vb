Namespace App
Partial Public Class MainForm3
    Inherits System.Windows.Forms.Form

    Friend WithEvents SubmitButton As Button
    Friend WithEvents TitleLabel As Label
    Friend WithEvents ContentPanel As Panel
    Friend WithEvents CancelButton As Button
    Friend WithEvents FooterPanel As Panel
    Friend WithEvents NameTextBox As TextBox
    Friend WithEvents EmailTextBox As TextBox
    Friend WithEvents NameLabel As Label
    Friend WithEvents EmailLabel As Label
    Friend WithEvents PhoneTextBox As TextBox
    Friend WithEvents AddressTextBox As TextBox
    Friend WithEvents PhoneLabel As Label
    Friend WithEvents AddressLabel As Label
    Friend WithEvents ZipLabel As Label
    Friend WithEvents CityLabel As Label
    Friend WithEvents SaveButton As Button
    Friend WithEvents ResetButton As Button
    Friend WithEvents CloseButton As Button
    Friend WithEvents StatusLabel As Label
    Friend WithEvents SubtotalLabel As Label
    Friend WithEvents TaxLabel As Label
    Friend WithEvents DiscountLabel As Label
    Friend WithEvents ShippingLabel As Label
    Friend WithEvents GrandTotalLabel As Label
    Friend WithEvents NoteLabel As Label
    Friend WithEvents DateLabel As Label
    Friend WithEvents TimeLabel As Label
    Friend WithEvents UserLabel As Label
    Friend WithEvents RoleLabel As Label
    Friend WithEvents DepartmentLabel As Label
    Friend WithEvents SidePanel As Panel
    Friend WithEvents PrintButton As Button
    Friend WithEvents ItemsGrid As DataGridView
    Friend WithEvents HistoryGrid As DataGridView
    Friend WithEvents ItemLabel As Label
    Friend WithEvents QuantityLabel As Label
    Friend WithEvents PriceLabel As Label
    Friend WithEvents AmountLabel As Label
    Friend WithEvents UnitLabel As Label
    Friend WithEvents RefreshButton As Button
    Friend WithEvents MessageLabel As Label
    Friend WithEvents WarningLabel As Label
    Friend WithEvents SearchTextBox As TextBox
    Friend WithEvents SearchLabel As Label
    Friend WithEvents FilterLabel As Label
    Friend WithEvents FilterTextBox As TextBox
    Friend WithEvents CountLabel As Label
    Friend WithEvents BrowseButton As Button
    Friend WithEvents ExportButton As Button
    Friend WithEvents ExportLabel As Label
    Friend WithEvents ExportStatusLabel As Label
End Class
End Namespace
