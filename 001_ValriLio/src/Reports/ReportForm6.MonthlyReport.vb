' Builds an HTML comparison report over twelve periods. Two database queries each pass every row
' to UpdateCellValues together with one shared accumulator array. The accumulator is then turned
' into table rows: periods 4 to 12 come first, then 1 to 3, with a subtotal row after each group
' of three, then a blank row and a totals row. Each row has eight figures and three differences
' between pairs of them. The rows are rendered into an HTML template chosen by report type, and
' the result is left in ReportHelpers.OutputBuffer.
Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace Reports
    Partial Public Class ReportForm6
        Inherits Form

        ''' <summary>
        ''' True is returned on both the success path and the exception path, so the result does not
        ''' show failure. The rendered report is read from ReportHelpers.OutputBuffer, not from the
        ''' return value.
        ''' </summary>
        Public Function BuildReport()
            Try
                Dim dbErr1 As Boolean = False
                Dim dbErr2 As Boolean = False
                ' Only slots 1 to 16 are filled; slot 0 stays empty. Slots 1, 2, 5, 6, 9, 10, 13
                ' and 14 hold 13-element per-period arrays indexed 0 to 12, of which only 1 to 12
                ' are read below. Slots 3, 4, 7, 8, 11, 12, 15 and 16 hold single values. Because
                ' no is declared As Object, all later indexing and arithmetic on it is late-bound.
                Dim no As Object = New Object(16) {}
                no(1) = New Object(12) {}
                ReportHelpers.FillArrayRange(no(1), 0.0, 0)
                no(2) = New Object(12) {}
                ReportHelpers.FillArrayRange(no(2), 0.0, 0)
                no(3) = 0.0
                no(4) = 0.0
                no(5) = New Object(12) {}
                ReportHelpers.FillArrayRange(no(5), 0.0, 0)
                no(6) = New Object(12) {}
                ReportHelpers.FillArrayRange(no(6), 0.0, 0)
                no(7) = 0.0
                no(8) = 0.0
                no(9) = New Object(12) {}
                ReportHelpers.FillArrayRange(no(9), 0.0, 0)
                no(10) = New Object(12) {}
                ReportHelpers.FillArrayRange(no(10), 0.0, 0)
                no(11) = 0.0
                no(12) = 0.0
                no(13) = New Object(12) {}
                ReportHelpers.FillArrayRange(no(13), 0.0, 0)
                no(14) = New Object(12) {}
                ReportHelpers.FillArrayRange(no(14), 0.0, 0)
                no(15) = 0.0
                no(16) = 0.0

                ' Both queries hand UpdateCellValues the same no array, so whatever the first
                ' query leaves there is still present when the second one runs. Only the Choice
                ' argument differs between the two loops.
                _dbCommand = New OleDbCommand(StringTable.LookupString18614(), DataHelpers.ConnectionHolder2.connectionString)
                Try
                    _dbReader = _dbCommand.ExecuteReader()
                    While _dbReader.Read
                        UpdateCellValues(no, BalanceTools.Choice33)
                    End While
                Finally
                    ' The command and reader live in the form's _dbCommand and _dbReader fields.
                    ' DisposeCommand runs in Finally, so they are released even when a row throws,
                    ' and the exception then reaches the outer Catch.
                    DataHelpers.DisposeCommand(_dbCommand, _dbReader, Nothing)
                End Try

                ' The same fields are reassigned for the second query, which is why the first pair
                ' is disposed before this point.
                _dbCommand = New OleDbCommand(StringTable.LookupString18615(), DataHelpers.ConnectionHolder2.connectionString)
                Try
                    _dbReader = _dbCommand.ExecuteReader()
                    While _dbReader.Read
                        UpdateCellValues(no, BalanceTools.Choice35)
                    End While
                Finally
                    DataHelpers.DisposeCommand(_dbCommand, _dbReader, Nothing)
                End Try

                Dim reportHTML As String = StringTable.DefaultText()

                ' Taa is the list of tables given to RenderTableList, and Ta collects this table's
                ' rows. T is one row of twelve cells, 0 to 11. Tt is indexed 0 to 12: Tt(0) later
                ' receives Ta, and Tt(1) to Tt(12) hold twelve header texts, matching the twelve
                ' cells per row.
                Dim Taa As New ArrayList()
                Dim Ta As New ArrayList()
                Dim T(11) As Object
                Dim Tt(T.Length) As Object
                ' OutputBuffer is reset before the template is read, so an exception from here on
                ' leaves it at the default text rather than holding earlier output.
                ReportHelpers.OutputBuffer = StringTable.DefaultText()
                Tt(1) = StringTable.StringAt17799()
                Tt(2) = StringTable.LookupString18616()
                Tt(3) = StringTable.LookupString18617()
                Tt(4) = StringTable.LookupString18618()
                Tt(5) = StringTable.LookupString18619()
                Tt(6) = StringTable.LookupString18620()
                Tt(8) = StringTable.LookupString18621()
                Tt(7) = StringTable.LookupString18622()
                Tt(9) = StringTable.LookupString18623()
                Tt(10) = StringTable.LookupString18624()
                Tt(11) = StringTable.LookupString18625()
                Tt(12) = StringTable.LookupString18626()

                ' Each listed report type loads its own template file from ReportFolder, and any
                ' other type falls to the last file. If reading the file throws, control goes to
                ' the Catch and no table is rendered.
                Select Case ReportHelpers.CurrentReportType
                    Case ReportHelpers.Slot24
                        reportHTML = App.Forms2.FileHelper.FileSystem.ReadAllText(DataHelpers.ReportFolder & StringTable.LookupString18627())    'Load Template
                    Case ReportHelpers.Slot25
                        reportHTML = App.Forms2.FileHelper.FileSystem.ReadAllText(DataHelpers.ReportFolder & StringTable.LookupString18628())    'Load Template
                    Case ReportHelpers.Slot26
                        reportHTML = App.Forms2.FileHelper.FileSystem.ReadAllText(DataHelpers.ReportFolder & StringTable.LookupString18629())    'Load Template
                    Case Else
                        reportHTML = App.Forms2.FileHelper.FileSystem.ReadAllText(DataHelpers.ReportFolder & StringTable.LookupString18630())    'Load Template
                End Select

                ' subtotal is indexed 0 to 11; index 0 is unused and 1 to 11 line up with row
                ' cells T(1) to T(11).
                Dim subtotal(11) As Double
                Dim r As Object
                ' Periods run 4 to 12 here and 1 to 3 in the second loop, so period 4 is the first
                ' row and period 3 the last.
                For r = 4 To 12
                    ' A fresh array is needed for every row because Ta keeps a reference to each
                    ' one; reusing T would make all stored rows show the last values.
                    T = New Object(T.Length - 1) {}     'Reset Data Array
                    T(0) = GetDisplayLabel(r)

                    ' Cells 1 to 8 are the eight per-period figures rounded to whole numbers.
                    ' Math.Round with zero digits rounds halves to even, so 2.5 becomes 2 and 3.5
                    ' becomes 4.
                    T(1) = Math.Round(no(1)(r), 0)
                    T(2) = Math.Round(no(2)(r), 0)
                    T(3) = Math.Round(no(5)(r), 0)

                    T(4) = Math.Round(no(6)(r), 0)
                    T(5) = Math.Round(no(9)(r), 0)
                    T(6) = Math.Round(no(10)(r), 0)

                    T(7) = Math.Round(no(13)(r), 0)
                    T(8) = Math.Round(no(14)(r), 0)

                    ' Differences are rounded after subtracting, so they need not match the
                    ' rounded cells. With no(5)(r) = 10.6 and no(6)(r) = 12.4, T(3) is 11 and T(4)
                    ' is 12, but T(9) is Round(1.8) = 2. The pair in slots 1 and 2 gets no
                    ' difference column.
                    T(9) = Math.Round((no(6)(r) - no(5)(r)), 0)
                    T(10) = Math.Round((no(10)(r) - no(9)(r)), 0)
                    T(11) = Math.Round((no(14)(r) - no(13)(r)), 0)

                    Ta.Add(T)
                    ' Subtotals add the rounded cell values, so each subtotal matches the sum of
                    ' the displayed cells in its group.
                    subtotal(1) += (T(1))
                    subtotal(2) += (T(2))
                    subtotal(3) += (T(3))
                    subtotal(4) += (T(4))
                    subtotal(5) += (T(5))
                    subtotal(6) += (T(6))
                    subtotal(7) += (T(7))
                    subtotal(8) += (T(8))
                    subtotal(9) += (T(9))
                    subtotal(10) += (T(10))
                    subtotal(11) += (T(11))

                    Select Case r
                        ' After periods 6, 9 and 12, a subtotal row closes that group of three,
                        ' for example periods 4 to 6. The subtotals are then zeroed so the next
                        ' group starts from 0.
                        Case 6, 9, 12
                            T = New Object(T.Length - 1) {}

                            Select Case r
                                Case 6
                                    ' The label cell is a two-element String array, so the Boolean
                                    ' True is stored as its string form.
                                    T(0) = New String() {StringTable.LookupString18631(), True}
                                Case 9
                                    T(0) = New String() {StringTable.LookupString18632(), True}
                                Case 12
                                    T(0) = New String() {StringTable.LookupString18633(), True}
                            End Select

                            ' Subtotal cells are strings, with each number wrapped between the
                            ' same two texts used for every total cell below. The period rows, by
                            ' contrast, keep numeric cells.
                            T(1) = (StringTable.LookupString18634() & (subtotal(1)) & StringTable.LookupString18635())
                            T(2) = (StringTable.LookupString18634() & (subtotal(2)) & StringTable.LookupString18635())
                            T(3) = (StringTable.LookupString18634() & (subtotal(3)) & StringTable.LookupString18635())
                            T(4) = (StringTable.LookupString18634() & (subtotal(4)) & StringTable.LookupString18635())
                            T(5) = (StringTable.LookupString18634() & (subtotal(5)) & StringTable.LookupString18635())
                            T(6) = (StringTable.LookupString18634() & (subtotal(6)) & StringTable.LookupString18635())
                            T(7) = (StringTable.LookupString18634() & (subtotal(7)) & StringTable.LookupString18635())
                            T(8) = (StringTable.LookupString18634() & (subtotal(8)) & StringTable.LookupString18635())
                            T(9) = (StringTable.LookupString18634() & (subtotal(9)) & StringTable.LookupString18635())
                            T(10) = (StringTable.LookupString18634() & (subtotal(10)) & StringTable.LookupString18635())
                            T(11) = (StringTable.LookupString18634() & (subtotal(11)) & StringTable.LookupString18635())
                            Ta.Add(T)
                            subtotal(1) = 0
                            subtotal(2) = 0
                            subtotal(3) = 0
                            subtotal(4) = 0
                            subtotal(5) = 0
                            subtotal(6) = 0
                            subtotal(7) = 0
                            subtotal(8) = 0
                            subtotal(9) = 0
                            subtotal(10) = 0
                            subtotal(11) = 0
                    End Select
                Next
                ' This loop fills the same cells as the first loop, and its subtotals start from
                ' the zeros left after period 12.
                For r = 1 To 3
                    T = New Object(T.Length - 1) {}     'Reset Data Array
                    T(0) = GetDisplayLabel(r)

                    T(1) = Math.Round(no(1)(r), 0)
                    T(2) = Math.Round(no(2)(r), 0)
                    T(3) = Math.Round(no(5)(r), 0)

                    T(4) = Math.Round(no(6)(r), 0)
                    T(5) = Math.Round(no(9)(r), 0)
                    T(6) = Math.Round(no(10)(r), 0)

                    T(7) = Math.Round(no(13)(r), 0)
                    T(8) = Math.Round(no(14)(r), 0)

                    T(9) = Math.Round((no(6)(r) - no(5)(r)), 0)
                    T(10) = Math.Round((no(10)(r) - no(9)(r)), 0)
                    T(11) = Math.Round((no(14)(r) - no(13)(r)), 0)

                    Ta.Add(T)
                    subtotal(1) += (T(1))
                    subtotal(2) += (T(2))
                    subtotal(3) += (T(3))
                    subtotal(4) += (T(4))
                    subtotal(5) += (T(5))
                    subtotal(6) += (T(6))
                    subtotal(7) += (T(7))
                    subtotal(8) += (T(8))
                    subtotal(9) += (T(9))
                    subtotal(10) += (T(10))
                    subtotal(11) += (T(11))
                Next

                ' Because subtotals were zeroed after period 12, this row sums only periods 1 to
                ' 3.
                T = New Object(T.Length - 1) {}      'Add Subtotal
                T(0) = New String() {StringTable.LookupString18636(), True}
                T(1) = (StringTable.LookupString18634() & (subtotal(1)) & StringTable.LookupString18635())
                T(2) = (StringTable.LookupString18634() & (subtotal(2)) & StringTable.LookupString18635())
                T(3) = (StringTable.LookupString18634() & (subtotal(3)) & StringTable.LookupString18635())
                T(4) = (StringTable.LookupString18634() & (subtotal(4)) & StringTable.LookupString18635())
                T(5) = (StringTable.LookupString18634() & (subtotal(5)) & StringTable.LookupString18635())
                T(6) = (StringTable.LookupString18634() & (subtotal(6)) & StringTable.LookupString18635())
                T(7) = (StringTable.LookupString18634() & (subtotal(7)) & StringTable.LookupString18635())
                T(8) = (StringTable.LookupString18634() & (subtotal(8)) & StringTable.LookupString18635())
                T(9) = (StringTable.LookupString18634() & (subtotal(9)) & StringTable.LookupString18635())
                T(10) = (StringTable.LookupString18634() & (subtotal(10)) & StringTable.LookupString18635())
                T(11) = (StringTable.LookupString18634() & (subtotal(11)) & StringTable.LookupString18635())
                Ta.Add(T)

                ' A row with default text in every cell separates the period rows from the totals
                ' row.
                T = New Object(T.Length - 1) {}
                T(0) = StringTable.DefaultText()
                T(1) = StringTable.DefaultText()
                T(2) = StringTable.DefaultText()
                T(3) = StringTable.DefaultText()
                T(4) = StringTable.DefaultText()
                T(5) = StringTable.DefaultText()
                T(6) = StringTable.DefaultText()
                T(7) = StringTable.DefaultText()
                T(8) = StringTable.DefaultText()
                T(9) = StringTable.DefaultText()
                T(10) = StringTable.DefaultText()
                T(11) = StringTable.DefaultText()
                Ta.Add(T)

                ' The totals row reads the eight single-value slots instead of summing the rows
                ' above, so it can differ from the sum of the rounded subtotals. Its three
                ' differences use the same pairs as the period rows, second minus first.
                T = New Object(T.Length - 1) {}
                T(0) = New String() {StringTable.LookupString18637(), True}
                T(1) = (StringTable.LookupString18634() & Math.Round(no(3), 0) & StringTable.LookupString18635())
                T(2) = (StringTable.LookupString18634() & Math.Round(no(4), 0) & StringTable.LookupString18635())
                T(3) = (StringTable.LookupString18634() & Math.Round(no(7), 0) & StringTable.LookupString18635())
                T(4) = (StringTable.LookupString18634() & Math.Round(no(8), 0) & StringTable.LookupString18635())
                T(5) = (StringTable.LookupString18634() & Math.Round(no(11), 0) & StringTable.LookupString18635())
                T(6) = (StringTable.LookupString18634() & Math.Round(no(12), 0) & StringTable.LookupString18635())
                T(7) = (StringTable.LookupString18634() & Math.Round(no(15), 0) & StringTable.LookupString18635())
                T(8) = (StringTable.LookupString18634() & Math.Round(no(16), 0) & StringTable.LookupString18635())
                T(9) = (StringTable.LookupString18634() & Math.Round(no(8) - no(7), 0) & StringTable.LookupString18635())
                T(10) = (StringTable.LookupString18634() & Math.Round(no(12) - no(11), 0) & StringTable.LookupString18635())
                T(11) = (StringTable.LookupString18634() & Math.Round(no(16) - no(15), 0) & StringTable.LookupString18635())
                Ta.Add(T)

                ' AddTable receives Taa before this table's entry is appended, so whatever it adds
                ' comes before this table in the list.
                AddTable(Taa, StringTable.LookupString18638(), True, StringTable.DefaultText())
                Tt(0) = Ta
                ' Tt.Clone is a shallow copy, so the stored array shares the same Ta list and
                ' header strings as Tt.
                Taa.Add({StringTable.LookupString18639(), Tt.Clone})
                ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(Taa, reportHTML)
            Catch ex As Exception
                ' Err.Description gives the message of the caught exception; the method still
                ' returns True afterwards.
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            End Try
            Return True
        End Function
    End Class
End Namespace
