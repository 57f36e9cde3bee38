' Records one journal voucher between two accounts and posts it to balances and the ledger.
' UpdtJVEntry takes one side from a caller-supplied party array and looks up the other side in
' PARTY by account number. It inserts a JourM row, fills it in with an UPDATE, then posts a debit
' and a credit balance entry and one ledger line. The date and remark come from the current row in
' structY.Dr, so that row must be positioned before the call.
Imports Microsoft.VisualBasic.CompilerServices
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Imports MessagingToolkit.Barcode
Imports MessagingToolkit.QRCode.Codec
Imports ValriLio.StringExtensions
Imports Newtonsoft.Json.Linq

Namespace ValriLio
Partial Public Class DataRectify
    Inherits System.Windows.Forms.Form

    '********************
    '-----------------------------------------------
    Private Function UpdtJVEntry(ByVal xTxtParty As Object, ByVal xTAcc As Integer, ByVal xAmt As Double, ByVal JVBookID As Integer, ByVal xDbCr As Integer, ByVal xLastJVNo As Integer) As Integer
        Try
            ' When the account or amount is zero or negative, nothing is written and the function
            ' returns Integer's default of 0, since no Return is reached.
            If xTAcc > 0 And xAmt > 0 Then
                'Save JV Ledger Entry
                Dim xLink As Integer = 0
                Dim xDcacc As Integer = 0
                Dim xDcaccType As Integer = 0
                Dim xDParty As String = ""
                Dim xDpartyTY As String = ""
                Dim xCParty As String = ""
                Dim xCpartyTY As String = ""
                Dim XCCctype As Integer = 0
                Dim xCcacc As Integer = 0
                ' With xDbCr equal to CREDIT, the supplied party (name, party type, account type,
                ' account number at indexes 0 to 3) is the debit side and xTAcc is credited. Any
                ' other value reverses this. For example, CREDIT with xTAcc = 15 credits account
                ' 15.
                If xDbCr = CREDIT Then
                    xDParty = xTxtParty(0)
                    xDpartyTY = xTxtParty(1)
                    xDcaccType = xTxtParty(2)
                    xDcacc = xTxtParty(3)
                    ' Three separate lookups on the same SRNO fetch the name, party type and
                    ' account type.
                    xCParty = GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & xTAcc, True)
                    xCpartyTY = GetValue(structC.Con, "SELECT PTYPE FROM PARTY WHERE SRNO = " & xTAcc, True)
                    XCCctype = GetValue(structC.Con, "SELECT TYPE FROM PARTY WHERE SRNO = " & xTAcc, True)
                    xCcacc = xTAcc
                Else
                    xDParty = GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & xTAcc, True)
                    xDpartyTY = GetValue(structC.Con, "SELECT PTYPE FROM PARTY WHERE SRNO = " & xTAcc, True)
                    xDcaccType = GetValue(structC.Con, "SELECT TYPE FROM PARTY WHERE SRNO = " & xTAcc, True)
                    xDcacc = xTAcc
                    xCParty = xTxtParty(0)
                    xCpartyTY = xTxtParty(1)
                    XCCctype = xTxtParty(2)
                    xCcacc = xTxtParty(3)
                End If
                ' The new id serves as SRNO, LINK and JVNO, and is the function's return value.
                xLink = GetNextId(structY.Con, "JourM", -1)
                ' Insert a minimal row first so the following UPDATE can target it by SRNO. JLINK
                ' holds the voucher book id.
                DBQuery(structY.Con, "INSERT INTO JourM (SRNO,JLINK) VALUES (" & xLink & "," & JVBookID & ")", True, False, " SRNO = " & xLink)
                ' Single quotes in text fields are doubled so they stay inside the SQL string
                ' literals.
                DBQuery(structY.Con, "UPDATE JourM SET " & _
                    "[LINK] = " & xLink & "," & _
                    "[JVNO] = '" & xLink & "'," & _
                    "[DATE] = '" & structY.Dr.Item("DATE").ToString & "'," & _
                    "[DJVNO] = '" & xLastJVNo & "'," & _
                    "[CRACC] = " & xCcacc & "," & _
                    "[ACC] = " & xDcacc & "," & _
                    "[ACCTYPE] = " & xDcaccType & " ," & _
                    "[CRACCTYPE] = " & XCCctype & "," & _
                    "[AMOUNT] = " & xAmt & "," & _
                    "[DPARTYNM] = '" & Replace(xDParty, "'", "''") & "'," & _
                    "[DPARTYTY] = '" & Replace(xDpartyTY, "'", "''") & "'," & _
                    "[CPARTYNM] = '" & Replace(xCParty, "'", "''") & "'," & _
                    "[CPARTYTY] = '" & Replace(xCpartyTY, "'", "''") & "'," & _
                    "[REMARK] = '" & Replace(structY.Dr.Item("Remark").ToString, "'", "''") & "' WHERE [SRNO] = " & xLink, True, True, "")
                '********************************************************************************
                PostEntToBal(xDcacc, DEBIT, ADDITION, xAmt) ' Post to Balance 
                ' The same amount is posted as a debit to one account and a credit to the other.
                PostEntToBal(xCcacc, CREDIT, ADDITION, xAmt) ' Post to Balance
                ' Ten slots, indexed by the L-prefixed constants.
                Dim xPost(9) ' Post to Ledger
                xPost(LDATE) = structY.Dr.Item("DATE").ToString
                xPost(LADATE) = ""
                xPost(LDBACC) = xDcacc
                xPost(LAMNT) = xAmt
                xPost(LREFNO) = xLastJVNo
                xPost(LCRACC) = xCcacc
                xPost(LREMARK) = structY.Dr.Item("Remark").ToString
                ' The ledger link is the book id, not the new JourM id.
                xPost(LLINK) = JVBookID
                PostToLedg(xPost, False, L_JOUR)
                '********************************************************************************
                Return xLink
            End If
        Catch ex As Exception
            ' Any failure returns -1, distinct from 0 for a skipped entry and from a positive id
            ' for success.
            Return -1
        End Try
    End Function
End Class

End Namespace
