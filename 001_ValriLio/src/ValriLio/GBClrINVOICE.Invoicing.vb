Namespace ValriLio
''' <summary>
''' Bill clearance window (clears a party's invoices against a receipt or payment). The program
''' does not hold it; these are only the members GPurcSale reads back when a note is entered from it:
''' the party and the clearance grid's current row (discount and remaining amount).
''' </summary>
Partial Public Class GBClrINVOICE
    Inherits System.Windows.Forms.Form

    Public PartyID As Integer
    Friend WithEvents DgSInv As New DataGridView
    Friend DgDisc As New DataGridViewTextBoxColumn With {.Name = "DgDisc"}
    Friend DgRemAmt As New DataGridViewTextBoxColumn With {.Name = "DgRemAmt"}
End Class
End Namespace
