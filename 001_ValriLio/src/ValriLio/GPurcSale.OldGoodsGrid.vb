' The class cancels a listed invoice, lists a party's earlier records in a side panel, and builds
' challan print text. FillOldGoodsGrid fills DgOldGDet from one of three sources: expenditure
' records, invoice rows or goods lines. The radio buttons pick the source, and OptionFlag decides
' whether the rows come from the party's history or from the one invoice chosen in TxtInvHelp.
' That invoice may sit in another year's database. The methods share form state such as PartyID,
' PSTabID, OptionFlag, cmdstr, Gcmdstr and filestr, and ChallanPrint passes its result back
' through filestr.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Imports mySWTOOL.melraRel.CTLMSG
Imports mySWTOOL.melraRel.LNMSG
Imports mySWTOOL.melraRel.Mydate1
Namespace ValriLio
Partial Public Class GPurcSale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' OptionFlag is compared with these values, 3 for a debit note and 4 for a credit note. For
    ''' either one, FillOldGoodsGrid reads only the invoice picked in TxtInvHelp instead of the
    ''' party's history.
    ''' </summary>
    Public ReadOnly OPTCREDITNOTE As Integer = 4, OPTDEBITNOTE As Integer = 3

    ''' <summary>
    ''' Two confirmations must both be answered Yes, and each defaults to No. Cancelling marks the
    ''' record with CNCLFLG rather than deleting it, after its effects have been reversed.
    ''' </summary>
    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If Not IsNothing(Me.DGrdLst.CurrentRow) Then
            If MsgBox("Do you Really Wish to CANCEL this Invoice ?" & ControlChars.NewLine _
                   & ControlChars.NewLine & ControlChars.NewLine _
                   & "INVOICE NO. : " & Me.DGrdLst.CurrentRow.Cells(DgBILL.Name).Value & ControlChars.NewLine _
                   & "DATE : " & Me.DGrdLst.CurrentRow.Cells(DDgDATE.Name).Value & ControlChars.NewLine _
                   & "PARTY : " & Me.DGrdLst.CurrentRow.Cells(DgPARTYNM.Name).Value & ControlChars.NewLine _
                   & "AMOUNT : " & Me.DGrdLst.CurrentRow.Cells(DgAMOUNT.Name).Value, _
                   MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "CANCEL INVOICE") = MsgBoxResult.Yes Then
                If MsgBox("A R E   Y O U   S U R E ? ", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.Yes Then
                    ' PSTabID takes the row's serial number before the reversal calls, and the
                    ' UPDATE below uses the same value.
                    PSTabID = Me.DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
                    PSReverseEff() : GoodsReverseEff(-1, False)
                    DBQuery(structY.Con, "UPDATE " & PSTbName & " SET CNCLFLG = 'Y' WHERE SRNO = " & PSTabID, True, True, "")
                    Me.DGrdLst.CurrentRow.Cells(DgBILL.Name).Style.BackColor = Color.Coral
                    Me.DGrdLst.CurrentRow.Cells(DgCan.Name).Value = "Y"
                    ' DgCan was set to "Y" just above, so this test is always true here and the
                    ' three buttons are disabled. Because Or does not short-circuit, the DgADTFLG
                    ' cell is still read.
                    If Me.DGrdLst.CurrentRow.Cells(DgCan.Name).Value = "Y" Or Me.DGrdLst.CurrentRow.Cells("DgADTFLG").Value Then
                        Me.BtnMod.Enabled = False : Me.BtnRem.Enabled = False : Me.btnCancel.Enabled = False
                    Else : Me.BtnMod.Enabled = True : Me.BtnRem.Enabled = True : Me.btnCancel.Enabled = True : End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Leaving any of the four TDS or TCS fields recomputes the bill total, so a typed rate or
    ''' amount is applied as soon as focus moves on.
    ''' </summary>
    Private Sub TxtTDSRt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTDS.Leave, TxtTDSRt.Leave, txtTCS.Leave, txtTCSRt.Leave
        CalcTotBillAmt()
    End Sub
    Private Sub CboCLink_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboCLink.SelectedIndexChanged
        ' Nothing is refreshed while IsFillGrid is false.
        If IsFillGrid Then
            CashCondStr = ""
            ' Index 1 keeps records with CLINK > 0 and index 2 keeps those with CLINK = 0. Any
            ' other index leaves CashCondStr empty, which means no cash filter.
            If CboCLink.SelectedIndex = 1 Then CashCondStr = " AND CLINK > 0" Else If CboCLink.SelectedIndex = 2 Then CashCondStr = " AND CLINK = 0"
            FillGrid(-1)
        End If
    End Sub
    Private Sub ChkChSame_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkChSame.CheckedChanged
        ' The challan number and date are copied only when the box becomes checked. Unchecking it
        ' leaves the copied values in place.
        If ChkChSame.Checked Then
            Me.TxtCHNO.Text = Me.TxtBILL.Text
            Me.DtCHDATE.Text = Me.DtDATE.Text
        End If
    End Sub
    Private Sub FillOldGoodsGrid()
        Dim Tmpconn As OleDbConnection = structY.Con, para As Boolean = False
        Dim Rdr As OleDbDataReader = Nothing
        Try
            ' In expenditure mode the invoice view is forced and both toggles are hidden. If
            ' RdInvc was not already checked, setting it raises CheckedChanged, whose handler
            ' calls this method again.
            If RdExpenditure.Checked Then
                RdInvc.Checked = True
                RdInvc.Visible = False
                RdGd.Visible = False
            Else
                RdInvc.Visible = True
                RdGd.Visible = True
            End If

            ' The grid is cleared before the party check, so a PartyID of 0 or less leaves it
            ' empty.
            Me.DgOldGDet.Rows.Clear()
            If PartyID > 0 Then

                ' A debit or credit note lists only one invoice, so an empty TxtInvHelp stops the
                ' fill here.
                If (OptionFlag = OPTDEBITNOTE Or OptionFlag = OPTCREDITNOTE) And TxtInvHelp.Text.Trim = "" Then
                    MsgBox("Please select Invoice from the list !", MsgBoxStyle.Information)
                    TxtInvHelp.Focus()
                    Exit Sub
                End If
                ' A positive year that differs from CurrYear opens that year's ACCYEAR.MDB, and
                ' para records that this method owns the connection. Val of a blank box gives 0,
                ' which keeps the shared connection. An opening failure is swallowed except for
                ' debit and credit notes, where it reaches the outer Catch.
                Try
                    If Val(CboFYr.Text) <> CurrYear And Val(CboFYr.Text) > 0 Then
                        Tmpconn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GCOMPPATH & "\" & Val(CboFYr.Text) & "\ACCYEAR.MDB;Jet OLEDB:Database Password=" & MstrPswd & ";")
                        Tmpconn.Open()
                        para = True
                    End If
                Catch When Not (OptionFlag = OPTDEBITNOTE Or OptionFlag = OPTCREDITNOTE) : End Try

                Dim Cmd As OleDbCommand = Nothing
                Dim i As Integer = 0
                ' The due date column shows only in invoice view, and the per-item columns show
                ' only in goods view.
                DgODue.Visible = RdInvc.Checked
                DgOGOODS.Visible = RdGd.Checked
                DgOGName.Visible = RdGd.Checked
                DgOUSTR.Visible = RdGd.Checked
                DgOGWOTAX.Visible = RdGd.Checked
                DgOQTY.Visible = RdGd.Checked
                DgORATE.Visible = RdGd.Checked
                DgODISCRT.Visible = RdGd.Checked
                DgOCGSTRT.Visible = RdGd.Checked
                DgOSGSTRT.Visible = RdGd.Checked
                DgOIGSTRT.Visible = RdGd.Checked
                DgOCESSRT.Visible = RdGd.Checked
                DgOGRATE.Visible = RdGd.Checked
                If RdExpenditure.Checked Then
                    DgOldGDet.Columns("DgODue").Visible = False
                    DgOldGDet.Columns("DgOGDISC").Visible = False
                    ' Expenditure rows whose PISRNO is 0 or equals PSTabID are read, always
                    ' through structY.Con even when another year is selected.
                    Cmd = New OleDbCommand("SELECT * FROM GEXPENDITURE WHERE (PISRNO=0 OR PISRNO=" & PSTabID & ") AND PARTY = " & PartyID & " ORDER BY DOCDATE", structY.Con)
                    Rdr = Cmd.ExecuteReader

                    While Rdr.Read
                        ' The grid was cleared above, so the counter i always equals the index of
                        ' the row just added.
                        Me.DgOldGDet.Rows.Add(1)
                        Me.DgOldGDet.Rows(i).Cells("DgOBill").Value = Rdr("DOCNO")
                        Me.DgOldGDet.Rows(i).Cells("DgODate").Value = SetDateInShowFormat(Rdr("DOCDATE"))
                        Me.DgOldGDet.Rows(i).Cells("DgOSRNO").Value = Rdr("SRNO")
                        Me.DgOldGDet.Rows(i).Cells("DgOGTOT1").Value = Rdr("AMOUNT")
                        Me.DgOldGDet.Rows(i).Cells("DgOCGST").Value = Rdr("CAMT")
                        Me.DgOldGDet.Rows(i).Cells("DgOSGST").Value = Rdr("SAMT")
                        Me.DgOldGDet.Rows(i).Cells("DgOIGST").Value = Rdr("IAMT")
                        Me.DgOldGDet.Rows(i).Cells("DgOCess").Value = Rdr("CSAMT")
                        Me.DgOldGDet.Rows(i).Cells("DgOAMTWTAX").Value = Rdr("TOTAL")
                        Me.DgOldGDet.Rows(i).Cells("DgOREM").Value = Rdr("EXPENDNM")
                        i = i + 1
                    End While

                    Rdr.Close()
                    Cmd.Dispose()
                    DgOldGDet.Focus()
                Else
                    Me.DgOldGDet.Columns("DgOGDISC").Visible = True
                    If RdInvc.Checked Then
                        If OptionFlag = OPTDEBITNOTE Or OptionFlag = OPTCREDITNOTE Then
                            ' For notes, the last HelpValues entry supplies the SRNO, and
                            ' RdPurcInv chooses between GPURCH and GSALE. Otherwise cmdstr is
                            ' extended with AND clauses, so it must already end in a WHERE
                            ' condition, and the document being edited (PSTabID) is excluded.
                            Cmd = New OleDbCommand("SELECT * FROM " & IIf(Me.RdPurcInv.Checked, "GPURCH", "GSALE") & " WHERE SRNO = " & TxtInvHelp.HelpValues(TxtInvHelp.HelpValues.Length - 1), Tmpconn)
                        Else : Cmd = New OleDbCommand(cmdstr & " AND SRNO <> " & PSTabID & " AND PARTY = " & PartyID & " ORDER BY DATE", structY.Con) : End If
                        Rdr = Cmd.ExecuteReader
                        While Rdr.Read
                            Me.DgOldGDet.Rows.Add(1)
                            Me.DgOldGDet.Rows(i).Cells("DgOBill").Value = Rdr("BILL")
                            Me.DgOldGDet.Rows(i).Cells("DgODate").Value = SetDateInShowFormat(Rdr("DATE"))
                            Me.DgOldGDet.Rows(i).Cells("DgODue").Value = SetDateInShowFormat(Rdr("DUE"))
                            ' A blank due date is skipped. A positive day difference from the due
                            ' date to DateTodayStr tints the whole row MistyRose.
                            If Rdr("Due").ToString.Trim <> "" Then
                                Dim due As Integer = MyGetDayDiff(Rdr("Due"), DateTodayStr, True)
                                If due > 0 Then Me.DgOldGDet.Rows(i).DefaultCellStyle.BackColor = Color.MistyRose
                            End If
                            Me.DgOldGDet.Rows(i).Cells("DgOSRNO").Value = Rdr("SRNO")
                            Me.DgOldGDet.Rows(i).Cells("DgOGTOT1").Value = Rdr("GROSSAMT")
                            Me.DgOldGDet.Rows(i).Cells("DgOGDISC").Value = Rdr("DISCAMT")
                            Me.DgOldGDet.Rows(i).Cells("DgOGWOTAX").Value = Rdr("AMTAFTDISC")
                            Me.DgOldGDet.Rows(i).Cells("DgOAMTWTAX").Value = Rdr("AMOUNT")
                            Me.DgOldGDet.Rows(i).Cells("DgOCGST").Value = Rdr("CGST")
                            Me.DgOldGDet.Rows(i).Cells("DgOSGST").Value = Rdr("SGST")
                            Me.DgOldGDet.Rows(i).Cells("DgOIGST").Value = Rdr("IGST")
                            Me.DgOldGDet.Rows(i).Cells("DgOCess").Value = Rdr("CESS")
                            Me.DgOldGDet.Rows(i).Cells("DgOREM").Value = Rdr("REMARK")
                            i = i + 1
                        End While
                        Rdr.Close()
                        Cmd.Dispose()
                        DgOldGDet.Focus()
                    Else
                        If OptionFlag = OPTDEBITNOTE Or OptionFlag = OPTCREDITNOTE Then
                            ' Goods lines are filtered by FLAG, BILL_IN for a purchase invoice and
                            ' BILL_OUT otherwise, and by SLINK equal to the chosen invoice's
                            ' serial number.
                            Cmd = New OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & IIf(Me.RdPurcInv.Checked, Transactions.BILL_IN, Transactions.BILL_OUT) & " AND SLINK = " & TxtInvHelp.HelpValues(TxtInvHelp.HelpValues.Length - 1), Tmpconn)
                        Else : Cmd = New OleDbCommand(Gcmdstr & " AND SLINK <> " & PSTabID & " AND PARTY = " & PartyID & " ORDER BY DATE", structY.Con) : End If
                        Rdr = Cmd.ExecuteReader
                        While Rdr.Read
                            Me.DgOldGDet.Rows.Add(1)
                            Me.DgOldGDet.Rows(i).Cells("DgOBill").Value = Rdr("REFNO")
                            Me.DgOldGDet.Rows(i).Cells("DgODate").Value = SetDateInShowFormat(Rdr("DATE"))
                            Me.DgOldGDet.Rows(i).Cells("DgOSRNO").Value = Rdr("SRNO")
                            Me.DgOldGDet.Rows(i).Cells("DgOGOODS").Value = Rdr("Goods") : Me.DgOldGDet.Rows(i).Cells("DgOGName").Value = Rdr("GNAME")
                            Me.DgOldGDet.Rows(i).Cells("DgOUSTR").Value = Rdr("UNITSTR")
                            Me.DgOldGDet.Rows(i).Cells("DgOQTY").Value = Rdr("QTY")
                            Me.DgOldGDet.Rows(i).Cells("DgORATE").Value = Rdr("RATE")
                            Me.DgOldGDet.Rows(i).Cells("DgOGTOT1").Value = Rdr("GTOT1")
                            Me.DgOldGDet.Rows(i).Cells("DgODISCRT").Value = Rdr("GDISC")
                            Me.DgOldGDet.Rows(i).Cells("DgOGDISC").Value = Rdr("DISCAMT")
                            Me.DgOldGDet.Rows(i).Cells("DgOGWOTAX").Value = Rdr("GROSSWOTAX")
                            Me.DgOldGDet.Rows(i).Cells("DgOAMTWTAX").Value = Rdr("AMTWITHTAX")
                            Me.DgOldGDet.Rows(i).Cells("DgOCGSTRT").Value = Rdr("CGSTRT")
                            Me.DgOldGDet.Rows(i).Cells("DgOSGSTRT").Value = Rdr("SGSTRT")
                            Me.DgOldGDet.Rows(i).Cells("DgOIGSTRT").Value = Rdr("IGSTRT")
                            Me.DgOldGDet.Rows(i).Cells("DgOCESSRT").Value = Rdr("CESSRT")
                            Me.DgOldGDet.Rows(i).Cells("DgOCGST").Value = Rdr("CGST")
                            Me.DgOldGDet.Rows(i).Cells("DgOSGST").Value = Rdr("SGST")
                            Me.DgOldGDet.Rows(i).Cells("DgOIGST").Value = Rdr("IGST")
                            Me.DgOldGDet.Rows(i).Cells("DgOCess").Value = Rdr("CESS")
                            Me.DgOldGDet.Rows(i).Cells("DgOGRATE").Value = Rdr("GSTRATE")
                            Me.DgOldGDet.Rows(i).Cells("DgOREM").Value = Rdr("REMARK")
                            i = i + 1
                        End While

                        Rdr.Close()
                        Cmd.Dispose()
                        DgOldGDet.Focus()
                    End If
                End If
                ' Only the connection this method opened is closed, and a failure to close it is
                ' ignored. structY.Con is shared and stays open.
                If para Then
                    Try
                        Tmpconn.Close()
                    Catch : End Try
                End If
            End If
        Catch
            ' Any failure in the listing is reported under ERR#GOODS, and the rows added so far
            ' stay in the grid. A reader and a past-year connection left open by the failure
            ' are closed first.
            If Rdr IsNot Nothing AndAlso Not Rdr.IsClosed Then Rdr.Close()
            If para Then Tmpconn.Close()
            MsgBox(Err.Description, MsgBoxStyle.Critical, "ERR#GOODS")
        End Try
    End Sub
    ''' <summary>
    ''' Only the party name text is checked here. FillOldGoodsGrid itself tests PartyID, so a name
    ''' without a PartyID shows an empty panel.
    ''' </summary>
    Private Sub BtnOldGDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOldGDet.Click
        If Me.TxtPartyNm.Text.Trim = "" Then
            MsgBox("PLEASE SELECT PARTY FROM THE LIST !", MsgBoxStyle.Information, "ERROR")
            TxtPartyNm.Focus()
        Else
            Me.lblPartyNameD.Text = TxtPartyNm.Text
            FillOldGoodsGrid()
            PnlOldGDet.Visible = True
            PnlOldGDet.BringToFront()
        End If
    End Sub
    Private Sub BtnOInvBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOInvBack.Click
        ' The rows stay in the grid until the next fill clears them.
        PnlOldGDet.Visible = False
    End Sub
    ''' <summary>
    ''' Both radio buttons share this handler. When they belong to the same group, a switch raises
    ''' the event on each of them, so the grid is refilled twice.
    ''' </summary>
    Private Sub RdGd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdGd.CheckedChanged, RdInvc.CheckedChanged
        FillOldGoodsGrid()
    End Sub
    ''' <summary>
    ''' filestr is reset, and the PrintChallan text for each marked row is appended. sw puts
    ''' PAGEBREAK before every challan except the first: with rows 0 and 2 marked, the text is
    ''' PrintChallan(0), then PAGEBREAK, then PrintChallan(2).
    ''' </summary>
    Public Function ChallanPrint() As Boolean
        Dim PrtCstr As String = "", sw As Integer = 0
        filestr = ""
        For I As Integer = 0 To DGrdLst.RowCount - 1
            Try
                If DGrdLst(DgMARK.Name, I).Value Then
                    If sw = 1 Then PrtCstr = PrtCstr + PAGEBREAK
                    sw = 1
                    PrtCstr = PrtCstr + PrintChallan(I)
                End If
            Catch
                ' A failing row is reported with its index and the loop moves on, so the other
                ' marked rows still print.
                MsgBox(Err.Description, MsgBoxStyle.Critical, "Invoice #" & I)
            End Try
        Next

        ' sw stays 0 when no row was marked. The user may then print the current row instead, and
        ' declining (or having no current row) is the only path that returns False.
        If sw = 0 Then
            If MsgBox("You have not selected any record !" & vbCrLf & "Do you wish to generate challan for current record ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes AndAlso Me.DGrdLst.CurrentRow IsNot Nothing Then
                PrtCstr = PrtCstr + PrintChallan(Me.DGrdLst.CurrentRow.Index)
            Else : PrtCstr = "" : filestr = "" : Return False : End If
        End If
        ' With the special print option, the part of filestr from its "</body>" marker onward is
        ' appended after the assembled text.
        If PrintOpt.RdSpec.Checked And PrtCstr.Trim <> "" Then
            PrtCstr = PrtCstr & vbCrLf & filestr.Substring(filestr.IndexOf("</body>"))
        End If
        ' The caller reads the finished text from filestr, and True only means that something was
        ' assembled.
        filestr = PrtCstr
        Return True
    End Function
End Class
End Namespace
