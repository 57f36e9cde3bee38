' Prepares the bank book form when it opens and handles its two back buttons. On load it fills the
' party grid and sets labels for cheque-paid or pay-slip-received mode, based on OptionFlag. It
' also shows or hides controls according to the GARROLIN/Velvetia flags, points the lookup
' controls at the year and company databases, and selects the default bank before showing the
' form. Outside quick entry, load calls BTNBACK_Click and then BtnMBack_Click to reach the
' bank-selection state, so both handlers must work before any record is open. The handlers share
' BBookID, ModifyFlag, QuickEntry and panel visibility, and each back press unwinds one visible
' panel at a time.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Namespace ValriLio
Partial Public Class BBook
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Most steps sit in one outer Try, so the first exception skips every step after it and shows
    ''' a message box. The next-year connection at the end is outside that Try and still runs.
    ''' </summary>
    Private Sub BBook_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The empty Catch lets loading go on if the setup array entry or the DgPAMOUNT column
            ' is missing.
            If GSetupArr(GAMT2DEC) = "Y" Then DGrdLst.Columns("DgPAMOUNT").DefaultCellStyle.Format = "N2"
        Catch : End Try
        Try
            ' The form stays hidden while it is configured and is shown later with Show and
            ' BringToFront, once the bank lookup is ready.
            Hide()
            Tool.SetFrmLocation(Me, -1, -1, -1, True)
            PnlParty.DbSourceFile = YEARPATH & "\ACCYEAR.MDB"

            ' The Accountant and Velvetia variants list only customers, suppliers and rows with
            ' VIEWCS = 'Y'. The Accountant variant leaves out CLBAL, which is why DgPCLBAL is
            ' hidden below.
            If IsGARROLINAccountant Then
                FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,PAREA,PCITY,ESRNO,VSRNO,ASRNO,GSRNO,SRNO FROM BALANCE WHERE TYPE = " & T_CUSTOMER & " OR TYPE = " & T_SUPPLIER & " OR VIEWCS = 'Y' ORDER BY PARTYNM", DgParty)
            ElseIf IsVelvetiaCall Then
                FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,ESRNO,VSRNO,ASRNO,GSRNO,SRNO FROM BALANCE WHERE TYPE = " & T_CUSTOMER & " OR TYPE = " & T_SUPPLIER & " OR VIEWCS = 'Y' ORDER BY PARTYNM", DgParty)
            ElseIf IsGARROLINFlag Then
                ' The Flag variant lists every BALANCE row without the type filter, but still
                ' brings the extra serial columns ESRNO to GSRNO.
                FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,ESRNO,VSRNO,ASRNO,GSRNO,SRNO FROM BALANCE ORDER BY PARTYNM", DgParty)
            Else
                ' Without any variant flag, only the basic party columns are loaded, so none of
                ' the serial-number columns exist in the grid.
                FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,SRNO FROM BALANCE ORDER BY PARTYNM", DgParty)
            End If
            FormSkin.DGridSkin(DgParty, -1)
            ' Places the bank column directly after the DgRCDATE column in display order.
            DgIBank.DisplayIndex = DgRCDATE.DisplayIndex + 1
            If IsGARROLINAccountant Or IsGARROLINFlag Or IsVelvetiaCall Then
                If IsGARROLINAccountant Then
                    cmbPcat.Visible = False
                    Label84.Visible = False
                    DgPCLBAL.Visible = False
                    ' Accountant installations make every party column read-only, so the grid
                    ' serves only as a lookup.
                    For i As Integer = 0 To DgParty.ColumnCount - 1
                        DgParty.Columns(i).ReadOnly = True
                    Next
                End If
            Else
                Try
                    ' Each visible column is hidden and shown again only if PartyHelpColArr has an
                    ' enabled entry for it. An entry is enabled when item 2 is True, and it
                    ' matches when item 0 equals the column's DataPropertyName in upper case; item
                    ' 1 then gives the display position. For example, an entry {"PCITY", 2, True}
                    ' shows the PCITY column at display index 2, read-only. Columns that were
                    ' already hidden stay hidden, and an exception ends the loop wherever it has
                    ' reached.
                    If GSetupArr(GPARTYHELPCOL) = "Y" Then
                        For i As Integer = 0 To DgParty.ColumnCount - 1
                            If DgParty.Columns(i).Visible = True Then
                                DgParty.Columns(i).Visible = False
                                For ii As Integer = 0 To PartyHelpColArr.Count - 1
                                    If PartyHelpColArr(ii)(2) = True Then
                                        If PartyHelpColArr(ii)(0) = UCase(DgParty.Columns(i).DataPropertyName) Then
                                            DgParty.Columns(i).DisplayIndex = PartyHelpColArr(ii)(1)
                                            DgParty.Columns(i).Visible = True
                                            DgParty.Columns(i).ReadOnly = True
                                            Exit For
                                        End If
                                    End If
                                Next
                            End If
                        Next
                    End If
                Catch : End Try
            End If

            ' Cheque-paid mode relabels the form for outgoing payments and hides the receipt-only
            ' fields. The print button appears only when ChequePrint.exe is in the startup folder.
            If OptionFlag = BCHEQUE_CPAID Then
                BtnPrintChq.Visible = My.Computer.FileSystem.FileExists(Application.StartupPath & "\ChequePrint.exe")
                btnCancel.Visible = True
                LblTitle.Text = "CHEQUE ENTRY"
                DgCHQNO.HeaderText = "Cheque #"
                LblDATE.Text = "Issue Date"
                LblPARTY.Text = "To Pay"
                DgPARTYNM.HeaderText = "Pay To"
                LblSLIPNO.Text = "A/c #"
                DgSLIPNO.HeaderText = "A/c #"
                DgSLIPNO.Visible = False
                PAYMNTYPE.Visible = False
                RECEIVEDBY.Visible = False
                colPayRemark.Visible = False
                DgOBANK.Visible = False
                DgOCITY.Visible = False
                DgCHQTYPEStr.Visible = False
                DgCHQTYPE.Visible = False
                LblRecOn.Visible = False
                LblOBANK.Visible = False
                TxtOBANK.Visible = False
                LblOCITY.Visible = False
                cboOcity.Visible = False
                ' Copies the header set a few lines above, so it must come after the "Cheque #"
                ' assignment.
                LblCHQNO.Text = DgCHQNO.HeaderText
                TxtSLIPNO.Enabled = False
                btnSlipPrint.Visible = False
                btnGoforRun.Visible = False
                btnPayDetail.Visible = False
            End If

            ' Runs after the cheque branch, so the status strip shows "CHEQUE ENTRY" in that mode.
            MDISAcc.tStripNeMo.Text = LblTitle.Text

            ' Orders bank book rows by date, then cheque type, then serial number.
            cmdstr = "SELECT * FROM BBook ORDER BY DATE, CHQTYPE, SRNO"

            PnlGrid.DbSourceFile = YEARPATH & "\ACCYEAR.MDB"
            PnlGrid.DbPassword = MstrPswd
            FormSkin.DGridSkin(DGrdLst, -1)
            ' The bank lookup reads BALANCE in the year database, limited by the TYPE=2 condition.
            CboBank.DbSourcePath = YEARPATH : CboBank.DbSourceFile = "ACCYEAR.mdb" : CboBank.DbTableName = "BALANCE" : CboBank.DbCondition = "TYPE=2"
            TxtBank1.DbSourcePath = YEARPATH

            ' BTNBACK_Click first hides the pay slip and resets the record state. BtnMBack_Click
            ' then finds no pay slip showing and falls through to the bank-selection state, which
            ' hides the list and shows Proceed. Reversing the order would leave BtnMBack_Click
            ' delegating back to BTNBACK_Click.
            If Not QuickEntry Then
                BTNBACK_Click(sender, e)
                BtnMBack_Click(sender, e)
            Else
                txtBanke.DbSourcePath = YEARPATH
                BtnProceed.Visible = False
            End If
            Tool.FillHelpList(TxtOBANK, BANKLIST)
            Tool.FillHelpList(cboOcity, BANKBRANCHLIST)
            FillNPay()

            ' These variants show the extra serial-number boxes and the checking and clearance
            ' columns in the list grid.
            If IsGARROLINAccountant Or IsGARROLINFlag Or IsVelvetiaCall Then
                lblACC.Visible = True
                lblGST.Visible = True
                txtxASrNo.Visible = True
                txtxGSrNo.Visible = True

                ' The update and clearance buttons are for the Flag and Velvetia installations only.
                ' Accountant-only installations get the labels and serial boxes but not these
                ' buttons.
                btnUAGst.Visible = IsGARROLINFlag Or IsVelvetiaCall
                btnUGST.Visible = IsGARROLINFlag Or IsVelvetiaCall
                btnUL.Visible = IsGARROLINFlag Or IsVelvetiaCall
                btnULED.Visible = IsGARROLINFlag Or IsVelvetiaCall
                btnUL1.Visible = IsGARROLINFlag Or IsVelvetiaCall
                lblUpdateGrid.Visible = IsGARROLINFlag Or IsVelvetiaCall
                btnActPnl.Visible = IsGARROLINFlag Or IsVelvetiaCall

                btnUAcc20.Visible = IsGARROLINFlag Or IsVelvetiaCall
                btnUAcc201.Visible = IsGARROLINFlag Or IsVelvetiaCall
                btnUGST20.Visible = IsGARROLINFlag Or IsVelvetiaCall
                btnUGST21.Visible = IsGARROLINFlag Or IsVelvetiaCall

                btnUAcc22.Visible = IsGARROLINFlag Or IsVelvetiaCall
                btnUGST22.Visible = IsGARROLINFlag Or IsVelvetiaCall
                btnUG22clr.Visible = IsGARROLINFlag Or IsVelvetiaCall
                btnUA22Clr.Visible = IsGARROLINFlag Or IsVelvetiaCall

                btnUAcc23.Visible = IsGARROLINFlag Or IsVelvetiaCall
                btnUGST23.Visible = IsGARROLINFlag Or IsVelvetiaCall
                btnUG23clr.Visible = IsGARROLINFlag Or IsVelvetiaCall
                btnUA23Clr.Visible = IsGARROLINFlag Or IsVelvetiaCall

                btnUAcc24.Visible = IsGARROLINFlag Or IsVelvetiaCall
                btnUGST24.Visible = IsGARROLINFlag Or IsVelvetiaCall
                btnUG24clr.Visible = IsGARROLINFlag Or IsVelvetiaCall
                btnUA24Clr.Visible = IsGARROLINFlag Or IsVelvetiaCall

                btnUGST2122.Visible = IsGARROLINFlag Or IsVelvetiaCall
                btnUAcc21.Visible = IsGARROLINFlag Or IsVelvetiaCall
                btnUGST21clr.Visible = IsGARROLINFlag Or IsVelvetiaCall
                btnUAcc21Clr.Visible = IsGARROLINFlag Or IsVelvetiaCall

                DGrdLst.Columns("DgNeedtoCheck").Visible = True
                DGrdLst.Columns("colOffClr").Visible = True
                DGrdLst.Columns("colValClr").Visible = True
                DGrdLst.Columns("colGSTClr").Visible = True
                DGrdLst.Columns("DgNotUpdt").Visible = True
                DGrdLst.Columns("DgBillNo").Visible = True
                DGrdLst.Columns("DgBillVerify").Visible = True
                DGrdLst.Columns("DgExecNm").Visible = True
                DGrdLst.Columns("colPayRemark").Visible = True
                DGrdLst.Columns("RECEIVEDBY").Visible = True
                DGrdLst.Columns("DgGDisc").Visible = True

                ' When Accountant is set without Velvetia, printing, query, removal and totals are
                ' hidden, and the bank help drops its balance column.
                If IsGARROLINAccountant And Not IsVelvetiaCall Then
                    BtnPrnt.Visible = False
                    BtnQry.Visible = False
                    BtnRem.Visible = False
                    ChkAll.Enabled = False

                    chkOCLR.Visible = False
                    chkVCLR.Visible = False

                    btnGenRunkey.Visible = False

                    TxtTotAmt.Visible = False
                    TxtTotAmtClr.Visible = False
                    txtTotCnt.Visible = False
                    Label76.Visible = False
                    Label77.Visible = False
                    lblCnt.Visible = False
                    CboBank.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "TYPE", "SRNO"}
                    CboBank.DbFieldWidth = New Integer() {400 * DGCELLWIDTHRATIO, 100 * DGCELLWIDTHRATIO, 1, 1}
                    CboBank.DbGridHeadText = New String() {"BANK A/C", "A/C TYPE", "TYPEID", "SRNO"}
                Else
                    ' In receipt mode, each registration database is opened only if its file
                    ' exists. The two checks are independent, so either connection, both or
                    ' neither may be opened.
                    If OptionFlag = BPAYSLIP_CRECEIVED Then
                        If FileIO.FileSystem.FileExists(ACTVATPATH & "\Reginfo.mdb") Then
                            StructLoad.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ACTVATPATH & "\Reginfo.mdb;Jet OLEDB:Database Password=" & MOffPswd)
                        End If
                        If FileIO.FileSystem.FileExists(vACTVATPATH & "\Reginfo.mdb") Then
                            StructVLoad.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & vACTVATPATH & "\Reginfo.mdb;Jet OLEDB:Database Password=" & MOffPswd)
                        End If
                    End If

                    btnGoforRun.Visible = True
                    CboBank.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
                    CboBank.DbFieldWidth = New Integer() {400 * DGCELLWIDTHRATIO, 100 * DGCELLWIDTHRATIO, 100 * DGCELLWIDTHRATIO, 1, 1}
                    CboBank.DbGridHeadText = New String() {"BANK A/C", "A/C TYPE", "BALANCE", "TYPEID", "SRNO"}
                End If
                btnPayDetail.Visible = True
                pnlDSCQ.Visible = True
            Else
                ' Without variant flags, the balance-bearing field list goes to whichever bank
                ' control is active: txtBanke in quick entry, CboBank otherwise.
                If QuickEntry Then
                    txtBanke.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
                    txtBanke.DbFieldWidth = New Integer() {400 * DGCELLWIDTHRATIO, 100 * DGCELLWIDTHRATIO, 100 * DGCELLWIDTHRATIO, 1, 1}
                    txtBanke.DbGridHeadText = New String() {"BANK A/C", "A/C TYPE", "BALANCE", "TYPEID", "SRNO"}
                Else
                    CboBank.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
                    CboBank.DbFieldWidth = New Integer() {400 * DGCELLWIDTHRATIO, 100 * DGCELLWIDTHRATIO, 100 * DGCELLWIDTHRATIO, 1, 1}
                    CboBank.DbGridHeadText = New String() {"BANK A/C", "A/C TYPE", "BALANCE", "TYPEID", "SRNO"}
                End If
            End If

            Try
                TxtGoodsNm1.DbSourcePath = COMPPATH : TxtGoodsNm2.DbSourcePath = COMPPATH : TxtGoodsNm3.DbSourcePath = COMPPATH
                TxtGoodsNm4.DbSourcePath = COMPPATH : TxtGoodsNm5.DbSourcePath = COMPPATH : TxtGoodsNm6.DbSourcePath = COMPPATH : TxtGoodsNm7.DbSourcePath = COMPPATH
                ' Each goods-name help excludes any name containing one of the year strings 2017
                ' to 2023.
                TxtGoodsNm1.DbCondition = "NAME NOT LIKE '%2023%' AND NAME NOT LIKE '%2022%' AND NAME NOT LIKE '%2021%' AND NAME NOT LIKE '%2020%' AND NAME NOT LIKE '%2019%' AND NAME NOT LIKE '%2018%' AND NAME NOT LIKE '%2017%'"
                TxtGoodsNm2.DbCondition = "NAME NOT LIKE '%2023%' AND NAME NOT LIKE '%2022%' AND NAME NOT LIKE '%2021%' AND NAME NOT LIKE '%2020%' AND NAME NOT LIKE '%2019%' AND NAME NOT LIKE '%2018%' AND NAME NOT LIKE '%2017%'"
                TxtGoodsNm3.DbCondition = "NAME NOT LIKE '%2023%' AND NAME NOT LIKE '%2022%' AND NAME NOT LIKE '%2021%' AND NAME NOT LIKE '%2020%' AND NAME NOT LIKE '%2019%' AND NAME NOT LIKE '%2018%' AND NAME NOT LIKE '%2017%'"
                TxtGoodsNm4.DbCondition = "NAME NOT LIKE '%2023%' AND NAME NOT LIKE '%2022%' AND NAME NOT LIKE '%2021%' AND NAME NOT LIKE '%2020%' AND NAME NOT LIKE '%2019%' AND NAME NOT LIKE '%2018%' AND NAME NOT LIKE '%2017%'"
                TxtGoodsNm5.DbCondition = "NAME NOT LIKE '%2023%' AND NAME NOT LIKE '%2022%' AND NAME NOT LIKE '%2021%' AND NAME NOT LIKE '%2020%' AND NAME NOT LIKE '%2019%' AND NAME NOT LIKE '%2018%' AND NAME NOT LIKE '%2017%'"
                TxtGoodsNm6.DbCondition = "NAME NOT LIKE '%2023%' AND NAME NOT LIKE '%2022%' AND NAME NOT LIKE '%2021%' AND NAME NOT LIKE '%2020%' AND NAME NOT LIKE '%2019%' AND NAME NOT LIKE '%2018%' AND NAME NOT LIKE '%2017%'"
                TxtGoodsNm7.DbCondition = "NAME NOT LIKE '%2023%' AND NAME NOT LIKE '%2022%' AND NAME NOT LIKE '%2021%' AND NAME NOT LIKE '%2020%' AND NAME NOT LIKE '%2019%' AND NAME NOT LIKE '%2018%' AND NAME NOT LIKE '%2017%'"
            Catch : End Try

            Try
                TxtSTDSA.DbSourcePath = YEARPATH : TxtOTdsA.DbSourcePath = YEARPATH : TxtSPFA.DbSourcePath = YEARPATH : TxtSPTA.DbSourcePath = YEARPATH
                TxtSOthA.DbSourcePath = YEARPATH : TxtSAdd1A.DbSourcePath = YEARPATH : TxtSAdd2A.DbSourcePath = YEARPATH
                ' Only the TDS, EPF and PT lookups get a type filter; the other deduction lookups
                ' get just the year path.
                TxtOTdsA.DbCondition = "TYPE=" & T_TDS : TxtSTDSA.DbCondition = "TYPE=" & T_TDS : TxtSPFA.DbCondition = "TYPE=" & T_EPF : TxtSPTA.DbCondition = "TYPE=" & T_PT
            Catch : End Try

            Try
                ' Preselects the default bank from SetupArr(SBANKAC) in whichever bank control is
                ' in use. If that fails, the control is left without a selection.
                BankID = SetupArr(SBANKAC)
                If QuickEntry Then txtBanke.SetHelpValue(BankID) Else CboBank.SetHelpValue(BankID)
            Catch
            End Try
            Tool.FillStateList(CboState)
            Show() : BringToFront()
            chkExpDet.Visible = IIf(OptionFlag = BCHEQUE_CPAID, True, False)
            ' When GBRECONDATE is "Y", the reconciliation date label and picker are hidden. The
            ' label also stays hidden in cheque mode.
            LblRecOn.Visible = IIf(GSetupArr(GBRECONDATE) = "Y" Or OptionFlag = BCHEQUE_CPAID, False, True)
            ' The date picker depends only on GBRECONDATE, unlike the label above it, which is
            ' also hidden in cheque mode.
            DtADate.Visible = IIf(GSetupArr(GBRECONDATE) = "Y", False, True)
            TxtREMARK.TabStop = IIf(GSetupArr(GREMFOCUS) = "Y", True, False)
            ' Selects the first year entry; an empty list throws here and ends the outer Try.
            cboCurrYear.SelectedIndex = 0

            ' Quick entry locks the list grid and opens a new pay slip at once, so the user never
            ' sees the list.
            If QuickEntry Then
                PnlGrid.Enabled = False
                lblBanke.Visible = True
                txtBanke.Visible = True
                PnlPaySlip.BringToFront()
                BTNNEW_Click(sender, e)
            Else
                CboBank.Focus()
            End If

            ' Invoice mode hides the new, remove, clearance and slip-print actions and locks the
            ' bank so the preset bank cannot change.
            If InvoiceOptionFlag Then
                BtnNew.Visible = False
                btnSlipPrint.Visible = False
                BtnRem.Visible = False
                BtnClearance.Visible = False
                CboBank.Enabled = False
                BtnProceed.Focus()
            End If
            Try
                ' Adds one row per pass, five in all, before the cells are filled by index. This
                ' assumes the help grid starts empty, or the labels land in earlier rows.
                For jj As Integer = 1 To 5
                    DgGTypeHelp.Rows.Add(1)
                Next
                DgGTypeHelp.Rows(0).Cells(0).Value = "Not Applicable"
                DgGTypeHelp.Rows(1).Cells(0).Value = "Exempted"
                DgGTypeHelp.Rows(2).Cells(0).Value = "Non-GST"
                DgGTypeHelp.Rows(3).Cells(0).Value = "Nil rated"
                DgGTypeHelp.Rows(4).Cells(0).Value = "Composite"
                FormSkin.DGridSkin(DgGTypeHelp, -1)

                For jj As Integer = 1 To 3
                    DgPlaceHelp.Rows.Add(1)
                Next
                DgPlaceHelp.Rows(0).Cells(0).Value = "IntraState"
                DgPlaceHelp.Rows(1).Cells(0).Value = "InterState"
                ' The third place option is deliberately blank, giving a way to clear the place.
                DgPlaceHelp.Rows(2).Cells(0).Value = ""
                FormSkin.DGridSkin(DgPlaceHelp, -1)
            Catch
            End Try
            ChkAdvance.Visible = True
            ' The checkbox wording follows the mode: received from the recipient in receipt mode,
            ' paid to the supplier otherwise.
            ChkAdvance.Text = IIf(OptionFlag = BPAYSLIP_CRECEIVED, "Advance received from Recepient", "Advance paid to Supplier")
        Catch ex As Exception
            ' Reports through the Err object rather than ex; both describe the exception that
            ' ended the Try.
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try

        ' For the 2021 year with any variant flag set, structNY is opened on the next year's
        ' database. Because + binds tighter than &, CurrYear + 1 is added before joining, giving
        ' COMPPATH\CompanyID\2022\ACCYEAR.mdb.
        If CurrYear = 2021 Then
            If IsGARROLINAccountant Or IsGARROLINFlag Or IsGARROLINCall Or IsVelvetiaCall Then
                structNY.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & COMPPATH & "\" & CompanyID & "\" & CurrYear + 1 & "\ACCYEAR.mdb;Jet OLEDB:Database Password=" & MstrPswd)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Steps back one level. An open clearance panel closes first. An open pay slip is handed to
    ''' BTNBACK_Click. Otherwise the list and its buttons are hidden and the bank combo is
    ''' re-enabled for a new choice.
    ''' </summary>
    Private Sub BtnMBack_Click(sender As Object, e As EventArgs) Handles BtnMBack.Click
        If pnlClearance.Visible Then
            pnlClearance.Visible = False
        Else
            If PnlPaySlip.Visible Then
                BTNBACK_Click(sender, e)
            Else
                PnlButtons.Visible = False
                DGrdLst.Visible = False
                BtnProceed.Visible = True
                btnULed1.Visible = False
                CboBank.Enabled = True
                CboBank.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes the party panel first if it is open. Quick entry has no list to return to, so the
    ''' form closes. Otherwise the pay slip is abandoned: BBookID returns to 0 and ModifyFlag to
    ''' False so the next save is treated as new, and focus returns to the list grid.
    ''' </summary>
    Private Sub BTNBACK_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        If PnlParty.Visible Then
            BtnPartyBack_Click(sender, e)
        Else
            If QuickEntry Then
                Close()
            Else
                If InvoiceOptionFlag Then
                    ' In invoice mode, UpdtDgRow is called with 0, Nothing and -1 before the
                    ' record state is cleared.
                    UpdtDgRow(0, Nothing, -1)
                End If
                BBookID = 0
                Btnsave.Visible = True
                PnlGrid.Enabled = True
                btnULed1.Visible = True
                PnlPaySlip.Visible = False
                ModifyFlag = False
                DGrdLst.Focus()
            End If
        End If
    End Sub
End Class
End Namespace
