' Fills a GST entry form from database lookups and works out its reporting period. Choosing a
' party, whether typed or the configured cash-sales account, runs ViewPartyDetail, which reads the
' PARTY row and sets the GST number, place of supply, export format and bill type. Changing the
' invoice type rebuilds the export-format choices before that lookup runs again, so the lookup
' always picks from the current list. Leaving the goods box loads that item's name, GST rate and
' unit. The period radio buttons turn a month, quarter or year into start and end dates of a
' financial year that begins in April of CurrYear.
Imports System.Data.OleDb
Namespace ValriLio
Partial Public Class FrmAutoEnt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Party key, taken from the last HelpValues entry of TxtParty or from the cash-sales setup
    ''' value, and used in every PARTY query.
    ''' </summary>
    Private PartyID As Integer
    ''' <summary>
    ''' Party type, read from the second-to-last HelpValues entry.
    ''' </summary>
    Private PType As Integer
    Friend WithEvents CboQrt As System.Windows.Forms.ComboBox
    Friend WithEvents CboMonth As System.Windows.Forms.ComboBox
    Friend WithEvents RdQtr As System.Windows.Forms.RadioButton
    Friend WithEvents RdMonthly As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' The cash panel is hidden first and shown again only when a cash-sales account is configured
    ''' (greater than zero), so unchecking or a missing setup always leaves it hidden.
    ''' </summary>
    Private Sub ChkPCash_CheckedChanged(sender As Object, e As EventArgs) Handles ChkPCash.CheckedChanged
        PnlCash.Visible = False
        If ChkPCash.Checked = True Then
            If GSetupArr(GCASHSALESAC) > 0 Then
                PartyID = GSetupArr(GCASHSALESAC)
                TxtParty.SetHelpValue(GSetupArr(GCASHSALESAC))
                ViewPartyDetail()
                PnlCash.Visible = True
                PnlCash.BringToFront()
            End If
        End If
    End Sub

    Private Sub CboInvType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboInvType.SelectedIndexChanged
        ' Invoice types 2 and 7 force bill type index 2.
        If CboInvType.SelectedIndex = 2 Or CboInvType.SelectedIndex = 7 Then CboBTYPE.SelectedIndex = 2
        CboExpFormat.Items.Clear()
        If CboInvType.SelectedIndex = 2 Or CboInvType.SelectedIndex = 3 Then
            CboExpFormat.Items.Add("Supply Meant For Export On Payment Of IGST")
            CboExpFormat.Items.Add("Supply Meant For Export Under Bond Or Letter Of Undertaking Without Payment Of IGST")
        ElseIf CboInvType.SelectedIndex = 7 Then
            CboExpFormat.Items.Add("With Payment")
            CboExpFormat.Items.Add("Without Payment")
        Else
            CboExpFormat.Items.Add("B2B")
            CboExpFormat.Items.Add("B2C")
        End If
        ' Must come after the list is rebuilt, because clearing the items drops the selection that
        ' ViewPartyDetail sets again.
        ViewPartyDetail()
    End Sub
    Private Sub ViewPartyDetail()
        LblPGstNo.Text = ""
        Dim VGreg As Integer = 0
        ' Any lookup error is reported, and fields set before it keep their values.
        Try
            If TxtParty.Text.Trim <> "" Then
                PartyID = TxtParty.HelpValues(TxtParty.HelpValues.Length - 1)
                PType = TxtParty.HelpValues(TxtParty.HelpValues.Length - 2)
                LblPGstNo.Text = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & PartyID, True)
                VGreg = GetValue(structC.Con, "SELECT GREGID FROM PARTY WHERE SRNO = " & PartyID, True)
                cboPplace.Text = GetValue(structC.Con, "SELECT state FROM PARTY WHERE SRNO = " & PartyID, True)
                ' Index 1 is the second item, for example B2C, for parties with GREGID 2 or 3 or
                ' no GST number, except on invoice type 7; every other case takes index 0.
                If (VGreg = 2 Or VGreg = 3 Or LblPGstNo.Text.Trim = "") And CboInvType.SelectedIndex <> 7 Then
                    CboExpFormat.SelectedIndex = 1
                ElseIf VGreg = 4 Then
                    CboExpFormat.SelectedIndex = 0
                Else
                    CboExpFormat.SelectedIndex = 0
                End If
                ' Bill type 2 applies when the party's state differs from the company state or the
                ' invoice type is 7, otherwise 1.
                If cboPplace.Text <> CompArr(CSTATE) Or CboInvType.SelectedIndex = 7 Then CboBTYPE.SelectedIndex = 2 Else CboBTYPE.SelectedIndex = 1
                ' In this single-line form the Else belongs to the inner If, so the panel's
                ' visibility changes only while ChkPCash is checked.
                If ChkPCash.Checked = True Then If GSetupArr(GCASHSALESAC) = PartyID Then PnlCash.Visible = True Else PnlCash.Visible = False
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
        End Try
    End Sub
    Private Sub TxtParty_Leave(sender As Object, e As EventArgs) Handles TxtParty.Leave
        ' Party details refresh on leaving only for voucher type index 3.
        If CboVoucType.SelectedIndex = 3 Then ViewPartyDetail()
    End Sub
    Private Sub cboPplace_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboPplace.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub
    Private Sub TxtGoodsNm_Leave(sender As Object, e As EventArgs) Handles TxtGoodsNm.Leave
        If TxtGoodsNm.Text.Trim <> "" Then
            Dim VGoodsID As Integer = TxtGoodsNm.HelpValues(TxtGoodsNm.HelpValues.Length - 1)
            Dim cmd As OleDbCommand = New OleDbCommand("SELECT * FROM GGOODS WHERE SRNO = " & VGoodsID, structC.Con)
            Dim RD As OleDbDataReader = cmd.ExecuteReader()
            Try
                ' When no row matches, the goods fields keep their earlier text.
                RD.Read()
                If RD.HasRows = True Then
                    TxtGoodsNm.Text = RD.Item("NAME").ToString
                    LblGSTRate.Text = RD.Item("GSTRT")
                    LblUnit.Text = RD.Item("UTYPESTR")
                End If
            Finally
                ' Disposal runs even if reading a column fails.
                DisposeCmd(cmd, RD, Nothing)
            End Try
        End If
    End Sub

    Private Sub RdMonthly_CheckedChanged(sender As Object, e As EventArgs) Handles RdMonthly.CheckedChanged
        If RdMonthly.Checked = True Then CboMonth.Visible = True
        CboQrt.Visible = False
        If CboMonth.SelectedIndex < 0 Then CboMonth.SelectedIndex = 0
        DtDate.Visible = False : DtEnd.Visible = False : LblTODate.Visible = False
        ' Month index 0 to 8 maps to months 04 to 12 of CurrYear, and 9 to 11 maps to 01 to 03 of
        ' CurrYear+1. For example, with CurrYear Y, index 10 gives Y+1, month 02, day 01; the year
        ' is summed before & joins it into yyyyMMdd.
        DtDate.SetDateInShowFormat(CurrYear + IIf(CboMonth.SelectedIndex > 8, 1, 0) & (CboMonth.SelectedIndex + IIf(CboMonth.SelectedIndex > 8, -8, 4)).ToString.PadLeft(2, "0"c) & "01", False)
        ' The end day is 30 for indices 0, 2, 5 and 7 (April, June, September, November) and 31
        ' for the others. Index 10 gets 29 when its year Mod 4 is 0, else 28.
        DtEnd.SetDateInShowFormat(CurrYear + IIf(CboMonth.SelectedIndex > 8, 1, 0) & (CboMonth.SelectedIndex + IIf(CboMonth.SelectedIndex > 8, -8, 4)).ToString.PadLeft(2, "0"c) & IIf(CboMonth.SelectedIndex = 10, IIf((CurrYear + IIf(CboMonth.SelectedIndex > 8, 1, 0)) Mod 4 = 0, "29", "28"), IIf(CboMonth.SelectedIndex = 0 Or CboMonth.SelectedIndex = 2 Or CboMonth.SelectedIndex = 5 Or CboMonth.SelectedIndex = 7, "30", "31")), False)
    End Sub
    Private Sub RdQtr_CheckedChanged(sender As Object, e As EventArgs) Handles RdQtr.CheckedChanged
        If RdQtr.Checked = True Then CboQrt.Visible = True
        CboMonth.Visible = False
        If CboQrt.SelectedIndex < 0 Then CboQrt.SelectedIndex = 0
        DtDate.Visible = False : DtEnd.Visible = False : LblTODate.Visible = False
        ' Quarter 0 covers April to June, 1 July to September, 2 October to December, and 3
        ' January to March of the following year.
        DtDate.SetDateInShowFormat(CurrYear + IIf(CboQrt.SelectedIndex = 3, 1, 0) & IIf(CboQrt.SelectedIndex = 1, "0701", IIf(CboQrt.SelectedIndex = 2, "1001", IIf(CboQrt.SelectedIndex = 3, "0101", "0401"))), False)
        DtEnd.SetDateInShowFormat(CurrYear + IIf(CboQrt.SelectedIndex = 3, 1, 0) & IIf(CboQrt.SelectedIndex = 1, "0930", IIf(CboQrt.SelectedIndex = 2, "1231", IIf(CboQrt.SelectedIndex = 3, "0331", "0630"))), False)
    End Sub
    Private Sub RdAnnaul_CheckedChanged(sender As Object, e As EventArgs) Handles RdAnnaul.CheckedChanged
        CboMonth.Visible = False : CboQrt.Visible = False
        DtDate.Visible = False : DtEnd.Visible = False : LblTODate.Visible = False
        ' The year runs from 1 April of CurrYear to 31 March of CurrYear+1.
        DtDate.SetDateInShowFormat(CStr(CurrYear) & "0401", False)
        DtEnd.SetDateInShowFormat(CStr(CurrYear + 1) & "0331", False)
    End Sub
    Private Sub RdPeriod_CheckedChanged(sender As Object, e As EventArgs) Handles RdPeriod.CheckedChanged
        CboMonth.Visible = False : CboQrt.Visible = False
        ' Only a custom period shows the date pickers and their label so the user can enter both
        ' ends.
        DtDate.Visible = True : DtEnd.Visible = True : LblTODate.Visible = True
        DtDate.Focus()
    End Sub
    Private Sub RdDefault_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Key handling is passed to the shared ContKyDwn, as it is for cboPplace.
        ContKyDwn(sender, e.KeyCode)
    End Sub
End Class
End Namespace
