Imports mySWTOOL.melraRel.MyImsClass
Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GPSREG
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ChkPrevDueLtr As CheckBox
    Friend WithEvents chkBankDet As CheckBox
    Friend WithEvents PnlParty As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents btnAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnfilter As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ChkSelAll As CheckBox
    Friend WithEvents Label58 As Label
    Friend WithEvents CmbPCate As ComboBox
    Friend WithEvents BtnPartyBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtMSearch As TextBox
    Friend WithEvents Label50 As Label
    Friend WithEvents DgParty As DataGridView
    Friend WithEvents DgPTick As DataGridViewCheckBoxColumn
    Friend WithEvents DgPName As DataGridViewTextBoxColumn
    Friend WithEvents DgPType As DataGridViewTextBoxColumn
    Friend WithEvents DgPTypeStr As DataGridViewTextBoxColumn
    Friend WithEvents DgPGSTNO As DataGridViewTextBoxColumn
    Friend WithEvents DgPCLBAL As DataGridViewTextBoxColumn
    Friend WithEvents DgPArea As DataGridViewTextBoxColumn
    Friend WithEvents DgPCity As DataGridViewTextBoxColumn
    Friend WithEvents DgPSrNo As DataGridViewTextBoxColumn
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents RdPSSel As System.Windows.Forms.RadioButton
    Friend WithEvents TxtPartyNm As System.Windows.Forms.TextBox
    Friend WithEvents BtnPartyHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents RdPSAll As System.Windows.Forms.RadioButton
    Friend WithEvents TxtDParty As System.Windows.Forms.TextBox
    Friend WithEvents BtnDPartyHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ChkPrintServQ As System.Windows.Forms.CheckBox
    Friend WithEvents PnlMSME As System.Windows.Forms.Panel
    Friend WithEvents RdMSME As System.Windows.Forms.RadioButton
    Friend WithEvents RdAllMSME As System.Windows.Forms.RadioButton
    Friend WithEvents LblMSMEason As System.Windows.Forms.Label
    Friend WithEvents dtMSMEason As mySWTOOL.melraRel.Mydate1.MyDate

#Region "Varaible Declaration"
    ''' <summary>
    ''' These fields are Public, so the calling form can set them before showing this screen. Until
    ''' it does, the Booleans are False and the Integers are 0.
    ''' </summary>
    Public JobExpFlag As Boolean
    Public Flag As Integer
    ''' <summary>
    ''' Cmd and Dr live at form level, so every method that queries shares them. An OleDbDataReader
    ''' keeps its connection busy until it is closed, so Dr must be closed before Cmd runs another
    ''' command on the same connection.
    ''' </summary>
    Dim Cmd As OleDb.OleDbCommand
    Dim Dr As OleDb.OleDbDataReader
    Public EntOption As Integer
    ''' <summary>
    ''' The kinds of register MDISAcc opens through EntOption; 0 is the plain purchase/sale
    ''' register.
    ''' </summary>
    Public ReadOnly REP_AGENTWISE As Object = 1
    Public ReadOnly REP_INVOICEDUEREG As Object = 2
    Public ReadOnly REP_INVOICEDUELETTER As Object = 3
    Public ReadOnly REP_MSME As Object = 4
    Public TourFlag As Boolean
    Public IsButtFlag As Boolean
    ''' <summary>
    ''' HlpOpenFlag is Private, so only code in this class can change it.
    ''' </summary>
    Private HlpOpenFlag As Boolean
#End Region

    ''' <summary>
    ''' Appends the report heading's placeholder/value pairs (company, GSTIN, title, period, address)
    ''' to DataArr; an empty PrdStr gives the financial year.
    ''' </summary>
    Private Sub GPSREG_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Me.Hide()
            SetFrmLocation(Me, -1, -1, -1, True)
            TxtAgentNm.DbSourcePath = YEARPATH : TxtTradAcNm.DbSourcePath = YEARPATH : TxtDAgent.DbSourcePath = YEARPATH
            PnlParty.DbSourceFile = YEARPATH & "\ACCYEAR.MDB"
            FillPartyHelp()
            DtFrom.Text = GetDateInEntryFormat(StDate, True) : DtTo.Text = GetDateInEntryFormat(NdDate, True)
            ' The due letter and the MSME register have option panels of their own; the MSME
            ' register counts its days to the "as on" date, today's unless the user sets another.
            PnlDueLetter.Visible = (EntOption = REP_INVOICEDUELETTER Or EntOption = REP_MSME)
            PnlMSME.Visible = (EntOption = REP_MSME)
            LblMSMEason.Visible = (EntOption = REP_MSME) : dtMSMEason.Visible = (EntOption = REP_MSME)
            dtMSMEason.Text = GetDateInEntryFormat(DateToday, True)
            pnlEnt.Visible = Not PnlDueLetter.Visible
            If PnlDueLetter.Visible Then PnlDueLetter.BringToFront()
            LblTitle.Text = IIf(TourFlag, "TOUR TICKET ", IIf(JobExpFlag, "JOB ", "GST ")) & IIf(Flag = Transactions.T_PURCHASE, "PURCHASE", "SALES") & IIf(EntOption = REP_MSME, " MSME DUE REGISTER", IIf(EntOption = REP_INVOICEDUELETTER, " DUE INVOICE LETTER", IIf(EntOption = REP_INVOICEDUEREG, " INVOICE DUE REGISTER", " REGISTER")))
            CboRepType.SelectedIndex = IIf(EntOption = REP_AGENTWISE, 1, 0)
            If EntOption = REP_INVOICEDUEREG Then RdInvDue.Checked = True Else RdSummary.Checked = True
            ' Mono raises Load again inside Show, with RdMonthly already checked: the month is set
            ' again over the year set above.
            RdMonthly.Checked = True : RdMonthly_CheckedChanged(sender, e)
            MDISAcc.tStripNeMo.Text = LblTitle.Text
            Me.Show()
            RdMonthly.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
    End Sub

    Private Sub GPSREG_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        MDISAcc.ToolStrip2.Visible = True
        MDISAcc.GREPORTToolStripDropDownButton1.ShowDropDown()
        If Flag = Transactions.T_PURCHASE Then MDISAcc.GSTPURCHASEREGISTERToolStripMenuItem.Select() Else MDISAcc.GSTSALESREGISTERToolStripMenuItem.Select()
    End Sub

    Private Sub GPSREG_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 Then
            e.Handled = True
            If PnlDueLetter.Visible Then BtnPrintDue.PerformClick() Else BtnProceed_Click(sender, e)
        ElseIf e.KeyCode = Keys.Escape Or (e.Alt And e.KeyCode = Keys.F4) Then
            e.Handled = True
            btn_exit_Click(sender, e)
        End If
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        If PnlParty.Visible Then BtnPartyBack_Click(sender, e) Else Me.Close()
    End Sub

    Private Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click
        ViewReport(PRN_GSTPURCHSALEREG, Me, True, False, False)
    End Sub

    Private Sub RdMonthly_CheckedChanged(sender As Object, e As EventArgs) Handles RdMonthly.CheckedChanged, CboMonth.SelectedIndexChanged, RdQtr.CheckedChanged, CboQrt.SelectedIndexChanged, RdAnnaul.CheckedChanged, RdPeriod.CheckedChanged
        SetPeriodDates(RdMonthly, RdQtr, RdAnnaul, RdPeriod, CboMonth, CboQrt, DtFrom, DtTo, LblTODate)
    End Sub

    Private Sub Default_KeyDown(sender As Object, e As KeyEventArgs) Handles CboMonth.KeyDown, CboQrt.KeyDown, RdAnnaul.KeyDown, RdDetail.KeyDown, RdInvDue.KeyDown, RdInvPay.KeyDown, RdMonthly.KeyDown, RdPeriod.KeyDown, RdQtr.KeyDown, RdSortDate.KeyDown, RdSortParty.KeyDown, RdSummary.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    ' Grouping (agent, party, date, city) is for the summary; the agent-city option for agents.
    Private Sub CboRepType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboRepType.SelectedIndexChanged, RdSummary.CheckedChanged
        ChkAgentCitywise.Enabled = (CboRepType.SelectedIndex = 1)
        If Not ChkAgentCitywise.Enabled Then ChkAgentCitywise.Checked = False
        ChkPagebreak.Enabled = (CboRepType.SelectedIndex > 0)
    End Sub

    ''' <summary>
    ''' The due letters (PrintOpt, PRN_BILLDUE): one letter a customer with its pending bills,
    ''' from the template GDUELETTER.HTML, for the agent, parties and dates chosen.
    ''' </summary>
    Public Function DuePrint() As Boolean
        Dim xCond As String = ""
        If ChkAgent.Checked And TxtDAgent.HelpIDArr.Length > 1 Then xCond &= " AND AGENT = " & Val(TxtDAgent.HelpIDArr(TxtDAgent.HelpIDArr.Length - 1).ToString)
        If RdSingleP.Checked Then
            Dim xIds As New List(Of String)
            For I As Integer = 0 To DgParty.RowCount - 1
                If DgParty(DgPTick.Name, I).Value = True Then xIds.Add(Val(DgParty(DgPSrNo.Name, I).Value & "").ToString)
            Next
            If xIds.Count > 0 Then xCond &= " AND PARTY IN (" & String.Join(",", xIds) & ")"
        End If
        If Not DtDFrom.IsBlankDate("", False) Then xCond &= " AND VAL(DATE) >= " & Val(DtDFrom.SetDateInSaveFormat)
        If Not DtDTo.IsBlankDate("", False) Then xCond &= " AND VAL(DATE) <= " & Val(DtDTo.SetDateInSaveFormat)
        filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\GSTREPORT\GREPORT\GDUELETTER.HTML")
        Dim DataArr As New ArrayList, TransArr As New ArrayList, TotArr(3) As Double
        Dim OutStr As String = GetDueLetter(DataArr, TransArr, TotArr, xCond, structY.Con)
        If DataArr.Count > 0 Then OutStr = InvoiceDueLetterRep(TransArr, DataArr, TotArr, OutStr)
        filestr = OutStr
        Return OutStr <> ""
    End Function

    ' Month names by month number (index 0 unused).

    Private ReadOnly cmnth() As String = {"", "January", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"}

    ''' <summary>
    ''' A long invoice number on two lines: broken after its last "/" or "-" when longer than ten
    ''' characters.
    ''' </summary>
    Private Function GetInvNo2Lines(ByVal xBill As Object) As String
        Dim xStr As String = xBill & ""
        Dim xPos As Integer = Math.Max(xStr.LastIndexOf("/"), xStr.LastIndexOf("-"))
        If xStr.Length > 10 And xPos > 0 Then xStr = xStr.Substring(0, xPos + 1) & "<br>" & xStr.Substring(xPos + 1)
        Return xStr
    End Function

    ''' <summary>
    ''' Adds the bill on Dr to the monthly sections of the purchase/sales summary: taxable value
    ''' (am 1/2), IGST (5/6), CGST (9/10), SGST (13/14) of its month for purchases/sales, and the
    ''' year totals (3/4, 7/8, 11/12, 15/16).
    ''' </summary>
    Private Sub AddToPsArr(ByRef am As Object, ByVal xFlag As Integer)
        Dim xMon As Integer = GetMon(Dr("DATE").ToString, True)
        Dim xSale As Integer = IIf(xFlag = Transactions.T_SALES, 1, 0)
        Dim xVal() As Double = {Val(Dr("AMTAFTDISC").ToString), Val(Dr("IGST").ToString), Val(Dr("CGST").ToString), Val(Dr("SGST").ToString)}
        For k As Integer = 0 To 3
            am(1 + 4 * k + xSale)(xMon) += xVal(k)
            am(3 + 4 * k + xSale) += xVal(k)
        Next
    End Sub

    ''' <summary>
    ''' Fills the letter just added to OutStr (the last one, whose fields are still open) with the
    ''' customer's pending bills (table DUEREC), their totals and the letter's fields, then empties
    ''' the arrays for the next customer.
    ''' </summary>
    Private Function InvoiceDueLetterRep(ByRef TransArr As ArrayList, ByRef DataArr As ArrayList, ByRef TotArr() As Double, ByVal OutStr As String) As String
        DataArr.Add(New Object() {"DUEREC", New Object() {TransArr, "?dt?", "?bno?", "?tdays?", "?amt?", "?clr?", "?pend?", "?tax?", "?due?", "?days?"}})
        DataArr.Add(New Object() {"?tamt?", Transform(TotArr(0), "9999999999.99").Trim})
        DataArr.Add(New Object() {"?tclr?", Transform(TotArr(1), "9999999999.99").Trim})
        DataArr.Add(New Object() {"?tpend?", Transform(TotArr(2), "9999999999.99").Trim})
        DataArr.Add(New Object() {"?ttax?", Transform(TotArr(3), "9999999999.99").Trim})
        OutStr = PrintReportArr(DataArr, OutStr)
        TransArr = New ArrayList : DataArr = New ArrayList
        afill(TotArr, 0.0, 0)
        Return OutStr
    End Function

    ''' <summary>
    ''' The company's name in the report heading (?compname?) in the font size given.
    ''' </summary>
    Private Function SetCompanyFont(ByVal xStr As String, ByVal xSize As Integer) As String
        Return xStr.Replace("?compname?", "<font size=""" & xSize & """><b>" & CompArr(CNAME) & "</b></font>")
    End Function

    Public Sub SetReportHead(ByRef DataArr As ArrayList, ByVal xRepTitle As String, Optional ByVal PrnAddress As Boolean = False, Optional ByVal PrdStr As String = "")

        DataArr.Add(New Object() {"?compname?", CompArr(CNAME)})
        DataArr.Add(New Object() {"?gstno?", CompArr(CGSTNO)})
        DataArr.Add(New Object() {"?reptitle?", xRepTitle})
        DataArr.Add(New Object() {"?period?", IIf(PrdStr = "", "FY " & CurrYear & " - " & (CurrYear + 1), PrdStr)})
        DataArr.Add(New Object() {"?fulladdress?", CompArr(CADD1) & " " & CompArr(CADD2) & "<br>" & CompArr(CCITY) & ":" & CompArr(CPIN) & " " & IIf(CompArr(CPHONE) <> "", "Phone : " & CompArr(CPHONE) & IIf(CompArr(CFAX) <> "", " Fax :" & CompArr(CFAX), ""), "")})
    End Sub


End Class
End Namespace
