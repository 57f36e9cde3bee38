Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' The members of GExpenditure (GST expenditure and capital expenditure entries) that its other
''' pieces call and no file holds: the list, new / modify / remove, the entry check and the
''' reversal of a saved entry's postings.
''' </summary>
Partial Public Class GExpenditure
    Inherits System.Windows.Forms.Form

    Private Sub GExpenditure_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Me.Hide()
            SetFrmLocation(Me)
            If OptFlag = 0 Then OptFlag = OPTEXPENDITURE
            LblTitle.Text = IIf(OptFlag = OPTCAPITALEXPENDITURE, "GST CAPITAL EXPENDITURE", "GST EXPENDITURE")
            MDISAcc.tStripNeMo.Text = LblTitle.Text
            cmdstr = "SELECT * FROM GEXPENDITURE WHERE OPTFLAG = " & OptFlag
            AMonthCondStr = "" : APartyCondStr = "" : AExpCondStr = ""
            Pnlgrid.DbSourceFile = YEARPATH & "\ACCYEAR.MDB"
            SetHelpPaths(Me)
            Try
                StructNPAY.Con = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.eSUPPORTPATH & "\TSECTION.mdb;Jet OLEDB:Database Password=" & RegTool.MstrPswd & ";")
                StructNPAY.Con.Open()
                FillList(StructNPAY.Con, "SELECT DISTINCT SECNAME FROM NPAY WHERE TTYPE=0 ORDER BY SECNAME", CboTDSSect, False)
            Catch
            End Try
            FormSkin.DGridSkin(DGrdLst)
            FillGrid()
            Me.Show()
            DGrdLst.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub

    Private Sub UpdtDgRow(Optional ByVal i As Integer = 0, Optional ByVal pDr As OleDbDataReader = Nothing)
        Dim Cmd As OleDbCommand = Nothing
        Try
            If IsNothing(pDr) Then
                i = GridRowOf(DGrdLst, DgSRNO.Name, TabId)
                rowid = i
                Cmd = New OleDbCommand("SELECT * FROM GEXPENDITURE WHERE SRNO = " & TabId, structY.Con)
                pDr = Cmd.ExecuteReader
                pDr.Read()
            End If
            If pDr.HasRows Then
                FillDgRowFromRecord(DGrdLst, i, pDr)
                ' The list's tax columns are named after the taxes; the table keeps them as CAMT, SAMT, IAMT, CSAMT.
                For Each F As String() In New String()() {New String() {"CGST", "CAMT"}, New String() {"SGST", "SAMT"}, New String() {"IGST", "IAMT"}, New String() {"CESS", "CSAMT"}}
                    For Each Col As DataGridViewColumn In DGrdLst.Columns
                        If Col.DataPropertyName = F(0) Then DGrdLst.Item(Col.Index, i).Value = pDr(F(1))
                    Next
                Next
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        If Not IsNothing(Cmd) Then
            DisposeCmd(Cmd, pDr, Nothing)
            DisableCtrl()
        End If
    End Sub

    Private Sub BackToGrid()
        TabId = 0
        ModifyFlag = False
        PnlEntry.Visible = False
        PnlEntry.Enabled = True
        Pnlgrid.Enabled = True
        DGrdLst.Focus()
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        ClearText(Me, Nothing)
        TabId = 0 : PartyID = 0 : ExpendID = 0 : ModifyFlag = False
        LblPGstNo.Text = "" : lblPplace.Text = ""
        DtDATE.SetDateInShowFormat(DateTodayStr, False)
        For Each Cb As ComboBox In New ComboBox() {CboBTYPE, CboTAXES1, CboCategory, CboITC, cboExType, cboRndType, CboTaxRndOffVal}
            If Cb.Items.Count > 0 Then Cb.SelectedIndex = 0
        Next
        If colid < 0 Then colid = 0
        rowid = DGrdLst.RowCount
        PnlEntry.Visible = True
        PnlEntry.BringToFront()
        Pnlgrid.Enabled = False
        DtDATE.Focus()
    End Sub

    Private Sub btnMod_Click(sender As Object, e As EventArgs) Handles BtnMod.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        rowid = DGrdLst.CurrentRow.Index
        If Not IsNothing(DGrdLst.CurrentCell) Then colid = DGrdLst.CurrentCell.ColumnIndex
        ClearText(Me, Nothing)
        ModifyFlag = True
        ShowRecord()
        PnlEntry.Visible = True
        PnlEntry.BringToFront()
        Pnlgrid.Enabled = False
        DtDATE.Focus()
    End Sub

    Private Sub BtnRem_Click(sender As Object, e As EventArgs) Handles BtnRem.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        If MsgBox("Do you Really Wish to Remove this Record ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Delete Confirmation") <> MsgBoxResult.Yes Then Exit Sub
        If MsgBox("A R E   Y O U   S U R E ? ", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Delete Confirmation") <> MsgBoxResult.Yes Then Exit Sub
        TabId = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
        ExReverseEff()
        Dim CLink As Integer = Val("" & GetValue(structY.Con, "SELECT CLINK FROM GEXPENDITURE WHERE SRNO = " & TabId, False))
        If CLink > 0 Then DBQuery(structY.Con, "DELETE FROM CBook WHERE SRNO = " & CLink, False, True, "")
        DBQuery(structY.Con, "DELETE FROM GEXPENDITURE WHERE SRNO = " & TabId, True, True, "")
        DGrdLst.Rows.RemoveAt(DGrdLst.CurrentRow.Index)
        TabId = 0
        DisableCtrl()
        DGrdLst.Focus()
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        If PnlEntry.Visible Then BackToGrid() Else Close()
    End Sub

    ''' <summary>Undoes the balances and ledger lines a saved entry posted (its ledger lines of type L_GEXPENDITURE).</summary>
    Private Sub ExReverseEff()
        Try
            Dim Lines As New List(Of Double())
            Dim Cmd As New OleDbCommand("SELECT DBACC, AMOUNT FROM LEDGER WHERE ENTTYPE = " & L_GEXPENDITURE & " AND LINK = " & TabId, structY.Con)
            Dim Dr As OleDbDataReader = Cmd.ExecuteReader
            While Dr.Read
                Lines.Add(New Double() {Val("" & Dr("DBACC")), Val("" & Dr("AMOUNT"))})
            End While
            DisposeCmd(Cmd, Dr, Nothing)
            For Each L As Double() In Lines
                If L(1) >= 0 Then PostEntToBal(L(0), DEBIT, SUBTRACT, L(1)) Else PostEntToBal(L(0), CREDIT, SUBTRACT, -L(1))
            Next
            LedgBackEff(L_GEXPENDITURE, TabId)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "ExReverseEff")
        End Try
    End Sub

    Private Function CheckEntry() As Boolean
        If DtDATE.IsBlankDate("", False) Then
            MsgBox("PLEASE ENTER DOCUMENT DATE !", MsgBoxStyle.Information) : DtDATE.Focus() : Return False
        ElseIf TxtDocNo.Text.Trim = "" Then
            MsgBox("PLEASE GIVE DOCUMENT NO. !", MsgBoxStyle.Information) : TxtDocNo.Focus() : Return False
        ElseIf TxtExpendAc.Text.Trim = "" Then
            MsgBox("PLEASE SELECT EXPENDITURE A/C FROM THE LIST !", MsgBoxStyle.Information) : TxtExpendAc.Focus() : Return False
        ElseIf TxtPartyNm.Text.Trim = "" Then
            MsgBox("PLEASE SELECT PARTY FROM THE LIST !", MsgBoxStyle.Information) : TxtPartyNm.Focus() : Return False
        ElseIf TxtTOTAL.Value <= 0 Then
            MsgBox("INVALID AMOUNT !", MsgBoxStyle.Information) : TxtAMOUNT.Focus() : Return False
        End If
        If Not DateModule.IsValidDate(DtDATE.Text, "01/04/" & CurrYear, "31/03/" & (CurrYear + 1)) Then DtDATE.Focus() : Return False
        ExpendID = Val(TxtExpendAc.HelpValues(TxtExpendAc.HelpValues.Length - 1))
        PartyID = Val(TxtPartyNm.HelpValues(TxtPartyNm.HelpValues.Length - 1))
        PaymentType = IIf(ChkPCash.Checked, "C"c, "B"c)
        Return True
    End Function

    Private Sub ShowRecord()
        Try
            TabId = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
            structY.Cmd = New OleDbCommand("SELECT * FROM GEXPENDITURE WHERE SRNO = " & TabId, structY.Con)
            structY.Dr = structY.Cmd.ExecuteReader
            structY.Dr.Read()
            If structY.Dr.HasRows Then
                Dim D As OleDbDataReader = structY.Dr
                DtDATE.SetDateInShowFormat(D("DOCDATE").ToString, False)
                TxtDocNo.Text = D("DOCNO").ToString
                CboBTYPE.SelectedIndex = Math.Max(0, Val("" & D("BTYPE")) - 1)
                ExpendID = Val("" & D("EXPENDID")) : TxtExpendAc.SetHelpValue(ExpendID)
                PartyID = Val("" & D("PARTY")) : TxtPartyNm.SetHelpValue(PartyID)
                TxtGSTRate.Text = D("GSTRATE") : TxtAMOUNT.Text = D("AMOUNT")
                TxtCGST.Text = D("CAMT") : TxtSGST.Text = D("SAMT") : TxtIGST.Text = D("IAMT") : TxtRCESS.Text = D("CSAMT")
                TxtTOTAL.Text = D("TOTAL") : TxtREMARK1.Text = D("REMARK").ToString
                Try
                    CboCategory.SelectedIndex = Math.Max(0, Val("" & D("CATEGORY")) - 1)
                    CboITC.SelectedIndex = Math.Max(0, Val("" & D("ITCVAL")) - 1)
                    cboExType.SelectedIndex = Val("" & D("EXTYPE"))
                    CboTAXES1.SelectedIndex = Val("" & D("TAXES"))
                    TxtIntrTaxAmt1.Text = D("GROSSWOTAX")
                    CboTaxRndOffVal.SelectedIndex = Val("" & D("TAXRNDTYPE"))
                    cboRndType.SelectedIndex = Val("" & D("RNDTYPE"))
                    TxtRNDOFF.Text = D("RNDOFF")
                    ChkPCash.Checked = Val("" & D("CLINK")) > 0
                    TxtCParty.Text = D("CPARTYNM").ToString : TxtCGSTNo.Text = D("CGSTNO").ToString
                    chkGSTTakenasCredit.Checked = Val("" & D("RCMITC")) = 1
                    TxtTDSRt.Text = D("TRATE") : TxtTDS.Text = D("TAMT") : CboTDSSect.Text = D("TDSSECT").ToString
                    If Val("" & D("TDSAC")) > 0 Then TxtTDSAc.SetHelpValue(Val("" & D("TDSAC")))
                Catch
                End Try
                LblPGstNo.Text = D("PGSTNO").ToString : lblPplace.Text = D("PSTATE").ToString
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        Finally
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        End Try
    End Sub

    Private Sub Ctrl_KeyDown(sender As Object, e As KeyEventArgs) Handles CboBTYPE.KeyDown, CboCategory.KeyDown, CboITC.KeyDown, ChkPCash.KeyDown, cboExType.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub
End Class
End Namespace
