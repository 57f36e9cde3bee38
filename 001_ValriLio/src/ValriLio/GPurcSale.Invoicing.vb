Imports System.Data.OleDb
Imports ValriLio.GstTool
Imports ValriLio.Tool

Namespace ValriLio
''' <summary>
''' Members of GPurcSale that its other pieces call and that no file of the program holds, written
''' from their callers: the invoice list (new, modify, remove, save), the goods-line and bill
''' totals (taxable value, CGST/SGST or IGST, add/less, round-off), the party and goods lookups and
''' the small panels the key handler opens and closes.
''' </summary>
Partial Public Class GPurcSale
    Inherits System.Windows.Forms.Form

    Public Tourflag As Boolean, QuickEntry As Boolean, IsButtFlag As Boolean
    Public eInvoiceFlag As Boolean, GSTR2BFlag As Boolean
    Public BCPSTabID As Integer
    Public ReadOnly A_AMTPURCSALE As Integer = 3
    Private IPFlag As Integer
    Private InvDiscFlag As Boolean, Jwellaryflag As Boolean, GdMFactorFlag As Boolean
    Private PnlPartyWidth As Integer, xDutyPoss As Integer, RndType As Integer
    Private OldPagesize As String = ""
    Private TxtCourierF1 As Control
    Private StructNPAY As Tool.MyDatabase
    Private rowid As Integer, colid As Integer

    ''' <summary>Invoice types of the quotation and challan modules that share the sales table.</summary>
    Public Enum ActInvType
        InvoiceQ = 10
        JobWorkQ = 11
        GSTDelQ = 12
        DeliveryQ = 13
    End Enum

#Region "Invoice list"
    Private Sub BackToGrid()
        PSTabID = 0
        GDetTabID = 0
        ModifyFlag = False
        InsertFlag = False
        PnlEntry.Visible = False
        PnlEntry.Enabled = True
        Pnlgrid.Enabled = True
        DGrdLst.Focus()
    End Sub

    ''' <summary>Fills row i of the list from pDr; without a reader, the row of record PSTabID (added when not listed).</summary>
    Private Sub UpdtDgRow(Optional ByVal i As Integer = 0, Optional ByVal pDr As OleDbDataReader = Nothing)
        Dim Cmd As OleDbCommand = Nothing
        Try
            If IsNothing(pDr) Then
                i = GridRowOf(DGrdLst, DgSRNO.Name, PSTabID)
                rowid = i
                Cmd = New OleDbCommand("SELECT * FROM " & PSTbName & " WHERE SRNO = " & PSTabID, structY.Con)
                pDr = Cmd.ExecuteReader
                pDr.Read()
            End If
            If pDr.HasRows Then
                FillDgRowFromRecord(DGrdLst, i, pDr)
                If pDr("CNCLFLG").ToString = "Y" Then DGrdLst.Item(DgBILL.Name, i).Style.BackColor = Color.Red
            End If
        Catch
        End Try
        If Not IsNothing(Cmd) Then
            DisposeCmd(Cmd, pDr, Nothing)
            CalLabelTotal()
            DisableCtrl()
        End If
    End Sub

    Private Sub CalLabelTotal()
        Dim T(7) As Double
        Dim Cols() As String = {DgDISCV.Name, DgDISCA.Name, DgAMTAFTDISC.Name, DgRCGST.Name, DgRSGST.Name, DgRIGST.Name, DgRCess.Name, DgAMOUNT.Name}
        For r As Integer = 0 To DGrdLst.RowCount - 1
            If Not DGrdLst.Rows(r).Visible Then Continue For
            For k As Integer = 0 To Cols.Length - 1
                T(k) += Val("" & DGrdLst.Item(Cols(k), r).Value)
            Next
        Next
        LblTGross.Text = T(0) : LblTDisc.Text = T(1) : LblTaxable.Text = T(2) : LblTCGST.Text = T(3)
        LblTSGST.Text = T(4) : LblTIGST.Text = T(5) : lblTCess.Text = T(6) : LblTInvVal.Text = T(7)
    End Sub

    Private Sub DisableCtrl()
        lblTot.Text = DGrdLst.RowCount
        Dim HasRows As Boolean = DGrdLst.RowCount > 0
        If AnalysisFlag = 0 Then
            BtnMod.Enabled = HasRows
            BtnRem.Enabled = HasRows
        End If
        BtnPrnt.Enabled = HasRows
        BtnPrintInv.Enabled = HasRows
        If HasRows And rowid < DGrdLst.RowCount And colid < DGrdLst.ColumnCount Then
            If DGrdLst.Columns(colid).Visible Then DGrdLst.Item(colid, rowid).Selected = True
        End If
    End Sub

    Private Sub BTNNEW_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnNew.Click
        Try
            ClearText(Me, PnlEntry)
            PSTabID = 0 : PartyID = 0 : AgentID = 0 : SPartyID = 0 : GDetTabID = 0
            ModifyFlag = False : InsertFlag = False
            DgGoodsDet.Rows.Clear()
            DtDATE.SetDateInShowFormat(DateTodayStr, False)
            If OptionFlag <> OPTPURCHASE Then
                TxtBILL.Text = Val(GetValue(structY.Con, "SELECT MAX(VAL(BILL)) FROM " & PSTbName & " WHERE ENTFLAG = " & EntType, True)) + 1
            End If
            Dim DefAc As Object = Nothing
            Select Case OptionFlag
                Case OPTPURCHASE : DefAc = GSetupArr(GPURCHAC)
                Case OPTSALES : DefAc = GSetupArr(GSALEAC)
                Case OPTDEBITNOTE : DefAc = GSetupArr(GPURCADJAC)
                Case OPTCREDITNOTE : DefAc = GSetupArr(GSALEADJAC)
            End Select
            If Val("" & DefAc) > 0 Then TxtTradAcNm.SetHelpValue(Val(DefAc))
            ChkEditTrdAgt.Checked = TxtTradAcNm.Text.Trim = ""
            CboBTYPE.SelectedIndex = 0
            If CboInvType.Items.Count > 0 Then CboInvType.SelectedIndex = 0
            If CboCategory.Items.Count > 0 Then CboCategory.SelectedIndex = 0
            If CboGoodsYN.Items.Count > 0 Then CboGoodsYN.SelectedIndex = IIf(OptionFlag = OPTDEBITNOTE Or OptionFlag = OPTCREDITNOTE, 1, 0)
            cboRndType.SelectedIndex = 0
            LblPGstNo.Text = ""
            DisableCtrlG()
            CalcTotBillAmt()
            Pnlgrid.Enabled = False
            PnlEntry.Visible = True
            PnlEntry.BringToFront()
            DtDATE.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    Private Sub btnMod_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnMod.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        rowid = DGrdLst.CurrentRow.Index
        If Not IsNothing(DGrdLst.CurrentCell) Then colid = DGrdLst.CurrentCell.ColumnIndex
        ClearText(Me, PnlEntry)
        ModifyFlag = True
        InsertFlag = False
        ShowRecord()
        DisableCtrlG()
        Pnlgrid.Enabled = False
        PnlEntry.Visible = True
        PnlEntry.BringToFront()
        DtDATE.Focus()
    End Sub

    Private Sub btnRem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnRem.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        DGrdLst.Focus()
        If MsgBox("Do you Really Wish to Remove this Record ?", MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Delete Confirmation") <> MsgBoxResult.Yes Then Exit Sub
        If MsgBox("A R E   Y O U   S U R E ? ", MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Delete Confirmation") <> MsgBoxResult.Yes Then Exit Sub
        Try
            PSTabID = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
            PSReverseEff()
            GoodsReverseEff()
            DBQuery(structY.Con, "DELETE FROM GGOODDET WHERE FLAG = " & GFlag & " AND SLINK = " & PSTabID, True, True, "")
            DBQuery(structY.Con, "DELETE FROM " & PSTbName & " WHERE SRNO = " & PSTabID, True, True, "")
            rowid = DGrdLst.CurrentRow.Index
            DGrdLst.Rows.RemoveAt(rowid)
            If rowid >= DGrdLst.RowCount Then rowid = DGrdLst.RowCount - 1
            If rowid < 0 Then rowid = 0
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Remove")
        End Try
        PSTabID = 0
        CalLabelTotal()
        DisableCtrl()
    End Sub

    Private Sub BTNSAVE_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btnsave.Click
        CalcTotBillAmt()
        If Not SaveBill() Then Exit Sub
        SaveAddLess()
        UpdtDgRow(0, Nothing)
        BackToGrid()
    End Sub

    ''' <summary>Stores the five add/less lines of the bill, which SaveBill leaves out.</summary>
    Private Sub SaveAddLess()
        Dim Cmd As New OleDbCommand("UPDATE " & PSTbName & " SET AL1=?,ALGRT1=?,ALAMT1=?,ALIGST1=?,ALSGST1=?,ALCGST1=?,AL2=?,ALGRT2=?,ALAMT2=?,ALIGST2=?,ALSGST2=?,ALCGST2=?," & _
                                    "AL3=?,ALGRT3=?,ALAMT3=?,ALIGST3=?,ALSGST3=?,ALCGST3=?,AL4=?,ALGRT4=?,ALAMT4=?,ALIGST4=?,ALSGST4=?,ALCGST4=?,AL5=?,ALGRT5=?,ALAMT5=?,ALIGST5=?,ALSGST5=?,ALCGST5=? WHERE SRNO=?", structY.Con)
        Try
            For Each L As Object() In AddLessLines()
                Dim Ac As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox = L(0)
                Cmd.Parameters.AddWithValue("?", If(Ac.Text.Trim = "", 0, Val(Ac.HelpValues(Ac.HelpValues.Length - 1))))
                For k As Integer = 1 To 5
                    Cmd.Parameters.AddWithValue("?", CType(L(k), mySWTOOL.melraRel.myTextbox1.MyTextbox).Value)
                Next
            Next
            Cmd.Parameters.AddWithValue("?", PSTabID)
            Cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Add / Less")
        End Try
        Cmd.Dispose()
    End Sub

    ''' <summary>Each add/less line: account, GST rate, amount, IGST, SGST, CGST.</summary>
    Private Function AddLessLines() As List(Of Object())
        Return New List(Of Object()) From {
            New Object() {TxtAL1, TxtALGSTRt1, TxtALAmt1, TxtALigst1, TxtALsgst1, TxtALcgst1},
            New Object() {TxtAL2, TxtALGSTRt2, TxtALAmt2, TxtALigst2, TxtALsgst2, TxtALcgst2},
            New Object() {TxtAL3, TxtALGSTRt3, TxtALAmt3, TxtALigst3, TxtALsgst3, TxtALcgst3},
            New Object() {TxtAL4, TxtALGSTRt4, TxtALAmt4, TxtALigst4, TxtALsgst4, TxtALcgst4},
            New Object() {TxtAL5, TxtALGSTRt5, TxtALAmt5, TxtALigst5, TxtALsgst5, TxtALcgst5}}
    End Function

    Private Sub BtnPrintInv_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnPrintInv.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        CurrBillRecrod = DGrdLst.CurrentRow.Index
        CurreMailAddress = GetValue(structC.Con, "SELECT EMAIL FROM PARTY WHERE SRNO=" & Val("" & DGrdLst.CurrentRow.Cells(DgPARTY.Name).Value), True)
        plbs.ViewReport(plbs.PRN_BILL, Me, False, False, False)
    End Sub
    ''' <summary>
    ''' Prints the marked invoices of the list (the current one when none is marked) into plbs.filestr
    ''' from the GST invoice template: seller, party and place of supply, one row a goods line with
    ''' its taxable value and CGST / SGST / IGST, one row an add/less charge with its tax, and the
    ''' bill's totals. False when nothing is printed.
    ''' </summary>
    Public Function StndBillPrnt(ByVal AddReq As Boolean) As Boolean
        Dim Rows As New List(Of Integer)
        For r As Integer = 0 To DGrdLst.RowCount - 1
            Dim M As Object = DGrdLst.Item(DgMARK.Name, r).Value
            If M IsNot Nothing AndAlso Not IsDBNull(M) AndAlso CBool(M) Then Rows.Add(r)
        Next
        If Rows.Count = 0 And Not IsNothing(DGrdLst.CurrentRow) Then Rows.Add(DGrdLst.CurrentRow.Index)
        If Rows.Count = 0 Then Return False
        Dim Template As String = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\GSTREPORT\GINVOICE.HTML")
        Dim Pages As New List(Of String)
        For Each r As Integer In Rows
            Pages.Add(BillHtml(Val("" & DGrdLst.Item(DgSRNO.Name, r).Value), Template))
        Next
        plbs.filestr = String.Join(plbs.PAGEBREAK, Pages)
        Return True
    End Function

    ''' <summary>The e-invoice window prints the invoice it shows the same way.</summary>
    Public Function StndBillPrntFromEinv(ByVal AddReq As Boolean) As Boolean
        Return StndBillPrnt(AddReq)
    End Function

    Private Function BillHtml(ByVal BillId As Integer, ByVal Template As String) As String
        Dim Head As New ArrayList
        Dim Cmd As New OleDbCommand("SELECT * FROM " & PSTbName & " WHERE SRNO = ?", structY.Con)
        Cmd.Parameters.AddWithValue("?", BillId)
        Dim Dr As OleDbDataReader = Cmd.ExecuteReader
        If Not Dr.Read Then DisposeCmd(Cmd, Dr, Nothing) : Return ""
        Dim Party As Integer = Val("" & Dr("PARTY"))
        Head.Add(New Object() {"?compname?", CompArr(CNAME)})
        Head.Add(New Object() {"?compadd?", String.Join(" ", New String() {"" & CompArr(CADD1), "" & CompArr(CADD2), "" & CompArr(CCITY), "" & CompArr(CSTATE)}).Trim})
        Head.Add(New Object() {"?gstno?", CompArr(CGSTNO)})
        Head.Add(New Object() {"?title?", LblTitle.Text})
        Head.Add(New Object() {"?billno?", Dr("BILL")})
        Head.Add(New Object() {"?billdate?", ToolModule.SetDateInShowFormat(Dr("DATE").ToString)})
        Head.Add(New Object() {"?ptitle?", IIf(OptionFlag = OPTPURCHASE Or OptionFlag = OPTCREDITNOTE, "Supplier", "Customer")})
        Head.Add(New Object() {"?pname?", Dr("PARTYNM")})
        Head.Add(New Object() {"?padd?", ("" & GetValue(structC.Con, "SELECT ADD1 FROM PARTY WHERE SRNO = " & Party, True) & " " & GetValue(structC.Con, "SELECT CITY FROM PARTY WHERE SRNO = " & Party, True)).Trim})
        Head.Add(New Object() {"?pgstno?", Dr("PGSTNO")})
        Head.Add(New Object() {"?pstate?", Dr("PSTATE")})
        Head.Add(New Object() {"?btype?", Dr("BTYPESTR")})
        ' The add/less charges (AL1-AL5) as rows of their own; the total's taxable value takes them in.
        Dim Charges As New List(Of Object()), TotAL As Double = 0
        For k As Integer = 1 To 5
            Dim Amt As Double = Val("" & Dr("ALAMT" & k)), Tax() As Double = {Val("" & Dr("ALCGST" & k)), Val("" & Dr("ALSGST" & k)), Val("" & Dr("ALIGST" & k))}
            If Val("" & Dr("AL" & k)) = 0 Or Amt = 0 Then Continue For
            TotAL += Amt
            Charges.Add(New Object() {GetValueP(structC.Con, "SELECT PARTICULAR FROM GADDLS WHERE SRNO = ?", Val("" & Dr("AL" & k))), Format(Amt, "0.00"), Dr("ALGRT" & k),
                                      Format(Tax(0), "0.00"), Format(Tax(1), "0.00"), Format(Tax(2), "0.00"), Format(Amt + Tax.Sum, "0.00")})
        Next
        Head.Add(New Object() {"ALROW", New Object() {Charges, "?alname?", "?altaxable?", "?algstrt?", "?alcgst?", "?alsgst?", "?aligst?", "?alamount?"}})
        Head.Add(New Object() {"?ttaxable?", Format(Val("" & Dr("AMTAFTDISC")) + TotAL, "0.00")})
        For Each F As String() In New String()() {New String() {"?tcgst?", "CGST"}, New String() {"?tsgst?", "SGST"}, New String() {"?tigst?", "IGST"},
                                                 New String() {"?tcess?", "CESS"}, New String() {"?rndoff?", "RNDOFF"}, New String() {"?tamount?", "AMOUNT"}}
            Head.Add(New Object() {F(0), Format(Val("" & Dr(F(1))), "0.00")})
        Next
        Head.Add(New Object() {"?remark?", Dr("REMARK")})
        DisposeCmd(Cmd, Dr, Nothing)
        Dim RowStart As Integer = Template.IndexOf("<INVROW>"), RowEnd As Integer = Template.IndexOf("</INVROW>")
        Dim RowTpl As String = Template.Substring(RowStart + 8, RowEnd - RowStart - 8)
        Dim Lines As New System.Text.StringBuilder
        Cmd = New OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = ? AND SLINK = ? ORDER BY SRNO", structY.Con)
        Cmd.Parameters.AddWithValue("?", GFlag) : Cmd.Parameters.AddWithValue("?", BillId)
        Dr = Cmd.ExecuteReader
        Dim Sr As Integer = 0
        While Dr.Read
            Sr += 1
            Dim Taxable As Double = Val("" & Dr("GROSSWOTAX"))
            If Taxable = 0 Then Taxable = Val("" & Dr("GTAXABLE"))
            Lines.Append(plbs.PrintReportArr(New ArrayList From {
                New Object() {"?sr?", Sr}, New Object() {"?gname?", Dr("GNAME")}, New Object() {"?hsn?", Dr("GCODE")}, New Object() {"?qty?", Dr("QTY")},
                New Object() {"?unit?", Dr("UNITSTR")}, New Object() {"?rate?", Format(Val("" & Dr("RATE")), "0.00")}, New Object() {"?taxable?", Format(Taxable, "0.00")},
                New Object() {"?gstrt?", Dr("GSTRATE")}, New Object() {"?cgst?", Format(Val("" & Dr("CGST")), "0.00")}, New Object() {"?sgst?", Format(Val("" & Dr("SGST")), "0.00")},
                New Object() {"?igst?", Format(Val("" & Dr("IGST")), "0.00")}, New Object() {"?amount?", Format(Val("" & Dr("AMTWITHTAX")), "0.00")}}, RowTpl))
        End While
        DisposeCmd(Cmd, Dr, Nothing)
        Return plbs.PrintReportArr(Head, Template.Substring(0, RowStart) & Lines.ToString & Template.Substring(RowEnd + 9))
    End Function
#End Region

#Region "Totals"
    ''' <summary>Rounds a tax amount as the goods line's tax round-off choice says (No, Nearest, Up, Down).</summary>
    Private Function RoundTax(ByVal Amt As Double) As Double
        Select Case CboGRndOffVal.SelectedIndex
            Case 1 : Return Math.Round(Amt, 0, MidpointRounding.AwayFromZero)
            Case 2 : Return Math.Ceiling(Amt)
            Case 3 : Return Math.Floor(Amt)
            Case Else : Return Math.Round(Amt, 2, MidpointRounding.AwayFromZero)
        End Select
    End Function

    ''' <summary>
    ''' Works out the goods line in the entry panel: gross (rate x quantity, or rate from value),
    ''' discount, taxable value (tax taken out first when the rate includes tax), and CGST + SGST at
    ''' half the rate each for an intra-state bill or IGST at the full rate for an inter-state one.
    ''' The quantity is taken as the exports take it (GEXPORTG4.GetTotalQty): times each size above
    ''' 0, divided by the Per value when the rate is per quantity (GPERQ).
    ''' </summary>
    Public Sub CalcTotGoodsAmt()
        Dim Qty As Double = TxtQTY.Value
        For Each Size As mySWTOOL.melraRel.myTextbox1.MyTextbox In {TxtSize1, TxtSize2, TxtSize3}
            If Size.Value > 0 Then Qty *= Size.Value
        Next
        If GSetupArr(GPERQ) = "Y" And TxtPerQty.Value > 0 Then Qty /= TxtPerQty.Value
        If RdValue.Checked Then
            TxtGTOTAL.Enabled = True : TxtRATE.Enabled = False
            TxtRATE.Text = IIf(Qty = 0, 0, Math.Round(TxtGTOTAL.Value / Qty, TxtRATE.DecimalsPlaces))
        Else
            TxtRATE.Enabled = True : TxtGTOTAL.Enabled = False
            TxtGTOTAL.Text = Math.Round(TxtRATE.Value * Qty, 2)
        End If
        If ChkFree.Checked Then TxtRATE.Text = 0 : TxtGTOTAL.Text = 0
        If TxtGDISC.Value <> 0 Then TxtDiscAmt.Text = Math.Round(TxtGTOTAL.Value * TxtGDISC.Value / 100, 2)
        Dim Taxable As Double = TxtGTOTAL.Value - TxtDiscAmt.Value
        If Jwellaryflag Then Taxable += TxtGOthChrgVl.Value
        Taxable += TxtTotDuty.Value
        Dim GRate As Double = TxtGSTRt.Value, CRate As Double = TxtCessRate.Value
        If CboTAXES1.SelectedIndex = 2 Then GRate = 0 : CRate = 0
        If CboTAXES1.SelectedIndex = 0 Then Taxable = Taxable * 100 / (100 + GRate + CRate)
        Taxable = Math.Round(Taxable, 2)
        TxtGAMOUNT.Text = Taxable
        If CboBTYPE.SelectedIndex = 2 Then
            TxtIGSTRate.Text = GRate : TxtCGSTRate.Text = 0 : TxtSGSTRate.Text = 0
        Else
            TxtIGSTRate.Text = 0 : TxtCGSTRate.Text = GRate / 2 : TxtSGSTRate.Text = GRate / 2
        End If
        TxtCGSTAmt.Text = RoundTax(Taxable * TxtCGSTRate.Value / 100)
        TxtSGSTAmt.Text = RoundTax(Taxable * TxtSGSTRate.Value / 100)
        TxtIGSTAmt.Text = RoundTax(Taxable * TxtIGSTRate.Value / 100)
        TxtCessAmt.Text = RoundTax(Taxable * CRate / 100)
        TxtIntrTaxRt1.Text = IIf(Qty = 0, 0, Math.Round(Taxable / Qty, 2))
        TxtIntrTaxAmt1.Text = Taxable
        TxtAmtTax1.Text = Taxable + TxtCGSTAmt.Value + TxtSGSTAmt.Value + TxtIGSTAmt.Value + TxtCessAmt.Value
    End Sub

    ''' <summary>
    ''' Totals the bill. With goods lines the gross, discount, taxable value and taxes are the sums
    ''' of the lines (as btnVerify checks them); without goods the typed value is taxed at the bill's
    ''' GST rate. The add/less lines are taxed at their own rates, then the total is rounded as
    ''' cboRndType says (Nearest, Up, Down, No, Manual).
    ''' </summary>
    Public Sub CalcTotBillAmt()
        Dim Intra As Boolean = CboBTYPE.SelectedIndex <> 2
        Dim Rows As Integer = DgGoodsDet.RowCount - IIf(DgGoodsDet.AllowUserToAddRows, 1, 0)
        If Rows > 0 And Not CourierFlag Then
            Dim Gross, Disc, Taxable, CGST, SGST, IGST, CESS As Double
            For r As Integer = 0 To Rows - 1
                Dim Tx As Double = Val("" & DgGoodsDet.Item(DgGROSSWOTAX.Name, r).Value)
                If Tx = 0 Then Tx = Val("" & DgGoodsDet.Item(DgGTAXABLE.Name, r).Value)
                Taxable += Tx
                Disc += Val("" & DgGoodsDet.Item(DgDISCAMT.Name, r).Value)
                CGST += Val("" & DgGoodsDet.Item(DgCGST.Name, r).Value)
                SGST += Val("" & DgGoodsDet.Item(DgSGST.Name, r).Value)
                IGST += Val("" & DgGoodsDet.Item(DgIGST.Name, r).Value)
                CESS += Val("" & DgGoodsDet.Item(DgGCess.Name, r).Value)
            Next
            Gross = Val("" & GetValue(structY.Con, "SELECT SUM(IDISCAMT) FROM GGOODDET WHERE FLAG = " & GFlag & " AND SLINK = " & PSTabID, False))
            Disc += Gross
            Gross = Taxable + Disc
            TxtDISCV.Text = Math.Round(Gross, 2) : TxtDISCA.Text = Math.Round(Disc, 2) : TxtAmtAftDisc.Text = Math.Round(Taxable, 2)
            TxtCGST.Text = Math.Round(CGST, 2) : TxtSGST.Text = Math.Round(SGST, 2) : TxtIGST.Text = Math.Round(IGST, 2) : TxtRCESS.Text = Math.Round(CESS, 2)
        ElseIf Rows > 0 Then
            Dim Taxable, CGST, SGST, IGST As Double
            For r As Integer = 0 To Rows - 1
                Taxable += Val("" & DgGoodsDet.Item("DgCharges", r).Value)
                CGST += Val("" & DgGoodsDet.Item(DgCGST.Name, r).Value)
                SGST += Val("" & DgGoodsDet.Item(DgSGST.Name, r).Value)
                IGST += Val("" & DgGoodsDet.Item(DgIGST.Name, r).Value)
            Next
            TxtDISCV.Text = Math.Round(Taxable, 2) : TxtDISCA.Text = 0 : TxtAmtAftDisc.Text = Math.Round(Taxable, 2)
            TxtCGST.Text = Math.Round(CGST, 2) : TxtSGST.Text = Math.Round(SGST, 2) : TxtIGST.Text = Math.Round(IGST, 2)
        Else
            TxtAmtAftDisc.Text = TxtDISCV.Value - TxtDISCA.Value
            If TxtGSTRate1.Value > 0 Then
                If Intra Then
                    TxtCGST.Text = Math.Round(TxtAmtAftDisc.Value * TxtGSTRate1.Value / 200, 2) : TxtSGST.Text = TxtCGST.Value : TxtIGST.Text = 0
                Else
                    TxtIGST.Text = Math.Round(TxtAmtAftDisc.Value * TxtGSTRate1.Value / 100, 2) : TxtCGST.Text = 0 : TxtSGST.Text = 0
                End If
            End If
        End If
        Dim TotAL As Double = 0
        For Each L As Object() In AddLessLines()
            Dim Rt As Double = CType(L(1), mySWTOOL.melraRel.myTextbox1.MyTextbox).Value, Amt As Double = CType(L(2), mySWTOOL.melraRel.myTextbox1.MyTextbox).Value
            CType(L(3), mySWTOOL.melraRel.myTextbox1.MyTextbox).Text = IIf(Intra, 0, Math.Round(Amt * Rt / 100, 2))
            CType(L(4), mySWTOOL.melraRel.myTextbox1.MyTextbox).Text = IIf(Intra, Math.Round(Amt * Rt / 200, 2), 0)
            CType(L(5), mySWTOOL.melraRel.myTextbox1.MyTextbox).Text = IIf(Intra, Math.Round(Amt * Rt / 200, 2), 0)
            TotAL += Amt
        Next
        TxtTotAL.Text = TotAL
        If Rows > 0 Or TxtGSTRate1.Value > 0 Then
            ' Typed taxes of a bill without goods and without a rate are taken as they stand.
            TxtCGST.Text = TxtCGST.Value + Val(TxtALcgst1.Text) + Val(TxtALcgst2.Text) + Val(TxtALcgst3.Text) + Val(TxtALcgst4.Text) + Val(TxtALcgst5.Text)
            TxtSGST.Text = TxtSGST.Value + Val(TxtALsgst1.Text) + Val(TxtALsgst2.Text) + Val(TxtALsgst3.Text) + Val(TxtALsgst4.Text) + Val(TxtALsgst5.Text)
            TxtIGST.Text = TxtIGST.Value + Val(TxtALigst1.Text) + Val(TxtALigst2.Text) + Val(TxtALigst3.Text) + Val(TxtALigst4.Text) + Val(TxtALigst5.Text)
        End If
        Dim BillTotal As Double = TxtAmtAftDisc.Value + TxtCGST.Value + TxtSGST.Value + TxtIGST.Value + TxtRCESS.Value + TotAL
        Dim RndOff As Double
        Select Case cboRndType.SelectedIndex
            Case 0 : RndOff = Math.Round(BillTotal, 0, MidpointRounding.AwayFromZero) - BillTotal
            Case 1 : RndOff = Math.Ceiling(BillTotal) - BillTotal
            Case 2 : RndOff = Math.Floor(BillTotal) - BillTotal
            Case 4 : RndOff = TxtRNDOFF.Value
            Case Else : RndOff = 0
        End Select
        TxtRNDOFF.Text = Math.Round(RndOff, 2)
        TxtAMOUNT.Text = Math.Round(BillTotal + TxtRNDOFF.Value, 2)
    End Sub

    ''' <summary>
    ''' Spreads the invoice discount (an amount, or a rate of the taxable value) over the goods
    ''' lines of the bill in proportion to their taxable value, and taxes each line on what is left.
    ''' </summary>
    Private Sub UpdtInvDiscountInGdetail(ByVal RefillGrid As Boolean)
        Try
            Dim TotTaxable As Double = Val("" & GetValue(structY.Con, "SELECT SUM(GTAXABLE) FROM GGOODDET WHERE FLAG = " & GFlag & " AND SLINK = " & PSTabID, False))
            Dim Disc As Double = IIf(TxtDiscR.Value > 0, Math.Round(TotTaxable * TxtDiscR.Value / 100, 2), TxtDiscAmtI.Value)
            TxtDiscAmtI.Text = Disc
            Dim Lines As New List(Of Object())
            Dim Cmd As New OleDbCommand("SELECT SRNO,GTAXABLE,CGSTRT,SGSTRT,IGSTRT,CESSRT FROM GGOODDET WHERE FLAG = " & GFlag & " AND SLINK = " & PSTabID, structY.Con)
            Dim Dr As OleDbDataReader = Cmd.ExecuteReader
            While Dr.Read
                Lines.Add(New Object() {Dr("SRNO"), Val("" & Dr("GTAXABLE")), Val("" & Dr("CGSTRT")), Val("" & Dr("SGSTRT")), Val("" & Dr("IGSTRT")), Val("" & Dr("CESSRT"))})
            End While
            DisposeCmd(Cmd, Dr, Nothing)
            For Each L As Object() In Lines
                Dim LDisc As Double = IIf(TotTaxable = 0, 0, Math.Round(Disc * L(1) / TotTaxable, 2))
                Dim Tx As Double = L(1) - LDisc
                Dim U As New OleDbCommand("UPDATE GGOODDET SET IDISCAMT=?,IGTAXABLE=?,GROSSWOTAX=?,CGST=?,SGST=?,IGST=?,CESS=?,AMTWITHTAX=? WHERE SRNO=?", structY.Con)
                Dim C As Double = RoundTax(Tx * L(2) / 100), S As Double = RoundTax(Tx * L(3) / 100), I As Double = RoundTax(Tx * L(4) / 100), Ce As Double = RoundTax(Tx * L(5) / 100)
                For Each V As Object In New Object() {LDisc, Tx, Tx, C, S, I, Ce, Tx + C + S + I + Ce, L(0)}
                    U.Parameters.AddWithValue("?", V)
                Next
                U.ExecuteNonQuery()
                U.Dispose()
            Next
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Invoice Discount")
        End Try
        If RefillGrid Then FillGoodsGrid()
    End Sub
#End Region

#Region "Party and goods"
    ' The party whose state ViewPartyDetail last put in the place of supply.
    Private PlacePartyID As Integer
    ''' <summary>
    ''' Shows the selected party (PartyID): name, GSTIN, place of supply; on a new entry a party
    ''' newly picked puts its state in the place of supply, a place picked after it stays, and the
    ''' bill type follows the place, intra-state for the company's own state and inter-state
    ''' otherwise.
    ''' </summary>
    Private Sub ViewPartyDetail()
        If PartyID <= 0 Then Exit Sub
        Try
            TxtPartyNm.Text = GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & PartyID, True)
            PartyTypeID = Val("" & GetValue(structC.Con, "SELECT PTYPE FROM PARTY WHERE SRNO = " & PartyID, False))
            LblPGstNo.Text = ("" & GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & PartyID, True)).Trim
            Dim PState As String = ("" & GetValue(structC.Con, "SELECT STATE FROM PARTY WHERE SRNO = " & PartyID, True)).Trim
            If Not ModifyFlag Then
                If PState <> "" And (PartyID <> PlacePartyID Or cboPplace.Text.Trim = "") Then cboPplace.Text = PState
                PlacePartyID = PartyID
                If cboPplace.Text.Trim <> "" Then CboBTYPE.SelectedIndex = IIf(cboPplace.Text.Trim = ("" & CompArr(CSTATE)).Trim, 1, 2)
                If CboExpFormat.Items.Contains("B2B") Then CboExpFormat.Text = IIf(LblPGstNo.Text = "", "B2C", "B2B")
                Dim Days As Integer = Val("" & GetValue(structC.Con, "SELECT CRDAYS FROM PARTY WHERE SRNO = " & PartyID, False))
                If Days > 0 Then TxtNDays.Text = Days
            End If
        Catch
        End Try
    End Sub

    Private Sub ViewGoodsDet()
        If GoodsID <= 0 Then Exit Sub
        Try
            TxtGoodsNm.Text = GetValue(structC.Con, "SELECT NAME FROM GGOODS WHERE SRNO = " & GoodsID, True)
            TxtGSTRt.Text = Val("" & GetValue(structC.Con, "SELECT GSTRT FROM GGOODS WHERE SRNO = " & GoodsID, False))
            TxtCessRate.Text = Val("" & GetValue(structC.Con, "SELECT CESSRT FROM GGOODS WHERE SRNO = " & GoodsID, False))
            LblClStock.Text = Val("" & GetValue(structY.Con, "SELECT CURBALQTY FROM GSUBGOODS WHERE SRNO = " & GoodsID, False))
            If TxtRATE.Value = 0 Then
                TxtRATE.Text = Val("" & GetValue(structY.Con, "SELECT " & IIf(OptionFlag = OPTSALES, "CURSALE", "PURRATE") & " FROM GSUBGOODS WHERE SRNO = " & GoodsID, False))
            End If
        Catch
        End Try
        CalcTotGoodsAmt()
    End Sub

    ''' <summary>Takes the goods row chosen in the goods list into the goods entry.</summary>
    Private Sub GoodsSelection(ByVal sender As Object, ByVal e As EventArgs)
        If IsNothing(DgGoods.CurrentRow) Then Exit Sub
        GoodsID = Val("" & DgGoods.CurrentRow.Cells(DgHGSrNo.Name).Value)
        If GGridEnt And Not IsNothing(DgGoodsDet.CurrentRow) Then
            DgGoodsDet.CurrentRow.Cells(DgGGOODS.Name).Value = GoodsID
            DgGoodsDet.CurrentRow.Cells(DgGNAME.Name).Value = DgGoods.CurrentRow.Cells(DgHGName.Name).Value
            DgGoodsDet.CurrentRow.Cells(DgGstRate.Name).Value = DgGoods.CurrentRow.Cells(DgHGstRate.Name).Value
            DgGoodsDet.CurrentRow.Cells(DgGCessRt.Name).Value = DgGoods.CurrentRow.Cells(DgHCESSRT.Name).Value
            DgGoodsDet_CellEndEdit(DgGoodsDet, New DataGridViewCellEventArgs(DgGNAME.Index, DgGoodsDet.CurrentRow.Index))
        Else
            ViewGoodsDet()
        End If
        btnGoodsBack_Click(sender, e)
        If Not GGridEnt Then TxtQTY.Focus()
    End Sub

    Private Sub btnGoodsBack_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGoodsBack.Click
        PnlGoods.Visible = False
        PnlGoodEntry.Enabled = True
        If GGridEnt Then DgGoodsDet.Focus() Else TxtGoodsNm.Focus()
    End Sub

    Private Sub btnAddGoods_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddGoods.Click
        GGoods.CloseMe = False
        GGoods.InvFlag = True
        GGoods.GoodsId = 0
        GGoods.Show()
    End Sub

    Private Sub btnAddParty_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddParty.Click
        Party.Show()
    End Sub

    ''' <summary>Fills the goods entry from the goods line chosen in the goods grid.</summary>
    Private Sub ShowGoodRecord()
        Try
            GDetTabID = Val("" & DgGoodsDet.CurrentRow.Cells(DgGSRNO.Name).Value)
            structY.Cmd = New OleDbCommand("SELECT * FROM GGOODDET WHERE SRNO = " & GDetTabID, structY.Con)
            structY.Dr = structY.Cmd.ExecuteReader
            structY.Dr.Read()
            If structY.Dr.HasRows Then
                GoodsID = structY.Dr("GOODS")
                If CourierFlag Then
                    DtCDate.SetDateInShowFormat(structY.Dr("DATE").ToString, False)
                    TxtCPartyNm.Text = structY.Dr("GNAME").ToString
                    TxtCDestin.Text = structY.Dr("GCODE").ToString
                    TxtCCourierNm.Text = structY.Dr("UNITSTR").ToString
                    TxtCCharges.Text = structY.Dr("GTOT1")
                Else
                    TxtGoodsNm.Text = structY.Dr("GNAME").ToString
                    TxtGSTRt.Text = structY.Dr("GSTRATE")
                    RdValue.Checked = structY.Dr("ROPT").ToString = "V"
                    RdRate.Checked = Not RdValue.Checked
                    TxtQTY.Text = structY.Dr("QTY")
                    TxtSize1.Text = "" & structY.Dr("SIZE1") : TxtSize2.Text = "" & structY.Dr("SIZE2") : TxtSize3.Text = "" & structY.Dr("SIZE3") : TxtPerQty.Text = "" & structY.Dr("PERQ")
                    TxtRATE.Text = structY.Dr("RATE")
                    TxtGTOTAL.Text = structY.Dr("GTOT1")
                    TxtGDISC.Text = structY.Dr("GDISC")
                    TxtDiscAmt.Text = structY.Dr("DISCAMT")
                    CboTAXES1.SelectedIndex = Math.Max(0, Val("" & structY.Dr("TAXES")) - 1)
                    TxtCessRate.Text = structY.Dr("CESSRT")
                    CboGRndOffVal.SelectedIndex = Val("" & structY.Dr("RNDTYPE"))
                    ChkFree.Checked = structY.Dr("FREERT").ToString = "Y"
                    Dim Rmk() As String = (structY.Dr("REMARK").ToString & vbCrLf).Split(New String() {vbCrLf}, StringSplitOptions.None)
                    txtGRemark.Text = Rmk(0) : txtGRemark1.Text = Rmk(1)
                    Try
                        TxtTotDuty.Text = structY.Dr("CDUTY")
                        TxtGOthChrgRt.Text = structY.Dr("OTHCHRGRT") : TxtGOthChrgVl.Text = structY.Dr("OTHCHRGVL")
                    Catch
                    End Try
                End If
            End If
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Goods")
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        End Try
        If Not CourierFlag Then CalcTotGoodsAmt()
    End Sub

    ''' <summary>Group captions of the garment sizes, as GOther shows them for the chosen group.</summary>
    Private Sub GGroupEntry()
        If Not GarmFlag Then Exit Sub
        Try
            PnlGarm.Visible = False
            TxtQTY.Enabled = True
            If TxtGroup.Text.Trim = "" Then Exit Sub
            Dim Cmd As New OleDbCommand("SELECT * FROM GGROUP WHERE SRNO = ?", structC.Con)
            Cmd.Parameters.AddWithValue("?", TxtGroup.HelpValues(TxtGroup.HelpValues.Length - 1))
            Dim Dr As OleDbDataReader = Cmd.ExecuteReader
            If Dr.Read Then
                Dim Lbls() As Label = {LblGQ1, LblGQ2, LblGQ3, LblGQ4, LblGQ5, LblGQ6, LblGQ7, LblGQ8, LblGQ9, LblGQ10}
                For k As Integer = 0 To 9
                    Dim Cap As String = Dr("GQ" & (k + 1)).ToString.Trim
                    If Cap <> "" Then Lbls(k).Text = Cap : PnlGarm.Visible = True
                Next
                If PnlGarm.Visible Then TxtQTY.Enabled = False
            End If
            DisposeCmd(Cmd, Dr, Nothing)
        Catch
        End Try
    End Sub
#End Region

#Region "Panels"
    Private Sub BtnAddLs_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnAddLs.Click
        PnlEntry.Enabled = False
        PnlAddLs.Visible = True
        PnlAddLs.BringToFront()
        TxtALAmt1.Focus()
    End Sub

    Private Sub BtnALBack_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnALBack.Click
        CalcTotBillAmt()
        PnlAddLs.Visible = False
        PnlEntry.Enabled = True
        Btnsave.Focus()
    End Sub

    Private Sub TxtAL1_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtAL1.Leave, TxtAL2.Leave, TxtAL3.Leave, TxtAL4.Leave, TxtAL5.Leave, _
        TxtALAmt1.Leave, TxtALAmt2.Leave, TxtALAmt3.Leave, TxtALAmt4.Leave, TxtALAmt5.Leave, _
        TxtALGSTRt1.Leave, TxtALGSTRt2.Leave, TxtALGSTRt3.Leave, TxtALGSTRt4.Leave, TxtALGSTRt5.Leave
        CalcTotBillAmt()
    End Sub

    Private Sub BtnShipDet_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnShipDet.Click
        PnlEntry.Enabled = False
        PnlShipDet.Visible = True
        PnlShipDet.BringToFront()
        PnlShipDet.Focus()
    End Sub

    Private Sub BtnShipBack_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnShipBack.Click
        PnlShipDet.Visible = False
        PnlEntry.Enabled = True
        BtnShipDet.Focus()
    End Sub

    Private Sub BtnOJWDet_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOJWDet.Click
        PnlEntry.Enabled = False
        PnlJWDetail.Visible = True
        PnlJWDetail.BringToFront()
        PnlJWDetail.Focus()
    End Sub

    Private Sub BtnOJWDetBack_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOJWDetBack.Click
        PnlJWDetail.Visible = False
        PnlEntry.Enabled = True
        BtnOJWDet.Focus()
    End Sub

    Private Sub BtnGPurcInvSelect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnGPurcInvSelect.Click
        If Not IsNothing(DgGPurcInv.CurrentRow) Then
            TxtInvHelp.SetHelpValue(Val("" & DgGPurcInv.CurrentRow.Cells(DgGPSrno.Name).Value))
        End If
        BtnGPurcInvBack_Click(sender, e)
    End Sub

    Private Sub BtnGPurcInvBack_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnGPurcInvBack.Click
        PnlGPurcInv.Visible = False
        PnlEntry.Enabled = True
        TxtInvHelp.Focus()
    End Sub

    Private Sub CboInvType_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CboInvType.SelectedIndexChanged
        ' Export (2) and SEZ (7, 9) supplies are inter-state; export and deemed export take the export format.
        LblExpFormat.Visible = CboInvType.SelectedIndex = 2 Or CboInvType.SelectedIndex = 3
        CboExpFormat.Visible = LblExpFormat.Visible
        ' The two export formats for those, B2B / B2C for any other invoice.
        Dim xExport As Boolean = CboInvType.SelectedIndex = 2 Or CboInvType.SelectedIndex = 3
        If xExport = CboExpFormat.Items.Contains("B2B") Then
            CboExpFormat.Items.Clear()
            CboExpFormat.Items.AddRange(IIf(xExport, {"Supply Meant For Export On Payment Of IGST", "Supply Meant For Export Under Bond Or Letter Of Undertaking Without Payment Of IGST"}, {"B2B", "B2C"}))
        End If
        If Not ShowRecordFlag And (CboInvType.SelectedIndex = 2 Or CboInvType.SelectedIndex = 7) And CboBTYPE.SelectedIndex = 1 Then CboBTYPE.SelectedIndex = 2
    End Sub

    Private Sub ShowIPaidRecord()
        Try
            IPAIDTabID = Val("" & DgIPaid.CurrentRow.Cells(DgISrNo.Name).Value)
            DtIDate.Text = DgIPaid.CurrentRow.Cells(DgIDate.Name).Value
            TxtIAMOUNT.Text = Val("" & DgIPaid.CurrentRow.Cells(DgIAmount.Name).Value)
            TxtIRemark.Text = "" & DgIPaid.CurrentRow.Cells(DgIREMARK.Name).Value
            Select Case Val("" & DgIPaid.CurrentRow.Cells(DgTYPE.Name).Value)
                Case 2 : RdInterest.Checked = True
                Case 3 : RdOther.Checked = True
                Case Else : RdInvoiceAmt.Checked = True
            End Select
        Catch
        End Try
    End Sub

    ''' <summary>Saves a payment against the invoice (type 1 invoice amount, 2 interest, 3 other) into IPAID.</summary>
    Private Sub BtnClrDetSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnClrDetSave.Click
        If DtIDate.IsBlankDate("", False) Then
            MsgBox("PLEASE ENTER DATE !", MsgBoxStyle.Information) : DtIDate.Focus() : Exit Sub
        ElseIf TxtIAMOUNT.Value = 0 Then
            MsgBox("PLEASE ENTER AMOUNT !", MsgBoxStyle.Information) : TxtIAMOUNT.Focus() : Exit Sub
        End If
        Try
            If Not IPModifyFlag Then
                IPAIDTabID = GetNextId(structY.Con, "IPAID")
                DBQuery(structY.Con, "INSERT INTO IPAID (SRNO,SLINK,FLAG,GFLAG) VALUES (" & IPAIDTabID & "," & PSTabID & "," & IPFlag & ",'Y')", True, True, " SRNO=" & IPAIDTabID)
            End If
            Dim xType As Integer = IIf(RdInterest.Checked, 2, IIf(RdOther.Checked, 3, 1))
            Dim Cmd As New OleDbCommand("UPDATE IPAID SET [DATE]=?,AMOUNT=?,[TYPE]=?,TYPESTR=?,REMARK=?,PARTY=? WHERE SRNO=?", structY.Con)
            For Each V As Object In New Object() {DtIDate.SetDateInSaveFormat, TxtIAMOUNT.Value, xType, IIf(xType = 2, "Interest", IIf(xType = 3, "Other", "Invoice")), TxtIRemark.Text.Trim, PartyID, IPAIDTabID}
                Cmd.Parameters.AddWithValue("?", V)
            Next
            Cmd.ExecuteNonQuery()
            Cmd.Dispose()
            UpdtDgIPaid(0, Nothing)
            CalIPaidTotal()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Clearance")
        End Try
        BtnBackClrDetEnt_Click(sender, e)
    End Sub

    Private Sub BtnBackClrDetEnt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnBackClrDetEnt.Click
        IPModifyFlag = False
        PnlClrDetEntry.Enabled = False
        PnlClrDetGrid.Enabled = True
        DgIPaid.Focus()
    End Sub
#End Region

#Region "Events"
    Private Sub GoodsLine_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtQTY.Leave, TxtRATE.Leave, TxtGTOTAL.Leave, TxtGDISC.Leave, TxtDiscAmt.Leave, _
        TxtGOthChrgRt.Leave, TxtGOthChrgVl.Leave, CboTAXES1.SelectedIndexChanged, RdRate.CheckedChanged, RdValue.CheckedChanged
        If sender Is TxtDiscAmt And TxtGTOTAL.Value <> 0 Then TxtGDISC.Text = 0
        If sender Is TxtGOthChrgRt Then TxtGOthChrgVl.Text = Math.Round(TxtQTY.Value * TxtGOthChrgRt.Value, 2)
        CalcTotGoodsAmt()
    End Sub

    ''' <summary>A typed CGST, SGST or IGST rate becomes the line's GST rate.</summary>
    Private Sub TxtCGSTRate_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtCGSTRate.Leave, TxtSGSTRate.Leave, TxtIGSTRate.Leave, TxtCessRate.Leave
        If sender Is TxtCGSTRate Then TxtSGSTRate.Text = TxtCGSTRate.Value
        If sender Is TxtSGSTRate Then TxtCGSTRate.Text = TxtSGSTRate.Value
        If sender IsNot TxtCessRate Then TxtGSTRt.Text = IIf(CboBTYPE.SelectedIndex = 2, TxtIGSTRate.Value, TxtCGSTRate.Value + TxtSGSTRate.Value)
        CalcTotGoodsAmt()
    End Sub

    ''' <summary>Tax amounts typed by hand are kept; only the line amount with tax follows them.</summary>
    Private Sub TxtCGSTAmt_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtCGSTAmt.Leave, TxtSGSTAmt.Leave, TxtIGSTAmt.Leave, TxtCessAmt.Leave
        TxtAmtTax1.Text = TxtGAMOUNT.Value + TxtCGSTAmt.Value + TxtSGSTAmt.Value + TxtIGSTAmt.Value + TxtCessAmt.Value
    End Sub

    ''' <summary>The rate is the MRP less its discount (a rate of the MRP, or an amount).</summary>
    Private Sub TxtMRP_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtMRP.Leave, TxtQMRPDisc.Leave, TxtQMRPDiscRt.Leave
        If TxtMRP.Value = 0 Then Exit Sub
        If TxtQMRPDiscRt.Value <> 0 Then TxtQMRPDisc.Text = Math.Round(TxtMRP.Value * TxtQMRPDiscRt.Value / 100, 2)
        TxtRATE.Text = TxtMRP.Value - TxtQMRPDisc.Value
        CalcTotGoodsAmt()
    End Sub

    ''' <summary>Profit of a sales line: its taxable value less quantity at the purchase rate.</summary>
    Private Sub TxtPRate_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtPRate.Leave
        LblTotPurAmt.Text = Math.Round(TxtPRate.Value * TxtQTY.Value, 2)
        TxtTotProfLs.Text = TxtGAMOUNT.Value - LblTotPurAmt.Value
    End Sub

    ''' <summary>The garment size quantities add up to the line quantity.</summary>
    Private Sub TxtQ1_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtQ1.Leave, TxtQ2.Leave, TxtQ3.Leave, TxtQ4.Leave, TxtQ5.Leave, _
        TxtQ6.Leave, TxtQ7.Leave, TxtQ8.Leave, TxtQ9.Leave, TxtQ10.Leave
        TxtQTY.Text = TxtQ1.Value + TxtQ2.Value + TxtQ3.Value + TxtQ4.Value + TxtQ5.Value + TxtQ6.Value + TxtQ7.Value + TxtQ8.Value + TxtQ9.Value + TxtQ10.Value
        CalcTotGoodsAmt()
    End Sub

    Private Sub Ctrl_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles CboBank.KeyDown, CboJWNature.KeyDown, CboJWState.KeyDown, ChkFree.KeyDown, _
        RdBank.KeyDown, RdCash.KeyDown, RdFully.KeyDown, RdInterest.KeyDown, RdInvoiceAmt.KeyDown, RdOther.KeyDown, RdPartly.KeyDown, RdPending.KeyDown, RdRate.KeyDown, RdValue.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    ''' <summary>The due date is the invoice date plus the party's credit days.</summary>
    Private Sub DtDATE_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles DtDATE.Leave, TxtNDays.Leave
        If DtDATE.IsBlankDate("", False) Then Exit Sub
        Try
            DtDue.Text = DateTime.ParseExact(DtDATE.Text, "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture).AddDays(TxtNDays.Value).ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
        Catch
        End Try
    End Sub

    Private Sub TxtBILL_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtBILL.Leave
        TxtBILL.Text = TxtBILL.Text.Trim
    End Sub

    Private Sub TxtCGSTNo_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtCGSTNo.Leave, TxtJWGSTNo.Leave, TxtOWDetail.Leave
        CType(sender, Control).Text = CType(sender, Control).Text.Trim.ToUpper
    End Sub

    Private Sub DGrdLst_CellEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DGrdLst.CellEnter
        rowid = e.RowIndex : colid = e.ColumnIndex
    End Sub

    ''' <summary>A click on the mark column's box keeps the tick it set or cleared, for printing.</summary>
    Private Sub DGrdLst_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DGrdLst.CellContentClick
        If e.ColumnIndex = DgMARK.Index Then DGrdLst.EndEdit()
    End Sub

    Private Sub DgGoods_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DgGoods.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True : GoodsSelection(sender, e)
        ElseIf e.KeyCode = Keys.Escape Then
            e.Handled = True : btnGoodsBack_Click(sender, e)
        End If
    End Sub

    Private Sub DgGoodsDet_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DgGoodsDet.KeyDown
        If GGridEnt Or DgGoodsDet.RowCount = 0 Then Exit Sub
        If e.KeyCode = Keys.Enter And BtnGMod.Enabled Then
            e.Handled = True : btnGMod_Click(sender, e)
        ElseIf e.KeyCode = Keys.Delete And BtnGRem.Enabled Then
            e.Handled = True : btnGRem_Click(sender, e)
        End If
    End Sub

    Private Sub DgGoodsDet_CellEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DgGoodsDet.CellEnter
        Growid = e.RowIndex : Gcolid = e.ColumnIndex
    End Sub

    ''' <summary>In grid entry a changed quantity, rate or discount works out the line again.</summary>
    Private Sub DgGoodsDet_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DgGoodsDet.CellEndEdit
        If Not GGridEnt Then Exit Sub
        Dim R As DataGridViewRow = DgGoodsDet.Rows(e.RowIndex)
        Dim Qty As Double = Val("" & R.Cells(DgQTY.Name).Value), Rate As Double = Val("" & R.Cells(DgRATEWOTAX.Name).Value)
        Dim Gross As Double = Math.Round(Qty * Rate, 2)
        If Val("" & R.Cells(DgGDisc.Name).Value) <> 0 Then R.Cells(DgDISCAMT.Name).Value = Math.Round(Gross * Val("" & R.Cells(DgGDisc.Name).Value) / 100, 2)
        Dim Taxable As Double = Gross - Val("" & R.Cells(DgDISCAMT.Name).Value)
        Dim GRate As Double = Val("" & R.Cells(DgGstRate.Name).Value)
        Dim IRt As Double = IIf(CboBTYPE.SelectedIndex = 2, GRate, 0), CRt As Double = IIf(CboBTYPE.SelectedIndex = 2, 0, GRate / 2)
        Dim I As Double = Math.Round(Taxable * IRt / 100, 2), C As Double = Math.Round(Taxable * CRt / 100, 2)
        Dim Ce As Double = Math.Round(Taxable * Val("" & R.Cells(DgGCessRt.Name).Value) / 100, 2)
        R.Cells(DgGTOT1.Name).Value = Gross : R.Cells(DgGTAXABLE.Name).Value = Taxable : R.Cells(DgGROSSWOTAX.Name).Value = Taxable
        R.Cells(DgRATE.Name).Value = Rate : R.Cells(DgGTOTWOTAX.Name).Value = Gross : R.Cells(DgTAXES1.Name).Value = 2
        R.Cells(DgIGSTRT.Name).Value = IRt : R.Cells(DgCGSTRT.Name).Value = CRt : R.Cells(DgSGSTRT.Name).Value = CRt
        R.Cells(DgIGST.Name).Value = I : R.Cells(DgCGST.Name).Value = C : R.Cells(DgSGST.Name).Value = C : R.Cells(DgGCess.Name).Value = Ce
        R.Cells(DgAMTWITHTAX1.Name).Value = Taxable + I + C + C + Ce
        CalcTotBillAmt()
        DisableCtrlG()
    End Sub

    Private Sub DgIPaid_CellEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DgIPaid.CellEnter
        IProwid = e.RowIndex : IPcolid = e.ColumnIndex
    End Sub

    Private Sub DgIPaid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DgIPaid.KeyDown
        If e.KeyCode = Keys.Enter And DgIPaid.RowCount > 0 And BtnClrMod.Enabled Then e.Handled = True : BtnClrMod_Click(sender, e)
    End Sub

    Private Sub LblQStock_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles LblQStock.MouseHover
        LblClStock.Text = "Stock : " & Val("" & GetValue(structY.Con, "SELECT CURBALQTY FROM GSUBGOODS WHERE SRNO = " & GoodsID, False))
        LblClStock.Visible = True
    End Sub

    Private Sub LblQStock_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles LblQStock.MouseLeave
        LblClStock.Visible = False
    End Sub

    Private Sub RdAAllParty_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RdAAllParty.CheckedChanged, RdASelParty.CheckedChanged
        TxtAParty.Enabled = RdASelParty.Checked
        If RdAAllParty.Checked Then TxtAParty.Text = ""
        If IsFillGrid Then FillGrid(Val(CboCurYear.Text))
    End Sub

    Private Sub AnalysisFilter_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles TxtAParty.TextChanged, CboAMonth.SelectedIndexChanged, CboClrSt.SelectedIndexChanged
        If IsFillGrid Then FillGrid(Val(CboCurYear.Text))
    End Sub

    Private Sub RdBank_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RdBank.CheckedChanged, RdCash.CheckedChanged
        CboBank.Enabled = RdBank.Checked
        TxtClrBank.Enabled = RdBank.Checked
    End Sub

    Private Sub CboBank_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CboBank.SelectedIndexChanged
        TxtClrBank.Text = IIf(CboBank.SelectedIndex > 0, CboBank.Text, "")
    End Sub

    Private Sub CboJWNature_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CboJWNature.SelectedIndexChanged
        CboJWState.Enabled = CboJWNature.SelectedIndex > 0
    End Sub

    Private Sub BtnQDet_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnQDet.Click
        PnlGoodEntry.Enabled = False
        PnlQtyDed.Visible = True
        PnlQtyDed.BringToFront()
        TxtQty1.Focus()
    End Sub

    Private Sub BtnDCDet_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnDCDet.Click
        If PartyID <= 0 Then
            MsgBox("PLEASE SELECT PARTY FROM THE LIST !", MsgBoxStyle.Information) : TxtPartyNm.Focus() : Exit Sub
        End If
        FillDCDetail()
        PnlEntry.Enabled = False
        PnlDCDet.Visible = True
        PnlDCDet.BringToFront()
        DgDCDet.Focus()
    End Sub

    ''' <summary>Lists the purchase invoices whose goods can be copied into this invoice.</summary>
    Private Sub BtnCopyPurcRec_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCopyPurcRec.Click
        DgGPurcInv.Rows.Clear()
        Dim Cmd As New OleDbCommand("SELECT * FROM GPURCH WHERE ENTFLAG = 1 ORDER BY [DATE], BILL", structY.Con)
        Dim Dr As OleDbDataReader = Cmd.ExecuteReader
        While Dr.Read
            DgGPurcInv.Rows.Add(1)
            Dim R As DataGridViewRow = DgGPurcInv.Rows(DgGPurcInv.RowCount - 1)
            R.Cells(DgGPInvNo.Name).Value = Dr("BILL") : R.Cells(DgGPInvDate.Name).Value = DtDATE.SetDateInShowFormat(Dr("DATE").ToString, True)
            R.Cells(DgGPGrossAmt.Name).Value = Dr("GROSSAMT") : R.Cells(DgGPDisc.Name).Value = Dr("DISCAMT") : R.Cells(DgGPTaxable.Name).Value = Dr("AMTAFTDISC")
            R.Cells(DgGPCGST.Name).Value = Dr("CGST") : R.Cells(DgGPSGST.Name).Value = Dr("SGST") : R.Cells(DgGPIGST.Name).Value = Dr("IGST") : R.Cells(DgGPCESS.Name).Value = Dr("CESS")
            R.Cells(DgGPAMOUNT.Name).Value = Dr("AMOUNT") : R.Cells(DgGPRemark.Name).Value = Dr("PARTYNM") : R.Cells(DgGPSrno.Name).Value = Dr("SRNO")
        End While
        DisposeCmd(Cmd, Dr, Nothing)
        PnlEntry.Enabled = False
        PnlGPurcInv.Visible = True
        PnlGPurcInv.BringToFront()
        DgGPurcInv.Focus()
    End Sub

    Private Sub btnGoodsNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGoodsNew.Click
        btnAddGoods_Click(sender, e)
    End Sub

    Private Sub btnGoodsModify_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGoodsModify.Click
        If IsNothing(DgGoods.CurrentRow) Then Exit Sub
        GGoods.CloseMe = False
        GGoods.InvFlag = True
        GGoods.GoodsId = Val("" & DgGoods.CurrentRow.Cells(DgHGSrNo.Name).Value)
        GGoods.Show()
    End Sub

    ''' <summary>Checks every listed invoice's goods, taxes and parties (the verify button of the list).</summary>
    Private Sub btnGDVerify_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGDVerify.Click
        btnVerify_Click(sender, e)
    End Sub

    ''' <summary>Add/less lines marked for GST take the highest GST rate of the bill's goods.</summary>
    Private Sub chkGSTMax_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkGSTMax.CheckedChanged
        Dim MaxRt As Double = 0
        For r As Integer = 0 To DgGoodsDet.RowCount - 1
            MaxRt = Math.Max(MaxRt, Val("" & DgGoodsDet.Item(DgGstRate.Name, r).Value))
        Next
        LblMaxGSTRt.Text = "Maximum GST Rate @ " & MaxRt & " %"
        For Each L As Object() In AddLessLines()
            Dim Ac As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox = L(0)
            Dim Rt As mySWTOOL.melraRel.myTextbox1.MyTextbox = L(1)
            If Ac.Text.Trim = "" Then Continue For
            If chkGSTMax.Checked Then
                If Ac.HelpValues(1) = "Y" Then Rt.Text = MaxRt
                Rt.Enabled = False
            Else
                Rt.Enabled = True
            End If
        Next
        CalcTotBillAmt()
    End Sub
    ''' <summary>A changed invoice discount (rate or amount) is spread over the saved goods lines again.</summary>
    Private Sub TxtDiscR_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtDiscR.Leave, TxtDiscAmtI.Leave
        If sender Is TxtDiscAmtI Then TxtDiscR.Text = 0
        If PSTabID > 0 And DgGoodsDet.RowCount > 0 Then UpdtInvDiscountInGdetail(True)
        CalcTotBillAmt()
    End Sub
#End Region

End Class
End Namespace
