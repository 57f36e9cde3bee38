' Turns month-control events into a code string and a period label, and passes control from this
' report to other forms. Each open routine hides this form first, sets state on a shared
' SectionForm, LookupForm or DetailsForm, and calls Show. Only after Show does it set the target's
' combo selections, copying this form's cboPeriod index or one derived from _selectedCode. In the
' lookup and details paths, _selectedCode picks the period the same way: 17 and 20 give index 0,
' 13 to 16 give tax-period indexes 1 to 4, and any other code copies cboPeriod. The two filter
' handlers each rebuild one clause field from their combo text and then call SaveReport.
Imports App.Forms
Imports App.Forms2.MainForm
Imports Localization

Namespace App
Partial Public Class ReportForm3
    Inherits Form

    ''' <summary>
    ''' Reads the sender property named by StringTable.GetPropertyNameText through late binding and
    ''' matches it against the Name of the twelve month controls. A sender that matches none leaves
    ''' monthNo at 0, codeText at its base value and periodLabel at the initial text. Months 1 to 9
    ''' read _categoryTexts indices 4 to 12, and months 10 to 12 read indices 1 to 3.
    ''' </summary>
    Private Sub BuildSelectionText(ByVal sender As Object, ByVal e As EventArgs)
        Dim monthNo As Integer = 0
        ' The base code is built from CodePrefix, a table string, the unit number passed through
        ' AddZero with width 5 and fill character "0"c, another table string, UnitSuffix and a
        ' closing table string. Each month case places this whole value before every category part
        ' it adds.
        Dim codeText As String = DataHelpers.CodePrefix + StringTable.GetString10373() + DataHelpers.AddZero(CStr(DataHelpers.UnitNumber), 5, "0"c) + StringTable.CachedText1435() + DataHelpers.UnitSuffix + StringTable.GetString1043()
        Dim periodLabel As String = StringTable.GetInitialText()

        Select Case CallByName(sender, StringTable.GetPropertyNameText(), CallType.Get)
            Case ctlMonth1.Name
                monthNo = 1

                ' The text is split only when the separator string occurs past position 0. Text
                ' without the separator, or with it only at the very start, is appended to
                ' codeText as one piece. The split is done on carriage returns, and the separator
                ' is then put back between the rebuilt pieces.
                If _categoryTexts(4).IndexOf(StringTable.CachedText1528()) > 0 Then
                    Dim parts As String() = _categoryTexts(4).Split(ControlChars.Cr)
                    Dim joined As String = StringTable.GetInitialText()
                    For i As Integer = 0 To parts.Length - 1
                        ' Example: for parts P0, P1 and P2, joined becomes the initial text, then
                        ' codeText & P0, then separator & codeText & P1, then separator & codeText
                        ' & P2. Each part carries its own copy of the base code, and only parts
                        ' after the first get a separator.
                        joined += IIf(i > 0, StringTable.CachedText1528(), StringTable.GetInitialText()) & codeText & parts(i)
                    Next
                    codeText = joined
                Else
                    codeText += _categoryTexts(4)
                End If

                periodLabel = StringTable.GetString871()
            Case ctlMonth2.Name
                monthNo = 2

                If _categoryTexts(5).IndexOf(StringTable.CachedText1528()) > 0 Then
                    Dim joined As String = StringTable.GetInitialText()
                    Dim parts As String() = _categoryTexts(5).Split(ControlChars.Cr)
                    For i As Integer = 0 To parts.Length - 1
                        joined += IIf(i > 0, StringTable.CachedText1528(), StringTable.GetInitialText()) & codeText & parts(i)
                    Next
                    codeText = joined
                Else
                    codeText += _categoryTexts(5)
                End If

                periodLabel = StringTable.GetString872()
            Case ctlMonth3.Name
                monthNo = 3

                If _categoryTexts(6).IndexOf(StringTable.CachedText1528()) > 0 Then
                    Dim joined As String = StringTable.GetInitialText()
                    Dim parts As String() = _categoryTexts(6).Split(ControlChars.Cr)
                    For i As Integer = 0 To parts.Length - 1
                        joined += IIf(i > 0, StringTable.CachedText1528(), StringTable.GetInitialText()) & codeText & parts(i)
                    Next
                    codeText = joined
                Else
                    codeText += _categoryTexts(6)
                End If

                periodLabel = StringTable.GetString873()
            Case ctlMonth4.Name
                monthNo = 4

                If _categoryTexts(7).IndexOf(StringTable.CachedText1528()) > 0 Then
                    Dim joined As String = StringTable.GetInitialText()
                    Dim parts As String() = _categoryTexts(7).Split(ControlChars.Cr)
                    For i As Integer = 0 To parts.Length - 1
                        joined += IIf(i > 0, StringTable.CachedText1528(), StringTable.GetInitialText()) & codeText & parts(i)
                    Next
                    codeText = joined
                Else
                    codeText += _categoryTexts(7)
                End If

                periodLabel = StringTable.GetString874()
            Case ctlMonth5.Name
                monthNo = 5

                If _categoryTexts(8).IndexOf(StringTable.CachedText1528()) > 0 Then
                    Dim joined As String = StringTable.GetInitialText()
                    Dim parts As String() = _categoryTexts(8).Split(ControlChars.Cr)
                    For i As Integer = 0 To parts.Length - 1
                        joined += IIf(i > 0, StringTable.CachedText1528(), StringTable.GetInitialText()) & codeText & parts(i)
                    Next
                    codeText = joined
                Else
                    codeText += _categoryTexts(8)
                End If

                periodLabel = StringTable.GetString875()
            Case ctlMonth6.Name
                monthNo = 6

                If _categoryTexts(9).IndexOf(StringTable.CachedText1528()) > 0 Then
                    Dim joined As String = StringTable.GetInitialText()
                    Dim parts As String() = _categoryTexts(9).Split(ControlChars.Cr)
                    For i As Integer = 0 To parts.Length - 1
                        joined += IIf(i > 0, StringTable.CachedText1528(), StringTable.GetInitialText()) & codeText & parts(i)
                    Next
                    codeText = joined
                Else
                    codeText += _categoryTexts(9)
                End If

                periodLabel = StringTable.GetString876()
            Case ctlMonth7.Name
                monthNo = 7

                If _categoryTexts(10).IndexOf(StringTable.CachedText1528()) > 0 Then
                    Dim joined As String = StringTable.GetInitialText()
                    Dim parts As String() = _categoryTexts(10).Split(ControlChars.Cr)
                    For i As Integer = 0 To parts.Length - 1
                        joined += IIf(i > 0, StringTable.CachedText1528(), StringTable.GetInitialText()) & codeText & parts(i)
                    Next
                    codeText = joined
                Else
                    codeText += _categoryTexts(10)
                End If

                periodLabel = StringTable.GetString877()
            Case ctlMonth8.Name
                monthNo = 8

                If _categoryTexts(11).IndexOf(StringTable.CachedText1528()) > 0 Then
                    Dim joined As String = StringTable.GetInitialText()
                    Dim parts As String() = _categoryTexts(11).Split(ControlChars.Cr)
                    For i As Integer = 0 To parts.Length - 1
                        joined += IIf(i > 0, StringTable.CachedText1528(), StringTable.GetInitialText()) & codeText & parts(i)
                    Next
                    codeText = joined
                Else
                    codeText += _categoryTexts(11)
                End If

                periodLabel = StringTable.GetString878()
            Case ctlMonth9.Name
                monthNo = 9

                If _categoryTexts(12).IndexOf(StringTable.CachedText1528()) > 0 Then
                    Dim joined As String = StringTable.GetInitialText()
                    Dim parts As String() = _categoryTexts(12).Split(ControlChars.Cr)
                    For i As Integer = 0 To parts.Length - 1
                        joined += IIf(i > 0, StringTable.CachedText1528(), StringTable.GetInitialText()) & codeText & parts(i)
                    Next
                    codeText = joined
                Else
                    codeText += _categoryTexts(12)
                End If

                periodLabel = StringTable.GetString879()
            Case ctlMonth10.Name
                monthNo = 10

                ' From month 10 on, the index wraps to the start of _categoryTexts, so months 10,
                ' 11 and 12 read indices 1, 2 and 3.
                If _categoryTexts(1).IndexOf(StringTable.CachedText1528()) > 0 Then
                    Dim joined As String = StringTable.GetInitialText()
                    Dim parts As String() = _categoryTexts(1).Split(ControlChars.Cr)
                    For i As Integer = 0 To parts.Length - 1
                        joined += IIf(i > 0, StringTable.CachedText1528(), StringTable.GetInitialText()) & codeText & parts(i)
                    Next
                    codeText = joined
                Else
                    codeText += _categoryTexts(1)
                End If

                periodLabel = StringTable.GetString880()
            Case ctlMonth11.Name
                monthNo = 11

                If _categoryTexts(2).IndexOf(StringTable.CachedText1528()) > 0 Then
                    Dim joined As String = StringTable.GetInitialText()
                    Dim parts As String() = _categoryTexts(2).Split(ControlChars.Cr)
                    For i As Integer = 0 To parts.Length - 1
                        joined += IIf(i > 0, StringTable.CachedText1528(), StringTable.GetInitialText()) & codeText & parts(i)
                    Next
                    codeText = joined
                Else
                    codeText += _categoryTexts(2)
                End If

                periodLabel = StringTable.GetString881()
            Case ctlMonth12.Name
                monthNo = 12

                If _categoryTexts(3).IndexOf(StringTable.CachedText1528()) > 0 Then
                    Dim joined As String = StringTable.GetInitialText()
                    Dim parts As String() = _categoryTexts(3).Split(ControlChars.Cr)
                    For i As Integer = 0 To parts.Length - 1
                        joined += IIf(i > 0, StringTable.CachedText1528(), StringTable.GetInitialText()) & codeText & parts(i)
                    Next
                    codeText = joined
                Else
                    codeText += _categoryTexts(3)
                End If

                periodLabel = StringTable.GetString882()
        End Select


    End Sub

    ''' <summary>
    ''' Hides the report and sets up the shared SectionForm as a non-embedded view of sectionNo that
    ''' was opened from the report. It then shows the form and selects tabNo, which defaults to 1.
    ''' </summary>
    Private Sub OpenSection(ByVal sectionNo As Integer, Optional ByVal tabNo As Integer = 1, Optional ByVal reserved As Boolean = False)
        Me.Visible = False
        SectionForm.IsEmbedded = False
        SectionForm.SectionId = sectionNo
        SectionForm.OpenedFromReport = True
        SectionForm.Show()
        ' The tab and period selections are made after Show. tabNo must be a valid index of
        ' cboTab, because an index past its items throws ArgumentOutOfRangeException.
        SectionForm.cboTab.SelectedIndex = tabNo
        ' The report's period index is copied only when the section's period combo has more items
        ' than that index. For example, index 5 against 4 items falls back to 0. A report index of
        ' -1 also passes this test and clears the section's selection.
        If cboPeriod.SelectedIndex < SectionForm.cboSectionPeriod.Items.Count Then
            SectionForm.cboSectionPeriod.SelectedIndex = cboPeriod.SelectedIndex
        Else
            SectionForm.cboSectionPeriod.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Shows the shared LookupForm in OpenMode 1, unlocked and not editing, with ActiveType reset
    ''' to its DefaultType converted by CInt. It then sets the period options from _selectedCode.
    ''' </summary>
    Private Sub OpenLookupPanel(ByVal sender As Object, ByVal e As EventArgs)
        Me.Visible = False
        LookupForm.OpenMode = 1
        LookupForm.ActiveType = CInt(LookupForm.DefaultType)
        LookupForm.IsEditing = False
        LookupForm.IsLocked = False
        LookupForm.Show()

        ' Codes 20 and 17 both force the standard option and period index 0 before the range test
        ' below is reached. They leave IsTaxPeriod untouched, so it keeps whatever value the
        ' lookup form already held.
        If _selectedCode = 20 Then
            LookupForm.optStandard.Checked = True
            LookupForm.cboPeriodSelect.SelectedIndex = 0
        ElseIf _selectedCode = 17 Then
            LookupForm.optStandard.Checked = True
            LookupForm.cboPeriodSelect.SelectedIndex = 0
        Else
            Dim periodIndex As Integer = 0
            ' Maps codes 13 to 16 onto period indexes 1 to 4, which is the code minus 12. Any
            ' other code leaves 0, and the test that follows sends those codes to the cboPeriod
            ' branch, so that 0 is not applied.
            Select Case _selectedCode
                Case 13
                    periodIndex = 1
                Case 14
                    periodIndex = 2
                Case 15
                    periodIndex = 3
                Case 16
                    periodIndex = 4
            End Select

            ' Codes 13 to 16 set IsTaxPeriod and the tax-period option. Every other code clears
            ' IsTaxPeriod and copies this report's cboPeriod index. For example, code 14 selects
            ' tax-period index 2, while code 5 selects the report's own period index.
            If _selectedCode >= 13 And _selectedCode <= 16 Then
                LookupForm.IsTaxPeriod = True
                LookupForm.optTaxPeriod.Checked = True
                LookupForm.cboPeriodSelect.SelectedIndex = periodIndex
            Else
                LookupForm.IsTaxPeriod = False
                LookupForm.optStandard.Checked = True
                LookupForm.cboPeriodSelect.SelectedIndex = cboPeriod.SelectedIndex
            End If
        End If
        ' The title always comes from StringTable.GetCaptionText and is set after the period
        ' selection, whichever branch ran.
        LookupForm.lblTitle.Text = StringTable.GetCaptionText()
    End Sub

    ''' <summary>
    ''' Uses the same period rules as the lookup path, but on DetailsForm with CopyMode 1. Here
    ''' IsTaxPeriod is decided before Show from the 13 to 16 range alone, so codes 17 and 20 clear
    ''' it.
    ''' </summary>
    Private Sub OpenDetailsWithCopy(ByVal sender As Object, ByVal e As EventArgs)
        Me.Visible = False
        DetailsForm.OpenMode = 1
        DetailsForm.ActiveType = DetailsForm.DefaultType
        DetailsForm.IsLocked = False
        DetailsForm.CopyMode = 1
        If _selectedCode >= 13 And _selectedCode <= 16 Then
            DetailsForm.IsTaxPeriod = True
        Else
            DetailsForm.IsTaxPeriod = False
        End If
        DetailsForm.Show()
        ' Code 20 or 17 selects period 0, codes 13 to 16 select 1 to 4, and any other code copies
        ' cboPeriod's index, e.g. code 16 selects 4.
        If _selectedCode = 20 Then
            DetailsForm.cboPeriodSelect.SelectedIndex = 0
        ElseIf _selectedCode = 17 Then
            DetailsForm.cboPeriodSelect.SelectedIndex = 0

        Else
            Dim periodIndex As Integer = 0
            Select Case _selectedCode
                Case 13
                    periodIndex = 1
                Case 14
                    periodIndex = 2
                Case 15
                    periodIndex = 3
                Case 16
                    periodIndex = 4
            End Select

            If _selectedCode >= 13 And _selectedCode <= 16 Then
                DetailsForm.cboPeriodSelect.SelectedIndex = periodIndex
            Else
                DetailsForm.cboPeriodSelect.SelectedIndex = cboPeriod.SelectedIndex
            End If
        End If
        ' The view combo is set to index 2 last, after the period selection, whichever branch ran.
        DetailsForm.cboView.SelectedIndex = 2

    End Sub

    ''' <summary>
    ''' Opens DetailsForm the same way as OpenDetailsWithCopy, except that CopyMode is set to 0
    ''' before Show.
    ''' </summary>
    Private Sub OpenDetailsNew(ByVal sender As Object, ByVal e As EventArgs)
        Me.Visible = False
        DetailsForm.OpenMode = 1
        DetailsForm.ActiveType = DetailsForm.DefaultType
        DetailsForm.IsLocked = False
        DetailsForm.CopyMode = 0
        If _selectedCode >= 13 And _selectedCode <= 16 Then
            DetailsForm.IsTaxPeriod = True
        Else
            DetailsForm.IsTaxPeriod = False
        End If
        DetailsForm.Show()
        If _selectedCode = 20 Then
            DetailsForm.cboPeriodSelect.SelectedIndex = 0
        ElseIf _selectedCode = 17 Then
            DetailsForm.cboPeriodSelect.SelectedIndex = 0
        Else
            Dim periodIndex As Integer = 0
            Select Case _selectedCode
                Case 13
                    periodIndex = 1
                Case 14
                    periodIndex = 2
                Case 15
                    periodIndex = 3
                Case 16
                    periodIndex = 4
            End Select

            If _selectedCode >= 13 And _selectedCode <= 16 Then
                DetailsForm.cboPeriodSelect.SelectedIndex = periodIndex
            Else
                DetailsForm.cboPeriodSelect.SelectedIndex = cboPeriod.SelectedIndex
            End If
        End If
        DetailsForm.cboView.SelectedIndex = 2

    End Sub

    ''' <summary>
    ''' Reads SectionForm's first linked section id and converts it with CInt. It then opens that
    ''' section on tab 1 through OpenSection, which hides this report and reconfigures the same
    ''' SectionForm.
    ''' </summary>
    Private Sub OpenLinkedSection1(ByVal sender As Object, ByVal e As EventArgs)
        Me.OpenSection(CInt(SectionForm.LinkedSection1Id), 1, False)
    End Sub

    ''' <summary>
    ''' Same as OpenLinkedSection1, but uses the second linked section id.
    ''' </summary>
    Private Sub OpenLinkedSection2(ByVal sender As Object, ByVal e As EventArgs)
        Me.OpenSection(CInt(SectionForm.LinkedSection2Id), 1, False)
    End Sub

    ''' <summary>
    ''' Same as OpenLinkedSection1, but uses the third linked section id.
    ''' </summary>
    Private Sub OpenLinkedSection3(ByVal sender As Object, ByVal e As EventArgs)
        Me.OpenSection(CInt(SectionForm.LinkedSection3Id), 1, False)
    End Sub
    ''' <summary>
    ''' Rebuilds _cachedData from the first filter combo and saves the report. The field is reset
    ''' before any check, so every early exit leaves it at the initial text.
    ''' </summary>
    Private Sub OnFilterOneChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Because the Catch is empty, an exception here, including one from SaveReport, ends the
        ' handler without any message.
        Try
            _cachedData = StringTable.GetInitialText()
            ' While ComboBox5 is hidden, the combo text is set back to the filter default and
            ' nothing is saved.
            If Not ComboBox5.Visible Then
                cboFilter1.Text = StringTable.GetFilterDefaultText()
                Return
            End If
            ' When _filterText is blank after Trim, the handler stops before it builds a clause or
            ' saves.
            If _filterText.Trim = StringTable.GetInitialText() Then Exit Sub
            ' Index 0 or -1 produces no clause. A selection from index 1 upward wraps the combo
            ' text between two table strings.
            If cboFilter1.SelectedIndex > 0 Then
                _cachedData = StringTable.GetString10376() & cboFilter1.Text & StringTable.GetString1059()
            Else
                _cachedData = StringTable.GetInitialText()
            End If
            SaveReport()

        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Works like OnFilterOneChanged but for cboFilter2, and writes _gridSource with its own
    ''' leading table string. It shares the ComboBox5 visibility check, the _filterText check, the
    ''' trailing table string and the silent Catch.
    ''' </summary>
    Private Sub OnFilterTwoChanged(ByVal sender As Object, ByVal e As EventArgs)
        Try
            _gridSource = StringTable.GetInitialText()
            If Not ComboBox5.Visible Then
                cboFilter2.Text = StringTable.GetFilterDefaultText()
                Return
            End If
            If _filterText.Trim = StringTable.GetInitialText() Then Exit Sub
            If cboFilter2.SelectedIndex > 0 Then
                _gridSource = StringTable.GetString10377() & cboFilter2.Text & StringTable.GetString1059()
            Else
                _gridSource = StringTable.GetInitialText()
            End If
            SaveReport()

        Catch
        End Try
    End Sub
End Class

End Namespace
