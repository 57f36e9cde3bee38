' Builds the batch register's HTML report and runs the filter controls of the GBATCHREP form that
' feed it. PrintBatchDetail reads an HTML template, cuts it into parts with GetHtmTableInfo, fills
' placeholder tokens through PrintReportArr, and leaves the finished page in the shared filestr
' field. In lot-wise mode it walks TransArr and adds one block per lot through BatchDetailRep. The
' period radio buttons and the month and quarter lists write from/to date strings into DtFrom and
' DtTo, counting an April-to-March year that starts in CurrYear. Two pickers, one for parties and
' one for batches, let the user tick grid rows, hide rows by a substring, and write back either
' the single ticked name or a count; HlpOpenFlag is shared between the party help button and the
' text box focus handler.
Imports ValriLio.plbs
Imports ValriLio.Tool
Imports ValriLio.myIDE
Imports ValriLio.GstTool
Namespace ValriLio
Partial Public Class GBATCHREP
    Inherits Form

    ''' <summary>
    ''' Returns True even when the Catch has shown an error; the page itself is left in filestr,
    ''' which is cleared first so a failed run leaves no page from an earlier call.
    ''' </summary>
    Public Function PrintBatchDetail() As Boolean
        Dim bodyhtml As String = ""
        filestr = ""
        Try
            'PRINTING REPORT
            Dim PREVLOTSIZECODE As String = ""
            Dim TransCnt As Integer = 0
            Dim PrevLotNo As String = ""
            ' Indices 1 and 2 become running sums of columns 5 and 6 of each TransArr row; index 0
            ' is not touched here.
            Dim calrepqty() As Double = New Double(2) {}
            Dim RepHead As New ArrayList

            ' Declaring llBind(13) gives 14 slots, indices 0 to 13.
            Dim llBind(13) As Object

            Dim lsTranR As New ArrayList
            ' Sized llBind.Length, so 15 slots: 1 to 14 hold the placeholder tokens, and index 0
            ' receives the row list in the in/out branch.
            Dim dbflag() As Object = New Object(llBind.Length) {}
            Dim BATCHINFO As Object = Nothing
            SetReportArr(calrepqty)
            dbflag(1) = "?ino?"
            dbflag(2) = "?dt?"
            dbflag(3) = "?party?"
            dbflag(4) = "?gn?"
            dbflag(5) = "?des?"
            dbflag(6) = "?pamt?"
            dbflag(7) = "?samt?"
            dbflag(8) = "?cval?"
            dbflag(9) = "?cval1?"
            dbflag(10) = "?cval2?"
            dbflag(11) = "?cval3?"

            dbflag(12) = "?qclr?"
            dbflag(13) = "?qbal?"
            dbflag(14) = "?ty?"
            GPSREG.SetReportHead(RepHead, "GST BATCH REGISTER", False, "")
            ' "From <date>" appears only when Dt(1) is set and " to <date>" only when Dt(2) is
            ' set; with both empty the header text is empty.
            RepHead.Add(New Object() {"?frdate?", IIf(Dt(1) <> "", "From " & DtFrom.Text, "") & IIf(Dt(2) <> "", " to " & DtTo.Text, "")})

            If ChkLotwise.Checked = True Then
                filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\GSTREPORT\GREPORT\GLOTDESC.HTML")
                filestr = PrintReportArr(RepHead, filestr)
                ' Joining parts 2 and 3 leaves out the LOTDET1 to LOTDET4 block; part 1 of the
                ' LOTDET block found next is the row template handed to BatchDetailRep.
                BATCHINFO = GetHtmTableInfo("<LOTDET1>", "</LOTDET4>", filestr)
                filestr = BATCHINFO(2) & BATCHINFO(3)
                BATCHINFO = GetHtmTableInfo("<LOTDET>", "</LOTDET>", filestr)
                For loopcounter As Integer = 0 To TransArr.Count - 1
                    ' Rows are split into lot groups only when neither in-only nor out-only is
                    ' selected; otherwise every row lands in one list, written by the call after
                    ' the loop.
                    If RdLIN.Checked = False And RdLOut.Checked = False Then

                        ' A group ends when column 3 (size code) or column 4 (lot number) changes;
                        ' the first row also lands here unless both its columns are empty, and
                        ' then the empty list is passed with an empty label.
                        If PREVLOTSIZECODE <> TransArr(loopcounter)(3) Or PrevLotNo <> TransArr(loopcounter)(4) Then
                            bodyhtml &= BatchDetailRep(lsTranR, RepHead, calrepqty, BATCHINFO(1), IIf(PREVLOTSIZECODE.Trim <> "", PREVLOTSIZECODE & "-", "") & PrevLotNo, dbflag)
                            If PREVLOTSIZECODE <> TransArr(loopcounter)(3) Then
                                ' The page break goes in only on a size code change, not a lot
                                ' change, and only after some output exists, so the page never
                                ' opens with a break.
                                If bodyhtml.Trim <> "" And ChkPageBreak.Checked = True Then bodyhtml += ControlChars.NewLine & PAGEBREAK & ControlChars.NewLine
                                PREVLOTSIZECODE = TransArr(loopcounter)(3)
                                PrevLotNo = ""
                            End If
                            If PrevLotNo <> TransArr(loopcounter)(4) Then
                                PrevLotNo = TransArr(loopcounter)(4)
                            End If


                        End If
                    End If
                    ' Every row joins the current group, whatever the branch above decided.
                    lsTranR.Add(TransArr(loopcounter))

                    ' Val reads the leading number of the text, so a value with no leading digits
                    ' adds 0.
                    calrepqty(1) += Val(TransArr(loopcounter)(5))
                    calrepqty(2) += Val(TransArr(loopcounter)(6))


                Next
                ' The loop only writes a group when the next row differs, so the last group is
                ' written here. Label example: size "A" and lot "12" give "A-12"; a blank size
                ' gives "12".
                bodyhtml &= BatchDetailRep(lsTranR, RepHead, calrepqty, BATCHINFO(1), IIf(PREVLOTSIZECODE.Trim <> "", PREVLOTSIZECODE & "-", "") & PrevLotNo, dbflag)

                ' The collected lot blocks take the place of the LOTDET block inside the page.
                filestr = BATCHINFO(2) & bodyhtml & BATCHINFO(3)

            Else
                ' In/out layout: one table holding all rows rather than one block per lot.
                filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\GSTREPORT\GREPORT\GLOTINOUT.HTML")
                filestr = filestr.Replace("?dstr?", GSetupArr(GTILEBEL1))
                ' ChkPrnDtCol picks the block to leave out: ticked drops LOTDET and fills the
                ' ctext1 and ctext3 headings from setup; unticked drops LOTDET1.
                If ChkPrnDtCol.Checked = True Then
                    BATCHINFO = GetHtmTableInfo("<LOTDET>", "</LOTDET>", filestr)
                    filestr = BATCHINFO(2) & BATCHINFO(3)
                    filestr = filestr.Replace("?ctext1?", GSetupArr(GGTEXT1))
                    filestr = filestr.Replace("?ctext3?", GSetupArr(GGDATE1))
                Else
                    BATCHINFO = GetHtmTableInfo("<LOTDET1>", "</LOTDET1>", filestr)
                    filestr = BATCHINFO(2) & BATCHINFO(3)
                End If

                lsTranR = TransArr
                ' A trailer row is added only when rows exist, so an empty report has none.
                If lsTranR.Count > 0 Then
                    ' Fresh 14-slot row: columns 5 and 6 show calrepqty(1) and calrepqty(2) in
                    ' bold, the slots set below are empty strings, and slots 9, 11 and 12 stay
                    ' Nothing.
                    llBind = New Object(llBind.Length - 1) {}
                    llBind(0) = ""
                    llBind(1) = ""
                    llBind(2) = ""
                    llBind(3) = ""
                    llBind(4) = ""
                    llBind(5) = "<b>" & Transform(calrepqty(1), "9999999999.99") & "</b>"
                    llBind(6) = "<b>" & Transform(calrepqty(2), "9999999999.99") & "</b>"
                    llBind(13) = ""
                    llBind(7) = ""
                    llBind(8) = ""
                    llBind(10) = ""
                    lsTranR.Add(llBind)
                End If

                dbflag(0) = lsTranR

                ' Clone gives the PSREC1 entry its own array of tokens; the row list inside it is
                ' shared, not copied.
                RepHead.Add(New Object() {"PSREC1", dbflag.Clone})
                filestr = PrintReportArr(RepHead, filestr)

            End If
        Catch
            ' The message box reports the error and filestr keeps whatever state it had reached.
            MsgBox(Err.Description)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Runs on month list changes and on both checking and unchecking the radio; CboMonth is shown
    ''' only while the radio is checked, yet the other controls are hidden either way.
    ''' </summary>
    Private Sub RdMonthly_CheckedChanged(sender As Object, e As EventArgs) Handles CboMonth.SelectedIndexChanged, RdMonthly.CheckedChanged
        If RdMonthly.Checked = True Then CboMonth.Visible = True
        CboQrt.Visible = False
        ' Falls back to the first month so the dates below always have an index to work from.
        If CboMonth.SelectedIndex < 0 Then CboMonth.SelectedIndex = 0
        DtFrom.Visible = False
        DtTo.Visible = False
        LblTODate.Visible = False
        ' Index 0 to 8 map to April to December of CurrYear (index + 4); 9 to 11 map to January to
        ' March of the next year (index - 8). With CurrYear 2024, index 9 gives "20250101".
        DtFrom.SetDateInShowFormat(CurrYear + IIf(CboMonth.SelectedIndex > 8, 1, 0) & (CboMonth.SelectedIndex + IIf(CboMonth.SelectedIndex > 8, -8, 4)).ToString.PadLeft(2, "0"c) & "01", False)
        ' Index 10 (February) ends on 29 when its year is divisible by 4, else 28; indices 0, 2,
        ' 5, 7 (Apr, Jun, Sep, Nov) end on 30; the rest on 31. With 2024, index 10 uses 2025, 2025
        ' Mod 4 = 1, giving "20250228".
        DtTo.SetDateInShowFormat(CurrYear + IIf(CboMonth.SelectedIndex > 8, 1, 0) & (CboMonth.SelectedIndex + IIf(CboMonth.SelectedIndex > 8, -8, 4)).ToString.PadLeft(2, "0"c) & IIf(CboMonth.SelectedIndex = 10, IIf((CurrYear + IIf(CboMonth.SelectedIndex > 8, 1, 0)) Mod 4 = 0, "29", "28"), IIf(CboMonth.SelectedIndex = 0 Or CboMonth.SelectedIndex = 2 Or CboMonth.SelectedIndex = 5 Or CboMonth.SelectedIndex = 7, "30", "31")), False)
    End Sub
    Private Sub RdQtr_CheckedChanged(sender As Object, e As EventArgs) Handles CboQrt.SelectedIndexChanged, RdQtr.CheckedChanged
        If RdQtr.Checked = True Then CboQrt.Visible = True
        CboMonth.Visible = False
        If CboQrt.SelectedIndex < 0 Then CboQrt.SelectedIndex = 0
        DtFrom.Visible = False
        DtTo.Visible = False
        LblTODate.Visible = False
        ' Index 0 is Apr to Jun, 1 Jul to Sep, 2 Oct to Dec of CurrYear; 3 is Jan to Mar of
        ' CurrYear + 1, e.g. 2024 gives "20250101" to "20250331".
        DtFrom.SetDateInShowFormat(CurrYear + IIf(CboQrt.SelectedIndex = 3, 1, 0) & IIf(CboQrt.SelectedIndex = 1, "0701", IIf(CboQrt.SelectedIndex = 2, "1001", IIf(CboQrt.SelectedIndex = 3, "0101", "0401"))), False)
        DtTo.SetDateInShowFormat(CurrYear + IIf(CboQrt.SelectedIndex = 3, 1, 0) & IIf(CboQrt.SelectedIndex = 1, "0930", IIf(CboQrt.SelectedIndex = 2, "1231", IIf(CboQrt.SelectedIndex = 3, "0331", "0630"))), False)

    End Sub
    Private Sub RdAnnaul_CheckedChanged(sender As Object, e As EventArgs) Handles RdAnnaul.CheckedChanged
        CboMonth.Visible = False
        CboQrt.Visible = False
        DtFrom.Visible = False
        DtTo.Visible = False
        LblTODate.Visible = False
        ' April 1 of CurrYear to March 31 of the next year; + binds before &, so CurrYear 2024
        ' gives "20250331".
        DtFrom.SetDateInShowFormat(CurrYear & "0401", False)
        DtTo.SetDateInShowFormat(CurrYear + 1 & "0331", False)
    End Sub
    ''' <summary>
    ''' The only mode that leaves dates to the user; the pickers keep whatever dates the last mode
    ''' set.
    ''' </summary>
    Private Sub RdPeriod_CheckedChanged(sender As Object, e As EventArgs) Handles RdPeriod.CheckedChanged
        CboMonth.Visible = False
        CboQrt.Visible = False
        DtFrom.Visible = True
        DtTo.Visible = True
        LblTODate.Visible = True
        DtFrom.Focus()
    End Sub

    ''' <summary>
    ''' RdLAll's own change is not handled here, but its state is read whenever one of the other
    ''' three changes. In-qty hides only for out-only, out-qty only for in-only, and the cleared and
    ''' balance columns stay shown unless none of All, In or Balance is checked.
    ''' </summary>
    Private Sub RdLAll_CheckedChanged(sender As Object, e As EventArgs) Handles RdLIN.CheckedChanged, RdLBalance.CheckedChanged, RdLOut.CheckedChanged
        DgLINQty.Visible = IIf(RdLOut.Checked = True, False, True)
        DgLOUTQty.Visible = IIf(RdLIN.Checked = True, False, True)
        ChkLotwise.Visible = IIf(RdLAll.Checked = True Or RdLBalance.Checked = True, True, False)
        ' Page breaks only matter in lot-wise output, so the option shows only when lot-wise is
        ' visible and ticked.
        ChkPageBreak.Visible = ChkLotwise.Visible And ChkLotwise.Checked
        DgLClr.Visible = IIf(RdLAll.Checked = True Or RdLIN.Checked Or RdLBalance.Checked, True, False)
        DgLBal.Visible = IIf(RdLAll.Checked = True Or RdLIN.Checked Or RdLBalance.Checked, True, False)
    End Sub

    Private Sub ChkLotwise_CheckedChanged(sender As Object, e As EventArgs) Handles ChkLotwise.CheckedChanged
        ChkPageBreak.Visible = ChkLotwise.Visible And ChkLotwise.Checked
    End Sub
    '*****************QUERING FOR PARTY NAME
    Private Sub DgParty_KeyDown(sender As Object, e As KeyEventArgs) Handles DgParty.KeyDown
        ' Enter ticks the current row and copies its name, then the back handler recounts every
        ' tick, so the box may show a count if other rows were already ticked; errors such as no
        ' current row are ignored.
        Try
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                TxtPartyNm.Text = DgParty.CurrentRow.Cells(DgPName.Name).Value
                DgParty.CurrentRow.Cells(DgPTick.Name).Value = True
                BtnPartyBack_Click(sender, e)
            End If
        Catch

        End Try

    End Sub
    ''' <summary>
    ''' Counts ticks over all rows, including rows hidden by the filter; when several are ticked the
    ''' last one's name is kept but the count is shown instead.
    ''' </summary>
    Private Sub BtnPartyBack_Click(sender As Object, e As EventArgs) Handles BtnPartyBack.Click
        Dim SelCount As Integer = 0
        Dim PartySingleName As String = ""
        For Lp As Integer = 0 To DgParty.RowCount - 1
            If DgParty(DgPTick.Name, Lp).Value = True Then
                PartySingleName = DgParty(DgPName.Name, Lp).Value.ToString.Trim
                SelCount += 1
            End If
        Next
        If SelCount > 1 Then
            ' e.g. three ticked rows give "Total Selected Account : 3".
            TxtPartyNm.Text = "Total Selected Account : " & SelCount
        ElseIf SelCount > 0 Then
            TxtPartyNm.Text = PartySingleName
        Else
            TxtPartyNm.Text = ""
        End If

        PnlParty.Visible = False
        TxtPartyNm.Enabled = True
        TxtPartyNm.Focus()
    End Sub
    Private Sub BtnPartyHelp_Click(sender As Object, e As EventArgs) Handles BtnPartyHelp.Click
        ' Set so that focus returning to an empty name box after the picker closes does not open
        ' it again at once.
        HlpOpenFlag = True
        PnlParty.Visible = True
        PnlParty.BringToFront()
        TxtPartyNm.Enabled = False
        DgParty.Focus()
    End Sub
    Private Sub TxtPartyNm_GotFocus(sender As Object, e As EventArgs) Handles TxtPartyNm.GotFocus
        BtnPartyHelp.Visible = True
        If TxtPartyNm.Text.Trim = "" Then
            Try
                ' First focus on an empty box opens the picker; the next focus, when the flag is
                ' set, only clears it, so the focus after that opens the picker again.
                If Not HlpOpenFlag Then
                    HlpOpenFlag = True
                    BtnPartyHelp_Click(sender, e)
                Else
                    HlpOpenFlag = False
                End If
            Catch
            End Try
        End If
    End Sub
    Private Sub TxtPartyNm_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtPartyNm.KeyDown

        ' Space opens the picker instead of typing a space; Enter sends Tab to move to the next
        ' control.
        If e.KeyCode = Keys.Space Then

            e.Handled = True
            BtnPartyHelp_Click(sender, e)
        ElseIf e.KeyCode = Keys.Enter Then
            My.Computer.Keyboard.SendKeys("{TAB}")
        End If
    End Sub
    Private Sub ChkSelAll_CheckedChanged(sender As Object, e As EventArgs) Handles ChkSelAll.CheckedChanged
        ' Sets every row's tick, hidden rows included, so rows hidden by the filter get ticked
        ' too.
        For loopcounter As Integer = 0 To DgParty.RowCount - 1
            DgParty(DgPTick.Name, loopcounter).Value = ChkSelAll.Checked
        Next
    End Sub
    Private Sub FillPartyHelp()
        Try
            ' Loads customers and suppliers from BALANCE sorted by name; the type codes are joined
            ' into the SQL text as they stand.
            FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,SRNO FROM BALANCE WHERE (TYPE = " & T_CUSTOMER & " OR TYPE = " & T_SUPPLIER & ") ORDER BY PARTYNM", DgParty)
            DGridSkin(DgParty, -1)
            ' With the setup flag "Y", each visible column from index 1 on is hidden unless
            ' listed; column 0 is never changed and columns already hidden stay hidden.
            If GSetupArr(GPARTYHELPCOL) = "Y" Then
                For loopcounter As Integer = 1 To DgParty.ColumnCount - 1
                    If DgParty.Columns(loopcounter).Visible = True Then
                        DgParty.Columns(loopcounter).Visible = False
                        For loopcounter1 As Integer = 0 To PartyHelpColArr.Count - 1
                            ' An entry holds the upper-case field name at 0, the display position
                            ' at 1 and an enabled flag at 2; the first enabled match sets the
                            ' position and shows the column.
                            If PartyHelpColArr(loopcounter1)(2) = True Then
                                If PartyHelpColArr(loopcounter1)(0) = UCase(DgParty.Columns(loopcounter).DataPropertyName) Then
                                    DgParty.Columns(loopcounter).DisplayIndex = PartyHelpColArr(loopcounter1)(1)
                                    DgParty.Columns(loopcounter).Visible = True
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                Next

            End If

        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub btnfilter_Click(sender As Object, e As EventArgs) Handles btnfilter.Click
        ' Case-insensitive substring test on the current cell's column over all rows, hidden ones
        ' too, so each query replaces the last instead of narrowing it; a row whose test throws,
        ' such as an empty cell, keeps its visibility.
        If Not IsNothing(DgParty.CurrentCell) Then
            If TxtMSearch.Text.Trim <> "" Then
                For LoopCounter1 As Integer = 0 To DgParty.RowCount - 1
                    Try
                        DgParty.Rows(LoopCounter1).Visible = IIf(DgParty.Rows(LoopCounter1).Cells(DgParty.CurrentCell.ColumnIndex).Value.ToString.ToUpper.IndexOf(TxtMSearch.Text.ToUpper) > -1, True, False)
                    Catch
                    End Try
                Next
            Else
                MsgBox("Enter value for Query !")
            End If
        End If
    End Sub
    Private Sub btnAll_Click(sender As Object, e As EventArgs) Handles btnAll.Click

        ' Shows all rows again; ticks are left as they are.
        For LoopCounter1 As Integer = 0 To DgParty.RowCount - 1
            Try
                DgParty.Rows(LoopCounter1).Visible = True
            Catch
            End Try
        Next

    End Sub
    '****************QUERING FOR LOT/DESC CODE STARTS
    Private Sub BtnBacthBack_Click(sender As Object, e As EventArgs) Handles BtnBacthBack.Click
        ' Same steps as the party back handler, reading the batch number column and writing to
        ' TxtHLotDesc.
        Dim SelCount As Integer = 0
        Dim BatchSingleName As String = ""
        For Lp As Integer = 0 To DgBatch.RowCount - 1
            If DgBatch(DgHBTick.Name, Lp).Value = True Then
                BatchSingleName = DgBatch(DgHBBALNO.Name, Lp).Value.ToString.Trim
                SelCount += 1
            End If
        Next
        If SelCount > 1 Then
            TxtHLotDesc.Text = "Total Selected Batches : " & SelCount
        ElseIf SelCount > 0 Then
            TxtHLotDesc.Text = BatchSingleName
        Else
            TxtHLotDesc.Text = ""
        End If

        PnlBatchHelp.Visible = False
        TxtHLotDesc.Enabled = True
        TxtHLotDesc.Focus()
    End Sub
    Private Sub BtnBatchQ_Click(sender As Object, e As EventArgs) Handles BtnBatchQ.Click
        If Not IsNothing(DgBatch.CurrentCell) Then
            If TxtBatchF.Text.Trim <> "" Then
                ' Same filter as the party grid, using TxtBatchF and the batch grid's current
                ' column.
                For LoopCounter1 As Integer = 0 To DgBatch.RowCount - 1
                    Try
                        DgBatch.Rows(LoopCounter1).Visible = IIf(DgBatch.Rows(LoopCounter1).Cells(DgBatch.CurrentCell.ColumnIndex).Value.ToString.ToUpper.IndexOf(TxtBatchF.Text.ToUpper) > -1, True, False)
                    Catch
                    End Try
                Next
            Else
                MsgBox("Enter value for Query !")
            End If
        End If
    End Sub
    Private Sub BtnBatchAll_Click(sender As Object, e As EventArgs) Handles BtnBatchAll.Click
        For LoopCounter1 As Integer = 0 To DgBatch.RowCount - 1
            Try
                DgBatch.Rows(LoopCounter1).Visible = True
            Catch
            End Try
        Next
    End Sub
    Private Sub ChkBatchAll_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBatchAll.CheckedChanged
        ' Ends equal to the row count when ticking all and 0 when unticking; the count label shows
        ' only in the ticked case.
        Dim LoopCounter As Integer = 0

        For loopcounter1 As Integer = 0 To DgBatch.RowCount - 1
            DgBatch(DgHBTick.Name, loopcounter1).Value = ChkBatchAll.Checked
            LoopCounter += IIf(ChkBatchAll.Checked, 1, 0)
        Next

        If ChkBatchAll.Checked Then
            LblSelBatch.Text = LoopCounter
            Label5.Visible = True
            LblSelBatch.Visible = True
        Else
            Label5.Visible = False
            LblSelBatch.Visible = False
        End If
    End Sub
    Private Sub BtnHLotDesc_Click(sender As Object, e As EventArgs) Handles BtnHLotDesc.Click
        ' Unlike the party picker, the grid is filled by FillBatchHelp each time before the panel
        ' is shown.
        HlpOpenFlag = True
        FillBatchHelp()
        PnlBatchHelp.Visible = True
        PnlBatchHelp.BringToFront()
        TxtHLotDesc.Enabled = False
        DgBatch.Focus()
    End Sub
End Class
End Namespace
