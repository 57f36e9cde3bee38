' Loads, refreshes, colors and validates the bank-book entry list on the form. FillGrid builds one
' filter from the option flag, the bank and the filter strings held by the form, fills the list
' through SetDllGridFld, and then sets the display dates. UpdtDgRow refreshes or appends a single
' row after a save by re-running the form's base query for one SRNO. Both methods then color the
' rows and totals through SetGridColor and enable the buttons and restore the selection through
' DisableCtrl. CheckBbook decides whether the entry fields may be saved.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Imports myGTOOL.ToolModule
Imports myGTOOL.DateModule
Imports myGTOOL.ERP
Imports myGTOOL.CONTROLS

Namespace ValriLio
Partial Public Class BBook
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes one stored entry into a list row. The row comes from the caller's reader at index i,
    ''' or, when no reader is given, from a fresh query on the SRNO of the target row. With
    ''' ModifyFlag False a new row is appended and seeded with BBookID. With ModifyFlag True the
    ''' target is xRowId, or the current cell's row when xRowId is -1.
    ''' </summary>
    Private Sub UpdtDgRow(Optional ByVal i As Integer = 0, Optional ByVal pDr As OleDbDataReader = Nothing, Optional ByVal xRowId As Integer = -1)

        Dim cmd As OleDbCommand = Nothing
        Dim BBookCode As Integer
        BBookCode = Me.BBookID

        Try
            If IsNothing(pDr) Then
                If ModifyFlag = False Then
                    DGrdLst.Rows.Add(1)
                    i = DGrdLst.RowCount - 1
                    DGrdLst.Rows(i).Cells(DgSRNO.Name).Value = BBookCode
                Else
                    If xRowId = -1 Then
                        i = DGrdLst.CurrentCell.RowIndex
                    Else
                        i = xRowId
                    End If
                End If
                ' Cuts the ORDER BY clause off cmdstr so the SRNO filter can be appended. IndexOf
                ' is 0-based but Mid is 1-based, so the character before ORDER is dropped too. For
                ' example, "SELECT * FROM V ORDER BY DATE" gives IndexOf 16, and Mid(...,1,15)
                ' yields "SELECT * FROM V".
                If cmdstr.IndexOf("ORDER") > 0 Then
                    Dim xCMD As String = Mid(cmdstr, 1, cmdstr.IndexOf("ORDER") - 1)
                    cmd = New OleDbCommand(xCMD & " WHERE SRNO = " & DGrdLst.Rows(i).Cells(DgSRNO.Name).Value, structY.Con)
                Else
                    cmd = New OleDbCommand(cmdstr & " WHERE SRNO = " & DGrdLst.Rows(i).Cells(DgSRNO.Name).Value, structY.Con)
                End If

                ' Read moves to the single matching record. If SRNO matches nothing, HasRows is
                ' False and the row is left as it is.
                pDr = cmd.ExecuteReader
                pDr.Read()
            End If

            If pDr.HasRows = True Then
                ' A missing column or a failed conversion stops this block at that field without a
                ' message. The cells already written keep their new values.
                Try
                    DGrdLst.Rows(i).Cells(DgSRNO.Name).Value = pDr("SRNO")
                    DGrdLst.Rows(i).Cells(DgPARTYID.Name).Value = pDr("PARTY")
                    DGrdLst.Rows(i).Cells(DgBANK.Name).Value = pDr("BANK")
                    DGrdLst.Rows(i).Cells(DgFLG.Name).Value = pDr("FLG")
                    DGrdLst.Rows(i).Cells(DgRCFLAG.Name).Value = pDr("RCFLAG")
                    DGrdLst.Rows(i).Cells(DgDATE.Name).Value = pDr("DATE")
                    DGrdLst.Rows(i).Cells(DDgDate.Name).Value = DtDate.SetDateInShowFormat(pDr("DATE"), True)
                    DGrdLst.Rows(i).Cells(DgCHQNO.Name).Value = pDr("CHQNO")
                    DGrdLst.Rows(i).Cells(DgPARTYNM.Name).Value = pDr("PARTYNM")
                    DGrdLst.Rows(i).Cells(DgPARTYPTY.Name).Value = pDr("PARTYPTY")
                    DGrdLst.Rows(i).Cells(DgAMOUNT.Name).Value = pDr("AMOUNT")
                    DGrdLst.Rows(i).Cells(DgPAMOUNT.Name).Value = pDr("PAMOUNT")
                    DGrdLst.Rows(i).Cells(DgSLIPNO.Name).Value = pDr("SLIPNO")

                    DGrdLst.Rows(i).Cells(DgRCDATE.Name).Value = pDr("RCDATE")
                    DGrdLst.Rows(i).Cells(DDgRCDATE.Name).Value = DtClrDate.SetDateInShowFormat(pDr("RCDATE"), True)
                    DGrdLst.Rows(i).Cells(DgOBANK.Name).Value = pDr("OBANK")
                    DGrdLst.Rows(i).Cells(DgOCITY.Name).Value = pDr("OCITY")
                    DGrdLst.Rows(i).Cells(DgADATE.Name).Value = pDr("ADATE")
                    DGrdLst.Rows(i).Cells(DDgADATE.Name).Value = DtADate.SetDateInShowFormat(pDr("ADATE"), True)
                    DGrdLst.Rows(i).Cells(DgLINK.Name).Value = pDr("LINK")
                    DGrdLst.Rows(i).Cells(DgREMARK.Name).Value = pDr("REMARK")

                    DGrdLst.Rows(i).Cells(DgTYPE.Name).Value = pDr("TYPE")

                    DGrdLst.Rows(i).Cells(DgCHQTYPE.Name).Value = Val(pDr("CHQTYPE").ToString)
                    DGrdLst.Rows(i).Cells(DgCHQTYPEStr.Name).Value = pDr("CHQTYPESTR")
                    DGrdLst.Rows(i).Cells(DgRcptNo1.Name).Value = pDr("RCPTNO1").ToString
                Catch

                End Try


                ' These columns are read only for the three account modes, matching the extra
                ' columns SetGridColor colors.
                If IsGARROLINAccountant Or IsGARROLINFlag Or IsVelvetiaCall Then
                    Try
                        DGrdLst.Rows(i).Cells(PAYMNTYPE.Name).Value = pDr("PAYMNTYPE").ToString
                        DGrdLst.Rows(i).Cells(colOffClr.Name).Value = pDr("OCLR").ToString
                        DGrdLst.Rows(i).Cells(colValClr.Name).Value = pDr("VCLR").ToString
                        DGrdLst.Rows(i).Cells(colGSTClr.Name).Value = pDr("GCLR").ToString
                        DGrdLst.Rows(i).Cells(colPayRemark.Name).Value = pDr("PAYREMARK").ToString
                        DGrdLst.Rows(i).Cells(DgBillNo.Name).Value = pDr("BILLNO").ToString
                        DGrdLst.Rows(i).Cells(DgBillVerify.Name).Value = pDr("BILLVERIFY").ToString
                        DGrdLst.Rows(i).Cells(DgNeedtoCheck.Name).Value = pDr("NEEDTOCHECK").ToString
                        DGrdLst.Rows(i).Cells(DgNotUpdt.Name).Value = pDr("NOTUPDATE").ToString
                        DGrdLst.Rows(i).Cells(DgExecNm.Name).Value = pDr("EXECNM").ToString
                    Catch

                    End Try


                End If


                ' Colors only this row, then recomputes the totals over every row.
                Call SetGridColor(i)
            End If



        Catch
            ' Any other failure, such as no current cell in modify mode, is reported here, and the
            ' rest of the method still runs.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try


        ' cmd is set only when this method opened its own reader. A reader passed in by a caller
        ' is not sorted, reformatted or disposed here.
        If Not IsNothing(cmd) Then

            ' The first call restores the selection before the sort and the second after it, once
            ' the reader is disposed.
            Call DisableCtrl()
            DGrdLst.Sort(DGrdLst.Columns("DgDATE"), System.ComponentModel.ListSortDirection.Ascending)
            ' The sort makes the list's rows anew from its data, without the shown dates: they are set
            ' again as the list's fill sets them.
            For Each xRow As DataGridViewRow In DGrdLst.Rows
                xRow.Cells(DDgDate.Name).Value = DtDate.SetDateInShowFormat(xRow.Cells(DgDATE.Name).Value & "", True)
                xRow.Cells(DDgRCDATE.Name).Value = DtClrDate.SetDateInShowFormat(xRow.Cells(DgRCDATE.Name).Value & "", True)
                xRow.Cells(DDgADATE.Name).Value = DtADate.SetDateInShowFormat(xRow.Cells(DgADATE.Name).Value & "", True)
            Next
            DisposeCmd(cmd, pDr, Nothing)
            Call DisableCtrl()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the whole list from the database. The same query, kept in queryStr, also serves as
    ''' the base for later fills.
    ''' </summary>
    Public Sub FillGrid()

        Dim WhereStr As String = ""
        ' Every branch starts the clause with WHERE on Flg, so each filter string below is joined
        ' with AND. For example, OptionFlag 1, BankID 5 and PeriodStr "X" give " WHERE Flg = 1 AND
        ' BANK = 5 AND X ORDER BY DATE, CHQTYPE, SRNO".
        If InvoiceOptionFlag Then
            WhereStr = " WHERE Flg = " & OptionFlag
        Else
            If DscCashFlag Then
                ' This compares the numeric value of DATE with today's date in save format, so
                ' only entries dated today or later are listed.
                WhereStr = " WHERE Flg = " & OptionFlag & " AND BANK = " & BankID & " AND val(DATE) >= " & SetDateInSaveFormat(GetDateInEntryFormat(Now.Date, True))
            Else
                WhereStr = " WHERE Flg = " & OptionFlag & " AND BANK = " & BankID
            End If
        End If

        Dim IsWhereCondtn As Boolean = False
        Dim PeriodStr2 As String = ""
        Dim CLRPeriodStr2 As String = ""
        Dim ClrYNStr2 As String = ""
        Dim QPartyStr2 As String = ""
        Dim ExTypeStr2 As String = ""
        Dim FBTypeStr2 As String = ""


        Dim PartyTypeStr2 As String = ""

        If WhereStr <> "" Then
            IsWhereCondtn = True
        End If
        ' Each optional filter adds its clause only when its string is non-empty. Empty strings
        ' leave the query unchanged.
        If PeriodStr <> "" Then
            If IsWhereCondtn Then
                PeriodStr2 = " AND " & PeriodStr
            Else
                PeriodStr2 = " WHERE " & PeriodStr
                IsWhereCondtn = True
            End If
        End If
        '======================================
        If CLRPeriodStr <> "" Then
            If IsWhereCondtn Then
                CLRPeriodStr2 = " AND " & CLRPeriodStr
            Else
                CLRPeriodStr2 = " WHERE " & CLRPeriodStr
                IsWhereCondtn = True
            End If
        End If
        '=======================================
        If ClrYNStr <> "" Then
            If IsWhereCondtn Then
                ClrYNStr2 = " AND " & ClrYNStr
            Else
                ClrYNStr2 = " WHERE " & ClrYNStr
                IsWhereCondtn = True
            End If
        End If
        '=========================================
        If QPartyStr <> "" Then
            If IsWhereCondtn Then
                QPartyStr2 = " AND " & QPartyStr
            Else
                QPartyStr2 = " WHERE " & QPartyStr
                IsWhereCondtn = True
            End If
        End If
        '=========================================
        If ExTypeStr <> "" Then
            If IsWhereCondtn Then
                ExTypeStr2 = " AND " & ExTypeStr
            Else
                ExTypeStr2 = " WHERE " & ExTypeStr
                IsWhereCondtn = True
            End If
        End If
        '=========================================
        If FBTypeStr <> "" Then
            If IsWhereCondtn Then
                FBTypeStr2 = " AND " & FBTypeStr
            Else
                FBTypeStr2 = " WHERE " & FBTypeStr
                IsWhereCondtn = True
            End If
        End If

        '=========================================
        If PartyTypeStr <> "" Then
            If IsWhereCondtn Then
                PartyTypeStr2 = " AND " & PartyTypeStr
            Else
                PartyTypeStr2 = " WHERE " & PartyTypeStr
                IsWhereCondtn = True
            End If
        End If
        '=========================================
        queryStr = WhereStr & _
                    PeriodStr2 & _
                    CLRPeriodStr2 & _
                    ClrYNStr2 & _
                    QPartyStr2 & _
                    ExTypeStr2 & _
                    FBTypeStr2 & _
                    PartyTypeStr2 & " ORDER BY DATE, CHQTYPE, SRNO"

        SetDllGridFld(PnlGrid, PnlGrid.DbSourceFile, queryStr, MstrPswd)  'sets datagridview
        ' The list shows each stored date in the display form, as UpdtDgRow sets it.
        For Each xRow As DataGridViewRow In DGrdLst.Rows
            xRow.Cells(DDgDate.Name).Value = DtDate.SetDateInShowFormat(xRow.Cells(DgDATE.Name).Value & "", True)
            xRow.Cells(DDgRCDATE.Name).Value = DtClrDate.SetDateInShowFormat(xRow.Cells(DgRCDATE.Name).Value & "", True)
            xRow.Cells(DDgADATE.Name).Value = DtADate.SetDateInShowFormat(xRow.Cells(DgADATE.Name).Value & "", True)
        Next


        DisableCtrl()

        ' The totals are computed here over every row, before the demo limit hides any of them, so
        ' hidden rows still count.
        Call SetGridColor()
        ' AddCnt starts again from 0 after each full fill.
        AddCnt = 0

        'Restricting client from viewing more than the allowed rows in demo
        xGridRowCnt = DGrdLst.RowCount
        ' Rows from index MaxDemoRowCount onward are hidden, not removed. With a limit of 10 and
        ' 15 rows, rows 10 to 14 are hidden and RowCount stays 15.
        If DemoFlag Then
            If xGridRowCnt > MaxDemoRowCount Then
                For i As Integer = MaxDemoRowCount To xGridRowCnt - 1
                    Try
                        DGrdLst.Rows(i).Visible = False
                    Catch
                    End Try
                Next

                MsgBox("You can not view more entries in demo !", MsgBoxStyle.Information)
                DGrdLst.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' With xId -1, every row is scanned. With a row index, only that row is colored. In both cases
    ''' the totals and the count are recomputed over all rows.
    ''' </summary>
    Private Sub SetGridColor(Optional ByVal xId As Integer = -1) 'Color the grid row values etc. 
        Dim i, j As Integer
        If xId = -1 Then
            ' A CHQTYPE of 2 marks a printed slip. Val turns an empty or non-numeric value into 0,
            ' so such rows are not colored.
            For j = 0 To DGrdLst.RowCount - 1
                'Color the slip no. for the slip printed cases
                If Val(DGrdLst.Rows(j).Cells(DgCHQTYPE.Name).Value) = 2 Then
                    DGrdLst.Rows(j).Cells(DgSLIPNO.Name).Style.BackColor = Color.GreenYellow
                End If
            Next
        Else
            If Val(DGrdLst.Rows(xId).Cells(DgCHQTYPE.Name).Value) = 2 Then
                DGrdLst.Rows(xId).Cells(DgSLIPNO.Name).Style.BackColor = Color.GreenYellow
            End If
        End If


        If IsGARROLINAccountant Or IsGARROLINFlag Or IsVelvetiaCall Then
            'xId = -1 means either fill grid is called for the first time or cases or some entries are deleted
            If xId = -1 Then
                For j = 0 To DGrdLst.RowCount - 1
                    ' Each row has its own Try. A Nothing bill number makes ToString throw, which
                    ' skips that row's remaining colors without stopping the loop.
                    Try
                        'Color the row if entry is not updated
                        If DGrdLst.Rows(j).Cells(DgNeedtoCheck.Name).Value = "Y" Then
                            DGrdLst.Rows(j).DefaultCellStyle.BackColor = Color.LightPink
                        End If
                        'Color the Bill No. based on Bill Verification Status
                        If DGrdLst.Rows(j).Cells(DgBillNo.Name).Value.ToString.Trim <> "" Then
                            ' A non-empty bill number turns Coral when BillVerify is 1, and
                            ' GreenYellow for any other value.
                            DGrdLst.Rows(j).Cells(DgBillNo.Name).Style.BackColor = IIf(Val(DGrdLst.Rows(j).Cells(DgBillVerify.Name).Value) = 1, Color.Coral, Color.GreenYellow)
                        End If
                        'Color the slip no. for the slip printed cases
                        If Val(DGrdLst.Rows(j).Cells(DgCHQTYPE.Name).Value) = 2 Then
                            DGrdLst.Rows(j).Cells(DgSLIPNO.Name).Style.BackColor = Color.GreenYellow
                        End If
                    Catch
                    End Try
                Next
            Else    'xId != -1 means grid row is updated lets color the current row 
                Try
                    'Color the row if entry is not updated
                    If DGrdLst.Rows(xId).Cells(DgNeedtoCheck.Name).Value = "Y" Then
                        DGrdLst.Rows(xId).DefaultCellStyle.BackColor = Color.LightPink
                    End If
                    'Color the Bill No. based on Bill Verification Status
                    If DGrdLst.Rows(xId).Cells(DgBillNo.Name).Value.ToString.Trim <> "" Then
                        DGrdLst.Rows(xId).Cells(DgBillNo.Name).Style.BackColor = IIf(Val(DGrdLst.Rows(xId).Cells(DgBillVerify.Name).Value) = 1, Color.Coral, Color.GreenYellow)
                    End If
                    'Color the slip no. for the slip printed cases
                    If Val(DGrdLst.Rows(xId).Cells(DgCHQTYPE.Name).Value) = 2 Then
                        DGrdLst.Rows(xId).Cells(DgSLIPNO.Name).Style.BackColor = Color.GreenYellow
                    End If
                Catch ex As Exception
                End Try
            End If
        End If

        ' Tot sums every amount. ClrTot sums only the rows that have a clearance date. For
        ' example, amounts 100, 0 and 50, with a clearance date only on the third row, give Tot
        ' 150 and ClrTot 50, and the second row's cheque number turns Coral.
        Dim Tot, ClrTot As Double
        Tot = 0 : ClrTot = 0

        'Coloring the total values and cheque no. if the amount is 0
        For i = 0 To DGrdLst.RowCount - 1
            Tot = Tot + Val(DGrdLst.Item(DgAMOUNT.Name, i).Value)
            If DGrdLst.Item(DgRCDATE.Name, i).Value <> "" Then ClrTot = ClrTot + Val(DGrdLst.Item(DgAMOUNT.Name, i).Value)
            If (Val(DGrdLst.Item(DgAMOUNT.Name, i).Value) = 0) Then
                DGrdLst.Item(DgCHQNO.Name, i).Style.BackColor = Color.Coral
            End If
        Next
        TxtTotAmt.Text = Tot
        TxtTotAmtClr.Text = ClrTot
        txtTotCnt.Text = DGrdLst.RowCount
    End Sub

    ''' <summary>
    ''' Matches the action buttons to the row count. BtnNew is not changed when the list is empty.
    ''' With rows present, the cell at colid and rowid is selected again, or the same column in row
    ''' 0 when rowid is past the end or the column is hidden.
    ''' </summary>
    Private Sub DisableCtrl()
        If DGrdLst.Rows.Count <= 0 Then
            BtnMod.Enabled = False
            BtnRem.Enabled = False
            BtnPrnt.Enabled = False
            BtnClearance.Enabled = False
            BtnBClr.Enabled = False
            BtnPrintRec.Enabled = False

            btnSlipPrint.Enabled = False
        Else
            BtnNew.Enabled = True
            BtnMod.Enabled = True
            BtnRem.Enabled = True
            BtnPrnt.Enabled = True
            BtnClearance.Enabled = True
            BtnBClr.Enabled = True
            BtnPrintRec.Enabled = True


            btnSlipPrint.Enabled = True
            If rowid < DGrdLst.RowCount And DGrdLst.Columns(colid).Visible = True Then
                DGrdLst.Item(colid, rowid).Selected = True
            Else
                DGrdLst.Item(colid, 0).Selected = True
            End If

            DGrdLst.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the entry may be saved. Every rejection shows a message and focuses
    ''' the field at fault, except when a party is set and the amount is zero or negative on a
    ''' non-paid-cheque option, which returns False silently. The result is a Boolean held in an
    ''' Object.
    ''' </summary>
    Private Function CheckBbook() As Object
        Dim rtn As Boolean = False
        Dim ChqCount As Integer
        If PartyID > 0 And TxtAMOUNT.Value > 0 Then
            ' The party account and the bank account of the book must differ.
            If PartyID = BankID Then
                MsgBox("SAME ACCOUNTS ARE NOT ALLOWED !", MsgBoxStyle.Critical)
                CboParty.Focus()
            ElseIf OptionFlag = BCHEQUE_CPAID Then
                If TxtCHQNO.Text.Trim <> "" Then
                    ' Counts other entries with the same option, bank and cheque number. The
                    ' number is upper-cased and single quotes are doubled, so matching ignores
                    ' case. When modifying or inserting, the entry's own SRNO is excluded so it
                    ' does not count against itself.
                    ChqCount = GetValue(structY.Con, "SELECT COUNT(SRNO) FROM BBOOK WHERE FLG = " & OptionFlag & " AND BANK = " & BankID & " AND CHQNO = '" & UCase(TxtCHQNO.Text.Trim).Replace("'", "''") & "'" & If(ModifyFlag Or InsertFlag, " AND SRNO <> " & BBookID, ""), True)
                    If ChqCount = 0 Then
                        rtn = True
                    Else
                        MsgBox("Duplicate cheque entry is not allowed !", MsgBoxStyle.Critical)
                        TxtCHQNO.Focus()
                    End If
                Else
                    ' A blank cheque number is accepted only when the setup entry at GBLANKCHQNO
                    ' is "Y".
                    If GSetupArr(GBLANKCHQNO) = "Y" Then
                        rtn = True
                    Else
                        MsgBox("Empty cheque/dd/reference number is not allowed !", MsgBoxStyle.Critical)
                        TxtCHQNO.Focus()
                    End If
                End If
            Else
                rtn = True
            End If
        Else
            ' This branch is reached when the party is 0 or the amount is not positive. Here no
            ' duplicate cheque check is made.
            If OptionFlag = BCHEQUE_CPAID Then
                If TxtCHQNO.Text.Trim <> "" Then
                    ' On the paid-cheque option with a cheque number, the entry passes when both
                    ' the party and the amount are 0, or when a party is set with a zero amount.
                    ' An amount without a party asks for a party. Other cases, such as a negative
                    ' amount with a party, are rejected.
                    If PartyID = 0 And TxtAMOUNT.Value = 0 Then
                        rtn = True
                    ElseIf PartyID = 0 And TxtAMOUNT.Value <> 0 Then
                        MsgBox("Select party from help !")
                        CboParty.Focus()
                    ElseIf PartyID > 0 And TxtAMOUNT.Value = 0 Then
                        rtn = True
                    Else
                        MsgBox("Invalid Entry/Incomplete Information !")
                    End If
                Else
                    MsgBox("Invalid Cheque Number !")
                    TxtCHQNO.Focus()
                End If
            Else
                If PartyID = 0 Then
                    MsgBox("Select party from help !")
                    CboParty.Focus()
                End If
            End If
        End If

        Return rtn
    End Function

End Class
End Namespace
