' Shows which monthly files exist for the current company and year, lets the user open one, and
' sends a chosen set of months to the report exporter. RefreshSlots scans the data folder once per
' month and stores the matching file names in _categoryTexts, indexed 1 to 12. It then shows a
' link and label for every filled month. OnSlotSelected and OnRunClick read that array, so
' RefreshSlots (also reached through OnFormRefresh) must run before they can see current results.
' Months run in the order 4 to 12 and then 1 to 3, and 1 to 3 use the following year's number, so
' one cycle spans two calendar years.
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class ReportForm3
    Inherits System.Windows.Forms.Form
    Sub RefreshSlots()
        ' Every link and label is hidden first, so a month whose file has disappeared since the
        ' last refresh does not stay visible.
        LnkMnth4.Visible = False
        LnkMnth5.Visible = False
        LnkMnth6.Visible = False
        LnkMnth7.Visible = False
        LnkMnth8.Visible = False
        LnkMnth9.Visible = False
        LnkMnth10.Visible = False
        LnkMnth11.Visible = False
        LnkMnth12.Visible = False
        LnkMnth1.Visible = False
        LnkMnth2.Visible = False
        LnkMnth3.Visible = False
        LblMnth4.Visible = False
        LblMnth5.Visible = False
        LblMnth6.Visible = False
        LblMnth7.Visible = False
        LblMnth8.Visible = False
        LblMnth9.Visible = False
        LblMnth10.Visible = False
        LblMnth11.Visible = False
        LblMnth12.Visible = False
        LblMnth1.Visible = False
        LblMnth2.Visible = False
        LblMnth3.Visible = False

        Dim ccPathCari As String = StringTable.GetDefaultText()
        Dim ccNamaFile As String = StringTable.GetDefaultText()

        ' Later steps treat an entry equal to GetDefaultText as meaning no file was found, so the
        ' array is filled with that text before any scanning.
        ReportHelpers.FillArrayRange(_categoryTexts, StringTable.GetDefaultText(), 0)

        ' When RunCounter is 2020 the scan starts at month 7, so months 4 to 6 are never searched
        ' in that year.
        For ckk As Integer = IIf(DataHelpers.RunCounter = 2020, 7, 4) To 12
            Try
                ' PadLeft turns 4 into "04", and the year part is always RunCounter here because
                ' ckk is at least 4; for RunCounter 2021 the month 4 pattern begins "042021".
                ccPathCari = ckk.ToString.PadLeft(2, "0") & IIf(ckk < 4, DataHelpers.RunCounter + 1, DataHelpers.RunCounter) & StringTable.CachedText1435() & DataHelpers.YearCode & StringTable.GetString10328()
                ' Only the top level of the company and year folder is searched, with the built
                ' pattern as the wildcard filter.
                For Each ffl In My.Computer.FileSystem.GetFiles(DataHelpers.DataRoot & StringTable.GetString10373() & DataHelpers.PadCode(DataHelpers.CompanyNumber, 5, "0"C) & StringTable.CachedText1435() & DataHelpers.YearCode, FileIO.SearchOption.SearchTopLevelOnly, ccPathCari)
                    ccNamaFile = My.Computer.FileSystem.GetFileInfo(ffl).Name
                    ' Names containing the skip marker are ignored entirely.
                    If ccNamaFile.IndexOf(StringTable.GetSkipMarker()) = -1 Then
                        ' The first accepted name replaces the default text, and each later match
                        ' is appended after the CachedText1528 separator, so one slot can hold
                        ' several names.
                        If _categoryTexts(ckk) = StringTable.GetDefaultText() Then _categoryTexts(ckk) = ccNamaFile Else _categoryTexts(ckk) &= StringTable.CachedText1528() & ccNamaFile
                    End If
                Next
            Catch
            End Try
        Next

        For ckk As Integer = 1 To 3
            Try
                ' For months 1 to 3 the IIf always picks RunCounter + 1; with RunCounter 2021,
                ' month 1 searches for "012022" followed by the rest of the pattern.
                ccPathCari = ckk.ToString.PadLeft(2, "0") & IIf(ckk < 4, DataHelpers.RunCounter + 1, DataHelpers.RunCounter) & StringTable.CachedText1435() & DataHelpers.YearCode & StringTable.GetString10328()
                For Each ffl In My.Computer.FileSystem.GetFiles(DataHelpers.DataRoot & StringTable.GetString10373() & DataHelpers.PadCode(DataHelpers.CompanyNumber, 5, "0"C) & StringTable.CachedText1435() & DataHelpers.YearCode, FileIO.SearchOption.SearchTopLevelOnly, ccPathCari)
                    ccNamaFile = My.Computer.FileSystem.GetFileInfo(ffl).Name
                    If ccNamaFile.IndexOf(StringTable.GetSkipMarker()) = -1 Then
                        If _categoryTexts(ckk) = StringTable.GetDefaultText() Then _categoryTexts(ckk) = ccNamaFile Else _categoryTexts(ckk) &= StringTable.CachedText1528() & ccNamaFile
                        ' Months 1 to 3 stop after the first file without the skip marker, so
                        ' such a month never shows more than one name.
                        Exit For
                    End If
                Next
            Catch
            End Try
        Next

        ' A link and its label become visible only when the slot changed from the default text,
        ' meaning at least one file matched.
        For ckk As Integer = 1 To 12
            If _categoryTexts(ckk) <> StringTable.GetDefaultText() Then
                Select Case ckk
                    Case 4 : LnkMnth4.Visible = True : LblMnth4.Visible = True
                    Case 5 : LnkMnth5.Visible = True : LblMnth5.Visible = True
                    Case 6 : LnkMnth6.Visible = True : LblMnth6.Visible = True
                    Case 7 : LnkMnth7.Visible = True : LblMnth7.Visible = True
                    Case 8 : LnkMnth8.Visible = True : LblMnth8.Visible = True
                    Case 9 : LnkMnth9.Visible = True : LblMnth9.Visible = True
                    Case 10 : LnkMnth10.Visible = True : LblMnth10.Visible = True
                    Case 11 : LnkMnth11.Visible = True : LblMnth11.Visible = True
                    Case 12 : LnkMnth12.Visible = True : LblMnth12.Visible = True
                    Case 1 : LnkMnth1.Visible = True : LblMnth1.Visible = True
                    Case 2 : LnkMnth2.Visible = True : LblMnth2.Visible = True
                    Case 3 : LnkMnth3.Visible = True : LblMnth3.Visible = True
                End Select
            End If
        Next
    End Sub
    Private Sub OnRunClick(sender As Object, e As EventArgs)
        If OptSaveMonths.Checked Then
            Try
                ' Returns the buttons to their ready state whether the editor panel or the viewer
                ' panel is showing; only the editor panel is hidden as well.
                If PnlEditor.Visible = True Then PnlEditor.Visible = False : BtnProcess.Enabled = True : BtnShow.Visible = True : PnlProgress.Visible = False Else If PnlViewer.Visible = True Then BtnProcess.Enabled = True : BtnShow.Visible = True : PnlProgress.Visible = False
            Catch

            End Try

            Dim fXyyzdd As String = StringTable.GetDefaultText()

            ' The all-months option uses its own single text instead of the per-month list.
            If ChkAllMnth.Checked = True Then
                fXyyzdd = StringTable.CachedString9711()
            Else
                ' Months 4 to 6 are counted in every year except 2020, which matches their
                ' disabled checkboxes in that year.
                If ChkMnth4.Checked = True And DataHelpers.RunCounter <> 2020 Then fXyyzdd += IIf(fXyyzdd = StringTable.GetDefaultText(), StringTable.GetDefaultText(), StringTable.GetString1076()) & StringTable.GetString5641()
                ' Each checked month adds its text, with the GetString1076 separator placed in
                ' front of every entry except the first; with months 7 and 9 checked the result is
                ' the month 7 text, then the separator, then CachedText1466.
                If ChkMnth5.Checked = True And DataHelpers.RunCounter <> 2020 Then fXyyzdd += IIf(fXyyzdd = StringTable.GetDefaultText(), StringTable.GetDefaultText(), StringTable.GetString1076()) & StringTable.GetString4044()
                If ChkMnth6.Checked = True And DataHelpers.RunCounter <> 2020 Then fXyyzdd += IIf(fXyyzdd = StringTable.GetDefaultText(), StringTable.GetDefaultText(), StringTable.GetString1076()) & StringTable.GetString5642()
                If ChkMnth7.Checked = True Then fXyyzdd += IIf(fXyyzdd = StringTable.GetDefaultText(), StringTable.GetDefaultText(), StringTable.GetString1076()) & StringTable.GetMonth7Text()
                If ChkMnth8.Checked = True Then fXyyzdd += IIf(fXyyzdd = StringTable.GetDefaultText(), StringTable.GetDefaultText(), StringTable.GetString1076()) & StringTable.GetMonth8Text()
                If ChkMnth9.Checked = True Then fXyyzdd += IIf(fXyyzdd = StringTable.GetDefaultText(), StringTable.GetDefaultText(), StringTable.GetString1076()) & StringTable.CachedText1466()
                If ChkMnth10.Checked = True Then fXyyzdd += IIf(fXyyzdd = StringTable.GetDefaultText(), StringTable.GetDefaultText(), StringTable.GetString1076()) & StringTable.GetMonth10Text()
                If ChkMnth11.Checked = True Then fXyyzdd += IIf(fXyyzdd = StringTable.GetDefaultText(), StringTable.GetDefaultText(), StringTable.GetString1076()) & StringTable.GetString4794()
                If ChkMnth12.Checked = True Then fXyyzdd += IIf(fXyyzdd = StringTable.GetDefaultText(), StringTable.GetDefaultText(), StringTable.GetString1076()) & StringTable.GetString4045()
                If ChkMnth1.Checked = True Then fXyyzdd += IIf(fXyyzdd = StringTable.GetDefaultText(), StringTable.GetDefaultText(), StringTable.GetString1076()) & StringTable.GetMonth1Text()
                If ChkMnth2.Checked = True Then fXyyzdd += IIf(fXyyzdd = StringTable.GetDefaultText(), StringTable.GetDefaultText(), StringTable.GetString1076()) & StringTable.GetMonth2Text()
                If ChkMnth3.Checked = True Then fXyyzdd += IIf(fXyyzdd = StringTable.GetDefaultText(), StringTable.GetDefaultText(), StringTable.GetString1076()) & StringTable.GetString4043()
            End If

            ' If nothing was selected, the exporter is not called and an error message is shown
            ' instead.
            If fXyyzdd <> StringTable.GetDefaultText() Then
                ' The selection string is the only value here that comes from the form; all the
                ' other arguments are fixed.
                Call ReportExporter.ExportRecord(StringTable.CachedString9999(), fXyyzdd, StringTable.GetDefaultText(), StringTable.GetDefaultText(), True, Nothing, 1000, StringTable.GetDefaultText(), StringTable.GetDefaultText(), StringTable.GetDefaultText(), StringTable.GetDefaultText(), StringTable.GetDefaultText(), StringTable.GetDefaultText(), StringTable.GetMonth1Text(), StringTable.GetDefaultText(), StringTable.GetDefaultText(), False)

                MsgBox(StringTable.GetString10374(), vbInformation, Nothing)
            Else
                MsgBox(StringTable.GetString10375(), vbCritical, Nothing)
            End If
        Else
            ' cRp is given a value here and then replaced by CachedString9999 two lines below.
            Dim cRp As String = StringTable.GetString9244(), zPy As Integer = -1

            cRp = StringTable.CachedString9999()

            ' With the first-empty option, zPy becomes the first month whose slot still holds the
            ' default text, searching in cycle order. For example, with RunCounter 2021 and files
            ' only for months 4 and 5, zPy becomes 6.
            If OptFirstEmpty.Checked Then
                For zPss As Integer = IIf(DataHelpers.RunCounter = 2020, 7, 4) To 12
                    If _categoryTexts(zPss) = StringTable.GetDefaultText() Then
                        zPy = zPss
                        Exit For
                    End If
                Next
                ' Months 1 to 3 are checked only when every earlier month in the cycle is filled.
                ' If all twelve are filled, zPy stays at -1.
                If zPy = -1 Then
                    For zPss As Integer = 1 To 3
                        If _categoryTexts(zPss) = StringTable.GetDefaultText() Then
                            zPy = zPss
                            Exit For
                        End If
                    Next
                End If
            Else
                ' Without the first-empty option, zPy is the first month of the cycle, which is 7
                ' in 2020 and 4 in every other year.
                zPy = 4 : If DataHelpers.RunCounter = 2020 Then zPy = 7
            End If
        End If
    End Sub
    Private Sub OnModeChanged(sender As Object, e As EventArgs)
        ' Choosing all months clears every individual box before disabling it, so the separate
        ' month choices cannot combine with the all-months text.
        If ChkAllMnth.Checked Then
            If ChkMnth4.Checked Then ChkMnth4.Checked = False
            If ChkMnth5.Checked Then ChkMnth5.Checked = False
            If ChkMnth6.Checked Then ChkMnth6.Checked = False
            If ChkMnth7.Checked Then ChkMnth7.Checked = False
            If ChkMnth8.Checked Then ChkMnth8.Checked = False
            If ChkMnth9.Checked Then ChkMnth9.Checked = False
            If ChkMnth10.Checked Then ChkMnth10.Checked = False
            If ChkMnth11.Checked Then ChkMnth11.Checked = False
            If ChkMnth12.Checked Then ChkMnth12.Checked = False
            If ChkMnth1.Checked Then ChkMnth1.Checked = False
            If ChkMnth2.Checked Then ChkMnth2.Checked = False
            If ChkMnth3.Checked Then ChkMnth3.Checked = False

            ChkMnth4.Enabled = False
            ChkMnth5.Enabled = False
            ChkMnth6.Enabled = False
            ChkMnth7.Enabled = False
            ChkMnth8.Enabled = False
            ChkMnth9.Enabled = False
            ChkMnth10.Enabled = False
            ChkMnth11.Enabled = False
            ChkMnth12.Enabled = False
            ChkMnth1.Enabled = False
            ChkMnth2.Enabled = False
            ChkMnth3.Enabled = False
        Else
            ' When the individual choices are re-enabled, months 4 to 6 stay disabled in 2020,
            ' matching the months that RefreshSlots never scans.
            If DataHelpers.RunCounter = 2020 Then
                ChkMnth4.Enabled = False
                ChkMnth5.Enabled = False
                ChkMnth6.Enabled = False
            Else
                ChkMnth4.Enabled = True
                ChkMnth5.Enabled = True
                ChkMnth6.Enabled = True
            End If

            ChkMnth7.Enabled = True
            ChkMnth8.Enabled = True
            ChkMnth9.Enabled = True
            ChkMnth10.Enabled = True
            ChkMnth11.Enabled = True
            ChkMnth12.Enabled = True
            ChkMnth1.Enabled = True
            ChkMnth2.Enabled = True
            ChkMnth3.Enabled = True
        End If
    End Sub
    Private Sub OnSlotSelected(sender As Object, e As EventArgs)
        Dim ccNamaBy As Integer = 0

        ' The sender is identified by reading the property named by GetMemberName and comparing it
        ' with each link's Name. A sender that matches no link leaves ccNamaBy at 0, so slot 0 of
        ' the array is used.
        Select Case CallByName(sender, StringTable.GetMemberName(), CallType.Get)
            Case LnkMnth4.Name : ccNamaBy = 4
            Case LnkMnth5.Name : ccNamaBy = 5
            Case LnkMnth6.Name : ccNamaBy = 6
            Case LnkMnth7.Name : ccNamaBy = 7
            Case LnkMnth8.Name : ccNamaBy = 8
            Case LnkMnth9.Name : ccNamaBy = 9
            Case LnkMnth10.Name : ccNamaBy = 10
            Case LnkMnth11.Name : ccNamaBy = 11
            Case LnkMnth12.Name : ccNamaBy = 12
            Case LnkMnth1.Name : ccNamaBy = 1
            Case LnkMnth2.Name : ccNamaBy = 2
            Case LnkMnth3.Name : ccNamaBy = 3
        End Select

        ' The file is opened from DocumentRoot rather than the DataRoot used for the scan. The
        ' stored slot text, including any joined names, is appended to the company and year path.
        Call DataHelpers.RunProgram(DataHelpers.DocumentRoot & StringTable.GetString1043() & DataHelpers.PadCode(DataHelpers.CompanyNumber, 5, "0") & StringTable.CachedText1435() & DataHelpers.YearCode & StringTable.GetString1043() & _categoryTexts(ccNamaBy))
    End Sub
    Sub OnFormRefresh(sender As Object, e As EventArgs)
        RefreshSlots()
    End Sub
    Private Sub OnHideClick(sender As Object, e As EventArgs)
        ' The panel is sent behind its siblings and also hidden, so it neither shows nor covers
        ' other controls.
        PnlFileList.SendToBack() : PnlFileList.Visible = False
    End Sub
    Private Sub OnClickForward(sender As Object, e As EventArgs)
        ' Passes the original sender and event arguments on unchanged to OpenDirectory.
        OpenDirectory(sender, e)
    End Sub
End Class
End Namespace
