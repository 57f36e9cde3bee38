Namespace ValriLio
''' <summary>
''' The pre-GST opening goods entry (gooddet rows of Flag OPEN_IN). Its entry screen is not in the
''' repository; what the year carry-forward (Transactions.BalCrForward) calls of it is here.
''' </summary>
Public Class OpGoods
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes the stock of opening goods rows back out of the goods master before they are removed:
    ''' every row of flag xFldType with -1, else the row xGDetTabid.
    ''' </summary>
    Public Sub GoodsReverseEff(Optional ByVal xGDetTabid As Integer = -1, Optional ByVal xFldType As Integer = 10)
        Dim xCmd As New OleDb.OleDbCommand("SELECT * FROM gooddet WHERE " & IIf(xGDetTabid = -1, "Flag = ?", "SRNO = ?"), structY.Con)
        xCmd.Parameters.AddWithValue("@KEY", IIf(xGDetTabid = -1, xFldType, xGDetTabid))
        Dim xDr As OleDb.OleDbDataReader = xCmd.ExecuteReader
        While xDr.Read
            UpDtGOODMast(xDr("Goods"), xDr("Qty"), SUBTRACT, xDr("Type"), xFldType)
        End While
        DisposeCmd(xCmd, xDr, Nothing)
    End Sub
End Class
End Namespace
