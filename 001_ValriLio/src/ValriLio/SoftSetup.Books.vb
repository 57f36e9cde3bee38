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
            DBQueryP(structY.Con, "UPDATE PARA SET " & String.Join(", ", xSet), xValues.ToArray)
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

End Class
End Namespace
