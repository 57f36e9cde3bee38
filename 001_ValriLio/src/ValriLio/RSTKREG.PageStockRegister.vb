' Prints a fixed-width text stock register for one goods master to the print handle, and RType
' picks one of three layouts. RType 6 goes through each sub-good listed in subgoods and prints its
' G_IN rows from gooddet that still have unsold quantity, followed by a balance line. RType 4
' prints every gooddet row of each sub-good, with purchase and sale columns and totals. Any other
' RType prints one party's G_IN rows within a date range, each beside the sales that GetPagSInfoA
' returns for it, with page totals and grand totals. Every path shares the row and page counters
' on plbs, breaks the page after row 58 and reprints the RnArr header through PrintArray.
Imports System.Data.OleDb

Namespace ValriLio
	Partial Public Class RSTKREG
		Inherits System.Windows.Forms.Form

		''' <summary>
		''' Handle is passed to every PrintLine call, MArr(1) is the goods key, PArr(1) the party
		''' and Dt(1) to Dt(2) the report period. The return value is LineCnt, the width of the
		''' chosen layout's column header line.
		''' </summary>
		Public Function PrnPagSRegs(ByVal Handle, ByVal MArr, ByVal PArr, ByVal Dt, ByVal RType)
			'********************************************************************************
			'Printing PAGE STOCK REGISTER
			'RType => 1 GSRT,2 GSRB,3 GSRY,4 GSRP,5 GSRQ , 6 - Bal Register in Sales for new sales
			'********************************************************************************
			Dim LineCnt = 0
			' These are declared without types, so they are Objects and all arithmetic on them is
			' late-bound.
			Dim Ll, PType, I, J, RnArr, RnArr1, RowLen
			' Sqty holds running totals from index 1 up. SPArr collects the grand totals in the
			' party layout.
			Dim PldnFlg, Sqty, SPArr, SArr, Bamount, BQty, GCD, Price, Dashes

			' Unlike the other layouts, this branch does not reset plbs.Crow or plbs.Page, so it
			' continues from whatever page state is already set.
			If RType = 6 Then
				MkStkPagSale()
				' PType is fixed at 1 here, so the Select Case further down always reads the Rate
				' column.
				PType = 1
				PldnFlg = False
				' Header lines fill slots 1 to 7, and slot 0 is left unset.
				RnArr = New Object(7) {}
				RnArr(6) = "SrNo  Date   Party                      Refr No      " + Padr(SetupArr(SPM1), 8, " ") + "  " + Padl("Balance", 10, " ") +
							"        Rate   Balance Amt"

				' The column header's length sets the width for centring, for every rule line and
				' for the return value.
				LineCnt = Len(RnArr(6))
				' When a DwidthOn string exists, the company name is centred in half the width,
				' between the DwidthOn and DwidthOff strings.
				If PrintModule.DwidthOn <> "" Then
					RnArr(1) = PrintModule.DwidthOn + Padc(Upper(CompArr(CNAME)), LineCnt / 2) + PrintModule.DwidthOff
				Else
					RnArr(1) = Padc(Upper(CompArr(CNAME)), LineCnt)
				End If
				RnArr(2) = Padc("GOODS/ITEMS BALANCE DETAIL", LineCnt)
				RnArr(3) = Padc("Report On " + dtoc(DateToday, True) + " For " +
							   DtFrom.SetDateInShowFormat(CStr(Dt(1)), True) + " - " + DtTo.SetDateInShowFormat(CStr(Dt(2)), True), LineCnt)

				RnArr(4) = ""
				RnArr(5) = Replicate("_", LineCnt)
				RnArr(7) = Replicate("_", LineCnt)
				PrintArray(RnArr, plbs.Crow) ' Note that Crow is incremented here

				Dashes = Replicate("-", LineCnt)
				' Sqty(1) collects unsold quantity and Sqty(2) its value, and both are zeroed
				' again for each sub-good.
				Sqty = New Object(2) {}
				afill(Sqty, 0, 0)

				' The outer reader uses Cmd/Dr and the inner one uses structY.Cmd/structY.Dr, so
				' both readers are open on structY.Con at the same time.
				Cmd = New OleDbCommand("SELECT * FROM subgoods WHERE SRNO = ?", structY.Con)
				Cmd.Parameters.AddWithValue("?", MArr(1))
				Dr = Cmd.ExecuteReader
				Do While Dr.Read
					PldnFlg = False   '20/01/06
					afill(Sqty, 0, 0)

					' Only G_IN rows with quantity left unsold (Qty - SaleQty > 0) are selected.
					structY.Cmd = New OleDbCommand("SELECT * FROM gooddet WHERE Goods = ? AND Type = " & G_IN &
					   " AND (Qty - SaleQty) > 0 ORDER BY [GName]",
						structY.Con)
					structY.Cmd.Parameters.AddWithValue("?", Dr.Item("srno"))

					structY.Dr = structY.Cmd.ExecuteReader()
					' The first row is read before HasRows and the Do...Loop While so that the
					' loop body prints it before reading the next row.
					structY.Dr.Read()        ' Read the First Row
					If structY.Dr.HasRows Then
						If Not PldnFlg Then
							' The name is padded to 25 and then trimmed, so the dash underline
							' below matches the printed heading's length, including any code.
							GCD = Padr(structY.Dr.Item("GName"), 25, " ").Trim
							If structY.Dr.Item("GCode") <> "" Then GCD += " [" + AllTrim(structY.Dr.Item("GCode")) + "]"
							plbs.PrintLine(Handle, Space(1))
							plbs.Crow += 1
							plbs.PrintLine(Handle, GCD)
							plbs.Crow += 1
							plbs.PrintLine(Handle, Replicate("-", Len(GCD)))
							plbs.Crow += 1
							PldnFlg = True
						End If

						' The serial number starts again at 1 for each sub-good.
						I = 1
						Do
							RnArr1 = Transform(I, "9999")
							I += 1
							RnArr1 += Space(2)
							RnArr1 += GetDMForm(CStr(structY.Dr.Item("Date")))
							RnArr1 += Space(2)
							RnArr1 += Padr(structY.Dr.Item("PartyNm"), 26, " ")
							RnArr1 += Space(1)
							RnArr1 += Padr(structY.Dr.Item("RefNo"), 12, " ")
							RnArr1 += Space(1)
							RnArr1 += Padr(structY.Dr.Item("GRefNo"), 8, " ")
							RnArr1 += Space(2)
							' The balance is Qty minus SaleQty, for example 10 - 4 = 6.000, and
							' the amount column is that balance times the price.
							RnArr1 += Transform(structY.Dr.Item("Qty") - structY.Dr.Item("SaleQty"), "999999.999")
							RnArr1 += Space(1)
							Select Case PType
								Case 2
									Price = structY.Dr.Item("PurPrice")
								Case 3
									Price = Dr.Item("PurRate")
								Case Else
									Price = structY.Dr.Item("Rate")
							End Select
							RnArr1 += Transform(Price, "99999999.99")
							RnArr1 += Space(1)
							RnArr1 += Transform((structY.Dr.Item("Qty") - structY.Dr.Item("SaleQty")) * Price, "9999999999.99")
							Sqty(1) += structY.Dr.Item("Qty") - structY.Dr.Item("SaleQty")
							Sqty(2) += (structY.Dr.Item("Qty") - structY.Dr.Item("SaleQty")) * Price
							plbs.PrintLine(Handle, RnArr1)
							plbs.Crow += 1
							' After row 58 the page is closed with a rule, a page number and
							' DOSPAGEBREAK, and then the header array is printed again.
							If plbs.Crow > 58 Then
								plbs.PrintLine(Handle, Replicate("_", LineCnt))
								plbs.PrintLine(Handle, "Page : " + plbs.Transform(plbs.Page, "999"))
								plbs.PrintLine(Handle, plbs.DOSPAGEBREAK)
								plbs.Page += 1
								PrintArray(RnArr, plbs.Crow)
							End If
						Loop While structY.Dr.Read
						' The reader is disposed here and again below, so the second call also
						' covers a sub-good that returned no rows.
						DisposeCmd(structY.Cmd, structY.Dr, Nothing)
						' PldnFlg is always set above in this branch, so every sub-good with rows
						' gets this balance line.
						If PldnFlg Then
							' The padding puts the totals under the balance and balance amount
							' columns.
							RnArr1 = "Balance     : " + Space(12)
							RnArr1 += Space(29)
							RnArr1 += Space(6)
							RnArr1 += Transform(Sqty(1), "99999999.999")
							RnArr1 += Space(13)
							RnArr1 += Transform(Sqty(2), "9999999999.99")
							plbs.PrintLine(Handle, Replicate("_", LineCnt))
							plbs.PrintLine(Handle, RnArr1)
							plbs.PrintLine(Handle, Replicate("-", LineCnt))
							plbs.Crow += 3
						End If
					End If
					DisposeCmd(structY.Cmd, structY.Dr, Nothing)
				Loop
				DisposeCmd(Cmd, Dr, Nothing)
				' After the last sub-good, one more break is taken if the page has already run
				' past row 58.
				If plbs.Crow > 58 Then
					plbs.PrintLine(Handle, Replicate("Í", LineCnt))
					plbs.PrintLine(Handle, "Page : " + plbs.Transform(plbs.Page, "999"))
					plbs.PrintLine(Handle, plbs.DOSPAGEBREAK)
					plbs.Page += 1
					PrintArray(RnArr, plbs.Crow)
				End If
			Else
				' Only RType 4 selects the purchase-and-sales layout, and every other value goes
				' to the party layout.
				Ll = IIf(RType = 4, 2, 1)
				Select Case Ll
					Case 1
						' Both layouts under this Select reset the row and page counters and start
						' at page 1.
						plbs.Crow = 0
						plbs.Page = 1
						PldnFlg = False   '20/01/06
						RnArr = New Object(8) {}
						RnArr(7) = "Date  Goods/Items                   Party         Refr No      " +
									Padr(SetupArr(SPM1), 8, " ") + " " + Padl(SetupArr(SPM2), 5, " ") + " " +
									Padl(SetupArr(SPM3), 10, " ") + "        Rate     Purch Amt    Date  Party         Refr No      " +
									Padr(SetupArr(SPM1), 8, " ") + " " +
									Padl(SetupArr(SPM2), 5, " ") + " " + Padl(SetupArr(SPM3), 10, " ") +
									"        Rate      Sale Amt    Balance    Bal Amount"

						LineCnt = Len(RnArr(7))
						If PrintModule.DwidthOn <> "" Then
							RnArr(1) = PrintModule.DwidthOn + Padc(Upper(CompArr(CNAME)), LineCnt / 2) + PrintModule.DwidthOff
						Else
							RnArr(1) = Padc(Upper(CompArr(CNAME)), LineCnt)
						End If
						RnArr(2) = Padc("PURCHASE AGAINST SALES REGISTER", LineCnt)
						RnArr(3) = Padc("Report On " + dtoc(DateToday, True) + " For " +
									   DtFrom.SetDateInShowFormat(CStr(Dt(1)), True) + " - " + DtTo.SetDateInShowFormat(CStr(Dt(2)), True), LineCnt)

						RnArr(4) = ""
						RnArr(5) = Replicate("_", LineCnt)
						' The two group captions are centred within fixed widths of 116 and 90,
						' not within LineCnt.
						RnArr(6) = Padc("--- Purchase ---", 116) + Padc("--- Sale ---", 90)
						RnArr(8) = Replicate("_", LineCnt)

						' Sqty holds page totals at PURCHAMOUNT, SALEAMOUNT and BALEAMOUNT. SPArr
						' collects them into grand totals at each page break.
						Sqty = New Object(3) {}
						SPArr = New Object(3) {}
						afill(Sqty, 0, 0)
						afill(SPArr, 0, 0)
						' Date is compared through VAL against Val(Dt(1)) and Val(Dt(2)), so the
						' stored dates and the range must share the same numeric form.
						structY.Cmd = New OleDbCommand("SELECT * FROM gooddet WHERE Goods = ? AND Party = ? AND Type = " & G_IN &
										" AND VAL(Date) >= ? And VAL(Date) <= ? ORDER BY [GName]",
							   structY.Con)
						structY.Cmd.Parameters.AddWithValue("?", MArr(1))
						structY.Cmd.Parameters.AddWithValue("?", PArr(1))
						structY.Cmd.Parameters.AddWithValue("?", Val(Dt(1)))
						structY.Cmd.Parameters.AddWithValue("?", Val(Dt(2)))
						structY.Dr = structY.Cmd.ExecuteReader()
						Do While structY.Dr.Read
							' The header prints only when the first row arrives, so an empty
							' result prints nothing and skips the totals at the end.
							If Not PldnFlg Then
								PrintArray(RnArr, plbs.Crow)
								PldnFlg = True
							End If
							RnArr1 = ""
							RnArr1 += GetDMForm(CStr(structY.Dr.Item("Date")))
							' A dot after the date marks rows whose Flag is OPEN_IN.
							RnArr1 += IIf(structY.Dr.Item("Flag") = OPEN_IN, ".", Space(1))
							RnArr1 += Padr(Padr(structY.Dr.Item("GName"), 20, " ") +
									IIf(structY.Dr.Item("GCode").ToString.Trim = "", "",
									"[" & structY.Dr.Item("GCode") & "]"), 28, " ")
							RnArr1 += Space(2)
							RnArr1 += Padr(structY.Dr.Item("PartyNm"), 13, " ")
							RnArr1 += Space(1)
							RnArr1 += Padr(structY.Dr.Item("RefNo"), 12, " ")
							RnArr1 += Space(1)
							RnArr1 += Padr(structY.Dr.Item("GRefNo"), 8, " ")
							RnArr1 += Space(1)
							RnArr1 += Transform(structY.Dr.Item("Count"), "99999")
							RnArr1 += Space(1)
							RnArr1 += Transform(structY.Dr.Item("Qty"), "999999.999")
							RnArr1 += Space(1)
							RnArr1 += Transform(structY.Dr.Item("Rate"), "99999999.99")
							RnArr1 += Space(1)
							RnArr1 += Transform(structY.Dr.Item("Qty") * structY.Dr.Item("Rate"), "9999999999.99")
							' RowLen records the width of the purchase part so that continuation
							' lines for extra sales can be blank-padded to the same column.
							RowLen = Len(RnArr1)
							Sqty(PURCHAMOUNT) += structY.Dr.Item("Qty") * structY.Dr.Item("Rate")
							SArr = New Object(0) {}
							Bamount = 0
							BQty = 0
							' Only rows with a GRefNo look up sales. After the call, SArr from
							' index 1 holds the sale rows, Bamount their amount and BQty their
							' quantity.
							If structY.Dr.Item("GRefNo") <> "" Then
								GetPagSInfoA(SArr, Bamount, structY.Dr.Item("Goods"), structY.Dr.Item("GRefNo"), BQty)

								Sqty(SALEAMOUNT) += Bamount
								' Each sale is appended to the current line. An SArr of length 1
								' means no sales, so the loop does not run.
								For J = 1 To SArr.Length - 1
									RnArr1 += "  : "
									RnArr1 += GetDMForm(CStr(SArr(J)(1)))
									RnArr1 += Space(1)
									RnArr1 += Padr(SArr(J)(8), 13, " ")
									RnArr1 += Space(1)
									RnArr1 += Padr(SArr(J)(3), 12, " ")
									RnArr1 += Space(1)
									RnArr1 += Padr(SArr(J)(4), 8, " ")
									RnArr1 += Space(1)
									RnArr1 += Transform(SArr(J)(5), "99999")
									RnArr1 += Space(1)
									RnArr1 += Transform(SArr(J)(6), "999999.999")
									RnArr1 += Space(1)
									RnArr1 += Transform(SArr(J)(7), "99999999.99")
									RnArr1 += Space(1)
									RnArr1 += Transform((SArr(J)(6) * SArr(J)(7)), "9999999999.99")
									' With several sales, each sale except the last prints on its
									' own line and the buffer restarts as RowLen spaces. For
									' example, a length of 4 prints sales 1 and 2 alone, and sale
									' 3 shares its line with the balance columns.
									If SArr.Length > 2 Then
										If J <> SArr.Length - 1 Then
											plbs.PrintLine(Handle, RnArr1)
											plbs.Crow += 1

											If plbs.Crow > 58 Then
												plbs.PrintLine(Handle, Replicate("_", LineCnt))
												PrnPAgSPgTot(Handle, Sqty)
												plbs.PrintLine(Handle, Replicate("_", LineCnt))
												plbs.PrintLine(Handle, "Page : " + plbs.Transform(plbs.Page, "999"))
												plbs.PrintLine(Handle, plbs.DOSPAGEBREAK)
												' The page totals are added into SPArr and zeroed,
												' so after the break Sqty counts the new page only.
												For K As Integer = 1 To Sqty.Length - 1
													SPArr(K) += Sqty(K) ' Here Sqty here is page tot array
													Sqty(K) = 0
												Next
												plbs.Page += 1
												PrintArray(RnArr, plbs.Crow)
											End If
											RnArr1 = Space(RowLen)
										End If
									End If
								Next
								' When there were no sales, the blank padding fills the sale
								' columns so that the balance columns still line up.
								If SArr.Length = 1 Then RnArr1 += Space(88)
								RnArr1 += Space(1)
								' The balance is purchased minus sold, for example Qty 10 and BQty
								' 7 at Rate 5 print 3.000 and 15.00.
								RnArr1 += Transform(structY.Dr.Item("Qty") - BQty, "999999.999")
								RnArr1 += Space(1)
								RnArr1 += Transform((structY.Dr.Item("Qty") - BQty) * structY.Dr.Item("Rate"), "9999999999.99")
								plbs.PrintLine(Handle, RnArr1)
								plbs.Crow += 1
							Else
								' Without a GRefNo, BQty stays 0, so the whole purchase quantity
								' prints as balance.
								RnArr1 += Space(88)
								RnArr1 += Space(1)
								RnArr1 += Transform((structY.Dr.Item("Qty") - BQty), "999999.999")
								RnArr1 += Space(1)
								RnArr1 += Transform((structY.Dr.Item("Qty") - BQty) * structY.Dr.Item("Rate"), "9999999999.99")
								plbs.PrintLine(Handle, RnArr1)
								plbs.Crow += 1
							End If
							' The balance amount is added to the page total for both the GRefNo
							' and the no-GRefNo rows.
							Sqty(BALEAMOUNT) += (structY.Dr.Item("Qty") - BQty) * structY.Dr.Item("Rate")
							' A blank line separates entries and counts as a row toward the page
							' limit.
							plbs.PrintLine(Handle, " ")
							plbs.Crow += 1

							If plbs.Crow > 58 Then
								plbs.PrintLine(Handle, Replicate("_", LineCnt))
								PrnPAgSPgTot(Handle, Sqty)
								plbs.PrintLine(Handle, Replicate("_", LineCnt))
								plbs.PrintLine(Handle, "Page : " + plbs.Transform(plbs.Page, "999"))
								plbs.PrintLine(Handle, plbs.DOSPAGEBREAK)
								For K As Integer = 1 To Sqty.Length - 1
									SPArr(K) += Sqty(K)   ' Here Sqty here is page tot array
									Sqty(K) = 0
								Next
								plbs.Page += 1
								PrintArray(RnArr, plbs.Crow)
							End If
						Loop
						DisposeCmd(structY.Cmd, structY.Dr, Nothing)
						If PldnFlg Then
							' The subtotal for the last page prints only on reports longer than
							' one page. A single page shows just the grand total.
							If plbs.Page > 1 Then
								plbs.PrintLine(Handle, Replicate("_", LineCnt))
								PrnPAgSPgTot(Handle, Sqty)
							End If
							' The last page's totals are added into SPArr before the grand total
							' line prints.
							For K As Integer = 1 To Sqty.Length - 1
								SPArr(K) += Sqty(K)   ' Here Sqty here is page tot array
								Sqty(K) = 0
							Next
							plbs.PrintLine(Handle, Replicate("Í", LineCnt))
							PrnPAgSPgTot(Handle, SPArr)
							plbs.PrintLine(Handle, Replicate("Í", LineCnt))
							plbs.PrintLine(Handle, "Page : " + plbs.Transform(plbs.Page, "999"))
							plbs.PrintLine(Handle, plbs.DOSPAGEBREAK)
						End If
					Case 2
						plbs.Crow = 0
						plbs.Page = 1
						PldnFlg = False   '20/01/06
						RnArr = New Object(8) {}
						' The SPM3 label appears twice, heading the purchase quantity and sale
						' quantity columns.
						RnArr(7) = "Type  Date   Party                      Refr No      " + Padr(SetupArr(SPM1), 8, " ") + " " +
									  Padl(AllTrim(SetupArr(SPM2)), 5, " ") + "  " +
									  Padl(AllTrim(SetupArr(SPM3)), 10, " ") + "   " +
									  Padl(AllTrim(SetupArr(SPM3)), 10, " ") + "        Rate     Purch Amt      Sale Amt"
						LineCnt = Len(RnArr(7))
						If PrintModule.DwidthOn <> "" Then
							RnArr(1) = PrintModule.DwidthOn + Padc(Upper(CompArr(CNAME)), LineCnt / 2) + PrintModule.DwidthOff
						Else
							RnArr(1) = Padc(Upper(CompArr(CNAME)), LineCnt)
						End If

						RnArr(2) = Padc("PURCHASE & SALES OF GOODS/ITEMS", LineCnt)
						RnArr(3) = Padc("Report On " + dtoc(DateToday, True) + " For " +
											DtFrom.SetDateInShowFormat(CStr(Dt(1)), True) + " - " + DtTo.SetDateInShowFormat(CStr(Dt(2)), True), LineCnt)

						RnArr(4) = ""
						RnArr(5) = Replicate("_", LineCnt)
						RnArr(6) = Space(71) + "Purchase         Sale"
						RnArr(8) = Replicate("_", LineCnt)
						PrintArray(RnArr, plbs.Crow) ' Note that Crow is incremented here

						Dashes = Replicate("-", LineCnt)
						' Per sub-good, Sqty(1) holds the purchase quantity, Sqty(2) the sale
						' quantity, Sqty(3) the purchase amount and Sqty(4) the sale amount.
						Sqty = New Object(4) {}
						afill(Sqty, 0, 0)

						Cmd = New OleDbCommand("SELECT * FROM subgoods WHERE SRNO = ?", structY.Con)
						Cmd.Parameters.AddWithValue("?", MArr(1))
						Dr = Cmd.ExecuteReader
						Do While Dr.Read
							PldnFlg = False   '20/01/06
							afill(Sqty, 0, 0)
							' Every gooddet row of the sub-good is read, whatever its type or
							' date. Dt only appears in the title.
							structY.Cmd = New OleDbCommand("SELECT * FROM gooddet WHERE Goods = ?" &
											   " ORDER BY [GName]",
											   structY.Con)
							structY.Cmd.Parameters.AddWithValue("?", Dr.Item("srno"))
							structY.Dr = structY.Cmd.ExecuteReader()
							structY.Dr.Read()        ' Read the First Row
							If structY.Dr.HasRows Then
								If Not PldnFlg Then
									GCD = Padr(structY.Dr.Item("GName"), 25, " ")
									If structY.Dr.Item("GCode") <> "" Then GCD += " [" + structY.Dr.Item("GCode") + "]"
									plbs.PrintLine(Handle, Space(1))
									plbs.Crow += 1
									plbs.PrintLine(Handle, GCD)
									plbs.Crow += 1
									plbs.PrintLine(Handle, Replicate("-", Len(GCD)))
									plbs.Crow += 1
									PldnFlg = True
								End If
								Do
									' A G_IN row with Flag OPEN_IN is labelled "o/p ", any other
									' G_IN row "Purc", and every other type "Sale".
									RnArr1 = IIf(structY.Dr.Item("Type") = G_IN, IIf(structY.Dr.Item("Flag") = OPEN_IN, "o/p ", "Purc"), "Sale")
									RnArr1 += Space(2)
									RnArr1 += GetDMForm(CStr(structY.Dr.Item("Date")))
									RnArr1 += Space(2)
									RnArr1 += Padr(structY.Dr.Item("PartyNm"), 26, " ")
									RnArr1 += Space(1)
									RnArr1 += Padr(structY.Dr.Item("RefNo"), 12, " ")
									RnArr1 += Space(1)
									RnArr1 += Padr(structY.Dr.Item("GRefNo"), 8, " ")
									RnArr1 += Space(1)
									RnArr1 += Transform(structY.Dr.Item("Count"), "99999")
									RnArr1 += Space(2)
									If structY.Dr.Item("Type") = G_IN Then      'Purchase
										RnArr1 += Transform(structY.Dr.Item("Qty"), "999999.999")
										RnArr1 += Space(13)
										Sqty(1) += structY.Dr.Item("Qty")       '10/01/06
									Else
										RnArr1 += Space(13)
										RnArr1 += Transform(structY.Dr.Item("Qty"), "999999.999")
										Sqty(2) += structY.Dr.Item("Qty")       '10/01/06
									End If
									RnArr1 += Space(1)
									RnArr1 += Transform(structY.Dr.Item("Rate"), "99999999.99")
									RnArr1 += Space(1)
									' The amount column is chosen by testing for G_OUT, while the
									' quantity column above is chosen by testing for G_IN.
									If structY.Dr.Item("Type") = G_OUT Then
										RnArr1 += Space(14)
										RnArr1 += Transform(structY.Dr.Item("Qty") * structY.Dr.Item("Rate"), "9999999999.99")
										Sqty(4) += structY.Dr.Item("Qty") * structY.Dr.Item("Rate")
									Else
										RnArr1 += Transform(structY.Dr.Item("Qty") * structY.Dr.Item("Rate"), "9999999999.99")
										Sqty(3) += structY.Dr.Item("Qty") * structY.Dr.Item("Rate")
									End If
									plbs.PrintLine(Handle, RnArr1)
									plbs.Crow += 1

									If plbs.Crow > 58 Then
										plbs.PrintLine(Handle, Replicate("_", LineCnt))
										plbs.PrintLine(Handle, "Page : " + plbs.Transform(plbs.Page, "999"))
										plbs.PrintLine(Handle, plbs.DOSPAGEBREAK)
										plbs.Page += 1
										PrintArray(RnArr, plbs.Crow)
									End If
								Loop While structY.Dr.Read
								If PldnFlg Then
									' The balance quantity is purchases minus sales, for example
									' 12 purchased and 5 sold gives 7.000.
									RnArr1 = "Balance Qty : " +
												   Padr(AllTrim(Transform(Sqty(1) - Sqty(2), "99999999.999")), 12, " ")
									RnArr1 += Space(29)
									RnArr1 += Space(12)
									RnArr1 += Transform(Sqty(1), "99999999.999")
									RnArr1 += Space(1)
									RnArr1 += Transform(Sqty(2), "99999999.999")
									RnArr1 += Space(13)
									RnArr1 += Transform(Sqty(3), "9999999999.99")
									RnArr1 += Space(1)
									RnArr1 += Transform(Sqty(4), "9999999999.99")

									plbs.PrintLine(Handle, Replicate("_", LineCnt))
									plbs.PrintLine(Handle, RnArr1)
									plbs.PrintLine(Handle, Replicate("-", LineCnt))
									plbs.Crow += 3
								End If
							End If
							DisposeCmd(structY.Cmd, structY.Dr, Nothing)
						Loop
						DisposeCmd(Cmd, Dr, Nothing)
						' After the last sub-good, the page is closed if it has already passed row
						' 58.
						If plbs.Crow > 58 Then
							plbs.PrintLine(Handle, Replicate("Í", LineCnt))
							plbs.PrintLine(Handle, "Page : " + plbs.Transform(plbs.Page, "999"))
							plbs.PrintLine(Handle, plbs.DOSPAGEBREAK)
							plbs.Page += 1
							PrintArray(RnArr, plbs.Crow)
						End If
				End Select
			End If
			' The value returned is the width of the column header for whichever layout ran.
			Return LineCnt
		End Function

	End Class
End Namespace
