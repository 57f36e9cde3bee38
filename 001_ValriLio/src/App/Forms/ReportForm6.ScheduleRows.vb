' Turns either the rows of ResultsGrid or the records of an already open shared data reader into a
' list of rows, each a three-element array of an empty slot, a save-format date and an amount. The
' mode argument decides which amounts get their dates moved by extraDays and capped just past the
' start date picker's date. In the reader path an opening balance row may come first, some records
' are filtered out, and the reader is closed afterwards. The built list goes through
' BuildLayeredAllocation before it is returned.
Imports Localization.StringTable
Namespace App.Forms
Partial Public Class ReportForm6
    Inherits Form

    ''' <summary>
    ''' Day offset added to qualifying dates in modes 2 and 3; it is compared against 0, so a zero
    ''' value leaves dates unshifted.
    ''' </summary>
    Private extraDays As Object

    ''' <summary>
    ''' The array built here leaves element 0 as Nothing, with real rows from index 1. Mode 1 keeps
    ''' reader dates as read, 2 shifts dates of positive amounts, 3 shifts those of negative
    ''' amounts, and 4 flips the sign of matching grid amounts.
    ''' </summary>
    Public Function BuildScheduleRows(firstId, secondId, mode)
        Dim rowIndex As Integer
        Dim rows(0) As Object
        Dim dateText = ""
        Dim workDate As New mySWTOOL.melraRel.Mydate1.MyDate
        If SixthOptionRadio.Checked Then
            rowIndex = 0
            For rowIndex = 0 To ResultsGrid.Rows.Count - 1
                workDate.Text = ResultsGrid.Rows(rowIndex).Cells(StringAt32519).Value
                dateText = workDate.SetDateInSaveFormat
                Dim amount = Val(ResultsGrid.Rows(rowIndex).Cells(StringAt32520).Value)
                Select Case mode
                    Case 2
                        If amount > 0 Then
                            If extraDays <> 0 Then
                                workDate.AddDaysInDate(extraDays, "")
                            End If
                            dateText = workDate.SetDateInSaveFormat
                            workDate.Text = StartDatePicker.Text
                            ' Caps the shifted date: if it falls after the start date, it becomes
                            ' the start date plus one day. With a start on the 10th and a shifted
                            ' date of the 14th, the row is dated the 11th.
                            If Val(dateText) > Val(workDate.SetDateInSaveFormat) Then
                                workDate.AddDaysInDate(1, "")
                                dateText = workDate.SetDateInSaveFormat
                            End If
                        End If
                    Case 3
                        If amount < 0 Then
                            If extraDays <> 0 Then
                                workDate.AddDaysInDate(extraDays, "")
                            End If
                            dateText = workDate.SetDateInSaveFormat
                            workDate.Text = StartDatePicker.Text
                            If Val(dateText) > Val(workDate.SetDateInSaveFormat) Then
                                workDate.AddDaysInDate(1, "")
                                dateText = workDate.SetDateInSaveFormat
                            End If
                        End If
                    Case 4
                        ' Mode 4 only changes the sign; the grid date is kept as read.
                        If ResultsGrid.Rows(rowIndex).Cells(StringAt32521).Value.ToString = StringAt20383() Then
                            amount = -amount
                        End If

                End Select
                ' Grows the array by one per row, so n grid rows give a length of n + 1.
                ReDim Preserve rows(rows.Length)
                rows(rows.Length - 1) = {Nothing, dateText, amount}
            Next
        Else
            ' Both ids must be positive before an opening balance row is considered, and a zero
            ' balance adds no row.
            If firstId > 0 And secondId > 0 Then
                Dim balance As Double = DataHelpers.GetScalarValue(DataHelpers.Db.connectionString, StringAt32522() & firstId, True)
                If balance <> 0 Then
                    ReDim Preserve rows(rows.Length)
                    Dim startText As String = DataHelpers.GetScalarValue(DataHelpers.Db.connectionString, LookupString28428() & firstId, True)
                    ' When no start date is stored, the end date picker's date is used.
                    If startText.Trim = "" Then
                        startText = EndDatePicker.SetDateInSaveFormat()
                    End If
                    rows(rows.Length - 1) = {Nothing, startText, balance}
                End If
            End If
            Dim keepRow = True

            Try
            ' The reader is not opened here, so the caller must already have run the query on
            ' DataHelpers.Db.
            While DataHelpers.Db.reader.Read
                keepRow = True
                ' Records of the Choice62 kind are dropped when the lookup keyed by that record's
                ' other column returns a positive value.
                If DataHelpers.Db.reader(GetCachedString26767) = BalanceTools.Choice62 Then
                    If DataHelpers.GetScalarValue(DataHelpers.DataConnection.connectionString, StringAt32523() & DataHelpers.Db.reader(CachedString791), True) > 0 Then
                        keepRow = False

                    End If
                End If
                If keepRow Then
                    Select Case mode
                        Case 1
                            dateText = DataHelpers.Db.reader(DateColumnName)
                        Case 2
                            If DataHelpers.Db.reader(AmountColumnName) > 0.0 Then
                                workDate.SetDateInShowFormat(DataHelpers.Db.reader(DateColumnName), False)
                                If extraDays <> 0 Then
                                    workDate.AddDaysInDate(extraDays, "")
                                End If
                                dateText = workDate.SetDateInSaveFormat
                                workDate.Text = StartDatePicker.Text
                                If Val(dateText) > Val(workDate.SetDateInSaveFormat) Then
                                    workDate.AddDaysInDate(1, "")
                                    dateText = workDate.SetDateInSaveFormat
                                End If
                            Else
                                dateText = DataHelpers.Db.reader(DateColumnName)
                            End If
                        Case 3
                            If DataHelpers.Db.reader(AmountColumnName) < 0.0 Then
                                workDate.SetDateInShowFormat(DataHelpers.Db.reader(DateColumnName), False)
                                If extraDays <> 0 Then
                                    workDate.AddDaysInDate(extraDays, "")
                                End If
                                dateText = workDate.SetDateInSaveFormat
                                workDate.Text = StartDatePicker.Text
                                If Val(dateText) > Val(workDate.SetDateInSaveFormat) Then
                                    workDate.AddDaysInDate(1, "")
                                    dateText = workDate.SetDateInSaveFormat
                                End If
                            Else
                                dateText = DataHelpers.Db.reader(DateColumnName)
                            End If

                    End Select
                    ' With a start date set, rows dated after it are left out, which also drops
                    ' any shifted date capped to the start date plus one day. A blank start date
                    ' keeps every row.
                    If Not StartDatePicker.IsBlankDate("", False) Then
                        If Val(dateText) <= Val(StartDatePicker.SetDateInSaveFormat) Then
                            ReDim Preserve rows(rows.Length)
                            rows(rows.Length - 1) = {Nothing, dateText, DataHelpers.Db.reader(AmountColumnName)}
                        End If
                    Else
                        ReDim Preserve rows(rows.Length)
                        rows(rows.Length - 1) = {Nothing, dateText, DataHelpers.Db.reader(AmountColumnName)}
                    End If


                End If

            End While
            Finally
            ' Runs even when reading throws, so the shared reader and command are released before
            ' the exception leaves.
            DataHelpers.CloseReader(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)
            End Try

        End If
        ' Any exception from the layering is swallowed, and the unlayered array is returned
        ' instead.
        Try
            rows = BuildLayeredAllocation(rows)

        Catch
        End Try

        Return rows
    End Function

End Class
End Namespace
