' Filter controls each turn a selection into a SQL condition fragment kept in a form field, such
' as cEtaxStr or cAreaStr. After setting it they clear the grid and call FillGrid(False), but only
' when cmdstr or Tool.RetQueryStr is non-empty. The same copy of RetQueryStr, grid clear and
' refill ends every filter handler. btnCSV exports the grid to a year-stamped path, and
' btnRefreshList reloads party data before a full refill. SetDownloadFlag marks table rows 'Y',
' 'N' or blank according to which file names exist in a directory.
Imports ValriLio
Imports ValriLio.Tool
Imports System.Data.OleDb
Imports mySWTOOL.melraRel.ToolModule
Imports myGTOOL.cls.ExcelObj

Namespace ValriLio
Partial Public Class OpBalance
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index 1–3 tests EUPDT alone, and 4–7 pair it with EUPDTP; for example index 6 gives "
    ''' EUPDT='Y' AND EUPDTP='N' ".
    ''' </summary>
    Private Sub CboE_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboE.SelectedIndexChanged
        ' Clearing first means index 0, or any index above 7, leaves no EUPDT filter at all.
        cEtaxStr = ""
        If CboE.SelectedIndex = 1 Then
            cEtaxStr = " EUPDT='Y'"
        ElseIf CboE.SelectedIndex = 2 Then
            cEtaxStr = " EUPDT='N'"
        ElseIf CboE.SelectedIndex = 3 Then
            cEtaxStr = " EUPDT=''"
        ElseIf CboE.SelectedIndex = 4 Then
            cEtaxStr = " EUPDT='Y' AND EUPDTP='Y' "
        ElseIf CboE.SelectedIndex = 5 Then
            cEtaxStr = " EUPDT='N' AND EUPDTP='N' "
        ElseIf CboE.SelectedIndex = 6 Then
            cEtaxStr = " EUPDT='Y' AND EUPDTP='N' "
        ElseIf CboE.SelectedIndex = 7 Then
            cEtaxStr = " EUPDT='N' AND EUPDTP='Y' "
        End If
        ' The module's query string is copied into Tool before the check below, so the refill
        ' decision sees its current value.
        Tool.RetQueryStr = mySWTOOL.melraRel.ToolModule.RetQueryStr
        ' The grid is unbound first, so when neither string is set the grid stays empty instead of
        ' showing rows from the old filter.
        DGrdLst.DataSource = Nothing
        If cmdstr <> "" Or Tool.RetQueryStr <> "" Then FillGrid(False)
    End Sub

    ''' <summary>
    ''' Same index scheme as CboE, applied to GUPDT/GUPDTP and stored in cEgstStr.
    ''' </summary>
    Private Sub cboG_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboG.SelectedIndexChanged
        cEgstStr = ""
        If cboG.SelectedIndex = 1 Then
            cEgstStr = " GUPDT='Y'"
        ElseIf cboG.SelectedIndex = 2 Then
            cEgstStr = " GUPDT='N'"
        ElseIf cboG.SelectedIndex = 3 Then
            cEgstStr = " GUPDT=''"
        ElseIf cboG.SelectedIndex = 4 Then
            cEgstStr = " GUPDT='Y' AND GUPDTP='Y' "
        ElseIf cboG.SelectedIndex = 5 Then
            cEgstStr = " GUPDT='N' AND GUPDTP='N' "
        ElseIf cboG.SelectedIndex = 6 Then
            cEgstStr = " GUPDT='Y' AND GUPDTP='N' "
        ElseIf cboG.SelectedIndex = 7 Then
            cEgstStr = " GUPDT='N' AND GUPDTP='Y' "
        End If
        Tool.RetQueryStr = mySWTOOL.melraRel.ToolModule.RetQueryStr
        DGrdLst.DataSource = Nothing
        If cmdstr <> "" Or Tool.RetQueryStr <> "" Then FillGrid(False)
    End Sub

    ''' <summary>
    ''' Same index scheme as CboE, applied to AUPDT/AUPDTP and stored in cEaccStr.
    ''' </summary>
    Private Sub cboA_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboA.SelectedIndexChanged
        cEaccStr = ""
        If cboA.SelectedIndex = 1 Then
            cEaccStr = " AUPDT='Y'"
        ElseIf cboA.SelectedIndex = 2 Then
            cEaccStr = " AUPDT='N'"
        ElseIf cboA.SelectedIndex = 3 Then
            cEaccStr = " AUPDT=''"
        ElseIf cboA.SelectedIndex = 4 Then
            cEaccStr = " AUPDT='Y' AND AUPDTP='Y' "
        ElseIf cboA.SelectedIndex = 5 Then
            cEaccStr = " AUPDT='N' AND AUPDTP='N' "
        ElseIf cboA.SelectedIndex = 6 Then
            cEaccStr = " AUPDT='Y' AND AUPDTP='N' "
        ElseIf cboA.SelectedIndex = 7 Then
            cEaccStr = " AUPDT='N' AND AUPDTP='Y' "
        End If
        Tool.RetQueryStr = mySWTOOL.melraRel.ToolModule.RetQueryStr
        DGrdLst.DataSource = Nothing
        If cmdstr <> "" Or Tool.RetQueryStr <> "" Then FillGrid(False)
    End Sub

    Private Sub btnCSV_Click(sender As Object, e As EventArgs) Handles btnCSV.Click
        Dim fPath As String
        ' CurrYear is followed by its own 3rd and 4th characters; for example CurrYear 1234 gives
        ' REPORTPATH & "_" & CompanyID & "_123434".
        fPath = REPORTPATH & "_" & CompanyID & "_" & CurrYear & Mid(CurrYear.ToString(), 3, 2)
        ProgressBar1.Visible = True
        ProgressBar1.BringToFront()
        ' An export error is shown, and the progress bar is always hidden afterwards.
        Try
            GenGridCSV(fPath, DGrdLst, ProgressBar1)
        Catch
            MsgBox(Err.Description)
        End Try
        ProgressBar1.SendToBack()
        ProgressBar1.Visible = False
    End Sub

    ''' <summary>
    ''' Only indexes 1–3 are mapped here, testing AUPDTP by itself; 0 clears this filter.
    ''' </summary>
    Private Sub cboAP_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboAP.SelectedIndexChanged
        cEaccPStr = ""
        If cboAP.SelectedIndex = 1 Then
            cEaccPStr = " AUPDTP='Y'"
        ElseIf cboAP.SelectedIndex = 2 Then
            cEaccPStr = " AUPDTP='N'"
        ElseIf cboAP.SelectedIndex = 3 Then
            cEaccPStr = " AUPDTP=''"
        End If
        Tool.RetQueryStr = mySWTOOL.melraRel.ToolModule.RetQueryStr
        DGrdLst.DataSource = Nothing
        If cmdstr <> "" Or Tool.RetQueryStr <> "" Then FillGrid(False)
    End Sub

    ''' <summary>
    ''' Same three-way mapping as cboAP, applied to GUPDTP.
    ''' </summary>
    Private Sub cboGP_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboGP.SelectedIndexChanged
        cEgstPStr = ""
        If cboGP.SelectedIndex = 1 Then
            cEgstPStr = " GUPDTP='Y'"
        ElseIf cboGP.SelectedIndex = 2 Then
            cEgstPStr = " GUPDTP='N'"
        ElseIf cboGP.SelectedIndex = 3 Then
            cEgstPStr = " GUPDTP=''"
        End If
        Tool.RetQueryStr = mySWTOOL.melraRel.ToolModule.RetQueryStr
        DGrdLst.DataSource = Nothing
        If cmdstr <> "" Or Tool.RetQueryStr <> "" Then FillGrid(False)
    End Sub

    ''' <summary>
    ''' Same three-way mapping as cboAP, applied to EUPDTP.
    ''' </summary>
    Private Sub cboEP_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboEP.SelectedIndexChanged
        cEtaxPStr = ""
        If cboEP.SelectedIndex = 1 Then
            cEtaxPStr = " EUPDTP='Y'"
        ElseIf cboEP.SelectedIndex = 2 Then
            cEtaxPStr = " EUPDTP='N'"
        ElseIf cboEP.SelectedIndex = 3 Then
            cEtaxPStr = " EUPDTP=''"
        End If
        Tool.RetQueryStr = mySWTOOL.melraRel.ToolModule.RetQueryStr
        DGrdLst.DataSource = Nothing
        If cmdstr <> "" Or Tool.RetQueryStr <> "" Then FillGrid(False)
    End Sub

    Private Sub btnAreaOK_Click(sender As Object, e As EventArgs) Handles btnAreaOK.Click
        cAreaStr = ""
        ' Index 1 selects rows with a blank area, index 0 clears the filter, and higher indexes
        ' match the shown text with quotes doubled, so A'B becomes PAREA='A''B'.
        If cboArea.SelectedIndex > 1 Then
            cAreaStr = " PAREA='" & Replace(cboArea.Text, "'", "''") & "'"
        ElseIf cboArea.SelectedIndex = 1 Then
            cAreaStr = " PAREA=''"
        End If
        Tool.RetQueryStr = mySWTOOL.melraRel.ToolModule.RetQueryStr
        DGrdLst.DataSource = Nothing
        If cmdstr <> "" Or Tool.RetQueryStr <> "" Then FillGrid(False)
    End Sub

    Private Sub btnCityOk_Click(sender As Object, e As EventArgs) Handles btnCityOk.Click
        cCityStr = ""
        ' Same rule as the area filter: index 1 means blank city, and above 1 means the quoted
        ' text.
        If cboCity.SelectedIndex > 1 Then
            cCityStr = " PCITY='" & Replace(cboCity.Text, "'", "''") & "'"
        ElseIf cboCity.SelectedIndex = 1 Then
            cCityStr = " PCITY=''"
        End If
        Tool.RetQueryStr = mySWTOOL.melraRel.ToolModule.RetQueryStr
        DGrdLst.DataSource = Nothing
        If cmdstr <> "" Or Tool.RetQueryStr <> "" Then FillGrid(False)
    End Sub

    Private Sub btnRefreshList_Click(sender As Object, e As EventArgs) Handles btnRefreshList.Click
        ' Party data is refreshed first so the refill that follows reads the updated rows; this
        ' call passes True, whereas the filter handlers pass False.
        RefreshPartyMasterinOPBal(ProgressBar1)
        FillGrid(True)
    End Sub

    ''' <summary>
    ''' Resets the download flag in xUpdtFldNm, then sets it to 'Y' for every row whose xFLDNAME
    ''' matches a file name in xDIRECTORYNAME. A failure is shown and makes the result False.
    ''' </summary>
    Public Function SetDownloadFlag(ByVal xCONN As OleDbConnection, ByVal xTABNAME As String, ByVal xFLDNAME As String, ByVal xUpdtFldNm As String, Optional ByVal xDIRECTORYNAME As String = "") As Boolean
        Dim xOk As Boolean = True
        Try
            ' Key values of '0' are blanked so that the next step treats them as having no key.
            DBQuery(xCONN, "UPDATE " & xTABNAME & " SET " & xFLDNAME & "='' WHERE " & xFLDNAME & "= '0'", False, True, "")
            ' Every flag is cleared, then rows with a non-blank key become 'N'; rows without a key
            ' keep a blank flag.
            DBQuery(xCONN, "UPDATE " & xTABNAME & " SET " & xUpdtFldNm & "=''", False, True, "")
            DBQuery(xCONN, "UPDATE " & xTABNAME & " SET " & xUpdtFldNm & "='N' WHERE " & xFLDNAME & "<>''", False, True, "")
            If xDIRECTORYNAME.Trim() <> "" Then
                Dim FNAME As String = ""
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(xDIRECTORYNAME)
                    ' Each file has its own Try, so one failing name or update skips only that
                    ' file, with a message.
                    Try
                        FNAME = My.Computer.FileSystem.GetFileInfo(foundFile).Name
                        ' The name is upper-cased, and ".TXT" is removed wherever it occurs, not
                        ' just at the end.
                        FNAME = FNAME.ToUpper.Replace(".TXT", "")
                        If xFLDNAME = "ESRNO" Then
                            ' For ESRNO, "RV" is stripped and values under 7000 get a leading "1";
                            ' "RV6543.txt" becomes "16543", while "RV7100" stays "7100". A
                            ' non-numeric name has Val 0, so it also gets the prefix.
                            FNAME = FNAME.ToUpper.Replace("RV", "")
                            FNAME = IIf(Val(FNAME) < 7000, "1" & FNAME, FNAME)
                        End If
                        ' Only rows whose key equals the file name switch to 'Y'; a file that
                        ' matches no row changes nothing.
                        DBQuery(xCONN, "UPDATE " & xTABNAME & " SET " & xUpdtFldNm & "='Y' WHERE " & xFLDNAME & "='" & Replace(FNAME, "'", "''") & "'", False, True, "")
                    Catch
                        MsgBox(Err.Description)
                        ' The loop continues with the next file, but the overall result is now
                        ' False.
                        xOk = False
                    End Try
                Next
            End If
        Catch
            MsgBox(Err.Description)
            ' A failure in the reset updates or in listing the directory ends the method at once,
            ' leaving flags in whatever state the finished updates produced.
            Return False
        End Try
        Return xOk
    End Function

End Class
End Namespace
