' Loads, refreshes and checks the goods-detail grid of an order or quotation entry form, and
' builds print output for rows marked in a list grid. FillGoodsGrid reads every goods record
' linked to entry DTabid and hands each open reader to UpdtDgGoodRow. UpdtDgGoodRow can also run
' its own query after an add or modify. DisableCtrlG then switches the grid and entry panels and
' recalculates totals. CheckEntry stops at the first failed check, and ChallanPrint joins
' PrintForm output into plbs.filestr.
Imports System.Data.OleDb

Namespace ValriLio
Partial Public Class GOrdForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies one goods record into grid row i. If pDr is passed, the caller owns the reader and
    ''' its current record. If pDr is Nothing, the method opens its own reader; because Cmd is then
    ''' set, it disposes that reader and calls DisableCtrlG at the end.
    ''' </summary>
    Private Sub UpdtDgGoodRow(Optional ByVal i As Integer = 0, Optional ByVal pDr As OleDbDataReader = Nothing)

        Dim Cmd As OleDbCommand = Nothing
        Dim lsrno As Integer = GDetTabID
        Try
            If IsNothing(pDr) = True Then
                ' In add mode a new row is appended and stamped with GDetTabID as its SRNO. In
                ' modify mode the row holding the current cell is refreshed, so a current cell
                ' must exist.
                If GModifyFlag = False Then
                    DgGoodsDet.Rows.Add(1)
                    i = DgGoodsDet.RowCount - 1
                    DgGoodsDet.Item("DgGSRNO", i).Value = lsrno
                Else
                    i = DgGoodsDet.CurrentCell.RowIndex
                End If
                ' Reuses the base query Gcmdstr and filters it by the SRNO already in the row, so
                ' a new row must be stamped before this line.
                Cmd = New OleDbCommand(Gcmdstr & " WHERE SRNO = " & DgGoodsDet.Item("DgGSRNO", i).Value, structY.Con)
                pDr = Cmd.ExecuteReader
                ' The result of Read is ignored. If nothing matches, HasRows below is False and
                ' the row keeps only its SRNO.
                pDr.Read()
            End If
            If pDr.HasRows = True Then
                DgGoodsDet.Rows(i).Cells("DgGSRNO").Value = pDr.Item("SRNO") : DgGoodsDet.Rows(i).Cells("DgGGOODS").Value = pDr.Item("Goods")
                DgGoodsDet.Rows(i).Cells("DgGNAME").Value = pDr.Item("GNAME") : DgGoodsDet.Rows(i).Cells("DgGSTRT").Value = pDr.Item("GSTRATE")
                DgGoodsDet.Rows(i).Cells("DgQTY").Value = pDr.Item("QTY") : DgGoodsDet.Rows(i).Cells("DgRATE").Value = pDr.Item("RATE")

                DgGoodsDet.Rows(i).Cells("DgTOTAMT").Value = pDr.Item("GTOT1") : DgGoodsDet.Rows(i).Cells("DgIGST").Value = pDr.Item("IGST")
                DgGoodsDet.Rows(i).Cells("DgCGST").Value = pDr.Item("CGST") : DgGoodsDet.Rows(i).Cells("DgSGST").Value = pDr.Item("SGST")
                DgGoodsDet.Rows(i).Cells("DgCess").Value = pDr.Item("CESS") : DgGoodsDet.Rows(i).Cells("DgTOTAL").Value = pDr.Item("TOTAL")
                ' If DELDATE or REMARK cannot be read or formatted, the error is swallowed and the
                ' rest of the row still loads. A failure in the date call also leaves REMARK
                ' unset, because it comes later on the same line.
                Try
                    DgGoodsDet.Rows(i).Cells("DgGDelDate").Value = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(pDr.Item("DELDATE").ToString) : DgGoodsDet.Rows(i).Cells("DgGRem").Value = pDr.Item("REMARK")
                Catch
                End Try
                DgGoodsDet.Rows(i).Cells("DgGTEXT1").Value = pDr.Item("GText1").ToString.Trim : DgGoodsDet.Rows(i).Cells("DgGTEXT2").Value = pDr.Item("GText2").ToString.Trim
                DgGoodsDet.Rows(i).Cells("DgGTEXT3").Value = pDr.Item("GText3").ToString.Trim : DgGoodsDet.Rows(i).Cells("DgGTEXT4").Value = pDr.Item("GText4").ToString.Trim
                DgGoodsDet.Rows(i).Cells("DgGTEXT5").Value = pDr.Item("GText5").ToString.Trim : DgGoodsDet.Rows(i).Cells("DgGTEXT6").Value = pDr.Item("GText6").ToString.Trim
                DgGoodsDet.Rows(i).Cells("DgGTEXT7").Value = pDr.Item("GText7").ToString.Trim : DgGoodsDet.Rows(i).Cells("DgGTEXT8").Value = pDr.Item("GText8").ToString.Trim

                DgGoodsDet.Rows(i).Cells("DgGNUMBER1").Value = pDr.Item("GNumber1") : DgGoodsDet.Rows(i).Cells("DgGNUMBER2").Value = pDr.Item("GNumber2")
                DgGoodsDet.Rows(i).Cells("DgGNUMBER3").Value = pDr.Item("GNumber3") : DgGoodsDet.Rows(i).Cells("DgGNUMBER4").Value = pDr.Item("GNumber4")

                DgGoodsDet.Rows(i).Cells("DgGDATE1").Value = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(pDr.Item("GDate1").ToString.Trim)
                DgGoodsDet.Rows(i).Cells("DgGDATE2").Value = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(pDr.Item("GDate2").ToString.Trim)

                Dim Cmd2 As OleDbCommand
                Dim Dr2 As OleDbDataReader
                Try


                    ' Only purchase and sale orders get a quantity schedule. For other entry types
                    ' the DgGQTYDET cell is left unchanged.
                    Select Case EntType
                        Case OPTPURCHASEORDER, OPTSALEORDER
                            ' The cell is cleared first so the loop below builds the text from
                            ' scratch and does not append to an earlier refresh.
                            DgGoodsDet.Rows(i).Cells("DgGQTYDET").Value = ""
                            Cmd2 = New OleDbCommand("SELECT * FROM GORDQTYDET WHERE SLINK=" & DTabid & " AND GSRNO=" & DgGoodsDet.Rows(i).Cells("DgGSRNO").Value & " ORDER BY QDATE,QTY", structY.Con)
                            Dr2 = Cmd2.ExecuteReader
                            Do While Dr2.Read = True
                                ' Builds comma-separated QDATESTR^QTY pairs ordered by date, then
                                ' quantity. For example, rows (d1, 5) and (d2, 3) give
                                ' "d1^5,d2^3". The comma is added only when the cell is not empty,
                                ' so there is no leading comma.
                                DgGoodsDet.Rows(i).Cells("DgGQTYDET").Value += IIf(DgGoodsDet.Rows(i).Cells("DgGQTYDET").Value <> "", ",", "") & Dr2("QDATESTR").ToString.Trim & "^" & Dr2("QTY").ToString.Trim
                            Loop
                            Tool.DisposeCmd(Cmd2, Dr2, Nothing)
                    End Select
                Catch
                    ' A schedule failure is reported on its own, and the goods fields already
                    ' copied into the row stay in place.
                    MsgBox(Err.Description, MsgBoxStyle.Critical, "ERR#QTYDET")
                End Try
            End If

        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, "ERR#GROW")
        End Try
        ' Only the self-querying path disposes here. A reader passed in by FillGoodsGrid is closed
        ' by that caller, which also calls DisableCtrlG once after its loop rather than for every
        ' row.
        If IsNothing(Cmd) = False Then
            Tool.DisposeCmd(Cmd, pDr, Nothing)
            DisableCtrlG()
        End If
    End Sub
    Public Sub FillGoodsGrid()
        Try
            Dim Cmd As OleDbCommand = Nothing
            Dim Dr As OleDbDataReader

            Dim BS As New BindingSource
            Dim i As Integer = 0
            ' Selects every goods record linked to the current entry. The grid is cleared only
            ' after the reader has opened, so a failed query leaves the old rows visible.
            Cmd = New OleDbCommand(Gcmdstr & " WHERE SLINK = " & DTabid, structY.Con)
            Dr = Cmd.ExecuteReader
            DgGoodsDet.Rows.Clear()
            Do While Dr.Read
                ' The row is added before the call, so index i matches the reader's record order.
                ' Passing Dr stops UpdtDgGoodRow from querying or disposing.
                DgGoodsDet.Rows.Add(1)
                UpdtDgGoodRow(i, Dr)
                i += 1
            Loop
            Dr.Close()
            Cmd.Dispose()
            DisableCtrlG()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, "ERR#GOODS")
        End Try
    End Sub
    Private Sub DisableCtrlG()
        ' With an empty grid, only the entry panel is usable and modify and remove are disabled.
        ' BtnGNew is left as it was.
        If DgGoodsDet.Rows.Count <= 0 Then
            BtnGMod.Enabled = False : BtnGRem.Enabled = False : PnlGoodGrid.Enabled = False : PnlGoodsEnt.Enabled = True
        Else
            PnlGoodGrid.Enabled = True : PnlGoodsEnt.Enabled = False
            BtnGNew.Enabled = True : BtnGMod.Enabled = True : BtnGRem.Enabled = True
            ' Restores the earlier selection at Gcolid and Growid only while that row index is
            ' still within the grid and the column is visible.
            If Growid < DgGoodsDet.RowCount And DgGoodsDet.Columns(Gcolid).Visible = True Then
                DgGoodsDet.Item(Gcolid, Growid).Selected = True
            End If
        End If
        ' Totals are recalculated in both branches, so every load, add or modify path ends with
        ' fresh totals.
        CalcTotal()
    End Sub
    ''' <summary>
    ''' chk starts False, so any failed check returns False after moving focus to the control at
    ''' fault. The result is True only when every check passes and no duplicate number exists.
    ''' </summary>
    Private Function CheckEntry() As Boolean
        Dim chk As Boolean = False
        If EntType = OPTSALEORDER Or EntType = OPTPURCHASEORDER Then
            If DtORDDATE.IsBlankDate("", False) = True Then
                MsgBox("PLEASE ENTER ORDER DATE !", MsgBoxStyle.Information, "ERROR")
                DtORDDATE.Focus()
            ElseIf TxtOrdNo.Text.Trim = "" Then
                MsgBox("PLEASE GIVE ORDER NO. !", MsgBoxStyle.Critical)
                TxtOrdNo.Focus()
            ElseIf TxtPartyNm.Text.Trim = "" Then
                MsgBox("PLEASE SELECT PARTY FROM THE LIST !", MsgBoxStyle.Information, "ERROR")
                TxtPartyNm.Focus()
            ElseIf TxtTOTGVAL.Value() = 0 Then
                MsgBox("PLEASE ENTER GOODS DETAIL !", MsgBoxStyle.Information, "ERROR")
                BtnGNew.Focus()
            Else
                ' Here & binds more loosely than +, so CurrYear + 1 is added first. The range runs
                ' from 1 April of CurrYear to 31 March of the next year.
                If IsValidDate(DtORDDATE.Text, "01/04/" & CurrYear, "31/03/" & CurrYear + 1) = False Then
                    DtORDDATE.Focus()
                Else
                    ' Single quotes in the order number are doubled before they go into the SQL.
                    ' In modify mode the entry's own SRNO is excluded. A returned SRNO above zero
                    ' means a duplicate, which turns chk False.
                    chk = CBool(IIf(Tool.GetValue(structY.Con, "SELECT SRNO FROM GOrdForm WHERE ENTFLAG = " & EntType & " AND ORDNO = '" & TxtOrdNo.Text.Trim.Replace("'", "''") & "'" &
                                            IIf(ModifyFlag = True, " AND SRNO <> " & DTabid, ""), True) > 0, False, True))
                    If chk = False Then
                        MsgBox("Duplicate Order is Not Allowed !", MsgBoxStyle.Critical, "ERROR") : TxtOrdNo.Focus()
                    End If
                End If
            End If
        Else
            If DtQDATE.IsBlankDate("", False) = True Then
                MsgBox("PLEASE ENTER QUOTATION DATE !", MsgBoxStyle.Information, "ERROR")
                DtQDATE.Focus()
            ElseIf TxtQno.Text.Trim = "" Then
                MsgBox("PLEASE GIVE QUOTATION NO. !", MsgBoxStyle.Critical)
                TxtQno.Focus()
            ElseIf TxtCParty.Text.Trim = "" And ChkDirectParty.Checked = True Then
                MsgBox("PLEASE ENTER PARTY NAME !", MsgBoxStyle.Information, "ERROR")
                TxtCParty.Focus()
            ElseIf TxtPartyNm.Text.Trim = "" And ChkDirectParty.Checked = False Then
                MsgBox("PLEASE SELECT PARTY FROM THE LIST !", MsgBoxStyle.Information, "ERROR")
                TxtPartyNm.Focus()
            ElseIf TxtTOTGVAL.Value() = 0 Then
                MsgBox("PLEASE ENTER GOODS DETAIL !", MsgBoxStyle.Information, "ERROR")
                BtnGNew.Focus()
            Else
                If IsValidDate(DtQDATE.Text, "01/04/" & CurrYear, "31/03/" & CurrYear + 1) = False Then
                    DtQDATE.Focus()
                Else
                    ' Same duplicate test as for orders, but keyed on the quotation number QNO.
                    chk = CBool(IIf(Tool.GetValue(structY.Con, "SELECT SRNO FROM GOrdForm WHERE ENTFLAG = " & EntType & " AND QNO = '" & TxtQno.Text.Trim.Replace("'", "''") & "'" &
                                           IIf(ModifyFlag = True, " AND SRNO <> " & DTabid, ""), True) > 0, False, True))
                    If chk = False Then
                        MsgBox("Duplicate Quotation is Not Allowed !", MsgBoxStyle.Critical, "ERROR") : TxtQno.Focus()
                    End If
                End If
            End If
        End If
        Return chk
    End Function

    ''' <summary>
    ''' Returns False only when nothing is marked and the user declines the prompt or there is no
    ''' current row. Otherwise plbs.filestr holds the combined output.
    ''' </summary>
    Public Function ChallanPrint() As Boolean
        Dim Fstr As String = ""
        Dim pgbrk As Integer = 0
        plbs.filestr = ""
        For I = 0 To DGrdLst.RowCount - 1
            Try
                If CBool(DGrdLst.Item(DgMARK.Name, I).Value) = True Then
                    ' pgbrk becomes 1 once a row is marked. A break is inserted only
                    ' between printed documents.
                    pgbrk = 1
                    Dim lpart As String = PrintForm(I)
                    If Fstr <> "" Then
                        ' A break goes only before the second and later parts, so the output never
                        ' begins with a page break.
                        Fstr += plbs.PAGEBREAK
                    End If
                    Fstr += lpart
                End If
            Catch ex As Exception
                ' A failing row is reported with its index and skipped, and the remaining marked
                ' rows still print.
                MsgBox(Err.Description, MsgBoxStyle.Critical, "B#" & I)
            End Try
        Next
        If pgbrk = 0 Then
            ' AndAlso shows the prompt first and checks CurrentRow only after Yes. A Yes with no
            ' current row therefore cancels.
            If MsgBox("you have not selected any record !" & vbCrLf & "Do you wish to generate order for current record ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes AndAlso DGrdLst.CurrentRow IsNot Nothing Then
                Fstr += PrintForm(DGrdLst.CurrentRow.Index)
            Else
                Fstr = ""
                plbs.filestr = ""
                Return False
            End If
        End If
        If (PrintOpt.RdSpec.Checked = True) And (Fstr.Trim <> "") Then
            ' Needs plbs.filestr to contain "</body>" at this point. The text from that tag onward
            ' is appended to close the combined output.
            Fstr += vbCrLf & plbs.filestr.Substring(plbs.filestr.IndexOf("</body>"))
        End If
        plbs.filestr = Fstr
        Return True
    End Function
End Class
End Namespace
