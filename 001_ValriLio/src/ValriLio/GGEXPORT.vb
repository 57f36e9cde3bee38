' Exports GST return data for the return type held in OptionFlag, and sets up the form on load to
' match it: the visible panels, the checkbox captions, the title and the period mode (monthly,
' quarterly, annual or custom range). CheckEntry tests a record's date against the chosen period.
' GetXLDate formats stored yyyymmdd dates for the sheet. GAddTaxable folds a reader row's five
' rate/amount slots into per-rate rows of an ArrayList. The JSON button passes the file path
' returned by GSTR1JsonData to the JSONCreate form. Closing the form reselects the launching menu
' item on the MDI parent.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports myGTOOL
Imports myGTOOL.GstTool
Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Imports My.Resources
Namespace ValriLio
Partial Public Class GGEXPORT
    Inherits System.Windows.Forms.Form

    Friend WithEvents RdMonthly As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' DtFrom and DtTo bound the custom period. CheckEntry reads them in save format only when
    ''' RdPeriod is checked, and a blank bound leaves that side open.
    ''' </summary>
    Friend WithEvents DtFrom As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents DtTo As mySWTOOL.melraRel.Mydate1.MyDate
    ''' <summary>
    ''' In GAddTaxable, GSTR-1 rows with four or fewer slots match on rate alone, and only while
    ''' this is checked.
    ''' </summary>
    Friend WithEvents chkClubCharge As System.Windows.Forms.CheckBox
    Friend WithEvents ChkHSNRatewise As System.Windows.Forms.CheckBox
    Friend WithEvents btnGENJson As mySWTOOL.melraRel.MyButton.StylishButton

    ''' <summary>
    ''' Reopens the return dropdown on the MDI parent and selects the menu item for the current
    ''' OptionFlag. Any flag not listed falls back to the GSTR-1 export item.
    ''' </summary>
    Private Sub GGExport_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        MDISAcc.ToolStrip2.Visible = True
        MDISAcc.GRETURNToolstrip.ShowDropDown()
        If OptionFlag = OPTGSTR9 Then
            MDISAcc.GST9DETAILToolStripMenuItem.Select()
        ElseIf OptionFlag = OPTGSTR2 Then
            MDISAcc.EXPORTTOGSTR2GOVTSHEETToolStripMenuItem.Select()
        ElseIf OptionFlag = OPTGSTR4ANNUAL Then
            MDISAcc.EXPORTTOGSTR4ANNUALGOVTSHHETToolStripMenuItem.Select()
        ElseIf OptionFlag = OPTCMP08 Then
            MDISAcc.EXPORTTOCMP08SHEETToolStripMenuItem.Select()
        Else
            MDISAcc.EXPORTGSTR1ToolStripMenuItem.Select()
        End If
    End Sub
    ''' <summary>
    ''' Escape closes the form and F10 runs BtnImport_Click. The key event args are passed on as
    ''' plain EventArgs.
    ''' </summary>
    Private Sub GGExport_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            e.Handled = True : btn_exit_Click(sender, e)
        ElseIf e.KeyCode = Keys.F10 Then
            e.Handled = True : BtnImport_Click(sender, e)
        End If
    End Sub
    Private Sub GGExport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' The form is hidden while controls are shown, hidden and relabelled, and it is shown
            ' again once setup is finished.
            Me.Hide()
            Tool.SetFrmLocation(Me, -1, -1, -1, True)
            ' The JSON button is visible only for GSTR-1 with CurrYear 2023 or later. IIf and And
            ' evaluate both sides.
            btnGENJson.Visible = CBool(IIf(CurrYear >= 2023 And OptionFlag = OPTGSTR1, True, False))
            ' Index 0 is April. For years before 2018, index 3 (July) is preselected. Its change
            ' hides the quarter list, so it comes before the period chosen below.
            If CurrYear >= 2018 Then CboMonth.SelectedIndex = 0 Else CboMonth.SelectedIndex = 3
            ' ANX-1 and GSTR-4 annual reuse the GSTR-1 checkboxes under new captions. GSTR-4 hides
            ' the three it does not need.
            Select Case OptionFlag
                Case OPTANX1
                    pnlGST1.Visible = True : PnlGST2.Visible = False : LblTitle.Text = "EXPORT ANX-1 DATA" : btnPrint.Visible = False

                    chkClubCharge.Visible = False
                    Chkb2cl.Text = "B2C" : Chkb2cs.Text = "REV" : Chkcdr.Text = "SEZ" : Chkcdur.Text = "DE" : ChkAT.Text = "Import of Service" : Chkexmp.Text = "Import of Goods" : ChkHSN.Text = "Import of Goods from SEZ" : ChkDoc.Text = "e-Commerce Operators"
                Case OPTANX2
                    pnlGST1.Visible = False : PnlGST2.Visible = False : LblTitle.Text = "EXPORT ANX-2 DATA"
                    chkPreINV.Visible = False : chkClubCharge.Visible = False : Label3.Visible = False : btnPrint.Visible = False
                    RdAnnaul.Visible = False : RdPeriod.Visible = False
                Case OPTGSTR1
                    pnlGST1.Visible = True : PnlGST2.Visible = False : LblTitle.Text = "EXPORT GSTR-1 DATA" : btnPrint.Visible = True
                    chkClubCharge.Visible = True
                    ' Invoice prefix/postfix is preselected when any prefix, postfix, month-prefix
                    ' or separator setting is present.
                    chkPreINV.Checked = CBool(IIf(GSetupArr(GBPREFIX) <> "" Or SetupArr(SGINVPFXMONTH) = 1 Or SetupArr(SGINVPFXSEPTR) = 1 Or GSetupArr(GBPOSTFIX) <> "", True, False))
                Case OPTGSTR2
                    pnlGST1.Visible = False : PnlGST2.Visible = True : LblTitle.Text = "EXPORT GSTR-2 DATA" : btnPrint.Visible = False
                Case OPTGSTR9
                    Label2.Visible = False : Label3.Visible = False : Label4.Visible = False
                    chkPreINV.Visible = False
                    pnlGST1.Visible = False : PnlGST2.Visible = False
                    Panel2.Visible = False : Panel3.Visible = False : LblTitle.Text = "EXPORT GSTR-9 DATA" : btnPrint.Visible = False : RdAnnaul.Checked = True
                Case OPTGSTR4ANNUAL
                    Chkb2b.Text = "4A. B2B" : Chkb2cl.Text = "4B. B2BRC" : Chkb2cs.Text = "4C. URP" : Chkexp.Text = "4D. IMPS" : Chkcdr.Text = "5. CMP-08" : Chkcdur.Text = "6. INWARD OUTWARD SUPPLIES" : ChkAT.Text = "7. TDS TCS CREDIT RECEIVED" : Chkexmp.Visible = False : ChkHSN.Visible = False : ChkDoc.Visible = False
                    chkPreINV.Visible = False

                    pnlGST1.Visible = True : PnlGST2.Visible = False : Label2.Visible = False : Panel3.Visible = False : RdAnnaul.Checked = True
                    LblTitle.Text = "EXPORT GSTR-4 ANNUAL DATA" : btnPrint.Visible = False
                Case OPTCMP08
                    pnlGST1.Visible = False : PnlGST2.Visible = False : LblTitle.Text = "EXPORT GSTR CMP-8 DATA" : btnPrint.Visible = False
                    ' CMP-08 locks every period control, so only the quarter choice remains.
                    RdMonthly.Enabled = False : CboMonth.Enabled = False : RdAnnaul.Enabled = False : RdPeriod.Enabled = False : DtFrom.Enabled = False : DtTo.Enabled = False : RdQtr.Checked = True
            End Select
            ' Copies the title to the MDI parent's status strip.
            MDISAcc.tStripNeMo.Text = LblTitle.Text
            ' GSTR-9 and the GSTR-4 annual return keep the annual choice made above, CMP-08 its
            ' quarter. Every other return type is switched to monthly here.
            If Not (RdAnnaul.Checked Or RdQtr.Checked) Then RdMonthly.Checked = True
            CboMonth.Focus()
            Me.Show()
        Catch
        End Try
    End Sub
    Private Sub btn_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_exit.Click
        Me.Close()
    End Sub

    Private Sub ChkAll_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAll.CheckedChanged
        ' With All checked, the single sections are cleared and locked, as in the GSTR-2 panel.
        For Each xChk As CheckBox In New CheckBox() {Chkb2b, Chkb2cl, Chkb2cs, Chkcdr, Chkcdur, Chkexp, ChkAT, Chkexmp, ChkHSN, ChkDoc}
            xChk.Enabled = Not ChkAll.Checked
            ' Unchecking All re-enables the sections but does not restore their earlier ticks.
            If ChkAll.Checked Then xChk.Checked = False
        Next
    End Sub

    Private Sub BtnViewFile_Click(sender As Object, e As EventArgs) Handles BtnViewFile.Click
        If My.Computer.FileSystem.FileExists(LblFileNm.Text) Then
            ' If no Excel path is stored, one is requested first. If it is still blank, nothing
            ' opens. The file name is quoted so paths with spaces survive.
            If Tool.ExcelPath.Trim = "" Then Tool.SetExcelPath()
            If Tool.ExcelPath.Trim <> "" Then Shell(Tool.ExcelPath + " """ + LblFileNm.Text + """", AppWinStyle.NormalFocus)
        Else
            MsgBox(LblFileNm.Text + " ' file not found !")
        End If
    End Sub

    Private Sub btnFileLoc_Click(sender As Object, e As EventArgs) Handles btnFileLoc.Click
        ' Opens the report folder in Explorer, quoted for spaces.
        Shell("explorer """ + Tool.REPORTPATH + """", AppWinStyle.NormalFocus)
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        plbs.ViewReport(plbs.PRN_GSTR1, Me, True, False, False)
    End Sub


    Private Sub btnGENJson_Click(sender As Object, e As EventArgs) Handles btnGENJson.Click
        ' Opening JSONCreate depends only on whether the returned path exists on disk. This form
        ' is disabled while JSONCreate is shown.
        Dim xfile As String = GSTR1JsonData()
        If My.Computer.FileSystem.FileExists(xfile) Then
            Me.Enabled = False
            FrmFlag = 1000
            JSONCreate.CallFrmFlag = 1006
            JSONCreate.JsonFilePath = xfile
            JSONCreate.IsGSTFlag = True
            JSONCreate.SRCFLAG = 0
            JSONCreate.Show()
            JSONCreate.BringToFront()
            Try
                ' The month label is taken in this order: quarter text, month text, "Annual", or
                ' the range with slashes removed. For example, 01/04/2023 to 30/06/2023 gives
                ' 01042023_30062023.
                JSONCreate.lblMonth.Text = IIf(RdQtr.Checked, CboQrt.Text, IIf(RdMonthly.Checked, CboMonth.Text, IIf(RdAnnaul.Checked, "Annual", DtFrom.Text.Replace("/", "") + "_" + DtTo.Text.Replace("/", ""))))
            Catch
            End Try
        Else
            MsgBox("Json file not Generated !", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' These controls all pass their keys to the shared ContKyDwn handler.
    ''' </summary>
    Private Sub CboMonth_KeyDown(sender As Object, e As KeyEventArgs) Handles ChkAll.KeyDown, Chkexp.KeyDown, Chkb2b.KeyDown, Chkb2cl.KeyDown, Chkb2cs.KeyDown, Chkexmp.KeyDown, ChkHSN.KeyDown, ChkAT.KeyDown, ChkDoc.KeyDown, Chkcdr.KeyDown, Chkcdur.KeyDown, RdCSV.KeyDown, RdExcel.KeyDown, CboMonth.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub
    ''' <summary>
    ''' Returns True when the date falls in the selected period. It also returns True when no mode
    ''' is checked, or when both range bounds are blank.
    ''' </summary>
    Function CheckEntry(xDate As Integer) As Boolean
        Dim ok As Boolean = True
        Dim xMon As Integer = ToolModule.GetMon(xDate, True)
        If RdMonthly.Checked Then
            ' The list starts at April. Index 0 maps to 4 and index 8 maps to 12. From index 9 on,
            ' 8 is subtracted instead, so 9 is January (1) and 11 is March (3).
            ok = IIf(xMon = CboMonth.SelectedIndex + IIf(CboMonth.SelectedIndex > 8, -8, 4), True, False)
        ElseIf RdQtr.Checked Then
            ' Quarters follow the financial year: index 0 is April–June and index 3 is
            ' January–March.
            If CboQrt.SelectedIndex = 0 Then
                ok = IIf(xMon >= 4 And xMon <= 6, True, False)
            ElseIf CboQrt.SelectedIndex = 1 Then
                ok = IIf(xMon >= 7 And xMon <= 9, True, False)
            ElseIf CboQrt.SelectedIndex = 2 Then
                ok = IIf(xMon >= 10 And xMon <= 12, True, False)
            ElseIf CboQrt.SelectedIndex = 3 Then
                ok = IIf(xMon >= 1 And xMon <= 3, True, False)
            End If
        ElseIf RdPeriod.Checked Then
            Dim F As String = DtFrom.SetDateInSaveFormat
            Dim T As String = DtTo.SetDateInSaveFormat
            If F.Trim <> "" And T.Trim <> "" Then
                ' A date is kept when its difference from F and its difference to T are both zero
                ' or more, so both ends count.
                ok = CBool(IIf(GetDateDifference(F, xDate, True) >= 0, True, False) And IIf(GetDateDifference(xDate, T, True) >= 0, True, False))
            ElseIf F.Trim <> "" And T.Trim = "" Then
                ok = CBool(IIf(GetDateDifference(F, xDate, True) >= 0, True, False))
            ElseIf F.Trim = "" And T.Trim <> "" Then
                ok = CBool(IIf(GetDateDifference(xDate, T, True) >= 0, True, False))
            End If
        End If
        Return ok
    End Function
    ''' <summary>
    ''' The input is a yyyymmdd save date. For ANX-1, 20230415 becomes 15-04-2023, and other lengths
    ''' give "". Other returns get 15-Apr-2023 through abbreviated MonthName. If parsing fails,
    ''' SetDateInShowFormat is used instead.
    ''' </summary>
    Private Function GetXLDate(xSaveDate As String) As String
        GetXLDate = ""
        Try
            If OptionFlag = OPTANX1 Then
                If xSaveDate.Length = 8 Then GetXLDate = Mid(xSaveDate, 7, 2) & "-" & Mid(xSaveDate, 5, 2) & "-" & Mid(xSaveDate, 1, 4)
            Else
                GetXLDate = Mid(xSaveDate, 7, 2) & "-" & MonthName(Mid(xSaveDate, 5, 2), True) & "-" & Mid(xSaveDate, 1, 4)
            End If
        Catch
            GetXLDate = SetDateInShowFormat(xSaveDate)
        End Try
    End Function
    ''' <summary>
    ''' For each slot i from 1 to 5 with a nonzero amount and a rate above zero, finds the row with
    ''' that rate (and, for GSTR-1, that state), appending one if none matches. It then adds the
    ''' amount to slot 1 and, for GSTR-4 annual and GSTR-2, the taxes too.
    ''' </summary>
    Private Sub GAddTaxable(DataArr As ArrayList, dr As OleDbDataReader, Optional SummaryArr() As Double = Nothing)
        Dim idx As Integer = 0
        Try
            For i = 1 To 5
                If (dr("AlAmt" & i) <> 0 And dr("ALGRT" & i) > 0) Then
                    If OptionFlag = OPTGSTR1 Then
                        ' If no row matches, the loop ends with idx equal to DataArr.Count, which
                        ' the check below uses to append a new row.
                        For idx = 0 To DataArr.Count - 1
                            If DataArr(idx).length > 4 Then
                                If GetGState(dr("PSTATE").ToString) = DataArr(idx)(4) And dr("ALGRT" & i) = DataArr(idx)(0) Then Exit For
                            Else
                                If chkClubCharge.Checked Then
                                    If dr("ALGRT" & i) = DataArr(idx)(0) Then Exit For
                                End If
                            End If
                        Next
                    Else
                        For idx = 0 To DataArr.Count - 1
                            If dr("ALGRT" & i) = DataArr(idx)(0) Then Exit For
                        Next
                    End If

                    ' GSTR-1 rows have six slots, as the B2CS rows, with slot 4 holding the state.
                    ' Other returns get twelve slots for the tax columns summed below.
                    Dim Arr(IIf(OptionFlag = OPTGSTR1, 5, 11)) As Object
                    ' For example, with two rows and no match, idx is 2. A new row is added and
                    ' idx stays 2, pointing at it.
                    If idx = DataArr.Count Then
                        Arr(0) = dr("ALGRT" & i)
                        Try
                            If OptionFlag = OPTGSTR1 Then
                                Arr(4) = GetGState(dr("PSTATE").ToString)
                            End If
                        Catch
                        End Try
                        DataArr.Add(Arr) : idx = DataArr.Count - 1
                    End If
                    ' A new row's empty slots start as Nothing, which late-bound addition treats
                    ' as zero.
                    DataArr(idx)(1) += dr("AlAmt" & i)

                    If OptionFlag = OPTGSTR4ANNUAL Then
                        DataArr(idx)(2) += dr("ALIGST" & i)
                        DataArr(idx)(3) += dr("ALCGST" & i)
                        DataArr(idx)(4) += dr("ALSGST" & i)
                    ElseIf OptionFlag = OPTGSTR2 Then
                        ' For GSTR-2, the same IGST, CGST and SGST go into slots 2–4 and again
                        ' into slots 6–8.
                        DataArr(idx)(2) += dr("ALIGST" & i)
                        DataArr(idx)(3) += dr("ALCGST" & i)
                        DataArr(idx)(4) += dr("ALSGST" & i)
                        DataArr(idx)(6) += dr("ALIGST" & i)
                        DataArr(idx)(7) += dr("ALCGST" & i)
                        DataArr(idx)(8) += dr("ALSGST" & i)
                    End If
                End If
            Next
        Catch ex As Exception
            ' An error, such as a missing column, shows a message and skips the remaining slots of
            ' this reader row.
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
End Namespace
