' Keeps running totals for each return section in fixed-size Double arrays and writes them to
' fixed rows and columns of an Excel summary sheet. The arrays are only read here, so they must be
' filled before WriteSummary is called. Two checkbox handlers drive section selection: every
' section checkbox forwards its keys to Tool.ContKyDwn, and ChkAll2 disables and clears the
' individual section boxes while it is ticked.
Namespace ValriLio
Partial Public Class GEXPORTG4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Visual Basic bounds are upper indices, so each (8) array holds nine slots, 0 to 8.
    ''' WriteSummary reads slots 7 and 8 of the note arrays.
    ''' </summary>
    Dim SummaryCNRArr(8) As Double
    Dim SummaryDNRArr(8) As Double
    Dim SummaryCNURArr(8) As Double
    Dim SummaryDNURArr(8) As Double
    Dim SummaryB2BArr(7) As Double
    Dim SummaryB2CLArr(6) As Double
    Dim SummaryImpSArr(6) As Double
    Dim SummaryAdvRecArr(6) As Double
    ''' <summary>
    ''' Four slots, but WriteSummary reads only slots 1 to 3.
    ''' </summary>
    Dim SummaryTXOSArr(3) As Double
    Dim SummaryB2BRCArr(7) As Double
    Dim SummaryCDNRArr(8) As Double
    Dim SummaryCDNURArr(8) As Double
    ' Suppliers (GSTIN or state) and bill numbers already counted in a section's summary.
    Dim SuppArr As ArrayList
    Dim InvArr As ArrayList
    ' Set by MDISAcc for the ITC-04 job work export.
    Public JWFlag As Boolean


    ''' <summary>
    ''' One handler serves all eight checkboxes and passes the sender along, so Tool.ContKyDwn can
    ''' tell which box received the key.
    ''' </summary>
    Private Sub ChkAll2_KeyDown(sender As Object, e As KeyEventArgs) Handles _
Chkcdr2.KeyDown, Chkcdur2.KeyDown, ChkAT2.KeyDown, ChkTXOS.KeyDown, ChkAll2.KeyDown, ChkImps2.KeyDown, Chkb2b2.KeyDown, Chkb2bur2.KeyDown
        Tool.ContKyDwn(sender, e.KeyCode)
    End Sub

    Private Sub ChkAll2_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAll2.CheckedChanged
        ' IIf returns the opposite of ChkAll2.Checked as an Object, which is converted to Boolean
        ' on assignment. Unticking ChkAll2 re-enables the boxes but does not restore their earlier
        ' ticks.
        Chkb2b2.Enabled = IIf(ChkAll2.Checked, False, True)
        Chkb2bur2.Enabled = IIf(ChkAll2.Checked, False, True)
        Chkcdr2.Enabled = IIf(ChkAll2.Checked, False, True)
        Chkcdur2.Enabled = IIf(ChkAll2.Checked, False, True)
        ChkImps2.Enabled = IIf(ChkAll2.Checked, False, True)
        ChkAT2.Enabled = IIf(ChkAll2.Checked, False, True)
        ChkTXOS.Enabled = IIf(ChkAll2.Checked, False, True)
        ' Clearing the individual boxes keeps them from staying selected alongside the all option.
        If ChkAll2.Checked = True Then
            Chkb2b2.Checked = False
            Chkb2bur2.Checked = False
            Chkcdr2.Checked = False
            Chkcdur2.Checked = False
            ChkImps2.Checked = False
            ChkAT2.Checked = False
            ChkTXOS.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The row cursor ic moves by fixed steps, giving these rows: B2B 7, B2BRC 9, B2CL 11, ImpS 13,
    ''' combined note count 15, CNR 16, DNR 18, CNUR 21, DNUR 23, TXOS 25, AdvRec 27.
    ''' </summary>
    Private Sub WriteSummary(ByVal XLWS As Microsoft.Office.Interop.Excel.Worksheet)
        Try
            Dim ic As Integer = 7

            ' Columns follow a fixed slot mapping: slot 0 goes to column 2, slots 7, 6 and 5 go to
            ' columns 4 to 6, and slots 1 to 4 go to columns 7 to 10.
            XLWS.Cells(ic, 2).VALUE = SummaryB2BArr(0)
            XLWS.Cells(ic, 4).VALUE = SummaryB2BArr(7)
            XLWS.Cells(ic, 5).VALUE = SummaryB2BArr(6)
            XLWS.Cells(ic, 6).VALUE = SummaryB2BArr(5)
            XLWS.Cells(ic, 7).VALUE = SummaryB2BArr(1)
            XLWS.Cells(ic, 8).VALUE = SummaryB2BArr(2)
            XLWS.Cells(ic, 9).VALUE = SummaryB2BArr(3)
            XLWS.Cells(ic, 10).VALUE = SummaryB2BArr(4)
            ic += 2
            XLWS.Cells(ic, 2).VALUE = SummaryB2BRCArr(0)
            XLWS.Cells(ic, 4).VALUE = SummaryB2BRCArr(7)
            XLWS.Cells(ic, 5).VALUE = SummaryB2BRCArr(6)
            XLWS.Cells(ic, 6).VALUE = SummaryB2BRCArr(5)
            XLWS.Cells(ic, 7).VALUE = SummaryB2BRCArr(1)
            XLWS.Cells(ic, 8).VALUE = SummaryB2BRCArr(2)
            XLWS.Cells(ic, 9).VALUE = SummaryB2BRCArr(3)
            XLWS.Cells(ic, 10).VALUE = SummaryB2BRCArr(4)
            ic += 2

            ' B2CL has no column 2 entry, so slot 0 goes to column 4 here.
            XLWS.Cells(ic, 4).VALUE = SummaryB2CLArr(0)
            XLWS.Cells(ic, 5).VALUE = SummaryB2CLArr(6)
            XLWS.Cells(ic, 6).VALUE = SummaryB2CLArr(5)
            XLWS.Cells(ic, 7).VALUE = SummaryB2CLArr(1)
            XLWS.Cells(ic, 8).VALUE = SummaryB2CLArr(2)
            XLWS.Cells(ic, 9).VALUE = SummaryB2CLArr(3)
            XLWS.Cells(ic, 10).VALUE = SummaryB2CLArr(4)
            ic += 2

            ' Columns 8 and 9 are left empty, so ImpS slots 2 and 3 never reach the sheet.
            XLWS.Cells(ic, 4).VALUE = SummaryImpSArr(0)
            XLWS.Cells(ic, 5).VALUE = SummaryImpSArr(6)
            XLWS.Cells(ic, 6).VALUE = SummaryImpSArr(5)
            XLWS.Cells(ic, 7).VALUE = SummaryImpSArr(1)
            XLWS.Cells(ic, 10).VALUE = SummaryImpSArr(4)
            ic += 2

            ' Row 15 holds the combined slot 0 value of both note arrays. For example, 3 plus 2
            ' writes 5.
            XLWS.Cells(ic, 2).VALUE = SummaryCNRArr(0) + SummaryDNRArr(0)
            ic += 1
            XLWS.Cells(ic, 2).VALUE = SummaryCNRArr(7)
            XLWS.Cells(ic, 3).VALUE = SummaryCNRArr(8)
            XLWS.Cells(ic, 4).VALUE = SummaryCNRArr(0)
            XLWS.Cells(ic, 5).VALUE = SummaryCNRArr(6)
            XLWS.Cells(ic, 6).VALUE = SummaryCNRArr(5)
            XLWS.Cells(ic, 7).VALUE = SummaryCNRArr(1)
            XLWS.Cells(ic, 8).VALUE = SummaryCNRArr(2)
            XLWS.Cells(ic, 9).VALUE = SummaryCNRArr(3)
            XLWS.Cells(ic, 10).VALUE = SummaryCNRArr(4)
            ic += 2
            XLWS.Cells(ic, 2).VALUE = SummaryDNRArr(7)
            XLWS.Cells(ic, 3).VALUE = SummaryDNRArr(8)
            XLWS.Cells(ic, 4).VALUE = SummaryDNRArr(0)
            XLWS.Cells(ic, 5).VALUE = SummaryDNRArr(6)
            XLWS.Cells(ic, 6).VALUE = SummaryDNRArr(5)
            XLWS.Cells(ic, 7).VALUE = SummaryDNRArr(1)
            XLWS.Cells(ic, 8).VALUE = SummaryDNRArr(2)
            XLWS.Cells(ic, 9).VALUE = SummaryDNRArr(3)
            XLWS.Cells(ic, 10).VALUE = SummaryDNRArr(4)
            ic += 2

            ' This extra step leaves row 20 empty, so the unregistered notes start at row 21.
            ic += 1

            ' Unregistered notes shift their columns: slot 8 goes to column 3 and slot 7 to column
            ' 4. Slot 0 is not written.
            XLWS.Cells(ic, 3).VALUE = SummaryCNURArr(8)
            XLWS.Cells(ic, 4).VALUE = SummaryCNURArr(7)
            XLWS.Cells(ic, 5).VALUE = SummaryCNURArr(6)
            XLWS.Cells(ic, 6).VALUE = SummaryCNURArr(5)
            XLWS.Cells(ic, 7).VALUE = SummaryCNURArr(1)
            XLWS.Cells(ic, 8).VALUE = SummaryCNURArr(2)
            XLWS.Cells(ic, 9).VALUE = SummaryCNURArr(3)
            XLWS.Cells(ic, 10).VALUE = SummaryCNURArr(4)
            ic += 2
            XLWS.Cells(ic, 3).VALUE = SummaryDNURArr(8)
            XLWS.Cells(ic, 4).VALUE = SummaryDNURArr(7)
            XLWS.Cells(ic, 5).VALUE = SummaryDNURArr(6)
            XLWS.Cells(ic, 6).VALUE = SummaryDNURArr(5)
            XLWS.Cells(ic, 7).VALUE = SummaryDNURArr(1)
            XLWS.Cells(ic, 8).VALUE = SummaryDNURArr(2)
            XLWS.Cells(ic, 9).VALUE = SummaryDNURArr(3)
            XLWS.Cells(ic, 10).VALUE = SummaryDNURArr(4)
            ic += 2

            ' Only slots 1 to 3 are written, to columns 6, 8 and 9.
            XLWS.Cells(ic, 6).VALUE = SummaryTXOSArr(1)
            XLWS.Cells(ic, 8).VALUE = SummaryTXOSArr(2)
            XLWS.Cells(ic, 9).VALUE = SummaryTXOSArr(3)
            ic += 2

            XLWS.Cells(ic, 5).VALUE = SummaryAdvRecArr(6)
            XLWS.Cells(ic, 6).VALUE = SummaryAdvRecArr(5)
            XLWS.Cells(ic, 7).VALUE = SummaryAdvRecArr(1)
            XLWS.Cells(ic, 8).VALUE = SummaryAdvRecArr(2)
            XLWS.Cells(ic, 9).VALUE = SummaryAdvRecArr(3)
            XLWS.Cells(ic, 10).VALUE = SummaryAdvRecArr(4)

        Catch ex As Exception
            ' Cells written before the failure keep their values, and the remaining rows stay
            ' unwritten.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

End Class
End Namespace
