Imports System.Data.OleDb
Imports mySWTOOL.melraRel.Mydate1

Namespace ValriLio
Partial Public Class RGLEDGER
	Inherits Form

	Function HPrnStdLedg(Handle, ByRef HFlag, BalRc, HLn, CArr, Dt, ByRef IndFArr, ChBlock, CsFlag, CsArr, PWidth)
		Dim TMnt(4), SrNo, SrTyp, St, OpBal, CsSrNo, Amount
		TMnt(DBTOTAL) = 0.0
		TMnt(CRTOTAL) = 0.0
		TMnt(DBOPBAL) = 0.0
		TMnt(CROPBAL) = 0.0
		Amount = Replicate("9", PWidth(3))
		Amount = Amount + ".99"
		Dim Cmd1 As OleDbCommand = New OleDbCommand("SELECT * FROM BALANCE WHERE (OpBal <> 0 OR DbBal <> 0 OR CrBal <> 0) AND SRNO = " & CStr(BalRc) & ChBlock, structY.Con)
		Dim Dr1 As OleDbDataReader = Cmd1.ExecuteReader
		While (Dr1.Read())
			SrNo = Dr1("SrNo")
			SrTyp = Dr1("Type")

			HLn(2) = Upper(Padr(GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & SrNo, True), 35, " "))
			IndFArr.Add(New Object() {Nothing, SrNo, SrTyp, plbs.Page})
			If CArr(4) Then
				PrnGlHd(Handle, HLn, 1)
				plbs.Page = plbs.Page + 1
				plbs.Crow = 7
			Else
				If Not HFlag Then
					HFlag = True
					PrnGlHd(Handle, HLn, 1)
					plbs.Crow = 7
				Else
					plbs.PrintLine(Handle, " ")
					plbs.Crow = plbs.Crow + 1
					plbs.PrintLine(Handle, " ")
					plbs.Crow = plbs.Crow + 1
					PrnGlHd(Handle, HLn, 2)
					plbs.Crow = plbs.Crow + 6
				End If
			End If
			If Dt(1) = StDate Then
				OpBal = Dr1("OpBal")
			Else
				OpBal = LedgerBook.GetOpClBalDt(Dt(1), SrNo, False)
			End If
			If OpBal <> 0 Then
				St = Space(6)
				St = St & Space(PWidth(2)) & Space(1)
				St = St & Padr("Opening Balance ...", PWidth(1), " ") & Space(1)
				If OpBal > 0 Then
					TMnt(DBTOTAL) = TMnt(DBTOTAL) + Math.Abs(OpBal)
					St = St & plbs.Transform(Math.Abs(OpBal), Amount)
					St = St & Space(1)
					St = St & Space(Len(Amount) - 1) & "-"
				ElseIf OpBal < 0 Then
					St = St & Space(Len(Amount) - 1) & "-"
					St = St & Space(1)
					TMnt(CRTOTAL) = TMnt(CRTOTAL) + Math.Abs(OpBal)
					St = St & plbs.Transform(Math.Abs(OpBal), Amount)
				End If
				St = St & Space(1)
				St = St & plbs.Transform(Math.Abs(TMnt(DBTOTAL) - TMnt(CRTOTAL)), Amount) & IIf(TMnt(DBTOTAL) - TMnt(CRTOTAL) > 0, "db", "cr")
				plbs.PrintLine(Handle, St)
				plbs.Crow = plbs.Crow + 1
			End If
			Dim DR, DR2 As MyDate, RMK
			DR = New MyDate
			DR2 = New MyDate
			DR.Text = DateModule.GetDateInEntryFormat(CDate(Dt(1)), True)
			DR2.Text = DateModule.GetDateInEntryFormat(CDate(Dt(2)), True)
			Dt(1) = DR.SetDateInSaveFormat
			Dt(2) = DR2.SetDateInSaveFormat
			structY.Cmd = New OleDbCommand("SELECT * FROM LEDGER WHERE DbAcc = " & SrNo & " AND VAL(DATE) <= " & Val(Dt(2)) & " ORDER BY DATE", structY.Con)
			structY.Dr = structY.Cmd.ExecuteReader
			While structY.Dr.Read()
				If structY.Dr("Amount") > 0 Then
					If Val(structY.Dr("Date")) >= Val(Dt(1)) Then
						TMnt(DBTOTAL) += Math.Abs(structY.Dr("Amount"))
						St = GetDMForm(structY.Dr("Date"))
						St = St & Space(1)
						St = St & Padr(structY.Dr("RefNo"), PWidth(2), " ")
						St = St & Space(1)
						St = St & Padr(GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & structY.Dr("CrAcc"), True), PWidth(1), " ")
						St = St & Space(1)
						St = St & plbs.Transform(structY.Dr("Amount"), Amount)
						St = St & Space(1)
						St = St & Space(Len(Amount) - 1) & "-"
						St = St & Space(1)
						St = St & plbs.Transform(Math.Abs(TMnt(DBTOTAL) - TMnt(CRTOTAL)), Amount) & IIf(TMnt(DBTOTAL) - TMnt(CRTOTAL) > 0, "db", "cr")
						plbs.PrintLine(Handle, St)
						plbs.Crow = plbs.Crow + 1
						If CArr(2) Then
							For I As Integer = 1 To structY.Dr("Remark").ToString.Length / 35 + 1
								RMK = AllTrim(plbs.SubStr(structY.Dr("Remark"), IIf(I = 1, 1, (I - 1) * 35 + 1), 35))
								If RMK <> "" Then
									St = Space(20) & "("
									St = St & RMK
									St = St & ")"
									plbs.PrintLine(Handle, St)
									plbs.Crow = plbs.Crow + 1
									If plbs.Crow > 60 Then
										plbs.PrintLine(Handle, HLn(4))
										plbs.PrintLine(Handle, "Continue...")
										plbs.PrintLine(Handle, plbs.DOSPAGEBREAK)
										plbs.PrintLine(Handle, " ")
										plbs.Page = plbs.Page + 1
										PrnGlHd(Handle, HLn, 3)
										plbs.Crow = 7
									End If
								End If
							Next
						End If
					End If
				Else
					If Val(structY.Dr("Date")) >= Val(Dt(1)) Then
						TMnt(CRTOTAL) += Math.Abs(structY.Dr("Amount"))
						St = GetDMForm(structY.Dr("Date"))
						St = St & Space(1)
						St = St & Padr(structY.Dr("RefNo"), PWidth(2), " ")
						St = St & Space(1)
						St = St & Padr(GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & structY.Dr("CrAcc"), True), PWidth(1), " ")
						St = St & Space(1)
						St = St & Space(Len(Amount) - 1) & "-"
						St = St & Space(1)
						St = St & plbs.Transform(Math.Abs(structY.Dr("Amount")), Amount)
						St = St & Space(1)
						St = St & plbs.Transform(Math.Abs(TMnt(DBTOTAL) - TMnt(CRTOTAL)), Amount) & IIf(TMnt(DBTOTAL) - TMnt(CRTOTAL) > 0, "db", "cr")
						plbs.PrintLine(Handle, St)
						plbs.Crow = plbs.Crow + 1
						If CArr(2) Then
							For I As Integer = 1 To structY.Dr("Remark").ToString.Length / 35 + 1
								RMK = AllTrim(plbs.SubStr(structY.Dr("Remark"), IIf(I = 1, 1, (I - 1) * 35 + 1), 35))
								If RMK <> "" Then
									St = Space(20) & "("
									St = St & RMK
									St = St & ")"
									plbs.PrintLine(Handle, St)
									plbs.Crow = plbs.Crow + 1
									If plbs.Crow > 60 Then
										plbs.PrintLine(Handle, HLn(4))
										plbs.PrintLine(Handle, "Continue...")
										plbs.PrintLine(Handle, plbs.DOSPAGEBREAK)
										plbs.PrintLine(Handle, " ")
										plbs.Page = plbs.Page + 1
										PrnGlHd(Handle, HLn, 3)
										plbs.Crow = 7
									End If
								End If
							Next
						End If
					End If
				End If
				If plbs.Crow > 60 Then
					plbs.PrintLine(Handle, HLn(4))
					plbs.PrintLine(Handle, "Continue...")
					plbs.PrintLine(Handle, plbs.DOSPAGEBREAK)
					plbs.PrintLine(Handle, " ")
					plbs.Page = plbs.Page + 1
					PrnGlHd(Handle, HLn, 3)
					plbs.Crow = 7
				End If
			End While
			DisposeCmd(structY.Cmd, structY.Dr, Nothing)
			If TMnt(DBTOTAL) > 0 Or TMnt(CRTOTAL) > 0 Then
				St = Space(6)
				St = St & Space(PWidth(2)) & Space(1)
				St = St & Padr("Closing Balance ...", PWidth(1), " ") & Space(1)
				If TMnt(DBTOTAL) > TMnt(CRTOTAL) Then
					St = St & Space(Len(Amount) - 1) & "-"
					St = St & Space(1)
					St = St & plbs.Transform(Math.Abs(TMnt(DBTOTAL) - TMnt(CRTOTAL)), Amount)
				Else
					St = St & plbs.Transform(Math.Abs(TMnt(DBTOTAL) - TMnt(CRTOTAL)), Amount)
					St = St & Space(1)
					St = St & Space(Len(Amount) - 1) & "-"
				End If
				St = St & Space(1)
				St = St & plbs.Transform(Math.Abs(TMnt(DBTOTAL) - TMnt(CRTOTAL)), Amount) & IIf(TMnt(DBTOTAL) - TMnt(CRTOTAL) > 0, "db", "cr")
				plbs.PrintLine(Handle, St)
				plbs.Crow = plbs.Crow + 1
				plbs.PrintLine(Handle, HLn(4))
				plbs.Crow = plbs.Crow + 1
				St = Space(6)
				St = St & Space(PWidth(2)) & Space(1)
				St = St & Space(PWidth(1)) & Space(1)
				St = St & plbs.Transform(Math.Max(TMnt(DBTOTAL), TMnt(CRTOTAL)), Amount) & Space(1)
				St = St & plbs.Transform(Math.Max(TMnt(DBTOTAL), TMnt(CRTOTAL)), Amount) & Space(1)
				St = St & plbs.Transform(Math.Abs(TMnt(DBTOTAL) - TMnt(CRTOTAL)), Amount) & IIf(TMnt(DBTOTAL) - TMnt(CRTOTAL) > 0, "db", "cr")
				plbs.PrintLine(Handle, St)
				plbs.Crow = plbs.Crow + 1
				plbs.PrintLine(Handle, HLn(4))
				plbs.Crow = plbs.Crow + 1
			End If
			If CArr(4) Then
				plbs.PrintLine(Handle, " ")
				plbs.PrintLine(Handle, plbs.DOSPAGEBREAK)
				plbs.Crow = 1
			End If
			If CsFlag = 2 And CsArr.Length > 0 Then
				CsSrNo = HLn(1)
				HLedgComp(Handle, HFlag, HLn, CArr, Dt, ChBlock, TMnt, SrNo, CsArr, PWidth)
				HLn(1) = CsSrNo
			End If
		End While
		DisposeCmd(Cmd1, Dr1, Nothing)
		Return True
	End Function
End Class
End Namespace
