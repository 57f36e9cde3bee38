' Manages GDELCHAL records and their goods lines from a list grid (DGrdLst), a header entry panel
' and a goods grid (DgGoodsDet). New and Modify open the entry panel, Modify loading the selected
' record through ShowRecord. BtnGSave_Click fills goods rows in the grid and Btnsave_Click writes
' the header with SQL UPDATEs before calling SaveGoodsDetail. The handlers share form state:
' DTabid is the current SRNO, ModifyFlag and GModifyFlag choose add or edit for header and goods
' line, and OutwardFlag, PartyID and TradAccId feed the saved values. Modify and delete call
' GoodsReverseEff(-1) before rewriting or removing a record.
Imports mySWTOOL
Imports mySWTOOL.melraRel
Namespace ValriLio
Partial Public Class GDelChal
    Inherits System.Windows.Forms.Form

#Region " Goods events "
    ''' <summary>
    ''' Adds or updates one row of DgGoodsDet from the goods entry fields, then recalculates totals.
    ''' The row is new when GModifyFlag is False and the grid's current row otherwise, so that row
    ''' must stay current during a goods edit.
    ''' </summary>
    Private Sub BtnGSave_Click(sender As System.Object, e As System.EventArgs) Handles BtnGSave.Click
        Try
            If (TxtGoodsNm.Text.Trim = "") Then
                MsgBox("PLEASE SELECT GOODS NAME FROM THE LIST !", MsgBoxStyle.Information)
                TxtGoodsNm.Focus()
                Exit Sub
            ElseIf TxtQTY.Value() = 0 Then
                MsgBox("PLEASE ENTER QUANTITY OF GOODS !", MsgBoxStyle.Information, "ERROR")
                TxtQTY.Focus()
                Exit Sub
            Else
                Dim nRowid As Integer
                Dim nGoods As Integer, sGoods As String, nQty As Double, nRate As Double, nTotAmt As Double
                Dim sRem As String, sCol1 As String, sCol2 As String, nBatchId As Integer

                ' The goods id is the last element of the lookup's HelpValues; if reading it
                ' fails, the outer Catch shows the error and no row is written.
                GoodsID = TxtGoodsNm.HelpValues(TxtGoodsNm.HelpValues.Length - 1)
                nRowid = 0
                nGoods = GoodsID : sGoods = TxtGoodsNm.Text : nQty = TxtQTY.Value() : nRate = TxtRATE.Value() : nTotAmt = TxtGTOTAL.Value()
                ' IIf evaluates both arguments, so the date control and TxtCh3 are both read,
                ' whichever one is stored.
                sRem = txtGRemark.Text.Trim : sCol1 = TxtCh2.Text : sCol2 = IIf(GSetupArr(GLBL2DATE) = "Y", DtDateCol.Text, TxtCh3.Text)

                ''-----------ADDITIONAL FIELD CODE STARTS--------------''
                Dim gText1 As String, gText2 As String, gText3 As String, gText4 As String, gText5 As String, gText6 As String, gText7 As String, gText8 As String
                Dim gNum1 As Double, gNum2 As Double, gNum3 As Double, gNum4 As Double
                Dim gDate1 As String, gDate2 As String

                gText1 = TxtGText1.Text.Trim
                gText2 = TxtGText2.Text.Trim
                gText3 = TxtGText3.Text.Trim
                gText4 = TxtGText4.Text.Trim
                gText5 = TxtGText5.Text.Trim
                gText6 = TxtGText6.Text.Trim
                gText7 = TxtGText7.Text.Trim
                gText8 = TxtGText8.Text.Trim

                gNum1 = TxtGNum1.Value()
                gNum2 = TxtGNum2.Value()
                gNum3 = TxtGNum3.Value()
                gNum4 = TxtGNum4.Value()

                ' A blank date is stored as an empty string rather than the control's text.
                gDate1 = IIf(DtGDate1.IsBlankDate(, False), "", DtGDate1.Text)
                gDate2 = IIf(DtGDate2.IsBlankDate(, False), "", DtGDate2.Text)
                ''-----------ADDITIONAL FIELD CODE ENDS----------------''

                'CHECKING MEDICINE BALANCE QTY
                nBatchId = 0
                ' Balance checking runs only when the GMEDBATCH setting is "Y" and the entry is
                ' outward; otherwise nBatchId stays 0.
                If GSetupArr(GMEDBATCH) = "Y" And OutwardFlag Then
                    ' Any error in the batch lookup or balance check is swallowed and the save
                    ' goes on, keeping whatever nBatchId was read.
                    Try
                        nBatchId = TxtMedBatch.HelpValues(TxtMedBatch.HelpValues.Length - 1)
                        If nBatchId > 0 Then
                            ' The quantity already on the edited row is added back so it is not
                            ' counted twice. Example: balance 10, row had 4, new quantity 12 gives
                            ' 10+4-12 = 2 and passes; without the add-back, 10-12 = -2 would
                            ' prompt.
                            Dim nBalQty As Double = GetMedBalance(nBatchId)
                            If GModifyFlag Then nBalQty += DgGoodsDet.CurrentRow.Cells(DgQTY.Name).Value
                            nBalQty -= TxtQTY.Value()
                            If nBalQty < 0 Then
                                ' Yes keeps saving despite the shortfall; No returns focus to
                                ' quantity and leaves without changing the grid.
                                If MsgBox("'" & TxtMedBatch.Text & "' balance not available !" & vbNewLine & "Would you like to save ?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, TxtGoodsNm.Text) = MsgBoxResult.Yes Then
                                Else
                                    TxtQTY.Focus()
                                    Exit Sub
                                End If
                            End If
                        End If
                    Catch ex As Exception

                    End Try
                End If

                If Not GModifyFlag Then
                    DgGoodsDet.Rows.Add(1)
                    ' The added row is taken as the last index, so it must be read right after
                    ' Rows.Add.
                    nRowid = DgGoodsDet.Rows.Count - 1
                Else
                    nRowid = DgGoodsDet.CurrentRow.Index
                End If
                ' Cells are addressed by the designer column's Name, so renaming a column object
                ' changes which cell is set.
                DgGoodsDet.Item(DgGGOODS.Name, nRowid).Value() = nGoods
                DgGoodsDet.Item(DgGNAME.Name, nRowid).Value() = sGoods
                DgGoodsDet.Item(DgQTY.Name, nRowid).Value() = nQty
                DgGoodsDet.Item(DgRATE.Name, nRowid).Value() = nRate
                DgGoodsDet.Item(DgTOTAMT.Name, nRowid).Value() = nTotAmt
                DgGoodsDet.Item(DgGRem.Name, nRowid).Value() = sRem
                DgGoodsDet.Item(DgCol1.Name, nRowid).Value() = sCol1
                DgGoodsDet.Item(DgCol2.Name, nRowid).Value() = sCol2
                DgGoodsDet.Item(DgBatchId.Name, nRowid).Value() = nBatchId

                ''-----------ADDITIONAL FIELD CODE STARTS--------------''
                Try
                    ' The extra columns are in their own Try: if one assignment fails, the rest
                    ' are skipped but the row and its main cells stay saved.
                    DgGoodsDet.Item(DgGTEXT1.Name, nRowid).Value() = gText1
                    DgGoodsDet.Item(DgGTEXT2.Name, nRowid).Value() = gText2
                    DgGoodsDet.Item(DgGTEXT3.Name, nRowid).Value() = gText3
                    DgGoodsDet.Item(DgGTEXT4.Name, nRowid).Value() = gText4
                    DgGoodsDet.Item(DgGTEXT5.Name, nRowid).Value() = gText5
                    DgGoodsDet.Item(DgGTEXT6.Name, nRowid).Value() = gText6
                    DgGoodsDet.Item(DgGTEXT7.Name, nRowid).Value() = gText7
                    DgGoodsDet.Item(DgGTEXT8.Name, nRowid).Value() = gText8

                    DgGoodsDet.Item(DgGNUMBER1.Name, nRowid).Value() = gNum1
                    DgGoodsDet.Item(DgGNUMBER2.Name, nRowid).Value() = gNum2
                    DgGoodsDet.Item(DgGNUMBER3.Name, nRowid).Value() = gNum3
                    DgGoodsDet.Item(DgGNUMBER4.Name, nRowid).Value() = gNum4

                    DgGoodsDet.Item(DgGDATE1.Name, nRowid).Value() = gDate1
                    DgGoodsDet.Item(DgGDATE2.Name, nRowid).Value() = gDate2
                Catch ex As Exception

                End Try
                ''-----------ADDITIONAL FIELD CODE ENDS----------------''

                CalcTotal()

                ' After an edit the goods entry is closed through btn_exit_Click; after an add it
                ' is reset through BtnGNew_Click for the next item.
                If GModifyFlag Then
                    btn_exit_Click(sender, e)
                Else
                    BtnGNew_Click(sender, e)
                End If
            End If
        Catch ex As System.Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
        End Try
    End Sub
#End Region


    ''' <summary>
    ''' Saves the challan header. A new record first gets an SRNO and a minimal inserted row; every
    ''' other column is then set by UPDATEs keyed on DTabid, and the goods lines go last through
    ''' SaveGoodsDetail.
    ''' </summary>
    Private Sub Btnsave_Click(sender As System.Object, e As System.EventArgs) Handles Btnsave.Click
        Try
            ' CheckEntry returning False stops the save before any database change.
            If CheckEntry() = False Then Exit Sub
            If Not ModifyFlag Then
                DTabid = GetNextId(structY.Con, "GDELCHAL", -1)
                ' ENTFLAG is 0 for outward and 1 otherwise; the 0 value is what BtnNew_Click
                ' filters on when it finds the next outward number.
                DBQuery(structY.Con, "INSERT INTO GDELCHAL (SRNO,ENTFLAG,BILL,SLINK) VALUES (" & DTabid & "," & IIf(OutwardFlag = False, 1, 0) & ",'',0)", True, True, " SRNO=" & DTabid)
            Else
                ' For an existing record GoodsReverseEff(-1) runs before the header and goods
                ' lines are rewritten.
                GoodsReverseEff(-1)
            End If
            'HERE WE WILL SAVE OTHER DETAILS
            Dim strSql As String

            strSql = "UPDATE GDELCHAL SET "
            ' Text values are embedded as SQL literals, so each single quote is doubled to keep
            ' the literal closed.
            strSql = strSql & "[DATE] = '" & DtDATE.SetDateInSaveFormat() & "',"
            strSql = strSql & "[CHNO] = '" & TxtBILL.Text.Trim.Replace("'", "''") & "',"
            strSql = strSql & "[ORDDATE] = '" & DtORDDATE.SetDateInSaveFormat() & "',"
            strSql = strSql & "[ORDNO] = '" & TxtOrdNo.Text.Trim.Replace("'", "''") & "',"
            strSql = strSql & "[PARTY] = " & PartyID & ","
            strSql = strSql & "[PARTYNM] = '" & TxtPartyNm.Text.Replace("'", "''") & "',"
            ' The party's third help value (index 2) is stored as PGSTNo; ShowRecord shows the
            ' same element in LblPGstNo.
            strSql = strSql & "[PGSTNo] = '" & TxtPartyNm.HelpValues(2).Replace("'", "''") & "',"
            strSql = strSql & "[AGENTNM]='" & TxtAgentNm.Text.Replace("'", "''") & "',"
            strSql = strSql & "[AGENT]=" & AgentID & ","


            ' Area and city are read from the PARTY table over structC.Con at save time, so the
            ' challan keeps a copy as it stood then.
            strSql = strSql & "[PARTYAREA] = '" & Replace(GetValue(structC.Con, "SELECT AREA FROM PARTY WHERE SRNO = " & PartyID, True), "'", "''") & "',"
            strSql = strSql & "[PARTYCT] = '" & Replace(GetValue(structC.Con, "SELECT CITY FROM PARTY WHERE SRNO = " & PartyID, True), "'", "''") & "',"

            strSql = strSql & "[PSTATE] = '" & cboPplace.Text.Replace("'", "''") & "',"
            strSql = strSql & "[Transmod] = '" & TxtTransMod.Text.Trim.Replace("'", "''") & "',"
            strSql = strSql & "[VehicleNo] = '" & TxtVehicleNo.Text.Replace("'", "''") & "',"
            strSql = strSql & "[NPACK] = " & TxtNPack.Value() & ","
            strSql = strSql & "[REMARK] = '" & TxtREMARK1.Text.Trim.Replace("'", "''") & "',"
            strSql = strSql & "[TQTY] = " & TxtTotQty.Value() & ","
            strSql = strSql & "[AMOUNT] = " & TxtTOTGVAL.Value()
            strSql = strSql & " WHERE [SRNO] = " & DTabid

            DBQuery(structY.Con, strSql, True, True, "")

            'FOR TRADNG ACCOUNT
            DBQuery(structY.Con, "UPDATE GDELCHAL SET [TRADACC] = " & TradAccId & ",[TRADENM] = '" & TxtTradAcNm.Text.Replace("'", "''") & "' WHERE [SRNO] = " & DTabid, False, True, "")


            'FOR ADDITIONAL FIELD
            DBQuery(structY.Con, "UPDATE GDELCHAL SET CPARTYNM='" & TxtConNm.Text.Trim.Replace("'", "''") & "',CGSTNO='" & TxtConGSTNO.Text.Trim.Replace("'", "''") & "',CBUILDNO='" & txtCONbuildno.Text.Trim.Replace("'", "''") & "',CBUILDNM='" & TxtCONADD1.Text.Trim.Replace("'", "''") & "',CROAD='" & TxtCONADD2.Text.Trim.Replace("'", "''") & "',CAREA='" & TxtCONAREA.Text.Trim.Replace("'", "''") & "',CCITY='" & cboCONcity.Text.Trim.Replace("'", "''") & "',CPIN='" & TxtCONPIN.Text.Trim.Replace("'", "''") & "',CSTATE='" & CboCONState.Text.Trim.Replace("'", "''") & "',CEMAIL='" & TxtConEMAIL.Text.Trim.Replace("'", "''") & "' WHERE SRNO=" & DTabid, False, True, "")

            ' The checkbox is stored as "Y" or "N"; ShowRecord treats any value other than "Y" as
            ' unchecked.
            DBQuery(structY.Con, "UPDATE GDELCHAL SET CONSSAME='" & IIf(chkSameOfComp.Checked, "Y", "N") & "' WHERE SRNO = " & DTabid, False, True, "")

            ' Goods details are saved after the header so DTabid already holds the record's SRNO.
            SaveGoodsDetail()
            UpdtDgRow(0, Nothing)
            DisableCtrl()
            BackToGrid()
        Catch ex As System.Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Prepares the entry panel for a new record, keeping the chosen trading account across the
    ''' clear and proposing the next outward number.
    ''' </summary>
    Private Sub BtnNew_Click(sender As System.Object, e As System.EventArgs) Handles BtnNew.Click
        If DemoFlag = True Then
            ' The limit applies only above MaxDemoRowCount: with a limit of 10, a list of 10 rows
            ' still allows a new entry and 11 blocks it.
            If xGridRowCnt > MaxDemoRowCount Then
                MsgBox("You can not add more challans in demo !", MsgBoxStyle.Information)
                DGrdLst.Focus()
                Exit Sub
            End If
        End If
        Try
            ' TradAccId is kept before ClearText and restored; when it is 0 the sale account
            ' setting is used for outward entries and the purchase one otherwise.
            Dim tempTradingId As Integer = TradAccId
            ClearText(Me, Nothing)
            ' rowid is set one past the last list row and colid to the date column.
            rowid = DGrdLst.RowCount
            colid = DGrdLst.Columns(DDgDATE.Name).Index
            DTabid = 0
            PartyID = 0
            LblPGstNo.Text = ""
            DtDATE.SetDateInShowFormat(DateTodayStr, False)
            If OutwardFlag Then
                ' The next number is the highest outward CHNO plus one, ordered by its value; with
                ' GBILLPAD 4, 12 becomes "0012".
                TxtBILL.Text = Val(GetValue(structY.Con, "SELECT TRIM(CHNO) FROM GDELCHAL WHERE ENTFLAG=0 ORDER BY VAL(CHNO) DESC", True)) + 1
                If GSetupArr(GBILLPAD) > 0 Then TxtBILL.Text = Padl(TxtBILL.Text, GSetupArr(GBILLPAD), "0"c)
            End If
            DisableCtrlG()
            LblTitle.ForeColor = Color.DarkGreen
            ModifyFlag = False
            GModifyFlag = False
            ' Goods rows from the previous record are cleared so the new one starts empty.
            DgGoodsDet.Rows.Clear()
            If tempTradingId > 0 Then
                TradAccId = tempTradingId
            Else
                If OutwardFlag Then TradAccId = GSetupArr(GSALEAC) Else TradAccId = GSetupArr(GPURCHAC)
            End If
            TxtTradAcNm.SetHelpValue(TradAccId)
            PnlEntry.Visible = True
            PnlEntry.BringToFront()
            ' The list grid stays disabled while the entry panel is open.
            Pnlgrid.Enabled = False
            DtDATE.Focus()

        Catch ex As System.Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the selected record for editing. ModifyFlag is set before ShowRecord, and the goods
    ''' entry panel and goods grid are disabled until enabled elsewhere.
    ''' </summary>
    Private Sub BtnMod_Click(sender As System.Object, e As System.EventArgs) Handles BtnMod.Click
        Try
            ModifyFlag = True
            LblTitle.ForeColor = Color.Maroon
            ' The list position is recorded only when a cell is current.
            If Not IsNothing(DGrdLst.CurrentCell) Then
                rowid = DGrdLst.CurrentCell.RowIndex
                colid = DGrdLst.CurrentCell.ColumnIndex
            End If

            PnlEntry.Visible = True
            PnlGoodsEnt.Enabled = False
            PnlGoodGrid.Enabled = False
            PnlEntry.BringToFront()
            Pnlgrid.Enabled = False
            ShowRecord()
            DtDATE.Focus()
        Catch ex As System.Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    Private Sub BtnRem_Click(sender As System.Object, e As System.EventArgs) Handles BtnRem.Click
        Try
            ' Two confirmations are needed, each with No as the default button.
            If MsgBox("Do you Really Wish to Remove this Record ?", vbYesNo + vbCritical + vbDefaultButton2, "Delete Confirmation") = vbYes Then
                If MsgBox("A R E   Y O U   S U R E ? ", vbYesNo + vbCritical + vbDefaultButton2, "Delete Confirmation") = vbYes Then
                    ' The SRNO comes from the current list row, and GoodsReverseEff(-1) runs
                    ' before the header row is deleted.
                    DTabid = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
                    GoodsReverseEff(-1)
                    DBQuery(structY.Con, "DELETE FROM GDELCHAL WHERE SRNO = " & DTabid, True, True, "")
                    rowid = DGrdLst.CurrentRow.Index
                    ' The list row is removed directly, so the grid is not reloaded from the
                    ' database.
                    DGrdLst.Rows.RemoveAt(rowid)
                    DisableCtrl()
                End If
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        ' Focus returns to the list whether the delete happened, was declined or failed.
        DGrdLst.Focus()
    End Sub

    ''' <summary>
    ''' Loads the header of the current list row's record into the entry controls, then fills the
    ''' goods grid. Optional column groups have their own Try blocks, so a missing column or bad
    ''' value leaves only those controls unchanged.
    ''' </summary>
    Private Sub ShowRecord()
        Dim i As Integer = 0
        Try
            DTabid = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
            structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM GDELCHAL WHERE SRNO = " & DTabid, structY.Con)
            structY.Dr = structY.Cmd.ExecuteReader
            ' Read is called once; when HasRows is False nothing is filled, but the goods grid is
            ' still loaded after the Finally.
            structY.Dr.Read()
            If structY.Dr.HasRows Then
                DTabid = structY.Dr!SRNO
                PartyID = structY.Dr!PARTY
                DtDATE.Text = SetDateInShowFormat(structY.Dr![DATE])
                TxtBILL.Text = structY.Dr!CHNO
                DtORDDATE.Text = SetDateInShowFormat(structY.Dr!ORDDATE)
                TxtOrdNo.Text = structY.Dr!ORDNO
                TxtTransMod.Text = structY.Dr!Transmod
                TxtVehicleNo.Text = structY.Dr!VehicleNo
                TxtNPack.Text = structY.Dr!NPACK
                TxtPartyNm.SetHelpValue(structY.Dr!PARTY)
                ' Agent 0 clears the agent name rather than looking it up.
                If structY.Dr!AGENT > 0 Then TxtAgentNm.SetHelpValue(structY.Dr!AGENT) Else TxtAgentNm.Text = ""
                ' The GST label depends on SetHelpValue having filled HelpValues; a blank party
                ' name clears it.
                If TxtPartyNm.Text.Trim <> "" Then LblPGstNo.Text = TxtPartyNm.HelpValues(2) Else LblPGstNo.Text = ""
                cboPplace.Text = structY.Dr!PSTATE.ToString
                TxtREMARK1.Text = structY.Dr!REMARK
                TxtTotQty.Text = structY.Dr!TQTY
                TxtTOTGVAL.Text = structY.Dr!AMOUNT

                Try
                    ' A failing trading account read leaves TradAccId as it was.
                    TradAccId = structY.Dr!TRADACC
                    If TradAccId > 0 Then TxtTradAcNm.SetHelpValue(TradAccId) Else TxtTradAcNm.Text = ""
                Catch
                End Try

                'FOR ADDTIONAL FIELD SHOW
                Try
                    TxtConNm.Text = structY.Dr!CPARTYNM.ToString.Trim
                    TxtConGSTNO.Text = structY.Dr!CGSTNO.ToString.Trim
                    txtCONbuildno.Text = structY.Dr!CBUILDNO.ToString.Trim
                    TxtCONADD1.Text = structY.Dr!CBUILDNM.ToString.Trim
                    TxtCONADD2.Text = structY.Dr!CROAD.ToString.Trim
                    TxtCONAREA.Text = structY.Dr!CAREA.ToString.Trim
                    cboCONcity.Text = structY.Dr!CCITY.ToString.Trim
                    TxtCONPIN.Text = structY.Dr!CPIN.ToString.Trim
                    CboCONState.Text = structY.Dr!CSTATE.ToString.Trim
                    TxtConEMAIL.Text = structY.Dr!CEMAIL.ToString.Trim
                Catch
                End Try

                Try
                    ' Only "Y" checks the box; an empty or null value clears it.
                    chkSameOfComp.Checked = IIf(structY.Dr!CONSSAME.ToString.Trim = "Y", True, False)
                Catch
                End Try
            End If
        Catch ex As System.Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        Finally
            ' Command and reader are disposed in Finally so this happens on error too, before the
            ' goods grid is filled.
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        End Try
        ' FillGoodsGrid and ShowGoodsDetail run even if reading the header failed.
        FillGoodsGrid()
        ShowGoodsDetail()
    End Sub

    ''' <summary>
    ''' Tracks the selected record and locks modify and remove for rows whose SLINK is above 0;
    ''' errors such as a missing current row are ignored.
    ''' </summary>
    Private Sub DGrdLst_CellEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGrdLst.CellEnter
        Try
            DTabid = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
            If DGrdLst.CurrentRow.Cells(DgSLINK.Name).Value > 0 Then
                BtnMod.Enabled = False : BtnRem.Enabled = False
            Else : BtnMod.Enabled = True : BtnRem.Enabled = True
            End If
        Catch
        End Try
    End Sub

    Private Sub DGrdLst_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DGrdLst.KeyDown
        If DGrdLst.Rows.Count > 0 Then
            If e.KeyCode = Keys.Return Then
                ' Enter opens the record only when Modify is enabled, so rows with SLINK above 0
                ' cannot be opened this way.
                If BtnMod.Enabled Then
                    e.Handled = True
                    BtnMod_Click(sender, e)
                End If
            ElseIf e.KeyCode = Keys.Tab Then
                ' Tab toggles the mark cell and is marked handled so focus stays on the grid.
                DGrdLst.CurrentRow.Cells(DgMARK.Name).Value = Not DGrdLst.CurrentRow.Cells(DgMARK.Name).Value
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub CboMonth_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles CboMonth.KeyDown, cboPplace.KeyDown
        ' Key handling for both the month box and cboPplace is passed to ContKyDwn with just the
        ' key code.
        ContKyDwn(sender, e.KeyCode)
    End Sub

End Class
End Namespace
