' Builds grid column layouts for the GSTR2B form and switches the form between its return
' sections. The section buttons share one click handler. It stores the pressed button in XcurrBtn,
' resets the filter combos, and shows either the summary panel or the detail grid. It then shows
' only the filter controls that suit that section. For detail sections it clears DgGrid's columns
' and calls CmndHeader, FillGridDetails and GridHeader in that order. GridHeader picks the 2A
' layout when FormFlag2A2B is 1 and the 2B layout otherwise, and the cell-enter handler later
' reads XcurrBtn to decide whether match-status tooltips apply.
Imports mySWTOOL.melraRel

Namespace ValriLio
Partial Public Class GSTR2B

    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Adds the columns of Dg2A for one 2A section, chosen by comparing Curbtn with the names of
    ''' the Btn2A* buttons. The column set and its order depend on that section. If Curbtn matches
    ''' no case, no columns are added, but the row and font styling at the end still runs.
    ''' </summary>
    Private Sub GridHeader2A(ByVal Curbtn As String)
        ' Running column position passed to each GrdColAdd call and bumped after it, so columns
        ' get consecutive positions starting at 0. The final TABID call of each case needs no
        ' increment because nothing follows it.
        Dim XintSrNo As Integer = 0

#Region "B2B Header"
        Select Case Curbtn
            ' ISD and ISDA share one layout. For ISD the positions run from LBLTITLE at 0 to TABID
            ' at 18. ISDA inserts four original-document columns after Month, which moves PGSTIN
            ' from 2 to 6 and TABID to 22.
            Case Btn2AISD.Name, Btn2AISDA.Name
                GrdColAdd(Dg2A, "LBLTITLE", "Type", 60, True, False, False, True, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1
                GrdColAdd(Dg2A, "CMONTH", "Month", 50, True, False, False, True, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1

                If Curbtn = Btn2AISDA.Name Then
                    GrdColAdd(Dg2A, "OCDTYPE", "Original ISD Document type", 120, True, True, False, False, True, False, XintSrNo, False)
                    XintSrNo = XintSrNo + 1
                    GrdColAdd(Dg2A, "OBILLNO", "Original Document number", 150, True, True, False, False, True, False, XintSrNo, False)
                    XintSrNo = XintSrNo + 1
                    ' Each date appears twice under the same heading, as a raw column and a STR
                    ' column. The two GrdColAdd calls differ only in the sixth argument. The same
                    ' pairing is used for BILLDATE, OISDDATE and ICEDATE.
                    GrdColAdd(Dg2A, "OBILLDATE", "Original Document Date", 120, True, False, False, False, True, False, XintSrNo, False)
                    XintSrNo = XintSrNo + 1
                    GrdColAdd(Dg2A, "OBILLDATESTR", "Original Document Date", 120, True, True, False, False, True, False, XintSrNo, False)
                    XintSrNo = XintSrNo + 1
                End If

                GrdColAdd(Dg2A, "PGSTIN", "GSTIN of ISD", 150, True, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1
                GrdColAdd(Dg2A, "PNAME", "Trade name/Legal name", 250, True, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1
                GrdColAdd(Dg2A, "CDTYPE", "ISD Document type", 120, True, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1
                GrdColAdd(Dg2A, "BILLNO", "Invoice number", 150, True, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1
                GrdColAdd(Dg2A, "BILLDATE", "Invoice Date", 120, True, False, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1
                GrdColAdd(Dg2A, "BILLDATESTR", "Invoice Date", 120, True, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1

                ' These original-invoice columns are added for both ISD and ISDA, unlike the
                ' original-document columns added above only for ISDA.
                GrdColAdd(Dg2A, "OISDNO", "Original Invoice number", 120, True, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1
                GrdColAdd(Dg2A, "OISDDATE", "Original Invoice Date", 120, True, False, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1
                GrdColAdd(Dg2A, "OISDDATESTR", "Original Invoice Date", 120, True, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1

                ' The tax amount columns pass False as the fifth argument, while the text and date
                ' columns pass True.
                GrdColAdd(Dg2A, "TOTALIGST", "Integrated Tax", 100, False, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1
                GrdColAdd(Dg2A, "TOTALCGST", "Central Tax", 100, False, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1
                GrdColAdd(Dg2A, "TOTALSGST", "State/UT", 100, False, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1
                GrdColAdd(Dg2A, "TOTALCESS", "Cess", 100, False, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1
                GrdColAdd(Dg2A, "FILEDSTATUS", "ISD GSTR-6 Filing status", 100, True, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1
                GrdColAdd(Dg2A, "AMNDPERIODTXT", "Amendment made, if any", 100, True, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1
                GrdColAdd(Dg2A, "AMNDPERIOD", "Tax Period in which Amended", 80, True, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1

                GrdColAdd(Dg2A, "TABID", "Tabid", 50, True, False, False, True, True, False, XintSrNo, False)

            ' TDS and TDSA differ only in the tax-period columns. Both add ORGAMNDPERIOD, and only
            ' TDSA adds AMNDPERIOD after it. TABID therefore lands at position 9 for TDS and 10
            ' for TDSA.
            Case Btn2ATDS.Name, Btn2ATDSA.Name
                GrdColAdd(Dg2A, "LBLTITLE", "Type", 60, True, False, False, True, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1
                GrdColAdd(Dg2A, "CMONTH", "Month", 50, True, False, False, True, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1
                GrdColAdd(Dg2A, "PGSTIN", "GSTIN of Deductor", 150, True, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1
                GrdColAdd(Dg2A, "PNAME", "Deductor's Name", 250, True, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1

                If Curbtn = Btn2ATDSA.Name Then
                    GrdColAdd(Dg2A, "ORGAMNDPERIOD", "Tax period of original GSTR 7", 120, True, True, False, False, True, False, XintSrNo, False)
                    XintSrNo = XintSrNo + 1

                    GrdColAdd(Dg2A, "AMNDPERIOD", "Tax period of amended GSTR 7", 150, True, True, False, False, True, False, XintSrNo, False)
                    XintSrNo = XintSrNo + 1
                Else
                    GrdColAdd(Dg2A, "ORGAMNDPERIOD", "Tax period of original GSTR 7", 120, True, True, False, False, True, False, XintSrNo, False)
                    XintSrNo = XintSrNo + 1
                End If

                GrdColAdd(Dg2A, "NETVAL", "Taxable value", 100, False, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1
                GrdColAdd(Dg2A, "TOTALIGST", "Integrated Tax", 100, False, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1
                GrdColAdd(Dg2A, "TOTALCGST", "Central Tax", 100, False, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1
                GrdColAdd(Dg2A, "TOTALSGST", "State/UT", 100, False, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1
                GrdColAdd(Dg2A, "TABID", "Tabid", 50, True, False, False, True, True, False, XintSrNo, False)

            ' TCS has a single layout with no amendment variant. The FILEDSTATUS key is reused
            ' here under the heading "Tax period of GSTR 8" rather than the filing-status heading
            ' used in the ISD layout.
            Case Btn2ATCS.Name
                GrdColAdd(Dg2A, "LBLTITLE", "Type", 60, True, False, False, True, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1
                GrdColAdd(Dg2A, "CMONTH", "Month", 50, True, False, False, True, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1
                GrdColAdd(Dg2A, "PGSTIN", "GSTIN of E-com. Operator", 150, True, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1
                GrdColAdd(Dg2A, "PNAME", "E-com. Operator's name", 250, True, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1

                ' This sits at position 4, after the two title columns and the two party columns.
                GrdColAdd(Dg2A, "FILEDSTATUS", "Tax period of GSTR 8", 120, True, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1

                GrdColAdd(Dg2A, "GROSSVAL", "Gross Value of  supplies", 100, False, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1

                GrdColAdd(Dg2A, "TOTALVAL", "Value of supplies returned", 100, False, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1

                GrdColAdd(Dg2A, "NETVAL", "Net amount liable for TCS", 100, False, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1

                GrdColAdd(Dg2A, "TOTALIGST", "Integrated Tax", 100, False, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1

                GrdColAdd(Dg2A, "TOTALCGST", "Central Tax", 100, False, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1

                GrdColAdd(Dg2A, "TOTALSGST", "State/UT", 100, False, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1

                GrdColAdd(Dg2A, "TABID", "Tabid", 50, True, False, False, True, True, False, XintSrNo, False)

            ' IMPGSEZ adds the supplier GSTIN and name right after Month, and IMPG has no party
            ' columns. As a result ICEDATE sits at position 2 for IMPG and 4 for IMPGSEZ, and
            ' every later column shifts by two.
            Case Btn2AIMPG.Name, Btn2AIMPGSEZ.Name
                GrdColAdd(Dg2A, "LBLTITLE", "Type", 60, True, False, False, True, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1
                GrdColAdd(Dg2A, "CMONTH", "Month", 50, True, False, False, True, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1
                If Curbtn = Btn2AIMPGSEZ.Name Then
                    GrdColAdd(Dg2A, "PGSTIN", "GSTIN of supplier", 150, True, True, False, False, True, False, XintSrNo, False)
                    XintSrNo = XintSrNo + 1
                    GrdColAdd(Dg2A, "PNAME", "Trade name/Legal name", 250, True, True, False, False, True, False, XintSrNo, False)
                    XintSrNo = XintSrNo + 1
                End If
                GrdColAdd(Dg2A, "ICEDATE", "Icegate Reference Date", 120, True, False, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1
                GrdColAdd(Dg2A, "ICEDATESTR", "Icegate Reference Date", 120, True, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1
                GrdColAdd(Dg2A, "PORTCODE", "Port Code", 100, True, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1

                GrdColAdd(Dg2A, "BILLNO", "Invoice number", 150, True, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1
                GrdColAdd(Dg2A, "BILLDATE", "Invoice Date", 120, True, False, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1
                GrdColAdd(Dg2A, "BILLDATESTR", "Invoice Date", 120, True, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1

                GrdColAdd(Dg2A, "NETVAL", "Taxable Value", 120, False, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1

                GrdColAdd(Dg2A, "TOTALIGST", "Integrated Tax", 120, False, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1

                GrdColAdd(Dg2A, "TOTALCESS", "Cess", 100, False, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1

                GrdColAdd(Dg2A, "ISAMEND", "Amended(Yes)", 110, True, True, False, False, True, False, XintSrNo, False)
                XintSrNo = XintSrNo + 1
                GrdColAdd(Dg2A, "TABID", "Tabid", 50, True, False, False, True, True, False, XintSrNo, False)
        End Select
#End Region

        ' Styling runs for every section after the columns are added: rows 30 high, a 45-high
        ' header and Arial 10 on the header, default, row and alternating-row styles. Any
        ' exception while applying it is discarded, so a styling failure never stops the layout.
        Try
            Dg2A.RowTemplate.Height = 30
            Dg2A.ColumnHeadersHeight = 45

            Dg2A.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Arial", 10)
            Dg2A.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
            Dg2A.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 10)
            Dg2A.RowsDefaultCellStyle.Font = New System.Drawing.Font("Arial", 10)
            Dg2A.AlternatingRowsDefaultCellStyle.Font = New System.Drawing.Font("Arial", 10)
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Routes header building by FormFlag2A2B. A value of 1 builds the 2A layout and returns at
    ''' once, and any other value falls through to GridHeader2B.
    ''' </summary>
    Private Sub GridHeader(ByVal Curbtn As String)
        Dim XintSrNo As Integer = 0

        If FormFlag2A2B = 1 Then
            GridHeader2A(Curbtn)
            Exit Sub
        End If

        GridHeader2B(Curbtn)
    End Sub

    ''' <summary>
    ''' Shared handler for the ten section buttons. It can also be called with a sender named like
    ''' BtnProceed, which is treated as the B2B section. The steps must run in this order: reset the
    ''' controls, choose the current button, fill the chosen panel, then set which filters are
    ''' visible.
    ''' </summary>
    Sub BtnITCAvail_Click(sender As Object, e As EventArgs) Handles BtnB2B.Click, BtnB2BA.Click, BtnCDNR.Click, BtnCDNRA.Click, BtnISD.Click, BtnISDA.Click, BtnIMPG.Click, BtnIMPGSEZ.Click, BtnITCnotAvail.Click, BtnITCAvail.Click

        ' Every section button goes back to the default colour so that only the newly chosen one
        ' is highlighted below.
        BtnITCAvail.BackColor = DefaultBtnColor
        BtnITCnotAvail.BackColor = DefaultBtnColor
        BtnB2B.BackColor = DefaultBtnColor
        BtnB2BA.BackColor = DefaultBtnColor
        BtnCDNR.BackColor = DefaultBtnColor
        BtnCDNRA.BackColor = DefaultBtnColor
        BtnISD.BackColor = DefaultBtnColor
        BtnISDA.BackColor = DefaultBtnColor
        BtnIMPG.BackColor = DefaultBtnColor
        BtnIMPGSEZ.BackColor = DefaultBtnColor

        ' Each filter combo is returned to its first entry before the grid is refilled below, so a
        ' new section does not inherit the previous section's filter choices.
        CmbPos.SelectedIndex = 0
        CmbCategory.SelectedIndex = 0
        CmbRevCharge.SelectedIndex = 0
        cmbCDType.SelectedIndex = 0
        CmbGSTRate.SelectedIndex = 0
        CmbITC.SelectedIndex = 0
        CmbAmend.SelectedIndex = 0
        CmbPM.SelectedIndex = 0
        CmbG1Period.SelectedIndex = 0
        CmbMatchentry.SelectedIndex = 0
        ' The match-entry filter is hidden by default and shown again only for the B2B and CDNR
        ' families in the Select Case further down.
        LblMatchentry.Visible = False
        CmbMatchentry.Visible = False
        If CmbG1Period.Items.Count > 0 Then
            CmbG1Period.SelectedIndex = 0
        End If
        ' On the first call XcurrBtn is Nothing, and B2B becomes the current section whatever the
        ' sender was. On later calls the sender becomes the current button unless its name is
        ' BtnProceed's, which also maps to B2B.
        If IsNothing(XcurrBtn) Then
            XcurrBtn = BtnB2B
            XcurrBtn.Name = BtnB2B.Name
        Else
            If sender.Name = BtnProceed.Name Then
                XcurrBtn = BtnB2B
            Else
                XcurrBtn = DirectCast(sender, Button)
            End If
        End If

        XcurrBtn.BackColor = ActiveBtnColor


        ' For IMPG the party search box is hidden further down, so any party text and the
        ' OutGSTINStr value are cleared here first. Otherwise a filter the user can no longer see
        ' would stay in effect.
        If XcurrBtn.Name = BtnIMPG.Name Then
            TxtPartyHelp.Text = ""
            OutGSTINStr = ""
        End If

        ' The two ITC buttons show the summary panel instead of the detail grid, and the match
        ' buttons are hidden because they do not apply there.
        If XcurrBtn.Name = BtnITCAvail.Name Or XcurrBtn.Name = BtnITCnotAvail.Name Then
            pnlGrid.Visible = False
            PnlSummary.Visible = True
            PnlSummary.BringToFront()
            FillGridDetails()
            BtnMatchdata.Visible = False
            btnMatchwith2.Visible = False
        Else
            PnlSummary.Visible = False
            pnlGrid.Visible = True
            pnlGrid.BringToFront()
            ' Existing grid columns are dropped before the new section's header and data are
            ' built, and any error from the clear is ignored.
            Try
                DgGrid.Columns.Clear()
            Catch

            End Try
            ' The header is built by GridHeader after FillGridDetails has run, with the current
            ' button's name as the section key.
            CmndHeader(XcurrBtn.Name)
            FillGridDetails()
            GridHeader(XcurrBtn.Name)
            DgGrid.Focus()
            ' The match buttons stay visible only for the B2B and CDNR families. The ISD and IMPG
            ' sections have no matching.
            If XcurrBtn.Name = BtnISD.Name Or XcurrBtn.Name = BtnISDA.Name Or XcurrBtn.Name = BtnIMPG.Name Or XcurrBtn.Name = BtnIMPGSEZ.Name Then
                BtnMatchdata.Visible = False
                btnMatchwith2.Visible = False
            Else
                BtnMatchdata.Visible = True
                btnMatchwith2.Visible = True
            End If
        End If

        ' Every filter is first made visible, and the amendment filter hidden, as a baseline. The
        ' Select Case then hides what each section does not use. The ITC summary buttons match no
        ' case, so they keep this baseline.
        LblPos.Visible = True
        CmbPos.Visible = True
        LblGSTRate.Visible = True
        CmbGSTRate.Visible = True
        LblRevcharge.Visible = True
        CmbRevCharge.Visible = True
        lblCategory.Visible = True
        CmbCategory.Visible = True
        LblCDType.Visible = True
        cmbCDType.Visible = True
        LblITC.Visible = True
        CmbITC.Visible = True
        Lblamend.Visible = False
        CmbAmend.Visible = False
        lblPartyHelp.Visible = True
        TxtPartyHelp.Visible = True
        CmbG1Period.Visible = True
        LblG1Period.Visible = True
        LblCreditfilter.Visible = True
        CmbCreditfilter.Visible = True
        Select Case XcurrBtn.Name
            Case BtnB2B.Name, BtnB2BA.Name
                LblCDType.Visible = False
                cmbCDType.Visible = False
                LblMatchentry.Visible = True
                CmbMatchentry.Visible = True
            Case BtnCDNR.Name, BtnCDNRA.Name
                LblMatchentry.Visible = True
                CmbMatchentry.Visible = True
            ' ISD sections hide the place-of-supply, rate, reverse-charge, category and credit
            ' filters. They keep the document type, ITC, party and period filters.
            Case BtnISD.Name, BtnISDA.Name
                LblPos.Visible = False
                CmbPos.Visible = False
                LblGSTRate.Visible = False
                CmbGSTRate.Visible = False
                LblRevcharge.Visible = False
                CmbRevCharge.Visible = False
                lblCategory.Visible = False
                CmbCategory.Visible = False
                LblCreditfilter.Visible = False
                CmbCreditfilter.Visible = False
            ' Import sections hide nearly every filter and are the only ones that show the
            ' amendment filter. Only IMPGSEZ keeps the party search, since IMPG has no supplier
            ' party columns.
            Case BtnIMPG.Name, BtnIMPGSEZ.Name
                LblPos.Visible = False
                CmbPos.Visible = False
                LblGSTRate.Visible = False
                CmbGSTRate.Visible = False
                LblRevcharge.Visible = False
                CmbRevCharge.Visible = False
                lblCategory.Visible = False
                CmbCategory.Visible = False
                LblCDType.Visible = False
                cmbCDType.Visible = False
                LblITC.Visible = False
                CmbITC.Visible = False
                Lblamend.Visible = True
                CmbAmend.Visible = True
                If XcurrBtn.Name = BtnIMPG.Name Then
                    lblPartyHelp.Visible = False
                    TxtPartyHelp.Visible = False
                End If
                CmbG1Period.Visible = False
                LblG1Period.Visible = False
                LblCreditfilter.Visible = False
                CmbCreditfilter.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' Back acts only while the detail grid panel is showing, and then reuses the close handler
    ''' with the same arguments. When the summary panel is showing it does nothing.
    ''' </summary>
    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        If pnlGrid.Visible Then
            btnClose_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Every cell entry first runs ClearSearchTB with TxtSearch. The match-status tooltip is set
    ''' only for the B2B, B2BA, CDNR and CDNRA sections, and only in column 1.
    ''' </summary>
    Private Sub DgGrid_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DgGrid.CellEnter
        Call ClearSearchTB(e, TxtSearch, Nothing)
        Try
            If XcurrBtn.Name = BtnB2B.Name Or XcurrBtn.Name = BtnB2BA.Name Or XcurrBtn.Name = BtnCDNR.Name Or XcurrBtn.Name = BtnCDNRA.Name Then
                If DgGrid.CurrentCell.ColumnIndex = 1 Then
                    ' Status codes map to tooltips. For example, a cell value of "P" gets "Place
                    ' of Supply (POS) Mismatch". Any other value leaves the cell's tooltip
                    ' unchanged, and any exception in this lookup is discarded.
                    Select Case DgGrid.CurrentCell.Value
                        Case "A"
                            DgGrid.CurrentCell.ToolTipText = "Amount Mismatch"
                            Exit Select
                        Case "P"
                            DgGrid.CurrentCell.ToolTipText = "Place of Supply (POS) Mismatch"
                            Exit Select
                        Case "Y"
                            DgGrid.CurrentCell.ToolTipText = "Matched"
                            Exit Select
                        Case "N"
                            DgGrid.CurrentCell.ToolTipText = "Not Matched"
                            Exit Select
                    End Select
                End If
            End If
        Catch

        End Try
    End Sub
End Class
End Namespace
