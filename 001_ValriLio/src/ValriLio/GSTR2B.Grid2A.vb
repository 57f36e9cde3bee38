' Serves the GSTR-2B download check and the 2A section grid of the form. A section button resets
' every filter combo, highlights itself in XcurrBtn, shows the grid panel and rebuilds the grid
' through CmndHeader, FillGridDetails and GridHeader in that order. Each filter combo writes one
' SQL condition fragment into a shared form-level string (PosStr, CategoryStr and the rest) and
' then calls FillGridDetails again. The filter handlers do nothing while CmdStr is blank or the
' grid panel is hidden. UpdtGSTR2BPeriod rewrites the stored return period row by row from a
' caller-supplied query.
Imports System.Data.OleDb

Namespace ValriLio
Partial Public Class GSTR2B
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds today's expected file name, swaps it for any existing file of the same month, year
    ''' and GSTIN, and if that file exists asks whether to open it or download again.
    ''' </summary>
    Private Sub btnDownloadGSTR2BExcel_Click(sender As Object, e As EventArgs) Handles btnDownloadGSTR2BExcel.Click
        Dim xMonth As Integer = GSTINVerify.GetMonthIndex(cmbMonth.Text.Trim)
        Dim b1 As String = "GSTR3B"
        b1 = "GSTR2B"
        ' Months 1 to 3 use CurrYear + 1. For example, xMonth 2 with a CurrYear of 2023 gives
        ' "022024_" followed by the GSTIN, "_GSTR2B_", today's date with the slashes removed, and
        ' ".xlsx".
        Dim a1 As String = xMonth.ToString.PadLeft(2, "0") & IIf(xMonth < 4, CurrYear + 1, CurrYear) & "_" & CmpGSTIN & "_GSTR2B_" & GetDateInEntryFormat(Now.Date, True).ToString.Replace("/", "") & ".xlsx"

        Dim aFileName As String
        ' The wildcard stands where the download date goes, so a file saved on any day is matched.
        aFileName = xMonth.ToString.PadLeft(2, "0") & IIf(xMonth < 4, CurrYear + 1, CurrYear) & "_" & CmpGSTIN & "_GSTR2B_*.xlsx"

        ' A missing report folder makes GetFiles throw; the empty Catch then leaves a1 as today's
        ' name.
        Try
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(
REPORTPATH & "\" & Padl(CompanyID, 5, "0") & "_" & CmpGSTIN, FileIO.SearchOption.SearchTopLevelOnly, aFileName)

                ' Only the first match is used, in whatever order GetFiles returns the files.
                a1 = My.Computer.FileSystem.GetFileInfo(foundFile).Name
                Exit For
            Next
        Catch
        End Try

        Dim a As Boolean = True
        ' The folder is REPORTPATH plus CompanyID zero-padded to five digits, an underscore and
        ' the GSTIN.
        If My.Computer.FileSystem.FileExists(REPORTPATH & "\" & Padl(CompanyID, 5, "0") & "_" & CmpGSTIN & "\" & a1) Then
            a = False
            Dim xStr As String = ""
            Try
                ' Mid is 1-based, so starting at Length - 12 takes the 8 characters just before
                ' ".xlsx", which hold the download date. Digits 12345678 become 12/34/5678. On a
                ' short name Mid fails and xStr stays blank.
                xStr = Mid(a1, a1.Length - 12, 8)
                If xStr.Length = 8 Then
                    xStr = Mid(xStr, 1, 2) + "/" + Mid(xStr, 3, 2) + "/" + Mid(xStr, 5, 4)
                End If
            Catch

            End Try

            ' Yes opens the file, No sets a to True, and Cancel or closing the box sets a to
            ' False.
            Select Case MsgBox("File already downloaded on " & xStr & " !" & vbCrLf & "Would you like to View Excel File ?" & vbCrLf & "Press" & vbCrLf & "'Yes' - View Excel file" & vbCrLf & "'N' - Download again" & vbCrLf & "'Cancel' - Exit", MsgBoxStyle.YesNoCancel)
                Case vbYes
                    Try
                        ' Quote characters are trimmed from ExcelPath and then added back around
                        ' both the program and the file path, so paths with spaces stay single
                        ' arguments.
                        Shell("""" & ExcelPath.Trim(""""c) & """ """ & REPORTPATH & "\" & Padl(CompanyID, 5, "0") & "_" & CmpGSTIN & "\" & a1 & """", AppWinStyle.NormalFocus)
                    Catch
                    End Try
                Case vbNo
                    a = True
                Case Else
                    a = False
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Delegates straight to the form's close handler.
    ''' </summary>
    Private Sub MyButton1_Click(sender As Object, e As EventArgs) Handles MyButton1.Click
        btnClose_Click(sender, e)
    End Sub

    Private Sub lblDefDPath_Click(sender As Object, e As EventArgs) Handles lblDefDPath.Click

    End Sub

    Private Sub lblCopyPath_Click(sender As Object, e As EventArgs) Handles lblCopyPath.Click

    End Sub

    ''' <summary>
    ''' Shared by the seven section buttons. It is also called with BtnProceed as sender, which the
    ''' late-bound sender.Name check below relies on.
    ''' </summary>
    Public Sub Btn2AISD_Click(sender As Object, e As EventArgs) Handles Btn2AISD.Click,
        Btn2AISDA.Click, Btn2ATDS.Click, Btn2ATDSA.Click, Btn2ATCS.Click, Btn2AIMPG.Click, Btn2AIMPGSEZ.Click
        Btn2AISD.BackColor = DefaultBtnColor : Btn2AISDA.BackColor = DefaultBtnColor
        Btn2ATDS.BackColor = DefaultBtnColor : Btn2ATDSA.BackColor = DefaultBtnColor
        Btn2ATCS.BackColor = DefaultBtnColor : Btn2AIMPG.BackColor = DefaultBtnColor
        Btn2AIMPGSEZ.BackColor = DefaultBtnColor
        ' Setting index 0 raises each combo's SelectedIndexChanged, which clears its filter
        ' string, so a newly chosen section starts with no leftover filters.
        CmbPos2A.SelectedIndex = 0
        CmbCategory2A.SelectedIndex = 0
        CmbRevCharge2A.SelectedIndex = 0
        cmbCDType2A.SelectedIndex = 0
        CmbGSTRate2A.SelectedIndex = 0
        CmbITC2A.SelectedIndex = 0
        CmbAmend2A.SelectedIndex = 0

        ' The first call, before any section was chosen, defaults to the ISD section.
        If IsNothing(XcurrBtn) Then
            XcurrBtn = Btn2AISD
            XcurrBtn.Name = Btn2AISD.Name
        Else
            ' Coming from BtnProceed always reopens the ISD section rather than the last one used.
            If sender.Name = BtnProceed.Name Then
                XcurrBtn = Btn2AISD
            Else
                XcurrBtn = CType(sender, Button)
            End If
        End If

        XcurrBtn.BackColor = ActiveBtnColor
        ' The party box is hidden for IMPG below, so its text and OutGSTINStr are cleared to keep
        ' a hidden party filter from applying.
        If XcurrBtn.Name = Btn2AIMPG.Name Then
            TxtPartyHelp2A.Text = ""
            OutGSTINStr = ""
        End If

        PnlMain.Visible = False
        pnl2ANew.Visible = True
        pnl2ANew.BringToFront()


        PnlGrid2A.Visible = True
        PnlGrid2A.BringToFront()

        ' Errors while clearing columns are ignored so the rebuild still runs.
        Try
            Dg2A.Columns.Clear()
        Catch

        End Try

        ' GridHeader runs after FillGridDetails because it works on the columns the fill creates.
        CmndHeader(XcurrBtn.Name)
        FillGridDetails()
        GridHeader(XcurrBtn.Name)
        Dg2A.Focus()


        ' Every filter control is first set to its default visibility, then the Select below hides
        ' the ones a section does not use.
        BtnMatchdata.Visible = False
        btnMatchwith2.Visible = False
        LblPos2A.Visible = True
        CmbPos2A.Visible = True
        LblGSTRate2A.Visible = True
        CmbGSTRate2A.Visible = True
        LblRevcharge2A.Visible = True
        CmbRevCharge2A.Visible = True
        lblCategory2A.Visible = True
        CmbCategory2A.Visible = True
        LblCDType2A.Visible = True
        cmbCDType2A.Visible = True
        LblITC2A.Visible = True
        CmbITC2A.Visible = True
        Lblamend2A.Visible = False
        CmbAmend2A.Visible = False
        lblPartyHelp2A.Visible = True
        TxtPartyHelp2A.Visible = True

        ' TabYN is always False here and serves only to hide controls.
        Dim TabYN As Boolean = False

        Select Case XcurrBtn.Name
            ' The ISD sections keep the note-type, ITC and party filters.
            Case Btn2AISD.Name, Btn2AISDA.Name
                LblPos2A.Visible = TabYN
                CmbPos2A.Visible = TabYN
                LblGSTRate2A.Visible = TabYN
                CmbGSTRate2A.Visible = TabYN
                LblRevcharge2A.Visible = TabYN
                CmbRevCharge2A.Visible = TabYN
                lblCategory2A.Visible = TabYN
                CmbCategory2A.Visible = TabYN
            ' The import sections are the only ones that show the amendment filter. IMPG also
            ' hides the party filter, matching the clearing done above.
            Case Btn2AIMPG.Name, Btn2AIMPGSEZ.Name
                LblPos2A.Visible = TabYN
                CmbPos2A.Visible = TabYN
                LblGSTRate2A.Visible = TabYN
                CmbGSTRate2A.Visible = TabYN
                LblRevcharge2A.Visible = TabYN
                CmbRevCharge2A.Visible = TabYN
                lblCategory2A.Visible = TabYN
                CmbCategory2A.Visible = TabYN
                LblCDType2A.Visible = TabYN
                cmbCDType2A.Visible = TabYN
                LblITC2A.Visible = TabYN
                CmbITC2A.Visible = TabYN
                Lblamend2A.Visible = True
                CmbAmend2A.Visible = True
                If XcurrBtn.Name = Btn2AIMPG.Name Then
                    lblPartyHelp2A.Visible = TabYN
                    TxtPartyHelp2A.Visible = TabYN
                End If
        End Select
    End Sub


    Private Sub Dg2A_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles Dg2A.CellEnter
        ' Each move to another cell resets the incremental search box through ClearSearchTB.
        ClearSearchTB(e, Txt2ASearch, Nothing)
    End Sub

    Private Sub Dg2A_KeyDown(sender As Object, e As KeyEventArgs) Handles Dg2A.KeyDown
        ' F8 forwards to the print handler only while the print button is enabled, and marks the
        ' key handled.
        If e.KeyCode = Keys.F8 And Btn2APrint.Enabled Then
            e.Handled = True
            Btn2APrint_Click(sender, e)
        End If
    End Sub

    Private Sub Dg2A_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Dg2A.KeyPress
        ' Typed characters go to the search text box through DGrdForSearch.
        DGrdForSearch(e.KeyChar, Txt2ASearch)
    End Sub


    Private Sub Txt2ASearch_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt2ASearch.KeyDown
        ' Arrow and page keys send focus back to the grid so navigation keeps working while
        ' searching.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
            Dg2A.Focus()
        End If
    End Sub

    Private Sub Txt2ASearch_TextChanged(sender As Object, e As EventArgs) Handles Txt2ASearch.TextChanged
        ' An empty grid is skipped before CurrentCell is read for the search column.
        If Dg2A.Rows.Count < 1 Then Exit Sub
        Check4Search(Dg2A, Dg2A.CurrentCell.ColumnIndex, Txt2ASearch)
    End Sub

    Private Sub Btn2APrint_Click(sender As Object, e As EventArgs) Handles Btn2APrint.Click

    End Sub

    Private Sub Btn2ABack_Click(sender As Object, e As EventArgs) Handles Btn2ABack.Click
        ' Back closes the form only while the grid panel is showing.
        If PnlGrid2A.Visible Then
            btnClose_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' This is the pattern every filter handler follows. A hidden grid resets the combo to "All",
    ''' and a blank CmdStr exits. Index 0 means no filter. Any other index builds a fragment with a
    ''' leading space and single quotes doubled. Errors are swallowed.
    ''' </summary>
    Private Sub CmbPos2A_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbPos2A.SelectedIndexChanged
        Try
            If PnlGrid2A.Visible = False Then
                CmbPos2A.Text = "All" : Exit Sub
            End If
            If CmdStr.Trim = "" Then Exit Sub
            If CmbPos2A.SelectedIndex > 0 Then
                PosStr = " POS='" & CmbPos2A.Text.Replace("'", "''") & "'"
            Else
                PosStr = ""
            End If
            FillGridDetails()
        Catch

        End Try
    End Sub

    Private Sub CmbCategory2A_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbCategory2A.SelectedIndexChanged
        Try
            If PnlGrid2A.Visible = False Then
                CmbCategory2A.Text = "All" : Exit Sub
            End If
            If CmdStr.Trim = "" Then Exit Sub
            If CmbCategory2A.SelectedIndex > 0 Then
                ' The text after the hyphen plus two characters is used, so "X - Y" gives "Y".
                ' With no hyphen IndexOf returns -1, and only the first character is dropped.
                CategoryStr = " BILLTYPE='" & CmbCategory2A.Text.Substring(CmbCategory2A.Text.IndexOf("-") + 2).Replace("'", "''") & "'"
            Else
                CategoryStr = ""
            End If
            FillGridDetails()
        Catch

        End Try
    End Sub

    Private Sub CmbRevCharge2A_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbRevCharge2A.SelectedIndexChanged
        Try
            If PnlGrid2A.Visible = False Then
                CmbRevCharge2A.Text = "All" : Exit Sub
            End If
            If CmdStr.Trim = "" Then Exit Sub
            If CmbRevCharge2A.SelectedIndex > 0 Then
                ' Index 1 maps to 1 and any later index to 0.
                RevchargeStr = " ISREVCHARGE=" & IIf(CmbRevCharge2A.SelectedIndex = 1, 1, 0)
            Else
                RevchargeStr = ""
            End If
            FillGridDetails()
        Catch

        End Try
    End Sub


    Private Sub cmbCDType2A_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCDType2A.SelectedIndexChanged
        Try
            If PnlGrid2A.Visible = False Then
                cmbCDType2A.Text = "All" : Exit Sub
            End If
            If CmdStr.Trim = "" Then Exit Sub
            If cmbCDType2A.SelectedIndex > 0 Then
                ' Index 1 gives I, index 2 gives C, and any later index gives D.
                NotetypeStr = " CDTYPE='" & IIf(cmbCDType2A.SelectedIndex = 1, "I", IIf(cmbCDType2A.SelectedIndex = 2, "C", "D")) & "'"
            Else
                NotetypeStr = ""
            End If
            FillGridDetails()
        Catch

        End Try
    End Sub


    Private Sub CmbGSTRate2A_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbGSTRate2A.SelectedIndexChanged
        Try
            If PnlGrid2A.Visible = False Then
                CmbGSTRate2A.Text = "All" : Exit Sub
            End If
            If CmdStr.Trim = "" Then Exit Sub
            If CmbGSTRate2A.SelectedIndex > 0 Then
                ' Val reads the leading number of the text, so "18%" gives 18, which is then
                ' rounded to two decimals.
                GSTrateStr = " GSTRATE=" & Math.Round(Val(CmbGSTRate2A.Text), 2)
            Else
                GSTrateStr = ""
            End If
            FillGridDetails()
        Catch

        End Try
    End Sub

    Private Sub CmbITC2A_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbITC2A.SelectedIndexChanged
        Try
            If PnlGrid2A.Visible = False Then
                CmbITC2A.Text = "All" : Exit Sub
            End If
            If CmdStr.Trim = "" Then Exit Sub
            If CmbITC2A.SelectedIndex > 0 Then
                ITCEligibleStr = " ISITC='" & CmbITC2A.Text.Replace("'", "''") & "'"
            Else
                ITCEligibleStr = ""
            End If
            FillGridDetails()
        Catch

        End Try
    End Sub

    Private Sub CmbAmend2A_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbAmend2A.SelectedIndexChanged
        Try
            If PnlGrid2A.Visible = False Then
                CmbAmend2A.Text = "All" : Exit Sub
            End If
            If CmdStr.Trim = "" Then Exit Sub
            If CmbAmend2A.SelectedIndex > 0 Then
                ' As with reverse charge, index 1 gives 1 and any later index gives 0.
                AmendStr = " ISAMEND=" & IIf(CmbAmend2A.SelectedIndex = 1, 1, 0) & ""
            Else
                AmendStr = ""
            End If
            FillGridDetails()
        Catch

        End Try
    End Sub


    Private Sub TxtPartyHelp2A_Click(sender As Object, e As EventArgs) Handles TxtPartyHelp2A.Click
        ' xOutside is set before opening the party help so HelpBtn(1) can tell it was called from
        ' here.
        xOutside = True
        HelpBtn(1)
    End Sub

    ''' <summary>
    ''' This handler checks pnlGrid rather than PnlGrid2A. G1PeriodStr is cleared first, so every
    ''' early exit leaves no period filter.
    ''' </summary>
    Private Sub CmbG1Period_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbG1Period.SelectedIndexChanged
        Try
            G1PeriodStr = ""
            If pnlGrid.Visible = False Then
                CmbG1Period.Text = "All" : Exit Sub
            End If
            If CmdStr.Trim = "" Then Exit Sub
            If CmbG1Period.SelectedIndex > 0 Then
                ' Index 1 keeps rows whose period equals the current month and index 2 keeps all
                ' other rows. With Cmonth 2 and a CurrYear of 2023, Mid("2024", 3, 2) gives the
                ' suffix "24".
                If CmbG1Period.SelectedIndex = 1 Then
                    If Cmonth = 1 Or Cmonth = 2 Or Cmonth = 3 Then
                        G1PeriodStr = " FILERETURNPERIOD='" & GetC3Month(Cmonth) & "-" & Mid(CurrYear + 1, 3, 2) & "'"
                    Else
                        G1PeriodStr = " FILERETURNPERIOD='" & GetC3Month(Cmonth) & "-" & Mid(CurrYear, 3, 2) & "'"
                    End If
                ElseIf CmbG1Period.SelectedIndex = 2 Then
                    If Cmonth = 1 Or Cmonth = 2 Or Cmonth = 3 Then
                        G1PeriodStr = " FILERETURNPERIOD<>'" & GetC3Month(Cmonth) & "-" & Mid(CurrYear + 1, 3, 2) & "'"
                    Else
                        G1PeriodStr = " FILERETURNPERIOD<>'" & GetC3Month(Cmonth) & "-" & Mid(CurrYear, 3, 2) & "'"
                    End If
                Else
                    ' Any later index uses the combo text itself as the period.
                    G1PeriodStr = " FILERETURNPERIOD='" & CmbG1Period.Text.Replace("'", "''") & "'"
                End If
            Else
                G1PeriodStr = ""
            End If
            FillGridDetails()
        Catch

        End Try
    End Sub


    ''' <summary>
    ''' Runs xCmdStr, whose rows must supply CMONTH, FINYEAR and tabid, and for each row writes the
    ''' period that GetGSTRPeriodMMYYYY builds into GSTR2BMAST.GSTR2APERIOD.
    ''' </summary>
    Private Sub UpdtGSTR2BPeriod(ByVal xCmdStr As String)
        Dim Cmd As OleDbCommand = Nothing
        Dim reader As OleDbDataReader = Nothing
        Try
            Cmd = New OleDbCommand(xCmdStr, structY.Con)
            reader = Cmd.ExecuteReader()
            While reader.Read
                ' TABID is concatenated without quotes, so it is treated as a number.
                DBQuery(structY.Con, "UPDATE GSTR2BMAST SET GSTR2APERIOD='" & GetGSTRPeriodMMYYYY(reader.Item("CMONTH"), reader.Item("FINYEAR")) & "' WHERE TABID=" & reader.Item("tabid"), False, True, "")
            End While
            DisposeCmd(Cmd, reader, Nothing)
        Catch
        Finally
            ' The Finally block closes the reader and disposes the command on every path,
            ' including when the empty Catch swallows an error.
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then reader.Close()
            If Cmd IsNot Nothing Then Cmd.Dispose()
        End Try
    End Sub


End Class

End Namespace
