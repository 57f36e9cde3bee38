' Drives the export form's options and result actions, then pulls per-rate tax amounts from open
' data readers. Selecting a period type shows only its matching selector (month list, quarter list
' or date range), and the "all" box locks and clears the individual section boxes. GAddTaxable
' shares its GSTRateArr list across calls, so each GST rate is counted only once.
Imports System.IO
Imports System.Data.OleDb
Imports myGTOOL.MyGlobal
Imports myGTOOL.TaxGlobal
Namespace ValriLio
Partial Public Class GExport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checking All disables and unticks the four section boxes; unchecking it only re-enables them
    ''' and leaves them unticked.
    ''' </summary>
    Private Sub ChkAll_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAll.CheckedChanged
        ChkOutward.Enabled = IIf(ChkAll.Checked = True, False, True) : ChkInward.Enabled = IIf(ChkAll.Checked = True, False, True)
        ChkDbCr.Enabled = IIf(ChkAll.Checked = True, False, True) : ChkAdvRec.Enabled = IIf(ChkAll.Checked = True, False, True)
        If ChkAll.Checked = True Then ChkOutward.Checked = False : ChkInward.Checked = False : ChkDbCr.Checked = False : ChkAdvRec.Checked = False
    End Sub

    ''' <summary>
    ''' This also handles CboMonth.SelectedIndexChanged, so forcing index 0 re-enters this handler
    ''' once; after that the index is 0 and no further change is raised.
    ''' </summary>
    Private Sub RdMonthly_CheckedChanged(sender As Object, e As EventArgs) Handles RdMonthly.CheckedChanged, CboMonth.SelectedIndexChanged
        If RdMonthly.Checked = True Then CboMonth.Visible = True
        CboQrt.Visible = False : If CboMonth.SelectedIndex < 0 Then CboMonth.SelectedIndex = 0
        DtFrom.Visible = False : DtTo.Visible = False : LblDATE.Visible = False : LblTODate.Visible = False
    End Sub

    ''' <summary>
    ''' Same pattern as the monthly handler, applied to the quarter list.
    ''' </summary>
    Private Sub RdQtr_CheckedChanged(sender As Object, e As EventArgs) Handles RdQtr.CheckedChanged, CboQrt.SelectedIndexChanged
        If RdQtr.Checked = True Then CboQrt.Visible = True
        CboMonth.Visible = False : If CboQrt.SelectedIndex < 0 Then CboQrt.SelectedIndex = 0
        DtFrom.Visible = False : DtTo.Visible = False : LblDATE.Visible = False : LblTODate.Visible = False
    End Sub

    Private Sub RdAnnaul_CheckedChanged(sender As Object, e As EventArgs) Handles RdAnnaul.CheckedChanged
        CboMonth.Visible = False : CboQrt.Visible = False
        DtFrom.Visible = False : DtTo.Visible = False : LblDATE.Visible = False : LblTODate.Visible = False
    End Sub

    Private Sub RdPeriod_CheckedChanged(sender As Object, e As EventArgs) Handles RdPeriod.CheckedChanged
        CboMonth.Visible = False : CboQrt.Visible = False
        DtFrom.Visible = True : DtTo.Visible = True : LblDATE.Visible = True : LblTODate.Visible = True
        DtFrom.Focus()
    End Sub
    Private Sub RdDefault_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles RdMonthly.KeyDown, CboMonth.KeyDown, RdQtr.KeyDown, CboQrt.KeyDown, RdAnnaul.KeyDown, RdPeriod.KeyDown, ChkAll.KeyDown, ChkDbCr.KeyDown, ChkInward.KeyDown, ChkOutward.KeyDown, ChkAdvRec.KeyDown, RdExcel.KeyDown, RdCSV.KeyDown
        Call ContKyDwn(sender, e.KeyCode)
    End Sub


    Private Sub BtnViewFile_Click(sender As Object, e As EventArgs) Handles BtnViewFile.Click
        If My.Computer.FileSystem.FileExists(LblFileNm.Text) = True Then
            If ExcelPath.Trim() = "" Then SetExcelPath()
            ' The file name is wrapped in Chr(34) quotes so that paths with spaces reach Excel as
            ' one argument.
            If ExcelPath.Trim() <> "" Then Shell(ExcelPath & " " & Chr(34) & LblFileNm.Text & Chr(34), vbNormalFocus)
        Else
            MsgBox(LblFileNm.Text & " ' file not found !")
        End If
    End Sub

    Private Sub btnFileLoc_Click(sender As Object, e As EventArgs) Handles btnFileLoc.Click
        Shell("explorer " & Chr(34) & REPORTPATH & Chr(34), vbNormalFocus)
    End Sub
    ''' <summary>
    ''' Scans slots 1 to 5 for the first non-zero amount whose ALGRT equals the row's GSTRATE. For
    ''' example, with GSTRATE 18 and ALGRT3 = 18, AlAmt3 = 1000, it returns {1000, AlIGST3, AlCGST3,
    ''' AlSGST3} and adds 18 to the list. A later call for rate 18 returns all zeros.
    ''' </summary>
    Private Function GAddTaxable(dr As OleDb.OleDbDataReader, Gdr As OleDb.OleDbDataReader, ByRef GSTRateArr As ArrayList) As Double()
        Dim K As Integer = 0
        ' Four slots: amount, IGST, CGST and SGST. All four stay zero when no slot matches.
        Dim CalcArr(3) As Double
        Try
            For I As Integer = 1 To 5
                If dr("AlAmt" & I) <> 0 And Gdr("GSTRATE") > 0 Then
                    If GSTRateArr.IndexOf(Gdr("GSTRATE")) = -1 Then
                        If dr("ALGRT" & I) = Gdr("GSTRATE") Then
                            CalcArr(0) = dr("AlAmt" & I) : CalcArr(1) = dr("AlIGST" & I) : CalcArr(2) = dr("AlCGST" & I) : CalcArr(3) = dr("AlSGST" & I)
                            GSTRateArr.Add(Gdr("GSTRATE")) : Exit For
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            ' After an error, whatever was already filled (normally zeros) is still returned.
            MsgBox(Err.Description)
        End Try
        Return CalcArr
    End Function

End Class
End Namespace
