' Builds the GST lot register as HTML from the rows in TransArr, filling a blank template from
' BLANKREPORTPATH and leaving the page in filestr. In lot-wise mode, a template section is chosen
' by how many lot captions are set up, rows are grouped by the values at indexes 3 and 4, and
' LotDetailRep renders each group into psstr. Otherwise all rows go into one table with a totals
' line, and PrintReportArr expands it. Heading values collect in pmstarr and are applied through
' PrintReportArr.
Namespace ValriLio
Partial Public Class GLOTREP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True whether or not an exception was caught, so errors reach the user only through
    ''' the message box.
    ''' </summary>
    Public Function PrintLotDetail() As Boolean
        Dim psstr As String = ""
        PLBS.filestr = ""
        Try
            Dim lpart As String = ""
            Dim lparti As Integer = 0
            Dim llbno As String = ""

            ' Slots 1 and 2 hold the running sums of row fields 5 and 6. Slot 0 is not written
            ' here.
            Dim pTotalArr(2) As Double
            Dim pmstarr As New ArrayList

            Dim plotdtl(13) As Object
            Dim plotArr As New ArrayList
            ' Sized one past plotdtl, so index 0 can carry the row list while indexes 1 to 14 name
            ' the template placeholder for each row field.
            Dim plotinfo(plotdtl.Length) As Object
            Dim plotdtlmst As Object = Nothing
            SetReportArr(pTotalArr)

            plotinfo(1) = "?ino?"
            plotinfo(2) = "?dt?"
            plotinfo(3) = "?party?"
            plotinfo(4) = "?gn?"
            plotinfo(5) = "?des?"
            plotinfo(6) = "?pamt?"
            plotinfo(7) = "?samt?"
            plotinfo(8) = "?cval?"
            plotinfo(9) = "?cval1?"
            plotinfo(10) = "?cval2?"
            plotinfo(11) = "?cval3?"
            plotinfo(12) = "?qclr?"
            plotinfo(13) = "?qbal?"
            plotinfo(14) = "?ty?"

            GPSREG.SetReportHead(pmstarr, "GST LOT REGISTER", False, "")
            ' Either half is dropped when its DT entry is empty, so an empty From date with a set
            ' To date gives " to " followed by the DtTo text.
            pmstarr.Add(New Object() {"?frdate?", IIf(DT(1) <> "", "From " + DtFrom.Text, "") & IIf(DT(2) <> "", " to " + DtTo.Text, "")})

            ' GetHtmTableInfo results are used as: element 1 is the matched span, and elements 2
            ' and 3 are the text before and after it. Each "filestr = (2) & (3)" cuts a span out.
            If ChkLotwise.Checked Then
                filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\GSTREPORT\GREPORT\GLOTDESC.HTML")
                filestr = PrintReportArr(pmstarr, filestr)

                ' The template section kept is the one whose suffix equals the number of captions
                ' in use: the set text captions plus GLNUMB1 when it is set. For example, one text
                ' plus a number gives two captions, so LOTDET2 is kept. A single cut from <LOTDET>
                ' to a later closing tag removes every section in between.
                If GSetupArr(GLTEXT1) = "" And GSetupArr(GLTEXT2) = "" And GSetupArr(GLTEXT3) = "" Then
                    If GSetupArr(GLNUMB1) = "" Then
                        plotdtlmst = GetHtmTableInfo("<LOTDET1>", "</LOTDET4>", filestr)
                        filestr = plotdtlmst(2) & plotdtlmst(3)
                        plotdtlmst = GetHtmTableInfo("<LOTDET>", "</LOTDET>", filestr)
                    Else
                        filestr = filestr.Replace("?ctext?", GSetupArr(GLNUMB1))
                        plotdtlmst = GetHtmTableInfo("<LOTDET>", "</LOTDET>", filestr)
                        filestr = plotdtlmst(2) & plotdtlmst(3)
                        plotdtlmst = GetHtmTableInfo("<LOTDET2>", "</LOTDET4>", filestr)
                        filestr = plotdtlmst(2) & plotdtlmst(3)
                        plotdtlmst = GetHtmTableInfo("<LOTDET1>", "</LOTDET1>", filestr)
                        ' With no text captions, the number column is the first extra column. So
                        ' slot 8 takes ?cval3? and slot 11 takes ?cval?, which puts the field 11
                        ' value under the ?cval? column.
                        plotinfo(8) = "?cval3?" : plotinfo(11) = "?cval?"
                    End If
                ElseIf GSetupArr(GLTEXT1) <> "" And GSetupArr(GLTEXT2) = "" And GSetupArr(GLTEXT3) = "" Or
                   GSetupArr(GLTEXT1) = "" And GSetupArr(GLTEXT2) <> "" And GSetupArr(GLTEXT3) = "" Or
                  GSetupArr(GLTEXT1) = "" And GSetupArr(GLTEXT2) = "" And GSetupArr(GLTEXT3) <> "" Then
                    ' Exactly one caption is set here, and this nested IIf picks it: GLTEXT2 or
                    ' GLTEXT3 when that one alone is set, otherwise GLTEXT1.
                    filestr = filestr.Replace("?ctext?", IIf((GSetupArr(GLTEXT1) = "" And GSetupArr(GLTEXT2) <> "" And GSetupArr(GLTEXT3) = ""), GSetupArr(GLTEXT2), IIf((GSetupArr(GLTEXT1) = "" And GSetupArr(GLTEXT2) = "" And GSetupArr(GLTEXT3) <> ""), GSetupArr(GLTEXT3), GSetupArr(GLTEXT1))))
                    If GSetupArr(GLNUMB1) = "" Then
                        plotdtlmst = GetHtmTableInfo("<LOTDET>", "</LOTDET>", filestr)
                        filestr = plotdtlmst(2) & plotdtlmst(3)
                        plotdtlmst = GetHtmTableInfo("<LOTDET2>", "</LOTDET4>", filestr)
                        filestr = plotdtlmst(2) & plotdtlmst(3)
                        plotdtlmst = GetHtmTableInfo("<LOTDET1>", "</LOTDET1>", filestr)
                    Else
                        filestr = filestr.Replace("?ctext1?", GSetupArr(GLNUMB1))
                        plotdtlmst = GetHtmTableInfo("<LOTDET>", "</LOTDET1>", filestr)
                        filestr = plotdtlmst(2) & plotdtlmst(3)
                        plotdtlmst = GetHtmTableInfo("<LOTDET3>", "</LOTDET4>", filestr)
                        filestr = plotdtlmst(2) & plotdtlmst(3)
                        plotdtlmst = GetHtmTableInfo("<LOTDET2>", "</LOTDET2>", filestr)
                        ' Same swap as the no-text case, shifted by one column: field 11 renders
                        ' in ?cval1?, the column right after the single text.
                        plotinfo(9) = "?cval3?" : plotinfo(11) = "?cval1?"
                    End If
                ElseIf GSetupArr(GLTEXT1) <> "" And GSetupArr(GLTEXT2) <> "" And GSetupArr(GLTEXT3) = "" Or
                      GSetupArr(GLTEXT1) <> "" And GSetupArr(GLTEXT2) = "" And GSetupArr(GLTEXT3) <> "" Or
                      GSetupArr(GLTEXT1) = "" And GSetupArr(GLTEXT2) <> "" And GSetupArr(GLTEXT3) <> "" Then
                    ' Captions are packed left, so the first set text fills ?ctext? and the second
                    ' fills ?ctext1?, whichever two of the three they are.
                    If GSetupArr(GLTEXT1) <> "" And GSetupArr(GLTEXT2) <> "" And GSetupArr(GLTEXT3) = "" Then
                        filestr = filestr.Replace("?ctext?", GSetupArr(GLTEXT1))
                        filestr = filestr.Replace("?ctext1?", GSetupArr(GLTEXT2))
                    ElseIf GSetupArr(GLTEXT1) <> "" And GSetupArr(GLTEXT2) = "" And GSetupArr(GLTEXT3) <> "" Then
                        filestr = filestr.Replace("?ctext?", GSetupArr(GLTEXT1))
                        filestr = filestr.Replace("?ctext1?", GSetupArr(GLTEXT3))
                    ElseIf GSetupArr(GLTEXT1) = "" And GSetupArr(GLTEXT2) <> "" And GSetupArr(GLTEXT3) <> "" Then
                        filestr = filestr.Replace("?ctext?", GSetupArr(GLTEXT2))
                        filestr = filestr.Replace("?ctext1?", GSetupArr(GLTEXT3))
                    End If

                    If GSetupArr(GLNUMB1) = "" Then
                        plotdtlmst = GetHtmTableInfo("<LOTDET>", "</LOTDET1>", filestr) : filestr = plotdtlmst(2) & plotdtlmst(3)
                        plotdtlmst = GetHtmTableInfo("<LOTDET3>", "</LOTDET4>", filestr) : filestr = plotdtlmst(2) & plotdtlmst(3)
                        plotdtlmst = GetHtmTableInfo("<LOTDET2>", "</LOTDET2>", filestr)
                    Else
                        filestr = filestr.Replace("?ctext2?", GSetupArr(GLNUMB1)) : plotdtlmst = GetHtmTableInfo("<LOTDET>", "</LOTDET2>", filestr) : filestr = plotdtlmst(2) & plotdtlmst(3)
                        plotdtlmst = GetHtmTableInfo("<LOTDET4>", "</LOTDET4>", filestr) : filestr = plotdtlmst(2) & plotdtlmst(3)
                        plotdtlmst = GetHtmTableInfo("<LOTDET3>", "</LOTDET3>", filestr)
                        ' Field 11 moves to ?cval2?, right after the two text columns.
                        plotinfo(10) = "?cval3?" : plotinfo(11) = "?cval2?"
                    End If
                Else
                    filestr = filestr.Replace("?ctext?", GSetupArr(GLTEXT1))
                    filestr = filestr.Replace("?ctext1?", GSetupArr(GLTEXT2))
                    filestr = filestr.Replace("?ctext2?", GSetupArr(GLTEXT3))
                    If GSetupArr(GLNUMB1) = "" Then
                        plotdtlmst = GetHtmTableInfo("<LOTDET>", "</LOTDET2>", filestr)
                        filestr = plotdtlmst(2) & plotdtlmst(3)
                        plotdtlmst = GetHtmTableInfo("<LOTDET4>", "</LOTDET4>", filestr)
                        filestr = plotdtlmst(2) & plotdtlmst(3)
                        plotdtlmst = GetHtmTableInfo("<LOTDET3>", "</LOTDET3>", filestr)
                    Else
                        ' All four captions are in use, so field 11 already maps to ?cval3? and
                        ' needs no swap. The last call leaves LOTDET4 as the row template.
                        filestr = filestr.Replace("?ctext3?", GSetupArr(GLNUMB1))
                        plotdtlmst = GetHtmTableInfo("<LOTDET>", "</LOTDET3>", filestr)
                        filestr = plotdtlmst(2) & plotdtlmst(3)
                        plotdtlmst = GetHtmTableInfo("<LOTDET4>", "</LOTDET4>", filestr)
                    End If
                End If

                ' ReDim gives a fresh, zeroed array, so totals start from zero before the first
                ' row is summed.
                ReDim pTotalArr(2)
                For i As Integer = 0 To TransArr.Count - 1
                    ' When RdLIN or RdLOut is checked, no group break happens and every row is
                    ' flushed as one group with an empty label at the end.
                    If Not RdLIN.Checked And Not RdLOut.Checked Then
                        ' A change in field 3 or field 4 flushes the rows gathered so far. The
                        ' label is "party-lot", or just the lot when the party is blank. On the
                        ' first row both trackers are empty, so the flush gets the still-empty
                        ' plotArr.
                        If (lpart <> TransArr(i)(3) Or llbno <> TransArr(i)(4)) Then
                            '**Lot Detail**
                            psstr = psstr & LotDetailRep(plotArr, pmstarr, pTotalArr, plotdtlmst(1), IIf(lpart.Trim <> "", lpart & "-", "") & llbno, plotinfo)
                            If lpart <> TransArr(i)(3) Then
                                ' A page break goes in only when something has already been
                                ' printed, so the report never opens with a blank page.
                                If psstr.Trim <> "" And ChkPageBreak.Checked Then
                                    psstr += vbNewLine & PAGEBREAK & vbNewLine
                                End If

                                lpart = TransArr(i)(3) '**Party Name**
                                ' Cleared so that the check below always takes the new row's field
                                ' 4 for the new party.
                                llbno = ""
                            End If

                            If llbno <> TransArr(i)(4) Then
                                llbno = TransArr(i)(4)
                            End If
                        End If
                    End If
                    plotArr.Add(TransArr(i))

                    ' Val reads the leading number of the text and gives 0 when there is none. For
                    ' example, "12.50" adds 12.5.
                    pTotalArr(1) += Val(TransArr(i)(5))
                    pTotalArr(2) += Val(TransArr(i)(6))
                Next i
                ' Flushes the last group, which no later row change would trigger.
                psstr = psstr & LotDetailRep(plotArr, pmstarr, pTotalArr, plotdtlmst(1), IIf(lpart.Trim <> "", lpart & "-", "") & llbno, plotinfo)
                ' The rendered groups replace the row template span, between the text kept before
                ' and after it.
                filestr = plotdtlmst(2) & psstr & plotdtlmst(3)
            Else
                filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\GSTREPORT\GREPORT\GLOTINOUT.HTML")
                filestr = filestr.Replace("?dstr?", GSetupArr(GLOTDESC))
                ' The rows carry the lot's second text and its number in ?cval1? and ?cval3?, so
                ' their captions head those columns and the plain heading row is left out.
                plotdtlmst = GetHtmTableInfo("<LOTDET>", "</LOTDET>", filestr)
                filestr = (plotdtlmst(2) & plotdtlmst(3)).Replace("?ctext1?", GSetupArr(GLTEXT2)).Replace("?ctext3?", GSetupArr(GLNUMB1))

                ' In this mode there is no grouping: every row goes into one table.
                plotArr = TransArr
                If plotArr.Count > 0 Then
                    ' ReDim keeps the same bound (13) but gives a new array, so the totals row
                    ' does not share storage with the plotdtl declared above. Fields 7 to 12 stay
                    ' Nothing.
                    ReDim plotdtl(plotdtl.Length - 1)
                    plotdtl(0) = ""
                    plotdtl(1) = ""
                    plotdtl(2) = ""
                    plotdtl(3) = ""
                    plotdtl(4) = ""
                    plotdtl(5) = "<b>" & Transform(pTotalArr(1), "9999999999.99") & "</b>"
                    plotdtl(6) = "<b>" & Transform(pTotalArr(2), "9999999999.99") & "</b>"
                    plotdtl(13) = ""
                    plotArr.Add(plotdtl)
                End If

                plotinfo(0) = plotArr
                ' A shallow copy of plotinfo is stored, so later changes to plotinfo's own slots
                ' do not alter the entry held in pmstarr.
                pmstarr.Add(New Object() {"PSREC1", plotinfo.Clone})
                filestr = PrintReportArr(pmstarr, filestr)
            End If

        Catch ex As Exception
            ' Shows the error text and falls through to the return, so a failed build still leaves
            ' whatever filestr held at that point.
            MsgBox(Err.Description)
        End Try
        Return True
    End Function
End Class
End Namespace
