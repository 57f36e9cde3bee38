Namespace ValriLio
''' <summary>
''' The goods formula master (GFMMAST rows), of which the program holds only the entry type that
''' the invoice and rectify code look up: QTYSTOCK, a formula that converts the quantity of a sale or
''' purchase into the stock quantity of its goods.
''' </summary>
Public Class GFormula
    Inherits System.Windows.Forms.Form

    Public Const QTYSTOCK As Integer = 1
End Class
End Namespace
