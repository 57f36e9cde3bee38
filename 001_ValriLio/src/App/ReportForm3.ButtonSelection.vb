' Handles picking an entry in CB1: it validates the choice, turns the index into the code in
' _selectedCode, runs two statements tied to _fileSuffix, then prepares one of two views depending
' on EditMode. With EditMode = 1 it selects Button10 and shows Panel1. Otherwise it builds a
' section key, fills six header labels and four filter combos from queries on that key, then
' selects SectionButton1 and shows DetailPanel. SelectButton uses EditMode to choose between
' GetSecondaryButton and GetPrimaryButton. Each of those sets the shared fields _joinClause,
' _filterText and a title label as a side effect and returns the matching button, which is stored
' in _selectedButton.
Imports App.Forms
Imports Localization
Namespace App
Partial Public Class ReportForm3
    Inherits Form
    Public Sub HandleSelectionClick(sender As Object, e As EventArgs)
        SearchButton.Visible = False
        Button1.Visible = False
        Label6.Visible = True
        Label5.Visible = False
        ' A SelectedIndex of 0 or -1 counts as no choice; the user is told and focus returns to
        ' CB1 without changing any state beyond the visibility toggles above.
        If CB1.SelectedIndex <= 0 Then
            MsgBox(StringTable.CachedString10018, MsgBoxStyle.Information)
            CB1.Focus()
        Else
            ' For period 2020, indices 1 to 3 and 13 are refused. For example, period 2020 with
            ' index 2 shows the message and stops, while index 17 is still allowed.
            If DataHelpers.currentPeriod = 2020 And (CB1.SelectedIndex <= 3 Or CB1.SelectedIndex = 13) Then
                MsgBox(StringTable.CachedString10019, MsgBoxStyle.Information)
                CB1.Focus()
            Else
                ' Indices 13 to 16 keep their own number as the code, index 17 becomes 20, and
                ' every other index goes through MapColumnIndex. For example, index 15 gives code
                ' 15 and index 17 gives code 20.
                Select Case CB1.SelectedIndex
                    Case 13, 14, 15, 16
                        _selectedCode = CB1.SelectedIndex
                    Case 17
                        _selectedCode = 20
                    Case Else
                        _selectedCode = CInt(DataHelpers.MapColumnIndex(CB1.SelectedIndex, StringTable.EmptyText))
                End Select
                ' Any failure here is reported and loading stops. The second statement runs
                ' only when the first call returns True.
                Try
                    If DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetCachedString2947 & _fileSuffix, False, True, StringTable.EmptyText) Then
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & _fileSuffix & StringTable.CachedString10020, True, True, StringTable.EmptyText)
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                    CB1.Focus()
                    Exit Sub
                End Try
                ' In EditMode 1 the header labels and filter combos below are not loaded; only the
                ' button view is prepared.
                If EditMode = 1 Then
                    ' SelectButton runs before the view is shown, so _selectedButton, _joinClause,
                    ' _filterText and the title already match Button10.
                    Me.SelectButton(Button10.Name)
                    ' CB1 is locked once a selection has loaded, so the code cannot change under
                    ' the open view.
                    CB1.Enabled = False
                    ProceedButton.Visible = False
                    Panel1.Visible = True
                    Panel1.BringToFront()
                    Me.ShowButtonView(sender, e)
                Else
                    ' The default key is TablePrefix followed by the code, for example code 7
                    ' gives TablePrefix & "7". It is replaced below for code 20 and for codes 13
                    ' to 16.
                    Dim sectionKey As String = StringTable.TablePrefix & _selectedCode
                    If _selectedCode = 20 Then
                        ' Code 20 reads a separate year-end table in period 2020.
                        If DataHelpers.currentPeriod = 2020 Then
                            sectionKey = StringTable.YearEndTable2020
                        Else
                            sectionKey = StringTable.YearEndTable
                        End If
                    ElseIf _selectedCode >= 13 And _selectedCode <= 16 Then
                        ' Codes 13 to 16 each have a dedicated table rather than the prefixed
                        ' name.
                        Select Case _selectedCode
                            Case 13
                                sectionKey = StringTable.SectionTable13
                            Case 14
                                sectionKey = StringTable.SectionTable14
                            Case 15
                                sectionKey = StringTable.SectionTable15
                            Case 16
                                sectionKey = StringTable.SectionTable16
                        End Select
                    Else
                        sectionKey = StringTable.TablePrefix & _selectedCode
                    End If
                    Try
                        ' Each of the six labels gets the text of its own query on sectionKey. If
                        ' one query fails, the labels before it keep their new text and the rest
                        ' keep their old text.
                        HeaderLabel1.Text = CStr(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString10021 & sectionKey, True))
                        HeaderLabel2.Text = CStr(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10022 & sectionKey, True))
                        HeaderLabel3.Text = CStr(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10023 & sectionKey, True))
                        HeaderLabel4.Text = CStr(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10024 & sectionKey, True))
                        HeaderLabel5.Text = CStr(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10025 & sectionKey, True))
                        HeaderLabel6.Text = CStr(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10026 & sectionKey, True))
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                        CB1.Focus()
                        Exit Sub
                    End Try
                    Try
                        Try
                            ' Errors while clearing are ignored so that filling can still go
                            ' ahead.
                            FilterCombo4.Items.Clear()
                            FilterCombo1.Items.Clear()
                            FilterCombo3.Items.Clear()
                            FilterCombo2.Items.Clear()
                        Catch
                        End Try
                        ' Each combo is filled from a query that combines its own string,
                        ' _fileSuffix, GetString1053 and sectionKey, with AllItemsText passed to
                        ' FillComboBox.
                        DataHelpers.FillComboBox(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10027 & _fileSuffix & StringTable.GetString1053 & sectionKey, FilterCombo1, StringTable.AllItemsText, False)
                        DataHelpers.FillComboBox(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10028 & _fileSuffix & StringTable.GetString1053 & sectionKey, FilterCombo2, StringTable.AllItemsText, False)
                        DataHelpers.FillComboBox(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10029 & _fileSuffix & StringTable.GetString1053 & sectionKey, FilterCombo3, StringTable.AllItemsText, False)
                        DataHelpers.FillComboBox(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10030 & _fileSuffix & StringTable.GetString1053 & sectionKey, FilterCombo4, StringTable.AllItemsText, False)
                        ' The two fixed entries go in at positions 1 and 2, after whatever
                        ' FillComboBox put first. When the list is empty, AllItemsText is added at
                        ' 0 first, because Insert at index 1 on an empty list throws
                        ' ArgumentOutOfRangeException. For example, [All, A, B] becomes [All, x,
                        ' y, A, B], and [] becomes [All, x, y].
                        If FilterCombo1.Items.Count > 0 Then
                            FilterCombo1.Items.Insert(1, StringTable.CachedString9755)
                            FilterCombo1.Items.Insert(2, StringTable.GetString10031)
                        Else
                            FilterCombo1.Items.Insert(0, StringTable.AllItemsText)
                            FilterCombo1.Items.Insert(1, StringTable.CachedString9755)
                            FilterCombo1.Items.Insert(2, StringTable.GetString10031)
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                        CB1.Focus()
                        Exit Sub
                    End Try
                    ' Outside EditMode 1 the detail view always opens on SectionButton1, so its
                    ' join clause, filter and title are set before ShowDetailView.
                    Me.SelectButton(SectionButton1.Name)
                    CB1.Enabled = False
                    ProceedButton.Visible = False
                    DetailPanel.Visible = True
                    Me.ShowDetailView(sender, e)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Matches buttonName against the Name of each section button and returns that button, or
    ''' Nothing if none match. Fields are changed only in the matching case. If two buttons shared a
    ''' name, the first case listed would win.
    ''' </summary>
    Private Function GetPrimaryButton(ByVal buttonName As String) As Button
        Dim result As Button = Nothing
        Select Case buttonName
            Case SectionButton1.Name
                _joinClause = StringTable.DefaultJoinClause
                SectionTitleLabel.Text = StringTable.GetString10032
                ' IIf evaluates both branches and returns an Object, which CType turns back into a
                ' String. From period 2024 on, CachedString5387 goes between the two filter parts.
                ' For example, 2024 includes it and 2023 inserts EmptyText.
                _filterText = StringTable.GetString10033 & CType(IIf(DataHelpers.currentPeriod >= 2024, StringTable.CachedString5387, StringTable.EmptyText), String) & StringTable.GetString10034 & _fileSuffix & StringTable.EmptyText
                result = SectionButton1
            Case SectionButton2.Name
                _joinClause = StringTable.GetString4804
                SectionTitleLabel.Text = StringTable.GetString10035
                _filterText = StringTable.GetString10036 & CType(IIf(DataHelpers.currentPeriod >= 2024, StringTable.CachedString5387, StringTable.EmptyText), String) & StringTable.GetString10034 & _fileSuffix & StringTable.EmptyText
                result = SectionButton2
            Case SectionButton3.Name
                _joinClause = StringTable.GetString4841
                SectionTitleLabel.Text = StringTable.GetString10037
                _filterText = StringTable.GetString10038 & CType(IIf(DataHelpers.currentPeriod >= 2024, StringTable.CachedString5387, StringTable.EmptyText), String) & StringTable.GetString10034 & _fileSuffix & StringTable.EmptyText
                result = SectionButton3
            Case SectionButton4.Name
                _joinClause = StringTable.GetString4840
                SectionTitleLabel.Text = StringTable.GetString10039
                _filterText = StringTable.GetString10040 & CType(IIf(DataHelpers.currentPeriod >= 2024, StringTable.CachedString5387, StringTable.EmptyText), String) & StringTable.GetString10034 & _fileSuffix & StringTable.EmptyText
                result = SectionButton4
            Case SectionButton5.Name
                ' SectionButton5 through SectionButton8 build their filter from one string plus
                ' _fileSuffix, with no dependence on the period.
                _joinClause = StringTable.GetText3501
                SectionTitleLabel.Text = StringTable.GetString10041
                _filterText = StringTable.GetString10042 & _fileSuffix & StringTable.EmptyText
                result = SectionButton5
            Case SectionButton6.Name
                _joinClause = StringTable.CachedString9814
                SectionTitleLabel.Text = StringTable.GetString10043
                _filterText = StringTable.GetString10044 & _fileSuffix & StringTable.EmptyText
                result = SectionButton6
            Case SectionButton7.Name
                _joinClause = StringTable.CachedString9812
                SectionTitleLabel.Text = StringTable.GetString10045
                _filterText = StringTable.GetString10046 & _fileSuffix & StringTable.EmptyText
                result = SectionButton7
            Case SectionButton8.Name
                _joinClause = StringTable.CachedString9810
                SectionTitleLabel.Text = StringTable.GetString10047
                _filterText = StringTable.GetString10048 & _fileSuffix & StringTable.EmptyText
                result = SectionButton8
            Case SectionButton9.Name
                ' SectionButton9 and SectionButton10 set AltTitleLabel and leave _filterText and
                ' SectionTitleLabel as the previous selection left them.
                _joinClause = StringTable.GetString10049
                AltTitleLabel.Text = StringTable.GetString10050
                result = SectionButton9
            Case SectionButton10.Name
                _joinClause = StringTable.GetString10051
                AltTitleLabel.Text = StringTable.GetString10052
                result = SectionButton10
        End Select
        Return result
    End Function
    ''' <summary>
    ''' Used when EditMode = 1. Several entries reuse join clauses, titles or filter strings from
    ''' the primary set. Button10 shares the join clause and title of SectionButton5 but has its own
    ''' filter string. Button8 and Button7 reuse the filter strings of SectionButton7 and
    ''' SectionButton8.
    ''' </summary>
    Private Function GetSecondaryButton(ByVal buttonName As String) As Button
        Dim result As Button = Nothing
        Select Case buttonName
            Case Button10.Name
                _joinClause = StringTable.GetText3501
                SectionTitleLabel.Text = StringTable.GetString10041
                _filterText = StringTable.GetString10053 & _fileSuffix & StringTable.EmptyText
                result = Button10
            Case Button9.Name
                _joinClause = StringTable.CachedString9814
                SectionTitleLabel.Text = StringTable.GetString10043
                _filterText = StringTable.GetString10054 & _fileSuffix & StringTable.EmptyText
                result = Button9
            Case Button5.Name
                _joinClause = StringTable.GetString849
                SectionTitleLabel.Text = StringTable.GetString10055
                _filterText = StringTable.GetString10056 & _fileSuffix & StringTable.EmptyText
                result = Button5
            Case Button4.Name
                _joinClause = StringTable.CachedString9902
                SectionTitleLabel.Text = StringTable.GetString10057
                _filterText = StringTable.GetString10058 & _fileSuffix & StringTable.EmptyText
                result = Button4
            Case Button3.Name
                _joinClause = StringTable.GetString5076
                SectionTitleLabel.Text = StringTable.GetString10059
                _filterText = StringTable.GetString10060 & _fileSuffix & StringTable.EmptyText
                result = Button3
            Case Button8.Name
                _joinClause = StringTable.CachedString9812
                SectionTitleLabel.Text = StringTable.GetString10061
                _filterText = StringTable.GetString10046 & _fileSuffix & StringTable.EmptyText
                result = Button8
            Case Button7.Name
                _joinClause = StringTable.CachedString9810
                SectionTitleLabel.Text = StringTable.GetString10062
                _filterText = StringTable.GetString10048 & _fileSuffix & StringTable.EmptyText
                result = Button7
        End Select
        Return result
    End Function
    ''' <summary>
    ''' buttonName must belong to the button set for the current EditMode. Otherwise result is
    ''' Nothing and setting Name below raises NullReferenceException.
    ''' </summary>
    Private Sub SelectButton(ByVal buttonName As String)
        Dim result As Button = Nothing
        If EditMode = 1 Then
            result = Me.GetSecondaryButton(buttonName)
        Else
            result = Me.GetPrimaryButton(buttonName)
        End If
        _selectedButton = result
        ' Because the match was made on Name, this writes back the value the button already had.
        _selectedButton.Name = buttonName
    End Sub
End Class
End Namespace
