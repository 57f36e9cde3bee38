' Builds and runs the GSTR-2B grid and summary queries for the period picked in cmbMonth.
' BtnProceed_Click checks that period, turns it into a Cmonth code, normalises GSTFLAG, fills the
' period filter lists and opens either the 2A ISD view or the B2B and ITC Available view.
' CmndHeader2B sets the form-level TypeStr, header text and base SELECT (CmdStr) for the chosen
' section. FillGridDetails then adds the month clause and every non-empty filter fragment to
' CmdStr to fill DgGrid or Dg2A and the total labels, or hands off to the summary fill routines.
' So CmdStr and TypeStr must be set for the current section before FillGridDetails runs.
Imports System.Data.OleDb
Imports System.Math
Imports ValriLio.myGTOOL
Imports mySWTOOL.melraRel

Namespace ValriLio
Partial Public Class GSTR2B
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This field is typed Object, so the later &lt;&gt; "" test is late-bound; a field still
    ''' Nothing compares equal to "" and its filter is skipped.
    ''' </summary>
    Private G2BMonthStr As Object
    Private AccPeriodStr, G2APeriodStr As Object
    ''' <summary>
    ''' Each *Str1 local holds one filter fragment already prefixed with " WHERE " or " AND ", so
    ''' the fragments can be joined in a fixed order after CmdStr.
    ''' </summary>
    Public Sub FillGridDetails()

        ' Flag records whether a WHERE has already been written, so the next fragment uses AND
        ' instead.
        Dim Flag As Boolean = False
        Try
            Dim PosStr1 As String = ""
            Dim CategoryStr1 As String = ""
            Dim RevchargeStr1 As String = ""
            Dim NotetypeStr1 As String = ""
            Dim GSTrateStr1 As String = ""
            Dim ITCEligibleStr1 As String = ""
            Dim AmendStr1 As String = ""
            Dim OutGSTINStr1 As String = ""
            Dim PMStr1 As String = ""
            Dim G1PeriodStr1 As String = ""
            Dim CredittakenStr1 As String = ""
            Dim MatchEntryStr1 As String = ""
            Dim AccPeriodStr1 As String = ""
            Dim G2APeriodStr1 As String = ""
            Dim G2BMonthStr1 As String = ""
            ' The month clause is built from the combo index, not from Cmonth. Indexes 13 to 16
            ' are quarters, 17 is the whole year and any other index uses the single month in
            ' Cmonth. Example: index 14 gives " WHERE CMONTH IN (7,8,9)".
            Select Case cmbMonth.SelectedIndex
                Case 13
                    RetQry = " WHERE CMONTH IN (4,5,6)"
                Case 14
                    RetQry = " WHERE CMONTH IN (7,8,9)"
                Case 15
                    RetQry = " WHERE CMONTH IN (10,11,12)"
                Case 16
                    RetQry = " WHERE CMONTH IN (1,2,3)"
                Case 17
                    ' For year 2020 the full-year list leaves out months 4, 5 and 6, matching the
                    ' April to June 2020 block in BtnProceed_Click.
                    If CurrYear = 2020 Then
                        RetQry = " WHERE CMONTH IN (7,8,9,10,11,12,1,2,3)"
                    Else
                        RetQry = " WHERE CMONTH IN (4,5,6,7,8,9,10,11,12,1,2,3)"
                    End If
                Case Else
                    RetQry = " WHERE CMONTH=" & Cmonth
            End Select
            ' Every branch of the Select sets RetQry, so Flag is True from here on and the filters
            ' below all take the AND form.
            If RetQry <> "" Then Flag = True
            ' The first five filters are trimmed before the empty test. The ones after them are
            ' compared as they stand.
            If PosStr.Trim <> "" Then
                If Flag = True Then PosStr1 = " AND " & PosStr Else PosStr1 = " WHERE " & PosStr : Flag = True
            End If
            If CategoryStr.Trim <> "" Then
                If Flag = True Then CategoryStr1 = " AND " & CategoryStr Else CategoryStr1 = " WHERE " & CategoryStr : Flag = True
            End If
            If RevchargeStr.Trim <> "" Then
                If Flag = True Then RevchargeStr1 = " AND " & RevchargeStr Else RevchargeStr1 = " WHERE " & RevchargeStr : Flag = True
            End If
            If NotetypeStr.Trim <> "" Then
                If Flag = True Then NotetypeStr1 = " AND " & NotetypeStr Else NotetypeStr1 = " WHERE " & NotetypeStr : Flag = True
            End If
            If GSTrateStr.Trim <> "" Then
                If Flag = True Then GSTrateStr1 = " AND " & GSTrateStr Else GSTrateStr1 = " WHERE " & GSTrateStr : Flag = True
            End If
            If ITCEligibleStr <> "" Then
                If Flag = True Then ITCEligibleStr1 = " AND " & ITCEligibleStr Else ITCEligibleStr1 = " WHERE " & ITCEligibleStr : Flag = True
            End If
            If AmendStr <> "" Then
                If Flag = True Then AmendStr1 = " AND " & AmendStr Else AmendStr1 = " WHERE " & AmendStr : Flag = True
            End If
            If OutGSTINStr <> "" Then
                If Flag = True Then OutGSTINStr1 = " AND " & OutGSTINStr Else OutGSTINStr1 = " WHERE " & OutGSTINStr : Flag = True
            End If
            If PMStr <> "" Then
                If Flag = True Then PMStr1 = " AND " & PMStr Else PMStr1 = " WHERE " & PMStr : Flag = True
            End If
            If G1PeriodStr <> "" Then
                If Flag = True Then G1PeriodStr1 = " AND " & G1PeriodStr Else G1PeriodStr1 = " WHERE " & G1PeriodStr : Flag = True
            End If
            If CredittakenStr <> "" Then
                If Flag = True Then CredittakenStr1 = " AND " & CredittakenStr Else CredittakenStr1 = " WHERE " & CredittakenStr : Flag = True
            End If
            If MatchEntryStr <> "" Then
                If Flag = True Then MatchEntryStr1 = " AND " & MatchEntryStr Else MatchEntryStr1 = " WHERE " & MatchEntryStr : Flag = True
            End If
            If AccPeriodStr <> "" Then
                If Flag = True Then AccPeriodStr1 = " AND " & AccPeriodStr Else AccPeriodStr1 = " WHERE " & AccPeriodStr : Flag = True
            End If
            If G2APeriodStr <> "" Then
                If Flag = True Then G2APeriodStr1 = " AND " & G2APeriodStr Else G2APeriodStr1 = " WHERE " & G2APeriodStr : Flag = True
            End If
            If G2BMonthStr <> "" Then
                If Flag = True Then G2BMonthStr1 = " AND " & G2BMonthStr Else G2BMonthStr1 = " WHERE " & G2BMonthStr : Flag = True
            End If
            ' When the summary panel is showing, the filter strings are not used here. XcurrBtn
            ' picks between the ITC Available and ITC Not Available summary fills.
            If PnlSummary.Visible = True Then
                PnlSummary.Visible = True : PnlSummary.BringToFront()
                pnlGrid.Visible = False
                DeshGridHeader()
                If XcurrBtn.Name = BtnITCAvail.Name Then
                    ITCAvailDeshFillGrid()
                Else
                    ITCNOTAvailDeshFillGrid()
                End If
            ElseIf pnlGrid.Visible = True Or pnl2ANew.Visible = True Then
                If pnlGrid.Visible = True Then
                    RetQry = RetQry & " AND LBLTITLE='" & TypeStr & "' AND GSTFLAG <> 1 "
                    ' The IMPG select list in CmndHeader2B has no PGSTIN column, so that section
                    ' sorts by TABID and BILLNO. The others sort by TABID, PGSTIN and BILLNO.
                    FillGridData(structY.Con, CmdStr & RetQry & PosStr1 & CategoryStr1 & RevchargeStr1 & NotetypeStr1 & GSTrateStr1 & ITCEligibleStr1 & AmendStr1 & OutGSTINStr1 & PMStr1 & G1PeriodStr1 & CredittakenStr1 & MatchEntryStr1 & AccPeriodStr1 & G2APeriodStr1 & G2BMonthStr1 & IIf(XcurrBtn.Name = BtnIMPG.Name, " ORDER BY TABID,BILLNO", " ORDER BY TABID,PGSTIN,BILLNO"), DgGrid)
                Else
                    RetQry = RetQry & " AND LBLTITLE='" & TypeStr & "' AND GSTFLAG=1 "
                    FillGridData(structY.Con, CmdStr & RetQry & PosStr1 & CategoryStr1 & RevchargeStr1 & NotetypeStr1 & GSTrateStr1 & ITCEligibleStr1 & AmendStr1 & OutGSTINStr1 & PMStr1 & G1PeriodStr1 & CredittakenStr1 & MatchEntryStr1 & AccPeriodStr1 & G2APeriodStr1 & G2BMonthStr1 & IIf(XcurrBtn.Name = BtnIMPG.Name, " ORDER BY TABID,BILLNO", " ORDER BY TABID,PGSTIN"), Dg2A)
                End If
                ' The same WHERE text, without CmdStr's column list, is kept in PrintretQuery. The
                ' totals below use it, so they cover exactly the rows in the grid.
                PrintretQuery = RetQry & PosStr1 & CategoryStr1 & RevchargeStr1 & NotetypeStr1 & GSTrateStr1 & ITCEligibleStr1 & AmendStr1 & OutGSTINStr1 & PMStr1 & G1PeriodStr1 & CredittakenStr1 & MatchEntryStr1 & AccPeriodStr1 & G2APeriodStr1 & G2BMonthStr1
                ' Each total is summed in the database and rounded to two places. For example, a
                ' sum of 1234.5678 is shown as 1234.57.
                LblNetval.Text = Math.Round(GetValue(structY.Con, "Select Sum(NETVAL) FROM " & Mastertable & PrintretQuery, False), 2)
                LblIGST.Text = Math.Round(GetValue(structY.Con, "Select Sum(TOTALIGST) FROM " & Mastertable & PrintretQuery, False), 2)
                LblCGST.Text = Math.Round(GetValue(structY.Con, "Select Sum(TOTALCGST) FROM " & Mastertable & PrintretQuery, False), 2)
                LblSGST.Text = Math.Round(GetValue(structY.Con, "Select Sum(TOTALSGST) FROM " & Mastertable & PrintretQuery, False), 2)
                LblCESS.Text = Math.Round(GetValue(structY.Con, "Select Sum(TOTALCESS) FROM " & Mastertable & PrintretQuery, False), 2)
                ' The count is read from whichever grid was just filled, not from a COUNT query.
                LblCount.Text = If(pnlGrid.Visible = True, DgGrid.RowCount, Dg2A.RowCount)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The order of steps matters: demo and period checks, then the Cmonth code, then GSTFLAG
    ''' cleanup, then either the 2A path or counts, filter lists and the B2B view.
    ''' </summary>
    Public Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click
        btnImportGSTR2B.Visible = False
        btnDownloadGSTR2BExcel.Visible = False
        lblDefDPath.Visible = True
        lblCopyPath.Visible = False
        ' Combo indexes 10, 11, 12 and 16 are refused before any other check, so those periods
        ' never reach the queries.
        If cmbMonth.SelectedIndex = 10 Or cmbMonth.SelectedIndex = 11 Or cmbMonth.SelectedIndex = 12 Then
            MsgBox("This Month is not allowed in Demo !")
            cmbMonth.Focus() : Exit Sub
        ElseIf cmbMonth.SelectedIndex = 16 Then
            MsgBox("This Month is not allowed in Demo !")
            cmbMonth.Focus() : Exit Sub
        End If
        ' Index 0 or no selection means no period was chosen.
        If cmbMonth.SelectedIndex <= 0 Then
            MsgBox("Please Select Period ! ", MsgBoxStyle.Information)
            cmbMonth.Focus() : Exit Sub
        End If
        ' In 2020, indexes 1 to 3 and the first quarter (13) are refused, as the message states.
        If CurrYear = 2020 And (cmbMonth.SelectedIndex <= 3 Or cmbMonth.SelectedIndex = 13) Then
            MsgBox("GSTR-2B is not applicable for Month April, May and June 2020 ! ", MsgBoxStyle.Information)
            cmbMonth.Focus() : Exit Sub
        End If
        ' Quarter indexes keep their own value as the code (13 to 16). The full year becomes 20
        ' and a single month goes through RetMonth. For example, index 15 gives Cmonth 15, which
        ' is later expanded to CMONTH IN (10,11,12).
        Select Case cmbMonth.SelectedIndex
            Case 13, 14, 15, 16
                Cmonth = cmbMonth.SelectedIndex
            Case 17
                Cmonth = 20
            Case Else
                Cmonth = RetMonth(cmbMonth.SelectedIndex, "")
        End Select
        Try
            ' The SELECT checks that Mastertable can be queried before the update. Any failure is
            ' ignored.
            If DBQuery(structY.Con, "SELECT * FROM " & Mastertable, False, True, "") = True Then
                ' Null GSTFLAG values are set to 0 so that the GSTFLAG <> 1 test in
                ' FillGridDetails includes those rows. A SQL comparison with NULL would leave them
                ' out.
                DBQuery(structY.Con, "UPDATE " & Mastertable & " SET GSTFLAG=0 WHERE Isnull(GSTFLAG)", True, True, "")
            End If
        Catch
        End Try
        ' With FormFlag2A2B = 1 the form goes straight to the 2A ISD view and skips the counts and
        ' filter lists below.
        If FormFlag2A2B = 1 Then
            CmndHeader(Btn2AISD.Name)
            cmbMonth.Enabled = False
            BtnProceed.Visible = False
            pnl2ANew.Visible = True
            pnl2ANew.BringToFront()
            Btn2AISD_Click(sender, e)
        Else
            ' The same period expansion as FillGridDetails, but without the leading WHERE, because
            ' each query below supplies its own.
            Dim CmonthStr As String = " CMONTH=" & Cmonth
            If Cmonth = 20 Then
                If CurrYear = 2020 Then
                    CmonthStr = " CMONTH IN (7,8,9,10,11,12,1,2,3)"
                Else
                    CmonthStr = " CMONTH IN (4,5,6,7,8,9,10,11,12,1,2,3)"
                End If

            ElseIf Cmonth >= 13 And Cmonth <= 16 Then
                Select Case Cmonth
                    Case 13
                        CmonthStr = " CMONTH IN (4,5,6)"
                    Case 14
                        CmonthStr = " CMONTH IN (7,8,9)"
                    Case 15
                        CmonthStr = " CMONTH IN (10,11,12)"
                    Case 16
                        CmonthStr = " CMONTH IN (1,2,3)"
                End Select
            Else
                CmonthStr = " CMONTH=" & Cmonth
            End If
            Try
                ' These counts put the locally entered purchases, credit notes and debit notes for
                ' the period beside the imported web records counted below. Each excludes
                ' cancelled entries (CNCLFLG 'Y').
                LblPurchase.Text = GetValue(structY.Con, "SELECT COUNT(*) FROM GPURCH WHERE ENTFLAG = 1 AND CNCLFLG <> 'Y' AND EXFORMAT='B2B' AND " & CmonthStr, True)
                LblCreditNote.Text = GetValue(structY.Con, "SELECT COUNT(*) FROM GPURCH WHERE ENTFLAG = 2 AND CNCLFLG <> 'Y' AND INVCTYPESTR='P' AND IEXFORMAT='B2B' AND IINVCTYPE<>3 AND " & CmonthStr, True)
                LblDebitNote.Text = GetValue(structY.Con, "Select COUNT(*) FROM GSALE WHERE ENTFLAG = 2 AND CNCLFLG <> 'Y' AND INVCTYPESTR='P' AND IEXFORMAT='B2B' AND IINVCTYPE<>3 AND " & CmonthStr, True)

                LblWebPurchase.Text = GetValue(structY.Con, "Select COUNT(*) FROM IMPUINVMAST WHERE INVTYPE='1' AND ISAMEND=0 AND " & CmonthStr, True)
                LblWebCredit.Text = GetValue(structY.Con, "Select COUNT(*) FROM IMDBCRNOTE WHERE OUTTYPE='I' AND CDTYPE='C' AND (INVTYPE<>'B2BUR' AND NOT (INVTYPE='IMPORT' AND GSTYPE='S')) AND ISAMEND=0 AND " & CmonthStr, True)
                LblWebDebit.Text = GetValue(structY.Con, "Select COUNT(*) FROM IMDBCRNOTE WHERE OUTTYPE='I' AND CDTYPE='D' AND (INVTYPE<>'B2BUR' AND NOT (INVTYPE='IMPORT' AND GSTYPE='S')) AND ISAMEND=0 AND " & CmonthStr, True)
            Catch
            End Try
            Try
                Try
                    ' The period lists are cleared first so that a second Proceed does not append
                    ' to the old entries.
                    cmbGSTR2BMonth.Items.Clear() : CmbG1Period.Items.Clear() : cmbGSTR2APeriod.Items.Clear() : cmbAccPeriod.Items.Clear()
                Catch
                End Try
                ' Each filter combo is filled with the distinct values of one period column for
                ' the chosen months, with "All" passed as the extra entry.
                FillMultiList(structY.Con, "SELECT DISTINCT FILERETURNPERIOD FROM " & Mastertable & " WHERE " & CmonthStr, CmbG1Period, "All", False)
                FillMultiList(structY.Con, "SELECT DISTINCT GSTR2PERIOD FROM " & Mastertable & " WHERE " & CmonthStr, cmbAccPeriod, "All", False)
                FillMultiList(structY.Con, "SELECT DISTINCT GSTR2APERIOD FROM " & Mastertable & " WHERE " & CmonthStr, cmbGSTR2APeriod, "All", False)
                FillMultiList(structY.Con, "SELECT DISTINCT CMONTHSTR FROM " & Mastertable & " WHERE " & CmonthStr, cmbGSTR2BMonth, "All", False)

                ' Current Period and Previous Period go into positions 1 and 2. If the list came
                ' back empty, "All" is put at 0 first so that those positions exist.
                If CmbG1Period.Items.Count > 0 Then
                    CmbG1Period.Items.Insert(1, "Current Period")
                    CmbG1Period.Items.Insert(2, "Previous Period")
                Else
                    CmbG1Period.Items.Insert(0, "All")
                    CmbG1Period.Items.Insert(1, "Current Period")
                    CmbG1Period.Items.Insert(2, "Previous Period")
                End If
            Catch
            End Try
            ' After the header is set to B2B and the month is locked, the ITC Available click
            ' handler is called, so the first view shown is that summary.
            CmndHeader(BtnB2B.Name)
            cmbMonth.Enabled = False
            BtnProceed.Visible = False
            PnlMain.Visible = True
            BtnITCAvail_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Returns the button for the given name, or Nothing if no case matches. The two ITC summary
    ''' cases set TypeStr and LblSummary but leave CmdStr as it was, because the summary fills do
    ''' not use it. TypeStr is matched against LBLTITLE in FillGridDetails, so each value must equal
    ''' the stored section label.
    ''' </summary>
    Private Function CmndHeader2B(Curbtn As String) As Button
        CmndHeader2B = Nothing
        Select Case Curbtn
            Case BtnB2B.Name
                TypeStr = "B2B"
                lblHeader.Text = "Taxable inward supplies received from registered persons (B2B)"
                CmdStr = "SELECT CMONTHSTR,GSTR2BMATCHFLAG,GSTR2APERIOD,COMPAREDATAFLAG,GSTR2PERIOD,LBLTITLE,CMONTH,FILERETURNPERIOD,FILERETURNDT,FILERETURNDTSTR,REMARK2B,BILLDATE,BILLDATESTR,BILLNO,PGSTIN,PNAME,BILLTYPE,TOTALVAL,POS,REVCHARGE,GSTRATE,NETVAL,TOTALIGST,TOTALCGST,TOTALSGST,TOTALCESS,ISITC,REASON,DIFFRATE,CREDITTAKENSTATUS,TABID FROM " & Mastertable & ""
                Return BtnB2B
            Case BtnB2BA.Name
                TypeStr = "B2BA"
                lblHeader.Text = "Amendments to previously filed invoices by supplier (B2BA)"
                CmdStr = "SELECT CMONTHSTR,GSTR2BMATCHFLAG,GSTR2APERIOD,COMPAREDATAFLAG,GSTR2PERIOD,LBLTITLE,CMONTH,FILERETURNPERIOD,FILERETURNDT,FILERETURNDTSTR,REMARK2B,BILLDATE,BILLDATESTR,BILLNO,PGSTIN,PNAME,BILLTYPE,TOTALVAL,POS,REVCHARGE,GSTRATE,NETVAL,TOTALIGST,TOTALCGST,TOTALSGST,TOTALCESS,ISITC,REASON,DIFFRATE,CREDITTAKENSTATUS,OBILLNO,OBILLDATE,OBILLDATESTR,TABID FROM " & Mastertable & ""
                Return BtnB2BA
            Case BtnCDNR.Name
                TypeStr = "CDNR"
                lblHeader.Text = "Debit/Credit notes (Original) (B2B-CDNR)"
                CmdStr = "SELECT CMONTHSTR,GSTR2BMATCHFLAG,GSTR2APERIOD,COMPAREDATAFLAG,GSTR2PERIOD,LBLTITLE,CMONTH,FILERETURNPERIOD,FILERETURNDT,FILERETURNDTSTR,REMARK2B,BILLDATE,BILLDATESTR,BILLNO,CDTYPE,PGSTIN,PNAME,BILLTYPE,TOTALVAL,POS,REVCHARGE,GSTRATE,NETVAL,TOTALIGST,TOTALCGST,TOTALSGST,TOTALCESS,ISITC,REASON,DIFFRATE,CREDITTAKENSTATUS,TABID FROM " & Mastertable & ""
                Return BtnCDNR
            Case BtnCDNRA.Name
                TypeStr = "CDNRA"
                lblHeader.Text = "Amendments to previously filed Credit/Debit notes by supplier (B2B-CDNRA)"
                CmdStr = "SELECT CMONTHSTR,GSTR2BMATCHFLAG,GSTR2APERIOD,COMPAREDATAFLAG,GSTR2PERIOD,LBLTITLE,CMONTH,FILERETURNPERIOD,FILERETURNDT,FILERETURNDTSTR,REMARK2B,BILLDATE,BILLDATESTR,BILLNO,CDTYPE,PGSTIN,PNAME,BILLTYPE,TOTALVAL,POS,REVCHARGE,GSTRATE,NETVAL,TOTALIGST,TOTALCGST,TOTALSGST,TOTALCESS,ISITC,REASON,DIFFRATE,CREDITTAKENSTATUS,OCDTYPE,OBILLNO,OBILLDATE,OBILLDATESTR,TABID FROM " & Mastertable & ""
                Return BtnCDNRA
            Case BtnISD.Name
                TypeStr = "ISD"
                lblHeader.Text = "ISD Credits (ISD)"
                ' ISD and ISDA select lists have no value, rate or POS columns, only the tax
                ' heads. The NETVAL total still runs against Mastertable with the same filters.
                CmdStr = "SELECT LBLTITLE,CMONTH,CDTYPE,PGSTIN,PNAME,BILLNO,BILLDATE,BILLDATESTR,OISDNO,OISDDATE,OISDDATESTR,TOTALIGST,TOTALCGST,TOTALSGST,TOTALCESS,FILERETURNPERIOD,FILERETURNDT,FILERETURNDTSTR,ISITC,TABID FROM " & Mastertable & ""
                Return BtnISD
            Case BtnISDA.Name
                TypeStr = "ISDA"
                lblHeader.Text = "Amendments ISD Credits received (ISDA)"
                CmdStr = "SELECT LBLTITLE,CMONTH,OCDTYPE,OBILLNO,OBILLDATE,OBILLDATESTR,CDTYPE,PGSTIN,PNAME,BILLNO,BILLDATE,BILLDATESTR,OISDNO,OISDDATE,OISDDATESTR,TOTALIGST,TOTALCGST,TOTALSGST,TOTALCESS,FILERETURNPERIOD,FILERETURNDT,FILERETURNDTSTR,ISITC,TABID FROM " & Mastertable & ""
                Return BtnISDA
            Case BtnIMPG.Name
                TypeStr = "IMPG"
                lblHeader.Text = "Import of goods from overseas on bill of entry (IMPG)"
                CmdStr = "SELECT LBLTITLE,CMONTH,ICEDATE,ICEDATESTR,PORTCODE,BILLNO,BILLDATE,BILLDATESTR,NETVAL,TOTALIGST,TOTALCESS,ISAMEND,TABID FROM " & Mastertable & ""
                Return BtnIMPG
            Case BtnIMPGSEZ.Name
                TypeStr = "IMPGSEZ"
                lblHeader.Text = "Import of goods from SEZ units/developers on bill of entry (IMPGSEZ)"
                CmdStr = "SELECT LBLTITLE,CMONTH,PGSTIN,PNAME,ICEDATE,ICEDATESTR,PORTCODE,BILLNO,BILLDATE,BILLDATESTR,NETVAL,TOTALIGST,TOTALCESS,ISAMEND,TABID FROM " & Mastertable & ""
                Return BtnIMPGSEZ
            Case BtnITCAvail.Name
                TypeStr = "ITCAVAIL"
                LblSummary.Text = "ITC Available Summary"
                Return BtnITCAvail
            Case BtnITCnotAvail.Name
                TypeStr = "ITCNOTAVAIL"
                LblSummary.Text = "ITC Not Available Summary"
                Return BtnITCnotAvail
        End Select
    End Function
End Class
End Namespace
