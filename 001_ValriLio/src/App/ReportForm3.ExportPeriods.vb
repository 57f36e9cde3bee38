' Runs the form's report actions and the module-level period helpers they rely on. Calculation
' runs two record passes. Saving asks twice, picks a name suffix from _selectedCode (and, for code
' 20, from DataHelpers.currentPeriod), then runs six statements against ConnectionHolder2. Grid
' export writes visible cells as delimited text and opens the file with an external tool. Filter
' handlers toggle controls and set _periodText before calling SaveReport. PeriodHelpers holds
' index constants plus functions that turn month codes and numbers into short period labels.
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class ReportForm3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ProcessRecords and then ProcessRecords2 both get the same _selectedCode, and the completion
    ''' message is shown only after both calls return.
    ''' </summary>
    Private Sub OnAboutClick(sender As Object, e As EventArgs)
        Call ProcessRecords(_selectedCode)
        Call ProcessRecords2(_selectedCode)
        MsgBox(StringTable.CalculationDoneText)
    End Sub
    ''' <summary>
    ''' Both prompts must be answered Yes. A No at either one returns without running any statement
    ''' or calling OnBackClick.
    ''' </summary>
    Private Sub OnExportClick(sender As Object, e As EventArgs)
        If MsgBox(StringTable.SaveConfirmPrefix & TxtReportName.Text & StringTable.SaveConfirmSuffix, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If MsgBox(StringTable.SaveConfirmPrefix2 & TxtReportName.Text & StringTable.SaveConfirmSuffix2, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' The default suffix is CachedString10007 followed by the numeric code, so code 7
                ' gives that text plus "7". Codes 13 to 16 and 20 replace it with fixed strings.
                Dim suffixName As String = StringTable.CachedString10007 & _selectedCode
                If _selectedCode = 20 Then
                    ' For code 20 the suffix depends on the current period: 2020 selects
                    ' CachedString10005, and any other period selects CachedString10006.
                    If DataHelpers.currentPeriod = 2020 Then
                        suffixName = StringTable.CachedString10005
                    Else
                        suffixName = StringTable.CachedString10006
                    End If
                ElseIf _selectedCode >= 13 And _selectedCode <= 16 Then
                    Select Case _selectedCode
                        Case 13 : suffixName = StringTable.CachedString10001
                        Case 14 : suffixName = StringTable.CachedString10002
                        Case 15 : suffixName = StringTable.CachedString10003
                        Case 16 : suffixName = StringTable.CachedString10004
                    End Select
                End If

                ' Only this first statement also includes _fileSuffix and a table suffix, chosen
                ' by whether Panel1 is visible. IIf evaluates both branches, which is harmless
                ' because both are plain strings. The five statements after it each append only
                ' suffixName and run in this fixed order.
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3687 & _fileSuffix & suffixName & IIf(Panel1.Visible, StringTable.TableSuffixA, StringTable.TableSuffixB), False, True, StringTable.EmptyString)
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10379 & suffixName, False, True, StringTable.EmptyString)
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10380 & suffixName, False, True, StringTable.EmptyString)
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.QueryText4 & suffixName, False, True, StringTable.EmptyString)
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.QueryText5 & suffixName, False, True, StringTable.EmptyString)
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.QueryText6 & suffixName, False, True, StringTable.EmptyString)

                ' The saved message reuses the report name from TxtReportName. OnBackClick then
                ' receives the original sender and event args.
                MsgBox(StringTable.GetString1059 & TxtReportName.Text & StringTable.SavedMessageSuffix)
                Call OnBackClick(sender, e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The VAT type caption and combo are visible only while RadioButton17 is checked. The button
    ''' caption takes one text for RadioButton17 and another for RadioButton16. If neither is
    ''' checked, the caption keeps its previous value.
    ''' </summary>
    Private Sub OnFilterTypeChanged(sender As Object, e As EventArgs)
        VatTypeCaption.Visible = RadioButton17.Checked
        VatType.Visible = RadioButton17.Checked
        If RadioButton17.Checked Then
            BtnWProceed.Text = StringTable.CachedString9983
        ElseIf RadioButton16.Checked Then
            BtnWProceed.Text = StringTable.CachedString9984
        End If

    End Sub
    Private Sub OnPeriodIndexChanged(sender As Object, e As EventArgs)
        ' Nothing here guards against a missing current row or a cell value that cannot convert to
        ' Integer. Either case throws out of this handler.
        Dim module_no As Integer = CInt(MainGrid.CurrentRow.Cells(StringTable.GetStringSlot2312).Value)
        ComboBox31.Visible = True

        ' Indexes 0, 3 and 4 clear and hide ComboBox31. Index 5 clears it but leaves it visible
        ' from the line above. Indexes 1 and 2 fill its text from GetLabel for the module. Any
        ' other index, including -1, leaves it visible with its current selection.
        Select Case comboBox50.SelectedIndex
            Case 0 : ComboBox31.SelectedIndex = -1 : ComboBox31.Visible = False
            Case 1, 2 : ComboBox31.Text = AppUtils.GetLabel(module_no, StringTable.EmptyString, False, 0)
            Case 3, 4 : ComboBox31.SelectedIndex = -1 : ComboBox31.Visible = False
            Case 5 : ComboBox31.SelectedIndex = -1
        End Select

    End Sub
    ''' <summary>
    ''' Every write appends, so an existing file is deleted first, which stops a new export from
    ''' being added to an old one. The file holds the header line, then one line of visible column
    ''' headers, then one line per row. Separator GetString1076 follows every value, including the
    ''' last one on a line. With visible columns A and B, the column line is A, separator, B,
    ''' separator, then CachedText1528.
    ''' </summary>
    Private Sub ExportGridToFile(filePath As String, grid As DataGridView, header As String)
        Try
            Dim line As String = StringTable.EmptyString
            If My.Computer.FileSystem.FileExists(filePath) Then My.Computer.FileSystem.DeleteFile(filePath)
            ' After the delete, this append creates the file, and GetCachedString2820 ends the
            ' header text.
            My.Computer.FileSystem.WriteAllText(filePath, header & StringTable.GetCachedString2820, True)
            For col As Integer = 0 To grid.ColumnCount - 1
                If grid.Columns(col).Visible Then line = line & grid.Columns(col).HeaderText & StringTable.GetString1076
            Next
            line &= StringTable.CachedText1528
            My.Computer.FileSystem.WriteAllText(filePath, line, True)
            My.Forms.ProgressForm.ShowProgress(StringTable.EmptyString)
            ' The bar's maximum equals RowCount, and StepProgress runs once per row, so the bar
            ' fills as the last row is written.
            My.Forms.ProgressForm.ProgressBar1.Maximum = grid.RowCount
            For row As Integer = 0 To grid.RowCount - 1
                line = StringTable.EmptyString
                For col As Integer = 0 To grid.ColumnCount - 1
                    ' Any separator text inside a cell is replaced with GetString1155, which keeps
                    ' a value from splitting into extra columns. CStr of an empty cell gives an
                    ' empty string, so empty cells still produce a separator.
                    If grid.Columns(col).Visible Then line = line & Replace(CStr(grid(col, row).Value), StringTable.GetString1076, StringTable.GetString1155) & StringTable.GetString1076
                Next
                line &= StringTable.CachedText1528
                ' Each row is appended in its own write call, so the file is reopened once per
                ' row.
                My.Computer.FileSystem.WriteAllText(filePath, line, True)
                My.Forms.ProgressForm.StepProgress()
            Next
            My.Forms.ProgressForm.Close()
            ' The command line is AltToolPath, then GetString1155, then the path. Wait is False,
            ' so the handler returns without waiting for the tool.
            Shell(DataHelpers.AltToolPath & StringTable.GetString1155 & filePath, AppWinStyle.NormalFocus, False, -1)
        Catch ex As Exception
            ' On any failure the progress form is closed and the message is shown. Lines already
            ' written stay in the file.
            My.Forms.ProgressForm.Close()
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' MainGrid and DetailGrid exports differ only in file name and grid. Both use
    ''' TitleTextBox.Text as the header line.
    ''' </summary>
    Private Sub OnExportGridClick(sender As Object, e As EventArgs)
        Call ExportGridToFile(StringTable.ExportFileName1, MainGrid, TitleTextBox.Text)
    End Sub
    Private Sub OnExportSecondaryClick(sender As Object, e As EventArgs)
        Call ExportGridToFile(StringTable.ExportFileName2, DetailGrid, TitleTextBox.Text)
    End Sub
    ''' <summary>
    ''' With TypeFilterPanel hidden, Type2 is reset to its default text and nothing is saved. With a
    ''' blank _filterText after trimming, nothing changes. Otherwise indexes 1 to 4 pick a period
    ''' filter, index 0 or -1 clears _periodText, and SaveReport runs. Exceptions from any step,
    ''' including SaveReport, are dropped silently.
    ''' </summary>
    Private Sub OnSearchTypeChanged(sender As Object, e As EventArgs)
        Try

            If Not TypeFilterPanel.Visible Then
                Type2.Text = StringTable.DefaultTypeText : Exit Sub
            End If
            If _filterText.Trim = StringTable.EmptyString Then Exit Sub
            If Type2.SelectedIndex > 0 Then
                Select Case Type2.SelectedIndex
                    Case 1 : _periodText = StringTable.PeriodFilter1
                    Case 2 : _periodText = StringTable.PeriodFilter2
                    Case 3 : _periodText = StringTable.PeriodFilter3
                    Case 4 : _periodText = StringTable.PeriodFilter4
                End Select
            Else
                _periodText = StringTable.EmptyString
            End If

            SaveReport()

        Catch ex As Exception

        End Try
    End Sub
End Class

''' <summary>
''' Holds numeric index constants and period-label helpers. The field initializers at the end run
''' once, when the module is first initialized.
''' </summary>
Module PeriodHelpers

    Public Const KindFirst As Integer = 0
    Public Const KindSecond As Integer = 1

    '-------------------------------------------
    Public Const Section00 As Integer = 0
    ''' <summary>
    ''' The Section constants run from 0 to 13, and each value matches the number in its name.
    ''' </summary>
    Public Const Section01 As Integer = 1
    Public Const Section02 As Integer = 2
    Public Const Section03 As Integer = 3
    Public Const Section04 As Integer = 4
    Public Const Section05 As Integer = 5
    Public Const Section06 As Integer = 6
    Public Const Section07 As Integer = 7
    Public Const Section08 As Integer = 8
    Public Const Section09 As Integer = 9
    Public Const Section10 As Integer = 10
    Public Const Section11 As Integer = 11
    Public Const Section12 As Integer = 12
    Public Const Section13 As Integer = 13


    '-------------------------------------------
    Public Const Column000 As Integer = 0
    ''' <summary>
    ''' Each Column constant equals the number in its name. The values 118 and 119 have no names, so
    ''' the next block starts at 120.
    ''' </summary>
    Public Const Column001 As Integer = 1
    Public Const Column002 As Integer = 2
    Public Const Column003 As Integer = 3
    Public Const Column004 As Integer = 4
    Public Const Column005 As Integer = 5
    Public Const Column006 As Integer = 6
    Public Const Column007 As Integer = 7
    Public Const Column008 As Integer = 8
    Public Const Column009 As Integer = 9
    Public Const Column010 As Integer = 10
    Public Const Column011 As Integer = 11
    Public Const Column012 As Integer = 12
    Public Const Column013 As Integer = 13
    Public Const Column014 As Integer = 14
    Public Const Column015 As Integer = 15
    Public Const Column016 As Integer = 16
    Public Const Column017 As Integer = 17
    Public Const Column018 As Integer = 18
    Public Const Column019 As Integer = 19
    Public Const Column020 As Integer = 20
    Public Const Column021 As Integer = 21
    Public Const Column022 As Integer = 22
    Public Const Column023 As Integer = 23
    Public Const Column024 As Integer = 24
    Public Const Column025 As Integer = 25
    Public Const Column026 As Integer = 26
    Public Const Column027 As Integer = 27
    Public Const Column028 As Integer = 28
    Public Const Column029 As Integer = 29
    Public Const Column030 As Integer = 30
    Public Const Column031 As Integer = 31
    Public Const Column032 As Integer = 32
    Public Const Column033 As Integer = 33
    Public Const Column034 As Integer = 34
    Public Const Column035 As Integer = 35
    Public Const Column036 As Integer = 36
    Public Const Column037 As Integer = 37
    Public Const Column038 As Integer = 38
    Public Const Column039 As Integer = 39
    Public Const Column040 As Integer = 40
    Public Const Column041 As Integer = 41
    Public Const Column042 As Integer = 42
    Public Const Column043 As Integer = 43
    Public Const Column044 As Integer = 44
    Public Const Column045 As Integer = 45
    Public Const Column046 As Integer = 46
    Public Const Column047 As Integer = 47
    Public Const Column048 As Integer = 48
    Public Const Column049 As Integer = 49
    Public Const Column050 As Integer = 50
    Public Const Column051 As Integer = 51
    Public Const Column052 As Integer = 52
    Public Const Column053 As Integer = 53
    Public Const Column054 As Integer = 54
    Public Const Column055 As Integer = 55
    Public Const Column056 As Integer = 56
    Public Const Column057 As Integer = 57
    Public Const Column058 As Integer = 58
    Public Const Column059 As Integer = 59
    Public Const Column060 As Integer = 60
    Public Const Column061 As Integer = 61
    Public Const Column062 As Integer = 62
    Public Const Column063 As Integer = 63
    Public Const Column064 As Integer = 64
    Public Const Column065 As Integer = 65
    Public Const Column066 As Integer = 66
    Public Const Column067 As Integer = 67
    Public Const Column068 As Integer = 68
    Public Const Column069 As Integer = 69
    Public Const Column070 As Integer = 70
    Public Const Column071 As Integer = 71
    Public Const Column072 As Integer = 72
    Public Const Column073 As Integer = 73
    Public Const Column074 As Integer = 74
    Public Const Column075 As Integer = 75
    Public Const Column076 As Integer = 76
    Public Const Column077 As Integer = 77
    Public Const Column078 As Integer = 78
    Public Const Column079 As Integer = 79
    Public Const Column080 As Integer = 80
    Public Const Column081 As Integer = 81
    Public Const Column082 As Integer = 82
    Public Const Column083 As Integer = 83
    Public Const Column084 As Integer = 84
    Public Const Column085 As Integer = 85
    Public Const Column086 As Integer = 86
    Public Const Column087 As Integer = 87
    Public Const Column088 As Integer = 88
    Public Const Column089 As Integer = 89
    Public Const Column090 As Integer = 90
    Public Const Column091 As Integer = 91
    Public Const Column092 As Integer = 92
    Public Const Column093 As Integer = 93
    Public Const Column094 As Integer = 94
    Public Const Column095 As Integer = 95
    Public Const Column096 As Integer = 96
    Public Const Column097 As Integer = 97
    Public Const Column098 As Integer = 98
    Public Const Column099 As Integer = 99
    Public Const Column100 As Integer = 100
    Public Const Column101 As Integer = 101
    Public Const Column102 As Integer = 102
    Public Const Column103 As Integer = 103
    Public Const Column104 As Integer = 104
    Public Const Column105 As Integer = 105
    Public Const Column106 As Integer = 106
    Public Const Column107 As Integer = 107
    Public Const Column108 As Integer = 108
    Public Const Column109 As Integer = 109
    Public Const Column110 As Integer = 110
    Public Const Column111 As Integer = 111
    Public Const Column112 As Integer = 112
    Public Const Column113 As Integer = 113
    Public Const Column114 As Integer = 114
    Public Const Column115 As Integer = 115
    Public Const Column116 As Integer = 116
    Public Const Column117 As Integer = 117



    '---------------
    Public Const Column120 As Integer = 120
    Public Const Column121 As Integer = 121
    Public Const Column122 As Integer = 122
    Public Const Column123 As Integer = 123
    Public Const Column124 As Integer = 124
    Public Const Column125 As Integer = 125
    Public Const Column126 As Integer = 126
    Public Const Column127 As Integer = 127
    Public Const Column128 As Integer = 128
    Public Const Column129 As Integer = 129
    Public Const Column130 As Integer = 130
    Public Const Column131 As Integer = 131
    Public Const Column132 As Integer = 132
    Public Const Column133 As Integer = 133
    Public Const Column134 As Integer = 134
    Public Const Column135 As Integer = 135
    Public Const Column136 As Integer = 136
    Public Const Column137 As Integer = 137
    Public Const Column138 As Integer = 138
    Public Const Column139 As Integer = 139
    Public Const Column140 As Integer = 140
    Public Const Column141 As Integer = 141
    Public Const Column142 As Integer = 142
    Public Const Column143 As Integer = 143
    Public Const Column144 As Integer = 144
    Public Const Column145 As Integer = 145
    Public Const Column146 As Integer = 146
    Public Const Column147 As Integer = 147
    '------------------------------
    Public Const Column148 As Integer = 148
    Public Const Column149 As Integer = 149
    Public Const Column150 As Integer = 150
    Public Const Column151 As Integer = 151
    Public Const Column152 As Integer = 152
    Public Const Column153 As Integer = 153
    Public Const Column154 As Integer = 154
    ''' <summary>
    ''' ColumnLast equals Column154, so a loop from 0 to ColumnLast inclusive covers 155 indexes,
    ''' including the two unnamed ones.
    ''' </summary>
    Public Const ColumnLast As Integer = 154


    ''' <summary>
    ''' Field00 to Field49 follow the same pattern, and FieldLast is 49, giving 50 indexes from 0.
    ''' </summary>
    Public Const Field00 As Integer = 0
    Public Const Field01 As Integer = 1
    Public Const Field02 As Integer = 2
    Public Const Field03 As Integer = 3
    Public Const Field04 As Integer = 4
    Public Const Field05 As Integer = 5
    Public Const Field06 As Integer = 6
    Public Const Field07 As Integer = 7
    Public Const Field08 As Integer = 8
    Public Const Field09 As Integer = 9
    Public Const Field10 As Integer = 10
    Public Const Field11 As Integer = 11
    Public Const Field12 As Integer = 12
    Public Const Field13 As Integer = 13
    Public Const Field14 As Integer = 14
    Public Const Field15 As Integer = 15
    Public Const Field16 As Integer = 16
    Public Const Field17 As Integer = 17
    Public Const Field18 As Integer = 18
    Public Const Field19 As Integer = 19
    Public Const Field20 As Integer = 20
    Public Const Field21 As Integer = 21
    Public Const Field22 As Integer = 22
    Public Const Field23 As Integer = 23
    Public Const Field24 As Integer = 24
    Public Const Field25 As Integer = 25
    Public Const Field26 As Integer = 26
    Public Const Field27 As Integer = 27
    Public Const Field28 As Integer = 28
    Public Const Field29 As Integer = 29
    Public Const Field30 As Integer = 30
    Public Const Field31 As Integer = 31
    Public Const Field32 As Integer = 32
    Public Const Field33 As Integer = 33
    Public Const Field34 As Integer = 34
    Public Const Field35 As Integer = 35
    Public Const Field36 As Integer = 36
    Public Const Field37 As Integer = 37
    Public Const Field38 As Integer = 38
    Public Const Field39 As Integer = 39
    Public Const Field40 As Integer = 40
    Public Const Field41 As Integer = 41
    Public Const Field42 As Integer = 42
    Public Const Field43 As Integer = 43
    Public Const Field44 As Integer = 44
    Public Const Field45 As Integer = 45
    Public Const Field46 As Integer = 46
    Public Const Field47 As Integer = 47
    Public Const Field48 As Integer = 48
    Public Const Field49 As Integer = 49
    Public Const FieldLast As Integer = 49

    ''' <summary>
    ''' Each of the twelve strings maps to a month number from 1 to 12. Any code that matches none
    ''' of them returns 0, which FormatPeriod treats as out of range and turns into an empty label.
    ''' </summary>
    Public Function ParseMonthCode(monthCode As String) As Integer
        Dim result As Integer = 0
        Select Case monthCode
            Case StringTable.GetString871
                result = 1
            Case StringTable.GetString872
                result = 2
            Case StringTable.GetString873
                result = 3
            Case StringTable.GetString874
                result = 4
            Case StringTable.GetString875
                result = 5
            Case StringTable.GetString876
                result = 6
            Case StringTable.GetString877
                result = 7
            Case StringTable.GetString878
                result = 8
            Case StringTable.GetString879
                result = 9
            Case StringTable.GetString880
                result = 10
            Case StringTable.GetString881
                result = 11
            Case StringTable.GetString882
                result = 12
        End Select
        Return result
    End Function

    ''' <summary>
    ''' Builds abbreviation, then CachedText1480, then two year digits. A year of -1 or 0 is
    ''' replaced by DataHelpers.currentPeriod. Months 1 to 3 use the following year. With year 2020,
    ''' month 2 yields the February abbreviation, the separator and "21", while month 5 yields "20".
    ''' Mid takes characters 3 and 4 of the year, so four-digit years are assumed. Months outside 1
    ''' to 12, or any failure inside, give an empty string.
    ''' </summary>
    Public Function FormatPeriod(monthNumber As Integer, Optional year As Integer = -1) As String
        Dim period As String = StringTable.EmptyString
        Try
            If monthNumber >= 1 And monthNumber <= 12 Then
                If year = -1 Or year = 0 Then year = DataHelpers.currentPeriod
                Try
                    period = MonthAbbreviation(monthNumber) & StringTable.CachedText1480 & Mid(IIf(monthNumber < 4, year + 1, year), 3, 2)
                Catch
                End Try
            End If
        Catch
        End Try

        Return period
    End Function

    ''' <summary>
    ''' MonthName follows the current culture, and the first three characters are uppercased, so
    ''' month 5 gives "MAY" in an English culture. MonthName is called outside the Try, so an
    ''' invalid month throws to the caller. FormatPeriod checks the range before calling this.
    ''' </summary>
    Public Function MonthAbbreviation(monthNumber As Integer) As String
        Dim name As String = MonthName(monthNumber)
        Try
            name = Mid(name, 1, 3).ToUpper
        Catch
        End Try

        Return name
    End Function

    ''' <summary>
    ''' All four public strings start from the same GetText3650 value. They are fields, not
    ''' constants, so other code can reassign them.
    ''' </summary>
    Public InitialTitle As String = StringTable.GetText3650
    Public EmptyText As String = StringTable.GetText3650
    Public BlankValue As String = StringTable.GetText3650
    Public SeparatorText As String = StringTable.GetText3650

    ''' <summary>
    ''' Both keys are built once at module initialization and do not follow later changes to
    ''' currentPeriod. With currentPeriod 2020, NextYearKey is GetString1071 followed by "2021".
    ''' </summary>
    Public CurrentYearKey As String = StringTable.GetString1070 & DataHelpers.currentPeriod
    Public NextYearKey As String = StringTable.GetString1071 & (DataHelpers.currentPeriod + 1)


End Module
End Namespace
