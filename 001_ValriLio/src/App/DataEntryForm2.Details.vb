' Event handlers for a detail panel on a data entry form. Four lookup handlers follow the same
' steps: build a file path under ArchiveRoot from a prefix, the search term and _recordId, call
' UpdateService2.LaunchUpdater with that term, then read the file if it now exists and pass its
' text to TryLoadFromJson. RestoreFormState fills hidden labels from the shared text properties
' and the Buffer, Alphabet, Tokens and Codes arrays, and ShowPanel calls it each time the panel
' opens. The copy and Apply*Label handlers then move those label texts into the visible boxes.
Imports Localization

Namespace App
Partial Public Class DataEntryForm2
    Inherits Form

    ''' <summary>
    ''' Val parses the leading numeric part of the box, so "10025" gives 10025, which becomes 25
    ''' after the 10000 is removed, "500" stays "500" and "12abc" gives "12". Text too large for an
    ''' Integer throws on the conversion, and the catch falls back to the raw trimmed text.
    ''' </summary>
    Private Sub OnGenerateClicked(sender As Object, e As System.EventArgs)
        Dim ptlb As Integer = 0
        Dim strQL As String = StringTable.EmptyText()
        If GetNumberBox().Text.Trim <> StringTable.EmptyText() Then
            Try
                ptlb = Val(GetNumberBox().Text.Trim)
                If ptlb > 10000 Then
                    ptlb = ptlb - 10000
                    strQL = ptlb.ToString
                Else
                    strQL = ptlb.ToString
                End If

            Catch ex As Exception
                strQL = GetNumberBox().Text.Trim
            End Try
            ' strQL is used in the file name, the updater call and TryLoadFromJson, so the file
            ' that is read back matches the request that was launched.
            Dim strInfoFN As String = Forms.DataHelpers.ArchiveRoot & StringTable.GetCachedText12635() & strQL & StringTable.GetCachedText12636() & _recordId & StringTable.GetCachedString2872()
            Dim bolTTC As Boolean = UpdateService2.LaunchUpdater(StringTable.CachedString479(), StringTable.EmptyText(), StringTable.EmptyText(), StringTable.GetCachedString11349(), StringTable.EmptyText(), -1, UpdateService2.LaunchMode, StringTable.EmptyText(), CStr(_recordId), strQL, True, 2000)
            ' The file is checked only after LaunchUpdater returns. A missing file is ignored here
            ' with no message, unlike in OnLookupClicked.
            If Forms2.FileHelper.FileSystem.FileExists(strInfoFN) Then
                Dim strContent As String = Forms2.FileHelper.FileSystem.ReadAllText(strInfoFN)
                TryLoadFromJson(strContent, _recordId, StringTable.EmptyText(), StringTable.CachedString479(), strQL)
            End If
        Else
            ' For an empty box only the warning is shown, and neither the updater nor the loader
            ' runs.
            MsgBox(StringTable.GetCachedText12637(), MsgBoxStyle.Exclamation)

        End If

    End Sub

    ''' <summary>
    ''' Runs on every text change, so each step below must allow partial input.
    ''' </summary>
    Private Sub OnCodeTextChanged(sender As Object, e As System.EventArgs)
        If GetMaskedTextBox1().Text.Length >= 2 Then
            ' The first two characters are the key for ImportModule.LookupValue, and the result
            ' replaces the text of ComboBox2, which LoadDetails also fills from the State label.
            GetComboBox2().Text = DataEntry.ImportModule.LookupValue(Mid(GetMaskedTextBox1().Text, 1, 2))
        End If

        ' Only an exact 15-character code moves ComboBox4 from index 0 to 1. Any other selection
        ' the user made is left alone.
        If GetMaskedTextBox1().Text.Trim <> StringTable.EmptyText() And GetMaskedTextBox1().Text.Trim.Length = 15 Then
            If GetComboBox4().SelectedIndex = 0 Then
                GetComboBox4().SelectedIndex = 1
            End If
        End If
        Try
            ' Mid is 1-based, so characters 3 to 12 are copied. For "ABCDEFGHIJKLMNO" that is
            ' "CDEFGHIJKL". The input box is filled only while it is empty, so typed text is never
            ' overwritten.
            If GetMaskedTextBox1().Text.Length >= 12 Then
                If GetInputBox().Text.Trim = StringTable.EmptyText() Then
                    GetInputBox().Text = Mid(GetMaskedTextBox1().Text, 3, 10)

                End If
            End If

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Copies the shared CodeText, ReferenceText and SelectedGstin values back into their
    ''' textboxes. RestoreFormState puts the same values into the Mobile, Mobile2 and Email fields.
    ''' </summary>
    Private Sub RestoreOverview(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetMyTextbox32().Text = CodeText
        GetMyTextbox31().Text = ReferenceText
        GetMyTextbox30().Text = SelectedGstin

    End Sub


    ''' <summary>
    ''' The two labels hold PrimaryText and PhoneText after RestoreFormState has run.
    ''' </summary>
    Private Sub SyncMaskedFields(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetPrimaryBox().Text = GetFortyFirstLabel().Text
        GetPhoneBox().Text = GetFortiethLabel().Text
    End Sub

    ''' <summary>
    ''' The source labels hold Buffer(1) to Buffer(7). Designation and Profession (Buffer 8 and 9)
    ''' are not copied.
    ''' </summary>
    Private Sub LoadDetails(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetMyTextbox1().Text = GetAddress1().Text
        GetAmountBox().Text = GetAddress2().Text
        GetCodeBox().Text = GetArea().Text
        GetComboBox1().Text = GetCity().Text
        GetComboBox2().Text = GetState().Text
        GetMyTextbox3().Text = GetPinCode().Text
        GetMyTextbox4().Text = GetCompanyName().Text
    End Sub

    ''' <summary>
    ''' ThirtyFirstLabel holds Alphabet(1). Five known codes map to option texts 1 to 5, and any
    ''' other value, including empty, gets CachedText1480.
    ''' </summary>
    Private Sub ApplyStatusLabel(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim strZKBXLX As String = GetThirtyFirstLabel().Text

        If strZKBXLX = StringTable.CachedText1208() Then
            GetStatusLabel().Text = StringTable.GetOptionText1()
        ElseIf strZKBXLX = StringTable.CachedText1209() Then
            GetStatusLabel().Text = StringTable.GetOptionText2()
        ElseIf strZKBXLX = StringTable.CachedText1210() Then
            GetStatusLabel().Text = StringTable.GetOptionText3()
        ElseIf strZKBXLX = StringTable.CachedText1211() Then
            GetStatusLabel().Text = StringTable.GetOptionText4()
        ElseIf strZKBXLX = StringTable.LazyString2010() Then
            GetStatusLabel().Text = StringTable.GetOptionText5()

        Else
            GetStatusLabel().Text = StringTable.CachedText1480()
        End If


        ' The date and info boxes take Alphabet(3) and Alphabet(4) through their labels.
        GetStatusDateBox().Text = GetTwentyNinthLabel().Text
        GetStatusInfoBox().Text = GetTwentyEighthLabel().Text
        Try


            ' If ParseYear fails, the year box keeps its previous text.
            GetStatusYearBox().Text = Forms.DateHelper.ParseYear(GetTwentyNinthLabel().Text)
        Catch ex As Exception

        End Try

        ' Each box is ticked exactly when its label is non-empty. The labels hold Alphabet(7),
        ' (11), (15) and (18).
        GetStatusCheck1().Checked = IIf(GetThirtySixthLabel().Text <> StringTable.EmptyText(), True, False)
        GetStatusCheck2().Checked = IIf(GetThirtyFourthLabel().Text <> StringTable.EmptyText(), True, False)
        GetStatusCheck3().Checked = IIf(GetThirtyThirdLabel().Text <> StringTable.EmptyText(), True, False)
        GetStatusCheck4().Checked = IIf(GetThirtySecondLabel().Text <> StringTable.EmptyText(), True, False)


    End Sub

    ''' <summary>
    ''' Uses the same code-to-text mapping as ApplyStatusLabel, applied to Tokens(1). The date, info
    ''' and note boxes come from Tokens(3), (4) and (7).
    ''' </summary>
    Private Sub ApplyLevelLabel(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim strZKYLLX As String = GetTwentyFirstLabel().Text

        If strZKYLLX = StringTable.CachedText1208() Then
            GetLevelLabel().Text = StringTable.GetOptionText1()
        ElseIf strZKYLLX = StringTable.CachedText1209() Then
            GetLevelLabel().Text = StringTable.GetOptionText2()
        ElseIf strZKYLLX = StringTable.CachedText1210() Then
            GetLevelLabel().Text = StringTable.GetOptionText3()
        ElseIf strZKYLLX = StringTable.CachedText1211() Then
            GetLevelLabel().Text = StringTable.GetOptionText4()
        ElseIf strZKYLLX = StringTable.LazyString2010() Then
            GetLevelLabel().Text = StringTable.GetOptionText5()
        Else
            GetLevelLabel().Text = StringTable.CachedText1480()

        End If
        GetLevelDateBox().Text = GetNineteenthLabel().Text
        GetLevelInfoBox().Text = GetEighteenthLabel().Text
        GetLevelNoteBox().Text = GetThirdLabel().Text
    End Sub

    ''' <summary>
    ''' The mapping differs from the other two in its fourth branch, where GetString3807 maps to
    ''' GetCachedString2930 instead of CachedText1211 mapping to option text 4. The source labels
    ''' hold Codes(1), (3), (4) and (7).
    ''' </summary>
    Private Sub ApplyCategoryLabel(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim strCategoryType As String = GetEaType().Text
        If strCategoryType = StringTable.CachedText1208() Then
            GetCategoryLabel().Text = StringTable.GetOptionText1()
        ElseIf strCategoryType = StringTable.CachedText1209() Then
            GetCategoryLabel().Text = StringTable.GetOptionText2()
        ElseIf strCategoryType = StringTable.CachedText1210() Then
            GetCategoryLabel().Text = StringTable.GetOptionText3()
        ElseIf strCategoryType = StringTable.GetString3807() Then
            GetCategoryLabel().Text = StringTable.GetCachedString2930()
        ElseIf strCategoryType = StringTable.LazyString2010() Then
            GetCategoryLabel().Text = StringTable.GetOptionText5()
        Else
            GetCategoryLabel().Text = StringTable.CachedText1480()

        End If


        GetCategoryDateBox().Text = GetThirteenthLabel().Text
        GetCategoryInfoBox().Text = GetTenthLabel().Text
        GetCategoryNoteBox().Text = GetFirstLabel().Text
    End Sub

    ''' <summary>
    ''' Puts the panel at Index with the StringAt12302 caption, the same state as the else branch of
    ''' OnTogglePanelClicked.
    ''' </summary>
    Private Sub RestoreFormState()

        GetDetailPanel().Left = Index
        GetLeftButton().Text = StringTable.StringAt12302()
        GetViewOlButton().Visible = True
        ' Each group has its own Try, so a failing group does not stop the later ones. Inside a
        ' group, labels set before the failure keep their new text and the rest keep their old
        ' text.
        Try

            GetName().Text = SelectedPartyName
            GetMobile().Text = CodeText
            GetMobile2().Text = ReferenceText
            GetEmail().Text = SelectedGstin
            GetFortyFirstLabel().Text = PrimaryText
            GetFortiethLabel().Text = PhoneText
            GetFortySecondLabel().Text = NoteText

        Catch ex As Exception

        End Try
        Try

            ' The arrays are read from index 1, and index 0 is never used.
            GetAddress1().Text = Buffer(1)
            GetAddress2().Text = Buffer(2)
            GetArea().Text = Buffer(3)
            GetCity().Text = Buffer(4)
            GetState().Text = Buffer(5)
            GetPinCode().Text = Buffer(6)
            GetCompanyName().Text = Buffer(7)
            GetDesignation().Text = Buffer(8)
            GetProfession().Text = Buffer(9)
        Catch ex As Exception

        End Try


        Try

            ' The indices are not in ascending order. An array whose highest index is between 11
            ' and 17 throws at (11), (15) or (18) before Alphabet(9) is assigned, so SeventhLabel
            ' stays unchanged even though that element exists.
            GetThirtyFirstLabel().Text = Alphabet(1)
            GetThirtiethLabel().Text = Alphabet(2)
            GetTwentyNinthLabel().Text = Alphabet(3)
            GetTwentyEighthLabel().Text = Alphabet(4)
            GetTwentySeventhLabel().Text = Alphabet(6)
            GetThirtySixthLabel().Text = Alphabet(7)
            GetThirtyFourthLabel().Text = Alphabet(11)
            GetThirtyThirdLabel().Text = Alphabet(15)
            GetThirtySecondLabel().Text = Alphabet(18)
            GetSeventhLabel().Text = Alphabet(9)
            GetSixthLabel().Text = Alphabet(13)
            GetFifthLabel().Text = Alphabet(17)
            GetFourthLabel().Text = Alphabet(20)
        Catch ex As Exception

        End Try

        Try

            ' Index 5 is skipped here and in the Codes block, just as Alphabet skips 5.
            GetTwentyFirstLabel().Text = Tokens(1)
            GetTwentiethLabel().Text = Tokens(2)
            GetNineteenthLabel().Text = Tokens(3)
            GetEighteenthLabel().Text = Tokens(4)
            GetSeventeenthLabel().Text = Tokens(6)
            GetThirdLabel().Text = Tokens(7)
        Catch ex As Exception

        End Try

        Try

            GetEaType().Text = Codes(1)
            GetEleventhLabel().Text = Codes(2)
            GetThirteenthLabel().Text = Codes(3)
            GetTenthLabel().Text = Codes(4)
            GetNinthLabel().Text = Codes(6)
            GetFirstLabel().Text = Codes(7)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Unlike the other lookups, the term goes in LaunchUpdater's third argument with an empty
    ''' first argument, and a missing result file produces a warning.
    ''' </summary>
    Private Sub OnLookupClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetPrimaryBox().Text.Trim <> StringTable.EmptyText() Then
            Dim strInfoFN As String = Forms.DataHelpers.ArchiveRoot & StringTable.GetCachedText12638() & GetPrimaryBox().Text & StringTable.GetCachedText12636() & _recordId & StringTable.GetCachedString2872()
            Dim bolTTC As Boolean = UpdateService2.LaunchUpdater(StringTable.EmptyText(), StringTable.EmptyText(), GetPrimaryBox().Text, StringTable.GetCachedString11349(), StringTable.EmptyText(), -1, UpdateService2.LaunchMode, StringTable.EmptyText(), CStr(_recordId), StringTable.EmptyText(), True, 2000)
            If Forms2.FileHelper.FileSystem.FileExists(strInfoFN) Then
                Dim strContent As String = Forms2.FileHelper.FileSystem.ReadAllText(strInfoFN)
                TryLoadFromJson(strContent, _recordId, GetPrimaryBox().Text, StringTable.EmptyText(), StringTable.EmptyText())
            Else
                MsgBox(StringTable.GetCachedText12639(), MsgBoxStyle.Exclamation)
            End If
        Else
            MsgBox(StringTable.GetCachedText12640(), MsgBoxStyle.Exclamation)
        End If

    End Sub

    Private Sub OnTogglePanelClicked(sender As Object, e As System.EventArgs)
        ' IndexOf > 0 needs the marker after the first character. A caption that starts with the
        ' marker returns 0 and takes the else branch.
        If GetLeftButton().Text.IndexOf(StringTable.GetCachedText12641()) > 0 Then
            ' Left 0 moves the panel to the form edge. The else branch moves it back to Index with
            ' the default caption.
            GetDetailPanel().Left = 0
            GetLeftButton().Text = StringTable.GetCachedText12642()
        Else
            GetDetailPanel().Left = Index
            GetLeftButton().Text = StringTable.StringAt12302()
        End If

    End Sub

    ''' <summary>
    ''' Calling RestoreFormState on every show reloads the labels from the current shared values,
    ''' which replaces any earlier label text.
    ''' </summary>
    Private Sub ShowPanel(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetDetailPanel().Visible = True
        GetDetailPanel().BringToFront()
        RestoreFormState()
    End Sub

    Private Sub HidePanel(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetDetailPanel().SendToBack()
        GetDetailPanel().Visible = False
    End Sub

    ''' <summary>
    ''' CachedString473 is passed both as LaunchUpdater's first argument and as TryLoadFromJson's
    ''' fourth argument, with the ID in the matching later position.
    ''' </summary>
    Private Sub OnSearchByIdClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetSearchIdBox().Text.Trim <> StringTable.EmptyText() Then
            Dim strInfoFN As String = Forms.DataHelpers.ArchiveRoot & StringTable.GetCachedText12643() & GetSearchIdBox().Text.Trim & StringTable.GetCachedText12636() & _recordId & StringTable.GetCachedString2872()
            Dim bolTTC As Boolean = UpdateService2.LaunchUpdater(StringTable.CachedString473(), StringTable.EmptyText(), StringTable.EmptyText(), StringTable.GetCachedString11349(), StringTable.EmptyText(), -1, UpdateService2.LaunchMode, StringTable.EmptyText(), CStr(_recordId), GetSearchIdBox().Text.Trim, True, 2000)
            If Forms2.FileHelper.FileSystem.FileExists(strInfoFN) Then
                Dim strContent As String = Forms2.FileHelper.FileSystem.ReadAllText(strInfoFN)
                TryLoadFromJson(strContent, _recordId, StringTable.EmptyText(), StringTable.CachedString473(), GetSearchIdBox().Text.Trim)
            End If
        Else
            MsgBox(StringTable.GetCachedText12644(), MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the ID search but with CachedString469 and the name prefix. An empty box shows
    ''' the same warning text as the ID search.
    ''' </summary>
    Private Sub OnSearchByNameClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetSearchNameBox().Text.Trim <> StringTable.EmptyText() Then
            Dim strInfoFN As String = ""

            strInfoFN = Forms.DataHelpers.ArchiveRoot & StringTable.GetCachedText12645() & GetSearchNameBox().Text.Trim & StringTable.GetCachedText12636() & _recordId & StringTable.GetCachedString2872()

            Dim bolTTC As Boolean = UpdateService2.LaunchUpdater(StringTable.CachedString469(), StringTable.EmptyText(), StringTable.EmptyText(), StringTable.GetCachedString11349(), StringTable.EmptyText(), -1, UpdateService2.LaunchMode, StringTable.EmptyText(), CStr(_recordId), GetSearchNameBox().Text.Trim, True, 2000)
            If Forms2.FileHelper.FileSystem.FileExists(strInfoFN) Then
                Dim strContent As String = Forms2.FileHelper.FileSystem.ReadAllText(strInfoFN)
                TryLoadFromJson(strContent, _recordId, StringTable.EmptyText(), StringTable.CachedString469(), GetSearchNameBox().Text.Trim)
            End If
        Else
            MsgBox(StringTable.GetCachedText12644(), MsgBoxStyle.Exclamation)
        End If

    End Sub
End Class
End Namespace
