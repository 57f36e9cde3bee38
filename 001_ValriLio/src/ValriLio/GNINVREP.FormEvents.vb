' Drives an agency report options form whose layout depends on the global RepFlag value. The Load
' handler picks the visible panels, the title and the lookup sources for that flag, and fills
' default dates unless the form was opened from an entry screen. The period radio buttons and
' combo boxes turn a month, quarter or year choice into fixed DtFrom/DtTo values. BtnProceed then
' passes the whole form to ViewReport, which reads its settings.
Imports System.Data.OleDb

Namespace ValriLio
Partial Public Class GNINVREP
    Inherits System.Windows.Forms.Form


    Private Sub GNINVREP_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Try

            ' The form stays hidden while its controls are rearranged below, and Me.Show near the
            ' end displays it once the layout is final.
            Me.Hide() : SetFrmLocation(Me, -1, -1, -1, True)

            ' These two start hidden; the IIf lines that follow decide their final visibility, so
            ' the later assignment to ChkPartyAddr is the one that counts.
            PnlCustDue.Visible = False
            ChkPartyAddr.Visible = False

            PnlCustSlip.Visible = IIf(RepFlag = CUSTOMERSUPPLY Or RepFlag = CUSTOMERDUE, True, False)
            ChkPartyAddr.Visible = IIf(RepFlag = CUSTOMERSUPPLY Or RepFlag = CUSTOMERDUE, True, False)

            pnlInterest.Visible = False

            Label2.Visible = IIf(RepFlag = CUSTOMERSUPPLY Or RepFlag = LRREGISTER, True, False)
            Panel6.Visible = IIf(RepFlag = CUSTOMERSUPPLY Or RepFlag = LRREGISTER, True, False)

            ' Group lookups read the GGROUP table from MASTERS.MDB under DATAPATH. Party lookups
            ' further down read from YEARPATH instead. A width of 1 keeps the SRNO column present
            ' but practically invisible.
            TxtSuppGrp.DbSourcePath = DATAPATH : TxtSuppGrp.DbSourceFile = "MASTERS.MDB"
            TxtSuppGrp.DbFieldWidth = New Integer() {CInt(400 * DGCELLWIDTHRATIO), 1}
            TxtSuppGrp.DbFieldNames = New String() {"GNAME", "SRNO"}
            TxtSuppGrp.DbGridHeadText = New String() {"GROUP", "SRNO"}
            TxtSuppGrp.DbTableName = "GGROUP"

            TxtCustGrp.DbSourcePath = DATAPATH : TxtCustGrp.DbSourceFile = "MASTERS.MDB"
            TxtCustGrp.DbFieldWidth = New Integer() {CInt(400 * DGCELLWIDTHRATIO), 1}
            TxtCustGrp.DbFieldNames = New String() {"GNAME", "SRNO"}
            TxtCustGrp.DbGridHeadText = New String() {"GROUP", "SRNO"}
            TxtCustGrp.DbTableName = "GGROUP"


            ' Each report type adjusts the shared option controls and sets the title. A RepFlag
            ' matching none of these branches keeps the defaults set above, and LblTitle is left
            ' as designed.
            If RepFlag = CUSTOMERSUPPLY Then
                ChkInvNo.Visible = True
                ChkInvDate.Visible = True
                ChkInvNo.Checked = True
                ChkInvDate.Checked = True

                ' Opened from an entry screen, the form acts as a single customer slip. Period,
                ' page-break and filter controls are hidden, and Label291/Panel3 move up to
                ' Label1's position to fill the gap.
                If FromEntry Then
                    ChkCompAddrHdr.Checked = True
                    ChkPagebreak.Visible = False
                    Label1.Visible = False : Label35.Visible = False : Label3.Visible = False
                    Panel2.Visible = False : Panel4.Visible = False : Panel5.Enabled = False : Panel1.Visible = False
                    Label291.Top = Label1.Top
                    Panel3.Top = Label1.Top

                    ChkInvNo.Visible = True : ChkInvDate.Visible = True
                    LblTitle.Text = "CUSTOMER SLIP"
                Else
                    LblTitle.Text = "AGENCY SALES REGISTER"
                End If


                PnlCustSlip.Visible = True
            ElseIf RepFlag = CUSTOMERPAYMENT Then
                LblTitle.Text = "PARTY VOUCHER REGISTER"

            ElseIf RepFlag = CUSTOMERDUE Then
                LblTitle.Text = "PARTY DUE REGISTER"
                ChkInvNo.Visible = True
                ChkInvDate.Visible = True
                ChkVRemark.Visible = True
                ChkLRNo.Checked = False : ChkLRDate.Checked = False : ChkTraNm.Checked = False

                PnlCustDue.Visible = True
                PnlAgComOpt.Visible = True
                ' The commission paid/unpaid radio pair is reused here to filter fully and partly
                ' paid bills.
                RdAgCompaid.Text = "Fully Paid" : RdAgComUnpaid.Text = "Partly Paid"
                pnlDue.Visible = True
            ElseIf RepFlag = AGENTCOMMISSION Then
                ' The title word comes from the setup array entry GAGNSTR, upper-cased, so the
                ' report name follows that setup text.
                LblTitle.Text = UCase(GSetupArr(GAGNSTR)) & " COMMISSION REPORT"
                PnlCustSlip.Visible = True
                ChkSDate.Visible = False : ChkTotTax.Visible = False : ChkLRNo.Visible = False
                ChkLRDate.Visible = False : ChkTraNm.Visible = False
                ChkLRNo.Checked = False : ChkLRDate.Checked = False : ChkTraNm.Checked = False
            ElseIf RepFlag = LRREGISTER Then
                LblTitle.Text = "LR REGISTER"
                PnlTrans.Visible = True
                RdDetail.Enabled = True
                Panel2.Visible = False : ChkGSTIN.Visible = False : ChkPlace.Visible = False
                ChkPagebreak.Visible = False : ChkGroupWise.Visible = False
            ElseIf RepFlag = INTERESTDUE Then
                LblTitle.Text = "INTEREST DUE REPORT"
                PnlAgComOpt.Visible = True

                ' Default interest inputs are a 15 rate and a 360-day year basis. They are written
                ' as numbers into Text and converted implicitly.
                pnlInterest.Visible = True : TxtIntrRate.Text = 15 : TxtIntDay.Text = 360
                pnlDue.Visible = True
            ElseIf RepFlag = AGENTINVOICECOMMISSION Then
                PnlAgComOpt.Visible = True
                LblTitle.Text = UCase(GSetupArr(GAGNSTR)) & " INVOICE COMMISSION REPORT"
            End If

            txtTransNm.DbSourcePath = YEARPATH : txtTransNm.DbCondition = " TYPE = " & T_TRANSPORTER
            ' Customer lookups list type T_CUSTOMER rows plus any party flagged VIEWCS = 'Y'. The
            ' TYPE and SRNO columns get width 1, so they stay available but hidden.
            TxtCustNm.DbSourcePath = YEARPATH : TxtCustNm.DbCondition = " TYPE = " & T_CUSTOMER & " OR VIEWCS = 'Y'"
            TxtCustNm.DbFieldNames() = New String() {"MARK", "PARTYNM", "PARTYPTY", "GSTNO", "CLBAL", "PAREA", "TYPE", "SRNO"}
            TxtCustNm.DbFieldWidth() = New Integer() {CInt(20 * DGCELLWIDTHRATIO), CInt(150 * DGCELLWIDTHRATIO), CInt(70 * DGCELLWIDTHRATIO), CInt(80 * DGCELLWIDTHRATIO), CInt(80 * DGCELLWIDTHRATIO), CInt(100 * DGCELLWIDTHRATIO), 1, 1}
            TxtCustNm.DbGridHeadText() = New String() {"MARK", "A/C NAME", "A/C TYPE", "GST NO.", "BALANCE", "AREA", "TYPEID", "SRNO"}

            TxtSuppNm.DbSourcePath = YEARPATH : TxtSuppNm.DbCondition = " TYPE = " & T_SUPPLIER & " OR VIEWCS = 'Y'"
            TxtSuppNm.DbFieldNames() = New String() {"MARK", "PARTYNM", "PARTYPTY", "CLBAL", "PAREA", "TYPE", "SRNO"}
            TxtSuppNm.DbFieldWidth() = New Integer() {CInt(20 * DGCELLWIDTHRATIO), CInt(250 * DGCELLWIDTHRATIO), CInt(75 * DGCELLWIDTHRATIO), CInt(80 * DGCELLWIDTHRATIO), CInt(100 * DGCELLWIDTHRATIO), 1, 1}
            TxtSuppNm.DbGridHeadText = New String() {"MARK", "A/C NAME", "A/C TYPE", "BALANCE", "AREA", "TYPEID", "SRNO"}
            TxtSuppNm.HelpFieldName = "CUSTNM"

            ' From an entry screen the caller's dates are kept. Otherwise the range defaults to
            ' StDate..NdDate and the report date to today.
            If Not FromEntry Then
                DtFrom.Text = GetDateInEntryFormat(StDate, True) : DtTo.Text = GetDateInEntryFormat(NdDate, True)
                DtRep.Text = GetDateInEntryFormat(Now.Date, True)
            End If
            ' This must run after every branch above has set LblTitle, so the status strip shows
            ' the final title.
            MDISAcc.tStripNeMo.Text = LblTitle.Text
            Me.Show()
            TxtSuppNm.Focus()
        Catch Ex As Exception
            ' Any setup failure is reported through the legacy Err object, and the form may then
            ' never reach Me.Show.
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As System.EventArgs) Handles btn_exit.Click
        Me.Close()
    End Sub

    Public Sub BtnProceed_Click(sender As Object, e As System.EventArgs) Handles BtnProceed.Click
        Try

            ' The report code receives the form itself and reads the chosen options from its
            ' controls.
            ViewReport(PRN_AGENCYREP, Me, True, False, False)

        Catch Ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub RdSummary_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles RdDetail.KeyDown, RdSummary.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    ''' <summary>
    ''' The handler also runs on every month selection and whenever the monthly radio toggles, so
    ''' the dates are recomputed each time.
    ''' </summary>
    Private Sub RdMonthly_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CboMonth.SelectedIndexChanged, RdMonthly.CheckedChanged
        If RdMonthly.Checked Then CboMonth.Visible = True
        CboQrt.Visible = False
        ' A valid index is forced before the date arithmetic. Setting SelectedIndex raises
        ' SelectedIndexChanged, which re-enters this handler once.
        If CboMonth.SelectedIndex < 0 Then CboMonth.SelectedIndex = 0
        DtFrom.Visible = False : DtTo.Visible = False : LblTODate.Visible = False
        ' Index 0 is April. Indexes up to 8 map to month index+4 in CurrYear (8 gives 12). Indexes
        ' 9 to 11 map to month index-8 in CurrYear+1 (9 gives 01). The result is a yyyyMMdd string
        ' starting on day 01.
        DtFrom.SetDateInShowFormat(CurrYear + IIf(CboMonth.SelectedIndex > 8, 1, 0) & (CboMonth.SelectedIndex + IIf(CboMonth.SelectedIndex > 8, -8, 4)).ToString().PadLeft(2, "0") & "01", False)
        ' The last day uses the same year and month. Index 10 (February) gives 29 when that year
        ' Mod 4 is 0 and 28 otherwise. Indexes 0, 2, 5 and 7 (April, June, September, November)
        ' give 30, and every other month gives 31.
        DtTo.SetDateInShowFormat(CurrYear + IIf(CboMonth.SelectedIndex > 8, 1, 0) & (CboMonth.SelectedIndex + IIf(CboMonth.SelectedIndex > 8, -8, 4)).ToString().PadLeft(2, "0") & IIf(CboMonth.SelectedIndex = 10, IIf((CurrYear + IIf(CboMonth.SelectedIndex > 8, 1, 0)) Mod 4 = 0, "29", "28"), IIf(CboMonth.SelectedIndex = 0 Or CboMonth.SelectedIndex = 2 Or CboMonth.SelectedIndex = 5 Or CboMonth.SelectedIndex = 7, "30", "31")), False)
    End Sub

    ''' <summary>
    ''' Quarters follow an April-start year: index 0 is Apr–Jun, 1 is Jul–Sep and 2 is Oct–Dec of
    ''' CurrYear, while 3 is Jan–Mar of CurrYear+1.
    ''' </summary>
    Private Sub RdQtr_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CboQrt.SelectedIndexChanged, RdQtr.CheckedChanged
        If RdQtr.Checked Then CboQrt.Visible = True
        CboMonth.Visible = False
        ' The same index guard as the monthly handler applies, and it also re-raises this handler
        ' through SelectedIndexChanged.
        If CboQrt.SelectedIndex < 0 Then CboQrt.SelectedIndex = 0
        DtFrom.Visible = False : DtTo.Visible = False : LblTODate.Visible = False
        DtFrom.SetDateInShowFormat(CurrYear + IIf(CboQrt.SelectedIndex = 3, 1, 0) & IIf(CboQrt.SelectedIndex = 1, "0701", IIf(CboQrt.SelectedIndex = 2, "1001", IIf(CboQrt.SelectedIndex = 3, "0101", "0401"))), False)
        DtTo.SetDateInShowFormat(CurrYear + IIf(CboQrt.SelectedIndex = 3, 1, 0) & IIf(CboQrt.SelectedIndex = 1, "0930", IIf(CboQrt.SelectedIndex = 2, "1231", IIf(CboQrt.SelectedIndex = 3, "0331", "0630"))), False)
    End Sub

    Private Sub RdAnnaul_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RdAnnaul.CheckedChanged
        CboMonth.Visible = False : CboQrt.Visible = False
        DtFrom.Visible = False : DtTo.Visible = False : LblTODate.Visible = False
        ' The annual range is the full April-to-March year, from 1 April of CurrYear to 31 March
        ' of CurrYear+1.
        DtFrom.SetDateInShowFormat(CurrYear & "0401", False)
        DtTo.SetDateInShowFormat(CurrYear + 1 & "0331", False)
    End Sub

    ''' <summary>
    ''' Only the free period shows the date boxes for manual entry, and it leaves whatever dates
    ''' were last computed in them.
    ''' </summary>
    Private Sub RdPeriod_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RdPeriod.CheckedChanged
        CboMonth.Visible = False : CboQrt.Visible = False
        DtFrom.Visible = True : DtTo.Visible = True : LblTODate.Visible = True
        DtFrom.Focus()
    End Sub

    Private Sub RdDefault_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles RdPeriod.KeyDown, RdAnnaul.KeyDown, CboQrt.KeyDown, CboMonth.KeyDown, RdQtr.KeyDown, RdMonthly.KeyDown, OptDateSup.KeyDown, OptCustNm.KeyDown, OptSupp.KeyDown, RdASelCust.KeyDown, RdAAllCust.KeyDown, RdASelSup.KeyDown, RdAAllSupp.KeyDown, RdASelCustGrp.KeyDown, RdASelSupGrp.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    ''' <summary>
    ''' Each lookup box is enabled only when its "selected" radio is on. The group box state is
    ''' re-evaluated only when one of these two radios changes.
    ''' </summary>
    Private Sub RdAAllSupp_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RdASelSup.CheckedChanged, RdAAllSupp.CheckedChanged
        TxtSuppNm.Enabled = RdASelSup.Checked : TxtSuppGrp.Enabled = RdASelSupGrp.Checked
    End Sub

    ''' <summary>
    ''' Customer name and group lookups follow the same rule, driven by changes to RdASelCust or
    ''' RdAAllCust.
    ''' </summary>
    Private Sub RdAAllCust_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RdASelCust.CheckedChanged, RdAAllCust.CheckedChanged
        TxtCustNm.Enabled = RdASelCust.Checked : TxtCustGrp.Enabled = RdASelCustGrp.Checked
    End Sub


End Class
End Namespace
