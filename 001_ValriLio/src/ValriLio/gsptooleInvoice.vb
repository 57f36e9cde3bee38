Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' Settings of the e-invoice (IRP) connection and the saving of an IRP answer into the invoice it
''' belongs to. SandBoxFlag / API_HEADER_GSTIN are the test mode of the portal (the seller GSTIN the
''' sandbox accepts); API_CERTIPATH is the portal's public certificate.
''' </summary>
Module gsptooleInvoice
    Public API_CERTIPATH As String = ""
    Public SandBoxFlag As Boolean = False
    Public API_HEADER_GSTIN As String = ""

    ''' <summary>
    ''' Writes the IRP answer of one invoice (slots as eInvoice.BtnImportM_Click fills them: 1 Irn,
    ''' 2 SignedQRCode, 4 EwbNo, 9 AckNo, 10 AckDt) into the row SrNo of GSALE or GPURCH.
    ''' </summary>
    Public Sub Save_eInvoice_Data(ByVal itemdetail() As String, ByVal xTbl As String, ByVal SrNo As Integer)
        Dim Cmd As New OleDbCommand("UPDATE " & xTbl & " SET IRN = ?, SIGNQRCD = ?, EWBSTR = ?, ACKNO = ?, IRNDATE = ? WHERE SRNO = ?", structY.Con)
        Cmd.Parameters.AddWithValue("?", itemdetail(1) & "")
        Cmd.Parameters.AddWithValue("?", itemdetail(2) & "")
        Cmd.Parameters.AddWithValue("?", itemdetail(4) & "")
        Cmd.Parameters.AddWithValue("?", itemdetail(9) & "")
        Cmd.Parameters.AddWithValue("?", itemdetail(10) & "")
        Cmd.Parameters.AddWithValue("?", SrNo)
        Cmd.ExecuteNonQuery()
        Cmd.Dispose()
    End Sub
End Module
End Namespace
