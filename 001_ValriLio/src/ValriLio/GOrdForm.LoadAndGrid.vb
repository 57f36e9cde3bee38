' Loads and manages the list screen of a GST order or quotation form. On load it relabels and
' reshapes controls by EntType and setup values, points the grid panels at the year database, and
' fills the main grid. FillGrid reads header records, filters them by month and party, and hands
' each reader row to UpdtDgRow, which can also refresh a single row by re-querying it by SRNO.
' DisableCtrl follows both to match button state and selection to the grid contents. The
' goods-entry part edits one line item at a time, and CalcTotGoodsAmt recomputes rate, total, tax
' split and amount whenever a rate mode or amount field changes. Form fields such as cmdstr,
' DTabid, ModifyFlag, rowid and colid carry state between these members.
Imports mySWTOOL.Tool
Imports mySWTOOL.melraRel.DispMessage
Imports mySWTOOL.melraRel.ToolModule
Imports myGSTTOOL.GstTool
Imports ValriLio.DTFields
Imports System.Data.OleDb
Namespace ValriLio
Partial Public Class GOrdForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load runs in three guarded stages; the first two swallow any error, so a missing column or
    ''' help table does not stop the form from opening.
    ''' </summary>
    Private Sub GOrdForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' When the setup flag is Y, the list's amount column shows two decimals with group
            ' separators.
            If GSetupArr(GAMT2DEC) = "Y" Then
                Me.DGrdLst.Columns("DgAMOUNT").DefaultCellStyle.Format = "N2"
            End If
        Catch
        End Try
        Try

            DgridSkin(DgPartyH)
            DgridSkin(DgGoodsH)
            FillPartyHelp()
            FillGoodsHelp()
        Catch
        End Try
        Try
            ' The form stays hidden while labels, columns and the grid are rebuilt, and is shown
            ' only after FillGrid further down.
            Me.Hide()
            SetFrmLocation(Me)
            Pnlgrid.DbTableName = "GOrdForm"
            Me.BtnOthDet.Visible = False
            Me.LblGDelDate.Visible = True
            Me.DtGDeldate.Visible = True

            ' Quantity and order captions come from setup strings, so one form serves differently
            ' named documents; the quotation branch then overrides some of them.
            Me.LblQTY.Text = GSetupArr(GTIQUANTITY)
            Me.LblBILL.Text = GSetupArr(GORDNOSTR) & " No."
            Me.LblDATE.Text = GSetupArr(GORDNOSTR) & " Date"

            DgTQTY.HeaderText = GSetupArr(GTIQUANTITY)
            DgQTY.HeaderText = GSetupArr(GTIQUANTITY)
            DgORDNO.HeaderText = GSetupArr(GORDNOSTR) & " No."
            DDgORDDATE.HeaderText = GSetupArr(GORDNOSTR) & " Date"
            ChkDirectParty.Visible = False
            ' A quotation hides the delivery, validity, consignee and quantity-detail controls and
            ' relabels the order number and date as inquiry fields.
            If EntType = OPTQUOTATION Then
                ChkDirectParty.Visible = True
                LblDelDate.Visible = False : DtDeldate.Visible = False
                LblValidupto.Visible = False : DtValid.Visible = False
                DgDelDate.Visible = False : DgValidTo.Visible = False
                BtnOthDet.Visible = True
                LblGDelDate.Visible = False : DtGDeldate.Visible = False
                BtnConsDet.Visible = False
                chkSameOfComp.Visible = False
                LblTitle.Text = "GST QUOTATION FORM"
                LblDATE.Text = "Inquiry Date" : LblBILL.Text = "Inquiry No."
                DDgORDDATE.HeaderText = "Inquiry Date"
                DgORDNO.HeaderText = "Inquiry No."
                BtnChallan.Text = "Print" & vbCrLf & "Quotation"
                ' These three lines swap column positions: the inquiry columns take the slots held
                ' by QDATE and QNO, which then move to positions 1 and 2.
                DDgORDDATE.DisplayIndex = DDgQDATE.DisplayIndex
                DgORDNO.DisplayIndex = DgQNO.DisplayIndex
                DDgQDATE.DisplayIndex = 1 : DgQNO.DisplayIndex = 2
                BtnQtyDet.Visible = False
                cmbPrintFormat.Items.Add("Format-4")
            Else
                ' Purchase and sales orders keep quantity details, get a fifth print format and
                ' relabel the Q fields as reference fields.
                BtnQtyDet.Visible = True
                DgridSkin(DgQtyDet)
                LblTitle.Text = "GST " & IIf(EntType = OPTPURCHASEORDER, "PURCHASE", "SALES") & " ORDER FORM"
                cmbPrintFormat.Items.Add("Format-4") : cmbPrintFormat.Items.Add("Format-5")
                Label9.Text = "Reference Date" : Label17.Text = "Reference No."
                DDgQDATE.HeaderText = "Reference Date"
                DgQNO.HeaderText = "Reference No."

                BtnChallan.Text = "Print" & vbCrLf & "OrderForm"
                FillStateList(CboCONState)
            End If
            btnPerforma.Visible = IIf(EntType = OPTQUOTATION, True, False)
            SetGOtherDetEntry()
            cmbPrintFormat.SelectedIndex = 0
            MDISAcc.tStripNeMo.Text = LblTitle.Text
            ' cmdstr limits the list to rows whose ENTFLAG equals the current EntType, and because
            ' it already contains WHERE, UpdtDgRow appends its SRNO test with AND.
            cmdstr = "Select * FROM GOrdForm WHERE ENTFLAG = " & EntType
            Gcmdstr = "Select * FROM GOrdGoods"
            queryStr = " WHERE ENTFLAG = " & EntType

            ' Both grid panels read the ACCYEAR database file under YEARPATH.
            Me.Pnlgrid.DbSourceFile = YEARPATH & "\ACCYEAR.MDB"
            Me.PnlGoodGrid.DbSourceFile = YEARPATH & "\ACCYEAR.MDB"
            Me.Pnlgrid.DBPasswd = MstrPswd
            DgridSkin(DGrdLst)
            DgridSkin(DgGoodsDet)
            ' FillGrid runs before CboMonth is set to 0; month filtering applies only to an index
            ' above 0, so this first fill is unfiltered either way.
            FillGrid()
            Dim SelQStr As String = SetQryFld4Grid(DGrdLst)
            Me.CboMonth.SelectedIndex = 0
            ' A saved format beyond the items added above (Format-5 on a quotation) keeps the
            ' first format, so the rest of the setup, including Show, still runs.
            If GSetupArr(GOQFORMAT) < cmbPrintFormat.Items.Count Then cmbPrintFormat.SelectedIndex = GSetupArr(GOQFORMAT)
            Me.Show()
            ' The five TxtAL lookup controls share one help layout read from COMPPATH, set field
            ' by field on the next lines.
            TxtAL1.DbSourcePath = COMPPATH : TxtAL2.DbSourcePath = COMPPATH : TxtAL3.DbSourcePath = COMPPATH : TxtAL4.DbSourcePath = COMPPATH : TxtAL5.DbSourcePath = COMPPATH
            TxtAL1.DbFieldNames = New String() {"PARTICULAR", "GAPLI", "PARTYNM", "PARTYTY", "PARTY", "SRNO"} : TxtAL2.DbFieldNames = New String() {"PARTICULAR", "GAPLI", "PARTYNM", "PARTYTY", "PARTY", "SRNO"} : TxtAL3.DbFieldNames = New String() {"PARTICULAR", "GAPLI", "PARTYNM", "PARTYTY", "PARTY", "SRNO"} : TxtAL4.DbFieldNames = New String() {"PARTICULAR", "GAPLI", "PARTYNM", "PARTYTY", "PARTY", "SRNO"} : TxtAL5.DbFieldNames = New String() {"PARTICULAR", "GAPLI", "PARTYNM", "PARTYTY", "PARTY", "SRNO"}
            ' Display widths scale by DGCELLWIDTHRATIO, while PARTY and SRNO get width 1, so they
            ' are carried with each pick but practically invisible.
            TxtAL1.DbFieldWidth = New Integer() {CInt(250 * DGCELLWIDTHRATIO), CInt(30 * DGCELLWIDTHRATIO), CInt(120 * DGCELLWIDTHRATIO), CInt(50 * DGCELLWIDTHRATIO), 1, 1} : TxtAL2.DbFieldWidth = New Integer() {CInt(250 * DGCELLWIDTHRATIO), CInt(30 * DGCELLWIDTHRATIO), CInt(120 * DGCELLWIDTHRATIO), CInt(50 * DGCELLWIDTHRATIO), 1, 1} : TxtAL3.DbFieldWidth = New Integer() {CInt(250 * DGCELLWIDTHRATIO), CInt(30 * DGCELLWIDTHRATIO), CInt(120 * DGCELLWIDTHRATIO), CInt(50 * DGCELLWIDTHRATIO), 1, 1} : TxtAL4.DbFieldWidth = New Integer() {CInt(250 * DGCELLWIDTHRATIO), CInt(30 * DGCELLWIDTHRATIO), CInt(120 * DGCELLWIDTHRATIO), CInt(50 * DGCELLWIDTHRATIO), 1, 1} : TxtAL5.DbFieldWidth = New Integer() {CInt(250 * DGCELLWIDTHRATIO), CInt(30 * DGCELLWIDTHRATIO), CInt(120 * DGCELLWIDTHRATIO), CInt(50 * DGCELLWIDTHRATIO), 1, 1}
            TxtAL1.DbGridHeadText = New String() {"Particulars", "GST?", "A/c Name", "A/c Type", "PARTY", "SRNO"} : TxtAL2.DbGridHeadText = New String() {"Particulars", "GST?", "A/c Name", "A/c Type", "PARTY", "SRNO"} : TxtAL3.DbGridHeadText = New String() {"Particulars", "GST?", "A/c Name", "A/c Type", "PARTY", "SRNO"} : TxtAL4.DbGridHeadText = New String() {"Particulars", "GST?", "A/c Name", "A/c Type", "PARTY", "SRNO"} : TxtAL5.DbGridHeadText = New String() {"Particulars", "GST?", "A/c Name", "A/c Type", "PARTY", "SRNO"}
            DGrdLst.Focus()
        Catch ex As Exception

            ' Any error in the main setup stage is reported with its source, and the remaining
            ' steps after it are skipped.
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)

        End Try
    End Sub

    ''' <summary>
    ''' Returns from the entry panel to the list: clears the header, goods and party ids, leaves
    ''' modify mode and re-enables both panels.
    ''' </summary>
    Private Sub BackToGrid()
        DTabid = 0 : GDetTabID = 0 : PartyID = 0 : HlpOpenFlag = True
        PnlEntry.Enabled = True : Pnlgrid.Enabled = True
        PnlEntry.Visible = False
        ModifyFlag = False : DGrdLst.Focus()
    End Sub
    ''' <summary>
    ''' Fills row i of DGrdLst from a header record. With a reader passed in, it only copies fields.
    ''' Without one, it reads the record itself: a new record gets an appended row whose SRNO is
    ''' DTabid, while a modified one uses the current row, and the lookup is by that row's SRNO.
    ''' </summary>
    Private Sub UpdtDgRow(Optional ByVal i As Integer = Nothing, Optional ByVal pDr As OleDbDataReader = Nothing)
        Dim OleDbcmd As OleDbCommand = Nothing : Dim tabid = DTabid
        Try
            If IsNothing(pDr) Then
                If ModifyFlag = False Then
                    Me.DGrdLst.Rows.Add(1)
                    i = Me.DGrdLst.RowCount - 1
                    DGrdLst(DgSRNO.Name, i).Value = tabid
                Else
                    i = Me.DGrdLst.CurrentCell.RowIndex
                End If

                ' IndexOf greater than 0 chooses AND when cmdstr already has a WHERE clause (as
                ' set in Load); otherwise a WHERE clause is started.
                If cmdstr.ToUpper.IndexOf("WHERE") > 0 Then
                    OleDbcmd = New OleDbCommand(cmdstr & " AND SRNO = " & _
                      DGrdLst(DgSRNO.Name, i).Value, structY.Con)
                Else
                    OleDbcmd = New OleDbCommand(cmdstr & " Where SRNO = " & _
                      DGrdLst(DgSRNO.Name, i).Value, structY.Con)
                End If
                pDr = OleDbcmd.ExecuteReader()
                pDr.Read()
            End If

            If pDr.HasRows Then
                DGrdLst.Rows(i).Cells(DgMARK.Name).Value = pDr("MARK")
                DGrdLst.Rows(i).Cells(DgSRNO.Name).Value = pDr("SRNO")
                DGrdLst.Rows(i).Cells(DgPARTY.Name).Value = pDr("PARTY")
                ' Each of these dates is stored twice: the raw value, which FillGrid sorts on, and
                ' a copy formatted by SetDateInShowFormat; DELDATE and VALIDTO get only the
                ' formatted copy.
                DGrdLst.Rows(i).Cells(DgORDDATE.Name).Value = pDr("ORDDATE")
                DGrdLst.Rows(i).Cells(DDgORDDATE.Name).Value = DtORDDATE.SetDateInShowFormat(pDr("ORDDATE"), True)
                DGrdLst.Rows(i).Cells(DgORDNO.Name).Value = pDr("ORDNO")
                DGrdLst.Rows(i).Cells(DgQDATE.Name).Value = pDr("QDATE")
                DGrdLst.Rows(i).Cells(DDgQDATE.Name).Value = DtQDATE.SetDateInShowFormat(pDr("QDATE"), True)
                DGrdLst.Rows(i).Cells(DgQNO.Name).Value = pDr("QNO")
                DGrdLst.Rows(i).Cells(DgDelDate.Name).Value = DtQDATE.SetDateInShowFormat(pDr("DELDATE"), True)
                DGrdLst.Rows(i).Cells(DgValidTo.Name).Value = DtQDATE.SetDateInShowFormat(pDr("VALIDTO"), True)
                DGrdLst.Rows(i).Cells(DgPARTYNM.Name).Value = pDr("PARTYNM")
                DGrdLst.Rows(i).Cells(DgPGSTNo.Name).Value = pDr("PGSTNo")
                DGrdLst.Rows(i).Cells(DgPARTYAREA.Name).Value = pDr("PARTYAREA")
                DGrdLst.Rows(i).Cells(DgPARTYCT.Name).Value = pDr("PARTYCT")
                DGrdLst.Rows(i).Cells(DgTQTY.Name).Value = pDr("TQTY")
                DGrdLst.Rows(i).Cells(DgAMOUNT.Name).Value = pDr("AMOUNT")
                DGrdLst.Rows(i).Cells(DgIGST1.Name).Value = pDr("IGST")
                DGrdLst.Rows(i).Cells(DgCGST1.Name).Value = pDr("CGST")
                DGrdLst.Rows(i).Cells(DgSGST1.Name).Value = pDr("SGST")
                DGrdLst.Rows(i).Cells(DgCess1.Name).Value = pDr("CESS")
                DGrdLst.Rows(i).Cells(DgTotal1.Name).Value = pDr("TOTAL")
                DGrdLst.Rows(i).Cells(DgREMARK.Name).Value = pDr("REMARK")
            End If

        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        ' Only a command created here is disposed along with its reader; a reader passed from
        ' FillGrid stays open for the caller's loop, which closes it.
        If Not IsNothing(OleDbcmd) Then
            Call DisposeCmd(OleDbcmd, pDr, Nothing)
            DisableCtrl()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds DGrdLst from the header query, keeping only records that pass the month and party
    ''' filters, then sorts by order date and refreshes button state.
    ''' </summary>
    Public Sub FillGrid()
        Try
            Dim OleDbcmd As OleDbCommand = Nothing
            Dim BSrc As New BindingSource : Dim OleDbReader As OleDbDataReader
            Dim i As Integer = 0, FilFlag As Boolean
            Dim mnth As Integer = 0
            ' A non-empty RetQueryStr replaces the default cmdstr query.
            If RetQueryStr = "" Then
                OleDbcmd = New OleDbCommand(cmdstr, structY.Con)
            Else
                OleDbcmd = New OleDbCommand(RetQueryStr, structY.Con)
            End If
            OleDbReader = OleDbcmd.ExecuteReader()
            Try
            DGrdLst.Rows.Clear()
            While OleDbReader.Read
                FilFlag = True
                ' The month filter tests QDATE. The list index maps to a month number: index 1
                ' gives 1+3 = month 4, index 9 gives month 12, index 10 gives 10-9 = month 1, and
                ' index 12 gives month 3.
                If CboMonth.SelectedIndex > 0 Then
                    mnth = GetMon(OleDbReader("QDATE"))
                    FilFlag = IIf(mnth = CboMonth.SelectedIndex + IIf(CboMonth.SelectedIndex > 9, -9, 3), True, False)
                End If
                ' The party filter applies only when the selected-party option is checked and a
                ' party name is entered; it compares each record's Party with PartyID.
                If FilFlag And RdASelParty.Checked And TxtAParty.Text.Trim <> "" Then
                    FilFlag = IIf(OleDbReader("Party") = PartyID, True, False)
                End If
                If FilFlag Then
                    ' The row is added before UpdtDgRow is called, so i, which counts only kept
                    ' records, always points at that new row.
                    Me.DGrdLst.Rows.Add(1)
                    UpdtDgRow(i, OleDbReader)
                    i += 1
                End If
            End While
            Finally
                ' The Finally block releases the reader and command even when a row copy fails;
                ' the outer Catch then reports the error.
                OleDbReader.Close() : OleDbcmd.Dispose()
            End Try

            DisableCtrl()
            ' Sorting on the raw ORDDATE column orders rows by actual date rather than by the
            ' formatted text.
            DGrdLst.Sort(DgORDDATE, System.ComponentModel.ListSortDirection.Ascending)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        ' xGridRowCnt is updated even after an error and holds however many rows were loaded.
        xGridRowCnt = DGrdLst.RowCount
    End Sub
    ''' <summary>
    ''' Matches the list buttons to the grid: an empty grid disables modify, remove and both print
    ''' buttons, and a filled grid re-enables them.
    ''' </summary>
    Private Sub DisableCtrl()
        If DGrdLst.Rows.Count <= 0 Then
            BtnMod.Enabled = False : BtnRem.Enabled = False : BtnPrnt.Enabled = False
            BtnChallan.Enabled = False
        Else
            BtnNew.Enabled = True : BtnMod.Enabled = True : BtnRem.Enabled = True
            BtnChallan.Enabled = True : BtnPrnt.Enabled = True
            ' The earlier selection at rowid, colid is restored only if that row still exists and
            ' its column is visible.
            If rowid < DGrdLst.RowCount And DGrdLst.Columns(colid).Visible Then
                DGrdLst.Item(colid, rowid).Selected = True
            End If

        End If

        LblTRec.Text = DGrdLst.RowCount
    End Sub
    ''' <summary>
    ''' Opens the goods entry panel for a new line: locks the goods grid, clears the inputs, selects
    ''' rate mode and starts an empty quantity-detail list.
    ''' </summary>
    Private Sub BtnGNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnGNew.Click
        PnlGoodGrid.Enabled = False : Me.PnlGoodsEnt.Enabled = True
        Me.TxtGoodsNm.Text = "" : Me.LblUnit.Text = "" : Me.TxtQTY.Text = "" : Me.TxtRATE.Text = "" : Me.TxtGTOTAL.Text = ""
        Me.LblGSTRate.Text = "" : Me.txtGRemark.Text = ""

        RdRate.Checked = True
        BtnGSave.Text = "F5. Add"
        QDetArr = New ArrayList : Me.DgQtyDet.Rows.Clear()

        ' Growid becomes the row count, the index a new line would take; GDetTabID 0 and
        ' GModifyFlag False mark the entry as an addition.
        Growid = Me.DgGoodsDet.RowCount : Gcolid = 0
        GDetTabID = 0
        GModifyFlag = False
        TxtGoodsNm.Focus()
    End Sub
    Private Sub BtnGMod_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnGMod.Click

        ' Without a current cell, Growid and Gcolid keep their earlier values.
        If Not IsNothing(DgGoodsDet.CurrentCell) Then
            Growid = DgGoodsDet.CurrentCell.RowIndex : Gcolid = DgGoodsDet.CurrentCell.ColumnIndex
        End If
        BtnGSave.Text = "F5. Save"
        PnlGoodGrid.Enabled = False : PnlGoodsEnt.Enabled = True
        GModifyFlag = True
        TxtGoodsNm.Focus()
    End Sub
    Private Sub BtnGRem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnGRem.Click
        Try
            ' Needs two confirmations, each defaulting to No. The line is removed from the grid
            ' only, and no database command runs here. Any error, such as having no current row,
            ' is swallowed by the empty Catch.
            If MsgBox("Do you Really Wish to Remove this Record ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Delete Confirmation") = MsgBoxResult.Yes Then
                If MsgBox("A R E   Y O U   S U R E ? ", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Delete Confirmation") = MsgBoxResult.Yes Then
                    Growid = DgGoodsDet.CurrentRow.Index
                    DgGoodsDet.Rows.RemoveAt(Growid)

                    DisableCtrlG()
                    CalcTotal()
                End If
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Recomputes one goods line. Value mode derives the rate from the entered total, and rate mode
    ''' derives the total from rate times quantity. GST is then charged on the total, and the amount
    ''' adds total, cess and tax.
    ''' </summary>
    Sub CalcTotGoodsAmt()
        Dim tAmt As Double
        If RdValue.Checked Then
            Me.TxtGTOTAL.Enabled = True : Me.TxtGTOTAL.BackColor = Color.White
            Me.TxtRATE.Enabled = False : Me.TxtRATE.BackColor = Color.Gainsboro
            ' A quantity of 0 sets the rate to 0 instead of dividing.
            If TxtQTY.Value = 0 Then
                Me.TxtRATE.Text = 0
            Else
                Me.TxtRATE.Text = System.Math.Round(TxtGTOTAL.Value / TxtQTY.Value, 2)
            End If
        Else
            Me.TxtRATE.Enabled = True : Me.TxtRATE.BackColor = Color.White
            Me.TxtGTOTAL.Enabled = False : Me.TxtGTOTAL.BackColor = Color.Gainsboro
            ' Example: rate 12.5 and quantity 3 give a total of 37.5.
            Me.TxtGTOTAL.Text = System.Math.Round(TxtRATE.Value * TxtQTY.Value, 2)
        End If
        tAmt = TxtGTOTAL.Value + TxtRCESS.Value
        ' Val of an empty rate label gives 0, so no tax is added until a GST rate is shown.
        Dim TRate As Double = Val(Me.LblGSTRate.Text)
        Me.TxtIGST.Text = 0 : Me.TxtCGST.Text = 0 : Me.TxtSGST.Text = 0
        ' Index 2 of CboBTYPE charges the whole rate as IGST; any other index splits it in half
        ' between CGST and SGST. Example: a total of 1000 at 18 gives IGST 180, or CGST 90 plus
        ' SGST 90, so the amount is 1180 plus cess.
        If CboBTYPE.SelectedIndex = 2 Then
            Me.TxtIGST.Text = ConvTextToDecimal(TxtGTOTAL.Value * TRate / 100, TxtIGST.DecimalsPlaces)
            tAmt += TxtIGST.Value
        Else
            TRate = TRate / 2
            Me.TxtCGST.Text = ConvTextToDecimal(TxtGTOTAL.Value * TRate / 100, TxtCGST.DecimalsPlaces)
            Me.TxtSGST.Text = ConvTextToDecimal(TxtGTOTAL.Value * TRate / 100, TxtSGST.DecimalsPlaces)
            tAmt += TxtSGST.Value : tAmt += TxtCGST.Value
        End If
        Me.TxtAMOUNT.Text = tAmt
    End Sub
    ''' <summary>
    ''' Switching between rate and value mode flips which of rate and total is editable and
    ''' recalculates at once.
    ''' </summary>
    Private Sub RdRate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdRate.CheckedChanged, RdValue.CheckedChanged
        CalcTotGoodsAmt()
    End Sub
    Private Sub RdRate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RdRate.KeyDown, RdValue.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub
    ''' <summary>
    ''' Enter on a goods row opens it for modification when modify is allowed; marking the key
    ''' handled skips the grid's own Enter processing.
    ''' </summary>
    Private Sub DgGoodsDet_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DgGoodsDet.KeyDown
        If DgGoodsDet.Rows.Count > 0 Then
            If e.KeyCode = Keys.Enter Then
                If BtnGMod.Enabled Then
                    e.Handled = True
                    Call BtnGMod_Click(sender, e)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Leaving a tax field also recalculates, so a typed IGST, CGST or SGST value is replaced by
    ''' the computed one.
    ''' </summary>
    Private Sub TxtQTY_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtRATE.Leave, TxtQTY.Leave, TxtGTOTAL.Leave, TxtIGST.Leave, TxtRCESS.Leave, TxtCGST.Leave, TxtSGST.Leave
        CalcTotGoodsAmt()
    End Sub
End Class
End Namespace
