' Builds the column layout of DgGrid on the GSTR2B form for one of four groups of return sections,
' chosen by the name of the button passed in. Each branch appends columns in a fixed order through
' Tool.GrdColAdd and passes a running counter J as the last argument. For the amended variant of a
' group, the branch inserts extra columns for the original document. The B2B and CDNR branches
' then set alignment, colours and tooltips on columns looked up by name, which works only once
' those columns exist. After the branch, the method applies a shared row height, header height and
' Arial 10 fonts.
Namespace ValriLio
Partial Class GSTR2B
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Curbtn is compared with the Name of the section buttons, not their text. A value that
    ''' matches none of the eight buttons adds no columns, and only the shared sizing and fonts at
    ''' the end are applied. Columns already in DgGrid are not removed here.
    ''' </summary>
    Private Sub GridHeader2B(ByVal Curbtn As String)
        ' J starts at zero and goes up by one after each column is added, so it equals the number
        ' of columns this branch has added so far. Each GrdColAdd call gets it as the final
        ' argument. No increment follows the closing TABID call because nothing more is added
        ' through GrdColAdd after it.
        Dim J As Integer = 0

        ' Each Case pairs a base section with its amended counterpart. The shared body tests
        ' Curbtn again only where the amended layout differs.
        Select Case Curbtn

            Case BtnB2B.Name, BtnB2BA.Name
                ' The sixth argument comes from the month combo. A SelectedIndex of 13 or higher
                ' gives True; an index from 0 to 12, or -1 with nothing selected, gives False. The
                ' CDNR branch runs the same test for its CMONTHSTR column.
                Tool.GrdColAdd(DgGrid, "CMONTHSTR", "Month 2B", 80, True, IIf(cmbMonth.SelectedIndex > 12, True, False), , True, True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "GSTR2BMATCHFLAG", "Match 2A", 60, True, , , True, True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "GSTR2APERIOD", "GSTR-2A Period", 70, True, , , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "COMPAREDATAFLAG", "Match Account", 60, True, , , True, True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "GSTR2PERIOD", "Account Period", 65, True, , , , True, , J)
                J += 1

                ' LBLTITLE, CMONTH and TABID pass False in the sixth position. So do the raw date
                ' columns such as FILERETURNDT and BILLDATE, while their string counterparts leave
                ' that argument out.
                Tool.GrdColAdd(DgGrid, "LBLTITLE", "Type", 60, True, False, , True, True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "CMONTH", "Month", 50, True, False, , True, True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "FILERETURNPERIOD", "GSTR-1/5 Period", 75, True, , , , True, , J)
                J += 1
                ' FILERETURNDT and FILERETURNDTSTR share one header text. The same raw-plus-string
                ' pairing repeats below for BILLDATE, OBILLDATE, OISDDATE and ICEDATE.
                Tool.GrdColAdd(DgGrid, "FILERETURNDT", "GSTR-1/5 Filing Date", 85, True, False, , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "FILERETURNDTSTR", "GSTR-1/5 Filing Date", 90, True, , , , True, , J)
                J += 1

                ' REMARK2B has to be added before the next two lines, because
                ' DgGrid.Columns("REMARK2B") finds the column by name and the styling needs it to
                ' exist already.
                Tool.GrdColAdd(DgGrid, "REMARK2B", "R", 30, True, , , , True, , J)
                ' This branch tints the remark column light sky blue; the CDNR branch tints the
                ' same column light gray.
                DgGrid.Columns("REMARK2B").DefaultCellStyle.BackColor = Color.LightSkyBlue
                DgGrid.Columns("REMARK2B").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                J += 1

                Tool.GrdColAdd(DgGrid, "BILLDATE", "Invoice Date", 105, True, False, , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "BILLDATESTR", "Invoice Date", 105, True, , , , True, , J)
                J += 1

                Tool.GrdColAdd(DgGrid, "BILLNO", "Invoice number", 150, True, , , , True, , J)
                J += 1

                Tool.GrdColAdd(DgGrid, "PGSTIN", "GSTIN of supplier", 150, True, , , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "PNAME", "Trade name/Legal name", 250, True, , , , True, , J)
                J += 1

                Tool.GrdColAdd(DgGrid, "BILLTYPE", "Invoice Type", 70, True, , , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "TOTALVAL", "Invoice Value", 120, , , , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "POS", "Place of supply", 100, True, , , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "REVCHARGE", "Rev. Charge", 60, True, , , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "GSTRATE", "Rate", 40, , , , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "NETVAL", "Taxable Value", 100, , , , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "TOTALIGST", "Integrated Tax", 100, , , , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "TOTALCGST", "Central Tax", 90, , , , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "TOTALSGST", "State/UT", 90, , , , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "TOTALCESS", "Cess", 90, , , , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "ISITC", "ITC Avalibility", 80, True, , , , True, , J)
                J += 1

                Tool.GrdColAdd(DgGrid, "REASON", "Reason", 120, True, , , , True, , J)
                J += 1

                Tool.GrdColAdd(DgGrid, "DIFFRATE", "Applicable % of Tax Rate", 120, True, , , , True, , J)
                J += 1

                Tool.GrdColAdd(DgGrid, "CREDITTAKENSTATUS", "Credit Taken status", 100, True, , , , True, , J)
                J += 1

                ' Only B2BA gets the three original-invoice columns, placed after
                ' CREDITTAKENSTATUS and before TABID. Counting the calls above, B2B reaches TABID
                ' with J = 30 and B2BA with J = 33.
                If Curbtn = BtnB2BA.Name Then
                    Tool.GrdColAdd(DgGrid, "OBILLNO", "Original Invoice number", 150, True, , , , True, , J)
                    J += 1

                    Tool.GrdColAdd(DgGrid, "OBILLDATE", "Original Invoice Date", 120, True, False, , , True, , J)
                    J += 1
                    Tool.GrdColAdd(DgGrid, "OBILLDATESTR", "Original Invoice Date", 120, True, , , , True, , J)
                    J += 1

                End If

                Tool.GrdColAdd(DgGrid, "TABID", "Tabid", 50, True, False, , True, True, , J)

                ' These name-based settings come after every column of the branch is in place.
                ' Moving one above the GrdColAdd call for its column would fail at run time,
                ' because the lookup would find no column.
                DgGrid.Columns("GSTR2BMATCHFLAG").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                DgGrid.Columns("COMPAREDATAFLAG").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                DgGrid.Columns("REVCHARGE").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                DgGrid.Columns("FILERETURNPERIOD").DefaultCellStyle.BackColor = Color.LightCyan
                DgGrid.Columns("FILERETURNDTSTR").DefaultCellStyle.BackColor = Color.LightYellow

                ' The tooltips give the meaning of the single-letter codes shown in the two match
                ' columns.
                DgGrid.Columns("GSTR2BMATCHFLAG").ToolTipText = "N-Not Matched, Y-Matched"
                DgGrid.Columns("COMPAREDATAFLAG").ToolTipText = "A-Amount Mismatch, P-POS Mismatch, N-Not Matched, Y-Matched"
                DgGrid.Columns("REMARK2B").ToolTipText = "Press ENTER key to edit Remark"

            ' The credit/debit note layout follows B2B through REMARK2B. It then relabels the bill
            ' columns as note columns, inserts CDTYPE after the note number, and widens several
            ' amount columns to 100.
            Case BtnCDNR.Name, BtnCDNRA.Name
                Tool.GrdColAdd(DgGrid, "CMONTHSTR", "Month 2B", 80, True, IIf(cmbMonth.SelectedIndex > 12, True, False), , True, True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "GSTR2BMATCHFLAG", "Match 2A", 60, True, , , True, True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "GSTR2APERIOD", "GSTR-2A Period", 70, True, , , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "COMPAREDATAFLAG", "Match Account", 60, True, , , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "GSTR2PERIOD", "Account Period", 65, True, , , , True, , J)
                J += 1

                Tool.GrdColAdd(DgGrid, "LBLTITLE", "Type", 60, True, False, , True, True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "CMONTH", "Month", 50, True, False, , True, True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "FILERETURNPERIOD", "GSTR-1/5 Period", 80, True, , , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "FILERETURNDT", "GSTR-1/5 Filing Date", 80, True, False, , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "FILERETURNDTSTR", "GSTR-1/5 Filing Date", 100, True, , , , True, , J)
                J += 1

                ' As in the B2B branch, the two styling lines depend on REMARK2B having just been
                ' added under that name.
                Tool.GrdColAdd(DgGrid, "REMARK2B", "R", 30, True, , , , True, , J)
                DgGrid.Columns("REMARK2B").DefaultCellStyle.BackColor = Color.LightGray
                DgGrid.Columns("REMARK2B").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                J += 1

                Tool.GrdColAdd(DgGrid, "BILLDATE", "Note Date", 120, True, False, , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "BILLDATESTR", "Note Date", 120, True, , , , True, , J)
                J += 1

                Tool.GrdColAdd(DgGrid, "BILLNO", "Note number", 150, True, , , , True, , J)
                J += 1

                Tool.GrdColAdd(DgGrid, "CDTYPE", "Note Type", 120, True, , , , True, , J)
                J += 1

                Tool.GrdColAdd(DgGrid, "PGSTIN", "GSTIN of supplier", 150, True, , , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "PNAME", "Trade name/Legal name", 250, True, , , , True, , J)
                J += 1

                Tool.GrdColAdd(DgGrid, "BILLTYPE", "Note Supply Type", 150, True, , , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "TOTALVAL", "Note Value", 120, , , , , True, , J)
                J += 1

                Tool.GrdColAdd(DgGrid, "POS", "Place of supply", 120, True, , , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "REVCHARGE", "Supply Attract Rev. Charge", 100, True, , , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "GSTRATE", "Rate", 50, , , , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "NETVAL", "Taxable Value", 100, , , , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "TOTALIGST", "Integrated Tax", 100, , , , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "TOTALCGST", "Central Tax", 100, , , , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "TOTALSGST", "State/UT", 100, , , , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "TOTALCESS", "Cess", 100, , , , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "ISITC", "ITC Avalibility", 80, True, , , , True, , J)
                J += 1

                Tool.GrdColAdd(DgGrid, "REASON", "Reason", 120, True, , , , True, , J)
                J += 1

                Tool.GrdColAdd(DgGrid, "DIFFRATE", "Applicable % of Tax Rate", 120, True, , , , True, , J)
                J += 1

                Tool.GrdColAdd(DgGrid, "CREDITTAKENSTATUS", "Credit Taken status", 100, True, , , , True, , J)
                J += 1

                ' CDNRA adds four columns, OCDTYPE first and then the original invoice number and
                ' date pair. TABID therefore gets J = 35 instead of the 31 that CDNR reaches.
                If Curbtn = BtnCDNRA.Name Then
                    Tool.GrdColAdd(DgGrid, "OCDTYPE", "Original Note Type", 100, True, , , , True, , J)
                    J += 1

                    Tool.GrdColAdd(DgGrid, "OBILLNO", "Original Invoice number", 150, True, , , , True, , J)
                    J += 1

                    Tool.GrdColAdd(DgGrid, "OBILLDATE", "Original Invoice Date", 120, True, False, , , True, , J)
                    J += 1
                    Tool.GrdColAdd(DgGrid, "OBILLDATESTR", "Original Invoice Date", 120, True, , , , True, , J)
                    J += 1

                End If

                Tool.GrdColAdd(DgGrid, "TABID", "Tabid", 50, True, False, , True, True, , J)

                ' REMKBTN is built directly as a DataGridViewButtonColumn rather than through
                ' GrdColAdd, so it gets no J value. Its header "R" matches that of REMARK2B, so
                ' this layout shows two columns headed R. ReadOnly is set to False on it
                ' explicitly.
                Dim REMKBTN As New DataGridViewButtonColumn
                REMKBTN.Name = "REMKBTN"
                REMKBTN.HeaderText = "R"
                REMKBTN.Text = "R"
                REMKBTN.Width = 30
                REMKBTN.ReadOnly = False
                DgGrid.Columns.Add(REMKBTN)
                ' Setting DisplayIndex to ColumnCount - 1 after the Add moves the button column to
                ' the rightmost display position, whatever display indexes the earlier columns
                ' were given.
                REMKBTN.DisplayIndex = DgGrid.ColumnCount - 1


                ' The lookups here need GSTR2BMATCHFLAG, COMPAREDATAFLAG, REVCHARGE and REMARK2B
                ' to have been added above. Unlike the B2B branch, this one sets no back colours
                ' on the filing period and date columns.
                DgGrid.Columns("GSTR2BMATCHFLAG").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                DgGrid.Columns("COMPAREDATAFLAG").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                DgGrid.Columns("REVCHARGE").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                DgGrid.Columns("GSTR2BMATCHFLAG").ToolTipText = "N-Not Matched, Y-Matched"
                DgGrid.Columns("COMPAREDATAFLAG").ToolTipText = "A-Amount Mismatch, P-POS Mismatch, N-Not Matched, Y-Matched"
                DgGrid.Columns("REMARK2B").ToolTipText = "Press ENTER key to edit Remark"

            ' The ISD layout has no match, account-period or remark columns. For that reason none
            ' of the name-based styling used in the B2B and CDNR branches appears here; those
            ' column names do not exist in this layout.
            Case BtnISD.Name, BtnISDA.Name
                Tool.GrdColAdd(DgGrid, "LBLTITLE", "Type", 60, True, False, , True, True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "CMONTH", "Month", 50, True, False, , True, True, , J)
                J += 1

                ' For ISDA the four original-document columns go right after CMONTH, ahead of the
                ' current document columns. In B2BA and CDNRA the extra columns go just before
                ' TABID instead.
                If Curbtn = BtnISDA.Name Then
                    Tool.GrdColAdd(DgGrid, "OCDTYPE", "Original ISD Document type", 120, True, , , , True, , J)
                    J += 1
                    Tool.GrdColAdd(DgGrid, "OBILLNO", "Original Document number", 150, True, , , , True, , J)
                    J += 1
                    Tool.GrdColAdd(DgGrid, "OBILLDATE", "Original Document Date", 120, True, False, , , True, , J)
                    J += 1
                    Tool.GrdColAdd(DgGrid, "OBILLDATESTR", "Original Document Date", 120, True, , , , True, , J)
                    J += 1
                End If

                ' The document type column here reuses the CDTYPE name that the CDNR branch uses
                ' for the note type, with a different header text.
                Tool.GrdColAdd(DgGrid, "CDTYPE", "ISD Document type", 120, True, , , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "PGSTIN", "GSTIN of ISD", 150, True, , , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "PNAME", "Trade name/Legal name", 250, True, , , , True, , J)
                J += 1

                Tool.GrdColAdd(DgGrid, "BILLNO", "Invoice number", 150, True, , , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "BILLDATE", "Invoice Date", 120, True, False, , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "BILLDATESTR", "Invoice Date", 120, True, , , , True, , J)
                J += 1

                ' OISDNO and the OISDDATE pair are added for both ISD and ISDA. They are separate
                ' from the OBILLNO and OBILLDATE set, which only ISDA gets.
                Tool.GrdColAdd(DgGrid, "OISDNO", "Original Invoice number", 120, True, , , , True, , J)
                J += 1

                Tool.GrdColAdd(DgGrid, "OISDDATE", "Original Invoice Date", 120, True, False, , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "OISDDATESTR", "Original Invoice Date", 120, True, , , , True, , J)
                J += 1

                Tool.GrdColAdd(DgGrid, "TOTALIGST", "Integrated Tax", 100, , , , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "TOTALCGST", "Central Tax", 100, , , , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "TOTALSGST", "State/UT", 100, , , , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "TOTALCESS", "Cess", 100, , , , , True, , J)
                J += 1

                ' In this layout the filing period and date columns come after the tax amounts,
                ' whereas the B2B and CDNR branches put them near the front.
                Tool.GrdColAdd(DgGrid, "FILERETURNPERIOD", "ISD GSTR-6 Period", 100, True, , , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "FILERETURNDT", "GSTR-6 Filing Date", 80, True, False, , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "FILERETURNDTSTR", "GSTR-6 Filing Date", 100, True, , , , True, , J)
                J += 1

                Tool.GrdColAdd(DgGrid, "ISITC", "ITC Avalibility", 80, True, , , , True, , J)
                J += 1

                Tool.GrdColAdd(DgGrid, "TABID", "Tabid", 50, True, False, , True, True, , J)

            ' Both import layouts share the Icegate date pair, port code, bill number and date,
            ' taxable value, integrated tax, cess and ISAMEND. This branch adds no central or
            ' state tax columns.
            Case BtnIMPG.Name, BtnIMPGSEZ.Name
                Tool.GrdColAdd(DgGrid, "LBLTITLE", "Type", 60, True, False, , True, True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "CMONTH", "Month", 50, True, False, , True, True, , J)
                J += 1

                ' IMPGSEZ inserts the supplier GSTIN and name after CMONTH, so every later column
                ' in it has a J two higher than in IMPG.
                If Curbtn = BtnIMPGSEZ.Name Then
                    Tool.GrdColAdd(DgGrid, "PGSTIN", "GSTIN of supplier", 150, True, , , , True, , J)
                    J += 1

                    Tool.GrdColAdd(DgGrid, "PNAME", "Trade name/Legal name", 250, True, , , , True, , J)
                    J += 1
                End If

                Tool.GrdColAdd(DgGrid, "ICEDATE", "Icegate Reference Date", 120, True, False, , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "ICEDATESTR", "Icegate Reference Date", 120, True, , , , True, , J)
                J += 1

                Tool.GrdColAdd(DgGrid, "PORTCODE", "Port Code", 100, True, , , , True, , J)
                J += 1


                Tool.GrdColAdd(DgGrid, "BILLNO", "Invoice number", 150, True, , , , True, , J)
                J += 1

                Tool.GrdColAdd(DgGrid, "BILLDATE", "Invoice Date", 120, True, False, , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "BILLDATESTR", "Invoice Date", 120, True, , , , True, , J)
                J += 1


                Tool.GrdColAdd(DgGrid, "NETVAL", "Taxable Value", 120, , , , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "TOTALIGST", "Integrated Tax", 120, , , , , True, , J)
                J += 1
                Tool.GrdColAdd(DgGrid, "TOTALCESS", "Cess", 100, , , , , True, , J)
                J += 1

                ' ISAMEND is the only column unique to the import branch apart from the Icegate
                ' and port columns.
                Tool.GrdColAdd(DgGrid, "ISAMEND", "Amended(Yes)", 110, True, , , , True, , J)
                J += 1

                ' TABID closes each of the four branches with the same arguments, and J holds the
                ' count of columns added before it.
                Tool.GrdColAdd(DgGrid, "TABID", "Tabid", 50, True, False, , True, True, , J)
        End Select

        ' This block runs after the Select for every Curbtn value, including one that matched no
        ' case, so the grid sizing and fonts are set again on each call.
        Try
            ' RowTemplate.Height applies to rows created after this point; rows already in the
            ' grid keep their height.
            DgGrid.RowTemplate.Height = 28
            DgGrid.ColumnHeadersHeight = 45
            ' Each font property gets its own new Font("Arial", 10) instance. The empty Catch
            ' discards any exception from these assignments, so a failure keeps the columns but
            ' leaves the styling lines after the failing one unapplied.
            DgGrid.ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 10)
            DgGrid.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.[Single]
            DgGrid.DefaultCellStyle.Font = New Font("Arial", 10)
            DgGrid.RowsDefaultCellStyle.Font = New Font("Arial", 10)
            DgGrid.AlternatingRowsDefaultCellStyle.Font = New Font("Arial", 10)
        Catch
        End Try
    End Sub

End Class
End Namespace
