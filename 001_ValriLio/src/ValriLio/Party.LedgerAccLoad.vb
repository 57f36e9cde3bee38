' Sets up the party/account master form when it loads, in one of two modes. In common-master mode
' it reads MASTERS.MDB through structM and filters rows by FLAG. Otherwise it reads the company's
' ACCDATA.MDB through structC and filters by party TYPE. The form stays hidden while data sources,
' lookup columns and panel heights are set. Then it either opens a blank entry or builds cmdstr
' and queryStr before FillGrid runs. Afterwards it fills the company, transporter, state and type
' lists and sets control visibility from the mode, year and client flags.
Imports System.Data.OleDb
Imports System.Math
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html

Imports mySWTOOL.melraRel
Imports ValriLio.FormSkin
Imports System.Linq.Expressions
Imports System.Runtime.InteropServices
Imports MessagingToolkit.Barcode
Imports Microsoft.Office.Interop
Imports ValriLio.CompMenu.ReportTools
Imports ValriLio.CompMenu
Imports System.Text.RegularExpressions.Regex
Imports System.Security.Cryptography

Namespace ValriLio
Partial Public Class Party
    Inherits System.Windows.Forms.Form

#Region "AccountMaster Form Load Event"
    Private Sub LedgerAcc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Hiding first keeps the resizing and lookup setup out of view. Show is called again
            ' only after all of it is done, just before the grid is filled or a new entry opens.
            Hide()
            btnCaps1stOnly.Visible = False
            ChkNtViewSInv.Visible = False
            Try
                ' Template names whose first two characters are XX are left out. The check skips
                ' the query when there is no connection, and the empty Catch lets a failed query
                ' leave the combo empty without stopping the load.
                If IsNothing(structCQ.Con) = False Then FillList(structCQ.Con, "SELECT TEMPLATENAME FROM CHQTEMPMAST WHERE MID(TEMPLATENAME,1,2)<>'XX' ORDER BY TEMPLATENAME", CboChqTemplete, True)
            Catch
            End Try
            ' The mode decides which database every lookup and the grid use: MASTERS.MDB under
            ' DATAPATH here, or ACCDATA.MDB under COMPPATH in the Else branch.
            If OptionFlag = COMMONMASTER Then
                btnCaps1stOnly.Visible = True
                Form_Skin(Me, True)
                Left = 0 : Top = 0
                Pnlgrid.DbSourceFile = DATAPATH & "\MASTERS" & ".MDB"
                Pnlgrid.DbPassword = MstrPswd
                structParty = structM
                TxtDbSch.DbSourceFile = "MASTERS.MDB" : TxtDbSch.DbTableName = "ACCOUNT" : TxtDbSch.DbSourcePath = DATAPATH
                ' FLAG equal to SchFormat.frmid limits the debit and credit schedule lookups to
                ' the current form id.
                TxtDbSch.DbCondition = "FLAG=" & SchFormat.frmid
                TxtCrSch.DbSourceFile = "MASTERS.MDB" : TxtCrSch.DbTableName = "ACCOUNT" : TxtCrSch.DbSourcePath = DATAPATH
                TxtCrSch.DbCondition = "FLAG=" & SchFormat.frmid
                btnULed1.Visible = False : btnVerifyGroup.Visible = False
            Else
                ' The group-code button appears only when the CGROUPID entry of CompArr is
                ' positive.
                If CompArr(CGROUPID) > 0 Then btnSetGroupCode.Visible = True
                btnCaps1stOnly.Visible = True
                ' Order matters: pnlEntry is sized from the new form height, the grid panel copies
                ' it, then DgLedger leaves room for the button panel plus a 5 px gap, and the
                ' buttons sit 5 px below the grid. 517 is in the 6×13 design font that Form_Skin scales
                ' from, and is set once: Mono raises Load again when SetFrmLocation makes the form an
                ' MDI child, after Form_Skin has scaled it.
                If MdiParent Is Nothing Then Height = 517 * AutoScaleDimensions.Height / 13
                ' Worked example: a height of 517 with pnlEntry.Top at 40 gives pnlEntry 477. With
                ' PnlButtons 40 high, DgLedger gets 432 and the buttons start 5 px below its
                ' bottom. At a font height of 16, the line above gives 517*16/13, about 636.
                pnlEntry.Height = Height - pnlEntry.Top
                Pnlgrid.Height = pnlEntry.Height
                DgLedger.Height = pnlEntry.Height - PnlButtons.Height - 5
                PnlButtons.Top = DgLedger.Bottom + 5

                ' The status strip mirrors the form title. It is set again once a party-type title
                ' is chosen.
                MDISAcc.tStripNeMo.Text = Label4.Text

                btn_exit.Visible = False : BtnMin.visible = false
                SetFrmLocation(Me, -1, -1, -1, False)

                ' A failure while styling the grid is swallowed, so the default grid look is kept
                ' and the load goes on.
                Try
                    DgLedger.RowTemplate.Height = 25
                    DgLedger.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Arial", 12, FontStyle.Bold)
                    DgLedger.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
                    DgLedger.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 12, FontStyle.Regular)
                Catch
                End Try

                structParty = structC
                Pnlgrid.DbSourceFile = COMPPATH & "\ACCDATA.MDB"
                Pnlgrid.DbPassword = MstrPswd
                TxtDbSch.DbSourcePath = COMPPATH : TxtCrSch.DbSourcePath = COMPPATH

                ' Both section lookups read the NPAY table of TSECTION.MDB from eSUPPORTPATH.
                TxtSSect.DbSourceFile = "TSECTION.MDB" : TxtSSect.DbTableName = "NPAY" : TxtSSect.DbSourcePath = eSUPPORTPATH
                TxtOSect.DbSourceFile = "TSECTION.MDB" : TxtOSect.DbTableName = "NPAY" : TxtOSect.DbSourcePath = eSUPPORTPATH

                ChkTDS.Visible = True : PnlTDS.Visible = True : PnlTDS.Enabled = False
            End If
            Try
                ' Only user type 1 sees this check box. On an error it stays hidden, as set at the
                ' top of the method.
                ChkNtViewSInv.Visible = IIf(CurrUserType = 1, True, False)
            Catch
            End Try

            TxtASFormat.DbSourcePath = DATAPATH
            TxtASFormat.DbFieldNames = New String() {"NAME", "REMARK", "SRNO"}
            ' Names, widths and headings are parallel arrays matched by index. SRNO gets width 1,
            ' so it is fetched but nearly invisible. Widths scale by DGCELLWIDTHRATIO; a ratio of
            ' 1.2 turns 250 into 300.
            TxtASFormat.DbFieldWidth = New Integer() {250 * DGCELLWIDTHRATIO, 250 * DGCELLWIDTHRATIO, 1}
            TxtASFormat.DbGridHeadText = New String() {"FORMAT", "REMARK", "SRNO"}

            TxtDbSch.DbFieldNames = New String() {"NAME", "HEADNM", "SRNO"}
            TxtDbSch.DbFieldWidth = New Integer() {260 * DGCELLWIDTHRATIO, 160 * DGCELLWIDTHRATIO, 1}
            TxtDbSch.DbGridHeadText = New String() {"NAME", "HEAD", "SRNO"}
            TxtCrSch.DbFieldNames = New String() {"NAME", "HEADNM", "SRNO"}
            TxtCrSch.DbFieldWidth = New Integer() {260 * DGCELLWIDTHRATIO, 160 * DGCELLWIDTHRATIO, 1}
            TxtCrSch.DbGridHeadText = New String() {"NAME", "HEAD", "SRNO"}

            ' The agent lookup reads from the year folder, unlike the schedule lookups, which use
            ' the company or data path.
            TxtAgentNm.DbSourcePath = YEARPATH
            TxtAgentNm.DbFieldNames = New String() {"PARTYNM", "PAREA", "TYPE", "SRNO"}
            TxtAgentNm.DbFieldWidth = New Integer() {250 * DGCELLWIDTHRATIO, 100 * DGCELLWIDTHRATIO, 1, 1}
            TxtAgentNm.DbGridHeadText = New String() {"A/C NAME", "AREA", "TYPEID", "SRNO"}
            TxtAgentNm.BlankRowAdd = True
            TxtAgentNm.OpenHelpUp = False


            CboAcType.DropDownStyle = ComboBoxStyle.DropDown
            FillHelpList(TxtADD1, BUILDINGLIST)
            FillHelpList(cbocity, CITYLIST)
            FillHelpList(TxtAREA, AREALIST)

            Show()
            RetQueryStr = ""
            ' Opening-balance mode goes straight to a new entry and never builds a grid query.
            If OptionFlag = OBALANCEENTRY Then
                BTNNEW_Click(sender, e)
            Else
                ClearAllConditions()
                If OptionFlag = COMMONMASTER Then
                    ' The bank and GST columns are removed before SetQryFld4Grid receives
                    ' DgLedger, so the grid it reads holds only the remaining columns.
                    DgLedger.Columns.Remove(DgIFSC) : DgLedger.Columns.Remove(DgAcno)
                    DgLedger.Columns.Remove(DgGSTTYPE) : DgLedger.Columns.Remove(DgGSTNO)
                    DgLedger.Columns.Remove(DgBranch)
                    queryStr = " WHERE FLAG = " & SchFormat.frmid
                    cmdstr = "SELECT " & SetQryFld4Grid(DgLedger) & " FROM Party " & queryStr & " ORDER BY Name"
                Else
                    ' Non-bank types drop branch, IFSC and account columns. Bank keeps them and
                    ' makes them visible further down.
                    If PartyTypeID <> T_BANK Then
                        DgLedger.Columns.Remove(DgBranch) : DgLedger.Columns.Remove(DgIFSC) : DgLedger.Columns.Remove(DgAcno)
                    End If
                    ' This client's accountant sees only customers, and the title and type combo
                    ' are left as they are.
                    If IsGARROLINAccountant Then
                        cmdstr = "SELECT " & SetQryFld4Grid(DgLedger) & " FROM Party WHERE TYPE = " & T_CUSTOMER & " ORDER BY Name"
                    Else
                        ' GST type is shown by default. The Select below and the expense-type
                        ' group hide it for types that carry no GST registration here.
                        DgGSTTYPE.Visible = True
                        ' A PartyTypeID of zero or less lists every party, with queryStr set to
                        ' empty.
                        If PartyTypeID > 0 Then
                            Select Case PartyTypeID
                                Case T_CUSTOMER : Label4.Text = "CUSTOMER MASTER"
                                Case T_SUPPLIER : Label4.Text = "SUPPLIER MASTER"
                                Case T_EXPENSE : Label4.Text = "EXPENSE A/C"
                                Case T_INCOME : Label4.Text = "INCOME A/C"
                                Case T_BANK : DgGSTTYPE.Visible = False : Label4.Text = "BANK MASTER"
                                Case T_EMPLOYEE : DgGSTTYPE.Visible = False : Label4.Text = "EMPLOYEE MASTER"
                                Case T_FIXEDASSET : Label4.Text = "FIXED ASSET - CAPITAL GOODS MASTER"
                                Case T_AGENT : Label4.Text = "AGENT"
                                Case T_JOBEXPENSE : Label4.Text = "JOB EXPENSE A/C"
                                Case T_PURCHASE : DgGSTTYPE.Visible = False : Label4.Text = "PURCHASE TRADING A/C"
                                Case T_SALES : DgGSTTYPE.Visible = False : Label4.Text = "SALES TRADING A/C"
                                Case T_TRANSPORTER : Label4.Text = "TRANSPORTER"
                                Case T_PARTNER : Label4.Text = "PARTNER MASTER"
                            End Select
                            MDISAcc.tStripNeMo.Text = Label4.Text
                            ' The type is fixed by PartyTypeID, so the type combo is locked.
                            CboPType.Enabled = False
                            If PartyTypeID = T_BANK Then
                                DgBranch.Visible = True : DgAcno.Visible = True : DgIFSC.Visible = True
                            ElseIf (PartyTypeID = T_EXPENSE Or PartyTypeID = T_INCOME Or PartyTypeID = T_FIXEDASSET _
                                 Or PartyTypeID = T_PURCHASE Or PartyTypeID = T_SALES) Then
                                DgCITY.Visible = False : DgAREA.Visible = False : DgEMAIL.Visible = False
                                DgGSTNO.Visible = False : DgGSTTYPE.Visible = False
                                DgPAGER.Visible = False : DgPHONE.Visible = False
                            End If
                            ' The same WHERE text is kept in queryStr and also built into cmdstr,
                            ' which adds ORDER BY Name. For example, a type of 2 gives " WHERE
                            ' TYPE = 2".
                            queryStr = " WHERE TYPE = " & PartyTypeID
                            cmdstr = "SELECT " & SetQryFld4Grid(DgLedger) & " FROM Party " & queryStr & " ORDER BY Name"
                            Try
                                TxtSetDB.DbSourcePath = COMPPATH : TxtSetCr.DbSourcePath = COMPPATH
                                TxtSetDB.DbFieldNames = New String() {"NAME", "HEADNM", "SRNO"}
                                TxtSetDB.DbFieldWidth = New Integer() {260 * DGCELLWIDTHRATIO, 160 * DGCELLWIDTHRATIO, 1}
                                TxtSetDB.DbGridHeadText = New String() {"NAME", "HEAD", "SRNO"}
                                TxtSetCr.DbFieldNames = New String() {"NAME", "HEADNM", "SRNO"}
                                TxtSetCr.DbFieldWidth = New Integer() {260 * DGCELLWIDTHRATIO, 160 * DGCELLWIDTHRATIO, 1}
                                TxtSetCr.DbGridHeadText = New String() {"NAME", "HEAD", "SRNO"}
                                ' The Top calculation puts the bottom edge of PnlDBCr on the
                                ' bottom edge of the grid panel.
                                BtnSetDbCr.Visible = True : PnlDBCr.Top = Pnlgrid.Bottom - PnlDBCr.Height
                            Catch
                            End Try
                        Else
                            cmdstr = "SELECT " & SetQryFld4Grid(DgLedger) & " FROM Party ORDER BY Name" : queryStr = ""
                        End If
                    End If
                End If
                ' FillGrid runs only after cmdstr is set on every branch above.
                FormSkin.DGridSkin(DgLedger, 1.4)
                FillGrid()
            End If

            If OptionFlag = COMMONMASTER Then
                RdCmp.Checked = True
            Else
                PnlCopyAcc.Height = Pnlgrid.Height
                ' The copy grid loses the format box height, the bottom edge of the company list
                ' and two 15 px margins.
                DgCopy.Height = DgLedger.Height - TxtASFormat.Height - CboCmpList.Bottom - 15 - 15

                BtnCopySel.Top = DgCopy.Bottom + 5
                BtnCopyBack.Top = DgCopy.Bottom + 5
                CheckBox1.Top = BtnCopyBack.Top
                lblCSearch.Top = CheckBox1.Top
                txtCSearch.Top = CheckBox1.Top

                ' Both queries share ORDER BY NAME, so index i in TxtTranDet and CboTransId refers
                ' to the same transporter. The blank and 0 added at index 0 further down keep them
                ' matched.
                FillList(structC.Con, "SELECT NAME FROM PARTY WHERE TYPE = " & T_TRANSPORTER & " ORDER BY NAME", TxtTranDet, False)
                FillList(structC.Con, "SELECT SRNO FROM PARTY WHERE TYPE = " & T_TRANSPORTER & " ORDER BY NAME", CboTransId, False)
            End If
            FormSkin.DGridSkin(DgCopy, -1)
            Dim Defcolumn As Integer() = New Integer() {100, 10}
            ' In company mode, group-type companies and the current company are left out, so only
            ' other companies appear as copy sources. Common-master mode lists every company.
            ' Defcolumn gives the two display widths.
            FillMultiList(structM.Con, "SELECT NAME,SRNO FROM COMPANY" & IIf(OptionFlag = COMMONMASTER, "", " WHERE  NGRPTYPE<> " & eGrpTyp.Group & " AND SRNO <> " & CompanyID) & " ORDER BY NAME", CboCmpList, Defcolumn, False)
            FillMultiList(structM.Con, "SELECT NAME,SRNO FROM COMPANY ORDER BY NAME", ComboBox1, Defcolumn, False)
            If AllowFlag = False Then BtnPrnt.Visible = False : BtnLabel.Visible = False : BtnRem.Visible = False
        Catch ex As Exception
            ' The message comes from the Err object. After the Catch, the code below still runs,
            ' so the type items, state list and flags are set even after a failure.
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try

        ' Extra type names are appended after the items the combo already holds.
        CboPType.Items.Add("TDS") : CboPType.Items.Add("EPF") : CboPType.Items.Add("PT") : CboPType.Items.Add("Fixed Asset") : CboPType.Items.Add("e-Commerce operator") : CboPType.Items.Add("Capital A/c")
        CboPType.Items.Add("Trade Expense") : CboPType.Items.Add("Job Expense") : CboPType.Items.Add("Secured loan") : CboPType.Items.Add("Unsecured loan")
        CboPType.Items.Add("Transporter") : CboPType.Items.Add("Partner")
        Try
            ' A blank name at index 0 pairs with id 0, so choosing no transporter lines up across
            ' both lists.
            TxtTranDet.Items.Insert(0, "") : CboTransId.Items.Insert(0, 0)
        Catch
        End Try
        FillStateList(CboState)
        Pnlgrid.SetDbFldToQry = True
        ' A locked opening balance disables its date, amount and balance type together.
        If LockOpBalance = True Then DtDate.Enabled = False : TxtOPBAL.Enabled = False : CboBType.Enabled = False
        Try
            ' The registration number and date panel is shown only for years before 2021.
            pnlRegNosDate.Visible = IIf(CurrYear >= 2021, False, True)
            txtOTDSAc.DbSourcePath = COMPPATH : txtOTDSAc.DbSourceFile = "ACCDATA.mdb"
            txtOTDSAc.DbTableName = "PARTY" : txtOTDSAc.DbCondition = " TYPE = " & T_TDS
            ' The SRNO column width is 0, so only the name shows in the TDS account lookup.
            txtOTDSAc.DbFieldNames = New String() {"NAME", "SRNO"} : txtOTDSAc.DbFieldWidth = New Integer() {350 * DGCELLWIDTHRATIO, 0 * DGCELLWIDTHRATIO}
            txtOTDSAc.DbGridHeadText = New String() {"Name", "Srno"}
        Catch
        End Try
        Try
            ' Client flags decide which extra panels, upload buttons and serial-number columns
            ' appear.
            pnlESPL1.Visible = (IsGARROLINFlag Or IsGARROLINAccountant) : pnlESPL2.Visible = (IsGARROLINFlag Or IsVelvetiaCall)
            btnActPnl.Visible = (IsGARROLINFlag Or IsVelvetiaCall) : btnEQ.Visible = IsGARROLINFlag : btnAQ.Visible = IsGARROLINFlag
            btnGQ.Visible = IsGARROLINFlag : btnAllQClr.Visible = IsGARROLINFlag : lblCnt.Visible = IsGARROLINFlag
            btnUAcc21.Visible = (IsGARROLINFlag Or IsVelvetiaCall) : btnUGST21.Visible = (IsGARROLINFlag Or IsVelvetiaCall) : btnUAcc22.Visible = (IsGARROLINFlag Or IsVelvetiaCall) : btnUGST22.Visible = (IsGARROLINFlag Or IsVelvetiaCall)
            btnUAcc23.Visible = (IsGARROLINFlag Or IsVelvetiaCall) : btnUGST23.Visible = (IsGARROLINFlag Or IsVelvetiaCall) : btnUAcc24.Visible = (IsGARROLINFlag Or IsVelvetiaCall) : btnUGST24.Visible = (IsGARROLINFlag Or IsVelvetiaCall)
            DgLedger.Columns(DgESrNo.Name).Visible = (IsGARROLINFlag Or IsGARROLINAccountant Or IsVelvetiaCall) : DgLedger.Columns(DgVSrNo.Name).Visible = (IsGARROLINFlag Or IsGARROLINAccountant Or IsVelvetiaCall)
            DgLedger.Columns(DgASrNo.Name).Visible = (IsGARROLINFlag Or IsGARROLINAccountant Or IsVelvetiaCall) : DgLedger.Columns(DgGSrNo.Name).Visible = (IsGARROLINFlag Or IsGARROLINAccountant Or IsVelvetiaCall)

            ' This recomputes print and label visibility. It still needs AllowFlag, so the earlier
            ' hide holds, and it also hides both buttons for the accountant.
            BtnPrnt.Visible = (Not IsGARROLINAccountant) And AllowFlag : BtnLabel.Visible = (Not IsGARROLINAccountant) And AllowFlag
            txtASrno.Visible = (IsGARROLINFlag Or IsGARROLINAccountant) : txtGSrno.Visible = (IsGARROLINFlag Or IsGARROLINAccountant)
            lblASrNo.Visible = (IsGARROLINFlag Or IsGARROLINAccountant) : lblGSrNo.Visible = (IsGARROLINFlag Or IsGARROLINAccountant)
            btnCollectParty.Visible = (IsGARROLINFlag Or IsVelvetiaCall)
            btnCollectGParty.Visible = (IsGARROLINFlag Or IsVelvetiaCall)
            btnCollectEOParty.Visible = (IsGARROLINFlag Or IsVelvetiaCall)
        Catch
        End Try
        ' When called from an invoice, a positive PartyID opens that party for editing with the
        ' grid hidden. Otherwise a new entry starts.
        If InvFlag = True Then
            If PartyID > 0 Then
                LblNewMod.Text = "MODIFY" : pnlEntry.Visible = True : Pnlgrid.Visible = False : btnULed1.Visible = False : ModifyFlag = True : ShowRecord(Nothing)
                BtnBack.Visible = True : Btnsave.Visible = True : TxtAccNAME.focus()
            Else
                BTNNEW_Click(sender, e)
            End If

        End If
        If OptionFlag <> COMMONMASTER Then
            btnVerifyGSTIN.Visible = True
        End If
        FormSkin.DGridSkin(DgBankAcc, -1)
        If IsGARROLINCall Then btnULed1.Visible = False

        ' Shipping details and their address, city, area and state lists are offered only from
        ' 2023 on.
        If CurrYear >= 2023 Then
            BtnShipDet.Visible = True
            FillHelpList(TxtSADD1, BUILDINGLIST)
            FillHelpList(cboScity, CITYLIST)
            FillHelpList(TxtSAREA, AREALIST)
            FillStateList(CboSState)
        Else
            BtnShipDet.Visible = False
        End If
    End Sub
#End Region

End Class
End Namespace
