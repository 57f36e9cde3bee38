' Drives the bank/cash and GST dashboard panels of the MDISAcc form. The bank and cash buttons
' build a WHERE clause on the BALANCE table's TYPE and a nonzero balance column and pass it to
' FillBCDet, which fills DgBCDet and returns column totals. The period controls (month, quarter,
' annual, custom) set DtFrom and DtTo and then call BtnSRefresh_Click. That handler runs
' ViewGSTSummary to total GPURCH (inward) and GSALE (outward) documents into labels, while
' FillGSTDet breaks the same totals down by party or by B2B/B2C into DgGSDet. All queries run on
' the shared structY.Con connection, which this code never opens itself.
Imports System.Data.OleDb
Imports mySWTOOL
Imports mySWTOOL.ImsTools
Imports mySWTOOL.melraRel.Mydate1
Imports System.Linq
Imports AutocompleteMenuNS
Imports VALRILIO.ReportStatement
Imports myGTOOL
Imports System.Net.Mail
Imports system.net.Mime.MediaTypeNames
Imports System.Diagnostics.Process
Imports WebDriver
Imports WebDriver.Support.ElementFinder
Imports WebDriver.Support.ByExt
Imports WebDriver.Support
Imports WebDriver.Support.UI
Imports WebDriver.Support.UI.Select
Imports OpenQA.Selenium.Interactions
Imports OpenQA.Selenium.Keys
Imports OpenQA.Selenium

Namespace ValriLio

    Partial Public Class MDISAcc
        Inherits Form

        ''' <summary>
        ''' Lists bank accounts with a nonzero DBBAL and sets BBook's option flag to match; the "B"
        ''' detail flag makes FillBCDet give the bank title and show both the detail panel and
        ''' btnBCDet.
        ''' </summary>
        Private Sub BtnBRecV_Click(sender As Object, e As EventArgs) Handles BtnBRecV.Click
            BBook.OptionFlag = BPAYSLIP_CRECEIVED
            FillBCDet(" WHERE TYPE = " & T_BANK & " AND DBBAL<>0", True, "B")
        End Sub

        Private Sub BtnBPaid1_Click(sender As Object, e As EventArgs) Handles BtnBPaid1.Click
            BBook.OptionFlag = BCHEQUE_CPAID
            FillBCDet(" WHERE TYPE = " & T_BANK & " AND CRBAL<>0", True, "B")
        End Sub

        Private Sub BtnBNetBal_Click(sender As Object, e As EventArgs) Handles BtnBNetBal.Click
        End Sub

        ''' <summary>
        ''' Cash accounts with a nonzero opening balance; passing "" as the detail flag gives a CASH
        ''' title but hides btnBCDet and leaves pnlBCDet's visibility as it was.
        ''' </summary>
        Private Sub BtnCOpBalc_Click(sender As Object, e As EventArgs) Handles BtnCOpBalc.Click
            FillBCDet(" WHERE TYPE = " & T_CASH & " AND OPBAL<>0", True, "")

        End Sub

        Private Sub BtnCRecV_Click(sender As Object, e As EventArgs) Handles BtnCRecV.Click
            CBook.OptionFlag = BPAYSLIP_CRECEIVED
            FillBCDet(" WHERE TYPE = " & T_CASH & " AND DBBAL<>0", True, "C")
        End Sub

        Private Sub BtnCPaid1_Click(sender As Object, e As EventArgs) Handles BtnCPaid1.Click
            CBook.OptionFlag = BCHEQUE_CPAID
            FillBCDet(" WHERE TYPE = " & T_CASH & " AND CRBAL<>0", True, "C")
        End Sub

        ''' <summary>
        ''' Same as the opening-balance view but filtered on a nonzero CLBAL, again with no option
        ''' flag set and the "" detail flag.
        ''' </summary>
        Private Sub BtnCNetBal_Click(sender As Object, e As EventArgs) Handles BtnCNetBal.Click
            FillBCDet(" WHERE TYPE = " & T_CASH & " AND CLBAL<>0", True, "")
        End Sub

        ''' <summary>
        ''' Totals active (ENTFLAG = 1), non-cancelled purchase and sale documents and shows inward,
        ''' outward and net GST figures. It exits silently when structY is Nothing or its connection
        ''' is not open; the outer Try swallows any error from those checks, while the inner one
        ''' reports query errors in a message box.
        ''' </summary>
        Private Sub ViewGSTSummary()
            If IsNothing(structY) = True Then Exit Sub
            Try
                If structY.Con.State <> ConnectionState.Open Then Exit Sub

                Try
                    TabControl1.Visible = True

                    Dim PWhere As String, SWhere As String, GetI As Integer
                    ' Slots 0 to 5 hold total value, taxable value, IGST, CGST, SGST and CESS;
                    ' slot 6 collects the AlAmt amounts, which are then folded into the taxable
                    ' value.
                    Dim TINVATT(7) As Double, TSale(7) As Double
                    PWhere = " WHERE ENTFLAG = 1 AND CNCLFLG <> 'Y'"
                    SWhere = " WHERE ENTFLAG = 1 AND CNCLFLG <> 'Y'"

                    ' Annual mode applies no date filter at all, so its totals cover every
                    ' matching row regardless of what DtFrom and DtTo hold. The bounds compare
                    ' VAL(DATE) with the save-format value as numbers.
                    If RdAnnaul.Checked = False Then
                        Dim SDWhre As String = ""

                        ' A blank date leaves that side open; for example, only DtFrom filled
                        ' gives a lower bound only.
                        If DtFrom.IsBlankDate("", False) = False Then SDWhre &= " AND VAL(DATE)>=" & DtFrom.SetDateInSaveFormat
                        If DtTo.IsBlankDate("", False) = False Then SDWhre &= " AND VAL(DATE)<=" & DtTo.SetDateInSaveFormat

                        PWhere &= SDWhre
                        SWhere &= SDWhre
                    End If

                    TINVATT(0) = GetValue(structY.Con, "SELECT SUM(TAMTTDS) FROM GPURCH" & PWhere, True)
                    TINVATT(1) = GetValue(structY.Con, "SELECT SUM(AMTAFTDISC) FROM GPURCH" & PWhere, True)
                    ' AlAmt1 to AlAmt5 are summed only over rows whose matching AL1 to AL5 is
                    ' positive, so a row with AL2 = 0 contributes nothing from AlAmt2; the total
                    ' is added to the taxable value on the next line.
                    For GetI = 1 To 5
                        TINVATT(6) += GetValue(structY.Con, "SELECT SUM(AlAmt" & GetI & ") FROM GPURCH" & PWhere & " AND AL" & GetI & ">0", True)
                    Next GetI
                    TINVATT(1) += TINVATT(6)
                    TINVATT(2) = GetValue(structY.Con, "SELECT SUM(IGST) FROM GPURCH" & PWhere, True)
                    TINVATT(3) = GetValue(structY.Con, "SELECT SUM(CGST) FROM GPURCH" & PWhere, True)
                    TINVATT(4) = GetValue(structY.Con, "SELECT SUM(SGST) FROM GPURCH" & PWhere, True)
                    TINVATT(5) = GetValue(structY.Con, "SELECT SUM(CESS) FROM GPURCH" & PWhere, True)

                    TSale(0) = GetValue(structY.Con, "SELECT SUM(TAMTTDS) FROM GSALE" & SWhere, True)
                    TSale(1) = GetValue(structY.Con, "SELECT SUM(AMTAFTDISC) FROM GSALE" & SWhere, True)
                    For GetI = 1 To 5
                        TSale(6) += GetValue(structY.Con, "SELECT SUM(AlAmt" & GetI & ") FROM GSALE" & SWhere & " AND AL" & GetI & ">0", True)
                    Next GetI
                    TSale(1) += TSale(6)
                    TSale(2) = GetValue(structY.Con, "SELECT SUM(IGST) FROM GSALE" & SWhere, True)
                    TSale(3) = GetValue(structY.Con, "SELECT SUM(CGST) FROM GSALE" & SWhere, True)
                    TSale(4) = GetValue(structY.Con, "SELECT SUM(SGST) FROM GSALE" & SWhere, True)
                    TSale(5) = GetValue(structY.Con, "SELECT SUM(CESS) FROM GSALE" & SWhere, True)

                    LblTotInward.Text = plbs.Transform(TINVATT(0), "999999999999.99").Trim
                    LblIWTaxable.Text = plbs.Transform(TINVATT(1), "999999999999.99").Trim

                    LblIWIgst.Text = plbs.Transform(TINVATT(2), "999999999999.99").Trim
                    LblIWCgst.Text = plbs.Transform(TINVATT(3), "999999999999.99").Trim
                    LblIWSgst.Text = plbs.Transform(TINVATT(4), "999999999999.99").Trim
                    LblIWCess.Text = plbs.Transform(TINVATT(5), "999999999999.99").Trim

                    LblTotOutward.Text = plbs.Transform(TSale(0), "999999999999.99").Trim
                    LblOWTaxable.Text = plbs.Transform(TSale(1), "999999999999.99").Trim
                    LblOWIgst.Text = plbs.Transform(TSale(2), "999999999999.99").Trim
                    LblOWCgst.Text = plbs.Transform(TSale(3), "999999999999.99").Trim
                    LblOWSgst.Text = plbs.Transform(TSale(4), "999999999999.99").Trim
                    LblOWCess.Text = plbs.Transform(TSale(5), "999999999999.99").Trim

                    ' Net figures are outward minus inward, recomputed by parsing the formatted
                    ' label texts with Val rather than from the arrays, so they depend on the text
                    ' format; e.g. outward taxable 1500.00 and inward 1200.50 give 299.50.
                    LblNetVal.Text = plbs.Transform(Val(LblTotOutward.Text) - Val(LblTotInward.Text), "999999999999.99").Trim
                    LblNetTaxable.Text = plbs.Transform(Val(LblOWTaxable.Text) - Val(LblIWTaxable.Text), "999999999999.99").Trim
                    LblNetIgst.Text = plbs.Transform(Val(LblOWIgst.Text) - Val(LblIWIgst.Text), "999999999999.99").Trim
                    LblNetCgst.Text = plbs.Transform(Val(LblOWCgst.Text) - Val(LblIWCgst.Text), "999999999999.99").Trim
                    LblNetSgst.Text = plbs.Transform(Val(LblOWSgst.Text) - Val(LblIWSgst.Text), "999999999999.99").Trim
                    LblNetCess.Text = plbs.Transform(Val(LblOWCess.Text) - Val(LblIWCess.Text), "999999999999.99").Trim

                Catch
                    MsgBox(Err.Description)
                End Try

            Catch

            End Try

        End Sub


        ''' <summary>
        ''' Fills DgGSDet with GST totals for outward documents (xInOutFlag "O", table GSALE) or
        ''' otherwise inward ones (GPURCH). It produces either one row per party or one row each for
        ''' B2B and B2C, using the same status and date rules as ViewGSTSummary, and optionally
        ''' brings the detail panel forward.
        ''' </summary>
        Private Sub FillGSTDet(xInOutFlag As String, Optional xVisFlag As Boolean = False, Optional xPartywiseFlag As Boolean = False)
            Dim GstTot() As Double, iCMD As OleDbCommand, iReader As OleDbDataReader, J As Integer
            Try

                LblGSTitle.Text = IIf(xInOutFlag = "I", "INWARD", "OUTWARD") & " - GST SUMMARY DETAIL"
                Dim Where As String = ""

                If RdAnnaul.Checked = False Then
                    If DtFrom.IsBlankDate("", False) = False Then Where &= " AND VAL(DATE)>=" & DtFrom.SetDateInSaveFormat
                    If DtTo.IsBlankDate("", False) = False Then Where &= " AND VAL(DATE)<=" & DtTo.SetDateInSaveFormat
                End If

                DgGSDet.Rows.Clear()

                ' Seven slots: value, taxable value, IGST, CGST, SGST, CESS and, in party mode
                ' only, the party id.
                ReDim GstTot(6)

                iCMD = New OleDbCommand
                J = 0

                DgGSgstin.Visible = xPartywiseFlag
                DgGSState.Visible = xPartywiseFlag

                ' Control-break grouping: rows arrive ordered by PARTYNM, and a grid row is
                ' written each time the trimmed name changes, after which the running totals are
                ' reset.
                If xPartywiseFlag = True Then
                    Dim CurrPt As String = "", CurrPGst As String = "", CurrPst As String = ""

                    iCMD = New OleDbCommand("SELECT * FROM " & IIf(xInOutFlag = "O", "GSALE", "GPURCH") & " WHERE ENTFLAG = 1 AND CNCLFLG <> 'Y'" & Where & " ORDER BY PARTYNM", structY.Con)
                    iReader = iCMD.ExecuteReader
                    Do While iReader.Read
                        If CurrPt <> iReader!PARTYNM.ToString.Trim Then
                            ' Groups whose taxable total is zero or negative are dropped, so a
                            ' party with only zero-value documents gets no row.
                            If CurrPt <> "" And GstTot(1) > 0 Then
                                DgGSDet.Rows.Add(1)
                                DgGSDet.Item(DgGSDescr.Name, J).Value = CurrPt
                                DgGSDet.Item(DgGSgstin.Name, J).Value = CurrPGst
                                DgGSDet.Item(DgGSState.Name, J).Value = CurrPst
                                DgGSDet.Item(DgGSNetVAl.Name, J).Value = GstTot(0)
                                DgGSDet.Item(DgGSTaxable.Name, J).Value = GstTot(1)
                                DgGSDet.Item(DgGSIGST.Name, J).Value = GstTot(2)
                                DgGSDet.Item(DgGSCGST.Name, J).Value = GstTot(3)
                                DgGSDet.Item(DgGSSGST.Name, J).Value = GstTot(4)
                                DgGSDet.Item(DgGSCess.Name, J).Value = GstTot(5)
                                DgGSDet.Item(DgGSDescrID.Name, J).Value = GstTot(6)
                                J += 1

                            End If
                            ReDim GstTot(6)
                            CurrPt = iReader!PARTYNM.ToString.Trim
                            ' GSTIN comes from CGSTNO when CLINK is positive, otherwise from
                            ' PGSTNO; it and the state are taken from the first row of each group.
                            CurrPGst = IIf((iReader!CLINK) > 0, iReader!CGSTNO.ToString, iReader!PGSTNO.ToString)
                            CurrPst = iReader!Pstate.ToString
                        End If
                        GstTot(0) += iReader!TAMTTDS
                        GstTot(1) += iReader!AMTAFTDISC
                        GstTot(2) += iReader!igst
                        GstTot(3) += iReader!cgst
                        GstTot(4) += iReader!sgst
                        GstTot(5) += iReader!cess
                        ' Keeps the last positive PARTY value seen in the group as its id; if none
                        ' is positive, the id stays 0.
                        If iReader!PARTY > 0 Then GstTot(6) = CDbl(iReader!PARTY)
                    Loop
                    DisposeCmd(iCMD, iReader, Nothing)
                    ' Writes out the final group, which the loop never emits because no name
                    ' change follows it.
                    If CurrPt <> "" And GstTot(1) > 0 Then
                        DgGSDet.Rows.Add(1)
                        DgGSDet.Item(DgGSDescr.Name, J).Value = CurrPt
                        DgGSDet.Item(DgGSgstin.Name, J).Value = CurrPGst
                        DgGSDet.Item(DgGSState.Name, J).Value = CurrPst
                        DgGSDet.Item(DgGSNetVAl.Name, J).Value = GstTot(0)
                        DgGSDet.Item(DgGSTaxable.Name, J).Value = GstTot(1)
                        DgGSDet.Item(DgGSIGST.Name, J).Value = GstTot(2)
                        DgGSDet.Item(DgGSCGST.Name, J).Value = GstTot(3)
                        DgGSDet.Item(DgGSSGST.Name, J).Value = GstTot(4)
                        DgGSDet.Item(DgGSCess.Name, J).Value = GstTot(5)
                        DgGSDet.Item(DgGSDescrID.Name, J).Value = GstTot(6)
                        J += 1

                    End If

                    ' Party names get a column twice the default width; the B2B/B2C branch resets
                    ' it to the default.
                    DgGSDet.Columns.Item(DgGSDescr.Index).Width = DefColwidth * 2
                Else
                    ' One pass per EXFORMAT value, so documents with any other EXFORMAT do not
                    ' appear in this view.
                    For GetI As Integer = 0 To {"B2B", "B2C"}.Length - 1
                        ReDim GstTot(5)
                        iCMD = New OleDbCommand("SELECT * FROM " & IIf(xInOutFlag = "O", "GSALE", "GPURCH") & " WHERE ENTFLAG = 1 AND CNCLFLG <> 'Y' AND EXFORMAT = '" & {"B2B", "B2C"}(GetI) & "'" & Where, structY.Con)
                        iReader = iCMD.ExecuteReader
                        Do While iReader.Read
                            GstTot(0) += iReader!TAMTTDS
                            GstTot(1) += iReader!AMTAFTDISC
                            GstTot(2) += iReader!igst
                            GstTot(3) += iReader!cgst
                            GstTot(4) += iReader!sgst
                            GstTot(5) += iReader!cess
                        Loop
                        DisposeCmd(iCMD, iReader, Nothing)

                        If GstTot(1) > 0 Then
                            DgGSDet.Rows.Add(1)
                            DgGSDet.Item(DgGSDescr.Name, J).Value = {"B2B", "B2C"}(GetI)
                            DgGSDet.Item(DgGSNetVAl.Name, J).Value = GstTot(0)
                            DgGSDet.Item(DgGSTaxable.Name, J).Value = GstTot(1)
                            DgGSDet.Item(DgGSIGST.Name, J).Value = GstTot(2)
                            DgGSDet.Item(DgGSCGST.Name, J).Value = GstTot(3)
                            DgGSDet.Item(DgGSSGST.Name, J).Value = GstTot(4)
                            DgGSDet.Item(DgGSCess.Name, J).Value = GstTot(5)
                            ' B2B and B2C rows carry id 0 because each sums many parties.
                            DgGSDet.Item(DgGSDescrID.Name, J).Value = 0
                            J += 1
                        End If
                    Next
                    DgGSDet.Columns.Item(DgGSDescr.Index).Width = DefColwidth
                End If

            Catch
                ' Releases the command and reader even when the failure came mid-read; rows
                ' already added stay in the grid and are still shown below.
                DisposeCmd(iCMD, iReader, Nothing)
                MsgBox(Err.Description)
            End Try

            ' BtnGSInvDet.Tag records the mode that was shown, e.g. "OP" for outward party-wise or
            ' "I " for inward B2B/B2C. With xVisFlag set, the summary panel is disabled while the
            ' detail panel sits in front.
            If DgGSDet.RowCount > 0 Then
                PnlGSTSummary.Enabled = Not xVisFlag
                BtnGSInvDet.Tag = xInOutFlag & IIf(xPartywiseFlag = True, "P", " ")
                PnlGSDet.Visible = xVisFlag
                If xVisFlag = True Then
                    PnlGSDet.BringToFront()
                    DgGSDet.Focus()
                End If
            Else
                MsgBox("Data is not available !", MsgBoxStyle.Information)
            End If

        End Sub

        Private Sub RdMonthly_CheckedChanged(sender As Object, e As EventArgs) Handles CboMonth.SelectedIndexChanged, RdMonthly.CheckedChanged
            ' CheckedChanged also fires when RdMonthly becomes unchecked, so this handler runs
            ' then too and still refreshes the summary.
            CboMonth.Enabled = RdMonthly.Checked
            CboQrt.Enabled = False

            ' Because this handler also handles CboMonth.SelectedIndexChanged, assigning index 0
            ' here re-enters it before the lines below run.
            If CboMonth.SelectedIndex < 0 Then CboMonth.SelectedIndex = 0

            DtFrom.Visible = False : DtTo.Visible = False : LblTODate.Visible = False
            ' Month index 0 is April and 11 is March. Indexes above 8 add one to CurrYear and map
            ' to months 1 to 3 (index minus 8); the rest map to months 4 to 12 (index plus 4). The
            ' end day is 30 for indexes 0, 2, 5 and 7, 28 or 29 for index 10 by a divisible-by-4
            ' test, else 31. E.g. index 10 gives CurrYear+1, month "02", day "29" when that year
            ' divides by 4.
            DtFrom.SetDateInShowFormat(CurrYear + IIf(CboMonth.SelectedIndex > 8, 1, 0) & (CboMonth.SelectedIndex + IIf(CboMonth.SelectedIndex > 8, -8, 4)).ToString.PadLeft(2, "0"c) & "01", False)
            DtTo.SetDateInShowFormat(CurrYear + IIf(CboMonth.SelectedIndex > 8, 1, 0) & (CboMonth.SelectedIndex + IIf(CboMonth.SelectedIndex > 8, -8, 4)).ToString.PadLeft(2, "0"c) &
                                     IIf(CboMonth.SelectedIndex = 10, IIf((CurrYear + IIf(CboMonth.SelectedIndex > 8, 1, 0)) Mod 4 = 0, "29", "28"), IIf(CboMonth.SelectedIndex = 0 Or CboMonth.SelectedIndex = 2 Or CboMonth.SelectedIndex = 5 Or CboMonth.SelectedIndex = 7, "30", "31")), False)

            BtnSRefresh_Click(sender, e)
        End Sub

        Private Sub RdQtr_CheckedChanged(sender As Object, e As EventArgs) Handles CboQrt.SelectedIndexChanged, RdQtr.CheckedChanged
            CboQrt.Enabled = RdQtr.Checked
            CboMonth.Enabled = False

            ' Same re-entry as the monthly handler: setting the index raises
            ' CboQrt.SelectedIndexChanged, which is handled here.
            If CboQrt.SelectedIndex < 0 Then CboQrt.SelectedIndex = 0

            DtFrom.Visible = False : DtTo.Visible = False : LblTODate.Visible = False
            ' Quarter indexes 0 to 3 map to April-June, July-September and October-December of
            ' CurrYear, then January-March of CurrYear+1; e.g. index 3 gives CurrYear+1 with
            ' "0101" to "0331".
            DtFrom.SetDateInShowFormat(CurrYear + IIf(CboQrt.SelectedIndex = 3, 1, 0) & IIf(CboQrt.SelectedIndex = 1, "0701", IIf(CboQrt.SelectedIndex = 2, "1001", IIf(CboQrt.SelectedIndex = 3, "0101", "0401"))), False)
            DtTo.SetDateInShowFormat(CurrYear + IIf(CboQrt.SelectedIndex = 3, 1, 0) & IIf(CboQrt.SelectedIndex = 1, "0930", IIf(CboQrt.SelectedIndex = 2, "1231", IIf(CboQrt.SelectedIndex = 3, "0331", "0630"))), False)
            BtnSRefresh_Click(sender, e)
        End Sub

        Private Sub RdAnnaul_CheckedChanged(sender As Object, e As EventArgs) Handles RdAnnaul.CheckedChanged
            CboMonth.Enabled = False : CboQrt.Enabled = False
            DtFrom.Visible = False : DtTo.Visible = False : LblTODate.Visible = False
            ' Sets the full April-to-March year for display only, since ViewGSTSummary and
            ' FillGSTDet skip the date filter while RdAnnaul is checked.
            DtFrom.SetDateInShowFormat(CurrYear & "0401", False)
            DtTo.SetDateInShowFormat((CurrYear + 1) & "0331", False)
            BtnSRefresh_Click(sender, e)
        End Sub

        ''' <summary>
        ''' The custom period only reveals the date boxes; no refresh runs until BtnSRefresh is
        ''' clicked.
        ''' </summary>
        Private Sub RdPeriod_CheckedChanged(sender As Object, e As EventArgs) Handles RdPeriod.CheckedChanged
            CboMonth.Enabled = False : CboQrt.Enabled = False
            DtFrom.Visible = True : DtTo.Visible = True : LblTODate.Visible = True
            DtFrom.Focus()
        End Sub

        Private Sub RdDefault_KeyDown(sender As Object, e As KeyEventArgs) Handles RdAnnaul.KeyDown, RdMonthly.KeyDown, RdQtr.KeyDown, RdPeriod.KeyDown, CboMonth.KeyDown, CboQrt.KeyDown
            ContKyDwn(sender, e.KeyCode)
        End Sub

        Private Sub BtnSRefresh_Click(sender As Object, e As EventArgs) Handles BtnSRefresh.Click
            ViewGSTSummary()

        End Sub

        Private Sub BtnIWMonthly_Click(sender As Object, e As EventArgs) Handles BtnIWMonthly.Click
            ' Inward B2B/B2C breakdown shown in the detail panel; party-wise mode is left at its
            ' default of False here.
            FillGSTDet("I", True)
        End Sub

        Private Sub BtnOWMonthly_Click(sender As Object, e As EventArgs) Handles BtnOWMonthly.Click
            FillGSTDet("O", True)

        End Sub

    
    ''' <summary>
    ''' Loads BALANCE rows matching xCondStr into DgBCDet and returns four totals: opening balance,
    ''' DBBAL, CRBAL and closing balance. xCondStr is appended as is, so it must start with a space
    ''' and WHERE, as the button handlers pass it. A detail flag of "B" or "C" shows the detail
    ''' panel, "X" fills the grid without touching other controls, and any other value gives a CASH
    ''' title and hides btnBCDet.
    ''' </summary>
    Private Function FillBCDet(Optional ByVal xCondStr As String = "", Optional ByVal xVisFlag As Boolean = False, Optional xDetFlag As String = "") As Double()
        Dim xAry(3) As Double
        Dim Cmd2 As New OleDbCommand
        Dim Reader2 As OleDbDataReader
        Dim Con2 As OleDbConnection
        Dim xRNo As Integer = 0

        Try
            DgBCDet.Rows.Clear()

            ' Runs on structY.Con without checking its state; a closed connection throws into the
            ' Catch below, which reports the error and still returns the zero totals.
            Cmd2 = New OleDbCommand("SELECT PARTYNM,OPBAL,DBBAL,CRBAL,CLBAL,SRNO FROM BALANCE" & xCondStr, structY.Con)
            Reader2 = Cmd2.ExecuteReader()
            While Reader2.Read
                DgBCDet.Rows.Add(1)
                DgBCDet.Item(DgBCName.Name, xRNo).Value = Reader2.Item("PARTYNM").ToString().Trim
                DgBCDet.Item(DgBCOpbal.Name, xRNo).Value = Reader2.Item("OPBAL")
                DgBCDet.Item(DgBCAmtRec.Name, xRNo).Value = Reader2.Item("DBBAL")
                DgBCDet.Item(DgBCAmtPaid.Name, xRNo).Value = Reader2.Item("CRBAL")
                DgBCDet.Item(DgBCNetBal.Name, xRNo).Value = Reader2.Item("CLBAL")
                DgBCDet.Item(DgBCSRNO.Name, xRNo).Value = Reader2.Item("SRNO")

                ' Totals are summed from the grid cells just written; e.g. two rows with OPBAL 100
                ' and 250 give xAry(0) = 350.
                xAry(0) += DgBCDet.Item(DgBCOpbal.Name, xRNo).Value
                xAry(1) += DgBCDet.Item(DgBCAmtRec.Name, xRNo).Value
                xAry(2) += DgBCDet.Item(DgBCAmtPaid.Name, xRNo).Value
                xAry(3) += DgBCDet.Item(DgBCNetBal.Name, xRNo).Value
                xRNo += 1
            End While

            Con2 = Nothing
            DisposeCmd(Cmd2, Reader2, Con2)
        Catch
            DisposeCmd(Cmd2, Reader2)
            MsgBox(Err.Description)
        End Try
        ' Panels change only when at least one row was loaded; an empty result leaves them as they
        ' were and shows no message, unlike FillGSTDet.
        If DgBCDet.RowCount > 0 Then
            If xDetFlag <> "X" Then
                lblBCTitle.Text = IIf(xDetFlag = "B", "BANK", "CASH") & " SUMMARY DETAIL"
                DgBCDet.Tag = xDetFlag
                If xDetFlag = "B" Or xDetFlag = "C" Then
                    pnlBCDet.Visible = True
                    btnBCDet.Visible = True
                Else
                    btnBCDet.Visible = False
                End If

                ' With xVisFlag set, the summary panel is locked while the detail grid is brought
                ' to the front and focused.
                If xVisFlag = True Then
                    pnlBCSummary.Enabled = False

                    pnlBCDet.BringToFront()
                    DgBCDet.Focus()
                End If
            End If
        Else

        End If

        ' Totals are returned even after an error or an empty result, holding zeros or whatever
        ' was summed before the failure.
        Return xAry
    End Function
End Class

End Namespace
