Imports System.Data.OleDb

Namespace ValriLio
''' <summary>An e-way bill with its part-B (vehicle) detail, as the part-B export reads it.</summary>
Public Class EWAYBILL
    Public EWBTABID, OCDTABID As Integer
    Public OCDNO, CGSTNO, EWBDOCTYPE, EWBVEHICLETYPE, EWBVEHICLENO, EWBLRRRPNO, EWBLRRRPDate, EWBREASON, EWBREMARKS As String
End Class

''' <summary>The dispatch place and state of a bill's document.</summary>
Public Class INVTable
    Public DECORDCLSPLACE, DECSTATE As String
End Class

''' <summary>The portal's number of an e-way bill (ID).</summary>
Public Class TCS
    Public ID As String
End Class

Partial Module EWayModule
    ''' <summary>The e-way bill TabId (EBILLMAST) with its latest part-B line (EWBPARTB).</summary>
    Public Function GetEwayBillArr(ByVal TabId As Integer, ByVal IsCheckFlag As Boolean, ByVal IsEWBFlag As Boolean) As ArrayList
        Dim xList As New ArrayList
        Dim Cmd As New OleDbCommand("SELECT * FROM EBILLMAST WHERE TABID=" & TabId & IIf(IsCheckFlag, " AND CHK=1", ""), structY.Con)
        Dim Rd As OleDbDataReader = Cmd.ExecuteReader
        While Rd.Read
            Dim xBill As New EWAYBILL With {.EWBTABID = TabId, .OCDTABID = TabId, .OCDNO = Rd("DOCNO").ToString, .CGSTNO = Rd("CGSTIN").ToString}
            Dim BCmd As New OleDbCommand("SELECT * FROM EWBPARTB WHERE INVOICEID=" & TabId & " ORDER BY TABID DESC", structY.Con)
            Dim BRd As OleDbDataReader = BCmd.ExecuteReader
            If BRd.Read Then
                xBill.EWBDOCTYPE = BRd("TRANSTYPE").ToString : xBill.EWBVEHICLETYPE = BRd("VEHICLETYPE").ToString : xBill.EWBVEHICLENO = BRd("VEHICLENO").ToString
                xBill.EWBLRRRPNO = BRd("TRANSDOCNO").ToString : xBill.EWBLRRRPDate = BRd("TRANSDOCDATESTR").ToString
                xBill.EWBREASON = BRd("REASON").ToString : xBill.EWBREMARKS = BRd("REMARK").ToString
            End If
            DisposeCmd(BCmd, BRd)
            xList.Add(xBill)
        End While
        DisposeCmd(Cmd, Rd)
        Return xList
    End Function

    ''' <summary>The bill of document xDocNo (found by TabId, else by number and recipient GSTIN): {TABID, INVTable}.</summary>
    Public Function mINVTable(ByVal xDocNo As String, ByVal xTabId As Integer, ByVal xGSTIN As String) As ArrayList
        Dim xOcd As New INVTable
        Dim Cmd As New OleDbCommand("SELECT * FROM EBILLMAST WHERE " & IIf(xTabId > 0, "TABID=" & xTabId, "DOCNO=? AND CGSTIN=?"), structY.Con)
        If xTabId <= 0 Then Cmd.Parameters.AddWithValue("?", xDocNo & "") : Cmd.Parameters.AddWithValue("?", xGSTIN & "")
        Dim Rd As OleDbDataReader = Cmd.ExecuteReader
        If Rd.Read Then
            xTabId = Val(Rd("TABID").ToString)
            xOcd.DECORDCLSPLACE = Rd("PCITY").ToString : xOcd.DECSTATE = Rd("PSTATE").ToString
        End If
        DisposeCmd(Cmd, Rd)
        Return New ArrayList From {xTabId, xOcd}
    End Function

    ''' <summary>The e-way bill number the portal gave the bill TabId.</summary>
    Public Function GetTCSRecord(ByVal TabId As Integer) As TCS
        Return New TCS With {.ID = GetValue(structY.Con, "SELECT EBILLNO FROM EBILLMAST WHERE TABID=" & TabId, False) & ""}
    End Function
End Module
End Namespace
