' Saves one goods line of a purchase or sales invoice from the goods entry panel to the database,
' creating the invoice master row first if it does not exist yet. The click handler checks the
' entry, writes or overwrites a GGOODDET detail row linked to the master through SLINK, and then
' applies the stock effect. That effect is either a direct quantity update, a unit conversion, a
' formula split across component goods, or per-size updates for garments. It relies on form state
' shared with other members: PSTabID, InsertFlag, GDetTabID, GoodsID, GModifyFlag and the setup
' arrays. It finishes by refreshing the grid and either returning to the invoice or resetting the
' panel for the next line.
Imports System.Data.OleDb
Imports System.Windows.Forms.DataGridViewCellStyle
Imports myTools.imsTools
Imports mySWTOOL

Namespace ValriLio
Partial Public Class GPurcSale
    Inherits System.Windows.Forms.Form

    ' ************************************* SAVE GOODS 
    Private Sub BTNGSAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGSave.Click
        ' Holds the purchase unit string taken from the goods master when a purchase quantity is
        ' converted into sub-units.
        Dim temp As String = ""
        ' Stock method stored in STKFORM: 0 is a plain quantity, 1 is a unit conversion and 2 is a
        ' quantity formula. It starts at 0 for a new line and is read back from the saved row when
        ' a line is modified.
        Dim Type As Integer
        ' ** Trad Acc ID Of Goods
        Try
            ' The last HelpValues element carries the selected account id. If nothing was picked
            ' the exception is swallowed and TradAccId keeps its previous value.
            TradAccId = TxtTradAcNm.HelpValues(TxtTradAcNm.HelpValues.Length - 1)
        Catch
        End Try
        ' ** Agent
        If TxtAgentNm.Text.Trim <> "" Then
            ' The agent id is the last HelpValues element of the agent picker, as with the trading
            ' account.
            AgentID = TxtAgentNm.HelpValues(TxtAgentNm.HelpValues.Length - 1)
        Else
            ' A blank agent name is saved as agent 0.
            AgentID = 0
        End If
        ' Errors anywhere in the save are shown by the final Catch. Validation failures use Exit
        ' Try, so the grid-dependent CboAPRate line at the end still runs; paths that use Exit Sub
        ' skip it.
        Try
            ' Called first, ahead of the master insert and the field checks, so every amount
            ' written below is read after it has run.
            CalcTotGoodsAmt()
            ' The master row is created only once per invoice, when there is no master id yet and
            ' InsertFlag is still False. It happens before the line checks, so the master exists
            ' even if a check below stops the save.
            If PSTabID = 0 Then ' Master Insert.
                If Not InsertFlag Then
                    ' Reserves the next SRNO and inserts a skeleton row. The date, accounts and
                    ' names are filled by a separate UPDATE keyed on that SRNO.
                    PSTabID = GetNextId(structY.Con, PSTbName)
                    DBQuery(structY.Con, "INSERT INTO " & PSTbName & " (SRNO,STATUS,ENTFLAG,ALINK,BILL) VALUES (" & PSTabID & "," & NOCLR & "," & EntType & ",0,'" & TxtBILL.Text.Trim.Replace("'", "''") & "')", True, True, " SRNO=" & PSTabID)
                    ' Insert On Basis Of SRNO And Mast No.(Like Unnti Key )
                    DBQuery(structY.Con, "UPDATE " & PSTbName & " SET [DATE] = '" & DtDATE.SetDateInSaveFormat & "',[TRADACC] = " & TradAccId & ",[PARTY] = " & PartyID & ",[TRADENM] = '" & TxtTradAcNm.Text.Replace("'", "''") & "',[PARTYNM] = '" & TxtPartyNm.Text.Replace("'", "''") & "' WHERE [SRNO] = " & PSTabID)
                    ' The second-to-last HelpValues element is the transaction type. If the picker
                    ' holds fewer values, the update is skipped and the master keeps no TRADETYPE.
                    Try
                        ' ** Trading Account Transaction Type  
                        DBQuery(structY.Con, "UPDATE " & PSTbName & " SET TRADETYPE = " & TxtTradAcNm.HelpValues(TxtTradAcNm.HelpValues.Length - 2) & " WHERE SRNO = " & PSTabID)
                    Catch
                    End Try
                    ' Blocks a second master insert for the same invoice on later saves.
                    InsertFlag = True
                End If
            End If
            ' Group is mandatory only in garment mode.
            If TxtGroup.Text.Trim = "" And GarmFlag Then
                MsgBox("PLEASE SELECT GROUP NAME FROM THE LIST !", MsgBoxStyle.Information)
                TxtGroup.Focus()
                Exit Try
            End If
            ' Goods name is required only when its box is shown, since hidden-name modes fall back
            ' to the rate-based lookup below.
            If TxtGoodsNm.Text.Trim = "" And TxtGoodsNm.Visible Then
                MsgBox("PLEASE SELECT GOODS/ITEM NAME FROM THE LIST !", MsgBoxStyle.Information)
                TxtGoodsNm.Focus()
                Exit Try
            End If
            ' Quantity must be non-zero in every mode. The value and rate checks depend on which
            ' of RdValue or RdRate is selected, and a free item may have a zero rate.
            If TxtQTY.Value = 0 Then
                MsgBox("PLEASE ENTER QUANTITY OF GOODS !", MsgBoxStyle.Information, "ERROR")
                TxtQTY.Focus()
                Exit Try
            End If
            ' In value mode the total is typed in directly, so a zero total is rejected.
            If TxtGTOTAL.Value = 0 And RdValue.Checked Then
                MsgBox("PLEASE ENTER VALUE OF GOODS !", MsgBoxStyle.Information, "ERROR")
                TxtGTOTAL.Focus()
                Exit Try
            End If
            ' In rate mode a zero rate is allowed only when the Free box is ticked.
            If TxtRATE.Value = 0 And RdRate.Checked And Not ChkFree.Checked Then
                MsgBox("PLEASE ENTER RATE OF GOODS !", MsgBoxStyle.Information, "ERROR")
                TxtRATE.Focus()
                Exit Try
            End If
            ' Any error in the goods lookup is swallowed, leaving GoodsID as it was.
            Try
                ' *** Search Goods in GoodsMaster table if not availble then insert it on fly
                If Not GdNameFlag Then
                    ' Without a chosen goods name, the goods is found by a name built from the GST
                    ' rate. For example, a rate of 18 looks up NAME 'GOODS @18%'.
                    GoodsID = GetValue(structC.Con, "SELECT SRNO FROM GGOODS WHERE NAME='GOODS @" & TxtGSTRt.Value & "%'")
                    ' No match ends the save without writing a detail row. On Yes the goods form
                    ' is opened and pre-filled with the typed name and rate, so the user must save
                    ' again afterwards.
                    If GoodsID = 0 Then
                        If MsgBox("'" & TxtGoodsNm.Text & "' IS NOT AVAILABLE IN GOODS MASTER !" & ControlChars.CrLf & ControlChars.CrLf & "DO YOU WISH TO ADD NEW GOODS ITEM '" & TxtGoodsNm.Text & "' ?", MsgBoxStyle.YesNo, "ERROR") = MsgBoxResult.Yes Then
                            btnAddGoods_Click(sender, e)
                            GGoods.TxtName.Text = TxtGoodsNm.Text
                            GGoods.txtRate1.Text = TxtGSTRt.Text
                        Else
                            TxtGSTRt.Focus()
                        End If
                        Exit Sub
                    Else
                        ' On a match the displayed name is replaced by the master's name before
                        ' continuing.
                        TxtGoodsNm.Text = GetValue(structC.Con, "SELECT NAME FROM GGOODS WHERE SRNO=" & GoodsID)
                        TxtGSTRt.Focus()
                    End If
                End If
            Catch exp As Exception
            End Try
            ' *** Check Balance Qty Goods Minimum Qty Defined
            Try
                ' Only warns and never blocks. xOldGoodQty is added back so a modified line is not
                ' counted twice. With balance 10, old quantity 3, new quantity 9 and minimum 5,
                ' the result is 10 + 3 - 9 = 4, which is below 5, so the alert appears.
                If OptionFlag = OPTSALES Then ' Only Sales Case
                    Dim Min As Integer = GetValue(structC.Con, "SELECT MinStock FROM GGOODS WHERE SRNO = " & GoodsID)
                    If Min > 0 Then
                        Dim StkBal As Integer = GetValue(structY.Con, "SELECT CURBALQTY FROM GSUBGOODS WHERE SRNO = " & GoodsID)
                        If StkBal + xOldGoodQty - TxtQTY.Value < Min Then
                            MsgBox("STOCK BALANCE ALERT : " & StkBal & ControlChars.CrLf & "EXCEEDING MINIMUM BALANCE REQUIRED : " & Min, MsgBoxStyle.Information)
                        End If
                    End If
                End If
            Catch
            End Try
            ' Batch checks apply only when batch mode is on in setup and the entry is not a
            ' garment.
            Try
                If Not GarmFlag And GstTool.GSetupArr(GstTool.GMEDBATCH) = "Y" Then
                    ' When selling from a batch, an empty batch only asks for confirmation. A
                    ' chosen batch must cover the quantity.
                    If MedBSaleFlag Then
                        If TxtMedBatch.Text.Trim = "" Then
                            If MsgBox(GstTool.GSetupArr(GstTool.GTILEBEL1) & " is not selected from the list !" & ControlChars.CrLf & "Still want to save record ?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                                TxtMedBatch.Focus()
                                Exit Sub
                            End If
                        Else
                            ' The line's previous quantity is credited back when modifying. With
                            ' BatchBalQty 5, xOldQty 2 and quantity 8, 7 < 8, so the save stops.
                            If BatchBalQty + xOldQty < TxtQTY.Value Then
                                MsgBox("Balance is not available !", MsgBoxStyle.Information)
                                TxtQTY.Focus()
                                Exit Sub
                            End If
                        End If
                    Else
                        ' *** Check For Medicine Batch Already Available Or Not ? If Available Then Ask For More Srtucture Added Thru.
                        If TxtCh2.Text.Trim <> "" Then
                            ' On entry of a new batch number, counts other rows of the same goods
                            ' that still have balance under that number. In modify mode the row
                            ' itself is excluded so it does not match itself.
                            If Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GGOODDET WHERE BQTY>0 AND GOODS=" & GoodsID & " AND BALNO='" & TxtCh2.Text.Trim.Replace("'", "''") & "'" & IIf(GModifyFlag, " AND SRNO <> " & GDetTabID, ""), True)) > 0 Then
                                ' DefaultButton2 makes No the default, so pressing Enter cancels a
                                ' duplicate batch.
                                If MsgBox("'" & TxtCh2.Text & "' " & GstTool.GSetupArr(GstTool.GTILEBEL1) & " is already available !" & ControlChars.CrLf & ControlChars.CrLf & "Do you wish to add duplicate " & GstTool.GSetupArr(GstTool.GTILEBEL1) & " ?", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
                                    TxtCh2.Focus()
                                    Exit Sub
                                End If
                            End If
                        End If
                    End If
                End If
            Catch
            End Try
            ' *** Check For Gardment Qty Available Perticular Size Or Not Only For Sale Case
            If GarmFlag And GType = Transactions.G_OUT Then
                ' Collects one line per size whose stock would go negative, and shows them
                ' together in a single prompt.
                Dim temp1 As String = ""
                ' Eleven zeroed slots, with index 0 unused so that SizeQty(n) lines up with column
                ' GQn. For a new line the zeros mean nothing is credited back.
                Dim SizeQty() As Double = New Double(10) {}
                Try
                    ' When modifying, the row's saved size quantities are credited back, so
                    ' re-saving an unchanged line never warns about its own stock.
                    If GModifyFlag Then
                        structY.Cmd = New OleDbCommand("SELECT * FROM GGOODDET WHERE SRNO= " & GDetTabID, structY.Con)
                        structY.Dr = structY.Cmd.ExecuteReader
                        ' Read is called before HasRows is checked. If the row is missing, the
                        ' array stays zeroed.
                        structY.Dr.Read()
                        If structY.Dr.HasRows Then
                            SizeQty = New Double() {0, structY.Dr.Item("GQ1"), structY.Dr.Item("GQ2"), structY.Dr.Item("GQ3"), structY.Dr.Item("GQ4"), structY.Dr.Item("GQ5"), structY.Dr.Item("GQ6"), structY.Dr.Item("GQ7"), structY.Dr.Item("GQ8"), structY.Dr.Item("GQ9"), structY.Dr.Item("GQ10")}
                        End If
                        ' The shared command and reader are released in both the normal and the
                        ' error path, because structY holds them for other callers.
                        DisposeCmd(structY.Cmd, structY.Dr, Nothing)
                    End If
                Catch
                    ' If reading fails, the sizes are treated as having no previous quantity.
                    DisposeCmd(structY.Cmd, structY.Dr, Nothing)
                End Try
                ' Example: a label showing 4 in stock, 2 previously saved and 7 entered gives 4 +
                ' 2 - 7 = -1, so this size is reported.
                If Val(LblStkQ1.Text) + SizeQty(1) - TxtQ1.Value < 0 Then temp1 &= "Balance Stock for '" & LblGQ1.Text & "' is " & LblStkQ1.Text & "but entered quantity is " & TxtQ1.Value & ControlChars.CrLf
                If Val(LblStkQ2.Text) + SizeQty(2) - TxtQ2.Value < 0 Then temp1 &= "Balance Stock for '" & LblGQ2.Text & "' is " & LblStkQ2.Text & "but entered quantity is " & TxtQ2.Value & ControlChars.CrLf
                If Val(LblStkQ3.Text) + SizeQty(3) - TxtQ3.Value < 0 Then temp1 &= "Balance Stock for '" & LblGQ3.Text & "' is " & LblStkQ3.Text & "but entered quantity is " & TxtQ3.Value & ControlChars.CrLf
                If Val(LblStkQ4.Text) + SizeQty(4) - TxtQ4.Value < 0 Then temp1 &= "Balance Stock for '" & LblGQ4.Text & "' is " & LblStkQ4.Text & "but entered quantity is " & TxtQ4.Value & ControlChars.CrLf
                If Val(LblStkQ5.Text) + SizeQty(5) - TxtQ5.Value < 0 Then temp1 &= "Balance Stock for '" & LblGQ5.Text & "' is " & LblStkQ5.Text & "but entered quantity is " & TxtQ5.Value & ControlChars.CrLf
                If Val(LblStkQ6.Text) + SizeQty(6) - TxtQ6.Value < 0 Then temp1 &= "Balance Stock for '" & LblGQ6.Text & "' is " & LblStkQ6.Text & "but entered quantity is " & TxtQ6.Value & ControlChars.CrLf
                If Val(LblStkQ7.Text) + SizeQty(7) - TxtQ7.Value < 0 Then temp1 &= "Balance Stock for '" & LblGQ7.Text & "' is " & LblStkQ7.Text & "but entered quantity is " & TxtQ7.Value & ControlChars.CrLf
                If Val(LblStkQ8.Text) + SizeQty(8) - TxtQ8.Value < 0 Then temp1 &= "Balance Stock for '" & LblGQ8.Text & "' is " & LblStkQ8.Text & "but entered quantity is " & TxtQ8.Value & ControlChars.CrLf
                If Val(LblStkQ9.Text) + SizeQty(9) - TxtQ9.Value < 0 Then temp1 &= "Balance Stock for '" & LblGQ9.Text & "' is " & LblStkQ9.Text & "but entered quantity is " & TxtQ9.Value & ControlChars.CrLf
                If Val(LblStkQ10.Text) + SizeQty(10) - TxtQ10.Value < 0 Then temp1 &= "Balance Stock for '" & LblGQ10.Text & "' is " & LblStkQ10.Text & "but entered quantity is " & TxtQ10.Value & ControlChars.CrLf
                If temp1.Trim <> "" Then
                    ' The user can still choose to save with negative size stock; No ends the save
                    ' before any detail row is written.
                    If MsgBox(temp1 & ControlChars.CrLf & ControlChars.CrLf & "Do you wish to continue ?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
                End If
            End If
            ' A new line gets a fresh detail row linked to the master through SLINK. All other
            ' columns are filled by the UPDATEs that follow.
            If Not GModifyFlag Then
                ' The id is reserved and inserted here, so later steps can address the row by
                ' GDetTabID.
                GDetTabID = GetNextId(structY.Con, "GGOODDET")
                DBQuery(structY.Con, "INSERT INTO GGOODDET (SRNO,FLAG,TYPE,SLINK) VALUES (" & GDetTabID & "," & GFlag & "," & GType & "," & PSTabID & ")", True, True, " SRNO=" & GDetTabID)
            Else
                ' Runs on the existing row before any of its values are overwritten, while it
                ' still holds the old quantities.
                GoodsReverseEff(GDetTabID, False)
                ' The stored stock method decides below whether the unit or formula step runs
                ' again on modification.
                Type = GetValue(structY.Con, "SELECT STKFORM FROM GGOODDET WHERE SRNO = " & GDetTabID)
            End If
            ' ** Goods Tran Main
            DBQuery(structY.Con, "UPDATE GGOODDET SET [DATE] = '" & DtDATE.SetDateInSaveFormat & "',[REFNO] = '" & TxtBILL.Text.Trim.Replace("'", "''") & "',[PARTY] = " & PartyID & ",[AGENT] = " & AgentID & ",[GOODS] = " & GoodsID & ",[GNAME] = '" & TxtGoodsNm.Text.Replace("'", "''") & "',[GCODE] = '" & GetValue(structC.Con, "SELECT [GCODE] FROM GGOODS WHERE SRNO = " & GoodsID, True) & "'," & "[UNITSTR] = '" & GetValue(structC.Con, "SELECT [UTYPESTR] FROM GGOODS WHERE SRNO = " & GoodsID, True) & "',[GSTRATE] = " & TxtGSTRt.Value & "," & "[PARTYNM] = '" & TxtPartyNm.Text.Replace("'", "''") & "',[QTY] = " & TxtQTY.Value & ",[RATE] = " & TxtRATE.Value & ",GTOT1 = " & TxtGTOTAL.Value & "," & "[GDISC] = " & TxtGDISC.Value & ",[DISCAMT] = " & TxtDiscAmt.Value & ",GTAXABLE = " & TxtGAMOUNT.Value & ",TAXES = " & CboTAXES1.SelectedIndex + 1 & ",TAXESTR = '" & CboTAXES1.Text.Replace("'", "''") & "'," & "CGSTRT = " & TxtCGSTRate.Value & ",SGSTRT = " & TxtSGSTRate.Value & ",IGSTRT = " & TxtIGSTRate.Value & ",CESSRT = " & TxtCessRate.Value & "," & "CGST = " & TxtCGSTAmt.Value & ",SGST = " & TxtSGSTAmt.Value & ",IGST = " & TxtIGSTAmt.Value & ",CESS = " & TxtCessAmt.Value & "," & "RATEWOTAX = " & TxtIntrTaxRt1.Value & ",GROSSWOTAX = " & TxtIntrTaxAmt1.Value & ",AMTWITHTAX = " & TxtAmtTax1.Value & "" & " WHERE [SRNO] = " & GDetTabID, True)
            ' ** Remark
            DBQuery(structY.Con, "UPDATE GGOODDET SET REMARK = '" & txtGRemark.Text.Trim.Replace("'", "''") & IIf(txtGRemark1.Text.Trim <> "", ControlChars.CrLf & txtGRemark1.Text.Trim.Replace("'", "''"), "") & "' WHERE SRNO = " & GDetTabID)
            ' Records whether the line was entered by value (V) or by rate (R).
            DBQuery(structY.Con, "UPDATE GGOODDET SET ROPT = '" & IIf(RdValue.Checked, "V", "R") & "' WHERE SRNO = " & GDetTabID)
            If OptionFlag = OPTSALES Then
                ' Goods BTYPE 2, 3 and 4 route the taxable amount into the exempt, nil-rated or
                ' non-GST column; any other type zeroes all three.
                Select Case GetValue(structC.Con, "SELECT BTYPE FROM GGOODS WHERE SRNO = " & GoodsID)
                    Case 2
                        DBQuery(structY.Con, "UPDATE GGOODDET SET TEXEMP = " & TxtGAMOUNT.Value & " WHERE [SRNO] = " & GDetTabID)
                    Case 3
                        DBQuery(structY.Con, "UPDATE GGOODDET SET TNILRT = " & TxtGAMOUNT.Value & " WHERE [SRNO] = " & GDetTabID)
                    Case 4
                        DBQuery(structY.Con, "UPDATE GGOODDET SET TNONGST = " & TxtGAMOUNT.Value & " WHERE [SRNO] = " & GDetTabID)
                    Case Else
                        DBQuery(structY.Con, "UPDATE GGOODDET SET TEXEMP = 0,TNILRT = 0,TNONGST = 0 WHERE [SRNO] = " & GDetTabID)
                End Select
            ElseIf OptionFlag = OPTPURCHASE Or ((RdPurcInv.Checked Or RdExpenditure.Checked) And (OptionFlag = OPTDEBITNOTE Or OptionFlag = OPTCREDITNOTE)) Then
                ' A TAXCRAPLI of 1 in the goods master zeroes the tax credit columns. Any other
                ' value copies the line's IGST, SGST, CGST and cess amounts into them.
                If GetValue(structC.Con, "SELECT TAXCRAPLI FROM GGOODS WHERE SRNO = " & GoodsID, True) = 1 Then
                    DBQuery(structY.Con, "UPDATE GGOODDET SET TICLAIM = 0,TSCLAIM = 0,TCCLAIM = 0,TCSCLAIM = 0 WHERE [SRNO] = " & GDetTabID)
                Else
                    DBQuery(structY.Con, "UPDATE GGOODDET SET TICLAIM = " & TxtIGSTAmt.Value & ",TSCLAIM = " & TxtSGSTAmt.Value & ",TCCLAIM = " & TxtCGSTAmt.Value & ",TCSCLAIM = " & TxtCessAmt.Value & " WHERE [SRNO] = " & GDetTabID)
                End If
            End If
            '' *** Batch And Invoice No.
            DBQuery(structY.Con, "UPDATE GGOODDET SET BALNO = '" & TxtCh2.Text.Trim.Replace("'", "''") & "', DESNO = '" & TxtCh3.Text.Trim.Replace("'", "''") & "' WHERE [SRNO] = " & GDetTabID)
            ' The optional columns below are written in order, and a later write to the same
            ' column replaces an earlier one.
            Try
                ' ** Delivery Date
                If GstTool.GSetupArr(GstTool.GLBL2DATE) = "Y" Then
                    ' Replaces the DESNO written just above with the delivery date, or with an
                    ' empty string for a blank date.
                    DBQuery(structY.Con, "UPDATE GGOODDET SET DESNO = '" & IIf(DtDATECol.IsBlankDate("", False), "", DtDATECol.Text.Trim) & "' WHERE [SRNO] = " & GDetTabID)
                End If
                If Not GarmFlag And GstTool.GSetupArr(GstTool.GMEDBATCH) = "Y" Then
                    ' Free quantity is stored only in batch mode.
                    DBQuery(structY.Con, "UPDATE GGOODDET SET FREEQTY = " & txtFreeQ.Value & " WHERE [SRNO] = " & GDetTabID)
                    If MedBSaleFlag Then
                        If BatchId > 0 Then
                            ' A sale from a batch links this row to the purchase row through
                            ' BATCHID and stores that batch's number in place of TxtCh2.
                            DBQuery(structY.Con, "UPDATE GGOODDET SET BATCHID=" & BatchId & ",BALNO='" & TxtMedBatch.Text.Trim.Replace("'", "''") & "' WHERE SRNO=" & GDetTabID) ' Save Purchase Batch Id In Cur. Slipt
                            ' Reduces the purchase batch row's remaining quantity by this sale's
                            ' quantity.
                            DBQuery(structY.Con, "UPDATE GGOODDET SET BQTY=BQTY-" & TxtQTY.Value & " WHERE SRNO=" & BatchId) ' Minus Qty From Main Stock TAB In Batch Entry If Sale Case
                        End If
                    Else
                        ' For a purchase batch row, the remaining quantity is its own quantity
                        ' minus all sales linked to it. Example: 100 bought with 30 already sold
                        ' against it leaves BQTY 70.
                        Dim BalQty As Double = TxtQTY.Value - Val(GetValue(structY.Con, "SELECT SUM(QTY) FROM GGOODDET WHERE BATCHID=" & GDetTabID))
                        DBQuery(structY.Con, "UPDATE GGOODDET SET BQTY=" & BalQty & " WHERE SRNO=" & GDetTabID)
                    End If
                End If
            Catch
            End Try
            ' For logistic setup values 2 and 3, BALNO is overwritten once more with the combo
            ' text.
            If Logisticflag And (GstTool.GSetupArr(GstTool.GLOGISTIC) = 2 Or GstTool.GSetupArr(GstTool.GLOGISTIC) = 3) Then DBQuery(structY.Con, "UPDATE GGOODDET SET BALNO = '" & CboExRtType.Text.Trim.Replace("'", "''") & "' WHERE [SRNO] = " & GDetTabID)

            ' *** Get Group Id
            If TxtGroup.Text.Trim <> "" Then DBQuery(structY.Con, "UPDATE GGOODDET SET GGROUP= " & TxtGroup.HelpValues(TxtGroup.HelpValues.Length - 1) & " WHERE SRNO=" & GDetTabID) Else DBQuery(structY.Con, "UPDATE GGOODDET SET GGROUP= 0 WHERE SRNO=" & GDetTabID)
            ' *** Tax On Exempted Item
            If OptionFlag = OPTSALES Then
                ' Repeats the same BTYPE classification as above with the same values.
                Select Case GetValue(structC.Con, "SELECT BTYPE FROM GGOODS WHERE SRNO = " & GoodsID)
                    Case 2
                        DBQuery(structY.Con, "UPDATE GGOODDET SET TEXEMP = " & TxtGAMOUNT.Value & " WHERE [SRNO] = " & GDetTabID)
                    Case 3
                        DBQuery(structY.Con, "UPDATE GGOODDET SET TNILRT = " & TxtGAMOUNT.Value & " WHERE [SRNO] = " & GDetTabID)
                    Case 4
                        DBQuery(structY.Con, "UPDATE GGOODDET SET TNONGST = " & TxtGAMOUNT.Value & " WHERE [SRNO] = " & GDetTabID)
                    Case Else
                        DBQuery(structY.Con, "UPDATE GGOODDET SET TEXEMP = 0,TNILRT = 0,TNONGST = 0 WHERE [SRNO] = " & GDetTabID)
                End Select
            ElseIf OptionFlag = OPTPURCHASE Or ((RdPurcInv.Checked Or RdExpenditure.Checked) And (OptionFlag = OPTDEBITNOTE Or OptionFlag = OPTCREDITNOTE)) Then
                ' *** Added Input Tax Credit 20/01/2011
                DBQuery(structY.Con, "UPDATE GGOODDET SET ITCVAL = " & CboITC.SelectedIndex + 1 & " WHERE [SRNO] = " & GDetTabID)
                ' Copies the tax credit amounts again, now only for goods whose TAXCRAPLI is not
                ' 1.
                If GetValue(structC.Con, "SELECT TAXCRAPLI FROM GGOODS WHERE SRNO = " & GoodsID, True) <> 1 Then DBQuery(structY.Con, "UPDATE GGOODDET SET TICLAIM = " & TxtIGSTAmt.Value & ",TSCLAIM = " & TxtSGSTAmt.Value & ",TCCLAIM = " & TxtCGSTAmt.Value & ",TCSCLAIM = " & TxtCessAmt.Value & " WHERE [SRNO] = " & GDetTabID)
            End If
            ' Temp Measures For MaterFrame
            DBQuery(structY.Con, "UPDATE GGOODDET SET PERQ = " & TxtPerQty.Value & ", SIZE1 = " & TxtSize1.Value & ", SIZE2 = " & TxtSize2.Value & ", SIZE3 = " & TxtSize3.Value & " WHERE [SRNO] = " & GDetTabID)
            ' The combo index is saved as is, counting from 0, unlike TAXES, which is saved as
            ' index + 1.
            DBQuery(structY.Con, "UPDATE GGOODDET SET RNDTYPE = " & CboGRndOffVal.SelectedIndex & " WHERE [SRNO] = " & GDetTabID)
            ' ** Other Charges On Commercial Invoice
            DBQuery(structY.Con, "UPDATE GGOODDET SET CDUTY = " & TxtTotDuty.Value & " WHERE [SRNO] = " & GDetTabID)
            ' Saved on every line regardless of mode.
            DBQuery(structY.Con, "UPDATE GGOODDET SET JGRATE = " & TxtJGRate.Value & " WHERE [SRNO] = " & GDetTabID)
            ' Keeps a second copy of the tax amounts in the ID columns.
            DBQuery(structY.Con, "UPDATE GGOODDET SET IDSGST = " & TxtSGSTAmt.Value & ",IDCGST = " & TxtCGSTAmt.Value & ",IDIGST = " & TxtIGSTAmt.Value & ",IDCESS = " & TxtCessAmt.Value & " WHERE [SRNO] = " & GDetTabID)
            ' Added Temp 07/11/2011
            DBQuery(structY.Con, "UPDATE GGOODDET SET IRATEWOTAX = " & TxtIntrTaxRt1.Value & ",IGROSSWOTAX = " & TxtIntrTaxAmt1.Value & ",IAMTWITHTAX = " & TxtAmtTax1.Value & " WHERE [SRNO] = " & GDetTabID)
            'Temp Added
            If JobExpFlag Then
                ' With JobExpFlag only the amount is stored, and OTHCHRGRT is left untouched.
                DBQuery(structY.Con, "UPDATE GGOODDET SET OTHCHRGVL = " & TxtJEPAmt.Value & " WHERE SRNO = " & GDetTabID)
            Else
                ' Otherwise both the other-charge rate and the amount are saved.
                DBQuery(structY.Con, "UPDATE GGOODDET SET OTHCHRGRT = " & TxtGOthChrgRt.Value & ",OTHCHRGVL = " & TxtGOthChrgVl.Value & " WHERE SRNO = " & GDetTabID)
            End If
            If GarmFlag Then
                ' Garment lines store the ten size quantities and the MRP and discount figures.
                DBQuery(structY.Con, "UPDATE GGOODDET SET GQ1 = " & TxtQ1.Value & ",GQ2 = " & TxtQ2.Value & ",GQ3 = " & TxtQ3.Value & ",GQ4 = " & TxtQ4.Value & ",GQ5 = " & TxtQ5.Value & ",GQ6 = " & TxtQ6.Value & ",GQ7 = " & TxtQ7.Value & ",GQ8 = " & TxtQ8.Value & ",GQ9 = " & TxtQ9.Value & ",GQ10= " & TxtQ10.Value & ",GMRP = " & TxtMRP.Value & ",GDISRT= " & TxtQMRPDiscRt.Value & ",GNETMRP = " & TxtNetMRP.Value & " WHERE SRNO=" & GDetTabID)
            ElseIf GstTool.GSetupArr(GstTool.GQTYDEDUCT) = "Y" Or GdMFactorFlag Then ' Qty Deduct , M/F Active
                ' In quantity-deduct or factor mode, the GMRP, GDISRT and GNETMRP columns hold the
                ' deduction quantity, rate and value.
                DBQuery(structY.Con, "UPDATE GGOODDET SET GMRP = " & TxtQty1.Value & ",GDISRT= " & TxtDedRt1.Value & ",GNETMRP = " & TxtDedVal1.Value & " WHERE SRNO=" & GDetTabID)
            ElseIf GstTool.GSetupArr(GstTool.GTAXINV2) = 16 Or GstTool.GSetupArr(GstTool.GTAXINV2) = 17 Or GstTool.GSetupArr(GstTool.GTAXINV2) = 38 Then
                ' For these invoice setup values only the MRP from TxtMRP1 is saved.
                DBQuery(structY.Con, "UPDATE GGOODDET SET GMRP = " & TxtMRP1.Value & " WHERE SRNO=" & GDetTabID)
            End If
            If Not GarmFlag Then
                ' *** Multi Column Free Text
                DBQuery(structY.Con, "UPDATE GGOODDET SET GTEXT1 = '" & TxtGText1.Text.Trim.Replace("'", "''") & "',GTEXT2 = '" & TxtGText2.Text.Trim.Replace("'", "''") & "',GTEXT3 = '" & TxtGText3.Text.Trim.Replace("'", "''") & "',GTEXT4 = '" & TxtGText4.Text.Trim.Replace("'", "''") & "',GTEXT5 = '" & TxtGText5.Text.Trim.Replace("'", "''") & "',GTEXT6 = '" & TxtGText6.Text.Trim.Replace("'", "''") & "',GTEXT7 = '" & TxtGText7.Text.Trim.Replace("'", "''") & "',GTEXT8 = '" & TxtGText8.Text.Trim.Replace("'", "''") & "',GNUMBER1 = " & TxtGNum1.Value & ",GNUMBER2 = " & TxtGNum2.Value & ",GNUMBER3 = " & TxtGNum3.Value & ",GNUMBER4 = " & TxtGNum4.Value & ",GDATE1 = '" & DtGDate1.SetDateInSaveFormat & "',GDATE2= '" & DtGDate2.SetDateInSaveFormat & "' WHERE SRNO=" & GDetTabID)
                ' *** Temp Used For Checcklist 26
                If PnlCS26det.Visible Then
                    ' The panel fields overwrite GDATE1 and GTEXT1 or GDATE2, which the free-text
                    ' update just above had written.
                    If GstTool.GSetupArr(GstTool.GTAXINV2) = 38 Then
                        DBQuery(structY.Con, "UPDATE GGOODDET SET GDATE1='" & DtGDate1cs26.SetDateInSaveFormat & "', GTEXT1='" & TxtGText1cs27.Text.Trim.Replace("'", "''") & "' WHERE SRNO=" & GDetTabID)
                    Else
                        DBQuery(structY.Con, "UPDATE GGOODDET SET GDATE1 = '" & DtGDate1cs26.SetDateInSaveFormat & "',GDATE2= '" & DtGDate2cs26.SetDateInSaveFormat & "' WHERE SRNO=" & GDetTabID)
                    End If
                End If
            End If
            ' *** Set Extra Rate 26/02/07 For Report Margin Between P/S Rate.
            If OptionFlag = OPTSALES Then DBQuery(structY.Con, "UPDATE GGOODDET SET PRATE = " & TxtPRate.Value & ",PVAL = " & LblTotPurAmt.Value & ",PROFITLS = " & TxtTotProfLs.Value & " WHERE SRNO = " & GDetTabID)

            ' *** Copy Rate To Goods Master If Specified In Setup
            If GstTool.GSetupArr(GstTool.GPARTYGDS) = "Y" And GstTool.GSetupArr(GstTool.GUPDTRTTOPARTY) = "Y" Then DBQuery(structC.Con, "UPDATE GPGOODS SET " & IIf(OptionFlag = OPTSALES, "SRATE", "PRATE") & " = " & TxtRATE.Value & " WHERE PLINK = " & PartyID & " AND GLINK = " & GoodsID)
            ' *** Save Free Option
            DBQuery(structY.Con, "UPDATE GGOODDET SET FREERT = '" & IIf(ChkFree.Checked, "Y", "N") & "' WHERE SRNO=" & GDetTabID)
            ' ** Sales Department Commission Details Save
            If SetupArr(SINVGDCOMM) = "Y" And OptionFlag = OPTSALES Then SaveGdCommDetail()
            ' *** Save Lot No. Qty. Check Setup
            If GstTool.GSetupArr(GstTool.GQTYLOTDET) = "Y" And (OptionFlag = OPTPURCHASE Or OptionFlag = OPTSALES) Then SaveLotDetail()
            ' SubUnit becomes non-zero once a unit conversion or a formula has posted the stock,
            ' which suppresses the plain stock update below.
            Dim SubUnit As Integer = 0
            ' The conversion flag is saved with the row even when no conversion takes place.
            Dim ConvertSale As String = "N"

            ' *** Formula selected for stock
            If Not GModifyFlag Or Type > 0 Then ' Formula will not be consider for modification case
                ' The formula step runs for new lines, and for modified lines only if they were
                ' saved with a method (Type > 0). It applies only to non-garment entries of
                ' EntType 1.
                Try
                    If Not GarmFlag And EntType = 1 Then
                        If GstTool.GSetupArr(GstTool.GQTYFORMULA) = "Y" Then
                            ' A modified line uses the conversion flag saved on its own row, so
                            ' later changes in the goods master do not alter how it is re-posted.
                            If GModifyFlag Then ConvertSale = GetValue(structY.Con, "SELECT CONVSALE FROM GGOODDET WHERE SRNO = " & GDetTabID) Else ConvertSale = GetValue(structC.Con, "SELECT CONVSALE FROM GGOODS WHERE SRNO = " & GoodsID)
                            ' Conversion applies on the sales side when CONVSALE is Y and on the
                            ' purchase side otherwise.
                            If OptionFlag = IIf(ConvertSale = "Y", OPTSALES, OPTPURCHASE) Then
                                If GetValue(structC.Con, "SELECT DIFPUUQC FROM GGOODS WHERE SRNO = " & GoodsID) = "Y" Then
                                    ' A zero conversion quantity skips the conversion, which
                                    ' avoids dividing by zero.
                                    If txtSalQty.Value > 0 Then
                                        If ConvertSale = "Y" Then
                                            ' Sales conversion divides the quantity. Example: 10 /
                                            ' 4 = 2.5, rounded to the quantity box's decimal
                                            ' places.
                                            UpDtGGOODMast(GoodsID, Math.Round(TxtQTY.Value / txtSalQty.Value, TxtQTY.DecimalsPlaces), Transactions.ADDITION, GType, Nothing)
                                        Else
                                            ' Purchase conversion stores the goods' alternate unit
                                            ' string on the row and multiplies the quantity.
                                            ' Example: 10 × 4 = 40.
                                            temp = GetValue(structC.Con, "SELECT [GUQCSTRP] FROM GGOODS WHERE SRNO = " & GoodsID, True)
                                            DBQuery(structY.Con, "UPDATE GGOODDET SET UNITSTR= '" & temp & "' WHERE SRNO=" & GDetTabID)
                                            UpDtGGOODMast(GoodsID, TxtQTY.Value * txtSalQty.Value, Transactions.ADDITION, GType, Nothing)
                                        End If
                                        ' Marks the line as a unit conversion and stops the
                                        ' formula and plain stock updates from posting again.
                                        Type = 1
                                        SubUnit = 1
                                    End If
                                End If
                            End If
                            ' A stock formula is looked up only when no conversion happened. It
                            ' matches by goods and by sales or purchase side.
                            If SubUnit = 0 Then
                                SubUnit = GetValue(structY.Con, "SELECT SRNO FROM GFMMAST WHERE ENTTYPE = " & GFormula.QTYSTOCK & " AND PSTYPE ='" & IIf(OptionFlag = OPTSALES, "S", "P") & "' AND GOODS = " & GoodsID)
                                If SubUnit > 0 Then
                                    ' The formula's own quantity is the base that component
                                    ' quantities scale from.
                                    Dim MainQty As Double = GetValue(structY.Con, "SELECT QTY FROM GFMMAST WHERE SRNO = " & SubUnit)
                                    ' A zero base is treated as 1 so the division below stays
                                    ' valid.
                                    If MainQty = 0 Then MainQty = 1

                                    Dim QtyToAdd As Double = 0
                                    Dim Cmd As OleDbCommand = Nothing
                                    Dim Dr As OleDbDataReader
                                    Dim Cnt As Integer = 0
                                    Cmd = New OleDbCommand("SELECT * FROM GFMDET WHERE FMLINK = " & SubUnit, structY.Con)
                                    Dr = Cmd.ExecuteReader
                                    While Dr.Read
                                        Try
                                            QtyToAdd = Math.Round(TxtQTY.Value * (Dr("QTY") / MainQty), TxtQTY.DecimalsPlaces)
                                            UpDtGGOODMast(Dr("GOODS"), QtyToAdd, Transactions.ADDITION, GType, Nothing)
                                        Catch
                                            ' A failing component reports its error, and the loop
                                            ' continues with the rest.
                                            MsgBox(Err.Description)
                                        End Try
                                    End While
                                    ' The reader is closed before the connection is used for the
                                    ' next DBQuery.
                                    Dr.Close()
                                    Cmd.Dispose()
                                    ' Marks the line as formula-based, so the formula is applied
                                    ' again if the line is modified later.
                                    Type = 2
                                End If
                            End If
                        End If
                    End If
                Catch
                    MsgBox(Err.Description)
                End Try
            End If
            ' Saved after the stock step, so a later modification can read back which method was
            ' used.
            DBQuery(structY.Con, "UPDATE GGOODDET SET STKFORM = " & Type & " WHERE SRNO = " & GDetTabID)
            DBQuery(structY.Con, "UPDATE GGOODDET SET PSQTY = " & txtSalQty.Value & ",CONVSALE = '" & ConvertSale & "' WHERE [SRNO] = " & GDetTabID)
            ' Plain stock posting runs only when neither conversion nor formula handled the
            ' quantity.
            If SubUnit = 0 Then ' SubUnit = 0 When QTY Sub-Unit Qty Formula Not In Use
                ' Purchases skip this update when the GDCSTOCKIN setup is Y; all other entry types
                ' always update.
                If OptionFlag <> OPTPURCHASE Or (GstTool.GSetupArr(GstTool.GDCSTOCKIN) <> "Y" And OptionFlag = OPTPURCHASE) Then
                    If Not GarmFlag And GstTool.GSetupArr(GstTool.GMEDBATCH) = "Y" And txtFreeQ.Value > 0 Then
                        ' In batch mode free quantity is added to stock together with the billed
                        ' quantity.
                        UpDtGGOODMast(GoodsID, TxtQTY.Value + txtFreeQ.Value, Transactions.ADDITION, GType, GetGoodsFldType())
                    Else
                        UpDtGGOODMast(GoodsID, TxtQTY.Value, Transactions.ADDITION, GType, GetGoodsFldType()) ' Stock Entry
                    End If
                End If
                If GarmFlag Then ' SIZEDET UPDATE 
                    ' Ten elements, indexes 0 to 9, holding sizes 1 to 10.
                    Dim Q(9) As Double
                    Q(0) = TxtQ1.Value
                    Q(1) = TxtQ2.Value
                    Q(2) = TxtQ3.Value
                    Q(3) = TxtQ4.Value
                    Q(4) = TxtQ5.Value
                    Q(5) = TxtQ6.Value
                    Q(6) = TxtQ7.Value
                    Q(7) = TxtQ8.Value
                    Q(8) = TxtQ9.Value
                    Q(9) = TxtQ10.Value
                    ' Debit notes subtract size stock and credit notes add it, tagged SR or PR by
                    ' the return type. Other entries add with P for BILL_IN and S otherwise.
                    If OptionFlag = OPTDEBITNOTE Then
                        UpDtGGOODMastGarment(GoodsID, Q, Transactions.SUBTRACT, IIf(GFlag = Transactions.RET_SALE, "SR", "PR"))
                    ElseIf OptionFlag = OPTCREDITNOTE Then
                        UpDtGGOODMastGarment(GoodsID, Q, Transactions.ADDITION, IIf(GFlag = Transactions.RET_SALE, "SR", "PR"))
                    Else
                        UpDtGGOODMastGarment(GoodsID, Q, Transactions.ADDITION, IIf(GFlag = Transactions.BILL_IN, "P", "S"))
                    End If
                End If
            End If
            ' Update Grid Details
            UpdtDgGoodRow(0, Nothing)
            ' Set Flag Value After Entry Of One Record, So If I Off The Invoice Id It Allow To Add Or Modify Item Using Goods Detail Entry Screen.
            ' *** Discount Entry.
            If OldDiscAmt = 0 And TxtDiscAmtI.Value = 0 Then
                ' ** Reset Discount If Any Entered.
                DBQuery(structY.Con, "UPDATE GGOODDET SET IDISCAMT=0 WHERE SRNO = " & GDetTabID)
                ' With no invoice-level discount, before or now, the line's taxable amount is kept
                ' unchanged.
                DBQuery(structY.Con, "UPDATE GGOODDET SET IGTAXABLE=" & TxtGAMOUNT.Value & " WHERE SRNO = " & GDetTabID)
            Else
                ' Otherwise the invoice discount is spread again over the detail lines.
                UpdtInvDiscountInGdetail(True)
            End If
            ' Locks the goods entry controls after a save.
            DisableCtrlG()
            ' After a modification the form goes back to the invoice view; after a new line it is
            ' cleared for the next entry.
            If GModifyFlag Then ' *** If Condition Added To Email The Alter Line On 04/02/06.
                ' Reuses the Back button handler to return to the invoice view.
                BTNGBACK_Click(sender, e) ' ** After Modify Return To Invoice Form.
            Else
                ' When GGDNOTBLANK is not Y, the panel is cleared completely and focus goes to
                ' group or goods, depending on the group setup.
                If GstTool.GSetupArr(GstTool.GGDNOTBLANK) <> "Y" Then ' ** Enable For All So That Transaction Immediately After Save.
                    ' 08/05/07 New Transaction Added
                    BTNGNEW_Click(sender, e)
                    If GstTool.GSetupArr(GstTool.GGROUPREQ) = "Y" Then
                        TxtGroup.Focus()
                    Else
                        TxtGoodsNm.Focus() ' ** Goods Name.
                    End If
                Else
                    ' Else Condition Added To Email The Alter Line Save RECORD BUT SAME PARTY RECORD 17/08/06 ** Goods ID Was Set To Zero Due BTNGNEW_Click And Party Name Become Blank In TxtPartyNm
                    Dim LastGoodsId As Integer = GoodsID
                    ' The group and goods are captured before BTNGNEW_Click clears them, so they
                    ' can be restored afterwards.
                    Dim GroupID As Integer = 0
                    ' Read from the text box before the clear. A non-numeric value raises an error
                    ' that the outer Catch shows.
                    Dim TmpTaxRate As Double = TxtGSTRt.Text
                    If GstTool.GSetupArr(GstTool.GGROUPREQ) = "Y" Then
                        If TxtGroup.Text.Trim <> "" Then GroupID = TxtGroup.HelpValues(TxtGroup.HelpValues.Length - 1)
                    End If
                    ' Clears the panel, which also resets GoodsID.
                    BTNGNEW_Click(sender, e)
                    ' ** Added To Retain Group If Selected.
                    If GroupID > 0 Then TxtGroup.SetHelpValue(GroupID)
                    ' Reloads the previous goods name and id, and refreshes its details, so the
                    ' next line starts with the same goods.
                    If LastGoodsId > 0 Then
                        TxtGoodsNm.Text = GetValue(structC.Con, "SELECT NAME FROM GGOODS WHERE SRNO=" & LastGoodsId)
                        GoodsID = LastGoodsId
                        ViewGoodsDet()
                    End If
                    ' Focus goes to the group box only when a group is required and none was kept.
                    If GstTool.GSetupArr(GstTool.GGROUPREQ) = "Y" And GroupID = 0 Then TxtGroup.Focus() Else TxtGoodsNm.Focus()
                End If
            End If
        Catch
            ' Any unexpected error stops the remaining steps. Rows and stock already written stay
            ' as they are.
            MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
        End Try
        ' The rate option can change only while the invoice has no goods lines.
        If DgGoodsDet.RowCount > 0 Then CboAPRate.Enabled = False Else CboAPRate.Enabled = True
    End Sub

End Class
End Namespace
