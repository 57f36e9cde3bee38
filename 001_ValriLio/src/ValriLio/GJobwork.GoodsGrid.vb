' Manages the goods detail grid of the jobwork form: it loads rows from the database, copies the
' selected row into the entry controls, reverses stock effects before deleting rows, validates the
' header entry and builds challan print text. FillGoodsGrid runs one query and passes each open
' reader row to UpdtDgGoodRow. UpdtDgGoodRow can also fetch a single row by SRNO when it is called
' without a reader. After rows change, DisableCtrlG switches between the grid and entry panels and
' calls CalcTotal, so totals are refreshed after each load. GoodsReverseEff undoes quantities
' through UpDtGGOODMast and then deletes the same GGOODDET rows. State is shared through form
' fields such as GDetTabID, JWTabID, GModifyFlag and filestr.
Imports Newtonsoft.Json
Imports System.Data.OleDb
Namespace ValriLio
Partial Public Class GJobwork
    Inherits System.Windows.Forms.Form

    '======================================================= Vars for Detail Grid

    Private Sub ShowGoodsDetail()
        ' Any failure, such as no current row or a null cell, is swallowed and can leave the
        ' controls only partly filled.
        Try
            GDetTabID = DgGoodsDet.CurrentRow.Cells(DgGSRNO.Name).Value
            GoodsID = DgGoodsDet.CurrentRow.Cells(DgGGOODS.Name).Value
            TxtGoodsNm.Text = DgGoodsDet.CurrentRow.Cells(DgGNAME.Name).Value
            TxtQTY.Text = DgGoodsDet.CurrentRow.Cells(DgQTY.Name).Value
            TxtRATE.Text = DgGoodsDet.CurrentRow.Cells(DgRATE.Name).Value
            TxtGTOTAL.Text = DgGoodsDet.CurrentRow.Cells(DgTOTAMT.Name).Value
            ' The unit string is read from GGOODS over structC.Con, not from the grid, so it costs
            ' one query per row change.
            LblUnit.Text = GetValue(structC.Con, "SELECT [UTYPESTR] FROM GGOODS WHERE SRNO = " & GoodsID, True)
            TxtCh2.Text = DgGoodsDet.CurrentRow.Cells(DgJCol1.Name).Value
            TxtCh3.Text = DgGoodsDet.CurrentRow.Cells(DgJCol2.Name).Value
            LblGSTRate.Text = DgGoodsDet.CurrentRow.Cells(DgGSTRT.Name).Value
            ' The grid column stores the combo index itself, not its text.
            CboGdType.SelectedIndex = DgGoodsDet.CurrentRow.Cells(DgGDTYPE.Name).Value
            ' The batch box is cleared first so that a row with no batch (value 0 or empty) does
            ' not keep the previous row's batch; only a positive value sets a new one.
            TxtMedBatch.Text = ""
            If Val(DgGoodsDet.CurrentRow.Cells(DgBatchId.Name).Value) > 0 Then TxtMedBatch.SetHelpValue(DgGoodsDet.CurrentRow.Cells(DgBatchId.Name).Value)
        Catch : End Try
    End Sub

    ''' <summary>
    ''' Fires on every cell entry, so moving between cells of the same row reloads the controls too.
    ''' </summary>
    Private Sub DgGoodsDet_CellEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgGoodsDet.CellEnter
        ShowGoodsDetail()
    End Sub

    ''' <summary>
    ''' Works in two modes. Given pDr, it copies the reader's current record into row i and leaves
    ''' the reader to the caller. Without pDr, it fetches the record itself: in new mode it appends
    ''' a row stamped with GDetTabID, in modify mode it uses the current row, then it queries
    ''' Gcmdstr filtered by that row's SRNO.
    ''' </summary>
    Private Sub UpdtDgGoodRow(Optional ByVal i As Integer = 0, Optional ByVal pDr As OleDbDataReader = Nothing)
        Dim cmd As OleDbCommand = Nothing
        Dim xGDetTabID As Integer = GDetTabID '(To use Local Variable within this Sub)
        Try
            If IsNothing(pDr) Then
                If Not GModifyFlag Then
                    DgGoodsDet.Rows.Add(1)
                    i = DgGoodsDet.RowCount - 1
                    DgGoodsDet.Item("DgGSRNO", i).Value = xGDetTabID
                Else
                    i = DgGoodsDet.CurrentCell.RowIndex
                End If
                ' Gcmdstr must already contain a WHERE clause, since the filter is appended with
                ' AND.
                cmd = New OleDbCommand(Gcmdstr & " AND SRNO = " & DgGoodsDet.Item("DgGSRNO", i).Value, structY.Con)
                pDr = cmd.ExecuteReader()
                pDr.Read()
            End If
            ' Only HasRows is tested, not the result of Read above.
            If pDr.HasRows() Then
                DgGoodsDet.Rows(i).Cells("DgGSRNO").Value = pDr("SRNO")
                DgGoodsDet.Rows(i).Cells("DgGGOODS").Value = pDr("Goods")
                DgGoodsDet.Rows(i).Cells("DgGNAME").Value = pDr("GNAME")
                DgGoodsDet.Rows(i).Cells("DgQTY").Value = pDr("QTY")
                DgGoodsDet.Rows(i).Cells("DgRATE").Value = pDr("RATE")
                DgGoodsDet.Rows(i).Cells("DgTOTAMT").Value = pDr("GTOT1")
                DgGoodsDet.Rows(i).Cells("DgJCOL1").Value = pDr("BALNO")
                DgGoodsDet.Rows(i).Cells("DgJCOL2").Value = pDr("DESNO")
                DgGoodsDet.Rows(i).Cells("DgGSTRT").Value = pDr("GSTRATE")
                ' GDTYPE, BATCHID/BQTY and REMARK each sit in their own Try, so a query without
                ' those columns still fills the rest; a failure on BATCHID also skips BQTY.
                Try
                    DgGoodsDet.Rows(i).Cells("DgGDTYPE").Value = pDr("GDTYPE")
                Catch : End Try
                Try
                    DgGoodsDet.Rows(i).Cells("DgBatchId").Value = pDr("BATCHID")
                    DgGoodsDet.Rows(i).Cells("DgBalQty").Value = pDr("BQTY")
                Catch : End Try
                Try : DgGoodsDet.Rows(i).Cells("DgGRem").Value = pDr("REMARK").ToString.Trim
                Catch : End Try
            End If
        Catch : End Try
        ' cmd is only set in self-fetch mode, so only then is the reader disposed and the buttons
        ' refreshed; FillGoodsGrid calls DisableCtrlG once after its loop instead.
        If Not IsNothing(cmd) Then
            Dim ncon As OleDbConnection = Nothing
            DisposeCmd(cmd, pDr, ncon)
            DisableCtrlG()
        End If
    End Sub

    ''' <summary>
    ''' xGCmdStr replaces the default query (Gcmdstr AND SLINK = JWTabID); ClrGrid False appends
    ''' after the existing rows; xCon defaults to structY.Con.
    ''' </summary>
    Sub FillGoodsGrid(Optional ByVal xGCmdStr As String = "", Optional ByVal ClrGrid As Boolean = True, Optional ByVal xCon As OleDb.OleDbConnection = Nothing)

        Dim tmpDr As OleDbDataReader
        Dim cmd As OleDbCommand = Nothing
        Dim BIND As New System.Windows.Forms.BindingSource
        Dim rNo As Integer = 0

        If IsNothing(xCon) Then xCon = structY.Con
        Try
            If xGCmdStr.Trim <> "" Then
                cmd = New OleDbCommand(xGCmdStr, xCon)
            Else
                cmd = New OleDbCommand(Gcmdstr & " AND SLINK = " & JWTabID, xCon)
            End If
            tmpDr = cmd.ExecuteReader

            If ClrGrid Then DgGoodsDet.Rows.Clear()
            ' The row index starts after any kept rows: with 3 rows and ClrGrid False, the first
            ' fetched record goes to index 3.
            rNo = DgGoodsDet.RowCount

            While tmpDr.Read
                DgGoodsDet.Rows.Add(1)
                UpdtDgGoodRow(rNo, tmpDr)
                rNo += 1
            End While
            tmpDr.Close()
            cmd.Dispose()
            DisableCtrlG()
        Catch
            MsgBox(Err().Description, MsgBoxStyle.Critical, "ERR#GOODS")
        End Try
    End Sub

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
            ' Reselects the cell at Growid/Gcolid only when that row still exists and the column
            ' is visible.
            If Growid < DgGoodsDet.RowCount And DgGoodsDet.Columns(Gcolid).Visible Then DgGoodsDet.Item(Gcolid, Growid).Selected = True
        End If
        ' Runs in both branches, so totals are recomputed whether or not the grid is empty.
        CalcTotal()
    End Sub

    ''' <summary>
    ''' A value of -1 targets every goods row of the current jobwork with flag GFlag; any other
    ''' value targets just that SRNO.
    ''' </summary>
    Private Sub GoodsReverseEff(Optional ByVal xGDetTabid As Integer = -1)
        Try
            structY.Cmd = New OleDbCommand("SELECT * FROM GGOODDET WHERE " & IIf(xGDetTabid = -1, " Flag = " & GFlag & " AND SLINK = " & JWTabID, " SRNO = " & xGDetTabid), structY.Con)
            structY.Dr = structY.Cmd.ExecuteReader
            While structY.Dr.Read
                ' SUBTRACT undoes the stock movement; the input flag is JWOUT or JWIN depending on
                ' OutwardFlag.
                UpDtGGOODMast(structY.Dr("Goods"), structY.Dr("Qty"), Transactions.SUBTRACT, structY.Dr("Type"), IIf(OutwardFlag, TOOL.INPUTFLAG.JWOUT, TOOL.INPUTFLAG.JWIN))
                Try
                    If OutwardFlag Then
                        ' For outward rows tied to a batch, the quantity goes back to that batch
                        ' row's BQTY: QTY 5 on BATCHID 12 raises BQTY of SRNO 12 by 5.
                        If structY.Dr("BATCHID") > 0 Then DBQuery(structY.Con, "UPDATE GGOODDET SET BQTY=BQTY+" & structY.Dr("QTY") & " WHERE SRNO=" & structY.Dr("BATCHID"), False, True, "") 'False => To Reverse Addition in Qty
                    End If
                Catch : End Try
            End While
            Dim ncon As OleDbConnection = Nothing
            DisposeCmd(structY.Cmd, structY.Dr, ncon)
            ' Uses the same WHERE clause as the SELECT, so the rows deleted are the ones whose
            ' effects were just reversed.
            DBQuery(structY.Con, "DELETE FROM GGOODDET WHERE " & IIf(xGDetTabid = -1, " Flag = " & GFlag & " AND SLINK = " & JWTabID, " SRNO = " & xGDetTabid), True, True, "")
        Catch
            MsgBox(Err().Description, MsgBoxStyle.Critical, "GoodsReverseEff")
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every check passes and no duplicate document number exists; each
    ''' failing check shows a message, focuses its control and returns False.
    ''' </summary>
    Private Function CheckEntry() As Boolean
        CheckEntry = False

        If OutwardFlag Then
            If DtDATE.IsBlankDate Then
                MsgBox("PLEASE ENTER DOCUMENT DATE !", MsgBoxStyle.Information, "ERROR")
                DtDATE.Focus()
            ElseIf Not IsValidDate(DtDATE.Text, "01/04/" & CurrYear, "31/03/" & CurrYear + 1) Then
                DtDATE.Focus()
            ElseIf TxtBILL.Text.Trim = "" Then
                MsgBox("PLEASE GIVE DOCUMENT NO. !", MsgBoxStyle.Critical)
                TxtBILL.Focus()
            ElseIf TxtPartyNm.Text.Trim = "" Then
                MsgBox("PLEASE SELECT PARTY FROM THE LIST !", MsgBoxStyle.Information, "ERROR")
                TxtPartyNm.Focus()
            ElseIf CboBTYPE.SelectedIndex = 0 And (CompArr(CSTATE) <> cboPplace.Text Or ChkSEZ.Checked) Then
                If MsgBox("MISMATCH BETWEEN 'STATE OF SUPPLY' AND 'COMPANY STATE'" & vbCrLf & vbCrLf & "DO YOU WISH TO SELECT INTERSTATE ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    CboBTYPE.SelectedIndex = 1
                    Return Me.CheckEntry()
                End If
            ElseIf CboBTYPE.SelectedIndex = 1 And CompArr(CSTATE) = cboPplace.Text And Not ChkSEZ.Checked Then
                If MsgBox("MISMATCH BETWEEN 'STATE OF SUPPLY' AND 'COMPANY STATE'" & vbCrLf & vbCrLf & "DO YOU WISH TO SELECT INTRASTATE ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    CboBTYPE.SelectedIndex = 0
                    Return Me.CheckEntry()
                End If
            Else
                ' The party id is taken from the last help value.
                PartyID = TxtPartyNm.HelpValues(TxtPartyNm.HelpValues.Length - 1)
                ' A duplicate is any outward entry (ENTFLAG 0) with the same document number,
                ' quotes doubled. When modifying, the record's own SRNO is excluded. A found SRNO
                ' above 0 gives False.
                CheckEntry = CBool(IIf(GetValue(structY.Con, "SELECT SRNO FROM GJOBWORK WHERE ENTFLAG = 0 AND DOCNO = '" & TxtBILL.Text.Trim.Replace("'", "''") & "'" & IIf(ModifyFlag, " AND SRNO <> " & JWTabID, ""), True) > 0, False, True))
                If Not CheckEntry Then
                    MsgBox("Duplicate Jobwork is Not Allowed !", MsgBoxStyle.Critical, "ERROR")
                    TxtBILL.Focus()
                End If
            End If
        Else
            If DtIDATE.IsBlankDate Then
                MsgBox("PLEASE ENTER DOCUMENT DATE !", MsgBoxStyle.Information, "ERROR")
                DtIDATE.Focus()
            ElseIf Not IsValidDate(DtIDATE.Text, "01/04/" & CurrYear, "31/03/" & CurrYear + 1) Then
                DtIDATE.Focus()
            ElseIf TxtIDOCNO.Text.Trim = "" Then
                MsgBox("PLEASE GIVE DOCUMENT NO. !", MsgBoxStyle.Critical)
                TxtIDOCNO.Focus()
            ElseIf TxtOWDetail.Text.Trim = "" Then
                MsgBox("PLEASE SELECT OUTWARD DETAIL FROM THE LIST !", MsgBoxStyle.Information, "ERROR")
                TxtOWDetail.Focus()
            Else
                ' For inward entries, the last help value is the outward record id and the one
                ' before it is the party id.
                OWTabID = TxtOWDetail.HelpValues(TxtOWDetail.HelpValues.Length - 1)
                PartyID = TxtOWDetail.HelpValues(TxtOWDetail.HelpValues.Length - 2)
                CheckEntry = CBool(IIf(GetValue(structY.Con, "SELECT SRNO FROM GJOBWORK WHERE ENTFLAG = 1 AND DOCNO = '" & TxtIDOCNO.Text.Trim.Replace("'", "''") & "'" & IIf(ModifyFlag, " AND SRNO <> " & JWTabID, ""), True) > 0, False, True))
                If Not CheckEntry Then
                    MsgBox("Duplicate Jobwork is Not Allowed !", MsgBoxStyle.Critical, "ERROR")
                    TxtIDOCNO.Focus()
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Joins the challan text of every marked DGrdLst row into filestr. It returns False only when
    ''' nothing is marked and the user declines, or when there is no current row.
    ''' </summary>
    Function ChallanPrint() As Boolean
        Dim tmpStr As String = ""
        Dim pageBreak As Integer = 0
        filestr = ""

        For i As Integer = 0 To DGrdLst.RowCount - 1
            Try
                If CBool(DGrdLst.Item(DgMARK.Name, i).Value) Then
                    ' The flag puts a PAGEBREAK before each challan except the first.
                    If pageBreak = 1 Then tmpStr += PAGEBREAK
                    pageBreak = 1
                    tmpStr += PrintChallan(i)
                End If
            Catch
                MsgBox(Err().Description, MsgBoxStyle.Critical, "B#" & i)
            End Try
        Next

        If pageBreak = 0 Then
            ' Answering Yes with no current row still falls to the cancel branch.
            If MsgBox("you have not selected any record !" & vbCrLf & "Do you wish to generate challan for current record ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes AndAlso DGrdLst.CurrentRow IsNot Nothing Then
                tmpStr += PrintChallan(DGrdLst.CurrentRow.Index)
            Else
                tmpStr = ""
                filestr = ""
                Return False
            End If
        End If

        ' With the RdSpec option, the text from "</body>" onward in filestr, as it stands after
        ' the PrintChallan calls, is appended to close the combined document.
        If My.Forms.PrintOpt.RdSpec.Checked And tmpStr.Trim <> "" Then
            tmpStr += vbCrLf & filestr.Substring(filestr.IndexOf("</body>"))
        End If
        filestr = tmpStr
        Return True
    End Function
End Class
End Namespace
