' Builds a two-level report: a summary grid of grouped records with a totals row, and a drill-down
' grid showing the items behind one chosen summary row. OnSearchClicked sets the flags
' IsDetailMode and UseUnitFilter from whichever button raised it, loads _loadedRecords, and fills
' dg through PopulateGrid. A cell click then reads the clicked row's label. In detail mode it
' calls LoadReport. Otherwise it maps the label back to a record of _loadedRecords and fills data9
' through PopulateDetailGrid. That lookup only works if the flags and records still match the last
' search. The back handlers undo the panel visibility changes step by step.
Imports System.Data.OleDb
Imports mySWTOOL
Imports System.Drawing.Printing
Imports Microsoft.Office.Interop
Imports Localization
Namespace App
Partial Public Class ReportForm2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does nothing unless cBox holds text, so every title and load below can assume a selected
    ''' name. fadeForm covers the form while rows are loaded and built.
    ''' </summary>
    Private Sub OnSearchClicked(sender As Object, e As EventArgs)
        Dim allSaverity As String = StringTable.BlankText
        If (cBox.Text <> StringTable.BlankText) Then
            fadeForm.Visible = True
            fadeForm.BringToFront()

            ' The mode is picked by comparing the sender's Name, so one handler serves three
            ' buttons. exist1 selects unit grouping, cnew1 selects detail mode, and any other
            ' sender clears both flags.
            If (sender.Name = exist1.Name) Then
                IsDetailMode = False
                UseUnitFilter = True
                barangaylbl.Text = StringTable.TitlePrefixA + cBox.Text.ToUpper
            ElseIf sender.Name = cnew1.Name Then
                IsDetailMode = True
                UseUnitFilter = False
                barangaylbl.Text = StringTable.TitlePrefixB + cBox.Text.ToUpper
            Else
                IsDetailMode = False
                UseUnitFilter = False
                barangaylbl.Text = StringTable.TitlePrefixC + cBox.Text.ToUpper
            End If

            ' Only cnew1 uses LoadGroupedRows. The other two modes share BuildReportRows and
            ' differ only in how PopulateGrid labels each row.
            If sender.Name = cnew1.Name Then
                _loadedRecords = LoadGroupedRows(_filterText, FilterText, Subcategory)
            Else
                _loadedRecords = BuildReportRows(_filterText, FilterText, Subcategory)
            End If


            ' Columns are configured after the rows exist. altViewer is shown last, so the result
            ' appears fully built.
            PopulateGrid()
            ConfigureGridColumns()

            ' MainPanel stays disabled until OnBackClicked enables it again.
            MainPanel.Enabled = False
            altViewer.Visible = True
            altViewer.BringToFront()
            fadeForm.Visible = False

        End If
    End Sub
    ''' <summary>
    ''' Leaves any open drill-down hidden as well, so the next search starts from MainPanel with no
    ''' detail view on top.
    ''' </summary>
    Private Sub OnBackClicked(sender As Object, e As EventArgs)
        If data9VB.Visible = True Then
            data9VB.Visible = False
        End If

        altViewer.Visible = False
        MainPanel.Visible = True
        MainPanel.Enabled = True
        MainPanel.BringToFront()
    End Sub

    ''' <summary>
    ''' Writes one row per loaded record, hides rows with nothing to show, then may append a styled
    ''' totals row. Fields 2 to 7 of each record become the six numeric columns and the six running
    ''' totals.
    ''' </summary>
    Sub PopulateGrid()
        Try
            ' A failure while clearing is ignored and filling still goes ahead.
            If dg.RowCount > 0 Then
                dg.Rows.Clear()
            End If
        Catch

        End Try


        Dim managedTotal As Double = 0
        Dim workingTotal As Double = 0
        Dim nWAncEnrolledTotal As Double = 0
        Dim firstTrimTotal As Double = 0
        Dim secTrimTotal As Double = 0
        Dim thirdTrimTotal As Double = 0

        Dim rowIndex As Integer = 0
        For recordIndex As Integer = 0 To _loadedRecords.Count - 1
            dg.Rows.Add()
            Try
                ' Rows are numbered from 1 in load order, including rows that are hidden later.
                dg.Rows(rowIndex).Cells(StringTable.GetText3565).Value = rowIndex + 1
                If UseUnitFilter = True Then
                    ' In unit mode a blank label is replaced and the replacement is written back
                    ' into _loadedRecords. This matters because PopulateDetailGrid maps that same
                    ' DecodedText3058 label to record index 4.
                    If (_loadedRecords(recordIndex)(12) = StringTable.BlankText) Then
                        _loadedRecords(recordIndex)(12) = StringTable.DecodedText3058
                    End If
                    dg.Rows(rowIndex).Cells(StringTable.GetText3567).Value = _loadedRecords(recordIndex)(12)
                ElseIf IsDetailMode = True Then
                    dg.Rows(rowIndex).Cells(StringTable.GetText3567).Value = _loadedRecords(recordIndex)(12)
                Else
                    ' Outside unit and detail modes the label is the numeric Val of field 0.
                    ' OnCellMouseClick later turns it back into Quantity with CDbl.
                    dg.Rows(rowIndex).Cells(StringTable.GetText3567).Value = Val(_loadedRecords(recordIndex)(0))
                End If

                dg.Rows(rowIndex).Cells(StringTable.GetText3569).Value = Val(_loadedRecords(recordIndex)(1))
                dg.Rows(rowIndex).Cells(StringTable.GetText3568).Value = Val(_loadedRecords(recordIndex)(13))
                dg.Rows(rowIndex).Cells(StringTable.GetText3570).Value = myGTOOL.NumTool.GetRoundedVal(_loadedRecords(recordIndex)(2))
                dg.Rows(rowIndex).Cells(StringTable.GetText3571).Value = myGTOOL.NumTool.GetRoundedVal(_loadedRecords(recordIndex)(3))
                dg.Rows(rowIndex).Cells(StringTable.GetText3572).Value = myGTOOL.NumTool.GetRoundedVal(_loadedRecords(recordIndex)(4))
                dg.Rows(rowIndex).Cells(StringTable.GetText3573).Value = myGTOOL.NumTool.GetRoundedVal(_loadedRecords(recordIndex)(5))
                dg.Rows(rowIndex).Cells(StringTable.GetText3574).Value = myGTOOL.NumTool.GetRoundedVal(_loadedRecords(recordIndex)(6))
                dg.Rows(rowIndex).Cells(StringTable.GetText3575).Value = myGTOOL.NumTool.GetRoundedVal(_loadedRecords(recordIndex)(7))
                ' Totals add up the same rounded values shown in the cells. Hidden rows are
                ' included too, since they are only checked for zero in two columns.
                managedTotal += myGTOOL.NumTool.GetRoundedVal(_loadedRecords(recordIndex)(2))
                workingTotal += myGTOOL.NumTool.GetRoundedVal(_loadedRecords(recordIndex)(3))
                nWAncEnrolledTotal += myGTOOL.NumTool.GetRoundedVal(_loadedRecords(recordIndex)(4))
                firstTrimTotal += myGTOOL.NumTool.GetRoundedVal(_loadedRecords(recordIndex)(5))
                secTrimTotal += myGTOOL.NumTool.GetRoundedVal(_loadedRecords(recordIndex)(6))
                thirdTrimTotal += myGTOOL.NumTool.GetRoundedVal(_loadedRecords(recordIndex)(7))
            Catch ex As Exception
                ' A failing record shows its error and the loop goes on. The row added for it
                ' stays, partly filled.
                MsgBox(Err.Description)
            End Try
            ' After the loop, rowIndex equals the number of record rows added to the cleared grid.
            rowIndex += 1
        Next

        Dim counterxx As Integer = 0
        For n As Integer = 0 To dg.Rows.Count - 1
            ' A row is hidden only when both the nManagedIn and workingIn cells are 0. For
            ' example, managed 0 and working 3 stays visible and is counted. counterxx ends as the
            ' number of visible rows.
            If dg.Rows(n).Cells(nManagedIn.Index).Value = 0 And dg.Rows(n).Cells(workingIn.Index).Value = 0 Then
                dg.Rows(n).Visible = False
            Else
                counterxx += 1
            End If
        Next

        ' The totals row is added only when at least two rows are visible. Its first four cells
        ' are blank, followed by the six totals in column order.
        If counterxx > 1 Then
            Try
                dg.Rows.Add(StringTable.BlankText, StringTable.BlankText, StringTable.BlankText, StringTable.BlankText, managedTotal, workingTotal, nWAncEnrolledTotal,
                            firstTrimTotal, secTrimTotal, thirdTrimTotal)
                ' rowIndex was not advanced past the records, so it now addresses the totals row
                ' just appended.
                dg.Rows(rowIndex).DefaultCellStyle.BackColor = Color.WhiteSmoke
                dg.Rows(rowIndex).DefaultCellStyle.ForeColor = Color.Black
                dg.Rows(rowIndex).DefaultCellStyle.Font = New Font(StringTable.GridFontName, 12)
            Catch

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Reads the label of dg's current row and turns it into a record index. It then lists field 8
    ''' of that record, which holds nested items with the same field layout, into data9, with the
    ''' same hiding and totals rules as PopulateGrid.
    ''' </summary>
    Sub PopulateDetailGrid()
        Dim allData As Object
        fadeForm.Visible = True
        fadeForm.BringToFront()

        Dim rowIndex As Integer = 0
        Dim managedTotal As Double = 0
        Dim workingTotal As Double = 0
        Dim nWAncEnrolledTotal As Double = 0
        Dim firstTrimTotal As Double = 0
        Dim secTrimTotal As Double = 0
        Dim thirdTrimTotal As Double = 0
        Dim indexChoicr As Integer = 0


        Dim strGet As String


        ' In unit mode five labels map to indexes 0 to 4. This assumes _loadedRecords holds its
        ' groups in that order.
        If UseUnitFilter Then
            strGet = dg.CurrentRow.Cells(StringTable.GetText3567).Value.ToString

            Select Case strGet
                Case StringTable.DecodedText3186
                    indexChoicr = 0
                Case StringTable.DecodedText3187
                    indexChoicr = 1
                Case StringTable.DecodedText3188
                    indexChoicr = 2
                Case StringTable.DecodedText3085
                    indexChoicr = 3
                Case StringTable.DecodedText3058
                    indexChoicr = 4
            End Select
        Else
            ' Eleven group keys map to indexes 0 to 10. In both branches a label that matches no
            ' case leaves indexChoicr at 0, so record 0's items are listed.
            Select Case dg.CurrentRow.Cells(StringTable.GetText3567).Value.ToString
                Case StringTable.GroupKey0
                    indexChoicr = 0
                Case StringTable.GetString4041
                    indexChoicr = 1
                Case StringTable.GetString4042
                    indexChoicr = 2
                Case StringTable.GetString4043
                    indexChoicr = 3
                Case StringTable.GetString4044
                    indexChoicr = 4
                Case StringTable.GetString4045
                    indexChoicr = 5
                Case StringTable.GetString4046
                    indexChoicr = 6
                Case StringTable.GetString4047
                    indexChoicr = 7
                Case StringTable.GroupKey8
                    indexChoicr = 8
                Case StringTable.GroupKey9
                    indexChoicr = 9
                Case StringTable.GroupKey10
                    indexChoicr = 10
            End Select
        End If

        allData = _loadedRecords(indexChoicr)(8)
        For itemIndex As Object = 0 To allData.lot - 1
            data9.Rows.Add()
            Try
                data9.Rows(rowIndex).Cells(h2.Index).Value = rowIndex + 1
                data9.Rows(rowIndex).Cells(Hb1.Index).Value = allData(itemIndex)(1)
                data9.Rows(rowIndex).Cells(Hs0.Index).Value = allData(itemIndex)(13)
                data9.Rows(rowIndex).Cells(sHove.Index).Value = allData(itemIndex)(9)

                data9.Rows(rowIndex).Cells(nm0.Index).Value = myGTOOL.NumTool.GetRoundedVal(allData(itemIndex)(2))
                data9.Rows(rowIndex).Cells(wr0.Index).Value = myGTOOL.NumTool.GetRoundedVal(allData(itemIndex)(3))
                data9.Rows(rowIndex).Cells(nA0.Index).Value = myGTOOL.NumTool.GetRoundedVal(allData(itemIndex)(4))
                data9.Rows(rowIndex).Cells(fT0.Index).Value = myGTOOL.NumTool.GetRoundedVal(allData(itemIndex)(5))
                data9.Rows(rowIndex).Cells(sT0.Index).Value = myGTOOL.NumTool.GetRoundedVal(allData(itemIndex)(6))
                data9.Rows(rowIndex).Cells(tt0.Index).Value = myGTOOL.NumTool.GetRoundedVal(allData(itemIndex)(7))
                ' rowIndex only advances once every cell of the item has been written.
                rowIndex += 1
                managedTotal += myGTOOL.NumTool.GetRoundedVal(allData(itemIndex)(2))
                workingTotal += myGTOOL.NumTool.GetRoundedVal(allData(itemIndex)(3))
                nWAncEnrolledTotal += myGTOOL.NumTool.GetRoundedVal(allData(itemIndex)(4))
                firstTrimTotal += myGTOOL.NumTool.GetRoundedVal(allData(itemIndex)(5))
                secTrimTotal += myGTOOL.NumTool.GetRoundedVal(allData(itemIndex)(6))
                thirdTrimTotal += myGTOOL.NumTool.GetRoundedVal(allData(itemIndex)(7))
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try
        Next

        Dim counterAA As Integer = 0
        For n As Integer = 0 To data9.Rows.Count - 1
            ' Same rule as the summary grid: items with zero in both the nm0 and wr0 columns are
            ' hidden and left out of counterAA.
            If data9.Rows(n).Cells(nm0.Index).Value = 0 And data9.Rows(n).Cells(wr0.Index).Value = 0 Then
                data9.Rows(n).Visible = False
            Else
                counterAA += 1
            End If
        Next

        ' This totals row is set apart from dg's by a light gray background and a bold font.
        If counterAA > 1 Then
            Try
                data9.Rows.Add(StringTable.BlankText, StringTable.BlankText, StringTable.BlankText, StringTable.BlankText, managedTotal, workingTotal, nWAncEnrolledTotal,
                            firstTrimTotal, secTrimTotal, thirdTrimTotal)
                data9.Rows(rowIndex).DefaultCellStyle.BackColor = Color.LightGray
                data9.Rows(rowIndex).DefaultCellStyle.ForeColor = Color.Black
                data9.Rows(rowIndex).DefaultCellStyle.Font = New Font(StringTable.GridFontName, 12, FontStyle.Bold)
            Catch
            End Try
        End If
        ' Detail rows are built before data9VB is brought to the front, and data9 takes focus.
        data9VB.Visible = True
        data9VB.BringToFront()
        data9.Focus()

        fadeForm.Visible = False


    End Sub

    ''' <summary>
    ''' data9 is cleared first, so each drill-down shows only the clicked group's items. A blank
    ''' label ends the handler before any detail view opens.
    ''' </summary>
    Private Sub OnCellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)
        Dim sendThis As String = StringTable.BlankText

        data9.Rows.Clear()

        sendThis = dg.CurrentRow.Cells(StringTable.GetText3567).Value.ToString
        ' Detail mode does not drill down here. It calls LoadReport instead, whatever the label
        ' is.
        If IsDetailMode = True Then
            LoadReport()
        Else
            If sendThis = StringTable.BlankText Then
                Exit Sub
            End If
            If UseUnitFilter = True Then
                Unit = sendThis
                PopulateDetailGrid()
                detailTitle.Text = StringTable.DetailTitlePrefix + sendThis
            Else
                ' The label came from Val of field 0 in this mode, so CDbl turns it back into a
                ' number.
                Quantity = CDbl(sendThis)
                PopulateDetailGrid()
                detailTitle.Text = StringTable.QuantityTitlePrefix + sendThis + StringTable.QuantityTitleSuffix
            End If
        End If

        Try
            ' Styling is applied after the rows are filled. Any styling error is ignored.
            data9.RowTemplate.Height = 25
            data9.ColumnHeadersHeight = 40
            data9.ColumnHeadersDefaultCellStyle.Font = New Font(StringTable.GridFontName, 11)
            data9.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
            data9.DefaultCellStyle.Font = New Font(StringTable.GridFontName, 11, FontStyle.Regular)
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Returns from the drill-down to the summary view and puts focus back on dg, so another row
    ''' can be clicked.
    ''' </summary>
    Private Sub OnDetailBackClicked(sender As Object, e As EventArgs)
        data9VB.Visible = False
        altViewer.Visible = True
        altViewer.Enabled = True
        altViewer.BringToFront()
        dg.Focus()
    End Sub
End Class
End Namespace
