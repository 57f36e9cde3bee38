' Produces a bill ledger for a date range, either as fixed-width text (BuildReport with AppendRow)
' or as a table rendered into a text template (MakeTktToSave). GenerateReport picks the path from
' the main report menu's rdPartyDetl option. Both paths build the same OleDb query from the report
' type, the two dates and an optional agent code, and run it through the shared
' DataHelpers.ConnectionHolder2 command and reader. For each row they compute a balance (bill
' amount minus two deducted columns) and an overdue-day count. The text path writes headers, rows
' and totals through ReportHelpers and My.Forms.ReportForm, sharing ReportHelpers.LineCount and
' PageNumber for paging. The template path collects cell arrays and totals into a list that
' ReportHelpers.RenderTableList renders.
Imports System.Data.OleDb
Imports Localization

Namespace App.Forms
Public Class LedgerReportForm
    ''' <summary>
    ''' Decides which of two query fragments and captions both report paths use (Choice33 against
    ''' any other value), and also the party lookup condition in Form_Load and the focus target on
    ''' closing. It defaults to Choice33.
    ''' </summary>
    Public ReportType As Integer = CInt(BalanceTools.Choice33)
    ''' <summary>
    ''' Slot indexes typed Object, shared by several arrays. This group addresses the per-run state
    ''' array (tDT in BuildReport, TotCkhd in MakeTktToSave): 1 marks that a row was written, 2
    ''' holds the output handle, 3 and 4 hold the two dates, and 5 holds the running bill-amount
    ''' total.
    ''' </summary>
    Private ReadOnly iCntCRD As Object = 1, iCntTXBl As Object = 2, iCntPymt As Object = 3, iCntRctp As Object = 4, iCntProcd As Object = 5
    ''' <summary>
    ''' Indexes into the eight-slot header array TotFstTkt: 1 is the title, 2 the caption, 3 the
    ''' date-range line, 4 the separator line, 5 the column-heading line whose length sets the
    ''' report width, and 7 the totals footer.
    ''' </summary>
    Private ReadOnly iCntPrnt As Object = 1, iCntBlnc As Object = 2, iCntRprt As Object = 3, iCntAdvl As Object = 4, iCntPrt As Object = 5, iCntSamt As Object = 6, iCntRfno As Object = 7
    ''' <summary>
    ''' Indexes into the totals arrays (TotCkhd, sTDT, iBalChkd): 1 is the balance, 2 the bill
    ''' amount, 3 the column read with GetString802 and 4 the column read with LookupString18597.
    ''' </summary>
    Private ReadOnly iCntTbal As Object = 1, iCntTpay As Object = 2, iCntTprt As Object = 3, iCntTrfn As Object = 4

    ''' <summary>
    ''' Gathers the form's choices and dispatches to one of the two report builders. It always
    ''' returns True, and a database or template failure propagates to the caller because there is
    ''' no handler here.
    ''' </summary>
    Public Function GenerateReport() As Object
        Dim TktTot(1) As Double
        ' Set to 1 when RdInvDue is checked, otherwise 2. Layout 1 shows the balance, the
        ' LookupString18597 amount and one date. Layout 2 adds the GetString802 amount, a second
        ' date and the overdue days.
        Dim iInvdInFort As Integer = CInt(IIf(Me.RdInvDue.Checked = True, 1, 2))
        ' Set to 1 when RdSortDate is checked, otherwise 2. Sort 1 runs one query for all parties
        ' and adds a 35-character column to each row. Sort 2 runs one query per selected party and
        ' prints a subtotal for each.
        Dim iInvdSort As Integer = CInt(IIf(Me.RdSortDate.Checked = True, 1, 2))

        ' Dates are taken in save format because both builders splice them into the SQL through
        ' Val.
        Dim sFromDt As String = Me.DtFrom.SetDateInSaveFormat()
        Dim sToDt As String = Me.DtTo.SetDateInSaveFormat()
        Dim IntParty As Integer = 0
        ' The agent code is the last entry of the lookup's HelpValues. It stays 0 when the agent
        ' box is blank, and 0 turns off both the agent filter and the agent caption downstream.
        If Not Me.TxtAgent.Text.Trim = StringTable.DefaultString() Then IntParty = CInt(Me.TxtAgent.HelpValues(Me.TxtAgent.HelpValues.Length - 1))
        ' When a party is entered, TktTot is replaced by the lookup's selected IDs. The builders
        ' read these from index 1 onward.
        If Not Me.TxtParty.Text.Trim = StringTable.DefaultString() Then TktTot = Me.TxtParty.SetHelpIDArr(False)

        ' The menu form's rdPartyDetl option, not this form, chooses between the template table
        ' and the fixed-width text report. Both builders take identical arguments in identical
        ' order.
        If My.Forms.ReportMenuForm.rdPartyDetl.Checked = True Then
            MakeTktToSave(DataHelpers.ConnectionHolder2.Reader, TktTot, ReportType, Me.Handle, iInvdInFort,
                                                           iInvdSort, sFromDt, sToDt, IntParty)
        Else
            BuildReport(DataHelpers.ConnectionHolder2.Reader, TktTot, ReportType, Me.Handle, iInvdInFort,
                                                       iInvdSort, sFromDt, sToDt, IntParty)
        End If

        Return True
    End Function


    ''' <summary>
    ''' Writes the fixed-width text report. Arguments arrive positionally from GenerateReport, so
    ''' FrmAsOnDt is the report type, tktHndl the output handle, FrmDtUpto the from-date and
    ''' fromdtFrom the to-date, despite their names. It builds and writes the header, lets AppendRow
    ''' emit each row, then writes a totals footer, and returns the report width.
    ''' </summary>
    Public Function BuildReport(ByVal TktDt As Object, ByVal TktTotls As Object, ByVal FrmAsOnDt As Object, ByVal tktHndl As Object,
                            ByVal FrmInvdFort As Object, ByVal FrmInvdtSort As Object, ByVal FrmDtUpto As Object, ByVal fromdtFrom As Object, ByVal iPrtyCd As Object) As Object
        Dim Ttllnth As Object
        Dim TotFstTkt(7) As Object
        Dim sText As String = StringTable.DefaultString()
        ReportHelpers.FillArrayRange(TotFstTkt, StringTable.DefaultString(), 0)
        ' The query base is a common prefix, one of two fragments chosen by report type, then the
        ' two dates passed through Val so only their numeric value is spliced in. The agent
        ' condition is added only when iPrtyCd is above 0.
        Dim UsedFunct As String = CStr(StringTable.GetCachedString2947() & IIf(FrmAsOnDt = BalanceTools.Choice33, StringTable.CachedText1277(), StringTable.CachedText1276()))
        UsedFunct = UsedFunct & StringTable.LazyStringAt32345() & Val(FrmDtUpto) & StringTable.CachedString18231() & Val(fromdtFrom)
        UsedFunct = CStr(UsedFunct + IIf(iPrtyCd > 0, StringTable.LazyStringAt32346() & iPrtyCd, StringTable.DefaultString()))
        ' The caption starts with one of two texts chosen by report type; the layout branch below
        ' appends to it.
        If FrmAsOnDt = BalanceTools.Choice33 Then
            TotFstTkt(CInt(iCntBlnc)) = StringTable.LazyStringAt32347()
        Else
            TotFstTkt(CInt(iCntBlnc)) = StringTable.LazyStringAt32348()
        End If

        ' Report-wide totals. In the single-query path AppendRow adds every row into it; in the
        ' per-party path each party's subtotal is folded into it.
        Dim TotCkhd As Object = New Object(4) {}
        TotCkhd(iCntTpay) = 0.0
        TotCkhd(iCntTbal) = 0.0
        TotCkhd(iCntTprt) = 0.0
        TotCkhd(iCntTrfn) = 0.0

        ' Per-party subtotals, reset at the start of each party in the loop below.
        Dim sTDT(4) As Object
        sTDT(CInt(iCntTpay)) = 0.0
        sTDT(CInt(iCntTbal)) = 0.0
        sTDT(CInt(iCntTprt)) = 0.0
        sTDT(CInt(iCntTrfn)) = 0.0

        ' Sort 1: a single query covers all parties. When a party is entered, only the first
        ' selected ID (index 1) is added as a filter.
        If FrmInvdtSort = 1 Then
            If Me.TxtParty.Text.Trim <> StringTable.DefaultString() Then
                UsedFunct = CStr(UsedFunct + (StringTable.CachedText1235() & TktTotls(1)))
            End If

            ' Layout 1 appends a fixed text and, when an agent is chosen, the agent's account name
            ' from a scalar query, fitted to 35 characters and trimmed. Layout 2 appends a
            ' different text and picks one of two column headings by report type.
            Select Case FrmInvdFort
                Case 1
                    TotFstTkt(CInt(iCntBlnc)) += StringTable.LazyStringAt32349()
                    If iPrtyCd > 0 Then
                        TotFstTkt(CInt(iCntBlnc)) += StringTable.AgentPrefixText() & DataHelpers.FitText(CStr(DataHelpers.ReadScalarValue(DataHelpers.ConnectionHolder.connectionString, CStr(StringTable.AccountQueryPrefix() & iPrtyCd), True)), 35, " "c).Trim() & StringTable.AgentSuffixText()
                    End If
                    TotFstTkt(CInt(iCntPrt)) = StringTable.LazyStringAt32350()
                Case 2
                    TotFstTkt(CInt(iCntBlnc)) += StringTable.LookupString18520()
                    If FrmAsOnDt = BalanceTools.Choice33 Then
                        TotFstTkt(CInt(iCntPrt)) = StringTable.LazyStringAt32351()
                    Else
                        TotFstTkt(CInt(iCntPrt)) = StringTable.LazyStringAt32352()
                    End If
            End Select

            ' The length of the column-heading line becomes the report width, and every centred
            ' line and the separator are sized to it. Example: a 132-character heading centres the
            ' title across 132 columns, or across 66 when both wide codes are set.
            Ttllnth = Len(TotFstTkt(CInt(iCntPrt)))
            ' When both wide-print codes are non-empty, the title is wrapped in them and centred
            ' on half the width. When either is missing, it is centred on the full width.
            If ReportHelpers.WideCodeStart <> StringTable.DefaultString() And ReportHelpers.WideCodeEnd <> StringTable.DefaultString() Then
                TotFstTkt(CInt(iCntPrnt)) = ReportHelpers.CodePrefix & ReportHelpers.WideCodeStart & DataHelpers.CenterText(DataHelpers.FormatHeading(CStr(DataHelpers.SettingsStore(DataHelpers.TitleKey))), CInt(Ttllnth / 2)) & ReportHelpers.WideCodeEnd & ReportHelpers.CodeSuffix
            Else
                TotFstTkt(CInt(iCntPrnt)) = ReportHelpers.CodePrefix & DataHelpers.CenterText(DataHelpers.FormatHeading(CStr(DataHelpers.SettingsStore(DataHelpers.TitleKey))), CInt(Ttllnth)) & ReportHelpers.CodeSuffix
            End If
            ' Only a caption that includes an agent name is wrapped in the print prefix and suffix
            ' codes.
            If iPrtyCd > 0 Then
                TotFstTkt(CInt(iCntBlnc)) = ReportHelpers.CodePrefix & DataHelpers.CenterText(DataHelpers.FormatCaption(CStr(TotFstTkt(CInt(iCntBlnc)))), CInt(Ttllnth)) & ReportHelpers.CodeSuffix
            Else
                TotFstTkt(CInt(iCntBlnc)) = DataHelpers.CenterText(DataHelpers.FormatCaption(CStr(TotFstTkt(CInt(iCntBlnc)))), CInt(Ttllnth))
            End If
            ' The date line is a fixed lead-in with NextPeriodStart, then the from and to dates in
            ' show format, centred on the width.
            TotFstTkt(CInt(iCntRprt)) = DataHelpers.CenterText(StringTable.LazyStringAt32326() & DataHelpers.ToDisplayDate(DataHelpers.NextPeriodStart, True) & StringTable.LazyStringAt32327() & Me.DtFrom.SetDateInShowFormat(CStr(FrmDtUpto), True) & StringTable.GetCachedString7956() & Me.DtTo.SetDateInShowFormat(CStr(fromdtFrom), True), CInt(Ttllnth))
            TotFstTkt(CInt(iCntAdvl)) = DataHelpers.FillLine(StringTable.CachedText1435(), CInt(Ttllnth))

            ' Run state shared with AppendRow. Slot iCntCRD starts False and AppendRow sets it
            ' True on the first row. Slot iCntProcd accumulates bill amounts for the footer.
            Dim tDT(7) As Object
            tDT(CInt(iCntCRD)) = False
            tDT(CInt(iCntTXBl)) = tktHndl
            tDT(CInt(iCntPymt)) = FrmDtUpto
            tDT(CInt(iCntRctp)) = fromdtFrom
            tDT(CInt(iCntProcd)) = 0

            ' The header is written before any row. LineCount then advances by the header length
            ' minus one (7 for the eight-slot array), so AppendRow's 58-line limit includes the
            ' header lines.
            My.Forms.ReportForm.WriteSection(tDT(CInt(iCntTXBl)), TotFstTkt, ReportHelpers.PageNumber)
            ReportHelpers.LineCount += TotFstTkt.Length - 1
            ' In layout 1, an extra fragment is appended to the query and the totals are reset
            ' before rows are read.
            If FrmInvdFort = 1 Then
                UsedFunct &= StringTable.LazyStringAt32353()
                ReportHelpers.FillArrayRange(TotCkhd, 0, 0)
            End If

            ' RdSortParty picks the ordering fragment that ends the query. The command and reader
            ' are stored on the shared ConnectionHolder2, and AppendRow reads the current row from
            ' there, so that reader must stay dedicated to this loop.
            DataHelpers.ConnectionHolder2.Command = New OleDbCommand(CStr(UsedFunct & IIf(Me.RdSortParty.Checked, StringTable.LazyStringAt32354(), StringTable.LazyStringAt32355())), DataHelpers.ConnectionHolder2.connectionString)
            DataHelpers.ConnectionHolder2.Reader = DataHelpers.ConnectionHolder2.Command.ExecuteReader()
            ' Finally closes the command and reader even when a row fails to format, so the shared
            ' holder is not left with an open reader.
            Try
                While DataHelpers.ConnectionHolder2.Reader.Read()
                    AppendRow(DataHelpers.ConnectionHolder2.Reader, ReportHelpers.LineCount, tDT, FrmInvdFort, FrmInvdtSort, TotFstTkt, ReportHelpers.PageNumber, FrmAsOnDt, TotCkhd)
                End While
            Finally
                DataHelpers.CloseReader(DataHelpers.ConnectionHolder2.Command, DataHelpers.ConnectionHolder2.Reader, Nothing)
            End Try

            ' Layout 1 footer: 58 spaces of indent, then the bill total, balance total and
            ' LookupString18597 total, the same order as the row's amount columns.
            If FrmInvdFort = 1 Then
                TotFstTkt(CInt(iCntRfno)) = Space(58)
                TotFstTkt(CInt(iCntRfno)) += ReportHelpers.FormatNumberValue(tDT(CInt(iCntProcd)), StringTable.CachedText1523())
                TotFstTkt(CInt(iCntRfno)) += Space(1)
                TotFstTkt(CInt(iCntRfno)) += ReportHelpers.FormatNumberValue(TotCkhd(iCntTbal), StringTable.CachedString18257())
                TotFstTkt(CInt(iCntRfno)) += Space(1)
                TotFstTkt(CInt(iCntRfno)) += ReportHelpers.FormatNumberValue(TotCkhd(iCntTrfn), StringTable.CachedString18257())
            Else
                ' Layout 2 footer: the 13- and 19-space gaps skip the date and day columns, so
                ' each total sits under its amount column.
                TotFstTkt(CInt(iCntRfno)) = Space(58)
                TotFstTkt(CInt(iCntRfno)) += ReportHelpers.FormatNumberValue(tDT(CInt(iCntProcd)), StringTable.CachedText1523())
                TotFstTkt(CInt(iCntRfno)) += Space(1)
                TotFstTkt(CInt(iCntRfno)) += ReportHelpers.FormatNumberValue(TotCkhd(iCntTprt), StringTable.CachedString18257())
                TotFstTkt(CInt(iCntRfno)) += Space(13)
                TotFstTkt(CInt(iCntRfno)) += ReportHelpers.FormatNumberValue(TotCkhd(iCntTrfn), StringTable.CachedString18257())
                TotFstTkt(CInt(iCntRfno)) += Space(19)
                TotFstTkt(CInt(iCntRfno)) += ReportHelpers.FormatNumberValue(TotCkhd(iCntTbal), StringTable.CachedString18257())
            End If
            ' WriteRecordLine receives the header array, whose iCntRfno slot now holds the footer,
            ' together with the shared line and page counters.
            My.Forms.ReportForm.WriteRecordLine(ReportHelpers.LineCount, tDT(CInt(iCntTXBl)), TotFstTkt, ReportHelpers.PageNumber, True)
        Else
            ' Sort 2: the header is built the same way with its own column headings, followed by
            ' one query and one subtotal block per selected party.
            Select Case FrmInvdFort
                Case 1
                    TotFstTkt(CInt(iCntBlnc)) += StringTable.LazyStringAt32349()
                    If iPrtyCd > 0 Then
                        TotFstTkt(CInt(iCntBlnc)) += StringTable.AgentPrefixText() & DataHelpers.FitText(CStr(DataHelpers.ReadScalarValue(DataHelpers.ConnectionHolder.connectionString, CStr(StringTable.AccountQueryPrefix() & iPrtyCd), True)), 35, " "c).Trim() & StringTable.AgentSuffixText()
                    End If
                    TotFstTkt(CInt(iCntPrt)) = StringTable.LazyStringAt32356()
                Case 2
                    TotFstTkt(CInt(iCntBlnc)) += StringTable.LookupString18520()
                    If FrmAsOnDt = BalanceTools.Choice33 Then
                        TotFstTkt(CInt(iCntPrt)) = StringTable.LazyStringAt32357()
                    Else
                        TotFstTkt(CInt(iCntPrt)) = StringTable.LazyStringAt32358()
                    End If
            End Select

            Ttllnth = Len(TotFstTkt(CInt(iCntPrt)))
            If ReportHelpers.WideCodeStart <> StringTable.DefaultString() And ReportHelpers.WideCodeEnd <> StringTable.DefaultString() Then
                TotFstTkt(CInt(iCntPrnt)) = ReportHelpers.CodePrefix & ReportHelpers.WideCodeStart & DataHelpers.CenterText(DataHelpers.FormatHeading(CStr(DataHelpers.SettingsStore(DataHelpers.TitleKey))), CInt(Ttllnth / 2)) & ReportHelpers.WideCodeEnd & ReportHelpers.CodeSuffix
            Else
                TotFstTkt(CInt(iCntPrnt)) = ReportHelpers.CodePrefix & DataHelpers.CenterText(DataHelpers.FormatHeading(CStr(DataHelpers.SettingsStore(DataHelpers.TitleKey))), CInt(Ttllnth)) & ReportHelpers.CodeSuffix
            End If
            If iPrtyCd > 0 Then
                TotFstTkt(CInt(iCntBlnc)) = ReportHelpers.CodePrefix & DataHelpers.CenterText(DataHelpers.FormatCaption(CStr(TotFstTkt(CInt(iCntBlnc)))), CInt(Ttllnth)) & ReportHelpers.CodeSuffix
            Else
                TotFstTkt(CInt(iCntBlnc)) = DataHelpers.CenterText(DataHelpers.FormatCaption(CStr(TotFstTkt(CInt(iCntBlnc)))), CInt(Ttllnth))
            End If
            TotFstTkt(CInt(iCntRprt)) = DataHelpers.CenterText(StringTable.LazyStringAt32326() & DataHelpers.ToDisplayDate(DataHelpers.NextPeriodStart, True) & StringTable.LazyStringAt32327() & Me.DtFrom.SetDateInShowFormat(CStr(FrmDtUpto), True) & StringTable.GetCachedString7956() & Me.DtTo.SetDateInShowFormat(CStr(fromdtFrom), True), CInt(Ttllnth))
            TotFstTkt(CInt(iCntAdvl)) = DataHelpers.FillLine(StringTable.CachedText1435(), CInt(Ttllnth))

            Dim tDT(7) As Object
            tDT(CInt(iCntCRD)) = False
            tDT(CInt(iCntTXBl)) = tktHndl
            tDT(CInt(iCntPymt)) = FrmDtUpto
            tDT(CInt(iCntRctp)) = fromdtFrom
            tDT(CInt(iCntProcd)) = 0.0

            My.Forms.ReportForm.WriteSection(tDT(CInt(iCntTXBl)), TotFstTkt, ReportHelpers.PageNumber)
            ReportHelpers.LineCount += TotFstTkt.Length - 1
            ' In this branch the totals are reset in both layouts.
            If FrmInvdFort = 1 Then UsedFunct &= StringTable.LazyStringAt32353()
            ReportHelpers.FillArrayRange(TotCkhd, 0.0, 0)

            ' Loops over the selected party IDs from index 1 up to the count read through
            ' CallByName minus one. Example: a count of 4 prints the parties at indexes 1, 2 and
            ' 3. Each party gets a name line, an underline, its rows, and a subtotal framed by two
            ' separators.
            For i As Integer = 1 To CInt(CallByName(TktTotls, StringTable.SizeMemberName(), CallType.Get) - 1)
                ReportHelpers.FillArrayRange(sTDT, 0.0, 0)
                ' The party name comes from a scalar account query and is fitted to 35 characters,
                ' padded with spaces.
                sText = DataHelpers.FitText(CStr(DataHelpers.ReadScalarValue(DataHelpers.ConnectionHolder.connectionString, CStr(StringTable.AccountQueryPrefix() & TktTotls(i)), True)), 35, " "c)
                ReportHelpers.AppendToBuffer(tDT(CInt(iCntTXBl)), sText)
                ReportHelpers.AppendToBuffer(tktHndl, DataHelpers.FillLine(StringTable.CachedText1480(), 35))
                ' The query is the base plus a filter on this party's ID and the ordering
                ' fragment. Each iteration replaces the shared holder's command and reader with
                ' new ones.
                DataHelpers.ConnectionHolder2.Command = New OleDbCommand(CStr(UsedFunct & StringTable.CachedText1235() & TktTotls(i) & IIf(Me.RdSortParty.Checked, StringTable.LazyStringAt32354(), StringTable.LazyStringAt32355())), DataHelpers.ConnectionHolder2.connectionString)
                DataHelpers.ConnectionHolder2.Reader = DataHelpers.ConnectionHolder2.Command.ExecuteReader()
                ' Rows add into sTDT rather than TotCkhd, which keeps this party's subtotal
                ' separate until it is folded in below.
                While DataHelpers.ConnectionHolder2.Reader.Read()
                    AppendRow(TktDt, ReportHelpers.LineCount, tDT, FrmInvdFort, FrmInvdtSort, TotFstTkt, ReportHelpers.PageNumber, FrmAsOnDt, sTDT)
                End While
                ' Closed before the next iteration replaces the command and reader.
                DataHelpers.CloseReader(DataHelpers.ConnectionHolder2.Command, DataHelpers.ConnectionHolder2.Reader, Nothing)
                ' Slots 1 to 4 are the iCntT* indexes, so each subtotal is added to its grand
                ' total. Example: parties with balances 300 and 200 give a grand balance of 500.
                TotCkhd(1) += sTDT(1)
                TotCkhd(2) += sTDT(2)
                TotCkhd(3) += sTDT(3)
                TotCkhd(4) += sTDT(4)

                ' Subtotal line: 21 spaces, then the party's bill total and the other amounts in
                ' the row's column order for the layout.
                If FrmInvdFort = 1 Then
                    sText = Space(21)
                    sText &= ReportHelpers.FormatNumberValue(sTDT(CInt(iCntTpay)), StringTable.CachedText1523())
                    sText &= Space(1)
                    sText &= ReportHelpers.FormatNumberValue(sTDT(CInt(iCntTbal)), StringTable.CachedString18257())
                    sText &= Space(1)
                    sText &= ReportHelpers.FormatNumberValue(sTDT(CInt(iCntTrfn)), StringTable.CachedString18257())
                Else
                    sText = Space(21)
                    sText &= ReportHelpers.FormatNumberValue(sTDT(CInt(iCntTpay)), StringTable.CachedText1523())
                    sText &= Space(1)
                    sText &= ReportHelpers.FormatNumberValue(sTDT(CInt(iCntTprt)), StringTable.CachedString18257())
                    sText &= Space(13)
                    sText &= ReportHelpers.FormatNumberValue(sTDT(CInt(iCntTrfn)), StringTable.CachedString18257())
                    sText &= Space(20)
                    sText &= ReportHelpers.FormatNumberValue(sTDT(CInt(iCntTbal)), StringTable.CachedText1523())
                End If
                ' Separator lines sit above and below the subtotal.
                ReportHelpers.AppendToBuffer(tktHndl, CStr(TotFstTkt(CInt(iCntAdvl))))
                ReportHelpers.AppendToBuffer(tDT(CInt(iCntTXBl)), sText)
                ReportHelpers.AppendToBuffer(tktHndl, CStr(TotFstTkt(CInt(iCntAdvl))))
            Next

            ' The grand-total footer starts with a fixed label plus 13 spaces, instead of the
            ' 58-space indent used in the single-query branch.
            If FrmInvdFort = 1 Then
                TotFstTkt(CInt(iCntRfno)) = StringTable.LazyStringAt32359() & Space(13)
                TotFstTkt(CInt(iCntRfno)) += ReportHelpers.FormatNumberValue(tDT(CInt(iCntProcd)), StringTable.CachedText1523())
                TotFstTkt(CInt(iCntRfno)) += Space(1)
                TotFstTkt(CInt(iCntRfno)) += ReportHelpers.FormatNumberValue(TotCkhd(iCntTbal), StringTable.CachedString18257())
                TotFstTkt(CInt(iCntRfno)) += Space(1)
                TotFstTkt(CInt(iCntRfno)) += ReportHelpers.FormatNumberValue(TotCkhd(iCntTrfn), StringTable.CachedString18257())
            Else
                TotFstTkt(CInt(iCntRfno)) = StringTable.LazyStringAt32359() & Space(13)
                TotFstTkt(CInt(iCntRfno)) += ReportHelpers.FormatNumberValue(tDT(CInt(iCntProcd)), StringTable.CachedText1523())
                TotFstTkt(CInt(iCntRfno)) += Space(1)
                TotFstTkt(CInt(iCntRfno)) += ReportHelpers.FormatNumberValue(TotCkhd(iCntTprt), StringTable.CachedString18257())
                TotFstTkt(CInt(iCntRfno)) += Space(13)
                TotFstTkt(CInt(iCntRfno)) += ReportHelpers.FormatNumberValue(TotCkhd(iCntTrfn), StringTable.CachedString18257())
                TotFstTkt(CInt(iCntRfno)) += Space(19)
                TotFstTkt(CInt(iCntRfno)) += ReportHelpers.FormatNumberValue(TotCkhd(iCntTbal), StringTable.CachedString18257())
            End If
            My.Forms.ReportForm.WriteRecordLine(ReportHelpers.LineCount, tDT(CInt(iCntTXBl)), TotFstTkt, ReportHelpers.PageNumber, True)
        End If

        ' Returns the report width; GenerateReport does not use it.
        Return Ttllnth
    End Function

    ''' <summary>
    ''' Formats one query row as a fixed-width line and writes it to the handle in slot iCntTXBl. It
    ''' adds the row's amounts into tDT's bill total and into the TotCkhd array passed in, which is
    ''' either the grand totals or a party subtotal. Columns are read from
    ''' DataHelpers.ConnectionHolder2.Reader, so that reader must be positioned on a row. iLine and
    ''' iPage are ByRef so a page break updates the caller's counters.
    ''' </summary>
    Public Function AppendRow(ByVal oReader As Object, ByRef iLine As Object, ByVal tDT As Object, ByVal FrmInvdFort As Object, ByVal FrmInvdtSort As Object,
                              ByVal TotFstTkt As Object, ByRef iPage As Object, ByVal FrmAsOnDt As Object, ByRef TotCkhd As Object) As Object
        If Not tDT(iCntCRD) Then tDT(iCntCRD) = True
        Dim sLine As Object, iDays As Object
        ' Balance is the bill amount minus the LookupString18597 column minus the GetString802
        ' column. Example: 1000 − 600 − 100 = 300.
        Dim iBal As Object = DataHelpers.ConnectionHolder2.Reader(StringTable.BillAmountKey()) - DataHelpers.ConnectionHolder2.Reader(StringTable.LookupString18597()) - DataHelpers.ConnectionHolder2.Reader(StringTable.GetString802())
        ' Overdue days are 0 when the row is settled (the LookupString18597 column equals bill
        ' minus GetString802) or when AsOnDate is not numerically later than the StringAt7231
        ' date. Otherwise they are the GetDateDifference from that date to AsOnDate. Example: 600
        ' against 1000 − 100 = 900 is unsettled, so days are counted.
        If DataHelpers.ConnectionHolder2.Reader(StringTable.LookupString18597()) = DataHelpers.ConnectionHolder2.Reader(StringTable.BillAmountKey()) - DataHelpers.ConnectionHolder2.Reader(StringTable.GetString802()) Then
            iDays = 0
        ElseIf Val(DataHelpers.AsOnDate) > Val(DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt7231())) Then
            iDays = mySWTOOL.melraRel.ToolModule.GetDateDifference(CStr(DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt7231())), DataHelpers.AsOnDate, True)
        Else
            iDays = 0
        End If

        sLine = StringTable.DefaultString()
        ' The leading columns are the month-day of the date field, a 12-character number field,
        ' and in sort 1 a 35-character extra field, each followed by two spaces.
        sLine += DateHelper.FormatMonthDay(CStr(DataHelpers.ConnectionHolder2.Reader(StringTable.DateText())))
        sLine += Space(2)
        sLine += DataHelpers.FitText(CStr(DataHelpers.ConnectionHolder2.Reader(StringTable.GetCachedString7866())), 12, " "c)
        sLine += Space(2)
        If FrmInvdtSort = 1 Then
            sLine += DataHelpers.FitText(CStr(DataHelpers.ConnectionHolder2.Reader(StringTable.LazyStringAt32360())), 35, " "c)
            sLine += Space(2)
        End If
        ' The bill amount comes first in both layouts. The column order after it must stay in step
        ' with the footer and subtotal lines built in BuildReport.
        sLine += ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.BillAmountKey()), StringTable.CachedText1523())
        sLine += Space(2)
        ' Layout 2 order: GetString802 amount, LookupString18598 date, LookupString18597 amount,
        ' StringAt7231 date, overdue days, balance.
        If FrmInvdFort = 2 Then
            sLine += ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.GetString802()), StringTable.CachedText1523())
            sLine += Space(2)
            sLine += DataHelpers.ToDisplayDate(Me.DtFrom.SetDateInShowFormat(CStr(DataHelpers.ConnectionHolder2.Reader(StringTable.LookupString18598())), True), False)
            sLine += Space(2)
            sLine += ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.LookupString18597()), StringTable.CachedText1523())
            sLine += Space(2)
            sLine += Me.DtFrom.SetDateInShowFormat(CStr(DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt7231())), True)
            sLine += Space(2)
            sLine += ReportHelpers.FormatNumberValue(iDays, StringTable.GetString9040())
            sLine += Space(2)
            sLine += ReportHelpers.FormatNumberValue(iBal, StringTable.CachedText1523())
        Else
            ' Layout 1 order: balance, then the LookupString18597 amount, then the
            ' LookupString18598 date. When the amount is zero, 13 spaces replace it so the date
            ' column keeps its position.
            sLine += ReportHelpers.FormatNumberValue(iBal, StringTable.CachedText1523())
            sLine += Space(2)
            If DataHelpers.ConnectionHolder2.Reader(StringTable.LookupString18597()) <> 0 Then
                sLine += ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.LookupString18597()), StringTable.CachedText1523())
            Else
                sLine += Space(13)
            End If
            sLine += Space(2)
            sLine += Me.DtFrom.SetDateInShowFormat(CStr(DataHelpers.ConnectionHolder2.Reader(StringTable.LookupString18598())), True)
        End If
        ReportHelpers.AppendToBuffer(tDT(iCntTXBl), CStr(sLine))
        ' The line counter moves before the page check, so the row that pushes it past 58 is
        ' written before the break.
        iLine += 1
        tDT(iCntProcd) += DataHelpers.ConnectionHolder2.Reader(StringTable.BillAmountKey())
        TotCkhd(iCntTbal) += iBal
        TotCkhd(iCntTpay) += DataHelpers.ConnectionHolder2.Reader(StringTable.BillAmountKey())
        TotCkhd(iCntTprt) += DataHelpers.ConnectionHolder2.Reader(StringTable.GetString802())
        TotCkhd(iCntTrfn) += DataHelpers.ConnectionHolder2.Reader(StringTable.LookupString18597())
        If iLine > 58 Then
            ReportHelpers.AppendToBuffer(Me.Handle, CStr(TotFstTkt(iCntAdvl)))
            ReportHelpers.AppendToBuffer(Me.Handle, CStr(ReportHelpers.FormFeedChar))
            ReportHelpers.AppendToBuffer(Me.Handle, StringTable.GetString1155())
            iPage += 1
            My.Forms.ReportForm.WriteSection(tDT(iCntTXBl), TotFstTkt, iPage)
            iLine = CallByName(TotFstTkt, StringTable.SizeMemberName(), CallType.Get) - 1
        End If
        Return True
    End Function

    ''' <summary>
    ''' On closing, the main form's list box is shown again. Unless DataHelpers.calledByEditKey is
    ''' set, the main party drop-down opens, and for Choice33 and Choice35 focus moves to the main
    ''' form's from-date.
    ''' </summary>
    Private Sub ChkcurLdgBal(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Forms.MainForm.MnLstBox.Visible = True
        If DataHelpers.calledByEditKey = False Then
            My.Forms.MainForm.CboParty.ShowDropDown()
            Select Case ReportType
                Case BalanceTools.Choice33, BalanceTools.Choice35
                    My.Forms.MainForm.DtFrom.Select()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' F10 runs the proceed handler, and Escape or Alt+F4 closes the form with the key marked
    ''' handled. A form gets these keys ahead of its child controls only when KeyPreview is set.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 Then
            btnSave_Click(sender, e)
        ElseIf e.KeyCode = Keys.Escape Or (e.Alt = True And e.KeyCode = Keys.F4) Then
            e.Handled = True
            btn_exit_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' The form stays hidden while it is positioned and its lookups configured, then is shown with
    ''' focus on the party box. Any failure is reported in a message box showing the error's
    ''' description and source.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Hide()
            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)

            Me.TxtParty.DbSourcePath = DataHelpers.CurrentPath
            ' The party lookup's condition depends on ReportType: Choice38 for Choice33, otherwise
            ' Choice29.
            Me.TxtParty.DbCondition = StringTable.GetString14525() & IIf(ReportType = BalanceTools.Choice33, BalanceTools.Choice38, BalanceTools.Choice29)
            Me.TxtParty.DbFieldNames = New String() {StringTable.FieldName1(), StringTable.FieldName2(), StringTable.FieldName3(), StringTable.FieldName4(), StringTable.FieldName5(), StringTable.FieldName6()}
            ' Column widths scale by ColumnScale. The last two columns get width 1, so they carry
            ' values but are practically hidden in the grid.
            Me.TxtParty.DbFieldWidth = New Integer() {CInt(250 * DataHelpers.ColumnScale), CInt(75 * DataHelpers.ColumnScale), CInt(80 * DataHelpers.ColumnScale), CInt(100 * DataHelpers.ColumnScale), 1, 1}
            Me.TxtParty.DbGridHeadText = New String() {StringTable.StringAt7197(), StringTable.CachedString528(), StringTable.TableNameText(), StringTable.HeaderText4(), StringTable.GetString1035(), StringTable.FieldName6()}

            Me.TxtAgent.DbSourcePath = DataHelpers.CurrentPath
            ' The agent lookup uses the same fields and headings, with a fixed condition.
            Me.TxtAgent.DbCondition = StringTable.GetString14525() & BalanceTools.Choice26
            Me.TxtAgent.DbFieldNames = New String() {StringTable.FieldName1(), StringTable.FieldName2(), StringTable.FieldName3(), StringTable.FieldName4(), StringTable.FieldName5(), StringTable.FieldName6()}
            Me.TxtAgent.DbFieldWidth = New Integer() {CInt(250 * DataHelpers.ColumnScale), CInt(75 * DataHelpers.ColumnScale), CInt(80 * DataHelpers.ColumnScale), CInt(100 * DataHelpers.ColumnScale), 1, 1}
            Me.TxtAgent.DbGridHeadText = New String() {StringTable.StringAt7197(), StringTable.CachedString528(), StringTable.TableNameText(), StringTable.HeaderText4(), StringTable.GetString1035(), StringTable.FieldName6()}

            ' Preselects the agent from TargetObject(PartyKey); GenerateReport later reads the
            ' agent code from this box's HelpValues.
            Me.TxtAgent.SetHelpValue(CInt(DataHelpers.TargetObject(DataHelpers.PartyKey)))
            ' The date boxes default to the current period's start and end.
            Me.DtFrom.Text = CStr(DateHelper.FormatDate(DataHelpers.PeriodStart, True))
            Me.DtTo.Text = CStr(DateHelper.FormatDate(DataHelpers.PeriodEnd, True))
            My.Forms.MainForm.LblTitle.Text = Me.LblTitle.Text
            MyBase.Show()
            Me.TxtParty.Focus()

        Catch ee As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Closing runs ChkcurLdgBal through the FormClosing event.
    ''' </summary>
    Private Sub btn_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_exit.Click
        Me.Close()

    End Sub


#Region "ON-SAVE"
    ''' <summary>
    ''' Proceed, also reached by F10, hands this form to ReportHelpers.ShowReportForm with
    ''' ReportHelpers.Slot12. Errors show a critical message box and the form stays open.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProceed.Click
        Try
            Dim iInvOutST As Integer = CInt(ReportHelpers.Slot12)
            ReportHelpers.ShowReportForm(iInvOutST, Me, False, False, False)

        Catch ee As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Nothing)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Key presses in the option buttons and combo boxes are forwarded to DataHelpers.HDownPress,
    ''' with the key code as an integer.
    ''' </summary>
    Private Sub KeyDwnPrs(sender As Object, e As KeyEventArgs) Handles RdInvDue.KeyDown, RdInvPay.KeyDown, CboAGENT.KeyDown, CboPARTY.KeyDown, RdSortParty.KeyDown, RdSortDate.KeyDown
        DataHelpers.HDownPress(sender, CInt(e.KeyCode))
    End Sub

    ''' <summary>
    ''' Builds the report as a table rendered into a text template instead of fixed-width lines.
    ''' Arguments keep the same positional meaning as in BuildReport. It loads the template into
    ''' ReportHelpers.OutputBuffer, runs the same query, and collects one cell array per row plus a
    ''' totals row. It then lets RenderTableList replace OutputBuffer with the rendered text.
    ''' Returns True.
    ''' </summary>
    Private Function MakeTktToSave(ByVal TktDt As Object, ByVal TktTotls As Object, ByVal FrmAsOnDt As Object, ByVal tktHndl As Object, ByVal FrmInvdFort As Object, ByVal FrmInvdtSort As Object,
                                   ByVal FrmDtUpto As Object, ByVal fromdtFrom As Object, ByVal iPrtyCd As Object) As Object
        ' The template path is TemplatePath plus a fixed stem, one of two middle parts chosen by
        ' layout, and a fixed ending.
        ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(CStr(DataHelpers.TemplatePath & StringTable.StringAt32361() & IIf(FrmInvdFort = 1,
                                                        StringTable.StringAt6464(), StringTable.LookupString18514()) & StringTable.CachedStringAt18835()))
        Dim bRET As Object = Nothing
        Dim tktSTR As String = StringTable.DefaultString()
        Dim iiTotls As New ArrayList, jjx As New ArrayList
        ' MsgFlr holds one row's cells: 7 in layout 1 (0–6) and 10 in layout 2 (0–9). MsgTyp is
        ' one slot longer, so slot 0 holds the row list and slots 1–7 or 1–10 hold headings.
        ' TotCkhd here is the run-state array indexed by the iCntCRD to iCntProcd group.
        Dim MsgFlr(CInt(IIf(FrmInvdFort = 1, 6, 9))) As Object, MsgTyp(MsgFlr.Length) As Object, TotCkhd(7) As Object
        Dim iCntLoop As Integer, i As Integer
        Dim strCombo As String = StringTable.DefaultString()

        TotCkhd(CInt(iCntCRD)) = False
        TotCkhd(CInt(iCntTXBl)) = tktHndl
        TotCkhd(CInt(iCntPymt)) = FrmDtUpto
        TotCkhd(CInt(iCntRctp)) = fromdtFrom
        TotCkhd(CInt(iCntProcd)) = 0

        ' Column totals, indexed by the iCntT* group.
        Dim iBalChkd(4) As Object
        iBalChkd(CInt(iCntTpay)) = 0.0
        iBalChkd(CInt(iCntTbal)) = 0.0
        iBalChkd(CInt(iCntTprt)) = 0.0
        iBalChkd(CInt(iCntTrfn)) = 0.0

        bRET = DataHelpers.ExtractSection(StringTable.StringAt32362(), StringTable.StringAt32363(), ReportHelpers.OutputBuffer)
        ' Same query base as BuildReport: the report-type fragment, the two dates through Val, and
        ' the optional agent filter.
        Dim strQuery As String = CStr(StringTable.GetCachedString2947() & IIf(FrmAsOnDt = BalanceTools.Choice33, StringTable.CachedText1277(), StringTable.CachedText1276()))
        strQuery = strQuery & StringTable.LazyStringAt32345() & Val(FrmDtUpto) & StringTable.CachedString18231() & Val(fromdtFrom)
        strQuery = CStr(strQuery + IIf(iPrtyCd > 0, StringTable.LazyStringAt32346() & iPrtyCd, StringTable.DefaultString()))
        ' strCombo becomes the caption: the report-type text, then the layout text, and in layout
        ' 1 the agent's account name when an agent is chosen.
        strCombo = CStr(strCombo + IIf(FrmAsOnDt = BalanceTools.Choice33, StringTable.LazyStringAt32347(), StringTable.LazyStringAt32348()))
        If FrmInvdFort = 1 Then
            strCombo = CStr(strCombo + (StringTable.LazyStringAt32349() & IIf(iPrtyCd > 0, StringTable.AgentPrefixText() & DataHelpers.FitText(CStr(DataHelpers.ReadScalarValue(DataHelpers.ConnectionHolder.connectionString, CStr(StringTable.AccountQueryPrefix() & iPrtyCd), True)), 35, " "c).Trim() & StringTable.AgentSuffixText(), StringTable.DefaultString())))
        Else
            strCombo &= StringTable.LookupString18520()
        End If
        ' The party filter applies only in sort 1 and only with the first selected ID. This path
        ' has no per-party loop, so sort 2 reads all parties in one query.
        If FrmInvdtSort = 1 And Me.TxtParty.Text.Trim <> StringTable.DefaultString() Then
            strQuery = CStr(strQuery + (StringTable.CachedText1235() & TktTotls(1)))
        End If
        ' Called before any row entry is added to iiTotls, so whatever it adds comes before the
        ' rows and totals.
        My.Forms.ReportForm.BuildReportRows(iiTotls, strCombo, False, StringTable.DefaultString(), False, False)

        ' Column headings per layout, in the same order as the cells filled for each row below.
        ' Layout 2 also adds an entry keyed by StringAt32365 holding one of two texts chosen by
        ' report type.
        If FrmInvdFort = 1 Then
            strQuery &= StringTable.LazyStringAt32353()
            MsgTyp(1) = StringTable.LookupString17194()
            MsgTyp(2) = StringTable.LookupString17193()
            MsgTyp(3) = StringTable.LookupString17195()
            MsgTyp(4) = StringTable.StringAt32364()
            MsgTyp(5) = StringTable.LookupString18595()
            MsgTyp(6) = StringTable.ColumnHeaderText()
            MsgTyp(7) = StringTable.GetString19898()
        Else
            MsgTyp(1) = StringTable.LookupString17194()
            MsgTyp(2) = StringTable.LookupString17193()
            MsgTyp(3) = StringTable.LookupString17195()
            MsgTyp(4) = StringTable.StringAt32364()
            MsgTyp(5) = StringTable.LookupString18586()
            MsgTyp(6) = StringTable.LookupString18594()
            MsgTyp(7) = StringTable.LookupString18589()
            MsgTyp(8) = StringTable.GetString19898()
            MsgTyp(9) = StringTable.LookupString18588()
            MsgTyp(10) = StringTable.LookupString18595()
            iiTotls.Add(New Object() {StringTable.StringAt32365(), IIf(FrmAsOnDt = BalanceTools.Choice33, StringTable.Text19510(), StringTable.LazyStringAt32270())})
        End If

        ' The ordering fragments here are StringAt32366 and StringAt32367, not the ones
        ' BuildReport uses.
        DataHelpers.ConnectionHolder2.Command = New OleDbCommand(CStr(strQuery & IIf(Me.RdSortParty.Checked, StringTable.StringAt32366(), StringTable.StringAt32367())), DataHelpers.ConnectionHolder2.connectionString)
        DataHelpers.ConnectionHolder2.Reader = DataHelpers.ConnectionHolder2.Command.ExecuteReader()
        While DataHelpers.ConnectionHolder2.Reader.Read()
            ' A fresh array of the same size is needed for every row. jjx stores references, so
            ' reusing one array would make every stored row show the last row's values.
            ReDim MsgFlr(MsgFlr.Length - 1)
            ' The balance matches AppendRow but is converted with CInt, which rounds to a whole
            ' number by banker's rounding (300.5 becomes 300, 301.5 becomes 302). The rounded
            ' value feeds both the cell and the balance total.
            iCntLoop = CInt(DataHelpers.ConnectionHolder2.Reader(StringTable.BillAmountKey()) - DataHelpers.ConnectionHolder2.Reader(StringTable.LookupString18597()) - DataHelpers.ConnectionHolder2.Reader(StringTable.GetString802()))
            MsgFlr(0) = DateHelper.FormatMonthDay(CStr(DataHelpers.ConnectionHolder2.Reader(StringTable.DateText())))
            MsgFlr(1) = DataHelpers.FitText(CStr(DataHelpers.ConnectionHolder2.Reader(StringTable.GetCachedString7866())), 12, " "c).Trim()
            ' Cell 2 is the account name for the row's LazyString2009 field, fetched by one scalar
            ' query per row, fitted to 21 characters and trimmed.
            MsgFlr(2) = DataHelpers.FitText(CStr(DataHelpers.ReadScalarValue(DataHelpers.ConnectionHolder.connectionString, CStr(StringTable.AccountQueryPrefix() & DataHelpers.ConnectionHolder2.Reader(StringTable.LazyString2009())), True)), 21, " "c).Trim()
            MsgFlr(3) = ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.BillAmountKey()), StringTable.CachedText1523())
            ' Layout 2 fills cells 4–9 in AppendRow's layout-2 order, using the same overdue-day
            ' rule. Layout 1 fills cells 4–6 and leaves cell 5 empty when the LookupString18597
            ' amount is zero.
            If FrmInvdFort = 2 Then
                If DataHelpers.ConnectionHolder2.Reader(StringTable.LookupString18597()) = DataHelpers.ConnectionHolder2.Reader(StringTable.BillAmountKey()) - DataHelpers.ConnectionHolder2.Reader(StringTable.GetString802()) Then
                    i = 0
                ElseIf Val(DataHelpers.AsOnDate) > Val(DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt7231())) Then
                    i = mySWTOOL.melraRel.ToolModule.GetDateDifference(CStr(DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt7231())), DataHelpers.AsOnDate, True)
                Else
                    i = 0
                End If
                MsgFlr(4) = ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.GetString802()), StringTable.CachedText1523())
                MsgFlr(5) = DataHelpers.ToDisplayDate(Me.DtFrom.SetDateInShowFormat(CStr(DataHelpers.ConnectionHolder2.Reader(StringTable.LookupString18598())), True), False)
                MsgFlr(6) = ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.LookupString18597()), StringTable.CachedText1523())
                MsgFlr(7) = Me.DtFrom.SetDateInShowFormat(CStr(DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt7231())), True)
                MsgFlr(8) = ReportHelpers.FormatNumberValue(i, StringTable.GetString9040())
                MsgFlr(9) = ReportHelpers.FormatNumberValue(iCntLoop, StringTable.CachedText1523())
            Else
                MsgFlr(4) = ReportHelpers.FormatNumberValue(iCntLoop, StringTable.CachedText1523())
                If DataHelpers.ConnectionHolder2.Reader(StringTable.LookupString18597()) <> 0 Then
                    MsgFlr(5) = ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.LookupString18597()), StringTable.CachedText1523())
                Else
                    MsgFlr(5) = StringTable.DefaultString()
                End If
                MsgFlr(6) = Me.DtFrom.SetDateInShowFormat(CStr(DataHelpers.ConnectionHolder2.Reader(StringTable.LookupString18598())), True)
            End If
            jjx.Add(MsgFlr)
            ' Bill amounts accumulate in TotCkhd's iCntProcd slot, and the four column totals
            ' accumulate in iBalChkd.
            TotCkhd(CInt(iCntProcd)) += DataHelpers.ConnectionHolder2.Reader(StringTable.BillAmountKey())
            iBalChkd(CInt(iCntTbal)) += iCntLoop
            iBalChkd(CInt(iCntTpay)) += DataHelpers.ConnectionHolder2.Reader(StringTable.BillAmountKey())
            iBalChkd(CInt(iCntTprt)) += DataHelpers.ConnectionHolder2.Reader(StringTable.GetString802())
            iBalChkd(CInt(iCntTrfn)) += DataHelpers.ConnectionHolder2.Reader(StringTable.LookupString18597())
        End While
        DataHelpers.CloseReader(DataHelpers.ConnectionHolder2.Command, DataHelpers.ConnectionHolder2.Reader, Nothing)

        ' The row list goes into slot 0 before the block is added. Clone stores a shallow copy, so
        ' later writes to MsgTyp's slots do not change the stored block.
        MsgTyp(0) = jjx
        iiTotls.Add(New Object() {StringTable.LookupString17190(), MsgTyp.Clone()})
        jjx = New ArrayList
        ' Totals row: layout 2 has four cells (bill, GetString802, LookupString18597 and balance
        ' totals); layout 1 has three (bill, balance and LookupString18597 totals). Each is
        ' followed by its headings, with the row list in slot 0.
        If FrmInvdFort = 2 Then
            ReDim MsgFlr(3)
            MsgFlr(0) = ReportHelpers.FormatNumberValue(TotCkhd(CInt(iCntProcd)), StringTable.CachedString18214())
            MsgFlr(1) = ReportHelpers.FormatNumberValue(iBalChkd(CInt(iCntTprt)), StringTable.CachedString18214())
            MsgFlr(2) = ReportHelpers.FormatNumberValue(iBalChkd(CInt(iCntTrfn)), StringTable.CachedString18214())
            MsgFlr(3) = ReportHelpers.FormatNumberValue(iBalChkd(CInt(iCntTbal)), StringTable.CachedString18214())
            jjx.Add(MsgFlr)
            MsgTyp = New Object() {jjx, StringTable.LookupString18611(), StringTable.StringAt17857(), StringTable.LookupString18507(), StringTable.LookupString18613()}
        Else
            ReDim MsgFlr(2)
            MsgFlr(0) = ReportHelpers.FormatNumberValue(TotCkhd(CInt(iCntProcd)), StringTable.CachedString18214())
            MsgFlr(1) = ReportHelpers.FormatNumberValue(iBalChkd(CInt(iCntTbal)), StringTable.CachedString18214())
            MsgFlr(2) = ReportHelpers.FormatNumberValue(iBalChkd(CInt(iCntTrfn)), StringTable.CachedString18214())
            jjx.Add(MsgFlr)
            MsgTyp = New Object() {jjx, StringTable.LookupString18611(), StringTable.LookupString18613(), StringTable.TotalHeaderText()}
        End If
        iiTotls.Add(New Object() {StringTable.CachedText1524(), MsgTyp})

        ' Renders every collected entry into the template text and replaces OutputBuffer with the
        ' result.
        ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(iiTotls, ReportHelpers.OutputBuffer)

        Return True
    End Function

End Class
End Namespace
