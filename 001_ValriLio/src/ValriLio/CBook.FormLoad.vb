' Sets up the cash and cheque book form when it loads and fills one list row from the CBook table.
' The load handler reads role flags (IsGARROLINAccountant, IsGARROLINFlag, IsVelvetiaCall),
' OptionFlag, QuickEntry and setup values. From these it chooses party grid columns, control
' visibility, lookup sources and filters, then either opens a new entry or lists existing records.
' BTNBACK_Click sends control from the entry panel back to the list, or closes the form in quick
' entry. UpdtDgRow copies one record into a row of DGrdLst, either from a reader the caller has
' positioned or by querying on SRNO through the shared cmdstr and structY.Con. CBookID,
' ModifyFlag, cmdstr and IsFillGrid are form state shared by these methods.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports AutoRunK
Imports ValriLio.FormSkin
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Math
Imports System.Data.SqlClient

Namespace ValriLio
Partial Public Class CBook
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' Errors in the first block are swallowed, so a missing setup entry or grid column leaves the
	''' amount column with its default format.
	''' </summary>
	Private Sub CBook_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If GstTool.GSetupArr(GstTool.GAMT2DEC) = "Y" Then
                ' "N2" shows two decimals with group separators, so 1234.5 displays as 1,234.50.
                DGrdLst.Columns("DgPAMOUNT").DefaultCellStyle.Format = "N2"
            End If
        Catch
        End Try

		Try
			' The form stays hidden while grids, lookups and visibility are configured, and is
			' shown again at Me.Show. An error raised before that point leaves it hidden.
			Me.Hide()
			SetFrmLocation(Me, -1, -1, -1, True)

            PnlParty.DbSourceFile = YEARPATH & "\ACCYEAR.MDB"

            ' Accountants get only customer and supplier parties plus rows with VIEWCS = 'Y', and
            ' no CLBAL column. The flag and Velvetia roles get every party with balance and serial
            ' columns. Everyone else gets the base column set.
            If IsGARROLINAccountant Then
                FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,PAREA,PCITY,ESRNO,VSRNO,ASRNO,GSRNO,SRNO FROM BALANCE WHERE TYPE = " & T_CUSTOMER & " OR TYPE = " & T_SUPPLIER & " OR VIEWCS = 'Y' ORDER BY PARTYNM", DgParty)
            ElseIf IsGARROLINFlag Or IsVelvetiaCall Then
                FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,ESRNO,VSRNO,ASRNO,GSRNO,SRNO FROM BALANCE ORDER BY PARTYNM", DgParty)
            Else
                FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,SRNO FROM BALANCE ORDER BY PARTYNM", DgParty)
            End If
            FormSkin.DGridSkin(DgParty, -1)

            If IsGARROLINAccountant Or IsGARROLINFlag Or IsVelvetiaCall Then
                If IsGARROLINAccountant Then
                    lblCnt.Visible = False
                    txtTotCnt.Visible = False
                    Label76.Visible = False
                    TxtTotAmt.Visible = False
                    cmbPcat.Visible = False
                    Label84.Visible = False
                    DgPCLBAL.Visible = False

                    ' For accountants every party column is made read-only; no help-column layout
                    ' is applied.
                    For i As Integer = 0 To DgParty.ColumnCount - 1
                        DgParty.Columns(i).ReadOnly = True
                    Next
                End If
            Else
                Try
                    ' When party help columns are enabled, each visible column is hidden unless an
                    ' enabled entry (index 2) names its upper-cased DataPropertyName (index 0). A
                    ' matching column then takes its display position from index 1, so an entry
                    ' {"GSTNO", 3, True} places GSTNO fourth. Columns hidden at design time stay
                    ' hidden.
                    If GstTool.GSetupArr(GstTool.GPARTYHELPCOL) = "Y" Then
                        For i As Integer = 0 To DgParty.ColumnCount - 1
                            If DgParty.Columns(i).Visible Then
                                DgParty.Columns(i).Visible = False
                                For j As Integer = 0 To GstTool.PartyHelpColArr.Count - 1
                                    If GstTool.PartyHelpColArr(j)(2) = True Then
                                        If GstTool.PartyHelpColArr(j)(0) = UCase(DgParty.Columns(i).DataPropertyName) Then
                                            DgParty.Columns(i).DisplayIndex = GstTool.PartyHelpColArr(j)(1)
                                            DgParty.Columns(i).Visible = True
                                            DgParty.Columns(i).ReadOnly = True
                                            Exit For
                                        End If
                                    End If
                                Next
                            End If
                        Next
                    End If
                Catch
                End Try

            End If

            If OptionFlag = BCHEQUE_CPAID Then
				LblTitle.Text = "CASH PAID"
				LblCHQNO.Text = DgCHQNO.HeaderText
				DDgRCDATE.Visible = False
				btnPayDetail.Visible = False
            End If

            ' The company list leaves out the current company and companies with NGRPTYPE 1, and
            ' shows column widths 100 and 10.
            FillMultiList(structM.Con, "SELECT NAME,SRNO FROM COMPANY WHERE NGRPTYPE<>1 AND SRNO <> " & CompanyID & " ORDER BY NAME", ComboBox1, {100, 10}, False)
			FillNPay()
			MDISAcc.tStripNeMo.Text = LblTitle.Text
			' cmdstr is the base query that UpdtDgRow extends with a SRNO condition to reload a
			' single record.
			cmdstr = "SELECT * FROM CBook"
			PnlGrid.DbSourceFile = YEARPATH & "\ACCYEAR.MDB"
			PnlGrid.DbPassword = MstrPswd
            If Not QuickEntry Then
                ' Resets the entry panel state (CBookID, ModifyFlag, PnlGrid) before the list is
                ' filled.
                BTNBACK_Click(sender, e)
            End If
            FormSkin.DGridSkin(DGrdLst, -1)
            TxtCash.DbSourcePath = YEARPATH
            If Not QuickEntry Then
                ' IsFillGrid is True during FillGrid, False while the party radio button and month
                ' index are set, and True again afterwards.
                IsFillGrid = True
                FillGrid()
                IsFillGrid = False
                RdAAllParty.Checked = True
                CboMonth.SelectedIndex = 0
                IsFillGrid = True
            End If

            ' The accountant role gets the clearing columns and panels, but the update buttons
            ' only show for IsGARROLINFlag or IsVelvetiaCall.
            If IsGARROLINAccountant Or IsGARROLINFlag Or IsVelvetiaCall Then
                lblACC.Visible = True
                lblGST.Visible = True
                txtxASrNo.Visible = True
                txtxGSrNo.Visible = True
                btnMovetoOtherComp.Visible = True
                btnActPnl.Visible = IsGARROLINFlag Or IsVelvetiaCall
                btnUAGst.Visible = IsGARROLINFlag Or IsVelvetiaCall
                btnUGST.Visible = IsGARROLINFlag Or IsVelvetiaCall
                btnUL.Visible = IsGARROLINFlag Or IsVelvetiaCall
                btnULED.Visible = IsGARROLINFlag Or IsVelvetiaCall
                btnUL1.Visible = IsGARROLINFlag Or IsVelvetiaCall
                btnULed1.Visible = IsGARROLINFlag Or IsVelvetiaCall
                lblUpdateGrid.Visible = IsGARROLINFlag Or IsVelvetiaCall
                btnUGST20.Visible = IsGARROLINFlag Or IsVelvetiaCall
                btnUGST21.Visible = IsGARROLINFlag Or IsVelvetiaCall
                btnUAcc20.Visible = IsGARROLINFlag Or IsVelvetiaCall
                btnUAcc201.Visible = IsGARROLINFlag Or IsVelvetiaCall
                btnUGST2122.Visible = IsGARROLINFlag Or IsVelvetiaCall
                btnUAcc21.Visible = IsGARROLINFlag Or IsVelvetiaCall
                btnUGST21clr.Visible = IsGARROLINFlag Or IsVelvetiaCall
                btnUAcc21Clr.Visible = IsGARROLINFlag Or IsVelvetiaCall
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

                ' Only the received-slip option shows the clearing, check and bill columns in the
                ' list.
                If OptionFlag = BPAYSLIP_CRECEIVED Then
                    DGrdLst.Columns("colOffClr").Visible = True
                    DGrdLst.Columns("colValClr").Visible = True
                    DGrdLst.Columns("colGSTClr").Visible = True
                    DGrdLst.Columns("DgNeedtoCheck").Visible = True
                    DGrdLst.Columns("DgNotUpdt").Visible = True
                    DGrdLst.Columns("DgBillNo").Visible = True
                    DGrdLst.Columns("DgBillVerify").Visible = True
                End If
                pnlDSCQ.Visible = True
                btnDscRcpt.Visible = True
                pnlTaxType.Visible = True
                btnRefreshColor.Visible = True
                btnPayDetail.Visible = True
                btnDscRcpt.Visible = True

                ' An accountant not reached through IsVelvetiaCall loses printing, remarks, queries
                ' and the balance column in the cash lookup.
                If IsGARROLINAccountant And Not IsVelvetiaCall Then
                    BtnPrnt.Visible = False
                    BtnRem.Visible = False
                    BtnQry.Visible = False
                    ChkAll.Enabled = False
                    chkOCLR.Visible = False
                    chkVCLR.Visible = False
                    btnGenRunkey.Visible = False
                    btnMovetoOtherComp.Visible = False

                    ' SRNO width 0 keeps the field available to the lookup without showing it, and
                    ' the accountant lookup has no CLBAL column.
                    TxtCash.DbFieldNames = {"PARTYNM", "PARTYPTY", "TYPE", "SRNO"}
                    TxtCash.DbFieldWidth = {600, 250, 75, 0}
                    TxtCash.DbGridHeadText = {"CASH A/C", "A/C TYPE", "TYPEID", "SRNO"}
                Else
                    If OptionFlag = BPAYSLIP_CRECEIVED Then
                        ' Both Reginfo.mdb databases open with MOffPswd, from ACTVATPATH and
                        ' vACTVATPATH respectively, and only for non-accountant or Velvetia users
                        ' on received slips.
                        structLoad.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ACTVATPATH & "\Reginfo.mdb;Jet OLEDB:Database Password=" & MOffPswd)
                        structVLoad.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & vACTVATPATH & "\Reginfo.mdb;Jet OLEDB:Database Password=" & MOffPswd)
                    End If
                End If
            Else
                TxtCash.DbFieldNames = {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
                ' Widths scale by DGCELLWIDTHRATIO, so a ratio of 1.2 gives 420, 90 and 90. TYPE
                ' and SRNO get width 1, which keeps them in the lookup while showing almost
                ' nothing.
                TxtCash.DbFieldWidth = {CInt(350 * DGCELLWIDTHRATIO), CInt(75 * DGCELLWIDTHRATIO), CInt(75 * DGCELLWIDTHRATIO), 1, 1}
                TxtCash.DbGridHeadText = {"CASH A/C", "A/C TYPE", "BALANCE", "TYPEID", "SRNO"}
            End If

            Try
                TxtGoodsNm1.DbSourcePath = COMPPATH
                TxtGoodsNm2.DbSourcePath = COMPPATH
                TxtGoodsNm3.DbSourcePath = COMPPATH
                TxtGoodsNm4.DbSourcePath = COMPPATH
                TxtGoodsNm5.DbSourcePath = COMPPATH
                TxtGoodsNm6.DbSourcePath = COMPPATH
                TxtGoodsNm7.DbSourcePath = COMPPATH

                ' Each goods lookup leaves out names containing any of the year strings 2017 to
                ' 2023. The same condition is repeated for all seven boxes.
                TxtGoodsNm1.DbCondition = "NAME NOT LIKE '%2023%' AND NAME NOT LIKE '%2022%' AND NAME NOT LIKE '%2021%' AND NAME NOT LIKE '%2020%' AND NAME NOT LIKE '%2019%' AND NAME NOT LIKE '%2018%' AND NAME NOT LIKE '%2017%'"
                TxtGoodsNm2.DbCondition = "NAME NOT LIKE '%2023%' AND NAME NOT LIKE '%2022%' AND NAME NOT LIKE '%2021%' AND NAME NOT LIKE '%2020%' AND NAME NOT LIKE '%2019%' AND NAME NOT LIKE '%2018%' AND NAME NOT LIKE '%2017%'"
                TxtGoodsNm3.DbCondition = "NAME NOT LIKE '%2023%' AND NAME NOT LIKE '%2022%' AND NAME NOT LIKE '%2021%' AND NAME NOT LIKE '%2020%' AND NAME NOT LIKE '%2019%' AND NAME NOT LIKE '%2018%' AND NAME NOT LIKE '%2017%'"
                TxtGoodsNm4.DbCondition = "NAME NOT LIKE '%2023%' AND NAME NOT LIKE '%2022%' AND NAME NOT LIKE '%2021%' AND NAME NOT LIKE '%2020%' AND NAME NOT LIKE '%2019%' AND NAME NOT LIKE '%2018%' AND NAME NOT LIKE '%2017%'"
                TxtGoodsNm5.DbCondition = "NAME NOT LIKE '%2023%' AND NAME NOT LIKE '%2022%' AND NAME NOT LIKE '%2021%' AND NAME NOT LIKE '%2020%' AND NAME NOT LIKE '%2019%' AND NAME NOT LIKE '%2018%' AND NAME NOT LIKE '%2017%'"
                TxtGoodsNm6.DbCondition = "NAME NOT LIKE '%2023%' AND NAME NOT LIKE '%2022%' AND NAME NOT LIKE '%2021%' AND NAME NOT LIKE '%2020%' AND NAME NOT LIKE '%2019%' AND NAME NOT LIKE '%2018%' AND NAME NOT LIKE '%2017%'"
                TxtGoodsNm7.DbCondition = "NAME NOT LIKE '%2023%' AND NAME NOT LIKE '%2022%' AND NAME NOT LIKE '%2021%' AND NAME NOT LIKE '%2020%' AND NAME NOT LIKE '%2019%' AND NAME NOT LIKE '%2018%' AND NAME NOT LIKE '%2017%'"
            Catch
            End Try
            ' The form is shown here, before the TDS and other deduction lookups below are set up.
            Me.Show()
            Try
                ' IIf returns Object, which is converted to Boolean here; the detail button
                ' appears only for cash paid.
                BtnTDet.Visible = IIf(OptionFlag = BCHEQUE_CPAID, True, False)
                TxtSTDSA.DbSourcePath = YEARPATH
                TxtOTdsA.DbSourcePath = YEARPATH
                TxtSPFA.DbSourcePath = YEARPATH
                TxtSPTA.DbSourcePath = YEARPATH
                TxtSOthA.DbSourcePath = YEARPATH
                TxtSAdd1A.DbSourcePath = YEARPATH
                TxtSAdd2A.DbSourcePath = YEARPATH
                ' The TDS, PF and PT lookups are limited to their party type, while the other and
                ' additional lookups get no condition.
                TxtOTdsA.DbCondition = "TYPE=" & T_TDS
                TxtSTDSA.DbCondition = "TYPE=" & T_TDS
                TxtSPFA.DbCondition = "TYPE=" & T_EPF
                TxtSPTA.DbCondition = "TYPE=" & T_PT
            Catch ex As Exception
            End Try
            BtnAutoNo.Visible = IIf(OptionFlag = BCHEQUE_CPAID, True, False)
            FillStateList(CboState)
            ' The remark box joins the tab order only when the GREMFOCUS setup value is "Y".
            TxtREMARK.TabStop = IIf(GstTool.GSetupArr(GstTool.GREMFOCUS) = "Y", True, False)
            cboCurrYear.SelectedIndex = 0
            If QuickEntry Then
                ' Quick entry goes straight to a new record instead of focusing the list.
                BTNNEW_Click(sender, e)
            Else
                DGrdLst.Focus()
            End If
        Catch
            ' Any failure in the load steps shows the error and leaves the form as far as setup
            ' had reached.
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try

    End Sub

	Private Sub BtnMBack_Click(sender As Object, e As EventArgs) Handles BtnMBack.Click
		' The bottom back button behaves exactly like exit.
		btn_exit_Click(sender, e)
	End Sub

	Private Sub BTNBACK_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
		' An open party panel is closed first, and the entry panel is left as it is until the next
		' back.
		If PnlParty.Visible Then
			BtnPartyBack_Click(sender, e)
			Exit Sub
		End If
        If QuickEntry Then
            Me.Close()
        Else
            ' CBookID 0 with ModifyFlag False marks that no record is open for editing, and
            ' PnlGrid is re-enabled.
            CBookID = 0
            PnlGrid.Enabled = True
            PnlCashEntry.Visible = False
            ModifyFlag = False
            DGrdLst.Focus()
        End If
	End Sub

	''' <summary>
	''' Fills row i of DGrdLst from one CBook record. Without a reader it finds the row itself and
	''' queries the record by SRNO. xRowId chooses the row in modify mode and otherwise the current
	''' cell's row is used.
	''' </summary>
	Private Sub UpdtDgRow(Optional i As Integer = 0, Optional pDr As OleDbDataReader = Nothing, Optional xRowId As Integer = -1)
		Dim xCmd As OleDbCommand = Nothing
		' CBookID is copied before any query so the new row gets the id in effect on entry.
		Dim lCBookID = CBookID

		Try
			If IsNothing(pDr) Then
				If Not ModifyFlag Then
					' A new record appends a row whose SRNO cell holds the id, and that SRNO is
					' the key for the query.
					DGrdLst.Rows.Add(1)
					i = DGrdLst.RowCount - 1
					DGrdLst(DgSRNO.Name, i).Value = lCBookID
				Else
					If xRowId <> -1 Then
						i = xRowId
					Else
						i = DGrdLst.CurrentCell.RowIndex
					End If
				End If
				Dim xSql As String = ""
				If cmdstr.IndexOf("ORDER") > 0 Then
					' Mid is 1-based and IndexOf is 0-based, so taking IndexOf - 1 characters also
					' drops the space before ORDER. For "SELECT * FROM CBook ORDER BY DATE",
					' IndexOf is 20 and Mid keeps the first 19 characters. An ORDER at position 0
					' is not treated as a clause.
					xSql = Mid(cmdstr, 1, cmdstr.IndexOf("ORDER") - 1)
					xCmd = New OleDbCommand(xSql & " WHERE SRNO = ?", structY.Con)
				Else
					xCmd = New OleDbCommand(cmdstr & " Where SRNO = ?", structY.Con)
				End If
				' OleDb binds parameters by position, so the "@SRNO" name only labels the single
				' "?".
				xCmd.Parameters.AddWithValue("@SRNO", DGrdLst(DgSRNO.Name, i).Value)
				pDr = xCmd.ExecuteReader
				' The result of Read is not checked; HasRows below decides whether cells are
				' filled.
				pDr.Read()
			End If
			' When no record matches, the row keeps only what was already in it; a new row has
			' just its SRNO.
			If pDr.HasRows Then
				DGrdLst.Rows(i).Cells(DgSRNO.Name).Value = pDr("SRNO")
				DGrdLst.Rows(i).Cells(DgPARTYID.Name).Value = pDr("PARTY")
				DGrdLst.Rows(i).Cells(DgBANK.Name).Value = pDr("BANK")
				DGrdLst.Rows(i).Cells(DgFLG.Name).Value = pDr("FLG")
				DGrdLst.Rows(i).Cells(DgRCFLAG.Name).Value = pDr("RCFLAG")
				DGrdLst.Rows(i).Cells(DgDate.Name).Value = pDr("DATE")
                ' DgDate keeps the stored date while DDgDate holds the display form produced by
                ' DtDate.
                DGrdLst.Rows(i).Cells(DDgDate.Name).Value = DtDate.SetDateInShowFormat(CStr(pDr("DATE")), True)
                DGrdLst.Rows(i).Cells(DgCHQNO.Name).Value = pDr("CHQNO")
				DGrdLst.Rows(i).Cells(DgPARTYNM.Name).Value = pDr("PARTYNM")
				DGrdLst.Rows(i).Cells(DgPARTYPTY.Name).Value = pDr("PARTYPTY")
				DGrdLst.Rows(i).Cells(DgAMOUNT.Name).Value = pDr("AMOUNT")
				DGrdLst.Rows(i).Cells(DgPAMOUNT.Name).Value = pDr("PAMOUNT")
				DGrdLst.Rows(i).Cells(DgSLIPNO.Name).Value = pDr("SLIPNO")
				DGrdLst.Rows(i).Cells(DgOBANK.Name).Value = pDr("OBANK")
				DGrdLst.Rows(i).Cells(DgOCITY.Name).Value = pDr("OCITY")
				DGrdLst.Rows(i).Cells(DgLINK.Name).Value = pDr("LINK")
				DGrdLst.Rows(i).Cells(DgREMARK.Name).Value = pDr("REMARK")
                DGrdLst.Rows(i).Cells(DgTYPE.Name).Value = pDr("TYPE")

                If IsGARROLINAccountant Or IsGARROLINFlag Or IsVelvetiaCall Then
                    ' ToString turns DBNull into an empty string, so empty clearing fields show
                    ' blank cells.
                    DGrdLst.Rows(i).Cells(colOffClr.Name).Value = pDr("OCLR").ToString
                    DGrdLst.Rows(i).Cells(colVAlClr.Name).Value = pDr("VCLR").ToString
                    Try
                        ' GCLR alone may be absent from the record without aborting the row fill.
                        DGrdLst.Rows(i).Cells(colGSTClr.Name).Value = pDr("GCLR").ToString
                    Catch
                    End Try

                    ' A missing field from here on jumps to the outer Catch. The remaining cells
                    ' and SetGridColor are then skipped and the error is shown.
                    DGrdLst.Rows(i).Cells(colPAYRemark.Name).Value = pDr("PAYREMARK").ToString
                    DGrdLst.Rows(i).Cells(DgNeedtoCheck.Name).Value = pDr("NEEDTOCHECK").ToString
                    DGrdLst.Rows(i).Cells(DgNotUpdt.Name).Value = pDr("NOTUPDATE").ToString
                    DGrdLst.Rows(i).Cells(DgBillNo.Name).Value = pDr("BILLNO").ToString
                    DGrdLst.Rows(i).Cells(DgTaxType.Name).Value = pDr("TAXTYPE").ToString
                    DGrdLst.Rows(i).Cells(DgEXECNM.Name).Value = pDr("EXECNM").ToString
                    ' SetGridColor runs after all of row i's cells have been filled.
                    SetGridColor(i)
                End If
            End If


        Catch ex As Exception
            ' Errors are reported, but the sort and disposal below still run.
            MsgBox(ex.Message, MsgBoxStyle.Information, ex.Source)
        End Try
		' xCmd is set only when this method ran its own query. A reader supplied by the caller is
		' neither sorted nor disposed here, which leaves that to the caller filling many rows.
		If Not IsNothing(xCmd) Then
			' Sorting by the stored date can move the row just filled, so index i may no longer
			' point at it afterwards.
			DGrdLst.Sort(DGrdLst.Columns(DgDate.Name), ListSortDirection.Ascending)
			DisposeCmd(xCmd, pDr, Nothing)
			DisableCtrl()
		End If
	End Sub
End Class
End Namespace
