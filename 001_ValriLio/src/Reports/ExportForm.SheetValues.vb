' Fills a fixed report layout in an Excel worksheet from ten value arrays held on the form, and
' handles two events of the export form. Key presses go, with their sender, to a shared helper.
' FilterCheck5 acts as a master switch that locks and clears seven other filter boxes.
' WriteValuesToSheet walks down the sheet from row 7 and places array elements into columns 2 to
' 10 by a fixed index-to-column map, so the arrays must be filled before it is called.
Imports Microsoft.Office.Interop.Excel

Namespace Reports
Partial Public Class ExportForm
    Inherits System.Windows.Forms.Form

    Private Sub HandleKeyDown(sender As Object, e As KeyEventArgs)
        ' Only the key code is passed on, so Handled and SuppressKeyPress are never set here.
        App.Forms.DataHelpers.HandleKeyCode(sender, e.KeyCode)
    End Sub

    Private Sub OnToggleAllChanged(sender As Object, e As EventArgs)
        ' Each of the seven boxes is enabled exactly when FilterCheck5 is unchecked; IIf returns
        ' Object, which is converted back to Boolean on assignment.
        FilterCheck7.Enabled = IIf(FilterCheck5.Checked = False, True, False)
        FilterCheck8.Enabled = IIf(FilterCheck5.Checked = False, True, False)
        FilterCheck1.Enabled = IIf(FilterCheck5.Checked = False, True, False)
        FilterCheck2.Enabled = IIf(FilterCheck5.Checked = False, True, False)
        FilterCheck6.Enabled = IIf(FilterCheck5.Checked = False, True, False)
        FilterCheck3.Enabled = IIf(FilterCheck5.Checked = False, True, False)
        FilterCheck4.Enabled = IIf(FilterCheck5.Checked = False, True, False)

        ' Boxes are cleared only on the checked side, so unchecking FilterCheck5 re-enables the
        ' seven boxes but leaves them unchecked rather than restoring earlier choices.
        If FilterCheck5.Checked Then
            FilterCheck7.Checked = False
            FilterCheck8.Checked = False
            FilterCheck1.Checked = False
            FilterCheck2.Checked = False
            FilterCheck6.Checked = False
            FilterCheck3.Checked = False
            FilterCheck4.Checked = False
        End If
    End Sub

    Private Sub WriteValuesToSheet(sheet As Worksheet)
        Try
            ' Row 7 is the first data row, and most groups then step two rows. The usual map puts
            ' element 7 in column 4, 6 in 5, 5 in 6, 1 in 7, 2 in 8, 3 in 9 and 4 in 10.
            Dim row As Integer = 7
            sheet.Cells(row, 2).Text = FirstRowValues(0)
            sheet.Cells(row, 4).Text = FirstRowValues(7)
            sheet.Cells(row, 5).Text = FirstRowValues(6)
            sheet.Cells(row, 6).Text = FirstRowValues(5)
            sheet.Cells(row, 7).Text = FirstRowValues(1)
            sheet.Cells(row, 8).Text = FirstRowValues(2)
            sheet.Cells(row, 9).Text = FirstRowValues(3)
            sheet.Cells(row, 10).Text = FirstRowValues(4)
            row = row + 2
            sheet.Cells(row, 2).Text = SecondRowValues(0)
            sheet.Cells(row, 4).Text = SecondRowValues(7)
            sheet.Cells(row, 5).Text = SecondRowValues(6)
            sheet.Cells(row, 6).Text = SecondRowValues(5)
            sheet.Cells(row, 7).Text = SecondRowValues(1)
            sheet.Cells(row, 8).Text = SecondRowValues(2)
            sheet.Cells(row, 9).Text = SecondRowValues(3)
            sheet.Cells(row, 10).Text = SecondRowValues(4)
            row = row + 2
            ' From the third group on, element 0 moves to column 4. Some groups skip columns;
            ' FourthRowValues, for example, leaves columns 8 and 9 untouched.
            sheet.Cells(row, 4).Text = ThirdRowValues(0)
            sheet.Cells(row, 5).Text = ThirdRowValues(6)
            sheet.Cells(row, 6).Text = ThirdRowValues(5)
            sheet.Cells(row, 7).Text = ThirdRowValues(1)
            sheet.Cells(row, 8).Text = ThirdRowValues(2)
            sheet.Cells(row, 9).Text = ThirdRowValues(3)
            sheet.Cells(row, 10).Text = ThirdRowValues(4)
            row = row + 2
            sheet.Cells(row, 4).Text = FourthRowValues(0)
            sheet.Cells(row, 5).Text = FourthRowValues(6)
            sheet.Cells(row, 6).Text = FourthRowValues(5)
            sheet.Cells(row, 7).Text = FourthRowValues(1)
            sheet.Cells(row, 10).Text = FourthRowValues(4)
            row = row + 2
            ' Row 15 gets one cell combining element 0 of both fifth arrays with +, which adds
            ' numbers but concatenates strings. The detail rows for each array follow at rows 16
            ' and 18.
            sheet.Cells(row, 2).Text = FifthRowValuesA(0) + FifthRowValuesB(0)
            row = row + 1
            ' Indices 7 and 8 go to columns 2 and 3, so both fifth arrays need at least nine
            ' elements.
            sheet.Cells(row, 2).Text = FifthRowValuesA(7)
            sheet.Cells(row, 3).Text = FifthRowValuesA(8)
            sheet.Cells(row, 4).Text = FifthRowValuesA(0)
            sheet.Cells(row, 5).Text = FifthRowValuesA(6)
            sheet.Cells(row, 6).Text = FifthRowValuesA(5)
            sheet.Cells(row, 7).Text = FifthRowValuesA(1)
            sheet.Cells(row, 8).Text = FifthRowValuesA(2)
            sheet.Cells(row, 9).Text = FifthRowValuesA(3)
            sheet.Cells(row, 10).Text = FifthRowValuesA(4)
            row = row + 2
            sheet.Cells(row, 2).Text = FifthRowValuesB(7)
            sheet.Cells(row, 3).Text = FifthRowValuesB(8)
            sheet.Cells(row, 4).Text = FifthRowValuesB(0)
            sheet.Cells(row, 5).Text = FifthRowValuesB(6)
            sheet.Cells(row, 6).Text = FifthRowValuesB(5)
            sheet.Cells(row, 7).Text = FifthRowValuesB(1)
            sheet.Cells(row, 8).Text = FifthRowValuesB(2)
            sheet.Cells(row, 9).Text = FifthRowValuesB(3)
            sheet.Cells(row, 10).Text = FifthRowValuesB(4)
            ' Together these two steps skip three rows, so the next group lands on row 21, then
            ' rows 23, 25 and 27.
            row = row + 2
            row = row + 1
            sheet.Cells(row, 3).Text = SixthRowValues(8)
            sheet.Cells(row, 4).Text = SixthRowValues(7)
            sheet.Cells(row, 5).Text = SixthRowValues(6)
            sheet.Cells(row, 6).Text = SixthRowValues(5)
            sheet.Cells(row, 7).Text = SixthRowValues(1)
            sheet.Cells(row, 8).Text = SixthRowValues(2)
            sheet.Cells(row, 9).Text = SixthRowValues(3)
            sheet.Cells(row, 10).Text = SixthRowValues(4)
            row = row + 2
            sheet.Cells(row, 3).Text = SeventhRowValues(8)
            sheet.Cells(row, 4).Text = SeventhRowValues(7)
            sheet.Cells(row, 5).Text = SeventhRowValues(6)
            sheet.Cells(row, 6).Text = SeventhRowValues(5)
            sheet.Cells(row, 7).Text = SeventhRowValues(1)
            sheet.Cells(row, 8).Text = SeventhRowValues(2)
            sheet.Cells(row, 9).Text = SeventhRowValues(3)
            sheet.Cells(row, 10).Text = SeventhRowValues(4)
            row = row + 2
            sheet.Cells(row, 6).Text = EighthRowValues(1)
            sheet.Cells(row, 8).Text = EighthRowValues(2)
            sheet.Cells(row, 9).Text = EighthRowValues(3)
            row = row + 2
            sheet.Cells(row, 5).Text = NinthRowValues(6)
            sheet.Cells(row, 6).Text = NinthRowValues(5)
            sheet.Cells(row, 7).Text = NinthRowValues(1)
            sheet.Cells(row, 8).Text = NinthRowValues(2)
            sheet.Cells(row, 9).Text = NinthRowValues(3)
            sheet.Cells(row, 10).Text = NinthRowValues(4)
        Catch ex As Exception
            ' A failure, such as an index past an array's end, stops the fill at that cell. Cells
            ' already written stay on the sheet.
            MsgBox(Err.Description, vbCritical + vbOKOnly)
        End Try
    End Sub

End Class
End Namespace
