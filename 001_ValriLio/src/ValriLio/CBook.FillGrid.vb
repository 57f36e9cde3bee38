' Loads the book's list grid from a filtered query and then decorates it. FillGrid builds a WHERE
' clause from the option flag and the optional period, party, type and MDI filter strings, loads
' the rows through SetDllGridFld, and sorts them by date. It then colours the rows with
' SetGridColor when the accountant flag is set, and sets the button states with DisableCtrl.
' Finally it totals the amounts and hides the rows past the limit in demo mode.
Imports mySWTOOL.melraRel
Namespace ValriLio
Partial Public Class CBook
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With the default -1 every row is coloured, otherwise only row xId. A row whose need-to-check
    ''' cell is "Y" turns light pink. A non-blank bill number cell turns coral when its verify value
    ''' is 1 and green-yellow otherwise. SetTaxTypeColor then runs for each coloured row.
    ''' </summary>
    Private Sub SetGridColor(Optional xId As Integer = -1)

        If xId = -1 Then
            For xId = 0 To DGrdLst.RowCount - 1
                If DGrdLst.Rows(xId).Cells(DgNeedtoCheck.Name).Value = "Y" Then
                    DGrdLst.Rows(xId).DefaultCellStyle.BackColor = Color.LightPink
                End If
                If DGrdLst.Rows(xId).Cells(DgBillNo.Name).Value.ToString.Trim <> "" Then
                    DGrdLst.Rows(xId).Cells(DgBillNo.Name).Style.BackColor = IIf(Val(DGrdLst.Rows(xId).Cells(DgBillVerify.Name).Value) = 1, Color.Coral, Color.GreenYellow)
                End If


                Call SetTaxTypeColor(xId)
            Next
        Else

            If DGrdLst.Rows(xId).Cells(DgNeedtoCheck.Name).Value = "Y" Then
                DGrdLst.Rows(xId).DefaultCellStyle.BackColor = Color.LightPink
            End If

            If DGrdLst.Rows(xId).Cells(DgBillNo.Name).Value.ToString.Trim <> "" Then
                DGrdLst.Rows(xId).Cells(DgBillNo.Name).Style.BackColor = IIf(Val(DGrdLst.Rows(xId).Cells(DgBillVerify.Name).Value) = 1, Color.Coral, Color.GreenYellow)
            End If


            Call SetTaxTypeColor(xId)
        End If


    End Sub

    Sub FillGrid()

        Dim cashflagstr As String = ""

        If DscCashFlag Then
            ' Matches rows with OptionFlag or its paired flag: H_BPAYSLIP_CRECEIVED when
            ' OptionFlag is BPAYSLIP_CRECEIVED, else H_BCHEQUE_CPAID. In cash mode the rows are
            ' also limited to today's date, converted from the entry format to the save format.
            cashflagstr = " WHERE (Flg = " & OptionFlag & " OR Flg = " & IIf(OptionFlag = BPAYSLIP_CRECEIVED, H_BPAYSLIP_CRECEIVED, H_BCHEQUE_CPAID) & ") AND DATE = '" & SetDateInSaveFormat(GetDateInEntryFormat(Now.Date, True)) & "'"
        Else
            cashflagstr = " WHERE (Flg = " & OptionFlag & " OR Flg = " & IIf(OptionFlag = BPAYSLIP_CRECEIVED, H_BPAYSLIP_CRECEIVED, H_BCHEQUE_CPAID) & ")"
        End If

        Dim WCFlg As Boolean = False

        Dim queryStrA As String = ""
        Dim queryStrB As String = ""
        Dim queryStrD As String = ""
        Dim queryStrE As String = ""
        Dim queryStrF As String = ""


        If cashflagstr <> "" Then
            WCFlg = True
        End If

        ' Each optional filter starts the clause with WHERE if none has been opened yet, and
        ' otherwise joins it with AND, keeping WCFlg in step.
        If PeriodStr <> "" Then
            If WCFlg = True Then
                queryStrA = " AND " & PeriodStr
            Else
                queryStrA = " WHERE " & PeriodStr
                WCFlg = True
            End If
        End If

        If QPartyStr <> "" Then
            If WCFlg = True Then
                queryStrB = " AND " & QPartyStr & ""
            Else
                queryStrB = " WHERE " & QPartyStr & ""
                WCFlg = True
            End If
        End If

        If ExTypeStr <> "" Then
            If WCFlg = True Then
                queryStrD = " AND " & ExTypeStr
            Else
                queryStrD = " WHERE " & ExTypeStr
                WCFlg = True
            End If
        End If

        If FBTypeStr <> "" Then
            If WCFlg = True Then
                queryStrE = " AND " & FBTypeStr
            Else
                queryStrE = " WHERE " & FBTypeStr
                WCFlg = True
            End If
        End If

        If PartyTypeStr <> "" Then
            If WCFlg = True Then
                queryStrF = " AND " & PartyTypeStr
            Else
                queryStrF = " WHERE " & PartyTypeStr
                WCFlg = True
            End If
        End If

        queryStr = cashflagstr & queryStrA & queryStrB & queryStrD & queryStrE & queryStrF

        If MDICondstr.Trim <> "" Then
            ' MDICondstr is appended as it stands, so it must carry its own leading AND or WHERE.
            queryStr = queryStr & MDICondstr
        End If

        queryStr = queryStr & " ORDER BY DATE, SRNO"

        SetDllGridFld(PnlGrid, PnlGrid.DbSourceFile, queryStr, MstrPswd)

        ' Re-sorts the loaded rows by DgDate, which leaves the row order fixed for the colouring
        ' and totalling loops below.
        DGrdLst.Sort(DGrdLst.Columns("DgDate"), System.ComponentModel.ListSortDirection.Ascending)
        DisableCtrl()
        If IsGARROLINAccountant Or IsGARROLINAccountant Then Call SetGridColor()
        Dim TotAmt As Double = 0
        For xRow As Integer = 0 To DGrdLst.RowCount - 1
            ' Val gives 0 for a blank or non-numeric amount, so such rows add nothing to the
            ' total.
            TotAmt += Val(DGrdLst.Item(DgAMOUNT.Name, xRow).Value)
            ' The list shows each stored date (DgDate) in the display form.
            DGrdLst.Item(DDgDate.Name, xRow).Value = DtDate.SetDateInShowFormat(DGrdLst.Item(DgDate.Name, xRow).Value & "", True)
        Next
        TxtTotAmt.Text = TotAmt

        txtTotCnt.Text = DGrdLst.RowCount
        ' Holds the full loaded count, including any rows hidden in demo mode. For example, with a
        ' MaxDemoRowCount of 50 and 60 rows, rows 50 to 59 are hidden but 60 is still shown.
        xGridRowCnt = DGrdLst.RowCount

        If DemoFlag = True Then
            If xGridRowCnt > MaxDemoRowCount Then
                For xId As Integer = MaxDemoRowCount To xGridRowCnt - 1
                    Try
                        DGrdLst.Rows(xId).Visible = False
                    Catch
                    End Try
                Next
                MsgBox("You can not view more entries in demo !", MsgBoxStyle.Information)
                DGrdLst.Focus()
            End If
        End If

    End Sub

    Private Sub DisableCtrl()
        ' With an empty grid BtnNew keeps its current state, while the other buttons are disabled.
        If DGrdLst.Rows.Count <= 0 Then
            BtnMod.Enabled = False : BtnRem.Enabled = False : BtnPrnt.Enabled = False : BtnPrintRec.Enabled = False : BtnBClr.Enabled = False
        Else
            BtnNew.Enabled = True : BtnMod.Enabled = True : BtnRem.Enabled = True : BtnPrnt.Enabled = True : BtnPrintRec.Enabled = True : BtnBClr.Enabled = True
            ' Restores the selection at rowid and colid only when that row exists and the column
            ' is visible.
            If rowid < DGrdLst.RowCount And DGrdLst.Columns(colid).Visible Then DGrdLst.Item(colid, rowid).Selected = True
        End If
    End Sub

End Class
End Namespace
