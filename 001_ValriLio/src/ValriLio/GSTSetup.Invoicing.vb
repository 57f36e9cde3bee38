Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' The handlers of the GST setup window that no file holds: it opens on the stored setup, its
''' option panels open and close from their buttons, a ticked option enables the boxes that
''' belong to it, F10 saves (and the program's GST setup is read again), and a setup can be copied
''' from the year before or from another company.
''' </summary>
Partial Public Class GSTSetup
    Inherits System.Windows.Forms.Form

    Private Sub GSTSetup_Load(sender As Object, e As EventArgs) Handles Me.Load
        SetHelpPaths(Me)
        For Each C As Control In PnlPartyHelpCol.Controls.Cast(Of Control).Concat(PnlGdHelpCol.Controls.Cast(Of Control))
            If C.Name.EndsWith("W") Then DefWidths(C) = C.Text
        Next
        For Each P As Control In New Control() {pnlInvoiceEntry, pnlInvPrintOpt, PnlBankOthDet, PnlLogistic, pnlTitleChange, PnlHelpSetup, PnlGarm, PnlCopyOld}
            P.Visible = False
        Next
        ' The account lists hold each account's SRNO from column 80, where ShowRecord and Save read it.
        For Each Cbo As ComboBox In New ComboBox() {CboAcc1, CboAcc2, CboAcc3, CboAcc4, CboAdvAc, CboJobExp, CboCashAc, CboCashSalAc, CboCashPurAc, CboTourAc}
            FillMultiList(structY.Con, "SELECT PARTYNM,SRNO FROM BALANCE ORDER BY PARTYNM", Cbo, {77, 10}, True)
        Next
        ShowRecord()
        For Each Chk As CheckBox In Dependents.Keys
            Option_CheckedChanged(Chk, EventArgs.Empty)
        Next
        pnlInvMain.Enabled = True
    End Sub

    ''' <summary>Each option and the boxes it enables.</summary>
    Private ReadOnly Property Dependents As Dictionary(Of CheckBox, Control())
        Get
            Return New Dictionary(Of CheckBox, Control()) From {
                {ChkAgComm, {TxtAgCommAc}}, {ChkEditGLen, {TxtMaxGLen}}, {ChkGFirstCol, {CboGFirstsCol}}, {ChkLetterHead, {TxtTLineHeader}},
                {ChkLPrnQty, {ChkLPrnQtyCol}}, {ChkJLbl1, {TxtJLbl1}}, {ChkJLbl2, {TxtJLbl2}}, {ChkLbl1, {ChkLbl1Num}}, {ChkLbl1Num, {TxtLbl1Dec}},
                {ChkLbl2, {ChkLbl2Num, ChkLbl2date}}, {ChkLbl2Num, {TxtLbl2Dec}}, {ChkPurInvDisc, {TxtPTDiscStr}}, {ChkSalInvDisc, {TxtSTDiscStr}},
                {ChkPerQty, {TxtPerQty}}, {chkCompFont, {btnChngfont, lblCompFont}}, {chkTOUR, {CboTourAc}}, {chkJwellary, {txtJOthChrg}},
                {ChkGdHelpCol, {PnlGdHelpCol}}, {ChkPartyHelpCol, {PnlPartyHelpCol}},
                {chkGName, {TxtGName, TxtGNameT, TxtGNameW}}, {ChkGICODE, {TxtGIcode, TxtGIcodeT, TxtGIcodeW}}, {ChkGHSN, {TxtGhsn, TxtGhsnT, TxtGhsnW}},
                {ChkGGSTRT, {TxtGgstrt, TxtGgstrtT, TxtGgstrtW}}, {ChkGCESSRT, {TxtGcessrt, TxtGcessrtT, TxtGcessrtW}}, {ChkGTYPE, {TxtGTYPE, TxtGTYPET, TxtGTYPEW}},
                {ChkGDETAIL, {TxtGdetail, TxtGdetailT, TxtGdetailW}}, {ChkPName, {TxtPName, TxtPNameT, TxtPNameW}}, {ChkPType, {TxtPType, TxtPTypeT, TxtPTypeW}},
                {ChkPgstno, {TxtPGSTNo, TxtPGSTNoT, TxtPGSTNoW}}, {ChkPBal, {TxtPBal, TxtPBalT, TxtPBalW}}, {ChkPArea, {TxtPArea, TxtPAreaT, TxtPAreaW}},
                {ChkPCity, {TxtPCity, TxtPCityT, TxtPCityW}}, {ChkPState, {TxtPState, TxtPStateT, TxtPStateW}}, {ChkPGSTTYPE, {TxtPGSTTYPE, TxtPGSTTYPET, TxtPGSTTYPEW}},
                {chkCashMemo, {CboCashAc, CboCashSalAc, CboCashPurAc}}, {chkTextInv, {TxtCh1, TxtCh2, TxtCh3}}, {ChkPrnDisc, {CboDiscOpt}}, {ChkPrnGrpGd, {ChkGrpNminNewLn}},
                {ChkQtyDet, {txtLText1, txtLText2, txtLText3, TxtLNumber1, TxtLDesc1, ChkLPrnQty}}}
        End Get
    End Property

    Private Sub Option_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAgComm.CheckedChanged, ChkEditGLen.CheckedChanged, ChkGFirstCol.CheckedChanged,
            ChkLetterHead.CheckedChanged, ChkLPrnQty.CheckedChanged, ChkJLbl1.CheckedChanged, ChkJLbl2.CheckedChanged, ChkLbl1.CheckedChanged, ChkLbl1Num.CheckedChanged,
            ChkLbl2.CheckedChanged, ChkLbl2Num.CheckedChanged, ChkPurInvDisc.CheckedChanged, ChkSalInvDisc.CheckedChanged, ChkPerQty.CheckedChanged,
            chkCompFont.CheckedChanged, chkTOUR.CheckedChanged, chkJwellary.CheckedChanged, ChkGdHelpCol.CheckedChanged, ChkPartyHelpCol.CheckedChanged,
            chkGName.CheckedChanged, ChkGICODE.CheckedChanged, ChkGHSN.CheckedChanged, ChkGGSTRT.CheckedChanged, ChkGCESSRT.CheckedChanged, ChkGTYPE.CheckedChanged,
            ChkGDETAIL.CheckedChanged, ChkPName.CheckedChanged, ChkPType.CheckedChanged, ChkPgstno.CheckedChanged, ChkPBal.CheckedChanged, ChkPArea.CheckedChanged,
            ChkPCity.CheckedChanged, ChkPState.CheckedChanged, ChkPGSTTYPE.CheckedChanged, chkCashMemo.CheckedChanged, chkTextInv.CheckedChanged,
            ChkPrnDisc.CheckedChanged, ChkPrnGrpGd.CheckedChanged, ChkQtyDet.CheckedChanged
        Dim Chk As CheckBox = sender
        Dim Ctls() As Control = Nothing
        If Not Dependents.TryGetValue(Chk, Ctls) Then Exit Sub
        For Each C As Control In Ctls
            C.Enabled = Chk.Checked And Chk.Enabled
            If TypeOf C Is CheckBox AndAlso Dependents.ContainsKey(C) Then Option_CheckedChanged(C, e)
        Next
        If Not Chk.Checked Then
            If Chk Is ChkGFirstCol And CboGFirstsCol.Items.Count > 0 Then CboGFirstsCol.SelectedIndex = 0
            If Chk Is ChkLetterHead Then TxtTLineHeader.Text = 0
        End If
    End Sub

    ''' <summary>Item code printing is one place or the other: ticking one clears the other.</summary>
    Private Sub ChkPrnICd1_CheckedChanged(sender As Object, e As EventArgs) Handles ChkPrnICd1.CheckedChanged, ChkPrnICd2.CheckedChanged
        If ChkPrnICd1.Checked And sender Is ChkPrnICd1 Then ChkPrnICd2.Checked = False
        If ChkPrnICd2.Checked And sender Is ChkPrnICd2 Then ChkPrnICd1.Checked = False
    End Sub

    ''' <summary>The help columns' widths as the window is built with them.</summary>
    Private ReadOnly DefWidths As New Dictionary(Of Control, String)

    ''' <summary>The "Width" heading of a help-column panel puts its columns' widths back to these.</summary>
    Private Sub LblWidth_Click(sender As Object, e As EventArgs) Handles Label68.Click, Label72.Click
        For Each C As Control In CType(sender, Control).Parent.Controls
            If DefWidths.ContainsKey(C) Then C.Text = DefWidths(C)
        Next
    End Sub

    ''' <summary>Terms "Text Aligned" print in Courier New (GOrdForm's print): the terms box shows them so.</summary>
    Private Sub ChkCourier_CheckedChanged(sender As Object, e As EventArgs) Handles ChkQCourier.CheckedChanged, ChkOCourier.CheckedChanged
        Dim Box As mySWTOOL.melraRel.myTextbox1.MyTextbox = IIf(sender Is ChkQCourier, TxtQTCStr, TxtOTCStr)
        If CType(sender, CheckBox).Checked Then
            Box.ActiveFont = New Font("Courier New", 9) : Box.InActiveFont = Box.ActiveFont
        Else
            Box.ActiveFont = New Font("Microsoft Sans Serif", 9) : Box.InActiveFont = New Font("Arial", 9)
        End If
        Box.Font = Box.InActiveFont
    End Sub

    ''' <summary>The second label holds a number or a date, not both.</summary>
    Private Sub ChkLbl2date_CheckedChanged(sender As Object, e As EventArgs) Handles ChkLbl2date.CheckedChanged
        If ChkLbl2date.Checked Then ChkLbl2Num.Checked = False
    End Sub

    Private Sub TxtMaxGLen_Leave(sender As Object, e As EventArgs) Handles TxtMaxGLen.Leave
        If TxtMaxGLen.Value < 0 Then TxtMaxGLen.Text = 0
    End Sub

    Private Sub CboInvImg_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboInvImg.SelectedIndexChanged
        TxtIPath.Enabled = CboInvImg.SelectedIndex > 0
        BtnIBrw.Enabled = CboInvImg.SelectedIndex > 0
    End Sub

    Private Sub CboInvType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboInvType.SelectedIndexChanged
        TxtOthInvc.Enabled = CboInvType.Text = "Other"
    End Sub

    Private Sub CboTaxInv2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboTaxInv2.SelectedIndexChanged
        btnTitleChange.Enabled = CboTaxInv2.SelectedIndex >= 0
    End Sub

    Private Sub Ctrl_KeyDown(sender As Object, e As KeyEventArgs) Handles CboAcType.KeyDown, CboAcc1.KeyDown, CboAcc2.KeyDown, CboAcc3.KeyDown, CboAcc4.KeyDown,
            CboAdvAc.KeyDown, CboBTYPE.KeyDown, CboCashAc.KeyDown, CboCashSalAc.KeyDown, CboCmp.KeyDown, CboInvImg.KeyDown, CboInvType.KeyDown, CboOQFormat.KeyDown,
            CboSRateOpt.KeyDown, CboTaxInv1.KeyDown, CboTaxInv2.KeyDown, ChkDupl.KeyDown, ChkGCESSRT.KeyDown, ChkGDETAIL.KeyDown, ChkGGSTRT.KeyDown, ChkGHSN.KeyDown,
            ChkGICODE.KeyDown, ChkGTYPE.KeyDown, ChkOrdDelFocus.KeyDown, ChkOrg.KeyDown, ChkPArea.KeyDown, ChkPBal.KeyDown, ChkPCity.KeyDown, ChkPGSTTYPE.KeyDown,
            ChkPName.KeyDown, ChkPState.KeyDown, ChkPType.KeyDown, ChkPgstno.KeyDown, ChkPrintDue.KeyDown, ChkPrnDisc.KeyDown, ChkTripl.KeyDown, RdChwRate.KeyDown,
            RdChwoRate.KeyDown, chkGName.KeyDown, chkGSRate.KeyDown, chkRndOff.KeyDown, chkSPost.KeyDown, chkTDSTot.KeyDown, chkeRefNo.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

#Region "Panels"
    Private Sub OpenPanel(ByVal P As Control)
        pnlInvMain.Enabled = False
        P.Visible = True
        P.BringToFront()
    End Sub

    Private Sub ClosePanel(ByVal P As Control)
        P.Visible = False
        pnlInvMain.Enabled = True
    End Sub

    Private Sub btnInvoiceEntry_Click(sender As Object, e As EventArgs) Handles btnInvoiceEntry.Click
        OpenPanel(pnlInvoiceEntry)
    End Sub

    Private Sub StylishButton1_Click(sender As Object, e As EventArgs) Handles StylishButton1.Click
        ClosePanel(pnlInvoiceEntry)
    End Sub

    Private Sub btnInvoicePrnOpt_Click(sender As Object, e As EventArgs) Handles btnInvoicePrnOpt.Click
        OpenPanel(pnlInvPrintOpt)
    End Sub

    Private Sub btnOBack_Click(sender As Object, e As EventArgs) Handles btnOBack.Click
        ClosePanel(pnlInvPrintOpt)
    End Sub

    Private Sub BtnBankOthDet_Click(sender As Object, e As EventArgs) Handles BtnBankOthDet.Click
        OpenPanel(PnlBankOthDet)
    End Sub

    Private Sub BtnBankBack_Click(sender As Object, e As EventArgs) Handles BtnBankBack.Click
        ClosePanel(PnlBankOthDet)
    End Sub

    Private Sub btnLogisticDetail_Click(sender As Object, e As EventArgs) Handles btnLogisticDetail.Click
        OpenPanel(PnlLogistic)
    End Sub

    Private Sub btnLogisticBack_Click(sender As Object, e As EventArgs) Handles btnLogisticBack.Click
        ClosePanel(PnlLogistic)
    End Sub

    Private Sub btnTitleChange_Click(sender As Object, e As EventArgs) Handles btnTitleChange.Click
        OpenPanel(pnlTitleChange)
    End Sub

    Private Sub btnTitleBack_Click(sender As Object, e As EventArgs) Handles btnTitleBack.Click
        ClosePanel(pnlTitleChange)
    End Sub

    Private Sub btnGarmSetup_Click(sender As Object, e As EventArgs) Handles btnGarmSetup.Click
        OpenPanel(PnlGarm)
    End Sub

    Private Sub BtnHelp_Click(sender As Object, e As EventArgs) Handles BtnHelp.Click
        OpenPanel(PnlHelpSetup)
    End Sub

    ''' <summary>Closes the open option panel, or the window when none is open.</summary>
    Private Sub BtnDefAcBack_Click(sender As Object, e As EventArgs) Handles BtnDefAcBack.Click
        For Each P As Control In New Control() {pnlInvoiceEntry, pnlInvPrintOpt, PnlBankOthDet, PnlLogistic, pnlTitleChange, PnlHelpSetup, PnlGarm, PnlCopyOld}
            If P.Visible Then ClosePanel(P) : Exit Sub
        Next
        Close()
    End Sub

    ''' <summary>F10 saves, as its button says (the window previews keys).</summary>
    Private Sub GSTSetup_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 Then BtnSaveInvc.PerformClick()
    End Sub

    Private Sub BtnSaveInvc_Click(sender As Object, e As EventArgs) Handles BtnSaveInvc.Click
        If SaveSwSetup() Then
            GstTool.SetGSetup()
            Close()
        Else
            MsgBox("GST setup could not be saved !", MsgBoxStyle.Critical)
        End If
    End Sub
#End Region

#Region "Files and copy"
    Private Sub Browse(ByVal Target As Control)
        Using Dlg As New OpenFileDialog With {.Filter = "Images|*.jpg;*.jpeg;*.png;*.bmp;*.gif|All files|*.*"}
            If Dlg.ShowDialog(Me) = DialogResult.OK Then Target.Text = Dlg.FileName
        End Using
    End Sub

    Private Sub BtnIBrw_Click(sender As Object, e As EventArgs) Handles BtnIBrw.Click
        Browse(TxtIPath)
    End Sub

    Private Sub BtnIABrw_Click(sender As Object, e As EventArgs) Handles BtnIABrw.Click
        Browse(TxtASignPath)
    End Sub

    Private Sub BtnIBrw1_Click(sender As Object, e As EventArgs) Handles BtnIBrw1.Click
        Browse(TxtIPath1)
        Try
            If My.Computer.FileSystem.FileExists(TxtIPath1.Text.Trim) Then PictureBox2.Load(TxtIPath1.Text.Trim) : PictureBox2.Visible = True
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>The company's font for the invoice heading, shown in lblCompFont until saved.</summary>
    Private Sub btnChngfont_Click(sender As Object, e As EventArgs) Handles btnChngfont.Click
        InvFontDialog1.Font = lblCompFont.Font
        If InvFontDialog1.ShowDialog(Me) = DialogResult.OK Then lblCompFont.Font = InvFontDialog1.Font
    End Sub

    Private Sub btnCopyPrevYrSetup_Click(sender As Object, e As EventArgs) Handles btnCopyPrevYrSetup.Click
        If MsgBox("Do you wish to copy the GST setup of the previous year ?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        DBQuery(structY.Con, "DELETE FROM GSETUP", True, True, "")
        CopyPreviousYrGSTSETUP()
        GstTool.SetGSetup()
        ShowRecord()
    End Sub

    ''' <summary>Lists the other companies whose setup of this year can be copied.</summary>
    Private Sub btnCopySetup_Click(sender As Object, e As EventArgs) Handles btnCopySetup.Click
        CboCmp.Items.Clear()
        Dim Cmd As New OleDbCommand("SELECT NAME, SRNO FROM COMPANY WHERE SRNO <> " & CompanyID & " ORDER BY NAME", structM.Con)
        Dim Dr As OleDbDataReader = Cmd.ExecuteReader
        While Dr.Read
            CboCmp.Items.Add(Dr("NAME").ToString.PadRight(79) & Dr("SRNO"))
        End While
        DisposeCmd(Cmd, Dr, Nothing)
        OpenPanel(PnlCopyOld)
        CboCmp.Focus()
    End Sub

    Private Sub BtnCopyOk_Click(sender As Object, e As EventArgs) Handles BtnCopyOk.Click
        If CboCmp.SelectedIndex < 0 Then MsgBox("PLEASE SELECT COMPANY FROM THE LIST !", MsgBoxStyle.Information) : CboCmp.Focus() : Exit Sub
        Dim Src As String = DATAPATH & "\" & Val(SubStr(CboCmp.Text, 80, 0).Trim) & "\" & CurrYear & "\ACCYEAR.mdb"
        If Not My.Computer.FileSystem.FileExists(Src) Then MsgBox("That company has no data of this year !", MsgBoxStyle.Information) : Exit Sub
        DBQuery(structY.Con, "DELETE FROM GSETUP", True, True, "")
        CopyGSETUP(Src)
        GstTool.SetGSetup()
        ShowRecord()
        ClosePanel(PnlCopyOld)
    End Sub

    Private Sub BtnCopyExit_Click(sender As Object, e As EventArgs) Handles BtnCopyExit.Click
        ClosePanel(PnlCopyOld)
    End Sub

#End Region

#Region "Invoice charges master"
    ''' <summary>The invoice charges master (GADDLS), as MDISAcc's GST invoice expense master opens it.</summary>
    Private Sub btnAddLessMaster_Click(sender As Object, e As EventArgs) Handles btnAddLessMaster.Click
        Dim Frm As New GADDLS
        Frm.ShowDialog(Me)
    End Sub
#End Region
End Class
End Namespace
