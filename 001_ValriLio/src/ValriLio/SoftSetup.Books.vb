Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' The software setup of the year: the one PARA row that Tool.SetParaSetup reads into SetupArr
''' (voucher numbers, default accounts, units, tax rates, bill layout and texts, invoice options).
''' </summary>
Partial Public Class SoftSetup
    Inherits System.Windows.Forms.Form

    ' The PARA columns that hold numbers (a blank field saves 0 there).
    Private NumericCols As New List(Of String)

    ''' <summary>
    ''' The account lists and their PARA columns (the account's SRNO).
    ''' </summary>
    Private Function AccountBoxes() As Object()()
        Return New Object()() {New Object() {CboAcc1, "ACC1"}, New Object() {CboAcc2, "ACC2"}, New Object() {CboAcc3, "ACC3"}, New Object() {CboAcc4, "ACC4"}, New Object() {CboAcc5, "ACC5"},
            New Object() {cboCash, "CASH"}, New Object() {cboBank, "BANK"}, New Object() {CboSptAc, "SPTAC"}, New Object() {CboSepfAc, "SEPFAC"}, New Object() {CboStdsAc, "STDSAC"},
            New Object() {CboGrProfAc, "GRPNLAC"}, New Object() {CboGrProfAc1, "GRPNLAC1"}, New Object() {CboPLNtProfAc, "NTPNLAC"}, New Object() {CboPnlAcc, "PNLAC"},
            New Object() {CboClStAcc, "BCLSTAC"}, New Object() {CboGrClStAc, "TCLSTAC"}, New Object() {CboImpAc, "IMPAC"}}
    End Function

    ''' <summary>
    ''' The typed fields and their PARA columns.
    ''' </summary>
    Private Function TextBoxes() As Object()()
        Return New Object()() {New Object() {TxtCVNo, "CVNO"}, New Object() {TxtJVNo, "JVNO"}, New Object() {TxtU1, "U1"}, New Object() {TxtU2, "U2"}, New Object() {txtU3, "U3"}, New Object() {txtU4, "U4"},
            New Object() {TxtTt1, "TT1"}, New Object() {TxtTt2, "TT2"}, New Object() {TxtTt3, "TT3"}, New Object() {TxtTt4, "TT4"}, New Object() {TxtTt5, "TT5"}, New Object() {TxtTt6, "TT6"},
            New Object() {TxtTt7, "TT7"}, New Object() {TxtTt8, "TT8"}, New Object() {TxtCh1, "CH1"}, New Object() {TxtCh2, "CH2"}, New Object() {TxtCh3, "CH3"}, New Object() {TxtCh4, "CH4"},
            New Object() {TxtCh5, "CH5"}, New Object() {TxtCh6, "CH6"}, New Object() {TxtCh7, "CH7"}, New Object() {TxtCh8, "CH8"}, New Object() {TxtCh9, "CH9"}, New Object() {TxtCh10, "CH10"},
            New Object() {TxtStYrMnth, "STYRMNTH"}, New Object() {TxtStYrday, "STYRDAY"}, New Object() {TxtBillPad, "BILLPAD"}, New Object() {TxtTotLine, "TOTLINE"},
            New Object() {TxtGapLine, "GAPLINE"}, New Object() {TxtAdjLine, "ADJLINE"}, New Object() {Txttc1, "TC1"}, New Object() {Txttc2, "TC2"}, New Object() {Txttc3, "TC3"},
            New Object() {Txttc4, "TC4"}, New Object() {Txttc5, "TC5"}, New Object() {Txttc6, "TC6"}, New Object() {Txttc7, "TC7"}, New Object() {TxtVATPerc, "VATPERC"},
            New Object() {TxtAVATPERC, "AVATPERC"}, New Object() {TxtCSTPERC, "CSTPERC"}, New Object() {TxtACSTPERC, "ACSTPERC"}, New Object() {TxtPayText, "PAYMNTEXT"},
            New Object() {TxtRecText, "RECPTEXT"}, New Object() {TxtsRate1, "RT1"}, New Object() {TxtsRate2, "RT2"}, New Object() {TxtsRate3, "RT3"}, New Object() {TxtIPath, "IPATH"},
            New Object() {TxtAClBal, "ACLBAL"}, New Object() {txtBillPrefix, "BPREFIX"}, New Object() {txtBillPostFix, "BPOSTFIX"}, New Object() {TxtCrno, "CRNO"}, New Object() {TxtDbno, "DBNO"},
            New Object() {TxtClBal, "CLBAL"}, New Object() {TxtGProf, "GPROF"}, New Object() {TxtNProf, "NPROF"}, New Object() {TxtTrDb, "TDB"}, New Object() {TxtTrCr, "TCR"},
            New Object() {TxtExp, "EXP"}, New Object() {TxtIncm, "INCM"}, New Object() {TxtLiab, "LIAB"}, New Object() {TxtAsset, "ASSET"}}
    End Function

    ''' <summary>
    ''' The Y/N options and their PARA columns.
    ''' </summary>
    Private Function CheckBoxes() As Object()()
        Return New Object()() {New Object() {ChkBillType, "GFLAG"}, New Object() {chkClubInv, "CLUBINV"}, New Object() {ChkManual, "IMANUAL"}, New Object() {chkDelJV, "IDELJV"},
            New Object() {chkNotDec, "NOTDEC"}, New Object() {ChkCustBill, "CUSTINV"}, New Object() {chkPskip, "PSKIP"}}
    End Function

    Private Sub SoftSetup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            SetFrmLocation(Me, -1, -1, -1, True)
            DtToday.Text = Format(DateToday, "dd/MM/yyyy")
            For Each xPair In AccountBoxes()
                FillMultiList(structY.Con, "SELECT PARTYNM,SRNO FROM BALANCE ORDER BY PARTYNM", xPair(0), New Integer() {100, 10}, True)
            Next
            If Val(GetValue(structY.Con, "SELECT COUNT(*) FROM PARA", False)) = 0 Then DBQuery(structY.Con, "INSERT INTO PARA (CVNO,JVNO) VALUES (0,0)", True, True, "")
            Dim xCmd As New OleDbCommand("SELECT * FROM PARA", structY.Con)
            Dim xDr As OleDbDataReader = xCmd.ExecuteReader
            For I As Integer = 0 To xDr.FieldCount - 1
                If xDr.GetFieldType(I) Is GetType(Double) Then NumericCols.Add(UCase(xDr.GetName(I)))
            Next
            If xDr.Read Then
                For Each xPair In AccountBoxes()
                    Dim xCbo As ComboBox = xPair(0), xId As Integer = Val(xDr(xPair(1)) & "")
                    xCbo.SelectedIndex = 0
                    For I As Integer = 1 To xCbo.Items.Count - 1
                        If Val(Mid(xCbo.Items(I).ToString, 103)) = xId Then xCbo.SelectedIndex = I : Exit For
                    Next
                Next
                For Each xPair In TextBoxes()
                    xPair(0).Text = xDr(xPair(1)) & ""
                Next
                For Each xPair In CheckBoxes()
                    xPair(0).Checked = (xDr(xPair(1)) & "" = "Y")
                Next
                RdBPrntS.Checked = (Val(xDr("BPRNT") & "") <> 2) : RdBPrntU.Checked = Not RdBPrntS.Checked
                RdFRepA.Checked = (Val(xDr("FREP") & "") = 1) : RdFRepI.Checked = Not RdFRepA.Checked
                CboInvType.SelectedIndex = Math.Min(CboInvType.Items.Count - 1, Val(xDr("INVCTYPE") & ""))
                CboInvImg.SelectedIndex = Math.Min(CboInvImg.Items.Count - 1, Val(xDr("INVIMG") & ""))
                DtdefPSlip.SetDateInShowFormat(xDr("DTPSLIP") & "", False)
                FillUFormats(Val(xDr("DEFUFORM") & ""))
            End If
            DisposeCmd(xCmd, xDr, Nothing)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the setup back to PARA and makes it the running setup (SetupArr).
    ''' </summary>
    Private Sub Btnsave_Click(sender As Object, e As EventArgs) Handles Btnsave.Click, BtnSaveInvc.Click
        Try
            Dim xSet As New List(Of String), xValues As New List(Of Object)
            For Each xPair In AccountBoxes()
                xSet.Add(xPair(1) & " = ?") : xValues.Add(Val(Mid(CType(xPair(0), ComboBox).Text, 103)))
            Next
            For Each xPair In TextBoxes()
                xSet.Add(xPair(1) & " = ?") : xValues.Add(IIf(NumericCols.Contains(xPair(1)), Val(xPair(0).Text & ""), xPair(0).Text & ""))
            Next
            For Each xPair In CheckBoxes()
                xSet.Add(xPair(1) & " = ?") : xValues.Add(IIf(xPair(0).Checked, "Y", "N"))
            Next
            xSet.Add("BPRNT = ?") : xValues.Add(IIf(RdBPrntU.Checked, 2, 1))
            xSet.Add("FREP = ?") : xValues.Add(IIf(RdFRepA.Checked, 1, 0))
            xSet.Add("INVCTYPE = ?") : xValues.Add(Math.Max(0, CboInvType.SelectedIndex))
            xSet.Add("INVIMG = ?") : xValues.Add(Math.Max(0, CboInvImg.SelectedIndex))
            xSet.Add("DTPSLIP = ?") : xValues.Add(DtdefPSlip.SetDateInSaveFormat)
            xSet.Add("DEFUFORM = ?") : xValues.Add(IIf(RdBPrntU.Checked, Val(Mid(cboUFormat.Text, 103)), 0))
            If Not DBQueryP(structY.Con, "UPDATE PARA SET " & String.Join(", ", xSet), xValues.ToArray) Then Exit Sub
            SetParaSetup()
            If sender Is BtnSaveInvc Then BtnBackInvc_Click(sender, e) Else Me.Close()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
        End Try
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        If PnlInvc.Visible Then BtnBackInvc_Click(sender, e) Else Me.Close()
    End Sub

    Private Sub BtnSetInvc_Click(sender As Object, e As EventArgs) Handles BtnSetInvc.Click
        PnlInvc.Visible = True : PnlInvc.BringToFront()
    End Sub

    Private Sub BtnBackInvc_Click(sender As Object, e As EventArgs) Handles BtnBackInvc.Click
        PnlInvc.Visible = False
    End Sub

    ''' <summary>
    ''' The programs the reports open (Excel, Word, PDF reader, browser), kept as Tool.SetExcelPath,
    ''' SetWordPath, SetPDFPath and SetHTMLPath keep them: a file beside the program.
    ''' </summary>
    Private Sub btnPathSetup_Click(sender As Object, e As EventArgs) Handles btnPathSetup.Click
        txtXLSPath.Text = ExcelPath & "" : txtWPath.Text = WordPath & "" : txtPdfPath.Text = PDFPath & "" : txtIEPath.Text = HtmPath & ""
        pnlPath.Visible = Not pnlPath.Visible : pnlPath.BringToFront()
    End Sub

    Private Sub BtnXBrw_Click(sender As Object, e As EventArgs) Handles BtnXBrw.Click, btnWBrw.Click, btnPBrw.Click, btnIeBrw.Click
        Dim xBox As Object = IIf(sender Is BtnXBrw, txtXLSPath, IIf(sender Is btnWBrw, txtWPath, IIf(sender Is btnPBrw, txtPdfPath, txtIEPath)))
        Dim xFile As String = IIf(sender Is BtnXBrw, "XPATH.TXT", IIf(sender Is btnWBrw, "WPATH.TXT", IIf(sender Is btnPBrw, "PDFPATH.TXT", "HTMLPATH.TXT")))
        OpenFilePath.FileName = xBox.Text
        If OpenFilePath.ShowDialog = DialogResult.Cancel Then Exit Sub
        xBox.Text = OpenFilePath.FileName
        My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\" & xFile, OpenFilePath.FileName, False)
        If sender Is BtnXBrw Then ExcelPath = OpenFilePath.FileName Else If sender Is btnWBrw Then WordPath = OpenFilePath.FileName Else If sender Is btnPBrw Then PDFPath = OpenFilePath.FileName Else HtmPath = OpenFilePath.FileName
    End Sub

    ''' <summary>
    ''' The image printed on the invoices: a picture file chosen here (TxtIPath).
    ''' </summary>
    Private Sub BtnIBrw_Click(sender As Object, e As EventArgs) Handles BtnIBrw.Click
        OpenFilePath.FileName = TxtIPath.Text
        If OpenFilePath.ShowDialog <> DialogResult.Cancel Then TxtIPath.Text = OpenFilePath.FileName
    End Sub

    Private Sub CboInvImg_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboInvImg.SelectedIndexChanged
        TxtIPath.Enabled = (CboInvImg.SelectedIndex = CboInvImg.Items.Count - 1) : BtnIBrw.Enabled = TxtIPath.Enabled
    End Sub

    ''' <summary>
    ''' The annual final statements (PnlDefAcc): trading account, profit and loss account, balance
    ''' sheet, or trading and profit and loss clubbed (PrnClubFlag), through RTRPLBS.
    ''' </summary>
    Private Sub BtnTrad_Click(sender As Object, e As EventArgs) Handles BtnTrad.Click, BtnPnl.Click, BtnBS.Click, BtnClub.Click
        PrnClubFlag = (sender Is BtnClub)
        RTRPLBS.Flag = IIf(sender Is BtnPnl, RTRPLBS.PROLOSS, IIf(sender Is BtnBS, RTRPLBS.BLSHEET, RTRPLBS.TRADING))
        RTRPLBS.Show() : RTRPLBS.BringToFront()
    End Sub

    Private Sub BtnDefAcBack_Click(sender As Object, e As EventArgs) Handles BtnDefAcBack.Click
        PnlDefAcc.Visible = False
        If AnnualFlag Then
            AnnualFlag = False : PnlMain.Visible = True : Me.Close()
        Else
            PnlMain.Visible = True : PnlMain.BringToFront()
        End If
    End Sub

    Private Sub BtnJV_Click(sender As Object, e As EventArgs) Handles BtnJV.Click
        JVBook.Show() : JVBook.BringToFront()
    End Sub

    ''' <summary>
    ''' Back from the program paths panel.
    ''' </summary>
    Private Sub bankPath_Click(sender As Object, e As EventArgs) Handles bankPath.Click
        pnlPath.Visible = False
    End Sub

    ''' <summary>
    ''' The service tax rates in force today, as Tool.SetServRate reads them from RATES.TXT.
    ''' </summary>
    Private Sub btnServTaxRate_Click(sender As Object, e As EventArgs) Handles btnServTaxRate.Click
        SetServRate(Format(Now, "dd/MM/yyyy"))
        MsgBox("Rates from " & SetupArr(SRATEFROM) & vbCrLf & "Service Tax : " & SetupArr(STAXPERC) & vbCrLf & "Education Cess : " & SetupArr(STECSPERC) & vbCrLf &
               "S.H.E. Cess : " & SetupArr(STSHEPERC) & vbCrLf & "Swachh Bharat Cess : " & SetupArr(STSBCPERC1) & vbCrLf & "Krishi Kalyan Cess : " & SetupArr(STKCPERC1), MsgBoxStyle.Information, "Service Tax Rate")
    End Sub

    ''' <summary>
    ''' Standard bill layout or a user-defined invoice format (cboUFormat: DEFUFORM).
    ''' </summary>
    Private Sub RdBPrntS_CheckedChanged(sender As Object, e As EventArgs) Handles RdBPrntS.CheckedChanged, RdBPrntU.CheckedChanged
        cboUFormat.Visible = RdBPrntU.Checked
    End Sub

    ''' <summary>
    ''' Actual final accounts: the accounts that take the closing stock, gross and net result.
    ''' </summary>
    Private Sub RdFRepA_CheckedChanged(sender As Object, e As EventArgs) Handles RdFRepA.CheckedChanged
        PnlActual.Visible = RdFRepA.Checked
    End Sub

#Region "Auto JV of the annual accounts"
    ''' <summary>
    ''' The year's closing vouchers, kept in PARA as JV3ID (closing stock: BCLSTAC Dr, TCLSTAC Cr, the
    ''' actual closing balance), JV1ID (gross result: GRPNLAC to GRPNLAC1) and JV2ID (net result: NTPNLAC
    ''' to PNLAC); the results come from the trading and profit and loss accounts of RTRPLBS.
    ''' </summary>
    Private Sub BtnJVAcc_Click(sender As Object, e As EventArgs) Handles BtnJVAcc.Click
        Try
            Btnsave_Click(BtnSaveInvc, e)
            ClearAutoJV()
            Dim xIds(2) As Integer, xCalc As New RTRPLBS
            xIds(2) = AutoJV(SetupArr(ASCLSTOCKAC), SetupArr(GROSSCLSTOCKAC), Val(TxtAClBal.Text & ""), "CLOSING STOCK")
            xIds(0) = AutoJV(SetupArr(GROSSPROFLOSSACC), SetupArr(PLGROSSPROFLOSSACC), xCalc.TradView(0, True), "GROSS PROFIT / LOSS")
            xIds(1) = AutoJV(SetupArr(NETPROFLOSSACC), SetupArr(PROFLOSSACC), xCalc.P_lView(0, True), "NET PROFIT / LOSS")
            xCalc.Dispose()
            DBQueryP(structY.Con, "UPDATE PARA SET JV1ID = ?, JV2ID = ?, JV3ID = ?", xIds(0), xIds(1), xIds(2))
            SetParaSetup()
            MsgBox("Auto JV entries are passed !", MsgBoxStyle.Information)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
        End Try
    End Sub

    Private Sub BtnClrJV_Click(sender As Object, e As EventArgs) Handles BtnClrJV.Click
        ClearAutoJV()
        DBQuery(structY.Con, "UPDATE PARA SET JV1ID = 0, JV2ID = 0, JV3ID = 0", True, True, "")
        SetParaSetup()
        MsgBox("Auto JV entries are cleared !", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Takes the auto vouchers of PARA off BALANCE and the ledger and removes them.
    ''' </summary>
    Private Sub ClearAutoJV()
        For Each xCol As String In {"JV1ID", "JV2ID", "JV3ID"}
            Dim xId As Integer = Val(GetValue(structY.Con, "SELECT " & xCol & " FROM PARA", False) & "")
            If xId <= 0 Then Continue For
            Dim xCmd As New OleDbCommand("SELECT * FROM JOUR WHERE SRNO = ?", structY.Con)
            xCmd.Parameters.AddWithValue("?", xId)
            Dim xDr As OleDbDataReader = xCmd.ExecuteReader
            Try
                If xDr.Read Then
                    PostEntToBal(xDr("ACC"), DEBIT, SUBTRACT, Math.Abs(Val(xDr("AMOUNT").ToString)))
                    PostEntToBal(xDr("CRACC"), CREDIT, SUBTRACT, Math.Abs(Val(xDr("AMOUNT").ToString)))
                End If
            Finally
                DisposeCmd(xCmd, xDr, Nothing)
            End Try
            LedgBackEff(L_JOUR, xId)
            DBQueryP(structY.Con, "DELETE FROM JOUR WHERE SRNO = ?", xId)
        Next
    End Sub

    ''' <summary>
    ''' Passes one voucher of 31 March: xAmt from xDbAcc to xCrAcc (a negative amount the other way).
    ''' Returns its JOUR SRNO, 0 when an account or the amount is missing.
    ''' </summary>
    Private Function AutoJV(ByVal xDbAcc As Integer, ByVal xCrAcc As Integer, ByVal xAmt As Double, ByVal xRemark As String) As Integer
        xAmt = Math.Round(xAmt, 2)
        If Val(xDbAcc & "") <= 0 Or Val(xCrAcc & "") <= 0 Or xAmt = 0 Then Return 0
        If xAmt < 0 Then
            Dim xAcc As Integer = xDbAcc : xDbAcc = xCrAcc : xCrAcc = xAcc : xAmt = -xAmt
        End If
        Dim xId As Integer = GetNextId(structY.Con, "Jour", -1), xDate As String = SetDateInSaveFormat("31/03/" & (CurrYear + 1))
        DBQuery(structY.Con, "INSERT INTO Jour (SRNO) VALUES (" & xId & ")", True, True, " SRNO=" & xId)
        DBQueryP(structY.Con, "UPDATE Jour SET [LINK] = ?, [JVNO] = ?, [DATE] = ?, [DJVNO] = ?, [ACC] = ?, [CRACC] = ?, [AMOUNT] = ?, [DPARTYNM] = ?, [CPARTYNM] = ?, [REMARK] = ?, [JOPT1] = 0, [JOPT2] = ? WHERE [SRNO] = ?",
                 xId, xId.ToString, xDate, "AUTO", xDbAcc, xCrAcc, xAmt, GetValueP(structY.Con, "SELECT PARTYNM FROM BALANCE WHERE SRNO = ?", xDbAcc) & "",
                 GetValueP(structY.Con, "SELECT PARTYNM FROM BALANCE WHERE SRNO = ?", xCrAcc) & "", xRemark, DEBIT, xId)
        PostEntToBal(xDbAcc, DEBIT, ADDITION, xAmt)
        PostEntToBal(xCrAcc, CREDIT, ADDITION, xAmt)
        Dim LedgerRow(9) As Object
        LedgerRow(LDATE) = xDate : LedgerRow(LADATE) = ""
        LedgerRow(LDBACC) = xDbAcc : LedgerRow(LCRACC) = xCrAcc : LedgerRow(LAMNT) = xAmt
        LedgerRow(LREFNO) = "AUTO" : LedgerRow(LREMARK) = xRemark : LedgerRow(LLINK) = xId
        PostToLedg(LedgerRow, False, L_JOUR)
        Return xId
    End Function
#End Region

#Region "User-defined invoice formats (UFORMS, files in UsrBillPath)"
    Private UFormSrNo As Integer = 0

    ''' <summary>
    ''' The user formats: the default list (cboUFormat, xDefId selected), the copy-from list and the grid.
    ''' </summary>
    Private Sub FillUFormats(ByVal xDefId As Integer)
        FillMultiList(structY.Con, "SELECT FORMNAME,SRNO FROM UFORMS ORDER BY FORMNAME", cboUFormat, {100, 10}, False)
        FillMultiList(structY.Con, "SELECT FORMNAME,SRNO FROM UFORMS ORDER BY FORMNAME", CboUForm, {100, 10}, False)
        For I As Integer = 0 To cboUFormat.Items.Count - 1
            If Val(Mid(cboUFormat.Items(I).ToString, 103)) = xDefId Then cboUFormat.SelectedIndex = I
        Next
        DgUForm.Rows.Clear()
        Dim xCmd As New OleDbCommand("SELECT * FROM UFORMS ORDER BY FORMNAME", structY.Con)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        While xDr.Read
            DgUForm.Rows.Add(xDr("FORMNAME") & "", xDr("UDESC") & "", xDr("FLNAME") & "", xDr("COPYFROM") & "", xDr("SRNO"))
        End While
        DisposeCmd(xCmd, xDr, Nothing)
    End Sub

    Private Sub BtnUsrDefBil_Click(sender As Object, e As EventArgs) Handles BtnUsrDefBil.Click
        FillUFormats(Val(Mid(cboUFormat.Text, 103)))
        PnlUForm.Visible = True : PnlUForm.BringToFront() : PnlUEnt.Visible = False : PnlUGrd.Enabled = True : DgUForm.Focus()
    End Sub

    Private Sub BtnUBack_Click(sender As Object, e As EventArgs) Handles BtnUBack.Click
        PnlUForm.Visible = False : PnlBillhelp.Visible = False
    End Sub

    Private Sub DgUForm_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DgUForm.CellEnter
        BtnUView.Enabled = My.Computer.FileSystem.FileExists(UsrBillPath & "\" & DgUForm.Rows(e.RowIndex).Cells(DgFileNm.Name).Value)
    End Sub

    Private Sub BtnUNew_Click(sender As Object, e As EventArgs) Handles BtnUNew.Click
        UFormSrNo = 0 : TxtUFormNm.Text = "" : TxtUDescr.Text = "" : RdUStdForm.Checked = True
        PnlUEnt.Visible = True : PnlUEnt.Enabled = True : PnlUEnt.BringToFront() : PnlUGrd.Enabled = False : TxtUFormNm.Focus()
    End Sub

    Private Sub BtnUMod_Click(sender As Object, e As EventArgs) Handles BtnUMod.Click
        If IsNothing(DgUForm.CurrentRow) Then Exit Sub
        UFormSrNo = Val(DgUForm.CurrentRow.Cells(DgDSrno.Name).Value & "")
        TxtUFormNm.Text = DgUForm.CurrentRow.Cells(DgFormNm.Name).Value & "" : TxtUDescr.Text = DgUForm.CurrentRow.Cells(DgDesc.Name).Value & ""
        PnlUEnt.Visible = True : PnlUEnt.Enabled = True : PnlUEnt.BringToFront() : PnlUGrd.Enabled = False : TxtUDescr.Focus()
    End Sub

    Private Sub BtnUEntBack_Click(sender As Object, e As EventArgs) Handles BtnUEntBack.Click
        PnlUEnt.Visible = False : PnlUGrd.Enabled = True : DgUForm.Focus()
    End Sub

    Private Sub RdUOthForm_CheckedChanged(sender As Object, e As EventArgs) Handles RdUOthForm.CheckedChanged
        CboUForm.Visible = RdUOthForm.Checked
        If CboUForm.Visible And CboUForm.SelectedIndex < 0 And CboUForm.Items.Count > 0 Then CboUForm.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' A new format is a copy of the standard bill (BILL.DOC) or of another user format, kept in
    ''' UsrBillPath under the format's name; a modified one keeps its file.
    ''' </summary>
    Private Sub BtnUSave_Click(sender As Object, e As EventArgs) Handles BtnUSave.Click
        Try
            Dim xName As String = TxtUFormNm.Text.Trim.ToUpper
            If xName = "" Then MsgBox("PLEASE ENTER FORMAT NAME !", MsgBoxStyle.Information, "ERROR") : TxtUFormNm.Focus() : Exit Sub
            If Val(GetValueP(structY.Con, "SELECT COUNT(*) FROM UFORMS WHERE FORMNAME = ? AND SRNO <> ?", xName, UFormSrNo)) > 0 Then
                MsgBox("FORMAT NAME ALREADY EXISTS !", MsgBoxStyle.Information, "ERROR") : TxtUFormNm.Focus() : Exit Sub
            End If
            If UFormSrNo = 0 Then
                Dim xFrom As Integer = IIf(RdUOthForm.Checked, Val(Mid(CboUForm.Text, 103)), 0)
                Dim xSource As String = IIf(xFrom > 0, UsrBillPath & "\" & GetValueP(structY.Con, "SELECT FLNAME FROM UFORMS WHERE SRNO = ?", xFrom), BLANKREPORTPATH & "\BILL.DOC")
                UFormSrNo = GetNextId(structY.Con, "UFORMS", -1)
                If Not My.Computer.FileSystem.DirectoryExists(UsrBillPath) Then My.Computer.FileSystem.CreateDirectory(UsrBillPath)
                If My.Computer.FileSystem.FileExists(xSource) Then My.Computer.FileSystem.CopyFile(xSource, UsrBillPath & "\" & xName & ".DOC", True)
                DBQueryP(structY.Con, "INSERT INTO UFORMS (SRNO,FORMNAME,UDESC,FLNAME,COPYFROM) VALUES (?,?,?,?,?)", UFormSrNo, xName, TxtUDescr.Text.Trim, xName & ".DOC", xFrom)
            Else
                DBQueryP(structY.Con, "UPDATE UFORMS SET FORMNAME = ?, UDESC = ? WHERE SRNO = ?", xName, TxtUDescr.Text.Trim, UFormSrNo)
            End If
            FillUFormats(Val(Mid(cboUFormat.Text, 103)))
            BtnUEntBack_Click(sender, e)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
        End Try
    End Sub

    Private Sub BtnUDel_Click(sender As Object, e As EventArgs) Handles BtnUDel.Click
        If IsNothing(DgUForm.CurrentRow) Then Exit Sub
        If MsgBox("Do you Really Wish to Remove this Format ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Delete Confirmation") <> MsgBoxResult.Yes Then Exit Sub
        Dim xFile As String = UsrBillPath & "\" & DgUForm.CurrentRow.Cells(DgFileNm.Name).Value
        If My.Computer.FileSystem.FileExists(xFile) Then My.Computer.FileSystem.DeleteFile(xFile)
        DBQueryP(structY.Con, "DELETE FROM UFORMS WHERE SRNO = ?", Val(DgUForm.CurrentRow.Cells(DgDSrno.Name).Value & ""))
        FillUFormats(Val(Mid(cboUFormat.Text, 103)))
    End Sub

    ''' <summary>
    ''' Opens the format's file in the word processor (WordPath) to be edited.
    ''' </summary>
    Private Sub BtnUView_Click(sender As Object, e As EventArgs) Handles BtnUView.Click
        If IsNothing(DgUForm.CurrentRow) Then Exit Sub
        Dim xFile As String = UsrBillPath & "\" & DgUForm.CurrentRow.Cells(DgFileNm.Name).Value
        If WordPath.Trim = "" Then SetWordPath()
        If WordPath.Trim <> "" Then Shell(WordPath & " """ & xFile & """", AppWinStyle.NormalFocus) Else MsgBox(xFile, MsgBoxStyle.Information)
    End Sub

    Private Sub BtnBHelp_Click(sender As Object, e As EventArgs) Handles BtnBHelp.Click
        PnlBillhelp.Visible = True : PnlBillhelp.BringToFront() : DgBM.Focus()
    End Sub

    ''' <summary>
    ''' The chosen macro's name goes to the clipboard, to be pasted into the format.
    ''' </summary>
    Private Sub BtnBCopy_Click(sender As Object, e As EventArgs) Handles BtnBCopy.Click
        If Not IsNothing(DgBM.CurrentRow) Then Clipboard.SetText(DgBM.CurrentRow.Cells(DgBMacNm.Name).Value & " ")
    End Sub

    Private Sub BtnBillBack_Click(sender As Object, e As EventArgs) Handles BtnBillBack.Click
        PnlBillhelp.Visible = False
    End Sub
#End Region

End Class
End Namespace
