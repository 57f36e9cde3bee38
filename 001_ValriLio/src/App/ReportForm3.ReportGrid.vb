' Builds the rows of ReportGrid from database totals and turns the filter combo box choices into
' query fragments. PopulateGrid first derives a period code from PeriodComboBox. It then appends a
' banner row, a header row with 13 data rows, and a second header row with 7 data rows. Each data
' row runs four ExecuteScalar queries and styles its cells according to the results. The filter
' handlers share one pattern: they return early while Panel43 is hidden or _filterText is blank,
' otherwise store a fragment in their field and call SaveReport. OnRefreshRequested sets
' _forceReload before calling RefreshReport(1).
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports mySWTOOL.SharedClass
Imports Newtonsoft.Json
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.PhantomJS
Imports System.Drawing.Text
Imports Microsoft.Office.Interop
Imports VB = Microsoft.VisualBasic
Imports App.Forms
Imports Localization
Namespace App
Partial Public Class ReportForm3
    Inherits Form

#Region " Add-on "
    ''' <summary>
    ''' Rows are only ever appended to ReportGrid and nothing here removes existing ones, so calling
    ''' this twice without clearing the grid in between repeats the whole banner and both sections.
    ''' Every new row is reached through ReportGrid.RowCount - 1, the row just added.
    ''' </summary>
    Sub PopulateGrid()
        Dim itemCount As Integer = 0
        Dim spareText As String = StringTable.DefaultText
        ' value1 to value4 are overwritten by fresh query results for every data row before they
        ' are written or tested, so no value carries over from one row to the next.
        Dim total, subtotal, value1, value2, value4, value3 As Decimal
        total = 0.0
        subtotal = 0.0
        value1 = 0.0
        value2 = 0.0
        value4 = 0.0
        value3 = 0.0
        Dim boldMarker As String = StringTable.DefaultText
        Dim description As String = StringTable.DefaultText
        Dim lastColumn As String = StringTable.DefaultText
        Dim firstColumn As String = StringTable.DefaultText
        Dim thirdColumn As String = StringTable.DefaultText
        Dim periodCode As String = StringTable.DefaultText
        ' The period code goes into every criteria string below. Indexes 13 to 16 map to fixed
        ' codes. Index 17 depends on whether DataHelpers.RunCounter equals 2020. Any other index,
        ' including -1 when nothing is selected, appends _selectedCode to a common prefix; for
        ' example, index 3 yields CachedString9669 & _selectedCode.
        Select Case PeriodComboBox.SelectedIndex
            Case 13
                periodCode = StringTable.CachedString9664
            Case 14
                periodCode = StringTable.GetString10136
            Case 15
                periodCode = StringTable.GetString10137
            Case 16
                periodCode = StringTable.GetString10138
            Case 17
                If DataHelpers.RunCounter = 2020 Then
                    periodCode = StringTable.GetString10139
                Else
                    periodCode = StringTable.GetString10140
                End If
            Case Else
                periodCode = StringTable.CachedString9669 & _selectedCode
        End Select
        ' Any exception while adding this banner row is dropped by the empty Catch, and the method
        ' carries on with both sections regardless.
        Try
            ReportGrid.Rows.Add()
            ReportGrid.Item(StringTable.GetString5057, ReportGrid.RowCount - 1).Value = StringTable.GetString10214
            ReportGrid.Item(StringTable.GetString5057, ReportGrid.RowCount - 1).Style.Font = New Font(StringTable.FontName, 10, FontStyle.Bold)
            ReportGrid.Rows(ReportGrid.RowCount - 1).DefaultCellStyle.BackColor = Color.SandyBrown
            ReportGrid.Rows(ReportGrid.RowCount - 1).DefaultCellStyle.ForeColor = Color.White
        Catch

        End Try
        ' One Try covers the header and all 13 rows of the first section. An exception partway
        ' through leaves the rows added so far, skips the rest of this section, shows a message
        ' box, and then still lets the second section run.
        Try
            ReportGrid.Rows.Add()
            ReportGrid.Item(StringTable.HeaderColumnName, ReportGrid.RowCount - 1).Value = StringTable.GetString10142
            ReportGrid.Item(StringTable.HeaderColumnName, ReportGrid.RowCount - 1).Style.Font = New Font(StringTable.FontName, 10, FontStyle.Bold)
            ReportGrid.Item(StringTable.GetString5057, ReportGrid.RowCount - 1).Value = StringTable.CachedString9820
            ReportGrid.Item(StringTable.GetString5057, ReportGrid.RowCount - 1).Style.Font = New Font(StringTable.FontName, 10, FontStyle.Bold)
            ReportGrid.Rows(ReportGrid.RowCount - 1).DefaultCellStyle.BackColor = Color.PeachPuff
            ReportGrid.Rows(ReportGrid.RowCount - 1).DefaultCellStyle.ForeColor = Color.Black
            Dim criteria As String = StringTable.DefaultText
            Dim suffixCode As String = StringTable.DefaultText
            Dim sectionNo As Integer = 0
            Dim spareNo As Integer = 0
            ' Indexes 0, 5 and 8 are subsection heads: they set firstColumn, thirdColumn,
            ' lastColumn and sectionNo. Every other index sets only boldMarker, description and
            ' suffixCode, so it keeps the reset values of the three column variables.
            For index As Integer = 0 To 12
                ' These resets make each non-head row end up with thirdColumn and lastColumn equal
                ' to StringTable.DefaultText, which is exactly the condition tested further down
                ' for grey shading.
                thirdColumn = StringTable.DefaultText
                lastColumn = StringTable.DefaultText
                firstColumn = StringTable.DefaultText
                criteria = StringTable.DefaultText
                suffixCode = StringTable.DefaultText
                ' Cases 1-4 and 9-12 use the same boldMarker/description pairs but different
                ' suffix codes. The same labels therefore appear under two subsection heads while
                ' querying different criteria.
                Select Case index
                    Case 0
                        boldMarker = StringTable.DefaultText
                        description = StringTable.GetString10144
                        lastColumn = StringTable.GetString10215
                        firstColumn = StringTable.GetString3807
                        thirdColumn = StringTable.CachedText1201
                        suffixCode = StringTable.GetString10147
                        sectionNo = 2
                    Case 1
                        boldMarker = StringTable.GetString10148
                        description = StringTable.GetString4726
                        suffixCode = StringTable.GetString10149
                    Case 2
                        boldMarker = StringTable.GetString10150
                        description = StringTable.GetString10151
                        suffixCode = StringTable.GetString10152
                    Case 3
                        boldMarker = StringTable.GetString10153
                        description = StringTable.GetString10154
                        suffixCode = StringTable.GetString10155
                    Case 4
                        boldMarker = StringTable.GetString10156
                        description = StringTable.GetString10157
                        suffixCode = StringTable.GetString10158
                    Case 5
                        boldMarker = StringTable.DefaultText
                        description = StringTable.GetString10159
                        lastColumn = StringTable.GetString10215
                        firstColumn = StringTable.GetString10161
                        thirdColumn = StringTable.CachedText1201
                        sectionNo = 7
                        suffixCode = StringTable.GetString10163
                    Case 6
                        boldMarker = StringTable.GetString10164
                        description = StringTable.GetString10165
                        suffixCode = StringTable.GetString10166
                    Case 7
                        boldMarker = StringTable.GetString10167
                        description = StringTable.GetString10168
                        suffixCode = StringTable.GetString10169
                    Case 8
                        boldMarker = StringTable.DefaultText
                        description = StringTable.GetString10170
                        lastColumn = StringTable.GetString10216
                        firstColumn = StringTable.GetString10172
                        thirdColumn = StringTable.GetString10217
                        suffixCode = StringTable.GetString10174
                        sectionNo = 10
                    Case 9
                        boldMarker = StringTable.GetString10148
                        description = StringTable.GetString4726
                        suffixCode = StringTable.GetString10175
                    Case 10
                        boldMarker = StringTable.GetString10150
                        description = StringTable.GetString10151
                        suffixCode = StringTable.GetString10176
                    Case 11
                        boldMarker = StringTable.GetString10153
                        description = StringTable.GetString10154
                        suffixCode = StringTable.GetString10177
                    Case 12
                        boldMarker = StringTable.GetString10156
                        description = StringTable.GetString10157
                        suffixCode = StringTable.GetString10178
                End Select
                ' The criteria string is a section prefix, then the period code, then the row's
                ' suffix code. The second section builds it the same way with a different prefix.
                criteria = StringTable.GetString10218 & periodCode & suffixCode
                ' Each of the four queries is a per-column prefix, then _fileSuffix, then
                ' criteria, run on ConnectionHolder2's connection string. Val reads the leading
                ' numeric part of the result's text and gives 0 when there is none. Math.Round
                ' then keeps two decimals, so a result of "1234.567" becomes 1234.57 and "45abc"
                ' becomes 45.
                value1 = Math.Round(Val(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10195 & _fileSuffix & criteria, True)), 2)
                value2 = Math.Round(Val(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10196 & _fileSuffix & criteria, True)), 2)
                value3 = Math.Round(Val(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10197 & _fileSuffix & criteria, True)), 2)
                value4 = Math.Round(Val(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10198 & _fileSuffix & criteria, True)), 2)
                ' The eight values are placed by position, so the grid's columns must be in this
                ' order. The styling lines that follow address the same cells by column name
                ' instead.
                ReportGrid.Rows.Add(firstColumn, description, thirdColumn, value1, value2, value3, value4, lastColumn)
                ' Only head rows leave boldMarker equal to StringTable.DefaultText, so only they
                ' get a bold GetString5057 cell at this point.
                If boldMarker = StringTable.DefaultText Then
                    ReportGrid.Item(StringTable.GetString5057, ReportGrid.RowCount - 1).Style.Font = New Font(StringTable.FontName, 10, FontStyle.Bold)
                End If
                ' The GetString9244 column is set bold on every data row, whether or not the row
                ' is a head.
                ReportGrid.Item(StringTable.GetString9244, ReportGrid.RowCount - 1).Style.Font = New Font(StringTable.FontName, 10, FontStyle.Bold)
                Dim style As FontStyle = FontStyle.Regular
                ' A value column is bold only when its rounded value is non-zero: a value of 0
                ' stays Regular and 3.5 becomes Bold. IIf evaluates both branches and returns an
                ' Object, which is converted back to FontStyle on assignment.
                style = IIf(value1 <> 0, FontStyle.Bold, FontStyle.Regular)
                ReportGrid.Item(StringTable.Value1ColumnName, ReportGrid.RowCount - 1).Style.Font = New Font(StringTable.FontName, 10, style)
                style = IIf(value2 <> 0, FontStyle.Bold, FontStyle.Regular)
                ReportGrid.Item(StringTable.Value2ColumnName, ReportGrid.RowCount - 1).Style.Font = New Font(StringTable.FontName, 10, style)
                style = IIf(value3 <> 0, FontStyle.Bold, FontStyle.Regular)
                ReportGrid.Item(StringTable.Value3ColumnName, ReportGrid.RowCount - 1).Style.Font = New Font(StringTable.FontName, 10, style)
                style = IIf(value4 <> 0, FontStyle.Bold, FontStyle.Regular)
                ' The fourth value's font is applied to the column named by
                ' StringTable.GetStringSlot2476.
                ReportGrid.Item(StringTable.GetStringSlot2476, ReportGrid.RowCount - 1).Style.Font = New Font(StringTable.FontName, 10, style)
                ReportGrid.Item(StringTable.GetString10134, ReportGrid.RowCount - 1).Style.Font = New Font(StringTable.FontName, 10, FontStyle.Regular)
                ' This matches the non-head rows. It shades two of their cells Gainsboro and sets
                ' the GetString5057 cell back to Regular, overriding any bold set above. The test
                ' uses And rather than AndAlso, so both comparisons are always evaluated.
                If thirdColumn = StringTable.DefaultText And lastColumn = StringTable.DefaultText Then
                    ReportGrid.Item(StringTable.GetString9244, ReportGrid.RowCount - 1).Style.BackColor = Color.Gainsboro
                    ReportGrid.Item(StringTable.GetString10134, ReportGrid.RowCount - 1).Style.BackColor = Color.Gainsboro
                    ReportGrid.Item(StringTable.GetString5057, ReportGrid.RowCount - 1).Style.Font = New Font(StringTable.FontName, 10, FontStyle.Regular)
                End If
                ' Only this first section adjusts heights: the index 0 head becomes 35 high and
                ' the index 8 head 40, while the index 5 head keeps the default height.
                If firstColumn = StringTable.GetString3807 Then
                    ReportGrid.Rows(ReportGrid.RowCount - 1).Height = 35
                ElseIf firstColumn = StringTable.GetString10172 Then
                    ReportGrid.Rows(ReportGrid.RowCount - 1).Height = 40
                End If
            Next
        Catch ex As Exception
            ' The message is read from the VB Err object rather than from ex, showing its
            ' Description with its Source as the title.
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try

        ' The second section follows the same per-row steps as the first, but only index 0 is a
        ' head row and no row heights are changed.
        Try
            ReportGrid.Rows.Add()
            ReportGrid.Item(StringTable.HeaderColumnName, ReportGrid.RowCount - 1).Value = StringTable.GetString10199
            ReportGrid.Item(StringTable.HeaderColumnName, ReportGrid.RowCount - 1).Style.Font = New Font(StringTable.FontName, 10, FontStyle.Bold)
            ReportGrid.Item(StringTable.GetString5057, ReportGrid.RowCount - 1).Value = StringTable.GetString10219
            ReportGrid.Item(StringTable.GetString5057, ReportGrid.RowCount - 1).Style.Font = New Font(StringTable.FontName, 10, FontStyle.Bold)
            ReportGrid.Rows(ReportGrid.RowCount - 1).DefaultCellStyle.BackColor = Color.PeachPuff
            ReportGrid.Rows(ReportGrid.RowCount - 1).DefaultCellStyle.ForeColor = Color.Black

            ' In this section the per-row variables are declared inside the loop, so they start
            ' fresh on every pass in addition to being reset below.
            For index As Integer = 0 To 6
                Dim criteria As String = StringTable.DefaultText
                Dim suffixCode As String = StringTable.DefaultText
                Dim sectionNo As Integer = 0
                Dim spareNo As Integer = 0
                thirdColumn = StringTable.DefaultText
                lastColumn = StringTable.DefaultText
                firstColumn = StringTable.DefaultText
                criteria = StringTable.DefaultText
                suffixCode = StringTable.DefaultText
                Select Case index
                    Case 0
                        boldMarker = StringTable.DefaultText
                        description = StringTable.DecodedText3283
                        lastColumn = StringTable.GetString10220
                        firstColumn = StringTable.GetString3807
                        thirdColumn = StringTable.GetString10202
                        suffixCode = StringTable.GetString10147
                        sectionNo = 16
                    Case 1
                        boldMarker = StringTable.GetString10203
                        description = StringTable.GetString10204
                        suffixCode = StringTable.GetString10149
                    Case 2
                        boldMarker = StringTable.GetString10205
                        description = StringTable.GetString10206
                        suffixCode = StringTable.GetString10152
                    Case 3
                        boldMarker = StringTable.GetString10203
                        description = StringTable.GetString10207
                        suffixCode = StringTable.GetString10155
                    Case 4
                        boldMarker = StringTable.GetString10205
                        description = StringTable.GetString10208
                        suffixCode = StringTable.GetString10158
                    Case 5
                        boldMarker = StringTable.GetString10164
                        description = StringTable.GetString10209
                        suffixCode = StringTable.GetString10210
                    Case 6
                        boldMarker = StringTable.GetString10167
                        description = StringTable.GetString10211
                        suffixCode = StringTable.GetString10212
                End Select
                ' This section uses the prefix GetString10221 instead of GetString10218. Indexes
                ' 0-4 reuse the first section's suffix codes, so those rows differ from the first
                ' section's only by this prefix; indexes 5 and 6 use their own suffix codes.
                criteria = StringTable.GetString10221 & periodCode & suffixCode
                ' These are the same four per-column query prefixes as in the first section, so
                ' matching columns in both sections come from the same kind of query.
                value1 = Math.Round(Val(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10195 & _fileSuffix & criteria, True)), 2)
                value2 = Math.Round(Val(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10196 & _fileSuffix & criteria, True)), 2)
                value3 = Math.Round(Val(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10197 & _fileSuffix & criteria, True)), 2)
                value4 = Math.Round(Val(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10198 & _fileSuffix & criteria, True)), 2)
                ReportGrid.Rows.Add(firstColumn, description, thirdColumn, value1, value2, value3, value4, lastColumn)
                If boldMarker = StringTable.DefaultText Then
                    ReportGrid.Item(StringTable.GetString5057, ReportGrid.RowCount - 1).Style.Font = New Font(StringTable.FontName, 10, FontStyle.Bold)
                End If
                ReportGrid.Item(StringTable.GetString9244, ReportGrid.RowCount - 1).Style.Font = New Font(StringTable.FontName, 10, FontStyle.Bold)
                Dim style As FontStyle = FontStyle.Regular
                style = IIf(value1 <> 0, FontStyle.Bold, FontStyle.Regular)
                ReportGrid.Item(StringTable.Value1ColumnName, ReportGrid.RowCount - 1).Style.Font = New Font(StringTable.FontName, 10, style)
                style = IIf(value2 <> 0, FontStyle.Bold, FontStyle.Regular)
                ReportGrid.Item(StringTable.Value2ColumnName, ReportGrid.RowCount - 1).Style.Font = New Font(StringTable.FontName, 10, style)
                style = IIf(value3 <> 0, FontStyle.Bold, FontStyle.Regular)
                ReportGrid.Item(StringTable.Value3ColumnName, ReportGrid.RowCount - 1).Style.Font = New Font(StringTable.FontName, 10, style)
                style = IIf(value4 <> 0, FontStyle.Bold, FontStyle.Regular)
                ReportGrid.Item(StringTable.GetStringSlot2476, ReportGrid.RowCount - 1).Style.Font = New Font(StringTable.FontName, 10, style)
                ReportGrid.Item(StringTable.GetString10134, ReportGrid.RowCount - 1).Style.Font = New Font(StringTable.FontName, 10, FontStyle.Regular)
                If thirdColumn = StringTable.DefaultText And lastColumn = StringTable.DefaultText Then
                    ReportGrid.Item(StringTable.GetString9244, ReportGrid.RowCount - 1).Style.BackColor = Color.Gainsboro
                    ReportGrid.Item(StringTable.GetString10134, ReportGrid.RowCount - 1).Style.BackColor = Color.Gainsboro
                    ReportGrid.Item(StringTable.GetString5057, ReportGrid.RowCount - 1).Style.Font = New Font(StringTable.FontName, 10, FontStyle.Regular)
                End If

            Next
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try


    End Sub

    ''' <summary>
    ''' The date fragment is the combo box text wrapped between CachedString5610 and GetString1059.
    ''' Any exception is dropped by the empty Catch, and in that case SaveReport is not called.
    ''' </summary>
    Private Sub OnGroupChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' While Panel43 is hidden, the combo box text is reset to DefaultFilterText and the
            ' method returns early, so _dateFilter keeps its previous value and no save happens.
            If Panel43.Visible = False Then
                DateFilterComboBox.Text = StringTable.DefaultFilterText
                Exit Sub
            End If
            ' A _filterText that is blank after Trim ends the handler without changing the filter
            ' field or saving.
            If _filterText.Trim() = StringTable.DefaultText Then
                Exit Sub
            End If
            ' SelectedIndex 0 (the first item) and -1 (no selection) both clear the fragment; only
            ' a later item produces one.
            If DateFilterComboBox.SelectedIndex > 0 Then
                _dateFilter = StringTable.CachedString5610 & DateFilterComboBox.Text & StringTable.GetString1059
            Else
                _dateFilter = StringTable.DefaultText
            End If

            ' SaveReport runs after each accepted change, with the field already updated.
            SaveReport()
        Catch

        End Try

    End Sub
    ''' <summary>
    ''' The category handler follows the same pattern as the date handler above, storing its result
    ''' in _categoryFilter.
    ''' </summary>
    Private Sub OnCategoryChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Panel43.Visible = False Then
                CategoryFilterComboBox.Text = StringTable.DefaultFilterText
                Exit Sub
            End If
            If _filterText.Trim() = StringTable.DefaultText Then
                Exit Sub
            End If
            If CategoryFilterComboBox.SelectedIndex > 0 Then
                ' The value starts two characters after the position where CachedText1480 is
                ' found; a match at position 4 makes the fragment start at position 6. If no match
                ' is found, IndexOf returns -1 and the substring starts at position 1. A start
                ' past the end throws, and the empty Catch absorbs it, leaving the field unchanged
                ' and skipping the save.
                _categoryFilter = StringTable.GetString10222 & CategoryFilterComboBox.Text.Substring(CategoryFilterComboBox.Text.IndexOf(StringTable.CachedText1480) + 2) & StringTable.GetString1059
            Else
                _categoryFilter = StringTable.DefaultText
            End If

            SaveReport()
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' The third filter term follows the same pattern as the handlers above, storing its result in
    ''' _filterTerm3.
    ''' </summary>
    Private Sub OnStatusChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Panel43.Visible = False Then
                Term3FilterComboBox.Text = StringTable.DefaultFilterText
                Exit Sub
            End If
            If _filterText.Trim() = StringTable.DefaultText Then
                Exit Sub
            End If
            If Term3FilterComboBox.SelectedIndex > 0 Then
                ' The fragment is a fixed prefix followed by a digit: item 1 gives 1, and item 2
                ' or any later item gives 0.
                _filterTerm3 = StringTable.FilterTerm3Prefix & IIf(Term3FilterComboBox.SelectedIndex = 1, 1, 0)
            Else
                _filterTerm3 = StringTable.DefaultText
            End If

            SaveReport()
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' The type handler follows the same pattern as the handlers above, storing its result in
    ''' _typeFilter.
    ''' </summary>
    Private Sub OnTypeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Panel43.Visible = False Then
                TypeFilterComboBox.Text = StringTable.DefaultFilterText
                Exit Sub
            End If
            If _filterText.Trim() = StringTable.DefaultText Then
                Exit Sub
            End If
            If TypeFilterComboBox.SelectedIndex > 0 Then
                ' Nested IIf calls map item 1 to GetString3807, item 2 to CachedString700, and
                ' item 3 or later to LazyString2010, then wrap the choice in GetString10223 and
                ' GetString1059. GetString3807 is also the string PopulateGrid writes into
                ' head-row first columns.
                _typeFilter = StringTable.GetString10223 & IIf(TypeFilterComboBox.SelectedIndex = 1, StringTable.GetString3807, IIf(TypeFilterComboBox.SelectedIndex = 2, StringTable.CachedString700, StringTable.LazyString2010)) & StringTable.GetString1059
            Else
                _typeFilter = StringTable.DefaultText
            End If

            SaveReport()
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' The amount handler follows the same pattern as the handlers above, storing its result in
    ''' _amountFilter.
    ''' </summary>
    Private Sub OnAmountChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Panel43.Visible = False Then
                AmountFilterComboBox.Text = StringTable.DefaultFilterText
                Exit Sub
            End If
            If _filterText.Trim() = StringTable.DefaultText Then
                Exit Sub
            End If
            If AmountFilterComboBox.SelectedIndex > 0 Then
                ' The combo box text is read with Val and rounded to two places, so "250.5" gives
                ' 250.5 and text with no leading number gives 0. Unlike the text filters, nothing
                ' is appended after the number.
                _amountFilter = StringTable.GetString10224 & Math.Round(Val(AmountFilterComboBox.Text), 2)
            Else
                _amountFilter = StringTable.DefaultText
            End If

            SaveReport()
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' The region handler follows the same pattern as the handlers above, storing the raw combo box
    ''' text between RegionFilterPrefix and GetString1059 in _regionFilter.
    ''' </summary>
    Private Sub OnRegionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Panel43.Visible = False Then
                RegionFilterComboBox.Text = StringTable.DefaultFilterText
                Exit Sub
            End If
            If _filterText.Trim() = StringTable.DefaultText Then
                Exit Sub
            End If
            If RegionFilterComboBox.SelectedIndex > 0 Then
                _regionFilter = StringTable.RegionFilterPrefix & RegionFilterComboBox.Text & StringTable.GetString1059
            Else
                _regionFilter = StringTable.DefaultText
            End If

            SaveReport()
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Despite its name, this handler reads CompanyFilterComboBox and writes _companyName, using
    ''' the same guards as the other filters.
    ''' </summary>
    Private Sub OnPeriodChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Panel43.Visible = False Then
                CompanyFilterComboBox.Text = StringTable.DefaultFilterText
                Exit Sub
            End If
            If _filterText.Trim() = StringTable.DefaultText Then
                Exit Sub
            End If
            If CompanyFilterComboBox.SelectedIndex > 0 Then
                ' Item 1 appends 1 and any later item appends 0 to GetString10225;
                ' StringTable.DefaultText is then appended after the digit.
                _companyName = StringTable.GetString10225 & IIf(CompanyFilterComboBox.SelectedIndex = 1, 1, 0) & StringTable.DefaultText
            Else
                _companyName = StringTable.DefaultText
            End If

            SaveReport()
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' _forceReload is set before RefreshReport(1) is called, so the flag is already in place while
    ''' that call runs.
    ''' </summary>
    Private Sub OnRefreshRequested(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _forceReload = True
        RefreshReport(1)
    End Sub
#End Region
End Class
End Namespace
