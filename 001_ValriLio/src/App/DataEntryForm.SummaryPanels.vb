' When HideDetails is set and the help box has a selection, the form reads ten labelled fields for
' that product and shows each caption, numeric entry and summary caption only where a label came
' back. While that panel is up, the manual price inputs are locked. The ten entries are summed
' into Textbox8, and discount edits are turned into a discounted amount that a database flag may
' round to a whole number. Other handlers show or hide overlay panels and move focus, show fields
' by type, fill name and date from a second help box, and join checked grid rows into report text
' in ReportHelpers.OutputBuffer.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Imports App.Forms
Imports Localization
Imports DataEntry

Namespace App
Partial Public Class DataEntryForm
    Inherits Form

#Region "CheckBox Function"
    ''' <summary>
    ''' Captions and inputs are reset before the query, so a missing row or a failed query leaves
    ''' the panel hidden, the inputs enabled and every caption equal to the GetString0 value, which
    ''' then hides them below. Nothing happens at all when HideDetails is False.
    ''' </summary>
    Private Sub LoadRecordDetails2()
        If HideDetails = True Then
            Try
                GetBackdrop1.Visible = False
                ToggleCaption.Visible = False

                DiscountEntry.Enabled = True
                InputTextbox.Enabled = True
                Textbox8.Enabled = True
                Textbox8.BackColor = Color.White

                GetCaption18.Text = StringTable.GetString0()
                GetCaption17.Text = StringTable.GetString0()
                GetCaption16.Text = StringTable.GetString0()
                GetCaption15.Text = StringTable.GetString0()
                GetCaption14.Text = StringTable.GetString0()
                GetCaption13.Text = StringTable.GetString0()
                GetCaption12.Text = StringTable.GetString0()
                GetCaption11.Text = StringTable.GetString0()
                GetCaption10.Text = StringTable.GetString0()
                GetCaption9.Text = StringTable.GetString0()

                ' The lookup runs only when the help box holds a selection. Its key is the last
                ' element of HelpValues, bound to the positional OLE DB "?" placeholder that ends
                ' the command text.
                If HelpBox.Text.Trim <> StringTable.GetString0() Then
                    '商品List
                    Dim LsCmdProduct As New OleDbCommand(StringTable.GetString8862() + "?", DataHelpers.ConnectionHolder.Connection)
                    LsCmdProduct.Parameters.AddWithValue("?", HelpBox.HelpValues(HelpBox.HelpValues.Length - 1))

                    Dim LsDrProduct As OleDbDataReader = LsCmdProduct.ExecuteReader()
                    ' Read is called before HasRows, and the columns are read only when HasRows is
                    ' true, so an empty result never touches the captions.
                    LsDrProduct.Read()
                    If LsDrProduct.HasRows = True Then
                        GetBackdrop1.Visible = True
                        GetBackdrop1.BringToFront()
                        ToggleCaption.Visible = True

                        DiscountEntry.Enabled = False
                        InputTextbox.Enabled = False
                        Textbox8.Enabled = False
                        Textbox8.BackColor = Color.Gainsboro

                        ' Captions 18 down to 9 take the columns named by StringAt7291 through
                        ' StringAt7300, in that order. LoadSummaryTotals uses the same column
                        ' names with a language suffix.
                        GetCaption18.Text = LsDrProduct(StringTable.StringAt7291()).ToString.Trim
                        GetCaption17.Text = LsDrProduct(StringTable.StringAt7292()).ToString.Trim
                        GetCaption16.Text = LsDrProduct(StringTable.StringAt7293()).ToString.Trim
                        GetCaption15.Text = LsDrProduct(StringTable.StringAt7294()).ToString.Trim
                        GetCaption14.Text = LsDrProduct(StringTable.StringAt7295()).ToString.Trim
                        GetCaption13.Text = LsDrProduct(StringTable.StringAt7296()).ToString.Trim
                        GetCaption12.Text = LsDrProduct(StringTable.StringAt7297()).ToString.Trim
                        GetCaption11.Text = LsDrProduct(StringTable.StringAt7298()).ToString.Trim
                        GetCaption10.Text = LsDrProduct(StringTable.StringAt7299()).ToString.Trim
                        GetCaption9.Text = LsDrProduct(StringTable.StringAt7300()).ToString.Trim
                    End If

                    DataHelpers.CloseReader(LsCmdProduct, LsDrProduct, Nothing)
                End If

            Catch ex As Exception

            End Try



            ' This runs outside the Try, so visibility follows whatever text the captions hold,
            ' even after an exception.
            GetCaption18.Visible = IIf(GetCaption18.Text <> StringTable.GetString0(), True, False)
            GetCaption17.Visible = IIf(GetCaption17.Text <> StringTable.GetString0(), True, False)
            GetCaption16.Visible = IIf(GetCaption16.Text <> StringTable.GetString0(), True, False)
            GetCaption15.Visible = IIf(GetCaption15.Text <> StringTable.GetString0(), True, False)
            GetCaption14.Visible = IIf(GetCaption14.Text <> StringTable.GetString0(), True, False)
            GetCaption13.Visible = IIf(GetCaption13.Text <> StringTable.GetString0(), True, False)
            GetCaption12.Visible = IIf(GetCaption12.Text <> StringTable.GetString0(), True, False)
            GetCaption11.Visible = IIf(GetCaption11.Text <> StringTable.GetString0(), True, False)
            GetCaption10.Visible = IIf(GetCaption10.Text <> StringTable.GetString0(), True, False)
            GetCaption9.Visible = IIf(GetCaption9.Text <> StringTable.GetString0(), True, False)

            ' Pairs are offset by number. Caption18 drives Entry15 and Caption29, Caption16 drives
            ' Entry13 and Caption27, and so on down to Caption9, which drives Entry6 and
            ' Caption20.
            GetEntry15.Visible = IIf(GetCaption18.Text <> StringTable.GetString0(), True, False)
            GetEntry14.Visible = IIf(GetCaption17.Text <> StringTable.GetString0(), True, False)
            GetEntry13.Visible = IIf(GetCaption16.Text <> StringTable.GetString0(), True, False)
            GetEntry12.Visible = IIf(GetCaption15.Text <> StringTable.GetString0(), True, False)
            GetEntry11.Visible = IIf(GetCaption14.Text <> StringTable.GetString0(), True, False)
            GetEntry10.Visible = IIf(GetCaption13.Text <> StringTable.GetString0(), True, False)
            GetEntry9.Visible = IIf(GetCaption12.Text <> StringTable.GetString0(), True, False)
            GetEntry8.Visible = IIf(GetCaption11.Text <> StringTable.GetString0(), True, False)
            GetEntry7.Visible = IIf(GetCaption10.Text <> StringTable.GetString0(), True, False)
            GetEntry6.Visible = IIf(GetCaption9.Text <> StringTable.GetString0(), True, False)

            GetCaption29.Visible = IIf(GetCaption18.Text <> StringTable.GetString0(), True, False)
            GetCaption28.Visible = IIf(GetCaption17.Text <> StringTable.GetString0(), True, False)
            GetCaption27.Visible = IIf(GetCaption16.Text <> StringTable.GetString0(), True, False)
            GetCaption26.Visible = IIf(GetCaption15.Text <> StringTable.GetString0(), True, False)
            GetCaption25.Visible = IIf(GetCaption14.Text <> StringTable.GetString0(), True, False)
            GetCaption24.Visible = IIf(GetCaption13.Text <> StringTable.GetString0(), True, False)
            GetCaption23.Visible = IIf(GetCaption12.Text <> StringTable.GetString0(), True, False)
            GetCaption22.Visible = IIf(GetCaption11.Text <> StringTable.GetString0(), True, False)
            GetCaption21.Visible = IIf(GetCaption10.Text <> StringTable.GetString0(), True, False)
            GetCaption20.Visible = IIf(GetCaption9.Text <> StringTable.GetString0(), True, False)

            ' This runs after the visibility pass, so Caption20–29 are shown according to
            ' Caption9–18, not according to the text loaded into them.
            LoadSummaryTotals()

        End If
    End Sub
    ''' <summary>
    ''' The ten entry values are added as numbers and the sum is assigned as text, so 10, 20.5 and
    ''' eight zeros give "30.5". Prices are then recalculated from the new total.
    ''' </summary>
    Private Sub OnAmountsChanged(ByVal sender As Object, ByVal e As EventArgs)
        Textbox8.Text = GetEntry15.Value + GetEntry14.Value + GetEntry13.Value + GetEntry12.Value + GetEntry11.Value + GetEntry10.Value + GetEntry9.Value + GetEntry8.Value + GetEntry7.Value + GetEntry6.Value
        RecalculatePrices()
    End Sub


    '計算折扣價
    Private Sub RecalculateTotals3()
        ' With base 250 and percent 15, GetEntry3 becomes Round(250*15/100, 2) = 37.5. If the
        ' percent is 0, GetEntry3 keeps its earlier value. A base of 0 or less zeroes both the
        ' percent and the amount.
        If GetEntry5.Value > 0 Then
            If GetEntry4.Value <> 0 Then
                GetEntry3.Text = Math.Round(GetEntry5.Value * GetEntry4.Value / 100, 2)
            End If
        Else
            GetEntry4.Text = 0
            GetEntry3.Text = 0
        End If
        ' This continues the example above: 250 − 37.5 = 212.5.
        GetEntry2.Text = GetEntry5.Value - GetEntry3.Value

        Try
            ' The flag is read with a query that ends in _recordCount, and only a result of 1
            ' turns rounding on. Math.Round with 0 digits rounds halves to even, so 212.5 becomes
            ' 212. Any exception skips rounding and keeps the unrounded value.
            Dim LbRoundWhole As Boolean = IIf(DataHelpers.ReadOneRecord(DataHelpers.ConnectionHolder.Connection, StringTable.GetString8863() & _recordCount, False) = 1, True, False)
            If LbRoundWhole = True Then
                GetEntry2.Text = Math.Round(GetEntry2.Value, 0)
            End If
        Catch
        End Try

        ' When both the result and the percent are positive, Textbox9 copies the discounted amount
        ' and is locked. Otherwise it is only unlocked and keeps its current text.
        If GetEntry2.Value > 0 And GetEntry4.Value > 0 Then
            Textbox9.Text = GetEntry2.Text
            Textbox9.Enabled = False
        Else
            Textbox9.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Discount edits share the same recalculation as the other price inputs.
    ''' </summary>
    Private Sub OnDiscountChanged(ByVal sender As Object, ByVal e As EventArgs)
        RecalculateTotals3()
    End Sub
    ''' <summary>
    ''' All ten summary captions are reset first, so an exception or empty result leaves them at the
    ''' GetString0 value and leaves TotalCaption unchanged.
    ''' </summary>
    Private Sub LoadSummaryTotals()
        Try
            GetCaption29.Text = StringTable.GetString0()
            GetCaption28.Text = StringTable.GetString0()
            GetCaption27.Text = StringTable.GetString0()
            GetCaption26.Text = StringTable.GetString0()
            GetCaption25.Text = StringTable.GetString0()
            GetCaption24.Text = StringTable.GetString0()
            GetCaption23.Text = StringTable.GetString0()
            GetCaption22.Text = StringTable.GetString0()
            GetCaption21.Text = StringTable.GetString0()
            GetCaption20.Text = StringTable.GetString0()

            Dim LsCmd As New OleDbCommand(StringTable.GetString8864() & _recordCount, DataHelpers.ConnectionHolder2.connectionString)
            Dim LsDr As OleDbDataReader = LsCmd.ExecuteReader()

            LsDr.Read()
            If LsDr.HasRows = True Then
                Dim LsLanguage As String = StringTable.GetString8865()
                ' Each column name is the base name used in LoadRecordDetails2 followed by the
                ' GetString8865 suffix.
                GetCaption29.Text = LsDr(StringTable.StringAt7291() & LsLanguage).ToString.Trim
                GetCaption28.Text = LsDr(StringTable.StringAt7292() & LsLanguage).ToString.Trim
                GetCaption27.Text = LsDr(StringTable.StringAt7293() & LsLanguage).ToString.Trim
                GetCaption26.Text = LsDr(StringTable.StringAt7294() & LsLanguage).ToString.Trim
                GetCaption25.Text = LsDr(StringTable.StringAt7295() & LsLanguage).ToString.Trim
                GetCaption24.Text = LsDr(StringTable.StringAt7296() & LsLanguage).ToString.Trim
                GetCaption23.Text = LsDr(StringTable.StringAt7297() & LsLanguage).ToString.Trim
                GetCaption22.Text = LsDr(StringTable.StringAt7298() & LsLanguage).ToString.Trim
                GetCaption21.Text = LsDr(StringTable.StringAt7299() & LsLanguage).ToString.Trim
                GetCaption20.Text = LsDr(StringTable.StringAt7300() & LsLanguage).ToString.Trim

                ' Val takes the leading numeric part of each caption and gives 0 for non-numeric
                ' text. For example, "12", "3.5kg" and eight non-numeric captions total 15.5.
                TotalCaption.Text = Val(GetCaption29.Text) +
                            Val(GetCaption28.Text) +
                            Val(GetCaption27.Text) +
                            Val(GetCaption26.Text) +
                            Val(GetCaption25.Text) +
                            Val(GetCaption24.Text) +
                            Val(GetCaption23.Text) +
                            Val(GetCaption22.Text) +
                            Val(GetCaption21.Text) +
                            Val(GetCaption20.Text)

            End If

            DataHelpers.CloseReader(LsCmd, LsDr, Nothing)

        Catch

        End Try

    End Sub
    ''' <summary>
    ''' This pairs with HideHelpPanel. Both switch GetBackdrop2 and swap the ToggleCaption text
    ''' between two StringTable entries.
    ''' </summary>
    Private Sub ShowHelpPanel(ByVal sender As Object, ByVal e As EventArgs)
        GetBackdrop2.Visible = True
        GetBackdrop2.BringToFront()
        ToggleCaption.Text = StringTable.GetString8866()

    End Sub
    Private Sub HideHelpPanel(ByVal sender As Object, ByVal e As EventArgs)
        GetBackdrop2.Visible = False
        ToggleCaption.Text = StringTable.GetString8867()
    End Sub

    ''' <summary>
    ''' Panel1 is disabled so that only the popup takes input. HidePopupPanel re-enables it and
    ''' returns focus to the quantity box.
    ''' </summary>
    Private Sub ShowPopupPanel(ByVal sender As Object, ByVal e As EventArgs)
        Panel1.Enabled = False

        PopupPanel.Visible = True
        PopupPanel.BringToFront()
        ItemHelpBox.Focus()
    End Sub
    Private Sub HidePopupPanel(ByVal sender As Object, ByVal e As EventArgs)

        Panel1.Enabled = True

        PopupPanel.Visible = False
        GetQuantityTextbox.Focus()
    End Sub
    ''' <summary>
    ''' Only the key code is passed on. Whether focus moves is decided by DataHelpers.KeyDownMove
    ''' for the sending control.
    ''' </summary>
    Private Sub HandleKeyDown3(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        DataHelpers.KeyDownMove(sender, e.KeyCode)
    End Sub
    Private Sub OnTypeChanged(ByVal sender As Object, ByVal e As EventArgs)
        UpdateVisibilityByType()
    End Sub
    Private Sub UpdateVisibilityByType()
        ' Indexes 1 and 2 show the two extra caption and entry pairs. Only index 1 also shows the
        ' reference, code and resolved fields. Index 0 or no selection (−1) hides all of them.
        ExtraCaption1.Visible = IIf(TypeCombo.SelectedIndex = 1 Or TypeCombo.SelectedIndex = 2, True, False)
        ExtraEntry1.Visible = IIf(TypeCombo.SelectedIndex = 1 Or TypeCombo.SelectedIndex = 2, True, False)
        ExtraCaption2.Visible = IIf(TypeCombo.SelectedIndex = 1 Or TypeCombo.SelectedIndex = 2, True, False)
        ExtraEntry2.Visible = IIf(TypeCombo.SelectedIndex = 1 Or TypeCombo.SelectedIndex = 2, True, False)
        ReferenceCaption.Visible = IIf(TypeCombo.SelectedIndex = 1, True, False)
        CodeEntry.Visible = IIf(TypeCombo.SelectedIndex = 1, True, False)
        CodeCaption.Visible = IIf(TypeCombo.SelectedIndex = 1, True, False)
        ResolvedCaption.Visible = IIf(TypeCombo.SelectedIndex = 1, True, False)

    End Sub
    ''' <summary>
    ''' HelpValues(0) gives the name and HelpValues(1) the date. A date string longer than 8
    ''' characters is shown as it is, while 8 characters or fewer go through SetDateInShowFormat.
    ''' Picking an item locks both fields, and clearing the help box unlocks and resets them.
    ''' </summary>
    Private Sub LoadSelectedHelpItem(ByVal sender As Object, ByVal e As EventArgs)
        If ItemHelpBox.Text.Trim <> StringTable.GetString0() Then

            SelectedNameEntry.Text = ItemHelpBox.HelpValues(0)
            If ItemHelpBox.HelpValues(1).ToString.Length > 8 Then
                SelectedDateBox.Text = ItemHelpBox.HelpValues(1)
            Else
                SelectedDateBox.Text = ToolModule.SetDateInShowFormat(ItemHelpBox.HelpValues(1))
            End If
            SelectedDateBox.Enabled = False
            SelectedNameEntry.Enabled = False
        Else
            SelectedDateBox.Enabled = True
            SelectedNameEntry.Enabled = True
            SelectedDateBox.Text = StringTable.GetString0()
            SelectedNameEntry.Text = StringTable.GetString0()
        End If
    End Sub
    Private Sub OnCodeTextChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' The lookup runs only for new records and only once the trimmed code has at least 3
        ' characters. It uses the first two characters of the untrimmed text, so a leading space
        ' counts as one of them.
        If _editingExisting = False And CodeEntry.Text.Trim.Length > 2 Then
            ResolvedCaption.Text = ImportModule.LookupValue(Mid(CodeEntry.Text, 1, 2))
        End If
    End Sub
#End Region
#Region "Collect Rows"
    ''' <summary>
    ''' Report text for each checked row is joined in grid order, with DefaultSlot placed between
    ''' entries but not before the first. For example, if rows 0 and 2 are checked, the result is
    ''' text0 + DefaultSlot + text2. Lo records whether any row has been added yet.
    ''' </summary>
    Public Function TryCollectSelectedRows() As Boolean
        Dim Lp As String = StringTable.GetString0()
        Dim Lo As Integer = 0

        ReportHelpers.OutputBuffer = StringTable.GetString0()
        For Index As Integer = 0 To DataGrid1.RowCount - 1
            Try
                ' A cell that fails CBool shows an error titled with the row index, and the loop
                ' goes on to the next row.
                If CBool(DataGrid1.Item(GetCheckBoxColumn1.Name, Index).Value) Then
                    If Lo = 1 Then
                        Lp = Lp + ReportHelpers.DefaultSlot
                    End If
                    Lo = 1
                    Lp = Lp + BuildReportText(Index)

                End If
            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.GetCachedString7870() & Index)
            End Try
        Next

        If Lo = 0 Then
            ' With nothing checked, the current row is used only if it exists and the user answers
            ' Yes. Otherwise the buffer is cleared and False is returned.
            If DataGrid1.CurrentRow IsNot Nothing AndAlso MsgBox(StringTable.GetString8868(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Lp += BuildReportText(DataGrid1.CurrentRow.Index)
            Else
                Lp = StringTable.GetString0()
                ReportHelpers.OutputBuffer = StringTable.GetString0()
                Return False
            End If
        End If


        ' When the main form's append box is checked and text was collected, the buffer's contents
        ' from the GetCachedString7872 marker onward are appended after a separator, and the
        ' joined result replaces the buffer.
        If Forms2.MainForm.GetInstance().AppendCheckBox.Checked And Lp.Trim <> StringTable.GetString0() Then
            Lp = Lp + StringTable.CachedText1528() + ReportHelpers.OutputBuffer.Substring(ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7872()))
            ReportHelpers.OutputBuffer = Lp
        End If


        Return True
    End Function
#End Region

    ''' <summary>
    ''' This shows the notes panel above the other controls and puts the cursor in its text box.
    ''' </summary>
    Private Sub ShowNotesPanel(ByVal sender As Object, ByVal e As EventArgs)
        GetPanel012.Visible = True
        GetPanel012.BringToFront()
        GetTextBox122.Focus()
    End Sub
End Class

End Namespace
