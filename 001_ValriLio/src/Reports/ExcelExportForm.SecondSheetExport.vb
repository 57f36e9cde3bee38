' Fills the second worksheet of an Excel template with report figures and saves it as a new
' workbook named after the selected period. ExportToExcel2 opens the template through Excel
' automation and writes header cells, fixed rows 11-15, a label-matched detail block at rows
' 79-115, rows 22-26 with a column total row, and rows 39-40. It then saves the output and, if a
' tool path is configured, launches that tool on the saved file. Each block has its own Try, so a
' failure is shown in a message box and the later blocks still run.
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports App.Forms2
Imports App.Forms.DataHelpers
Imports Localization
Imports Microsoft.Office.Interop
Imports Excel = Microsoft.Office.Interop.Excel
Imports MessagingToolkit.QRCode.Codec

Namespace Reports
Partial Public Class ExcelExportForm
    Inherits Form
    Function ExportToExcel2() As Object
        Dim XL As Excel.Application = Nothing
        Try
            Dim F, EX As String, X, Y, Z As Integer, D(4) As Double
            ' Output path is the output folder plus a lookup string, the period combo text and a
            ' suffix, so each period has its own file name.
            F = OutputFolder & StringTable.LookupString18697() & Me.PeriodComboBox.Text & StringTable.LookupString16623()
            EX = TemplateFolder & StringTable.LookupString18698()
            Dim WB As Excel.Workbook, WS As Excel.Worksheet
            XL = New Excel.Application
            X = 2 : Y = 1
            ' LoadReportData runs before the template is opened and before any of the row arrays
            ' or DetailRows are read below.
            LoadReportData()
            XL.Workbooks.Open(EX)
            WB = XL.Workbooks(1) : WS = WB.Worksheets(2)
            X = 5
            CallByName(WS.Cells(X, 3), StringTable.LazyString2007(), CallType.Let, SettingsStore(NameKey))
            ' Gives the counter followed by the last two digits of the next counter value; for
            ' example, RunCounter 1234 gives "1234", a separator, then "35".
            CallByName(WS.Cells(X, 7), StringTable.LazyString2007(), CallType.Let, CStr(RunCounter) & StringTable.CachedText1480() & Mid(CStr(RunCounter + 1), 3, 2))
            X = 6
            CallByName(WS.Cells(X, 3), StringTable.LazyString2007(), CallType.Let, SettingsStore(DetailKey))
            ' Period indexes 12 to 15 each map to a fixed lookup string; any other index writes
            ' the combo's own text.
            CallByName(WS.Cells(X, 7), StringTable.LazyString2007(), CallType.Let, IIf(Me.PeriodComboBox.SelectedIndex = 12, StringTable.GetString873(), IIf(Me.PeriodComboBox.SelectedIndex = 13, StringTable.GetString876(), IIf(Me.PeriodComboBox.SelectedIndex = 14, StringTable.GetString879(), IIf(Me.PeriodComboBox.SelectedIndex = 15, StringTable.GetString882(), Me.PeriodComboBox.Text)))))
            Try
                X = 11 : Z = 2
                ' Index 0 of each row array is never written, and index Y goes to column Z+Y, so
                ' index 1 lands in column C. Skipped indexes leave the template's cell untouched.
                For Y = 1 To Row11Values.Length - 1
                    If Y <> 4 Then
                        CallByName(WS.Cells(X, Z + Y), StringTable.LazyString2007(), CallType.Let, Row11Values(Y))
                    End If
                Next
                X = X + 1
                For Y = 1 To Row12Values.Length - 1
                    If Y <> 3 And Y <> 4 Then
                        CallByName(WS.Cells(X, Z + Y), StringTable.LazyString2007(), CallType.Let, Row12Values(Y))
                    End If
                Next
                X = X + 1
                CallByName(WS.Cells(X, Z + 1), StringTable.LazyString2007(), CallType.Let, Row13Values(1))
                X = X + 1
                For Y = 1 To Row14Values.Length - 1
                    If Y <> 4 Then
                        CallByName(WS.Cells(X, Z + Y), StringTable.LazyString2007(), CallType.Let, Row14Values(Y))
                    End If
                Next
                X = X + 1
                CallByName(WS.Cells(X, Z + 1), StringTable.LazyString2007(), CallType.Let, Row15Values(1))
            Catch : MsgBox(Err.Description) : End Try
            Try
                X = 79
                ' DetailRows(0) holds one fixed-width key per detail row, with the category in
                ' characters 1-50 and the label from character 51.
                For Y = 1 To DetailRows.Count - 1
                    If X > 115 Then Exit For
                    ' Row 79 takes the first detail row directly. Later rows search column A from
                    ' 79 to 115 for a matching label and stop at the first empty cell. With no
                    ' match, X keeps its value from the previous step.
                    If Y > 1 Then
                        Dim U As Integer = 0
                        For U = 79 To 115
                            If Len(CallByName(WS.Cells(U, 1), StringTable.LazyString2007(), CallType.Get)) = 0 Then Exit For
                            If CallByName(WS.Cells(U, 1), StringTable.LazyString2007(), CallType.Get) = Mid$(DetailRows(0)(Y), 51).Trim Then X = U : Exit For
                        Next
                    End If
                    Dim I As Integer = 2
                    CallByName(WS.Cells(X, I), StringTable.LazyString2007(), CallType.Let, Mid$(DetailRows(0)(Y), 51).Trim)
                    Select Case Mid$(DetailRows(0)(Y), 1, 50).Trim
                        Case StringTable.LookupString18686() : I = I + 1
                        Case StringTable.LookupString18687() : I = I + 3
                        Case StringTable.LookupString18688() : I = I + 5
                    End Select
                    ' Adds to whatever the cell already holds, and Val turns an empty cell into 0.
                    ' Detail rows that share a label therefore sum into the same sheet row.
                    CallByName(WS.Cells(X, I), StringTable.LazyString2007(), CallType.Let, DetailRows(Y)(0) + Val(CallByName(WS.Cells(X, I), StringTable.LazyString2007(), CallType.Get)))
                    I = I + 1 : CallByName(WS.Cells(X, I), StringTable.LazyString2007(), CallType.Let, DetailRows(Y)(1) + Val(CallByName(WS.Cells(X, I), StringTable.LazyString2007(), CallType.Get)))
                    X = X + 1
                Next
            Catch : MsgBox(Err.Description) : End Try
            Try
                X = 22 : Z = 2
                For Y = 1 To Row22Values.Length - 1
                    If Y <> 2 And Y <> 3 Then
                        ' D(Y) keeps a running total for each column across rows 22-26. Skipped
                        ' indexes add nothing to it.
                        CallByName(WS.Cells(X, Z + Y), StringTable.LazyString2007(), CallType.Let, Row22Values(Y)) : D(Y) += Row22Values(Y)
                    End If
                Next
                X = X + 1
                For Y = 1 To Row23Values.Length - 1
                    If Y <> 2 And Y <> 3 Then
                        CallByName(WS.Cells(X, Z + Y), StringTable.LazyString2007(), CallType.Let, Row23Values(Y)) : D(Y) += Row23Values(Y)
                    End If
                Next
                X = X + 1
                For Y = 1 To Row24Values.Length - 1
                    If Y <> 3 Then
                        CallByName(WS.Cells(X, Z + Y), StringTable.LazyString2007(), CallType.Let, Row24Values(Y)) : D(Y) += Row24Values(Y)
                    End If
                Next
                X = X + 1
                For Y = 1 To Row25Values.Length - 1
                    If Y <> 3 Then
                        CallByName(WS.Cells(X, Z + Y), StringTable.LazyString2007(), CallType.Let, Row25Values(Y)) : D(Y) += Row25Values(Y)
                    End If
                Next
                X = X + 1
                For Y = 1 To Row26Values.Length - 1
                    If Y <> 3 Then
                        CallByName(WS.Cells(X, Z + Y), StringTable.LazyString2007(), CallType.Let, Row26Values(Y)) : D(Y) += Row26Values(Y)
                    End If
                Next
                X = 29
                ' Row 29 gets the totals of D(1) to D(4) in columns C to F. For example, 10 in C22
                ' and 5 in C23, with nothing else in column C, gives 15 in C29.
                For Y = 1 To D.Length - 1
                    CallByName(WS.Cells(X, Z + Y), StringTable.LazyString2007(), CallType.Let, D(Y))
                Next
                X = 33
                For Y = 1 To Row33Values.Length - 1
                    If Y <> 3 Then
                        CallByName(WS.Cells(X, Z + Y), StringTable.LazyString2007(), CallType.Let, Row33Values(Y))
                    End If
                Next
            Catch : MsgBox(Err.Description) : End Try
            Try
                X = 39 : Z = 4
                ' Index 2 goes to column D and index 1 to column E, so the two values appear in
                ' reverse array order.
                CallByName(WS.Cells(X, Z), StringTable.LazyString2007(), CallType.Let, HeaderValuesA(2)) : CallByName(WS.Cells(X, Z + 1), StringTable.LazyString2007(), CallType.Let, HeaderValuesA(1))
                CallByName(WS.Cells(X + 1, Z), StringTable.LazyString2007(), CallType.Let, HeaderValuesB(2)) : CallByName(WS.Cells(X + 1, Z + 1), StringTable.LazyString2007(), CallType.Let, HeaderValuesB(1))
            Catch : MsgBox(Err.Description) : End Try
            Try
                ' Removes any earlier output so SaveAs does not meet an existing file. A failed
                ' delete is ignored.
                If FileHelper.FileSystem.FileExists(F) Then FileHelper.FileSystem.DeleteFile(F)
            Catch : End Try
            ' Setting XL to Nothing after Quit keeps the outer Catch from quitting Excel a second
            ' time.
            WS.SaveAs(F) : WB.Close() : XL.Quit() : XL = Nothing
            If AltToolPath.Trim = StringTable.NoToolMarker() Then Call EnsureDocumentPath()
            ' AltToolPath is tested again here, so this test sees any value that
            ' EnsureDocumentPath stored.
            If AltToolPath.Trim <> StringTable.NoToolMarker() Then Shell(AltToolPath & StringTable.GetString1155() & F, AppWinStyle.NormalFocus)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            If XL IsNot Nothing Then
                ' Alerts are turned off so that quitting is not held up by a save prompt for the
                ' open workbook.
                Try : XL.DisplayAlerts = False : XL.Quit() : Catch : End Try
            End If
        End Try
        ' Returns True in every case; failures show up only through the message boxes.
        Return True
    End Function
End Class
End Namespace
