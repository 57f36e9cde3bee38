Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' The e-invoice screen's list of saved invoices (tax invoices and debit notes in GSALE, credit notes
''' in GPURCH), its filters, the marking of invoices, the JSON files for the IRP (eInvoiceJson) and the
''' IRN / cancel details kept with each invoice.
''' </summary>
Partial Public Class eInvoice
    Inherits System.Windows.Forms.Form

    Private Sub eInvoice_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetFrmLocation(Me)
        FillGridFlag = False
        For Each xCbo As ComboBox In New ComboBox() {CboMonth, CboFBType, CboFInvType, CboFExFormat, cboFSelected, cboFUploaded}
            If xCbo.Items.Count > 0 Then xCbo.SelectedIndex = 0
        Next
        CboFPState.Items.Clear() : CboFPState.Items.Add("All")
        For Each xState As String In StateArr
            If xState & "" <> "" Then CboFPState.Items.Add(xState)
        Next
        CboFPState.SelectedIndex = 0
        RdAAllParty.Checked = True
        PartyCondStr = ""
        FillGridFlag = True
        FillGrid(IIf(CallFrmFlag = -100, E_DEBITNOTE, IIf(CallFrmFlag = -1000, E_CREDITNOTE, E_TAXINVOICE)))
    End Sub

    Private ReadOnly Property CurTable As String
        Get
            Return IIf(OptFlag = E_CREDITNOTE, "GPURCH", "GSALE")
        End Get
    End Property

    ''' <summary>Lists the invoices of one kind with the filters chosen under the list.</summary>
    Private Sub FillGrid(ByVal xOptFlag As Integer)
        OptFlag = xOptFlag
        LblTitle.Text = "E-INVOICE : " & IIf(OptFlag = E_CREDITNOTE, "CREDIT NOTE", IIf(OptFlag = E_DEBITNOTE, "DEBIT NOTE", "TAX INVOICE"))
        Dim CondStr As String = " WHERE ENTFLAG=" & IIf(OptFlag = E_TAXINVOICE, 1, 2)
        Dim xParams As New List(Of Object)
        If CboMonth.SelectedIndex > 0 And CboMonth.SelectedIndex < 13 Then
            CondStr &= " AND CMONTH=" & CboMonth.SelectedIndex + IIf(CboMonth.SelectedIndex > 9, -9, 3)
        ElseIf CboMonth.SelectedIndex >= 13 And CboMonth.SelectedIndex <= 16 Then
            Dim xM As Integer = (CboMonth.SelectedIndex - 13) * 3 + 4 : If xM > 12 Then xM -= 12
            CondStr &= " AND CMONTH IN (" & xM & "," & xM + 1 & "," & xM + 2 & ")"
        ElseIf CboMonth.Text = "Date Range" Then
            CondStr &= " AND [DATE]>=? AND [DATE]<=?" : xParams.Add(DtFrom.SetDateInSaveFormat) : xParams.Add(DtTo.SetDateInSaveFormat)
        ElseIf CboMonth.Text = "Today" Then
            CondStr &= " AND [DATE]=?" : xParams.Add(Format(Now.Date, "yyyyMMdd"))
        End If
        If CboFBType.SelectedIndex > 0 Then CondStr &= " AND BTYPE=" & CboFBType.SelectedIndex
        If CboFInvType.SelectedIndex > 0 Then CondStr &= " AND INVCTYPE=" & CboFInvType.SelectedIndex
        If CboFExFormat.SelectedIndex > 0 Then CondStr &= " AND EXFORMAT=?" : xParams.Add(CboFExFormat.Text)
        If CboFPState.SelectedIndex > 0 Then CondStr &= " AND PSTATE=?" : xParams.Add(CboFPState.Text)
        If cboFSelected.SelectedIndex > 0 Then CondStr &= " AND EMARK=" & IIf(cboFSelected.SelectedIndex = 1, "TRUE", "FALSE")
        If cboFUploaded.SelectedIndex > 0 Then CondStr &= IIf(cboFUploaded.SelectedIndex = 1, " AND IRN<>''", " AND (IRN='' OR IRN IS NULL)")
        If PartyCondStr <> "" Then CondStr &= " AND PARTY IN (" & PartyCondStr & ")"
        FillGridFlag = False
        DGrdLst.AutoGenerateColumns = False
        Dim xList As New DataTable
        Try
            Dim Cmd As New OleDbCommand("SELECT * FROM " & CurTable & CondStr & " ORDER BY [DATE],SRNO", structY.Con)
            For Each xVal As Object In xParams
                Cmd.Parameters.AddWithValue("?", xVal)
            Next
            Call (New OleDbDataAdapter(Cmd)).Fill(xList)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        DGrdLst.DataSource = xList
        Try
            Dim xDt As DataTable = CType(DGrdLst.DataSource, DataTable)
            If Not xDt.Columns.Contains("DDATE") Then xDt.Columns.Add("DDATE", GetType(String))
            If Not xDt.Columns.Contains("Uploaded") Then xDt.Columns.Add("Uploaded", GetType(String))
            For Each xRow As DataRow In xDt.Rows
                xRow("DDATE") = SetDateInShowFormat(xRow("DATE").ToString)
                If xRow("Uploaded").ToString = "" Then xRow("Uploaded") = IIf(xRow("IRN").ToString.Trim <> "", "Y", "N")
            Next
        Catch
        End Try
        lblCnt.Text = DGrdLst.RowCount
        FillGridFlag = True
        SetRowColor()
    End Sub

    ''' <summary>Invoices with an IRN are green, cancelled ones red.</summary>
    Private Sub SetRowColor()
        For Each xRow As DataGridViewRow In DGrdLst.Rows
            If xRow.Cells(DgCan.Name).Value & "" = "Y" Then
                xRow.DefaultCellStyle.ForeColor = Color.Red
            ElseIf xRow.Cells(DgIRN.Name).Value & "" <> "" Then
                xRow.DefaultCellStyle.ForeColor = Color.DarkGreen
            End If
        Next
    End Sub

    Private Sub Filter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboMonth.SelectedIndexChanged, CboFBType.SelectedIndexChanged, CboFInvType.SelectedIndexChanged, CboFExFormat.SelectedIndexChanged, CboFPState.SelectedIndexChanged, cboFSelected.SelectedIndexChanged, cboFUploaded.SelectedIndexChanged
        DtFrom.Visible = (CboMonth.Text = "Date Range") : DtTo.Visible = DtFrom.Visible : LblTODate.Visible = DtFrom.Visible
        If FillGridFlag Then FillGrid(OptFlag)
    End Sub

    Private Sub btnProceed_Click(sender As Object, e As EventArgs) Handles btnProceed.Click
        FillGrid(OptFlag)
        DGrdLst.Focus()
    End Sub

    Private Sub BtnTaxInv_Click(sender As Object, e As EventArgs) Handles BtnTaxInv.Click
        FillGrid(E_TAXINVOICE)
    End Sub

    Private Sub BtnDbNote_Click(sender As Object, e As EventArgs) Handles BtnDbNote.Click
        FillGrid(E_DEBITNOTE)
    End Sub

    Private Sub BtnCrNote_Click(sender As Object, e As EventArgs) Handles BtnCrNote.Click
        FillGrid(E_CREDITNOTE)
    End Sub

    ''' <summary>Stores the marks of the listed invoices (EMARK), which the JSON files are made from.</summary>
    Private Sub SaveMarks()
        DGrdLst.EndEdit()
        For Each xRow As DataGridViewRow In DGrdLst.Rows
            Dim Cmd As New OleDbCommand("UPDATE " & CurTable & " SET EMARK = ? WHERE SRNO = ?", structY.Con)
            Cmd.Parameters.AddWithValue("?", CBool(IIf(IsDBNull(xRow.Cells(DgEMARK.Name).Value) OrElse IsNothing(xRow.Cells(DgEMARK.Name).Value), False, xRow.Cells(DgEMARK.Name).Value)))
            Cmd.Parameters.AddWithValue("?", Val(xRow.Cells(DgSRNO.Name).Value & ""))
            Cmd.ExecuteNonQuery() : Cmd.Dispose()
        Next
    End Sub

    Private Sub chkAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkAll.CheckedChanged
        For Each xRow As DataGridViewRow In DGrdLst.Rows
            xRow.Cells(DgEMARK.Name).Value = chkAll.Checked
        Next
    End Sub

    ''' <summary>Writes the e-invoice JSON of the marked invoices that have no IRN yet.</summary>
    Private Sub BtneInvoice_Click(sender As Object, e As EventArgs) Handles BtneInvoice.Click
        SaveMarks()
        Dim xFile As String = eInvJSONFileNew("", False, -1, OptFlag)
        If My.Computer.FileSystem.FileExists(xFile) AndAlso My.Computer.FileSystem.GetFileInfo(xFile).Length > 1 Then
            MsgBox("e-Invoice JSON file created :" & vbCrLf & xFile, MsgBoxStyle.Information)
        Else
            MsgBox("No invoice selected for e-Invoice !", MsgBoxStyle.Information)
        End If
        FillGrid(OptFlag)
    End Sub

    ''' <summary>Writes the cancel JSON of the marked invoices that carry cancel details.</summary>
    Private Sub BtneInvoiceCan_Click(sender As Object, e As EventArgs) Handles BtneInvoiceCan.Click
        SaveMarks()
        Dim xFile As String = eInvCancelJSONFileNew("CNCLFLG='Y'", False)
        If xFile <> "" Then MsgBox("e-Invoice cancel JSON file created :" & vbCrLf & xFile, MsgBoxStyle.Information)
        FillGrid(OptFlag)
    End Sub

    Private Function CurSrNo() As Integer
        If IsNothing(DGrdLst.CurrentRow) Then Return 0
        Return Val(DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value & "")
    End Function

    Private Sub BtnIRNDet_Click(sender As Object, e As EventArgs) Handles BtnIRNDet.Click
        If CurSrNo() = 0 Then Exit Sub
        TxtIRN.Text = DGrdLst.CurrentRow.Cells(DgIRN.Name).Value & ""
        TxtAckNo.Text = DGrdLst.CurrentRow.Cells(DgACKNO.Name).Value & ""
        TxtIRNDate.Text = DGrdLst.CurrentRow.Cells(DgIRNDATE.Name).Value & ""
        TxtSIGNQRCD.Text = DGrdLst.CurrentRow.Cells(DgSIGNQRCD.Name).Value & ""
        Pnlgrid.Enabled = False
        PnlIRNDet.Visible = True : PnlIRNDet.BringToFront()
        TxtIRN.Focus()
    End Sub

    Private Sub BtnIRNDetSave_Click(sender As Object, e As EventArgs) Handles BtnIRNDetSave.Click
        Dim itemdetail(12) As String
        itemdetail(1) = TxtIRN.Text.Trim : itemdetail(2) = TxtSIGNQRCD.Text.Trim : itemdetail(4) = DGrdLst.CurrentRow.Cells("EWBSTR").Value & ""
        itemdetail(9) = TxtAckNo.Text.Trim : itemdetail(10) = TxtIRNDate.Text.Trim
        Save_eInvoice_Data(itemdetail, CurTable, CurSrNo())
        BtnIRNDetBack_Click(sender, e)
        FillGrid(OptFlag)
    End Sub

    Private Sub BtnIRNDetBack_Click(sender As Object, e As EventArgs) Handles BtnIRNDetBack.Click
        PnlIRNDet.Visible = False
        Pnlgrid.Enabled = True
        DGrdLst.Focus()
    End Sub

    Private Sub BtnCancelInvDet_Click(sender As Object, e As EventArgs) Handles BtnCancelInvDet.Click
        If CurSrNo() = 0 Then Exit Sub
        If DGrdLst.CurrentRow.Cells(DgIRN.Name).Value & "" = "" Then
            MsgBox("IRN is not generated for this invoice !", MsgBoxStyle.Information) : Exit Sub
        End If
        CboCanRsn.Text = DGrdLst.CurrentRow.Cells(DgCANRsn.Name).Value & ""
        If CboCanRsn.Text = "" Then CboCanRsn.SelectedIndex = 0
        TxtCanRem.Text = DGrdLst.CurrentRow.Cells(DgCANREM.Name).Value & ""
        txtCANdate.Text = DGrdLst.CurrentRow.Cells(DgCANDate.Name).Value & ""
        If txtCANdate.Text = "" Then txtCANdate.Text = GetDateInEntryFormat(Now.Date, True)
        Pnlgrid.Enabled = False
        PnlCancelInv.Visible = True : PnlCancelInv.BringToFront()
        CboCanRsn.Focus()
    End Sub

    Private Sub BtnCancelInvSave_Click(sender As Object, e As EventArgs) Handles BtnCancelInvSave.Click
        Dim Cmd As New OleDbCommand("UPDATE " & CurTable & " SET CNCLFLG = 'Y', CANDATE = ?, CANRSN = ?, CANREM = ?, EMARK = TRUE WHERE SRNO = ?", structY.Con)
        Cmd.Parameters.AddWithValue("?", txtCANdate.Text.Trim)
        Cmd.Parameters.AddWithValue("?", CboCanRsn.Text)
        Cmd.Parameters.AddWithValue("?", TxtCanRem.Text.Trim)
        Cmd.Parameters.AddWithValue("?", CurSrNo())
        Cmd.ExecuteNonQuery() : Cmd.Dispose()
        BtnCancelInvBack_Click(sender, e)
        FillGrid(OptFlag)
    End Sub

    Private Sub BtnCancelInvBack_Click(sender As Object, e As EventArgs) Handles BtnCancelInvBack.Click
        PnlCancelInv.Visible = False
        Pnlgrid.Enabled = True
        DGrdLst.Focus()
    End Sub

    Private Sub CboCanRsn_KeyDown(sender As Object, e As KeyEventArgs) Handles CboCanRsn.KeyDown
        If e.KeyCode = Keys.Enter Then TxtCanRem.Focus()
    End Sub

    ''' <summary>Marks the marked invoices as uploaded (their IRN came by another way) or clears that.</summary>
    Private Sub SetUploaded(ByVal xFlag As String)
        DGrdLst.EndEdit()
        For Each xRow As DataGridViewRow In DGrdLst.Rows
            If CBool(IIf(IsDBNull(xRow.Cells(DgEMARK.Name).Value) OrElse IsNothing(xRow.Cells(DgEMARK.Name).Value), False, xRow.Cells(DgEMARK.Name).Value)) Then
                Dim Cmd As New OleDbCommand("UPDATE " & CurTable & " SET UPLOADED = ? WHERE SRNO = ?", structY.Con)
                Cmd.Parameters.AddWithValue("?", xFlag)
                Cmd.Parameters.AddWithValue("?", Val(xRow.Cells(DgSRNO.Name).Value & ""))
                Cmd.ExecuteNonQuery() : Cmd.Dispose()
            End If
        Next
        FillGrid(OptFlag)
    End Sub

    Private Sub BtnSetUploaded_Click(sender As Object, e As EventArgs) Handles BtnSetUploaded.Click
        SetUploaded("Y")
    End Sub

    Private Sub BtnResetUploaded_Click(sender As Object, e As EventArgs) Handles BtnResetUploaded.Click
        SetUploaded("N")
    End Sub

    Private Sub BtnImport_Click(sender As Object, e As EventArgs) Handles BtnImport.Click
        Pnlgrid.Enabled = False
        PnlImport.Visible = True : PnlImport.BringToFront()
        TxtImpPath.Focus()
    End Sub

    Private Sub BtnBrowsePrint_Click(sender As Object, e As EventArgs) Handles BtnBrowsePrint.Click
        Dim xDlg As New OpenFileDialog
        xDlg.InitialDirectory = REPORTPATH
        xDlg.Filter = "PDF (*.pdf)|*.pdf|(*.*)|*.*"
        If xDlg.ShowDialog = Windows.Forms.DialogResult.OK Then TxtPrintFileName.Text = My.Computer.FileSystem.GetFileInfo(xDlg.FileName).Name
    End Sub

    Private Sub btnPrintInvoice_Click(sender As Object, e As EventArgs) Handles btnPrintInvoice.Click
        BtnPrint_Click(sender, e)
    End Sub

    ''' <summary>Party filter: the marked parties of the list that btnAParty opens.</summary>
    Private Sub btnAParty_Click(sender As Object, e As EventArgs) Handles btnAParty.Click
        FillGridData(structY.Con, "SELECT * FROM BALANCE WHERE TYPE IN (" & IIf(OptFlag = E_CREDITNOTE, T_SUPPLIER, T_CUSTOMER) & ") ORDER BY PARTYNM", DgPartyH)
        Pnlgrid.Enabled = False
        PnlParty.Visible = True : PnlParty.BringToFront()
        DgPartyH.Focus()
    End Sub

    Private Sub btnAll_Click(sender As Object, e As EventArgs) Handles btnAll.Click
        For Each xRow As DataGridViewRow In DgPartyH.Rows
            xRow.Cells(DgPMark.Name).Value = True
        Next
    End Sub

    Private Sub BtnFilter_Click(sender As Object, e As EventArgs) Handles BtnFilter.Click
        DgPartyH.EndEdit()
        Dim xIds As New List(Of String), xNames As New List(Of String)
        For Each xRow As DataGridViewRow In DgPartyH.Rows
            If xRow.Cells(DgPMark.Name).Value = True Then xIds.Add(Val(xRow.Cells(DgPSrNo.Name).Value & "")) : xNames.Add(xRow.Cells(DgPName.Name).Value & "")
        Next
        PartyCondStr = String.Join(",", xIds)
        TxtAParty.Text = String.Join(", ", xNames)
        BtnPartyBack_Click(sender, e)
        FillGrid(OptFlag)
    End Sub

    Private Sub BtnPartyBack_Click(sender As Object, e As EventArgs) Handles BtnPartyBack.Click
        PnlParty.Visible = False
        Pnlgrid.Enabled = True
        DGrdLst.Focus()
    End Sub

    Private Sub DgPartyH_KeyDown(sender As Object, e As KeyEventArgs) Handles DgPartyH.KeyDown
        If DgPartyH.RowCount = 0 Then Exit Sub
        If e.KeyCode = Keys.Space Then
            DgPartyH.CurrentRow.Cells(DgPMark.Name).Value = Not (DgPartyH.CurrentRow.Cells(DgPMark.Name).Value = True)
        ElseIf e.KeyCode = Keys.Enter Then
            e.Handled = True
            BtnFilter_Click(sender, e)
        ElseIf e.KeyCode = Keys.Escape Then
            BtnPartyBack_Click(sender, e)
        End If
    End Sub

    Private Sub RdASelParty_CheckedChanged(sender As Object, e As EventArgs) Handles RdASelParty.CheckedChanged
        TxtAParty.Enabled = RdASelParty.Checked : btnAParty.Enabled = RdASelParty.Checked
        If Not RdASelParty.Checked And PartyCondStr <> "" Then
            PartyCondStr = "" : TxtAParty.Text = ""
            FillGrid(OptFlag)
        End If
    End Sub

    Private Sub TxtAParty_GotFocus(sender As Object, e As EventArgs) Handles TxtAParty.GotFocus
        TxtAParty.SelectAll()
    End Sub

    Private Sub TxtAParty_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtAParty.KeyDown
        If e.KeyCode = Keys.F1 Or e.KeyCode = Keys.Enter Then btnAParty_Click(sender, e)
    End Sub

    Private Sub DGrdLst_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DGrdLst.CellEnter
        ClearSearchTB(e, TxtSearch)
    End Sub

    ''' <summary>QR code (the signed QR text) and bar code (the IRN) of the current invoice.</summary>
    Private Sub lblQrCode_Click(sender As Object, e As EventArgs) Handles lblQrCode.Click, lblBARCode.Click
        If CurSrNo() = 0 Then Exit Sub
        Dim xQR As String = DGrdLst.CurrentRow.Cells(DgSIGNQRCD.Name).Value & ""
        Dim xIRN As String = DGrdLst.CurrentRow.Cells(DgIRN.Name).Value & ""
        If xQR = "" And xIRN = "" Then
            MsgBox("IRN is not generated for this invoice !", MsgBoxStyle.Information) : Exit Sub
        End If
        If xQR <> "" Then PictureBox1.Image?.Dispose() : PictureBox1.Image = GetQRCode(xQR)
        If xIRN <> "" Then PictureBox2.Image?.Dispose() : PictureBox2.Image = GetBARCode(xIRN)
        Pnlgrid.Enabled = False
        pnlQRCode.Visible = True : pnlQRCode.BringToFront()
    End Sub

    Private Sub btnQrCodeExit_Click(sender As Object, e As EventArgs) Handles btnQrCodeExit.Click
        pnlQRCode.Visible = False
        Pnlgrid.Enabled = True
        DGrdLst.Focus()
    End Sub

    Private Sub btnQuickIRNInfo_Click(sender As Object, e As EventArgs) Handles btnQuickIRNInfo.Click
        If CurSrNo() = 0 Then Exit Sub
        MsgBox("BILL : " & DGrdLst.CurrentRow.Cells(DgBILL.Name).Value & vbCrLf & "IRN : " & DGrdLst.CurrentRow.Cells(DgIRN.Name).Value & vbCrLf &
               "ACK NO : " & DGrdLst.CurrentRow.Cells(DgACKNO.Name).Value & vbCrLf & "ACK DATE : " & DGrdLst.CurrentRow.Cells(DgIRNDATE.Name).Value, MsgBoxStyle.Information, "IRN DETAIL")
    End Sub

    Private Sub btnShowColor_Click(sender As Object, e As EventArgs) Handles btnShowColor.Click
        MsgBox("GREEN : IRN generated" & vbCrLf & "RED : e-Invoice cancelled" & vbCrLf & "BLACK : IRN not generated", MsgBoxStyle.Information, "COLOUR")
    End Sub

    ''' <summary>
    ''' Direct generation / cancel: the JSON goes to the IRP through the portal address set for this
    ''' machine (eInvPortal.txt beside the program); the answer file is read back like an imported one.
    ''' </summary>
    Private Sub btnDirecteInvoice_Click(sender As Object, e As EventArgs) Handles btnDirecteInvoice.Click
        SaveMarks()
        PostToIRP(eInvJSONFileNew("", False, -1, OptFlag), "generate", sender, e)
    End Sub

    Private Sub btnDirectCancel_Click(sender As Object, e As EventArgs) Handles btnDirectCancel.Click
        SaveMarks()
        PostToIRP(eInvCancelJSONFileNew("CNCLFLG='Y'", False), "cancel", sender, e)
    End Sub

    Private Sub PostToIRP(ByVal xJsonFile As String, ByVal xService As String, sender As Object, e As EventArgs)
        Dim xUrlFile As String = Application.StartupPath & "\eInvPortal.txt"
        If Not My.Computer.FileSystem.FileExists(xUrlFile) Then
            MsgBox("e-Invoice portal address is not set (eInvPortal.txt) !", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        Try
            Dim xUrl As String = My.Computer.FileSystem.ReadAllText(xUrlFile).Trim.TrimEnd("/"c) & "/" & xService & "?gstin=" & CompArr(CGSTNO)
            Dim xAnswer As String = REPORTPATH & "\" & Mid(CurrYear.ToString, 3, 2) & "_" & CompanyID & "_IRP_" & xService & ".json"
            Using xClient As New Net.WebClient
                My.Computer.FileSystem.WriteAllBytes(xAnswer, xClient.UploadData(xUrl, "POST", My.Computer.FileSystem.ReadAllBytes(xJsonFile)), False)
            End Using
            RdJson.Checked = True
            TxtImpPath.Text = xAnswer
            BtnImportM_Click(sender, e)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "e-Invoice portal")
        End Try
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        If PnlImport.Visible Then
            BtnImportBack_Click(sender, e)
        ElseIf PnlPrint.Visible Then
            BtnPrintBack_Click(sender, e)
        ElseIf PnlIRNDet.Visible Then
            BtnIRNDetBack_Click(sender, e)
        ElseIf PnlCancelInv.Visible Then
            BtnCancelInvBack_Click(sender, e)
        ElseIf PnlParty.Visible Then
            BtnPartyBack_Click(sender, e)
        ElseIf pnlQRCode.Visible Then
            btnQrCodeExit_Click(sender, e)
        Else
            Me.Close()
            MDISAcc.ToolStrip2.Visible = True
        End If
    End Sub
End Class
End Namespace
