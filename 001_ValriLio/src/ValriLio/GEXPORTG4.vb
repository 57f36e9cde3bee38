' A Windows form for exporting GST ITC-04 data by quarter, with a job-work mode that swaps in the
' job-work panel when JWFlag is set. Load positions the form, picks the mode and a default
' quarter, and closing hands focus back to the main window's return menu. The helpers work on
' reader rows and packed dates. CheckEntry tests a date against the selected quarter, GetXLDate
' reformats it, GAddTaxable totals taxable amounts and tax per rate, and GetGUnit maps unit names
' to unit codes.
Imports mySWTOOL.melraRel
Imports myGTOOL.mGDownload
Imports ValriLio.GModule
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports Excel = Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop

Namespace ValriLio
Partial Public Class GEXPORTG4
    Inherits System.Windows.Forms.Form

    Friend WithEvents RdCSV As RadioButton
    Friend WithEvents RdExcel As RadioButton
    Friend WithEvents PnlView As Panel
    Friend WithEvents btnFileLoc As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblFileDate As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents LblFileNm As Label
    Friend WithEvents BtnViewFile As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents CboQuarter As ComboBox
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTitle As Label
    Friend WithEvents Label291 As Label
    Friend WithEvents PnlGST4 As Panel
    Friend WithEvents BtnExport4 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Chkcdr2 As CheckBox
    Friend WithEvents Chkcdur2 As CheckBox
    Friend WithEvents ChkAT2 As CheckBox
    Friend WithEvents ChkTXOS As CheckBox
    Friend WithEvents ChkAll2 As CheckBox
    Friend WithEvents ChkImps2 As CheckBox
    Friend WithEvents Chkb2b2 As CheckBox
    Friend WithEvents Chkb2bur2 As CheckBox
    Friend WithEvents PnlJW4 As Panel
    Friend WithEvents BtnExpJW4 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ChkAllJW As CheckBox
    Friend WithEvents ChkMfgToJW As CheckBox
    Friend WithEvents ChkJWToMfg As CheckBox
    Friend WithEvents pnlRate As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents rdJobRate As RadioButton
    Friend WithEvents rdPurchaseRate As RadioButton

    ''' <summary>
    ''' On close, the main window's toolbar is shown again and its return dropdown is reopened with
    ''' this export's menu item selected, so the user lands back where they started.
    ''' </summary>
    Private Sub GEXPORTG4_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        MDISAcc.ToolStrip2.Visible = True
        MDISAcc.GRETURNToolstrip.ShowDropDown()
        MDISAcc.EXPORTTOGSTR4GOVTSHEETToolStripMenuItem.Select()
    End Sub

    Private Sub GEXPORTG4_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' Escape is marked handled before closing; F10 runs the GST export handler as a
            ' shortcut.
            e.Handled = True
            btn_exit_Click(sender, e)
        ElseIf e.KeyCode = Keys.F10 Then
            BtnExport4_Click(sender, e)
        End If
    End Sub

    Private Sub GEXPORTG4_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try
            ' The form stays hidden while it is positioned and reconfigured, then appears at
            ' Me.Show(); any exception jumps past Me.Show() into the empty Catch.
            Me.Hide()
            SetFrmLocation(Me, , , , True)

            ' In job-work mode the GST panel is replaced by the job-work panel and Excel output is
            ' preselected.
            If JWFlag Then
                PnlGST4.Visible = False

                Panel2.Visible = False
                RdExcel.Checked = True
                PnlJW4.Visible = True
                LblTitle.Text = "EXPORT GST ITC-04 JOBWORK DATA"
            End If

            MDISAcc.tStripNeMo.Text = LblTitle.Text

            CboQuarter.Focus()

            ' Years before 2018 default to index 1 (Jul–Sep in CheckEntry's mapping); later years
            ' default to index 0 (Apr–Jun).
            If CurrYear < 2018 Then
                CboQuarter.SelectedIndex = 1
            Else
                CboQuarter.SelectedIndex = 0
            End If
            Me.Show()
        Catch
        End Try
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The quarter combo and both format radio buttons share this handler, which forwards the key
    ''' to ContKyDwn.
    ''' </summary>
    Private Sub CboQuarter_KeyDown(sender As Object, e As KeyEventArgs) Handles RdCSV.KeyDown, RdExcel.KeyDown, CboQuarter.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    ''' <summary>
    ''' Quarter indexes follow financial-year order, so index 3 is Jan–Mar. Example: month 11 with
    ''' index 2 returns True. An index outside 0–3, such as -1 with nothing selected, keeps the
    ''' default True.
    ''' </summary>
    Private Function CheckEntry(xDate As Integer) As Boolean
        Dim rtype As Boolean = True
        Dim xM As Integer = GetMon(xDate, True)
        Select Case CboQuarter.SelectedIndex
            Case 0
                rtype = IIf(xM >= 4 And xM <= 6, True, False)
            Case 1
                rtype = IIf(xM >= 7 And xM <= 9, True, False)
            Case 2
                rtype = IIf(xM >= 10 And xM <= 12, True, False)
            Case 3
                rtype = IIf(xM >= 1 And xM <= 3, True, False)
        End Select
        Return rtype
    End Function

    Private Function GetXLDate(xSaveDate As String) As String
        Dim RtnVal As String = ""
        Try
            ' The input is expected as yyyymmdd, so "20180415" becomes "15-Apr-2018". A
            ' non-numeric or out-of-range month makes CInt or MonthName throw, and the value is
            ' then passed to SetDateInShowFormat instead.
            RtnVal = Mid(xSaveDate, 7, 2) & "-" & MonthName(CInt(Mid(xSaveDate, 5, 2)), True) & "-" & Mid(xSaveDate, 1, 4)
        Catch
            RtnVal = SetDateInShowFormat(xSaveDate)
        End Try
        Return RtnVal

    End Function

    ''' <summary>
    ''' Each of the reader row's five slots is merged into DataArr, one entry per ALGRT rate. Entry
    ''' layout: 0 rate, 1 amount, 2 IGST, 3 CGST, 4 SGST. Slots with a zero amount or a non-positive
    ''' rate are skipped. When SummaryArr is given, it collects the tax totals at indexes 1–3.
    ''' </summary>
    Private Sub GAddTaxable(DataArr As ArrayList, dr As OleDbDataReader, Optional SummaryArr As Double() = Nothing)
        Dim xMatchRow As Integer = 0
        Try
            For i1 = 1 To 5
                If dr("AlAmt" & i1) <> 0 And dr("ALGRT" & i1) > 0 Then
                    ' This is a linear search. If the loop finishes without Exit For, xMatchRow
                    ' equals Count, which the next step takes to mean a new rate.
                    For xMatchRow = 0 To DataArr.Count - 1
                        If dr("ALGRT" & i1) = DataArr(xMatchRow)(0) Then
                            Exit For
                        End If
                    Next
                    Dim jArr As Object() = New Object(5) {}
                    If xMatchRow = DataArr.Count Then
                        jArr(0) = dr("ALGRT" & i1)
                        DataArr.Add(jArr)
                        xMatchRow = DataArr.Count - 1
                    End If
                    DataArr(xMatchRow)(1) += dr("AlAmt" & i1)

                    If Not IsNothing(SummaryArr) Then
                        SummaryArr(1) += dr("ALIGST" & i1)
                        SummaryArr(2) += dr("ALCGST" & i1)
                        SummaryArr(3) += dr("ALSGST" & i1)
                    End If

                    DataArr(xMatchRow)(2) += dr("ALIGST" & i1)
                    DataArr(xMatchRow)(3) += dr("ALCGST" & i1)
                    DataArr(xMatchRow)(4) += dr("ALSGST" & i1)
                End If
            Next

        Catch Ex As Exception
            ' On error a message is shown, and any slots already added to DataArr stay there.
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Only the four listed display names map to a unit code; any other text returns an empty
    ''' string.
    ''' </summary>
    Public Shared Function GetGUnit(xgUnitStr As String) As String
        Dim xRetuUnit As String = ""

        Select Case xgUnitStr
            Case "Metre"
                xRetuUnit = "MTR-METER"
            Case "Kgs."
                xRetuUnit = "KGS-Kilograms"
            Case "No."
                xRetuUnit = "NOS-Numbers"
            Case "Grams"
                xRetuUnit = "GMS-GRAMS"
            Case Else
                xRetuUnit = ""
        End Select
        Return xRetuUnit
    End Function

End Class
End Namespace
