' Exports two arrays of totals, filled by LoadTotals, either into a worksheet opened from an Excel
' template (RadioButtonTwo) or as lines of a text file. An Excel instance is started in both
' modes, and the text file at Pathfile is also written in both. Three rows follow, starting at row
' 5: the X values, the Y values, then their sums. Afterwards the workbook is saved and Excel is
' quit. A result panel is shown only if the output file exists. Any error reaching the outer
' handler closes the workbook, quits Excel and releases the COM objects.
Imports System.Runtime.InteropServices.Marshal

Imports System.Management

Imports mySWTOOL

Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class ReportForm4
    Inherits System.Windows.Forms.Form

    Private Sub ExportToExcel2()
        Dim MyExcel As Microsoft.Office.Interop.Excel.Application = Nothing
        Dim wb As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim ws As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        Try
            ' MyPath ends in a placeholder, and Pathfile is the same path with that placeholder
            ' replaced.
            Dim MyPath As String = DataHelpers.ReportPath & StringTable.StringAt18013() & DataHelpers.SettingsStore(DataHelpers.CurrentIndex) & StringTable.CachedText1435() & HeaderTextBox.Text & StringTable.PlaceholderText()
            Dim MyPath_t As String = DataHelpers.TemplatePath & StringTable.StringAt18014()
            MyExcel = New Microsoft.Office.Interop.Excel.ApplicationClass()
            ' First data row; it is incremented after each of the three rows, so they land on rows
            ' 5, 6 and 7.
            Dim RowIndex As Integer = 5
            Dim FileReport As String = StringTable.DefaultReportText()
            Dim Pathfile As String = MyPath.Replace(StringTable.PlaceholderText(), StringTable.GetCachedString2867())
            ' Both arrays hold indices 0 to 5, and the loops start at 1. Index 0 is never written
            ' out, and values 1 to 5 go to columns 2 to 6 through I + 1.
            Dim ReportX(5) As Double
            Dim ReportY(5) As Double

            If RadioButtonTwo.Checked Then
                MyExcel.Workbooks.Open(MyPath_t)
                wb = MyExcel.Workbooks(1)
                Try
                    ws = CType(wb.Worksheets(StringTable.StringAt18015()), Microsoft.Office.Interop.Excel.Worksheet)
                    ' The title cell combines the header text and the run counter with characters
                    ' 3 and 4 of the next counter value. For a counter of 2023, the next value is
                    ' "2024", which gives "24".
                    CallByName(ws.Cells(1, StringTable.CachedText1434()), StringTable.CellPropertyName(), CallType.Let, HeaderTextBox.Text & StringTable.SeparatorText() & DataHelpers.RunCounter.ToString & StringTable.CachedText1480() & Mid(CStr(DataHelpers.RunCounter + 1), 3, 2) & StringTable.GetStringSlot2359())
                    CallByName(ws.Cells(3, StringTable.CachedText1436()), StringTable.CellPropertyName(), CallType.Let, DataHelpers.HeaderLabel1)
                    CallByName(ws.Cells(3, StringTable.CachedText1434()), StringTable.CellPropertyName(), CallType.Let, DataHelpers.HeaderLabel2)
                Catch ex As Exception
                    ' Rethrows to the outer handler so Excel is closed and released there.
                    Throw
                End Try

            End If
            'header
            LoadTotals(ReportX, ReportY)
            ' Failures while recreating the text file are ignored and the export continues.
            Try
                If RadioButtonOne.Checked AndAlso My.Computer.FileSystem.FileExists(Pathfile) Then
                    My.Computer.FileSystem.DeleteFile(Pathfile)
                End If
                ' Passing False overwrites any existing file, which starts Pathfile with a single
                ' header string.
                My.Computer.FileSystem.WriteAllText(Pathfile, StringTable.StringAt18016(), False)
            Catch ex As Exception

            End Try

            If RadioButtonTwo.Checked Then

            Else
                ' In text mode each row starts with its own label. In Excel mode FileReport keeps
                ' its initial value.
                FileReport = StringTable.StringAt18017()
            End If
            For I = 1 To ReportX.Length - 1
                If RadioButtonTwo.Checked Then
                    CallByName(ws.Cells(RowIndex, I + 1), StringTable.LazyString2007(), CallType.Let, ReportX(I))
                Else
                    FileReport += ReportX(I).ToString & StringTable.GetString1076()
                End If
            Next
            ' Appends one line per row to Pathfile in either mode.
            My.Computer.FileSystem.WriteAllText(Pathfile, FileReport & StringTable.CachedText1528(), True)


            RowIndex = RowIndex + 1
            If RadioButtonTwo.Checked Then

            Else
                FileReport = StringTable.StringAt18018()
            End If
            For I = 1 To ReportY.Length - 1
                If RadioButtonTwo.Checked Then
                    CallByName(ws.Cells(RowIndex, I + 1), StringTable.LazyString2007(), CallType.Let, ReportY(I))
                Else
                    FileReport += ReportY(I).ToString & StringTable.GetString1076()
                End If
            Next
            My.Computer.FileSystem.WriteAllText(Pathfile, FileReport & StringTable.CachedText1528(), True)


            RowIndex = RowIndex + 1
            If RadioButtonTwo.Checked Then

            Else
                FileReport = StringTable.StringAt18019()
            End If
            For I = 1 To ReportY.Length - 1
                If RadioButtonTwo.Checked Then
                    ' Sum row: X(1) = 2.5 and Y(1) = 1.5 put 4 in column 2.
                    CallByName(ws.Cells(RowIndex, I + 1), StringTable.LazyString2007(), CallType.Let, CDbl(ReportX(I)) + CDbl(ReportY(I)))
                Else
                    FileReport += CDbl(ReportX(I) + ReportY(I)).ToString & StringTable.GetString1076()
                End If
            Next
            My.Computer.FileSystem.WriteAllText(Pathfile, FileReport & StringTable.CachedText1528(), True)

            RowIndex = RowIndex + 1

            If RadioButtonTwo.Checked Then
                Try
                    ' Removes any earlier file so SaveAs writes a new one. A save error is shown,
                    ' and the code still goes on to close Excel.
                    If My.Computer.FileSystem.FileExists(MyPath) Then
                        My.Computer.FileSystem.DeleteFile(MyPath)
                    End If
                    ws.SaveAs(MyPath)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                End Try
                Try
                    wb.Close()
                    MyExcel.Quit()
                Catch ex As Exception

                End Try
            Else
                Try
                    MyExcel.Quit()
                Catch ex As Exception

                End Try
                ' Points MyPath at the text file so the existence check below reports that file.
                MyPath = Pathfile
            End If
            ' The result panel with path and timestamp appears only when the output file exists.
            If My.Computer.FileSystem.FileExists(MyPath) Then
                Try
                    MsgBox(StringTable.StringAt17792(), MsgBoxStyle.Information)
                Catch ex As Exception

                End Try
                LabelFour.Text = MyPath
                LabelTwo.Text = StringTable.TextEntry17441() & Format(Now.Date, StringTable.CachedString721()) & StringTable.GetString1155() & Now.ToShortTimeString
                PanelOne.Visible = True
            Else
                PanelOne.Visible = False
            End If

        Catch ex As Exception
            ' Err.Description holds the message of the exception just caught.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            Try
                If wb IsNot Nothing Then wb.Close(False)
                If MyExcel IsNot Nothing Then MyExcel.Quit()
            Catch exClose As Exception

            End Try
            ' Releases in order: worksheet, workbook, then the application.
            If ws IsNot Nothing Then ReleaseComObject(ws)
            If wb IsNot Nothing Then ReleaseComObject(wb)
            If MyExcel IsNot Nothing Then ReleaseComObject(MyExcel)
        End Try
    End Sub

End Class
End Namespace
