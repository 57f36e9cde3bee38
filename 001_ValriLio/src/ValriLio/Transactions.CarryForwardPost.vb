' Carries balances and stock from the previous year's database (StructPrev) into the current
' year's (structY), with account codes read from structC. CrBalPost and CrSGoodBalPost each open
' their own reader on StructPrev, walk every row and dispose the reader at the end. PstGoodClBal,
' PostPrdInOB and PostGInOpBal open no reader: they read the row the caller has already placed
' StructPrev.Dr on. Each of those three adds a gooddet entry by taking an id from GetNextId,
' inserting a bare row and then filling it with an UPDATE.
Imports System.Data.OleDb
Imports myGtool.Tool
Imports myGTOOL.IO
Imports myGTOOL.TaxD
Imports myGTOOL.StockGrid

Namespace ValriLio
Partial Module Transactions
	
	Public Function CrBalPost() As Boolean
	Dim DbSide, CrSide As Integer
	Dim DbCd, CrCd As String
	Dim LOpBal, IsOpRow As Boolean
	Dim BPStac As Double
	
	
	' When the balance is locked nothing is posted, and the function result keeps its default of
	' False.
	If LockOpBalance = True Then Exit Function
	DbSide = 0: CrSide = 0: DbCd = "": CrCd = "": LOpBal = False
	' BCLSTAC holds the previous-year SRNO whose balance goes to the current year's 'OPENING
	' STOCK' row rather than to the row with the same SRNO.
	BPStac = GetValue(StructPrev.Con, "SELECT BCLSTAC FROM Para", False)
	
		Dim K As Integer: K = 0
		With StructPrev
			.Cmd = New OleDbCommand("SELECT * FROM BALANCE ORDER BY SRNO", .Con)
			.Dr = .Cmd.ExecuteReader
			Do While .Dr.Read
				K = .Dr("SRNO"): IsOpRow = False
				' If the lookup fails, the error is swallowed, so K keeps the previous-year SRNO
				' and IsOpRow stays False.
				Try
					If BPStac = K Then
						Dim j As Integer: j = GetValue(structY.Con, "SELECT SRNO FROM BALANCE WHERE UCASE(PARTYNM)='OPENING STOCK'", True)
						If j > 0 Then
							K = j: IsOpRow = True
						End If
					End If
				Catch ex As Exception
				End Try
		
				' A positive closing balance is classified by the party's debit-side account, and
				' a zero or negative one by its credit side. The balance moves only when that
				' account code starts with A or B, or when the row is the opening-stock row.
				If .Dr("ClBal") > 0 Then
					DbSide = GetValue(structC.Con, "SELECT DBSIDE FROM PARTY WHERE SRNO = " & K, True)
					DbCd = GetValue(structC.Con, "SELECT CODE FROM ACCOUNT WHERE SRNO = " & DbSide, True)
					If Mid(DbCd, 1, 1) = "A" Or Mid(DbCd, 1, 1) = "B" Or IsOpRow = True Then
					' Example: a previous ClBal of 500 with current DbBal 200 and CrBal 50 gives
					' OpBal 500 and ClBal 650.
					DBQuery(structY.Con, "UPDATE BALANCE SET OpBal = " & .Dr("ClBal") & ",ClBal = " & .Dr("ClBal") & " + DbBal - CrBal WHERE SRNO = " & K, True, True, "")
					' The opening date is stored as the CurrYear text followed by 0401.
					DBQuery(structY.Con, "UPDATE BALANCE SET OPDATE='" & CurrYear & "0401' WHERE SRNO = " & K, False, True, "")
					End If
				Else
					CrSide = GetValue(structC.Con, "SELECT CRSIDE FROM PARTY WHERE SRNO = " & K, True)
					CrCd = GetValue(structC.Con, "SELECT CODE FROM ACCOUNT WHERE SRNO = " & CrSide, True)
					If Mid(CrCd, 1, 1) = "A" Or Mid(CrCd, 1, 1) = "B" Or IsOpRow = True Then
					DBQuery(structY.Con, "UPDATE BALANCE SET OpBal = " & .Dr("ClBal") & ",ClBal = " & .Dr("ClBal") & " + DbBal - CrBal WHERE SRNO = " & K, True, True, "")
					DBQuery(structY.Con, "UPDATE BALANCE SET OPDATE='" & CurrYear & "0401' WHERE SRNO = " & K, False, True, "")
					End If
				End If
			Loop
		End With
	
	' Recomputes ClBal on every row, including rows the loop skipped, so each closing balance
	' matches its opening balance and movements.
	DBQuery(structY.Con, "UPDATE BALANCE SET ClBal = OpBal + DbBal - CrBal", False, True, "")
	' The sign of a balance picks Db or Cr, so -300 is marked Cr. Zero balances are matched by
	' none of these updates and keep their old marker.
	DBQuery(structY.Con, "UPDATE BALANCE SET OPDC='Db' WHERE OPBAL>0", False, True, "")
	DBQuery(structY.Con, "UPDATE BALANCE SET OPDC='Cr' WHERE OPBAL<0", False, True, "")
	DBQuery(structY.Con, "UPDATE BALANCE SET CLDC='Db' WHERE CLBAL>0", False, True, "")
	DBQuery(structY.Con, "UPDATE BALANCE SET CLDC='Cr' WHERE CLBAL<0", False, True, "")
	
	DisposeCmd(StructPrev.Cmd, StructPrev.Dr, Nothing)
	
End Function
	
	
	''' <summary>
	''' Returns False for the expense, income, purchase, purchase-return, sales and sales-return
	''' types, and True for any other type.
	''' </summary>
	Public Function OkCarryPType(ByVal xPType As Integer) As Boolean
	OkCarryPType = True
	Select Case xPType
		Case T_EXPENSE, T_INCOME, T_PURCHASE, T_PURCHASERETURN, T_SALES, T_SALESRETURN
			OkCarryPType = False
		Case Else
			OkCarryPType = True
	End Select
End Function
	
	Public Function CrSGoodBalPost() As Boolean
		
		With StructPrev
			.Cmd = New OleDbCommand("SELECT * FROM subgoods", .Con)
			.Dr = .Cmd.ExecuteReader
			Do While .Dr.Read
				' Only goods missing from the current year are copied, so a rerun does not
				' duplicate them and never overwrites rows already there.
				If GetValue(structY.Con, "SELECT SRNO FROM subgoods WHERE SRNO = " & .Dr("SRNO"), True) = 0 Then
					DBQuery(structY.Con, "INSERT INTO subgoods (SRNO) VALUES (" & .Dr("SRNO") & ")", True, True, "")
					' Single quotes in text fields are doubled to keep the SQL literals intact.
					' OpRate is seeded from PurRate.
					DBQuery(structY.Con, "UPDATE subgoods SET GNAME = '" & Replace(.Dr("GNAME") & "", "'", "''") & "',GTYPESTR = '" & Replace(.Dr("GTYPESTR") & "", "'", "''") & "'," & "GCODE = '" & Replace(.Dr("GCODE") & "", "'", "''") & "',Storage = '" & Replace(.Dr("Storage") & "", "'", "''") & "'," & "PurRate = " & .Dr("PurRate") & ", OpRate = " & .Dr("PurRate") & "," & "Remark = '" & Replace(.Dr("Remark") & "", "'", "''") & "', CurSale = " & .Dr("CurSale") & " WHERE SRNO = " & .Dr("SRNO"), True, True, "")
					Call UpdtSubGoodsBalVal(.Dr("SRNO"))
				End If
			Loop
		End With
		DisposeCmd(StructPrev.Cmd, StructPrev.Dr, Nothing)
		
	End Function

''' <summary>
''' Reads the subgoods row the caller has positioned StructPrev.Dr on.
''' </summary>
Public Function PstGoodClBal(ByVal NvDt As String) As Boolean
	
	Dim ClBal As Double
	' Example: an OpBal of 100, Purchase 50, Sret 10, Sale 70, Consume 5 and Pret 5, with the
	' other terms 0, gives 80.
	ClBal = (StructPrev.Dr("OpBal") + StructPrev.Dr("Purchase") + StructPrev.Dr("Produce") + StructPrev.Dr("Sret") + StructPrev.Dr("OthPurch")) - StructPrev.Dr("Sale") - StructPrev.Dr("Consume") - StructPrev.Dr("OthSale") - StructPrev.Dr("Pret")
	DBQuery(structY.Con, "UPDATE subgoods SET OpBal = " & ClBal & ",OpRate = " & StructPrev.Dr("PurRate") & " WHERE SRNO = " & StructPrev.Dr("SRNO"), True, True, "")
	' With a zero closing quantity, only the subgoods opening is updated and no gooddet entry is
	' written.
	If ClBal = 0 Then GoTo EndPoint
	Dim K As Integer: K = GetNextId(structY.Con, "gooddet", -1)
	DBQuery(structY.Con, "INSERT INTO gooddet (SRNO) VALUES (" & K & ")", True, True, "")
	
	DBQuery(structY.Con, "UPDATE gooddet SET " & _
	"Goods = " & StructPrev.Dr("SrNo") & ", [GNAME] = '" & Replace(StructPrev.Dr("GNAME") & "", "'", "''") & "'," & _
	"Qty = " & ClBal & ",Rate = " & StructPrev.Dr("PurRate") & ", Remark = '" & Replace(StructPrev.Dr("Remark") & "", "'", "''") & "', " & _
	"GRefNo = 'L', Count = 0.0, Party = 0.0, RefNo = '', Type = " & G_IN & "," & _
	"Flag = " & OPEN_IN & ",SLink = 0, [Date] = '" & NvDt & "' WHERE SrNo = " & K, True, True, "")
	
EndPoint:
	
End Function
	
	''' <summary>
	''' Carries the unsold part of a lot as an opening entry. With Qty 40 and SaleQty 15, the entry
	''' gets 25.
	''' </summary>
	Public Function PostPrdInOB(ByVal NvDt As String) As Boolean
	Dim K As Integer: K = GetNextId(structY.Con, "gooddet", -1)
		
	DBQuery(structY.Con, "INSERT INTO gooddet (SRNO,Goods) VALUES (" & K & "," & StructPrev.Dr("Goods") & ")", True, True, "")
		
	DBQuery(structY.Con, "UPDATE gooddet SET " & _
	"Goods = " & StructPrev.Dr("Goods") & ", [GNAME] = '" & Replace(StructPrev.Dr("GNAME") & "", "'", "''") & "'," & _
	"Qty = " & StructPrev.Dr("Qty") - StructPrev.Dr("SaleQty") & "," & _
	"Remark = '" & Replace(StructPrev.Dr("Remark") & "", "'", "''") & "', GRefNo = 'L" & Replace(StructPrev.Dr("RefNo") & "", "'", "''") & "'," & _
	"Count = " & StructPrev.Dr("Count") & ", Type = " & G_IN & ", Flag = " & OPEN_IN & "," & _
	"SLink = 99999999, [Date] = '" & NvDt & "', NoBale = 1, Godown = " & StructPrev.Dr("Godown") & "," & _
	"Party = 0.0, RefNo = '' WHERE SRNO = " & K, True, True, "")
	
	' The guard on OPBAL = 0.0 means only a goods item with a zero opening takes this lot's
	' quantity. Once OpBal is non-zero, later lots for the same goods leave it unchanged.
	DBQuery(structY.Con, "UPDATE subgoods SET OpBal = OpBal + " & (StructPrev.Dr("Qty") - StructPrev.Dr("SaleQty")) & " WHERE [OPBAL] = 0.0 AND SRNO = " & StructPrev.Dr("Goods"), True, True, "")
	
	End Function
	
''' <summary>
''' The remaining quantity is Qty minus SaleQty and Consume. When np is 1 both Rate and PurPrice
''' take the source Rate; otherwise both take PurPrice.
''' </summary>
Public Function PostGInOpBal(ByVal np As Integer, ByVal NvDt As String) As Boolean
	
	Dim K As Integer: K = GetNextId(structY.Con, "gooddet", -1)
	
	DBQuery(structY.Con, "INSERT INTO GOODDET (SRNO) VALUES (" & K & ")", True, True, "")
	
	DBQuery(structY.Con, "UPDATE gooddet SET " _
	 & "[Goods] = " & StructPrev.Dr("Goods") & ",[GName] = '" & Replace(StructPrev.Dr("GName") & "", "'", "''") & "'," _
	 & "[Qty] = " & StructPrev.Dr("Qty") - (StructPrev.Dr("SaleQty") + StructPrev.Dr("Consume")) & "," _
	 & "[Rate] = " & IIf(np = 1, StructPrev.Dr("Rate"), StructPrev.Dr("PurPrice")) & ", [Remark] = '" & Replace(StructPrev.Dr("Remark") & "", "'", "''") & "'," _
	 & "[GRefNo] = 'L" & Replace(StructPrev.Dr("GRefNo") & "", "'", "''") & "', [Count] = " & StructPrev.Dr("Count") & "," _
	 & "[Party] = " & StructPrev.Dr("Party") & ", " _
	 & "[RefNo] = '" & Replace(StructPrev.Dr("RefNo") & "", "'", "''") & "', " _
	 & "[Type] = " & G_IN & ", [Flag] = " & OPEN_IN & ", [SLink] = 0, " _
	 & "[Date] = '" & NvDt & "', [NoBale] = " & StructPrev.Dr("NoBale") & "," _
	 & "[Godown] = " & StructPrev.Dr("Godown") & ", [GodownNm] = '" & Replace(StructPrev.Dr("GodownNm") & "", "'", "''") & "', " _
	 & "[PurPrice] = " & IIf(np = 1, StructPrev.Dr("Rate"), StructPrev.Dr("PurPrice")) & ", [Quality] = '" & Replace(StructPrev.Dr("Quality") & "", "'", "''") & "', " _
	 & "[Category] = '" & Replace(StructPrev.Dr("Category") & "", "'", "''") & "', [RateOn] = " & StructPrev.Dr("RateOn") & " WHERE [SRNO] = " & K, True, True, "")
	
	' This uses the same zero-opening guard as PostPrdInOB, so OpBal changes only while it is
	' still 0.
	DBQuery(structY.Con, "UPDATE subgoods SET [OpBal] = [OpBal] + " & (StructPrev.Dr("Qty") - (StructPrev.Dr("SaleQty") + StructPrev.Dr("Consume"))) & " WHERE [OPBAL] = 0.0 AND [SRNO] = " & StructPrev.Dr("Goods"), True, True, "")
	Return True
	
End Function

End Module
End Namespace
