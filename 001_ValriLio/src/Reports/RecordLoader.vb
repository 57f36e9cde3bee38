' Reads one settings row from an OleDb query into a shared, module-level array, then replaces
' blank or null fields with fixed defaults. The database read and the defaulting step are two
' separate stages, so callers always get the same 16-slot array layout. Callers read RowValues by
' the Column constants after calling LoadRecord. Any previous contents are discarded on each call.
Imports App.Forms
Imports Localization

Namespace Reports
Module RecordLoader
    ''' <summary>
    ''' Declared without a type, so these are Object fields. They index slots 1 to 15 of RowValues;
    ''' slot 0 is never mapped to a column.
    ''' </summary>
    Public ReadOnly ColumnOne = 1, ColumnTwo = 2, ColumnThree = 3, ColumnFour = 4, ColumnFive = 5, ColumnSix = 6, ColumnSeven = 7, ColumnEight = 8, ColumnNine = 9, ColumnTen = 10, ColumnEleven = 11, ColumnTwelve = 12, ColumnThirteen = 13, ColumnFourteen = 14, ColumnFifteen = 15, LastColumn = 15
    ''' <summary>
    ''' Sized by LastColumn, so it has 16 slots (0 to 15). Slot 0 is only touched by the initial
    ''' fill.
    ''' </summary>
    Public RowValues(LastColumn) As Object
    ''' <summary>
    ''' Loads the first row of the settings query into RowValues, then fills empty fields with
    ''' defaults. A failed read is ignored silently and the defaults are still applied.
    ''' </summary>
    Public Sub LoadRecord()
        Try
            ' Reallocates the array on every call, so values from an earlier load never survive
            ' into this one.
            ReDim RowValues(LastColumn)
            ReportHelpers.FillArrayRange(RowValues, StringTable.EmptyValue, 0)
            DataHelpers.ConnectionHolder2.Command = New OleDb.OleDbCommand(StringTable.CachedStringAt19106, DataHelpers.ConnectionHolder2.connectionString)
            DataHelpers.ConnectionHolder2.Reader = DataHelpers.ConnectionHolder2.Command.ExecuteReader()
            ' Only the first row is used; HasRows is checked after advancing to it.
            DataHelpers.ConnectionHolder2.Reader.Read()
            If DataHelpers.ConnectionHolder2.Reader.HasRows = True Then
                ' If one column lookup throws, the columns after it keep the pre-filled empty
                ' value, while the ones already read keep their data.
                Try
                    RowValues(ColumnOne) = DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString5445)
                    RowValues(ColumnTwo) = DataHelpers.ConnectionHolder2.Reader(StringTable.CachedStringAt19107)
                    RowValues(ColumnThree) = DataHelpers.ConnectionHolder2.Reader(StringTable.CachedStringAt19108)
                    RowValues(ColumnFour) = DataHelpers.ConnectionHolder2.Reader(StringTable.CachedStringAt19109)
                    RowValues(ColumnFive) = DataHelpers.ConnectionHolder2.Reader(StringTable.CachedStringAt19110)
                    RowValues(ColumnSix) = DataHelpers.ConnectionHolder2.Reader(StringTable.CachedStringAt19111)
                    RowValues(ColumnSeven) = DataHelpers.ConnectionHolder2.Reader(StringTable.CachedStringAt19112)
                    RowValues(ColumnEight) = DataHelpers.ConnectionHolder2.Reader(StringTable.CachedStringAt19113)
                    RowValues(ColumnNine) = DataHelpers.ConnectionHolder2.Reader(StringTable.CachedStringAt19114)
                    RowValues(ColumnTen) = DataHelpers.ConnectionHolder2.Reader(StringTable.CachedStringAt19115)
                    RowValues(ColumnEleven) = DataHelpers.ConnectionHolder2.Reader(StringTable.CachedStringAt19116)
                    RowValues(ColumnTwelve) = DataHelpers.ConnectionHolder2.Reader(StringTable.CachedStringAt19117)
                    RowValues(ColumnThirteen) = DataHelpers.ConnectionHolder2.Reader(StringTable.CachedStringAt19118)
                    RowValues(ColumnFourteen) = DataHelpers.ConnectionHolder2.Reader(StringTable.CachedStringAt19119)
                    RowValues(ColumnFifteen) = DataHelpers.ConnectionHolder2.Reader(StringTable.CachedStringAt19120)
                Catch : End Try
            Else
                ' The no-row branch only sets column eight explicitly; the other slots keep the
                ' value from the initial fill.
                RowValues(ColumnEight) = StringTable.EmptyValue
            End If
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.Command, DataHelpers.ConnectionHolder2.Reader, Nothing) 'close db
        Catch : End Try
        ' Columns four and eight get no default. Column nine defaults to the number 1 rather than
        ' a table string. Columns two and six share one default, as do columns three and seven.
        Try
            If IsEmptyField(RowValues(ColumnOne)) Then RowValues(ColumnOne) = StringTable.CachedStringAt19121
            If IsEmptyField(RowValues(ColumnTwo)) Then RowValues(ColumnTwo) = StringTable.CachedStringAt19122
            If IsEmptyField(RowValues(ColumnThree)) Then RowValues(ColumnThree) = StringTable.CachedStringAt19123
            If IsEmptyField(RowValues(ColumnFive)) Then RowValues(ColumnFive) = StringTable.CachedStringAt19124
            If IsEmptyField(RowValues(ColumnSix)) Then RowValues(ColumnSix) = StringTable.CachedStringAt19122
            If IsEmptyField(RowValues(ColumnSeven)) Then RowValues(ColumnSeven) = StringTable.CachedStringAt19123
            If IsEmptyField(RowValues(ColumnNine)) Then RowValues(ColumnNine) = 1
            If IsEmptyField(RowValues(ColumnTen)) Then RowValues(ColumnTen) = StringTable.GetString1018
            If IsEmptyField(RowValues(ColumnEleven)) Then RowValues(ColumnEleven) = StringTable.CachedStringAt19125
            If IsEmptyField(RowValues(ColumnTwelve)) Then RowValues(ColumnTwelve) = StringTable.CachedStringAt19126
            If IsEmptyField(RowValues(ColumnThirteen)) Then RowValues(ColumnThirteen) = StringTable.CachedStringAt19127
            If IsEmptyField(RowValues(ColumnFourteen)) Then RowValues(ColumnFourteen) = StringTable.CachedStringAt19128
            If IsEmptyField(RowValues(ColumnFifteen)) Then RowValues(ColumnFifteen) = StringTable.CachedStringAt19129
        Catch : End Try
    End Sub

    Private Function IsEmptyField(value As Object) As Boolean
        ' Treats both a database null from the reader and the table's empty value as empty. OrElse
        ' makes the late-bound equality test run only for non-null values. For example, a DBNull
        ' in column twelve returns True here and is replaced by its default.
        Return IsDBNull(value) OrElse value = StringTable.EmptyValue
    End Function
End Module
End Namespace
