' Posts accounting entries and stock movements through the connection held in StructYD. A money
' entry adjusts a debit or credit total in BALANCE and recomputes the closing balance. It also
' becomes a pair of LEDGER rows with mirrored accounts and opposite-signed amounts, optionally
' after the earlier rows for the same link and entry type are deleted. A goods movement changes
' one quantity column of a SUBGOODS row, picked by field type and in/out flag, and then refreshes
' that row's balance quantity and values.
Option Explicit On
Imports System.Data.OleDb
Imports mySWTOOL.Tool
Imports Excel = Microsoft.Office.Interop.Excel

Namespace ValriLio
Partial Public Class FrmMoveDet
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every routine here sends its SQL through this structure's Con, while party names and types
    ''' are read from structC.Con.
    ''' </summary>
    Dim StructYD As MyDatabase                              '++Used in Bak Ent and Ent 

#Region "Common RTNs"

    ''' <summary>
    ''' Closing balance is opening plus debits minus credits; OpBal 100, DbBal 40 and CrBal 15 give
    ''' ClBal 125.
    ''' </summary>
    Private Sub NUpDtClBal(Optional xAccNo As Integer = -1)
        'If you want to update All Acc Bal then don't pass argument'
        DBQuery(StructYD.Con, "UPDATE BALANCE SET ClBal = OpBal + DbBal - CrBal" & IIf(xAccNo = -1, "", " WHERE SRNO = " & xAccNo))
    End Sub

    Private Sub NPostEntToBal(AccNo As Integer, DbType As Integer, AcType As Integer, Amt As Double)
        ' A non-ADDITION type negates the amount, so the same UPDATE reverses a posting: Amt 50
        ' adds 50 on ADDITION and subtracts 50 otherwise.
        Dim AmtSign As Double = IIf(AcType = ADDITION, Amt, -Amt)

        ' Any DbType other than DEBIT is applied to CrBal.
        If DbType = DEBIT Then
            DBQuery(StructYD.Con, "UPDATE BALANCE SET DbBal = DbBal + " & AmtSign & " WHERE SRNO = " & AccNo)
        Else
            DBQuery(StructYD.Con, "UPDATE BALANCE SET CrBal = CrBal + " & AmtSign & " WHERE SRNO = " & AccNo)
        End If

        ' Only this account's closing balance is refreshed after the change.
        NUpDtClBal(AccNo)
    End Sub

    Private Sub NLedgBackEff(xEntType As Integer, xLinkId As Integer)
        DBQuery(StructYD.Con, "DELETE FROM LEDGER WHERE EntType = " & xEntType & " AND LINK = " & xLinkId)
    End Sub

    Private Sub NPostToLedg(xDataArr As Object, xRemFlag As Boolean, xEntType As Integer)
        ' Deleting first means a re-posted entry replaces its earlier pair of rows instead of
        ' adding to them.
        If xRemFlag Then NLedgBackEff(xEntType, xDataArr(LLINK))                            '++When Add true then backeffect will be false
        ' The pair uses uLid and uLid + 1, so it takes two consecutive SrNo values, such as 57 and
        ' 58.
        Dim uLid As Integer = GetNextId(StructYD.Con, "LEDGER", -1)
        Dim xdbPartyNm As String = GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & xDataArr(LDBACC), True)
        Dim xdbPartyTy As String = GetValue(structC.Con, "SELECT PTYPE FROM PARTY WHERE SRNO = " & xDataArr(LDBACC), True)
        Dim xcrPartyNm As String = GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & xDataArr(LCRACC), True)
        Dim xcrPartyTy As String = GetValue(structC.Con, "SELECT PTYPE FROM PARTY WHERE SRNO = " & xDataArr(LCRACC), True)

        ' Debit-side row: the debit account carries the positive amount, with the debit party
        ' stored in the D columns.
        NInsLedgRow(uLid, xDataArr, xDataArr(LDBACC), xDataArr(LAMNT), xDataArr(LCRACC), xEntType, xdbPartyNm, xdbPartyTy, xcrPartyNm, xcrPartyTy)
        ' The mirror row swaps the accounts and party details and negates the amount, so 200 from
        ' account 5 to 9 yields (5, 200, 9) and (9, -200, 5).
        NInsLedgRow(uLid + 1, xDataArr, xDataArr(LCRACC), -xDataArr(LAMNT), xDataArr(LDBACC), xEntType, xcrPartyNm, xcrPartyTy, xdbPartyNm, xdbPartyTy)
    End Sub

    Private Sub NInsLedgRow(xSrNo As Integer, xDataArr As Object, xDbAcc As Object, xAmt As Object, xCrAcc As Object, xEntType As Integer, xdPartyNm As String, xdPartyTy As String, xcPartyNm As String, xcPartyTy As String)
        ' OleDb placeholders are positional, so the AddWithValue order must match the column list;
        ' VNO is written as an empty literal and takes no parameter.
        Using xCmd As New OleDbCommand("INSERT INTO LEDGER ([SrNo],[Date],[ADate],[DbAcc],[Amount],[Refno],[CrAcc],[Remark],[Link],[EntType],[VNO],[DPARTYNM],[DPARTYTY],[CPARTYNM],[CPARTYTY]) VALUES (?,?,?,?,?,?,?,?,?,?,'',?,?,?,?)", StructYD.Con)
            With xCmd.Parameters
                .AddWithValue("@SrNo", xSrNo)
                ' Concatenating with an empty string turns Nothing into text.
                .AddWithValue("@Date", "" & xDataArr(LDATE))
                .AddWithValue("@ADate", "" & xDataArr(LADATE))
                .AddWithValue("@DbAcc", xDbAcc)
                .AddWithValue("@Amount", xAmt)
                .AddWithValue("@Refno", "" & xDataArr(LREFNO))
                .AddWithValue("@CrAcc", xCrAcc)
                .AddWithValue("@Remark", "" & xDataArr(LREMARK))
                .AddWithValue("@Link", xDataArr(LLINK))
                .AddWithValue("@EntType", xEntType)
                ' If() replaces Nothing from the party lookups with an empty string.
                .AddWithValue("@DPartyNm", If(xdPartyNm, ""))
                .AddWithValue("@DPartyTy", If(xdPartyTy, ""))
                .AddWithValue("@CPartyNm", If(xcPartyNm, ""))
                .AddWithValue("@CPartyTy", If(xcPartyTy, ""))
            End With
            xCmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' False comes back only when an exception is caught; an unknown GCode or an unmatched FldType
    ''' changes nothing and still returns True.
    ''' </summary>
    Private Function NUpDtGOODMast(ByVal GCode As Integer, ByVal Qty As Double, ByVal Flag As Integer, ByVal IOflag As Integer, Optional ByVal FldType As Object = Nothing) As Boolean
        Dim TmpCmd As OleDbCommand = Nothing, TmpRdr As OleDbDataReader = Nothing
        Try
            Dim xUpFldnm As String, xNewAmt As Double
            TmpCmd = New OleDbCommand("SELECT * FROM subgoods WHERE SRNO = " & GCode, StructYD.Con)
            TmpRdr = TmpCmd.ExecuteReader
            ' Read runs before HasRows, so only the first matching row is used.
            TmpRdr.Read()
            If TmpRdr.HasRows Then
                '++Ent and Bak.Ent 
                xUpFldnm = ""           'Fld name which will currently updated
                xNewAmt = 0

                If Not IsNothing(FldType) Then
                    Select Case FldType
                        ' Code 0 picks the other-purchase or other-sale column by direction; codes
                        ' 1 to 5 ignore IOflag.
                        Case 0 : xUpFldnm = If(IOflag = G_IN, "OthPurch", "OthSale")
                        Case 1 : xUpFldnm = "Produce"
                        Case 2 : xUpFldnm = "Consume"
                        Case 3 : xUpFldnm = "OpBal"
                        Case 4 : xUpFldnm = "Sret"
                        Case 5 : xUpFldnm = "PRet"
                    End Select
                Else
                    ' With no FldType, the movement counts as an ordinary purchase or sale.
                    xUpFldnm = If(IOflag = G_IN, "Purchase", "Sale")
                End If


                If xUpFldnm.Trim <> "" Then
                    ' Purchase 30 with Qty 5 becomes 35 on ADDITION and 25 for any other Flag.
                    xNewAmt = TmpRdr.Item(xUpFldnm) + IIf(Flag = ADDITION, Qty, -Qty)

                    DBQuery(StructYD.Con, "UPDATE subgoods SET " & xUpFldnm & " = " & xNewAmt & " WHERE SRNO = " & GCode)
                    ' Derived balance and value columns are recomputed right after the quantity
                    ' changes.
                    NUpdtSubGoodsBalVal(GCode)                  '++Add Changes to Master Table'
                End If
            End If
            DisposeCmd(TmpCmd, TmpRdr)
        Catch
            DisposeCmd(TmpCmd, TmpRdr)
            Return False
        End Try
        Return True
    End Function

 ''' <summary>
 ''' GoodsId 0 recomputes every SUBGOODS row.
 ''' </summary>
 Private Function NUpdtSubGoodsBalVal(Optional ByVal GoodsId As Integer = 0) As Boolean
        Dim xTotOp As Double

        Dim BalQty As Double, BalVal As Double, SaleVal As Double, xAllOk As Boolean = True
        Dim TmpCmd As New OleDbCommand("SELECT * FROM SUBGOODS" & IIf(GoodsId = 0, "", " WHERE SRNO = " & GoodsId), StructYD.Con)
        Dim TmpRdr As OleDbDataReader = TmpCmd.ExecuteReader()

        While TmpRdr.Read
            ' A row that fails is skipped, the loop goes on with the rest, and False is returned.
            Try
                ' OPBAL 10 at OPRATE 2.5 gives an opening value of 25.
                xTotOp = Math.Round(TmpRdr.Item("OPBAL") * TmpRdr.Item("OPRATE"), 2)                                                            '++OP VAL
                ' Inward columns minus outward columns: opening 10, purchase 20 and sale 12, with
                ' the rest zero, give 18.
                BalQty = (TmpRdr.Item("OPBAL") + TmpRdr.Item("PURCHASE") + TmpRdr.Item("PRODUCE") + TmpRdr.Item("OTHPURCH") + TmpRdr.Item("SRET")) - (TmpRdr.Item("SALE") + TmpRdr.Item("CONSUME") + TmpRdr.Item("OTHSALE") + TmpRdr.Item("PRET"))       '++BAL QTY
                ' The balance quantity is valued separately at purchase rate and current sale
                ' rate; 18 at PURRATE 3 gives 54.
                BalVal = Math.Round(BalQty * TmpRdr.Item("PURRATE"), 2)                                                                       '++BAL VAL
                SaleVal = Math.Round(BalQty * TmpRdr.Item("CURSALE"), 2)                                                                      '++SALE VAL
                DBQuery(StructYD.Con, "UPDATE SubGoods SET [CURBALQTY] = " & BalQty & ",[CUROPVAL] = " & xTotOp & ",[CURBALVAL] = " & BalVal & ",[CURSAVAL] = " & SaleVal & " WHERE [SRNO] = " & TmpRdr.Item("SRNO"))
            Catch
                xAllOk = False
            End Try
        End While


        DisposeCmd(TmpCmd, TmpRdr)
        Return xAllOk
    End Function
#End Region

End Class
End Namespace
