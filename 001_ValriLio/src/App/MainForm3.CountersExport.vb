' Drives a year-based reporting screen for one client. Choosing a year creates a folder for that
' year and makes sure a database row exists for the client and year. It then fills six counter
' labels and loads the records. Rows ticked in the grid's check column can be updated in bulk in
' two confirmed steps: CountCheckedRows opens a panel, and ProcessSelectedRows writes the combo
' box value to each ticked row. Grids can also be exported to a delimited file that opens in an
' external program. The queries read DataHelpers.SelectedYear and ClientId, so a year must be
' confirmed first.
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class MainForm3
    Inherits System.Windows.Forms.Form

#Region "LOAD REKAP LAPORAN"

    ''' <summary>
    ''' Runs six scalar queries that differ only in the trailing digit (1, 2, 7, 3, 4, 5) and puts
    ''' each result into a label. Val turns an empty or non-numeric result into 0. One Try covers
    ''' all six, so one failure leaves the later labels showing their old text.
    ''' </summary>
    Private Sub LoadCounters()
        Try
            GetOwnerLabel().Text = Val(DataHelpers.QueryValue(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13136() & DataHelpers.SelectedYear & StringTable.GetString9280() & DataHelpers.ClientId & StringTable.GetString12998() & "1", False))
            GetUserLabel().Text = Val(DataHelpers.QueryValue(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13136() & DataHelpers.SelectedYear & StringTable.GetString9280() & DataHelpers.ClientId & StringTable.GetString12998() & "2", False))
            GetTimeLabel().Text = Val(DataHelpers.QueryValue(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13136() & DataHelpers.SelectedYear & StringTable.GetString9280() & DataHelpers.ClientId & StringTable.GetString12998() & "7", False))
            GetDateLabel().Text = Val(DataHelpers.QueryValue(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13136() & DataHelpers.SelectedYear & StringTable.GetString9280() & DataHelpers.ClientId & StringTable.GetString12998() & "3", False))
            GetCodeLabel().Text = Val(DataHelpers.QueryValue(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13136() & DataHelpers.SelectedYear & StringTable.GetString9280() & DataHelpers.ClientId & StringTable.GetString12998() & "4", False))
            GetStateLabel().Text = Val(DataHelpers.QueryValue(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13136() & DataHelpers.SelectedYear & StringTable.GetString9280() & DataHelpers.ClientId & StringTable.GetString12998() & "5", False))
        Catch : End Try

        ' Shows each label only when its value is above zero, so "0" or text that Val cannot parse
        ' hides it. This runs even when the queries failed, using whatever text the labels already
        ' hold.
        Try
            GetOwnerLabel().Visible = IIf(Val(GetOwnerLabel().Text) > 0, True, False)
            GetUserLabel().Visible = IIf(Val(GetUserLabel().Text) > 0, True, False)
            GetTimeLabel().Visible = IIf(Val(GetTimeLabel().Text) > 0, True, False)
            GetDateLabel().Visible = IIf(Val(GetDateLabel().Text) > 0, True, False)
            GetCodeLabel().Visible = IIf(Val(GetCodeLabel().Text) > 0, True, False)
            GetStateLabel().Visible = IIf(Val(GetStateLabel().Text) > 0, True, False)
        Catch : End Try
    End Sub

#End Region

#Region "UPDATE STATUS"

    Private Sub OnReloadClick(sender As System.Object, e As System.EventArgs)
        LoadRows()
    End Sub

    ''' <summary>
    ''' First step of the bulk update. It counts the rows whose check column is True. If the user
    ''' confirms, it stores the count in the path label, shows the header panel and disables the
    ''' side panel. ProcessSelectedRows later shows that count in its own prompt.
    ''' </summary>
    Private Sub CountCheckedRows(sender As System.Object, e As System.EventArgs)

        Dim jumlahdipilih As Integer = 0
        ' An error while reading the grid ends the count silently, so the total may cover only the
        ' rows read before the error.
        Try
            Dim i As Integer
            For i = 0 To ItemsGrid().RowCount - 1
                If ItemsGrid()(StringTable.LazyString2231(), i).Value Then
                    jumlahdipilih += 1
                End If

            Next

        Catch : End Try

        ' When nothing is ticked, the user gets a message and focus goes back to the grid, and the
        ' panel stays closed.
        If jumlahdipilih = 0 Then
            MsgBox(StringTable.GetString13137(), MsgBoxStyle.Information)
            ItemsGrid().Focus()
        Else
            If MsgBox(StringTable.LazyString2211() & jumlahdipilih & StringTable.GetString13138(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                GetPathLabel().Text = jumlahdipilih

                GetHeaderPanel().Visible = True
                GetHeaderPanel().BringToFront()

                SidePanel().Enabled = False
                GetFormatComboBox().Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Second step. After a prompt showing the combo text and the stored count, it runs one update
    ''' per ticked row, using the combo's SelectedIndex and the row's key column. It then writes the
    ''' combo text into the grid and clears the tick, so running it again does not touch the same
    ''' row.
    ''' </summary>
    Private Sub ProcessSelectedRows(ByVal sender As Object, ByVal e As System.EventArgs)

        If MsgBox(StringTable.GetString13139() & GetFormatComboBox().Text & StringTable.GetString13140() & GetPathLabel().Text & StringTable.GetString13141(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim loop1 As Integer
            Dim jumlahdiedit As Integer = 0

            GetImportProgress().Visible = True
            GetImportProgress().Value = 0
            ' The maximum is the total row count, not the ticked count, because the bar moves once
            ' for every row.
            GetImportProgress().Maximum = ItemsGrid().RowCount

            For loop1 = 0 To ItemsGrid().RowCount - 1
                If ItemsGrid()(StringTable.LazyString2231(), loop1).Value Then
                    DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13142() & GetFormatComboBox().SelectedIndex & StringTable.GetString13096() & ItemsGrid()(StringTable.GetString12996(), loop1).Value, False, True, StringTable.GetBaseText())
                    ItemsGrid()(StringTable.GetString13024(), loop1).Value = GetFormatComboBox().Text
                    ItemsGrid()(StringTable.LazyString2231(), loop1).Value = False
                    jumlahdiedit += 1
                End If

                ' Setting Value above Maximum throws, and the empty Catch keeps the loop running
                ' in that case.
                Try
                    GetImportProgress().Value += 1
                Catch : End Try
            Next

            MsgBox(StringTable.GetString1059() & jumlahdiedit & StringTable.GetString13143() & GetFormatComboBox().Text & StringTable.GetString1059())
            GetImportProgress().Visible = False
            ' Restores the layout once the update is done. A "No" answer leaves the panel open and
            ' puts focus back on the combo box.
            ResetProgress(sender, e)
        Else
            GetFormatComboBox().Focus()
        End If
    End Sub

    ''' <summary>
    ''' Undoes what CountCheckedRows set up: hides the panel, sends it to the back, enables the side
    ''' panel again and focuses the grid.
    ''' </summary>
    Private Sub ResetProgress(ByVal sender As Object, ByVal e As System.EventArgs)
        GetHeaderPanel().Visible = False
        GetHeaderPanel().SendToBack()
        SidePanel().Enabled = True
        ItemsGrid().Focus()
    End Sub

    ''' <summary>
    ''' Writes the visible columns of a grid as a delimited file, then opens it with the external
    ''' tool. Any failure ends the export with a message.
    ''' </summary>
    Public Sub ExportToFile(ByVal strFileName As String, ByVal opGrid As DataGridView, ByVal StrJudul As String)
        ' Every write appends, so any existing file is deleted first. The file gets the title
        ' line, then a header row, then one line per grid row. Only visible columns are written,
        ' and each value is followed by the separator. For example, two visible columns A and B
        ' give a header of A, separator, B, separator.
        Try
            Dim LoopExcel As Integer
            Dim LoopArray As Integer
            Dim MyStrTitle As String

            MyStrTitle = StringTable.GetBaseText()
            If My.Computer.FileSystem.FileExists(strFileName) = True Then My.Computer.FileSystem.DeleteFile(strFileName)

            My.Computer.FileSystem.WriteAllText(strFileName, StrJudul & StringTable.GetCachedString2820(), True)

            For LoopExcel = 0 To opGrid.ColumnCount - 1
                If opGrid.Columns(LoopExcel).Visible = True Then
                    MyStrTitle = MyStrTitle & opGrid.Columns(LoopExcel).HeaderText & StringTable.GetString1076()
                End If
            Next LoopExcel

            MyStrTitle = MyStrTitle & StringTable.CachedText1528()
            My.Computer.FileSystem.WriteAllText(strFileName, MyStrTitle, True)

            ' The progress form's maximum is the grid's row count, and it advances once per
            ' written row.
            My.Forms.ProgressForm.ShowProgress(StringTable.GetBaseText())
            My.Forms.ProgressForm.GetProgressBar().Maximum = opGrid.RowCount

            For LoopExcel = 0 To opGrid.RowCount - 1
                MyStrTitle = StringTable.GetBaseText()
                For LoopArray = 0 To opGrid.ColumnCount - 1
                    If opGrid.Columns(LoopArray).Visible = True Then
                        ' Any separator text inside a cell value is replaced before the value is
                        ' written, so a cell cannot split into two columns.
                        MyStrTitle = MyStrTitle & Replace(opGrid(LoopArray, LoopExcel).Value, StringTable.GetString1076(), StringTable.GetString1155()) & StringTable.GetString1076()
                    End If
                Next LoopArray

                MyStrTitle = MyStrTitle & StringTable.CachedText1528()
                My.Computer.FileSystem.WriteAllText(strFileName, MyStrTitle, True)

                My.Forms.ProgressForm.StepProgress()
            Next LoopExcel

            My.Forms.ProgressForm.Close()
            ' Builds the command from the external tool path and the file name, then runs it with
            ' a focused normal window.
            Shell(DataHelpers.AltToolPath & StringTable.GetString1155() & strFileName, AppWinStyle.NormalFocus)
        Catch ex As Exception
            ' On any failure, the progress form is closed if it exists and the exception message
            ' is shown. A partly written file stays on disk.
            If My.Forms.ProgressForm IsNot Nothing Then My.Forms.ProgressForm.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub OnExportClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Exports the history grid. Mode 5 picks one base file name and any other mode picks the
        ' other, then the suffix and ending are added.
        ExportToFile(IIf(Mode = 5, StringTable.GetString13144(), StringTable.GetString13145()) & DataHelpers.ExportSuffix & StringTable.GetCachedString2867(), HistoryGrid(), StringTable.GetBaseText())
    End Sub

#End Region

#Region "UPDATE STATUS BUG"

    Private Sub OnExportAllClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Exports the items grid. The nested IIf picks a base name for Mode 1, 2, 3 or 7, and any
        ' other mode gets the base text.
        ExportToFile(IIf(Mode = 1, StringTable.GetString13146(), IIf(Mode = 2, StringTable.GetString13147(), IIf(Mode = 3, StringTable.GetString13148(), IIf(Mode = 7, StringTable.GetString13149(), StringTable.GetBaseText())))) & DataHelpers.ExportSuffix & StringTable.GetCachedString2867(), ItemsGrid(), StringTable.GetBaseText())
    End Sub

#End Region

#Region "Download Format Rekap Setor SM,PU Bulanan"


    Private Sub OnNewBatchClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Builds the temp folder from the output folder, CurrentPage padded to five digits with
        ' zeros and the previous year. For example, page 42 and year 2023 give "00042" and 2022.
        ReportExporter.TempFolder = ReportExporter.OutputFolder & StringTable.GetCachedText12791() & TextFormatter.PadLeft(CStr(CurrentPage), 5, "0"c) & StringTable.GetString1043() & CStr(DataHelpers.SelectedYear - 1)
        Dialogs.Open(StringTable.GetString13150(), True, Nothing, Nothing, 1000, StringTable.GetBaseText())
        ' Reloads the record after the dialog closes.
        LoadRecord()

    End Sub

    Private Sub OnOpenFolderClick(sender As Object, e As EventArgs)
        Reports.AppLifecycle.Start()
    End Sub

#End Region

#Region " Button DIRECT BUKA LINK WASLAP"
    Private Sub OnConfirmClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If MsgBox(StringTable.GetString13151(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

        End If

    End Sub
#End Region

#Region "HIDE TAB - RGS 2014 & 2018"

    ''' <summary>
    ''' Hides the side panel and shows the footer panel in its place.
    ''' </summary>
    Private Sub OnCancelClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        SidePanel().Visible = False

        FooterPanel().Visible = True

    End Sub
#End Region


#Region " LAPORAN BULANAN 2022 "

    Public Sub OnSelectionConfirmed(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Index 0 counts as no year chosen. The year is the first four characters of the combo
        ' text, so "2023 …" gives 2023. The combo box and its button are then disabled, fixing the
        ' year for this screen.
        If GetYearComboBox().SelectedIndex > 0 Then
            DataHelpers.SelectedYear = Mid(GetYearComboBox().Text, 1, 4)
            GetYearComboBox().Enabled = False
            GetYearButton().Enabled = False
            ' The folder path combines the data folder, CurrentPage and the year. The folder is
            ' created when missing, and errors are ignored.
            AssessmentYear = DataHelpers.DataFolder & StringTable.GetString13152() & CStr(CurrentPage) & StringTable.GetString1043() & CStr(DataHelpers.SelectedYear)
            Try
                If My.Computer.FileSystem.DirectoryExists(AssessmentYear) = False Then
                    My.Computer.FileSystem.CreateDirectory(AssessmentYear)
                End If
            Catch : End Try

            GetReportPanel().Visible = True
            GetReportPanel().BringToFront()

            'Memanggil Rekap Laporan
            '====================================================================================
            Try
                ' When no row exists for this year and client, it reads the next id with
                ' GetCounter, inserts the id, year and client, then saves the counter. This order
                ' keeps an id from being saved before its row is inserted.
                Dim a As Integer = Val(DataHelpers.QueryValue(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13153() & DataHelpers.SelectedYear & StringTable.GetString13154() & DataHelpers.ClientId, True))
                If a = 0 Then
                    a = DataHelpers.GetCounter(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13155(), -1)
                    DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13156() & a & StringTable.GetString1076() & DataHelpers.SelectedYear & StringTable.GetString1076() & DataHelpers.ClientId & StringTable.GetTrailingText(), True, True, StringTable.GetBaseText())
                    DataHelpers.SetCounter(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13155(), StringTable.GetBaseText())
                End If
            Catch : End Try

            ' Fills entries 1 to 7: entries 4 and 7 use the selected year and the others use the
            ' previous one. For example, 2023 gives "2022…" for entries 1, 2, 3, 5 and 6.
            CountArray(1) = DataHelpers.SelectedYear - 1 & StringTable.GetString13157()
            CountArray(2) = DataHelpers.SelectedYear - 1 & StringTable.GetString13158()
            CountArray(3) = DataHelpers.SelectedYear - 1 & StringTable.GetString13159()
            CountArray(4) = DataHelpers.SelectedYear & StringTable.GetString13160()
            CountArray(5) = DataHelpers.SelectedYear - 1 & StringTable.GetString13158()
            CountArray(6) = DataHelpers.SelectedYear - 1 & StringTable.GetString13159()
            CountArray(7) = DataHelpers.SelectedYear & StringTable.GetString13160()

            ' Runs only after the year is set and the row exists, because both loads query by
            ' SelectedYear.
            LoadCounters()
            LoadRecord()

            '====================================================================================

            If DataHelpers.SelectedYear >= 2014 Then
                ' The name label, text box and second button appear from 2014 on, and from 2018
                ' the label text changes too. For example, 2016 shows the controls but keeps the
                ' old label text.
                GetNameLabel().Visible = True
                GetNameTextBox().Visible = True
                GetSecondButton().Visible = True

                If DataHelpers.SelectedYear >= 2018 Then GetNameLabel().Text = StringTable.GetString13161()
            End If

            MyBase.Show()
            CloseButton().Focus()
        Else
            ' No year chosen: shows a message and puts focus back on the year combo box.
            MsgBox(StringTable.GetString13162(), MsgBoxStyle.Information, StringTable.GetString13163())
            GetYearComboBox().Focus()
        End If

    End Sub

#End Region
End Class


End Namespace
