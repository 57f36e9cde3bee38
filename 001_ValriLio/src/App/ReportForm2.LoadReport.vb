' Handlers for the report form's buttons and grids: reset and filter the main grid, search from
' typed keys, and open a report for the selected row. A click on an eligible summary-grid row, or
' on the link column when the summary grid is visible, calls LoadReport. LoadReport reads the
' current row from MainGrid or SummaryGrid, titles the report, and calls BuildReport. It then
' fills ResultGrid from a query picked by the mode flags, and BuildColumns2 lays out ResultGrid's
' columns. LoadReport and BuildColumns2 both test UseUnitFilter before IsDetailMode, so the query
' and the column layout always come from the same mode.
Imports System.Data.OleDb
Imports App.Forms.DataHelpers
Imports Localization
Imports myGTOOL.GridTool
Imports myGTOOL.MyFileTool
Imports myGTOOL.MyJPGTool
Imports MessagingToolkit.Barcode
Imports MessagingToolkit.QRCode.Codec
Imports MessagingToolkit.QRCode.Codec.Data
Imports MessagingToolkit.QRCode.Codec.Util
Imports myGTOOL.Tools
Imports MySWTool
Imports myGTOOL.MyStrTool

Namespace App
Partial Public Class ReportForm2
    Inherits Form

#Region "sub"

    Private Sub RefreshButtonClick(fa As Object, fb As EventArgs)
        ' IsAutoTax is set before Action(1) runs, so Action already sees the flag as true.
        IsAutoTax = True
        Action(1)
    End Sub


    Private Sub ResetButtonClick(fa As Object, fb As EventArgs)
        ' Filter text and backup path are cleared first, so ApplySearchFilter and LoadMainGrid run
        ' without an earlier filter.
        FilterTextbox.Text = StringTable.BlankText()
        BackupPath = StringTable.BlankText()
        ApplySearchFilter(fa, fb)
        LoadMainGrid()
    End Sub

    Private Sub ApplyFilterClick(fa As Object, fb As EventArgs)
        ' Any exception while building the message or reloading the grid is discarded, and the
        ' user sees no error.
        Try
            ' Search text that trims to the table's blank text stops here, so whitespace-only
            ' input neither changes DialogMessage nor reloads the grid.
            If SearchText.Trim = StringTable.BlankText() Then Exit Sub

            ' Index 0 and no selection (-1) both count as no category. Only a later entry puts the
            ' combo text between two table strings in DialogMessage.
            If CategoryCombo.SelectedIndex > 0 Then
                DialogMessage = StringTable.GetString5710() & CategoryCombo.Text & StringTable.GetString1059()

            Else
                DialogMessage = StringTable.BlankText()
            End If

            LoadMainGrid()
        Catch
        End Try
    End Sub

    Private Sub OpenCellEditor(fa As Object, fb As DataGridViewCellEventArgs)
        Call ShowCellInTextbox(fb, SearchTextbox, Nothing)
    End Sub

    Private Sub GridCellMouseDown(fa As Object, fb As DataGridViewCellMouseEventArgs)
        ' Row -1 is the header, so editing starts only from data rows.
        If fb.RowIndex < 0 Then Exit Sub
        OnEditClick(fa, fb)
    End Sub

    Private Sub GridKeyPress(fa As Object, fb As KeyPressEventArgs)
        DGrdForSearch(fb.KeyChar, SearchTextbox)
    End Sub

    Private Sub GridCellClickRefresh(fa As Object, fb As DataGridViewCellEventArgs)
        If SummaryGrid.Visible = False Then Return
        ' The last grid row is excluded, so clicking it never builds a report. Row -1 (the header)
        ' is skipped too.
        If fb.RowIndex >= 0 AndAlso fb.RowIndex < SummaryGrid.RowCount - 1 Then
            ' Only the link column opens the report here, unlike the mouse handler below.
            If fb.ColumnIndex = SummaryLinkColumn.Index Then
                LoadReport()

            End If
        End If
    End Sub

    Private Sub GridCellMouseRefresh(fa As Object, fb As DataGridViewCellMouseEventArgs)
        ' This has the same last-row rule as the click handler and skips the header row, but there
        ' is no visibility check and no column check, so a mouse click on any eligible cell loads
        ' the report.
        If fb.RowIndex >= 0 AndAlso fb.RowIndex < SummaryGrid.RowCount - 1 Then

            LoadReport()
        End If
    End Sub

    ''' <summary>
    ''' Builds the report for the current row of MainGrid in detail mode, or of SummaryGrid
    ''' otherwise, then shows its rows in ResultPanel. Nothing here catches errors, so a grid with
    ''' no current row or a null key cell throws to the calling handler.
    ''' </summary>
    Private Sub LoadReport()
        Dim naa As String = StringTable.BlankText(), nab As String = StringTable.BlankText()
        Dim reportResult As Object

        If IsDetailMode = True Then
            Dim ndc As String
            ndc = StringTable.BlankText()
            ' The detail key comes from the current MainGrid row and feeds both the title and
            ' BuildReport.
            ndc = MainGrid.CurrentRow.Cells(StringTable.GetText3567()).Value.ToString
            ReportTitleLabel.Text = StringTable.DetailTitlePrefix() & ndc
            ' Or evaluates both sides; index 0 or blank combo text picks a default filter. For
            ' example, RunCounter 2017 with index 0 gives DefaultFilter2017, and any other
            ' RunCounter gives DefaultFilter.
            If FilterCombo.SelectedIndex = 0 Or FilterCombo.Text = StringTable.BlankText() Then
                If RunCounter = 2017 Then
                    naa = StringTable.DefaultFilter2017()
                Else
                    naa = StringTable.DefaultFilter()
                End If
            Else

                If FormatCheckBox.Checked Then
                    ' The third argument is False only when RunCounter is 2017, and True
                    ' otherwise.
                    naa = AppUtils.GetFieldFormat(FilterCombo.SelectedIndex, True, CBool(IIf(RunCounter = 2017, False, True)))
                Else
                    naa = StringTable.FilterPrefix() & MapColumnIndex(FilterCombo.SelectedIndex, StringTable.BlankText())
                End If
            End If
            ' Detail mode always passes 0 as the quantity and the row key as the fourth argument.
            reportResult = BuildReport(_filterText, Subcategory, 0, ndc, ReportProgressBar, StringTable.BlankText())
        Else
            Dim naf, nag As String
            naf = StringTable.BlankText()
            nag = StringTable.BlankText()
            ' Summary mode reads the item name from the current SummaryGrid row; the same null
            ' rule as in detail mode applies.
            naf = SummaryGrid.CurrentRow.Cells(StringTable.GetText3550()).Value.ToString
            If UseUnitFilter = True Then
                ' With the unit filter on, the title shows Unit; otherwise it shows Quantity
                ' between two table strings.
                ReportTitleLabel.Text = StringTable.ItemTitlePrefix() & naf & StringTable.UnitTitleSeparator() & Unit
            Else
                ReportTitleLabel.Text = StringTable.ItemTitlePrefix() & naf & StringTable.QuantityTitleSeparator() & CType(Quantity, String) & StringTable.QuantityTitleSuffix()
            End If
            If FilterCombo.SelectedIndex = 0 Or FilterCombo.Text = StringTable.BlankText() Then
                If RunCounter = 2017 Then
                    naa = StringTable.DefaultFilter2017()
                Else
                    naa = StringTable.DefaultFilter()
                End If
            Else

                If FormatCheckBox.Checked Then
                    naa = AppUtils.GetFieldFormat(FilterCombo.SelectedIndex, True, CBool(IIf(RunCounter = 2017, False, True)))
                Else
                    naa = StringTable.FilterPrefix() & MapColumnIndex(FilterCombo.SelectedIndex, StringTable.BlankText())
                End If
            End If
            ' With no group selected (-1) or index 0, the item name is appended to Subcategory
            ' between two table strings; any other group passes Subcategory alone. If Unit equals
            ' DecodedText3058, it is passed as blank text. CInt rounds fractional quantities to
            ' the nearest even integer on ties, so 2.5 becomes 2.
            If GroupCombo.SelectedIndex = -1 Or GroupCombo.SelectedIndex = 0 Then
                reportResult = BuildReport(_filterText, Subcategory & StringTable.GetString4911() & naf & StringTable.GetText3657(), CInt(Quantity), CType(IIf(Unit = StringTable.DecodedText3058(), StringTable.BlankText(), Unit), String), ReportProgressBar, StringTable.BlankText())
            Else

                reportResult = BuildReport(_filterText, Subcategory, CInt(Quantity), CType(IIf(Unit = StringTable.DecodedText3058(), StringTable.BlankText(), Unit), String), ReportProgressBar, StringTable.BlankText())
            End If
        End If
        ' The unit filter and detail mode share DetailQuery, and only plain summary mode uses
        ' SummaryQuery. The branches are tested in the same order as in BuildColumns2, so the
        ' query and its columns match.
        If UseUnitFilter = True Then
            nab = StringTable.DetailQuery()
        ElseIf IsDetailMode = True Then
            nab = StringTable.DetailQuery()
        Else
            nab = StringTable.SummaryQuery()
        End If
        Try
            ' Clearing first keeps columns from a previous report out of the new result; if the
            ' clear fails, the load still goes on.
            ResultGrid.Columns.Clear()
        Catch
        End Try
        ' The order clause is appended to the chosen query, and the column definitions are applied
        ' only after the grid is filled.
        Call FillGrid(ConnectionHolder2.connectionString, nab & StringTable.QueryOrderClause(), ResultGrid)
        BuildColumns2()
        ' The panel is shown and raised before focus moves, so keyboard input goes to the new
        ' result grid.
        ResultPanel.Visible = True
        ResultPanel.BringToFront()
        ResultGrid.Focus()


    End Sub
    ''' <summary>
    ''' Defines ResultGrid's columns in display order; GrdColAdd receives a running index ex
    ''' starting at 0. The six common columns take indices 0–5. Unit-filter and detail modes then
    ''' add seven more, for 13 in all, while plain summary adds six, for 12. Any exception is
    ''' swallowed, which leaves the columns added before the failure in place.
    ''' </summary>
    Private Sub BuildColumns2()
        Try
            Dim ex As Integer = 0
            Call GrdColAdd(ResultGrid, StringTable.Header1(), StringTable.GetText3543(), 75, False, True, False, True, True, False, ex, False)

            ex = ex + 1
            Call GrdColAdd(ResultGrid, StringTable.Header2(), StringTable.Column2(), 300, True, True, False, True, True, False, ex, False)

            ex = ex + 1
            Call GrdColAdd(ResultGrid, StringTable.Header3(), StringTable.Column3(), 150, True, True, False, True, True, False, ex, False)

            ex = ex + 1
            Call GrdColAdd(ResultGrid, StringTable.Header4(), StringTable.GetStringSlot2563(), 150, True, True, False, True, True, False, ex, False)

            ex = ex + 1
            Call GrdColAdd(ResultGrid, StringTable.Header5(), StringTable.GetString3874(), 100, True, True, False, True, True, False, ex, False)

            ex = ex + 1
            Call GrdColAdd(ResultGrid, StringTable.GetStringSlot2644(), StringTable.Column6(), 100, True, True, False, True, True, False, ex, False)


            ' This increment runs before the branch, so each layout starts its own columns at
            ' index 6.
            ex = ex + 1
            ' Unit layout: Header7 through Header13 at indices 6–12, using the non-detail column
            ' names for 7 and 10–13.
            If UseUnitFilter = True Then
                Call GrdColAdd(ResultGrid, StringTable.Header7(), StringTable.Column7(), 150, True, True, False, True, True, False, ex, False)

                ex = ex + 1
                Call GrdColAdd(ResultGrid, StringTable.Header8(), StringTable.GetText3527(), 150, False, True, False, True, True, False, ex, False)

                ex = ex + 1
                Call GrdColAdd(ResultGrid, StringTable.Header9(), StringTable.GetText3525(), 150, False, True, False, True, True, False, ex, False)


                ex = ex + 1
                Call GrdColAdd(ResultGrid, StringTable.Header10(), StringTable.Column10(), 120, False, True, False, True, True, False, ex, False)

                ex = ex + 1
                Call GrdColAdd(ResultGrid, StringTable.Header11(), StringTable.Column11(), 120, False, True, False, True, True, False, ex, False)

                ex = ex + 1
                Call GrdColAdd(ResultGrid, StringTable.Header12(), StringTable.Column12(), 120, False, True, False, True, True, False, ex, False)

                ex = ex + 1
                Call GrdColAdd(ResultGrid, StringTable.Header13(), StringTable.Column13(), 120, False, True, False, True, True, False, ex, False)
            ElseIf IsDetailMode = True Then
                Call GrdColAdd(ResultGrid, StringTable.Header7(), StringTable.Column7Detail(), 150, True, True, False, True, True, False, ex, False)

                ex = ex + 1
                Call GrdColAdd(ResultGrid, StringTable.Header8(), StringTable.GetText3527(), 150, False, True, False, True, True, False, ex, False)

                ex = ex + 1
                Call GrdColAdd(ResultGrid, StringTable.Header9(), StringTable.GetText3525(), 150, False, True, False, True, True, False, ex, False)


                ex = ex + 1
                Call GrdColAdd(ResultGrid, StringTable.Header10(), StringTable.Column10Detail(), 120, False, True, False, True, True, False, ex, False)

                ex = ex + 1
                Call GrdColAdd(ResultGrid, StringTable.Header11(), StringTable.Column11Detail(), 120, False, True, False, True, True, False, ex, False)

                ex = ex + 1
                Call GrdColAdd(ResultGrid, StringTable.Header12(), StringTable.Column12Detail(), 120, False, True, False, True, True, False, ex, False)

                ex = ex + 1
                Call GrdColAdd(ResultGrid, StringTable.Header13(), StringTable.GetStringSlot2476(), 120, False, True, False, True, True, False, ex, False)
            Else
                ' Plain summary has no Header7 column, so Header8 takes index 6 and the last
                ' column ends at 11. Columns 10–13 reuse the detail mappings.
                Call GrdColAdd(ResultGrid, StringTable.Header8(), StringTable.GetText3527(), 150, False, True, False, True, True, False, ex, False)

                ex = ex + 1
                Call GrdColAdd(ResultGrid, StringTable.Header9(), StringTable.GetText3525(), 150, False, True, False, True, True, False, ex, False)

                ex = ex + 1
                Call GrdColAdd(ResultGrid, StringTable.Header10(), StringTable.Column10Detail(), 120, False, True, False, True, True, False, ex, False)

                ex = ex + 1
                Call GrdColAdd(ResultGrid, StringTable.Header11(), StringTable.Column11Detail(), 120, False, True, False, True, True, False, ex, False)

                ex = ex + 1
                Call GrdColAdd(ResultGrid, StringTable.Header12(), StringTable.Column12Detail(), 120, False, True, False, True, True, False, ex, False)

                ex = ex + 1
                Call GrdColAdd(ResultGrid, StringTable.Header13(), StringTable.GetStringSlot2476(), 120, False, True, False, True, True, False, ex, False)
            End If
            ' Styling has its own Try, so a failure in one line skips only the styling lines after
            ' it. Row height is 25, header height is 40, and both fonts are 11 point in the
            ' table's font name.
            Try
                ResultGrid.RowTemplate.Height = 25
                ResultGrid.ColumnHeadersHeight = 40
                ResultGrid.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font(StringTable.GridFontName(), 11)
                ResultGrid.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
                ResultGrid.DefaultCellStyle.Font = New System.Drawing.Font(StringTable.GridFontName(), 11, FontStyle.Regular)
            Catch
            End Try

        Catch
        End Try

    End Sub

#End Region


End Class
End Namespace
