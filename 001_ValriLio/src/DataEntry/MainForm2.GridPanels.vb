' Switches which of four panels on the form is visible, fills grids from flat ArrayLists whose
' items are read in fixed-size groups, and reads texts from a browser page through a Selenium
' driver. PopulateFilteredRows treats its list as seven-item records and keeps only those matching
' three filter values, which the three combo-box handlers set before each call to it.
' MapNameToCode and FindOptionCodes turn a name into a number by comparing it, without regard to
' case, with strings from StringTable. GetLinePart splits a line on a separator string, which
' NormalizeNewlines also writes into each part it returns.
Imports App.Forms
Imports Localization
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Remote

Namespace DataEntry
Partial Public Class MainForm2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Second record filter: while it differs from StringTable.DefaultText, PopulateFilteredRows
    ''' keeps only records whose item at offset 2 equals it, ignoring case and trimming the item;
    ''' OnKindChanged sets it.
    ''' </summary>
    Dim _secondFilter As String

    ''' <summary>
    ''' Fills the list grid from ContactList item 7, taking each three consecutive items as one row.
    ''' With 7 items the loop runs for i = 0, 3 and 6; at i = 6 reading item 7 throws, so the third
    ''' row holds item 6 with items 4 and 5 left over from the row before.
    ''' </summary>
    Private Sub ShowSummaryGrid(sender As Object, e As EventArgs)
        Try
            GetCaptionLabel().Text = StringTable.CachedString26441()

            Dim rows As ArrayList, firstValue, secondValue, thirdValue As String
            rows = ContactList.Item(7)
            firstValue = StringTable.DefaultText()
            secondValue = StringTable.DefaultText()
            thirdValue = StringTable.DefaultText()
            ' Clearing first makes each call rebuild the grid rather than add to it.
            GetListGrid().Rows.Clear()
            For i As Integer = 0 To rows.Count - 1 Step 3
                Try
                    firstValue = rows.Item(i)
                    secondValue = rows.Item(i + 1)
                    thirdValue = rows.Item(i + 2)
                Catch ex As Exception

                End Try
                ' The row is added even when a read above failed, using whatever values the three
                ' variables still hold.
                GetListGrid().Rows.Add(firstValue, secondValue, thirdValue)
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only the list panel stays visible; RefreshListPanel is called after it is shown, and the
    ''' focus box gets focus last.
    ''' </summary>
    Private Sub ShowDetailPanel(sender As Object, e As EventArgs)
        GetCategoryPanel().Visible = False
        GetLoadedPanel().Visible = False
        GetStatusPanel().Visible = False
        GetListPanel().Visible = True
        GetListPanel().BringToFront()
        RefreshListPanel(sender, e)
        GetFocusBox().Focus()
    End Sub

    ''' <summary>
    ''' Shows the category panel alone and, unlike the other panel switches, refreshes nothing.
    ''' </summary>
    Private Sub ShowHomePanel(sender As Object, e As EventArgs)
        GetListPanel().Visible = False
        GetLoadedPanel().Visible = False
        GetStatusPanel().Visible = False
        GetCategoryPanel().Visible = True
        GetCategoryPanel().BringToFront()
    End Sub

    ''' <summary>
    ''' Fills the loaded grid from ContactList item 3 in groups of three, as ShowSummaryGrid does.
    ''' The panel switch comes after the Try, so the panel is shown even when filling fails, for
    ''' instance when item 3 is not an ArrayList.
    ''' </summary>
    Private Sub ShowReportPanel(sender As Object, e As EventArgs)
        Try
            Dim rows As ArrayList, firstValue, secondValue, thirdValue As String
            rows = ContactList.Item(3)
            firstValue = StringTable.DefaultText()
            secondValue = StringTable.DefaultText()
            thirdValue = StringTable.DefaultText()
            GetLoadedGrid().Rows.Clear()
            For i As Integer = 0 To rows.Count - 1 Step 3
                Try
                    firstValue = rows.Item(i)
                    secondValue = rows.Item(i + 1)
                    thirdValue = rows.Item(i + 2)
                Catch ex As Exception

                End Try
                GetLoadedGrid().Rows.Add(firstValue, secondValue, thirdValue)
            Next
        Catch ex As Exception

        End Try
        GetListPanel().Visible = False
        GetCategoryPanel().Visible = False
        GetStatusPanel().Visible = False
        GetLoadedPanel().Visible = True
        GetLoadedPanel().BringToFront()
    End Sub

    ''' <summary>
    ''' Shows the status panel alone, then calls RefreshStatusPanel.
    ''' </summary>
    Private Sub ShowEditPanel(sender As Object, e As EventArgs)
        GetListPanel().Visible = False
        GetCategoryPanel().Visible = False
        GetLoadedPanel().Visible = False
        GetStatusPanel().Visible = True
        GetStatusPanel().BringToFront()
        RefreshStatusPanel(sender, e)
    End Sub

    ''' <summary>
    ''' Returns a two-item ArrayList: item 0 is an Integer code from 1 to 15 and item 1 is a text.
    ''' Both sides are upper-cased, so a name matching GetOptionName in any case gives code 7. The
    ''' first matching branch wins, and a name matching none gives code 0 with
    ''' StringTable.DefaultText.
    ''' </summary>
    Public Function FindOptionCodes(name As String) As ArrayList
        Dim result As New ArrayList
        Dim code As Integer = 0
        Dim text As String = StringTable.DefaultText()
        ' A Nothing name throws here, and the exception is not caught in this method.
        Dim upperName As String = name.ToUpper
        If upperName = StringTable.GetCachedString26580().ToUpper Then
            code = 1
            text = StringTable.GetCachedString26581()
        ElseIf upperName = StringTable.GetCachedString26582.ToUpper Then
            code = 2
            text = StringTable.GetCachedString26582()
        ElseIf upperName = StringTable.GetCachedString26583.ToUpper Then
            code = 3
            text = StringTable.GetCachedString26583()
        ElseIf upperName = StringTable.GetCachedString26584.ToUpper Then
            code = 4
            text = StringTable.GetCachedString26584()
        ElseIf upperName = StringTable.GetCachedString26585.ToUpper Then
            code = 5
            text = StringTable.GetCachedString26585()
        ElseIf upperName = StringTable.GetCachedString26586.ToUpper Then
            code = 6
            text = StringTable.GetCachedString26586()
        ElseIf upperName = StringTable.GetOptionName.ToUpper Then
            code = 7
            text = StringTable.GetOptionName()
        ElseIf upperName = StringTable.GetCachedString26587.ToUpper Then
            code = 8
            text = StringTable.GetCachedString26587()
        ElseIf upperName = StringTable.GetCachedString26588.ToUpper Then
            code = 9
            text = StringTable.GetCachedString26588()
        ElseIf upperName = StringTable.GetCachedString26589.ToUpper Then
            code = 10
            text = StringTable.GetCachedString26589()
        ElseIf upperName = StringTable.GetCachedString26590.ToUpper Then
            code = 11
            text = StringTable.GetCachedString26590()
        ElseIf upperName = StringTable.GetCachedString26591.ToUpper Then
            code = 12
            text = StringTable.GetCachedString26591()
        ElseIf upperName = StringTable.GetCachedString26592.ToUpper Then
            code = 13
            text = StringTable.GetCachedString26592()
        ElseIf upperName = StringTable.GetCachedString26593.ToUpper Then
            code = 14
            text = StringTable.GetCachedString26593()
        ElseIf upperName = StringTable.GetCachedString26594.ToUpper Then
            code = 15
            text = StringTable.GetCachedString26594()
        End If
        result.Add(code)
        result.Add(text)
        Return result
    End Function


    ''' <summary>
    ''' The information box appears only after a Yes answer; No does nothing.
    ''' </summary>
    Private Sub ConfirmAndShowInfo(sender As Object, e As EventArgs)
        If MsgBox(StringTable.GetCachedString26595(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            MsgBox(StringTable.GetCachedString26596(), MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Returns an ArrayList of the non-blank texts of child elements under one page element. When
    ''' filterText is given, the method first waits for an exact, case-sensitive match with a title
    ''' element, clicking another element after each mismatch. Any exception ends the loop and
    ''' returns whatever was collected.
    ''' </summary>
    Function CollectElementTexts(Optional filterText As String = "") As Object
        Dim result As New ArrayList, titleElement, listElement As IWebElement, attempts As Integer
        Try
            attempts = 0
            Dim matched As Boolean = False
            Do
                ' matched starts False and is reassigned only in this branch, so with no filter
                ' the second test passes by the DefaultText comparison alone.
                If filterText <> StringTable.DefaultText Then
                    titleElement = CType(BrowserSession.Driver, RemoteWebDriver).FindElementByXPath(StringTable.GetCachedString26597)
                    matched = (titleElement.Text = filterText)
                End If
                If matched Or filterText = StringTable.DefaultText Then
                    ' The page list is read only when this ActivityLog.FindValue call gives True.
                    If CBool(ActivityLog.FindValue(StringTable.Text16229, StringTable.GetCachedString26598, StringTable.GetLookupText, StringTable.DefaultText, StringTable.DefaultText, False)) Then
                        listElement = CType(BrowserSession.Driver, RemoteWebDriver).FindElementByXPath(StringTable.GetCachedString26599)
                        Try
                            ' A failure partway through keeps the texts already added.
                            For Each item As IWebElement In listElement.FindElements(By.TagName(StringTable.GetString11604))
                                If item.Text.Trim <> StringTable.DefaultText Then
                                    result.Add(item.Text)
                                End If
                            Next
                        Catch ex As Exception
                        End Try
                        ' An empty read is retried until three attempts have been made. A false
                        ' log check also counts as an attempt.
                        attempts += 1
                        If result.Count = 0 And attempts < 3 Then Continue Do
                    Else
                        attempts += 1
                        If attempts < 3 Then Continue Do
                    End If
                    Exit Do
                Else
                    ' This branch counts no attempt, so a title that never matches loops until a
                    ' driver call throws.
                    CType(BrowserSession.Driver, RemoteWebDriver).FindElementByXPath(StringTable.GetCachedString26600).Click()
                End If
            Loop While 1
        Catch ex As Exception
        End Try
        Return result
    End Function
    ''' <summary>
    ''' Each record is seven items starting at i; items 1, 2 and 3 are tested against _cachedKey,
    ''' _secondFilter and _profileJson. rowIndex counts only added rows: if records 0 and 2 pass, i
    ''' = 0 fills row 0 and i = 14 fills row 1.
    ''' </summary>
    Sub PopulateFilteredRows(ByVal rows As ArrayList)
        Dim rowIndex As Integer = 0
        Try
            GetTrackStatusGrid().Rows.Clear()
            For i As Integer = 0 To rows.Count - 1 Step 7
                Try
                    ' A filter equal to StringTable.DefaultText is no filter, and AndAlso then
                    ' skips reading the item.
                    If _cachedKey <> StringTable.DefaultText() AndAlso Not _cachedKey.ToUpper = rows.Item(i + 1).ToString.ToUpper.Trim Then
                        Continue For
                    End If
                    If _secondFilter <> StringTable.DefaultText() AndAlso Not _secondFilter.ToUpper = rows.Item(i + 2).ToString.ToUpper.Trim Then
                        Continue For
                    End If
                    If _profileJson <> StringTable.DefaultText() AndAlso Not _profileJson.ToUpper = rows.Item(i + 3).ToString.ToUpper.Trim Then
                        Continue For
                    End If

                Catch ex As Exception
                    ' A short record that throws during a filter test is skipped. With no filter
                    ' set, nothing is read here, so a short trailing record instead throws below,
                    ' and the outer Catch ends the fill.
                    Continue For
                End Try
                GetTrackStatusGrid().Rows.Add()

                ' This column gets the numeric code for item 3, while the raw item 3 goes to
                ' another column further down.
                GetTrackStatusGrid().Rows(rowIndex).Cells(StringTable.CachedString26374()).Value = MapNameToCode(rows.Item(i + 3), 0)
                GetTrackStatusGrid().Rows(rowIndex).Cells(StringTable.CachedString26375()).Value = rows.Item(i)
                GetTrackStatusGrid().Rows(rowIndex).Cells(StringTable.CachedString26376()).Value = rows.Item(i + 1)
                GetTrackStatusGrid().Rows(rowIndex).Cells(StringTable.CachedString26377()).Value = rows.Item(i + 2)
                GetTrackStatusGrid().Rows(rowIndex).Cells(StringTable.CachedString26379()).Value = rows.Item(i + 3)
                GetTrackStatusGrid().Rows(rowIndex).Cells(StringTable.CachedString26381()).Value = rows.Item(i + 4)
                GetTrackStatusGrid().Rows(rowIndex).Cells(StringTable.CachedString26382()).Value = rows.Item(i + 5)
                GetTrackStatusGrid().Rows(rowIndex).Cells(StringTable.CachedString26384()).Value = rows.Item(i + 6)
                rowIndex += 1
            Next
        Catch ex As Exception


        End Try

    End Sub

    ''' <summary>
    ''' Only the key code, as an Integer, is passed on.
    ''' </summary>
    Private Sub OnGridKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        DataHelpers.HandleGridKey(sender, CInt(e.KeyCode))
    End Sub

    ''' <summary>
    ''' Index 0 means no filter; any later entry sets the filter to its trimmed text. The whole
    ''' ContactList is then passed as the record list.
    ''' </summary>
    Private Sub OnCategoryChanged(sender As Object, e As EventArgs)
        If GetFirstFilterCombo().SelectedIndex > 0 Then
            _cachedKey = GetFirstFilterCombo().Text.Trim
        Else
            _cachedKey = StringTable.DefaultText()
        End If
        PopulateFilteredRows(ContactList)
    End Sub

    ''' <summary>
    ''' Same pattern as OnCategoryChanged, for the second filter.
    ''' </summary>
    Private Sub OnKindChanged(sender As Object, e As EventArgs)
        If GetSecondFilterCombo().SelectedIndex > 0 Then
            _secondFilter = GetSecondFilterCombo().Text.Trim
        Else
            _secondFilter = StringTable.DefaultText()
        End If
        PopulateFilteredRows(ContactList)
    End Sub

    ''' <summary>
    ''' Same pattern, for the filter on record offset 3.
    ''' </summary>
    Private Sub OnStatusChanged(sender As Object, e As EventArgs)
        If GetThirdFilterCombo().SelectedIndex > 0 Then
            _profileJson = GetThirdFilterCombo().Text.Trim
        Else
            _profileJson = StringTable.DefaultText()
        End If
        PopulateFilteredRows(ContactList)
    End Sub


    ''' <summary>
    ''' Reads each track-status grid row into local values; a row whose reading throws is skipped.
    ''' </summary>
    Private Sub ProcessGridRows(sender As Object, e As EventArgs)
        Try
            Dim returnType, arn As String, dtoFile, status As String
            returnType = StringTable.DefaultText()
            arn = StringTable.DefaultText()
            dtoFile = StringTable.DefaultText()
            status = StringTable.DefaultText()
            Dim year, periodCode As Integer
            year = 0
            periodCode = 0
            For i As Integer = 0 To GetTrackStatusGrid().RowCount - 1
                Try
                    ' Val of the first four characters, so "2023-24" gives 2023.
                    year = Val(Mid$(GetTrackStatusGrid().Item(GetFinYearColumn().Index, i).Value, 1, 4))
                    returnType = GetTrackStatusGrid().Item(GetReturnTypeColumn().Index, i).Value
                    arn = GetTrackStatusGrid().Item(GetArnColumn().Index, i).Value
                    dtoFile = GetTrackStatusGrid().Item(GetDtoFileColumn().Index, i).Value
                    periodCode = MapNameToCode(GetTrackStatusGrid().Item(GetTaxPeriodColumn().Index, i).Value, 0)
                    ' Keeps the text before the first CachedText1480: if that string starts at
                    ' zero-based index 5, Mid$ takes the first 5 characters. When it is absent,
                    ' IndexOf gives -1, Mid$ throws, and the row is skipped.
                    status = Mid$(GetTrackStatusGrid().Item(GetStatusColumn().Index, i).Value, 1, GetTrackStatusGrid().Item(GetStatusColumn().Index, i).Value.ToString.IndexOf(StringTable.CachedText1480))
                Catch ex As Exception

                    Continue For
                End Try
                If year = DataHelpers.RunCounter Then
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Splits text on GetString1155 into trimmed parts and returns the part at partIndex, passed
    ''' through NormalizeNewlines. An index past the end, or a negative one, which throws and is
    ''' caught, returns StringTable.DefaultText.
    ''' </summary>
    Public Function GetLinePart(ByVal text As String, ByVal partIndex As Integer) As String
        Dim parts As New ArrayList, result As String = StringTable.DefaultText()
        Try
            Do
                If text.IndexOf(StringTable.GetString1155) > -1 Then
                    parts.Add(Mid$(text, 1, text.IndexOf(StringTable.GetString1155)).Trim)
                    ' Mid$ is one-based, so starting at IndexOf + 2 begins one character past the
                    ' start of the separator.
                    text = Mid$(text, CType(text.IndexOf(StringTable.GetString1155), Integer) + 2).Trim
                Else
                    parts.Add(text.Trim)
                    Exit Do
                End If
            Loop While 1
            ' With four or more parts, parts 1 and 2 are joined again, so A, B, C, D becomes A, B
            ' and C joined by the separator, then D. This lets a second field that itself contains
            ' the separator stay whole.
            If (parts.Count >= 4) Then
                parts.Item(1) &= StringTable.GetString1155 & parts.Item(2)
                parts.RemoveAt(2)
            End If
            If partIndex < parts.Count Then
                result = NormalizeNewlines(parts.Item(partIndex))
            Else
                If parts.Count <= 2 And partIndex = 0 Then
                    result = NormalizeNewlines(text)
                End If
            End If
        Catch ex As Exception

        End Try
        Return result
    End Function

    ''' <summary>
    ''' Maps a name, ignoring case, to 1–12 by the first matching StringTable string, otherwise
    ''' returning defaultCode. A Nothing name throws at ToUpper.
    ''' </summary>
    Public Function MapNameToCode(name As String, Optional defaultCode As Integer = 0) As Integer
        Dim code As String = defaultCode
        Dim upperName As String = name.ToUpper
        If upperName = StringTable.GetString880.ToUpper Then
            code = 1
        ElseIf upperName = StringTable.GetString881.ToUpper Then
            code = 2
        ElseIf upperName = StringTable.GetString882.ToUpper Then
            code = 3
        ElseIf upperName = StringTable.GetString871.ToUpper Then
            code = 4
        ElseIf upperName = StringTable.GetString872.ToUpper Then
            code = 5
        ElseIf upperName = StringTable.GetString873.ToUpper Then
            code = 6
        ElseIf upperName = StringTable.GetString874.ToUpper Then
            code = 7
        ElseIf upperName = StringTable.GetString875.ToUpper Then
            code = 8
        ElseIf upperName = StringTable.GetString876.ToUpper Then
            code = 9
        ElseIf upperName = StringTable.GetString877.ToUpper Then
            code = 10
        ElseIf upperName = StringTable.GetString878.ToUpper Then
            code = 11
        ElseIf upperName = StringTable.GetString879.ToUpper Then
            code = 12
        End If
        Return code
    End Function

    ''' <summary>
    ''' Replaces every GetString1059 with GetString1155, the same separator GetLinePart splits on.
    ''' </summary>
    Public Function NormalizeNewlines(text As String) As String
        Dim result As String = text
        result = text.Replace(StringTable.GetString1059, StringTable.GetString1155)
        Return result
    End Function

End Class
End Namespace
