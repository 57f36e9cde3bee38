' Loads, shows, totals and prints the goods lines of a delivery challan held in the DgGoodsDet
' grid. FillGoodsGrid reads every line linked to DTabid and hands each record to UpdtDgGoodRow.
' DisableCtrlG then switches between grid mode and entry mode and calls CalcTotal. Entering a cell
' copies that row into the entry controls through ShowGoodsDetail. The methods share form-level
' state (DTabid, GDetTabID, GModifyFlag, Gcmdstr, Growid, Gcolid), and Gcmdstr must already end in
' a condition, because each query appends " AND ..." to it.
Imports myTOOl.imsTools
Imports mySWTOOL.melraRel
Imports System.Data.OleDb
Namespace ValriLio
Partial Public Class GDelChal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sums the QTY and TOTAMT cells over all rows; for example, two rows with qty 2 and 3 and
    ''' totals 100 and 150 give 5 and 250. The text boxes are written only after the loop, so if any
    ''' cell fails to convert, the error is swallowed and the old totals stay.
    ''' </summary>
    Private Sub CalcTotal()
        Try
            Dim xTot As Double = 0 : Dim xQty As Double = 0
            For I = 0 To DgGoodsDet.RowCount - 1
                xQty += DgGoodsDet.Item(DgQTY.Name, I).Value
                xTot += DgGoodsDet.Item(DgTOTAMT.Name, I).Value
            Next
            TxtTotQty.Text = xQty : TxtTOTGVAL.Text = xTot


        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Backs out one level at a time, and the first matching state wins: consignee detail, then
    ''' goods entry, then other goods details, then the whole record. Outside the entry panel it
    ''' closes the form.
    ''' </summary>
    Private Sub btn_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_exit.Click, BtnExit.Click
        If PnlEntry.Visible = True Then
            If PnlConDet.Visible = True Then
                BtnConBack_Click(sender, e)
            ElseIf PnlGoodsEnt.Enabled = True Then
                ' Leaves the goods entry fields without saving the edited line and hands control
                ' back to the grid.
                PnlGoodsEnt.Enabled = False
                PnlGoodGrid.Enabled = True
                DgGoodsDet.Focus()
            ElseIf PnlGOtherDet.Visible Then
                BtnGOtherDetBack_Click(sender, e)
            Else
                Dim xPrevRecEdit As Boolean = True
                ' Yes saves through Btnsave_Click and No discards through BackToGrid; either way
                ' the entry panel is left.
                xPrevRecEdit = IIf(MsgBox("DO YOU WISH TO SAVE THIS RECORD ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes, True, False)
                If xPrevRecEdit = True Then
                    Btnsave_Click(sender, e)
                Else
                    BackToGrid()
                End If
            End If
        Else
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Mirrors the current grid row into the entry controls; the unit text is looked up live from
    ''' GGOODS by goods id. If there is no current row, the outer Try makes the whole method a
    ''' silent no-op.
    ''' </summary>
    Private Sub ShowGoodsDetail()
        Try
            GDetTabID = DgGoodsDet.CurrentRow.Cells(DgGSRNO.Name).Value
            GoodsID = DgGoodsDet.CurrentRow.Cells(DgGGOODS.Name).Value
            TxtGoodsNm.SetHelpValue(GoodsID)
            TxtQTY.Text = DgGoodsDet.CurrentRow.Cells(DgQTY.Name).Value
            TxtRATE.Text = DgGoodsDet.CurrentRow.Cells(DgRATE.Name).Value
            TxtGTOTAL.Text = DgGoodsDet.CurrentRow.Cells(DgTOTAMT.Name).Value
            LblUnit.Text = Tool.GetValue(Tool.structC.Con, "SELECT [UTYPESTR] FROM GGOODS WHERE SRNO = " & GoodsID, True)
            txtGRemark.Text = DgGoodsDet.CurrentRow.Cells(DgGRem.Name).Value
            TxtCh2.Text = DgGoodsDet.CurrentRow.Cells(DgCol1.Name).Value
            ' A setup flag decides whether the second custom column is edited in a date control or
            ' in a plain text box.
            If GstTool.GSetupArr(GstTool.GLBL2DATE) = "Y" Then
                DtDateCol.Text = DgGoodsDet.CurrentRow.Cells(DgCol2.Name).Value
            Else : TxtCh3.Text = DgGoodsDet.CurrentRow.Cells(DgCol2.Name).Value
            End If
            ' Only a positive batch id is resolved through the batch help control; zero or blank
            ' clears the batch text.
            If Val(DgGoodsDet.CurrentRow.Cells(DgBatchid.Name).Value) > 0 Then
                TxtMedBatch.SetHelpValue(CInt(Val(DgGoodsDet.CurrentRow.Cells(DgBatchid.Name).Value)))
            Else : TxtMedBatch.Text = ""
            End If
            ' The extra text, number and date fields sit in their own Try, so a failure here keeps
            ' the core fields already loaded, though fields after the failing one are skipped.
            Try
                TxtGText1.Text = DgGoodsDet.CurrentRow.Cells(DgGText1.Name).Value
                TxtGText2.Text = DgGoodsDet.CurrentRow.Cells(DgGText2.Name).Value
                TxtGText3.Text = DgGoodsDet.CurrentRow.Cells(DgGText3.Name).Value
                TxtGText4.Text = DgGoodsDet.CurrentRow.Cells(DgGText4.Name).Value
                TxtGText5.Text = DgGoodsDet.CurrentRow.Cells(DgGText5.Name).Value
                TxtGText6.Text = DgGoodsDet.CurrentRow.Cells(DgGText6.Name).Value
                TxtGText7.Text = DgGoodsDet.CurrentRow.Cells(DgGText7.Name).Value
                TxtGText8.Text = DgGoodsDet.CurrentRow.Cells(DgGText8.Name).Value
                TxtGNum1.Text = DgGoodsDet.CurrentRow.Cells(DgGNumber1.Name).Value
                TxtGNum2.Text = DgGoodsDet.CurrentRow.Cells(DgGNumber2.Name).Value
                TxtGNum3.Text = DgGoodsDet.CurrentRow.Cells(DgGNumber3.Name).Value
                TxtGNum4.Text = DgGoodsDet.CurrentRow.Cells(DgGNumber4.Name).Value
                DtGDate1.Text = DgGoodsDet.CurrentRow.Cells(DgGDate1.Name).Value
                DtGDate2.Text = DgGoodsDet.CurrentRow.Cells(DgGDate2.Name).Value
            Catch : End Try
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Runs on every cell change, so the entry controls always follow the row under the cursor.
    ''' </summary>
    Private Sub DgGoodsDet_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgGoodsDet.CellEnter
        ShowGoodsDetail()
    End Sub
    ''' <summary>
    ''' Has two modes. With a reader, as from FillGoodsGrid, it writes the reader's current record
    ''' into row i and leaves the reader to its caller. Without one, it appends a row stamped with
    ''' GDetTabID (new) or reuses the current row (modify), then queries that SRNO itself.
    ''' </summary>
    Private Sub UpdtDgGoodRow(Optional ByVal i As Integer = 0, Optional ByVal pDr As OleDbDataReader = Nothing)
        Dim GoodCmd As OleDbCommand = Nothing
        Dim Id As Integer = GDetTabID
        Try
            If IsNothing(pDr) Then
                If GModifyFlag = False Then
                    ' Rows.Add(1) appends exactly one row, so the new row's index is RowCount - 1.
                    DgGoodsDet.Rows.Add(1) : i = DgGoodsDet.RowCount - 1
                    DgGoodsDet.Item("DgGSRNO", i).Value = Id
                Else : i = DgGoodsDet.CurrentCell.RowIndex
                End If
                ' The row's SRNO, just set or already present, selects the single saved line to
                ' display.
                GoodCmd = New OleDbCommand(Gcmdstr & " AND SRNO = " & DgGoodsDet.Item("DgGSRNO", i).Value, Tool.structY.Con)
                pDr = GoodCmd.ExecuteReader : pDr.Read()
            End If
            If pDr.HasRows Then
                DgGoodsDet.Rows.Item(i).Cells("DgGSRNO").Value = pDr!SRNO
                DgGoodsDet.Rows.Item(i).Cells("DgGGOODS").Value = pDr!Goods
                DgGoodsDet.Rows.Item(i).Cells("DgGNAME").Value = pDr!GNAME
                DgGoodsDet.Rows.Item(i).Cells("DgQTY").Value = pDr!QTY
                DgGoodsDet.Rows.Item(i).Cells("DgRATE").Value = pDr!RATE
                DgGoodsDet.Rows.Item(i).Cells("DgTOTAMT").Value = pDr!GTOT1
                DgGoodsDet.Rows.Item(i).Cells("DgGRem").Value = pDr!REMARK.ToString.Trim
                ' Optional columns are read in separate Try blocks, so an absent column or bad
                ' value skips only the rest of its group and leaves the core fields filled.
                Try
                    DgGoodsDet.Rows.Item(i).Cells("DgCol1").Value = pDr!BALNO.ToString.Trim
                    DgGoodsDet.Rows.Item(i).Cells("DgCol2").Value = pDr!DESNO.ToString.Trim
                    DgGoodsDet.Rows.Item(i).Cells("DgBatchid").Value = pDr!BATCHID
                Catch : End Try
                Try
                    DgGoodsDet.Rows.Item(i).Cells("DgGTEXT1").Value = pDr!GText1.ToString.Trim
                    DgGoodsDet.Rows.Item(i).Cells("DgGTEXT2").Value = pDr!GText2.ToString.Trim
                    DgGoodsDet.Rows.Item(i).Cells("DgGTEXT3").Value = pDr!GText3.ToString.Trim
                    DgGoodsDet.Rows.Item(i).Cells("DgGTEXT4").Value = pDr!GText4.ToString.Trim
                    DgGoodsDet.Rows.Item(i).Cells("DgGTEXT5").Value = pDr!GText5.ToString.Trim
                    DgGoodsDet.Rows.Item(i).Cells("DgGTEXT6").Value = pDr!GText6.ToString.Trim
                    DgGoodsDet.Rows.Item(i).Cells("DgGTEXT7").Value = pDr!GText7.ToString.Trim
                    DgGoodsDet.Rows.Item(i).Cells("DgGTEXT8").Value = pDr!GText8.ToString.Trim
                    DgGoodsDet.Rows.Item(i).Cells("DgGNUMBER1").Value = pDr!GNumber1
                    DgGoodsDet.Rows.Item(i).Cells("DgGNUMBER2").Value = pDr!GNumber2
                    DgGoodsDet.Rows.Item(i).Cells("DgGNUMBER3").Value = pDr!GNumber3
                    DgGoodsDet.Rows.Item(i).Cells("DgGNUMBER4").Value = pDr!GNumber4
                    ' Stored dates go through SetDateInShowFormat so the grid shows them in the
                    ' display format.
                    DgGoodsDet.Rows.Item(i).Cells("DgGDATE1").Value = SetDateInShowFormat(pDr!GDate1.ToString.Trim)
                    DgGoodsDet.Rows.Item(i).Cells("DgGDATE2").Value = SetDateInShowFormat(pDr!GDate2.ToString.Trim)
                Catch : End Try
            End If


        Catch
        End Try
        ' GoodCmd exists only when this method opened its own reader. A reader owned by
        ' FillGoodsGrid is therefore not disposed mid-loop, and the panel refresh and totals run
        ' once at the end of a fill rather than once per row.
        If Not IsNothing(GoodCmd) Then
            Dim Con As OleDbConnection = Nothing
            Tool.DisposeCmd(GoodCmd, pDr, Con)
            DisableCtrlG()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from the database for the challan DTabid. Because the grid is cleared
    ''' first, index i always points at the row just added for the current record. Any error is
    ''' shown with the ERR#GOODS title.
    ''' </summary>
    Public Sub FillGoodsGrid()
        Try
            Dim FillGoodcmd As OleDbCommand = Nothing
            Dim FillGoodBS As New BindingSource
            Dim FillGooddr As OleDbDataReader
            Dim i As Integer = 0
            FillGoodcmd = New OleDbCommand(Gcmdstr & " AND SLINK = " & DTabid, Tool.structY.Con)
            FillGooddr = FillGoodcmd.ExecuteReader
            DgGoodsDet.Rows.Clear()
            Do While FillGooddr.Read
                DgGoodsDet.Rows.Add(1)
                UpdtDgGoodRow(i, FillGooddr)
                i = i + 1
            Loop
            ' Closes the reader before DisableCtrlG, which recalculates totals from the now
            ' complete grid.
            FillGooddr.Close() : FillGoodcmd.Dispose()
            DisableCtrlG()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, "ERR#GOODS")
        End Try
    End Sub
    ''' <summary>
    ''' An empty grid forces entry mode with modify and remove disabled. Otherwise the grid is
    ''' active and the entry panel locked. Totals are recalculated in both cases.
    ''' </summary>
    Private Sub DisableCtrlG()
        If DgGoodsDet.Rows.Count <= 0 Then
            BtnGMod.Enabled = False
            BtnGRem.Enabled = False
            PnlGoodGrid.Enabled = False
            PnlGoodsEnt.Enabled = True
        Else
            PnlGoodGrid.Enabled = True
            PnlGoodsEnt.Enabled = False
            BtnGNew.Enabled = True
            BtnGMod.Enabled = True
            BtnGRem.Enabled = True
            ' Restores the remembered cell only while Growid is still within the current row count
            ' and its column is visible.
            If Growid < DgGoodsDet.RowCount And DgGoodsDet.Columns.Item(Gcolid).Visible = True Then
                DgGoodsDet.Item(Gcolid, Growid).Selected = True
            End If
        End If
        CalcTotal()
    End Sub
    ''' <summary>
    ''' Undoes the stock effect of saved goods lines before they are deleted. The default of -1
    ''' covers every line of this challan (Flag and SLINK); any other value selects one line by
    ''' SRNO. Stock is touched only when the setup flag for the challan's direction is "Y".
    ''' </summary>
    Private Sub GoodsReverseEff(Optional ByVal xGDetTabid As Integer = -1)
        Try
            If (GstTool.GSetupArr(GstTool.GDCSTOCK) = "Y" And OutwardFlag) Or (GstTool.GSetupArr(GstTool.GDCSTOCKIN) = "Y" And Not OutwardFlag) Then
                Tool.structY.Cmd = New OleDbCommand("SELECT * FROM GGOODDET WHERE " & IIf(xGDetTabid = -1, " Flag = " & GFlag & " AND SLINK = " & DTabid, " SRNO = " & xGDetTabid), Tool.structY.Con)
                Tool.structY.Dr = Tool.structY.Cmd.ExecuteReader
                Do While Tool.structY.Dr.Read
                    ' Subtracts each line's quantity from the goods master, tagged as challan out
                    ' or challan in according to OutwardFlag.
                    GstTool.UpDtGGOODMast(Tool.structY.Dr!Goods, Tool.structY.Dr!Qty, Transactions.SUBTRACT, Tool.structY.Dr!Type, IIf(OutwardFlag, EntryFlag.ChallanOut, EntryFlag.ChallanIn))
                    Try
                        If GstTool.GSetupArr(GstTool.GMEDBATCH) = "Y" And Tool.structY.Dr!BATCHID > 0 Then
                            ' With batch tracking on, the line's quantity is returned to its
                            ' batch; a line of 5 on batch 12 raises BQTY of row 12 by 5.
                            Tool.DBQuery(Tool.structY.Con, "UPDATE GGOODDET SET BQTY=BQTY+" & Tool.structY.Dr!QTY & " WHERE SRNO=" & Tool.structY.Dr!BATCHID, False, True, "")
                        End If
                    Catch : End Try
                Loop : Tool.DisposeCmd(Tool.structY.Cmd, Tool.structY.Dr, Nothing)
            End If
            ' Runs whether or not stock was reversed and removes the challan's goods lines.
            Tool.DBQuery(Tool.structY.Con, "DELETE FROM GGOODDET WHERE Flag = " & GFlag & " AND SLINK = " & DTabid, True, True, "")
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, "GoodsReverseEff")
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in order, and the first failure shows a message, focuses its field and returns
    ''' False. Only when all checks pass are PartyID and AgentID set and duplicates tested.
    ''' </summary>
    Private Function CheckEntry() As Boolean
        Dim ChkEntry As Boolean = False

        If DtDATE.IsBlankDate("", False) = True Then
            MsgBox("PLEASE ENTER CHALLAN DATE !", MsgBoxStyle.Information, "ERROR")
            DtDATE.Focus()
        ElseIf TxtBILL.Text.Trim = "" Then
            MsgBox("PLEASE GIVE CHALLAN NO. !", MsgBoxStyle.Critical)
            TxtBILL.Focus()
        ElseIf TxtPartyNm.Text.Trim = "" Then
            MsgBox("PLEASE SELECT PARTY FROM THE LIST !", MsgBoxStyle.Information, "ERROR")
            TxtPartyNm.Focus()
        ElseIf DateModule.IsValidDate(DtDATE.Text, CStr("01/04/" & Tool.CurrYear), CStr("31/03/" & Tool.CurrYear + 1)) = False Then
            DtDATE.Focus()
        Else
            ' The last element of HelpValues is taken as the selected record's id.
            PartyID = TxtPartyNm.HelpValues(TxtPartyNm.HelpValues.Length - 1)
            If TxtAgentNm.Text.Trim <> "" Then
                AgentID = TxtAgentNm.HelpValues(TxtAgentNm.HelpValues.Length - 1)
            Else : AgentID = 0
            End If
            ' Rejects the challan number if it already exists for the same trading account among
            ' ENTFLAG 0 rows. When modifying, the record itself is excluded. Quotes are doubled so
            ' the number stays one SQL literal.
            ChkEntry = IIf(Tool.GetValue(Tool.structY.Con, "SELECT SRNO FROM GDELCHAL WHERE ENTFLAG = 0 AND TRADACC = " & TradAccID & " AND CHNO = '" & TxtBILL.Text.Trim.Replace("'", "''") & "'" & IIf(ModifyFlag = True, " AND SRNO <> " & DTabid, ""), True) > 0, False, True)
            If ChkEntry = False Then MsgBox("Duplicate Challan is Not Allowed !", MsgBoxStyle.Critical, "ERROR") : TxtBILL.Focus()
        End If
        Return ChkEntry
    End Function

    ''' <summary>
    ''' Concatenates the printed text of every marked row in the list, separated by page breaks.
    ''' Returns False only when nothing is printed.
    ''' </summary>
    Public Function ChallanPrint() As Boolean
        Dim alldata As String = ""
        Dim xChk As Integer = 0
        ' Clears the shared output buffer before building.
        plbs.FileStr = ""
        For i As Integer = 0 To DGrdLst.RowCount - 1
            Try
                If DGrdLst.Item(DgMARK.Name, i).Value Then
                    ' On one line, both statements depend on the If, so a break goes before every
                    ' marked challan but the first; marked rows 0 and 2 give PrintChallan(0),
                    ' PAGEBREAK, PrintChallan(2).
                    If xChk = 1 Then xChk = 0 : alldata += plbs.PAGEBREAK
                    xChk = 1
                    alldata += PrintChallan(i)
                End If
            Catch : MsgBox(Err.Description, MsgBoxStyle.Critical, "B#" & i)
            End Try
        Next
        ' With nothing marked, the user may print the current row. Declining, or having no current
        ' row, empties the buffer and returns False.
        If xChk = 0 Then
            If MsgBox("you have not selected any record !" & vbCrLf & "Do you wish to generate challan for current record ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes AndAlso DGrdLst.CurrentRow IsNot Nothing Then
                alldata = alldata & PrintChallan(DGrdLst.CurrentRow.Index)
            Else : alldata = "" : plbs.FileStr = "" : Return False
            End If
        End If
        ' For the specific print option, the part of plbs.FileStr from its closing body tag onward
        ' is appended, so the combined output ends with it.
        If PrintOpt.RdSpec.Checked = True And alldata.Trim <> "" Then
            alldata = alldata & vbCrLf & plbs.FileStr.Substring(plbs.FileStr.IndexOf("</body>"))
        End If
        plbs.FileStr = alldata
        Return True
    End Function

End Class
End Namespace
