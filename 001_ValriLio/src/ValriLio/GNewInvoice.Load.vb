' Handles the invoice form's loading, closing and function keys, and checks the entered invoice.
' Load points the grids and lookup boxes at the year and company database files, fills the state
' lists and goods grid, and picks the summary or the detail value panel. That choice later decides
' which amount CheckBill tests. KeyDown sends function keys to the form's button handlers
' according to which panel is active, with F10 going to the save handler. CheckBill refuses blank
' fields, out-of-range dates and invoice numbers already used for the supplier, and offers the
' next number instead.
Imports mySWTOOL.melraRel

Namespace ValriLio
Partial Public Class GNewInvoice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' On closing, the toolbar is shown again and the GST menu reopened. IsButtFlag decides whether
    ''' the agency submenu or the agency module submenu is opened, and which supplier invoice item
    ''' gets the selection.
    ''' </summary>
    Private Sub GNewInvoice_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        MDISAcc.ToolStrip2.Visible = True
        If IsButtFlag Then
            MDISAcc.ToolStripGST.ShowDropDown()
            MDISAcc.tAGENCY.ShowDropDown()
            MDISAcc.tagencysupplierinvoice.Select()
        Else
            MDISAcc.ToolStripGST.ShowDropDown()
            MDISAcc.AGENCYMODULEToolStripMenuItem.ShowDropDown()
            MDISAcc.SUPPLIERINVOICEToolStripMenuItem.Select()
        End If
    End Sub

    ''' <summary>
    ''' Areas are tested in a fixed order: party panel, then goods panel, then list grid. So F2 with
    ''' both pop-up panels visible creates a party, not a goods entry. Grid actions also need at
    ''' least one row and an enabled button.
    ''' </summary>
    Private Sub GNewInvoice_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            If PnlParty.Visible Then
                BtnPMNew_Click(sender, e)
            ElseIf PnlGoods.Visible Then
                BtnPNew_Click(sender, e)
            ElseIf Pnlgrid.Enabled Then
                If BtnNew.Enabled Then
                    BTNNEW_Click(sender, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.F3 Then
            If PnlParty.Visible Then
                BtnPMMod_Click(sender, e)
            ElseIf PnlGoods.Visible Then
                BtnPMod_Click(sender, e)
            ElseIf Pnlgrid.Enabled Then
                If DGrdLst.Rows.Count > 0 And BtnMod.Enabled Then
                    btnMod_Click(sender, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.F4 And Not e.Alt Then
            ' F4 removes an invoice from the list when the grid is active, and otherwise a goods
            ' line from the entry panel.
            If Pnlgrid.Enabled Then
                If DGrdLst.Rows.Count > 0 And BtnRem.Enabled Then
                    btnRem_Click(sender, e)
                End If
            ElseIf PnlEntry.Visible Then
                If DgGoodsDet.Rows.Count > 0 And BtnGRem.Enabled Then
                    BtnGRem_Click(sender, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.F5 And BtnPrintInv.Visible And BtnPrintInv.Enabled Then
            Exit Sub
        ElseIf e.KeyCode = Keys.F8 Then
            If Pnlgrid.Enabled Then
                If DGrdLst.Rows.Count > 0 And BtnPrnt.Enabled Then
                    BtnPrnt.PerformClick()
                End If
            End If
        ElseIf e.KeyCode = Keys.F9 Then
            If Pnlgrid.Enabled Then
                If Pnlgrid.Enabled Then
                    BtnQry.PerformClick()
                End If
            End If
        ElseIf e.KeyCode = Keys.F10 Then
            ' Handled is set so the key press goes no further once save has run.
            e.Handled = True
            Btnsave_Click(sender, e)
        ElseIf e.KeyCode = Keys.Escape Or (e.Alt And e.KeyCode = Keys.F4) Then
            e.Handled = True
            btn_exit_Click(sender, e)
        End If
    End Sub

    Private Sub GNewInvoice_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        Try
            ' The form stays hidden while its data sources and grids are set up, and is shown only
            ' after all of them are ready.
            Hide()
            Tool.SetFrmLocation(Me, -1, -1, -1, True)
            MDISAcc.tStripNeMo.Text = Me.LblTitle.Text

            cmdstr = "SELECT * FROM GNINVOICE"
            Gcmdstr = "SELECT * FROM GNGOODDET"
            ' Invoice headers, goods details and parties come from ACCYEAR.MDB in the year folder,
            ' while the goods master panel uses ACCDATA.MDB in the company folder.
            Pnlgrid.DBPasswd = MstrPswd
            Pnlgrid.DbTableName = "GNINVOICE"
            Pnlgrid.DbSourceFile = Tool.YEARPATH & "\ACCYEAR.MDB"
            Me.PnlGoodGrid.DbSourceFile = Tool.YEARPATH & "\ACCYEAR.MDB"

            Tool.FillStateList(cboPplace)
            Tool.FillStateList(CboFPState)

            TxtFCustNm.DbSourcePath = Tool.YEARPATH
            ' Lookup conditions are SQL fragments. Customer and supplier lists take their own type
            ' plus any record flagged VIEWCS = 'Y', while transporters are limited to their type
            ' alone.
            TxtFCustNm.DbCondition = " TYPE = " & T_CUSTOMER & " OR VIEWCS = 'Y'"
            TxtFSupnm.DbSourcePath = Tool.YEARPATH
            TxtFSupnm.DbCondition = " TYPE = " & T_SUPPLIER & " OR VIEWCS = 'Y'"

            Me.TxtRepCustNm.DbSourcePath = Tool.YEARPATH
            Me.TxtRepCustNm.DbCondition = " TYPE = " & T_CUSTOMER & " OR VIEWCS = 'Y'"

            Me.PnlGoods.DbSourceFile = Tool.COMPPATH & "\ACCDATA.MDB"

            Me.TxtSubAgentNm.DbSourcePath = Tool.YEARPATH
            Me.TxtFTranNm.DbSourcePath = Tool.YEARPATH
            Me.TxtFTranNm.DbCondition = " TYPE = " & T_TRANSPORTER

            Me.PnlParty.DbSourceFile = Tool.YEARPATH & "\ACCYEAR.MDB"

            FormSkin.DGridSkin(Me.DgPartyMast, -1)
            FormSkin.DGridSkin(Me.DGrdLst, -1)
            FormSkin.DGridSkin(Me.DgGoodsDet, -1)
            FormSkin.DGridSkin(Me.DgGoods, -1)

            Tool.FillGridData(structC.Con, "SELECT NAME,GSTRT,GTYPE,GTYPESTR1,SRNO FROM GGOODS ORDER BY NAME", Me.DgGoods)
            FillGrid()

            CboMonth.SelectedIndex = 0
            Me.CboFBType.SelectedIndex = 0
            CboFPState.SelectedIndex = 0
            cmbPrintFormat.SelectedIndex = 0

            Dim QryFld As String
            QryFld = SetQryFld4Grid(DGrdLst)

            ' Exactly one value panel shows: the summary panel when the setup entry is Y, and the
            ' detail panel otherwise. CheckBill tests TxtSTaxable or TxtDISCV depending on which
            ' one is visible.
            Me.PnlValSummary.Visible = IIf(ASetupArr(ANEWINVSUMMARY) = "Y", True, False)
            Me.PnlValDetail.Visible = IIf(ASetupArr(ANEWINVSUMMARY) <> "Y", True, False)
            Show()
            DGrdLst.Focus()

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Each failed check shows a message, focuses the field and leaves the function with False.
    ''' Checks stop at the first problem found.
    ''' </summary>
    Private Function CheckBill() As Boolean
        CheckBill = False
        If DtDATE.IsBlankDate("", False) Then
            MsgBox("PLEASE ENTER TRANSACTION DATE !", MsgBoxStyle.Information, "ERROR")
            DtDATE.Focus()
            Exit Function
        ElseIf TxtBILL.Text.Trim = "" Then
            MsgBox("PLEASE GIVE INVOICE NO. !", MsgBoxStyle.Critical)
            TxtBILL.Focus()
            Exit Function
        ElseIf TxtSuppNm.Text.Trim = "" Then
            MsgBox("PLEASE SELECT SUPPLIER FROM THE LIST !", MsgBoxStyle.Information, "ERROR")
            TxtSuppNm.Focus()
            Exit Function
        ElseIf TxtCustNm.Text.Trim = "" Then
            MsgBox("PLEASE SELECT CUSTOMER FROM THE LIST !", MsgBoxStyle.Information, "ERROR")
            TxtCustNm.Focus()
            Exit Function
        ElseIf Me.CboBTYPE.SelectedIndex <= 0 Then
            MsgBox("PLEASE SELECT INTERSTATE / INTRASTATE FROM THE LIST !", MsgBoxStyle.Information, "ERROR")
            CboBTYPE.Focus()
            Exit Function
        ElseIf cboPplace.Text.Trim = "" Then
            MsgBox("PLEASE SELECT PLACE OF SUPPLY FROM THE LIST !", MsgBoxStyle.Information, "ERROR")
            cboPplace.Focus()
            Exit Function
        ElseIf TxtDISCV.Value <= 0 And PnlEntry.Enabled And PnlValDetail.Visible Then
            MsgBox("INVALID INVOICE AMOUNT !", MsgBoxStyle.Information, "ERROR")
            TxtDISCV.Focus()
            Exit Function
        ElseIf TxtSTaxable.Value <= 0 And PnlEntry.Enabled And PnlValSummary.Visible Then
            MsgBox("INVALID INVOICE AMOUNT !", MsgBoxStyle.Information, "ERROR")
            TxtSTaxable.Focus()
            Exit Function
        End If

        If Tool.CurrYear = 2017 Then 'financial year 2017-18 has changed
            ' For 2017 the allowed range is 01/07/2017 to 31/03/2018; for 2019 it would be
            ' 01/04/2019 to 31/03/2020.
            If Not IsValidDate(DtDATE.Text, "01/07/" & Tool.CurrYear, "31/03/" & (Tool.CurrYear + 1)) Then
                DtDATE.Focus()
                Exit Function
            End If
        Else
            If Not IsValidDate(DtDATE.Text, "01/04/" & Tool.CurrYear, "31/03/" & (Tool.CurrYear + 1)) Then
                DtDATE.Focus()
                Exit Function
            End If
        End If

        ' Only new invoices get the check comparing place of supply with the company state.
        ' Answering Yes switches the bill type, and answering No keeps it.
        If ModifyFlag = False Then
            If Me.CboBTYPE.SelectedIndex = 1 And CompArr(CSTATE) <> cboPplace.Text Then
                If MsgBox("MISMATCH BETWEEN 'STATE OF SUPPLY' AND 'COMPANY STATE'" & vbCrLf & vbCrLf & _
                "DO YOU WISH TO SELECT INTERSTATE ?", vbYesNo) = vbYes Then
                    CboBTYPE.SelectedIndex = 2
                    CheckBill = True
                End If
            ElseIf Me.CboBTYPE.SelectedIndex = 2 And CompArr(CSTATE) = cboPplace.Text Then
                If MsgBox("MISMATCH BETWEEN 'STATE OF SUPPLY' AND 'COMPANY STATE'" & vbCrLf & vbCrLf & _
                "DO YOU WISH TO SELECT INTRASTATE ?", vbYesNo) = vbYes Then
                    CboBTYPE.SelectedIndex = 1
                    CheckBill = True
                End If
            End If
        End If

        ' Looks up a record with this supplier and invoice number. Single quotes are doubled, so
        ' O'B becomes O''B inside the literal. When modifying, the record's own SRNO (PSTabID) is
        ' left out, so saving it unchanged is not seen as a duplicate. Example: INVNO 101 already
        ' stored as SRNO 5 gives 5 > 0, so CheckBill becomes False.
        CheckBill = IIf(Tool.GetValue(structY.Con, "SELECT SRNO FROM GNINVOICE WHERE SUPID = " & SupId & " AND INVNO = '" & Replace(TxtBILL.Text.Trim, "'", "''") & "'" & _
            IIf(ModifyFlag, " AND SRNO <> " & PSTabID, ""), True) > 0, False, True)

        ' On a duplicate the user can take the next number or go back to the invoice field, in
        ' which case False is returned.
        If CheckBill = False Then
            If MsgBox("Duplicate Invoice is Not Allowed !" & vbCrLf & vbCrLf & _
                           "Do you wish to take Next Invoice No. ?", vbYesNo, "ERROR") = vbYes Then
                ' The highest number is taken in numeric order over all suppliers. Val keeps only
                ' leading digits, so INV7 gives 0 and the suggestion becomes 1. The suggested
                ' number is accepted without checking it again.
                TxtBILL.Text = Val(Tool.GetValue(structY.Con, "SELECT TRIM(INVNO) FROM GNINVOICE ORDER BY VAL(INVNO) DESC", True)) + 1
                CheckBill = True
            Else
                TxtBILL.Focus()
            End If
        End If
    End Function

End Class
End Namespace
