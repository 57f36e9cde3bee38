' Loads one compliance record into the report form and handles the form's mode switch, close
' prompt and key navigation. LoadRecord runs a query keyed by QuarterIndex and AssessmentIndex and
' copies the first returned row into party text boxes, the shared PeriodHelpers period texts, the
' filing-frequency radio buttons and the date fields. When no row exists, it calls
' ShowCalculatedFields instead, which fills the same fields from settings and a running counter.
' OnModeSelectedIndexChanged sets SelectedPeriodIndex and swaps the visible panel before
' reloading, and ShowCalculatedFields uses that index to choose its branch.
Imports System.Data.OleDb
Imports Localization
Imports App.Forms

Namespace App
Partial Public Class Cmp08ReportForm
    Inherits Form

    Public Sub LoadRecord()
        Try
            ' The query text is built by placing QuarterIndex and AssessmentIndex between two
            ' string-table fragments. The command and reader are kept in fields so the single
            ' close call at the end can release them on every path.
            _dbCommand = New OleDbCommand(StringTable.GetCachedString9366() & QuarterIndex & StringTable.GetString9280() & AssessmentIndex, DataHelpers.ConnectionHolder3.Connection)
            _dataReader = _dbCommand.ExecuteReader
            ' Only the first row is read. Any further rows the query returns are ignored.
            _dataReader.Read()
            ' With no matching row, nothing is read from the database, so SelectedPeriodIndex
            ' keeps whatever value it already had (for example the one set by
            ' OnModeSelectedIndexChanged), and ShowCalculatedFields branches on it.
            If _dataReader.HasRows Then
                ' Any failure reading a column leaves the remaining fields unfilled and shows an
                ' error message. Fields already assigned above the failing one keep their new values.
                Try
                    ' The raw column value is assigned straight to the index, relying on implicit
                    ' conversion. A null or non-numeric value throws here, before any other field
                    ' is filled.
                    SelectedPeriodIndex = _dataReader(StringTable.GetCachedString9367())
                    CType(TxtPartyName, TextBox).Text = _dataReader(StringTable.GetCachedString9368()).ToString
                    CType(TxtPartyGstin, TextBox).Text = _dataReader(StringTable.GetString972()).ToString
                    CType(TxtPartyState, TextBox).Text = _dataReader(StringTable.GetPartyStateColumn()).ToString
                    PeriodHelpers.InitialTitle = _dataReader(StringTable.GetCachedString9369()).ToString
                    PeriodHelpers.EmptyText = _dataReader(StringTable.GetCachedString9370()).ToString
                    PeriodHelpers.BlankValue = _dataReader(StringTable.GetCachedString9371()).ToString
                    PeriodHelpers.SeparatorText = _dataReader(StringTable.GetCachedString9372()).ToString
                    ' Errors while toggling label visibility are swallowed, so a failure here does
                    ' not stop the rest of the record from loading.
                    Try
                        ' Each quarter's text controls a pair of labels, which are shown only when
                        ' that text equals the GetText3649 string. For example, when InitialTitle
                        ' matches, LblIif4 and LblIif5 become visible.
                        LblIif4.Visible = IIf(PeriodHelpers.InitialTitle = StringTable.GetText3649(), True, False)
                        LblIif5.Visible = IIf(PeriodHelpers.InitialTitle = StringTable.GetText3649(), True, False)
                        LblIif7.Visible = IIf(PeriodHelpers.EmptyText = StringTable.GetText3649(), True, False)
                        LblIif8.Visible = IIf(PeriodHelpers.EmptyText = StringTable.GetText3649(), True, False)
                        LblIif10.Visible = IIf(PeriodHelpers.BlankValue = StringTable.GetText3649(), True, False)
                        LblIif11.Visible = IIf(PeriodHelpers.BlankValue = StringTable.GetText3649(), True, False)
                        LblIif1.Visible = IIf(PeriodHelpers.SeparatorText = StringTable.GetText3649(), True, False)
                        LblIif2.Visible = IIf(PeriodHelpers.SeparatorText = StringTable.GetText3649(), True, False)
                    Catch
                    End Try
                    ' This block mirrors the one above. Each quarter's first two DtTo fields are
                    ' disabled exactly when its label pair is shown, and the third month field is
                    ' never toggled. Errors are swallowed here as well.
                    Try
                        CType(DtToQ1M1, Control).Enabled = IIf(PeriodHelpers.InitialTitle = StringTable.GetText3649(), False, True)
                        CType(DtToQ1M2, Control).Enabled = IIf(PeriodHelpers.InitialTitle = StringTable.GetText3649(), False, True)
                        CType(DtToQ2M1, Control).Enabled = IIf(PeriodHelpers.EmptyText = StringTable.GetText3649(), False, True)
                        CType(DtToQ2M2, Control).Enabled = IIf(PeriodHelpers.EmptyText = StringTable.GetText3649(), False, True)
                        CType(DtToQ3M1, Control).Enabled = IIf(PeriodHelpers.BlankValue = StringTable.GetText3649(), False, True)
                        CType(DtToQ3M2, Control).Enabled = IIf(PeriodHelpers.BlankValue = StringTable.GetText3649(), False, True)
                        CType(DtToQ4M1, Control).Enabled = IIf(PeriodHelpers.SeparatorText = StringTable.GetText3649(), False, True)
                        CType(DtToQ4M2, Control).Enabled = IIf(PeriodHelpers.SeparatorText = StringTable.GetText3649(), False, True)
                    Catch
                    End Try
                    ' The frequency is stored in DataHelpers as well as applied to the form, so
                    ' code reading DataHelpers.FilingFrequency after a load sees this record's
                    ' value.
                    DataHelpers.FilingFrequency = _dataReader(StringTable.CachedString5440()).ToString
                    ' RdQuarterly is checked only on an exact match with the GetText3649 string.
                    ' Because RdMonthly is set to its negation on the next line, exactly one of
                    ' the two ends up checked.
                    RdQuarterly.Checked = IIf(DataHelpers.FilingFrequency = StringTable.GetText3649(), True, False)
                    RdMonthly.Checked = Not RdQuarterly.Checked
                    ' The four period labels echo the texts just stored in PeriodHelpers, in
                    ' quarter order Q1 to Q4.
                    LblPeriodAtSiteQ1.Text = PeriodHelpers.InitialTitle
                    LblPeriodAtSiteQ2.Text = PeriodHelpers.EmptyText
                    LblPeriodAtSiteQ3.Text = PeriodHelpers.BlankValue
                    LblPeriodAtSiteQ4.Text = PeriodHelpers.SeparatorText
                    ' Each From and To date field takes its own column, assigned Q4 first and then
                    ' Q1 to Q3. ToString turns database nulls into empty text rather than
                    ' throwing.
                    CType(DtFromQ4M1, MaskedTextBox).Text = _dataReader(StringTable.GetCachedString9373()).ToString
                    CType(DtFromQ4M2, MaskedTextBox).Text = _dataReader(StringTable.GetCachedString9374()).ToString
                    CType(DtFromQ4M3, MaskedTextBox).Text = _dataReader(StringTable.GetCachedString9375()).ToString
                    CType(DtFromQ1M1, MaskedTextBox).Text = _dataReader(StringTable.GetCachedString9376()).ToString
                    CType(DtFromQ1M2, MaskedTextBox).Text = _dataReader(StringTable.GetCachedString9377()).ToString
                    CType(DtFromQ1M3, MaskedTextBox).Text = _dataReader(StringTable.GetCachedString9378()).ToString
                    CType(DtFromQ2M1, MaskedTextBox).Text = _dataReader(StringTable.GetCachedString9379()).ToString
                    CType(DtFromQ2M2, MaskedTextBox).Text = _dataReader(StringTable.GetCachedString9380()).ToString
                    CType(DtFromQ2M3, MaskedTextBox).Text = _dataReader(StringTable.GetCachedString9381()).ToString
                    CType(DtFromQ3M1, MaskedTextBox).Text = _dataReader(StringTable.GetCachedString9382()).ToString
                    CType(DtFromQ3M2, MaskedTextBox).Text = _dataReader(StringTable.GetCachedString9383()).ToString
                    CType(DtFromQ3M3, MaskedTextBox).Text = _dataReader(StringTable.GetCachedString9384()).ToString
                    CType(DtToQ4M1, MaskedTextBox).Text = _dataReader(StringTable.GetCachedString9385()).ToString
                    CType(DtToQ4M2, MaskedTextBox).Text = _dataReader(StringTable.GetCachedString9386()).ToString
                    CType(DtToQ4M3, MaskedTextBox).Text = _dataReader(StringTable.GetCachedString9387()).ToString
                    CType(DtToQ1M1, MaskedTextBox).Text = _dataReader(StringTable.GetCachedString9388()).ToString
                    CType(DtToQ1M2, MaskedTextBox).Text = _dataReader(StringTable.GetCachedString9389()).ToString
                    CType(DtToQ1M3, MaskedTextBox).Text = _dataReader(StringTable.GetCachedString9390()).ToString
                    CType(DtToQ2M1, MaskedTextBox).Text = _dataReader(StringTable.GetCachedString9391()).ToString
                    CType(DtToQ2M2, MaskedTextBox).Text = _dataReader(StringTable.GetCachedString9392()).ToString
                    CType(DtToQ2M3, MaskedTextBox).Text = _dataReader(StringTable.GetCachedString9393()).ToString
                    CType(DtToQ3M1, MaskedTextBox).Text = _dataReader(StringTable.GetCachedString9394()).ToString
                    CType(DtToQ3M2, MaskedTextBox).Text = _dataReader(StringTable.GetCachedString9395()).ToString
                    CType(DtToQ3M3, MaskedTextBox).Text = _dataReader(StringTable.GetCachedString9396()).ToString
                    ' DtCmp08Anl and the next field, DtAnnualStart, read the same column, so they
                    ' always show identical text after a load.
                    CType(DtCmp08Anl, MaskedTextBox).Text = _dataReader(StringTable.GetCachedString9397()).ToString
                    CType(DtAnnualStart, MaskedTextBox).Text = _dataReader(StringTable.GetCachedString9397()).ToString
                    CType(DtAnnualEnd, MaskedTextBox).Text = _dataReader(StringTable.GetCachedString9398()).ToString
                    CType(DtFilingDueQ1, MaskedTextBox).Text = _dataReader(StringTable.GetCachedString9399()).ToString
                    CType(DtFilingDueQ2, MaskedTextBox).Text = _dataReader(StringTable.GetCachedString9400()).ToString
                    CType(DtFilingDueQ3, MaskedTextBox).Text = _dataReader(StringTable.GetCachedString9401()).ToString
                    CType(DtFilingDueQ4, MaskedTextBox).Text = _dataReader(StringTable.GetCachedString9402()).ToString
                    CType(DtCmp08DueQ1, MaskedTextBox).Text = _dataReader(StringTable.GetCachedString9403()).ToString
                    CType(DtCmp08DueQ2, MaskedTextBox).Text = _dataReader(StringTable.GetCachedString9404()).ToString
                    CType(DtCmp08DueQ3, MaskedTextBox).Text = _dataReader(StringTable.GetCachedString9405()).ToString
                    CType(DtCmp08DueQ4, MaskedTextBox).Text = _dataReader(StringTable.GetCachedString9406()).ToString
                Catch
                    ' The message combines a fixed prefix with the description held in the VB Err
                    ' object from the failing read.
                    MsgBox(StringTable.GetCachedString9407() & Err.Description, MsgBoxStyle.Critical)
                End Try
            Else
                ' Only reached when the query ran but matched nothing. A query failure goes to the
                ' outer Catch instead and does not fill calculated values.
                ShowCalculatedFields()
            End If
        Catch ex As Exception
            ' Covers failures in building or executing the command, using the same message prefix
            ' as the inner handler.
            MsgBox(StringTable.GetCachedString9407() & Err.Description, MsgBoxStyle.Critical)
        End Try
        ' This sits outside the Try, so it runs after success, after an empty result and after
        ' either error message.
        DataHelpers.CloseReader(_dbCommand, _dataReader, Nothing)
    End Sub
    ''' <summary>
    ''' Fills the form with computed defaults when no stored record exists. Each date text is a
    ''' prefix, a string-table fragment and DataHelpers.RunCounter, with Q3 and Q4 fields mostly
    ''' using RunCounter + 1. Because + binds tighter than &amp;, the counter is incremented before
    ''' it is appended, so a counter of 7 appends 8.
    ''' </summary>
    Public Sub ShowCalculatedFields()
        Try
            ' Party details come from the settings store, not the database.
            CType(TxtPartyName, TextBox).Text = DataHelpers.SettingsStore(DataHelpers.PartyNameKey)
            CType(TxtPartyGstin, TextBox).Text = DataHelpers.SettingsStore(DataHelpers.PartyGstinKey)
            CType(TxtPartyState, TextBox).Text = DataHelpers.SettingsStore(DataHelpers.PartyStateKey)
            ' Index 9, set when CmbMode index 2 is chosen, fills only the four Cmp08 due fields.
            ' Every other index fills only the From, To and filing-due fields. Fields outside the
            ' chosen branch keep their previous text.
            Select Case SelectedPeriodIndex
                Case 9
                    ' Uses the same fragments as the filing-due fields below but with the
                    ' AssessmentType prefix, and the same split: Q1 and Q2 use the counter, Q3 and
                    ' Q4 use the counter plus one.
                    CType(DtCmp08DueQ1, MaskedTextBox).Text = AssessmentType & StringTable.GetCachedString9408() & DataHelpers.RunCounter
                    CType(DtCmp08DueQ2, MaskedTextBox).Text = AssessmentType & StringTable.GetCachedString9409() & DataHelpers.RunCounter
                    CType(DtCmp08DueQ3, MaskedTextBox).Text = AssessmentType & StringTable.GetCachedString9410() & DataHelpers.RunCounter + 1
                    CType(DtCmp08DueQ4, MaskedTextBox).Text = AssessmentType & StringTable.GetCachedString9411() & DataHelpers.RunCounter + 1
                Case Else
                    ' Q4's first two months and Q3's third month take the incremented counter,
                    ' while the other months take the counter as is. The To fields below repeat
                    ' this pattern with FooterText as the prefix.
                    CType(DtFromQ4M1, MaskedTextBox).Text = PartyState & StringTable.GetCachedString9412() & DataHelpers.RunCounter + 1
                    CType(DtFromQ4M2, MaskedTextBox).Text = PartyState & StringTable.GetCachedString9413() & DataHelpers.RunCounter + 1
                    CType(DtFromQ4M3, MaskedTextBox).Text = PartyState & StringTable.GetCachedString9411() & DataHelpers.RunCounter
                    CType(DtFromQ1M1, MaskedTextBox).Text = PartyState & StringTable.GetCachedString9414() & DataHelpers.RunCounter
                    CType(DtFromQ1M2, MaskedTextBox).Text = PartyState & StringTable.GetCachedString9415() & DataHelpers.RunCounter
                    CType(DtFromQ1M3, MaskedTextBox).Text = PartyState & StringTable.GetCachedString9408() & DataHelpers.RunCounter
                    CType(DtFromQ2M1, MaskedTextBox).Text = PartyState & StringTable.GetCachedString9416() & DataHelpers.RunCounter
                    CType(DtFromQ2M2, MaskedTextBox).Text = PartyState & StringTable.GetCachedString9417() & DataHelpers.RunCounter
                    CType(DtFromQ2M3, MaskedTextBox).Text = PartyState & StringTable.GetCachedString9409() & DataHelpers.RunCounter
                    CType(DtFromQ3M1, MaskedTextBox).Text = PartyState & StringTable.GetCachedString9418() & DataHelpers.RunCounter
                    CType(DtFromQ3M2, MaskedTextBox).Text = PartyState & StringTable.GetCachedString9419() & DataHelpers.RunCounter
                    CType(DtFromQ3M3, MaskedTextBox).Text = PartyState & StringTable.GetCachedString9410() & DataHelpers.RunCounter + 1
                    CType(DtToQ4M1, MaskedTextBox).Text = FooterText & StringTable.GetCachedString9412() & DataHelpers.RunCounter + 1
                    CType(DtToQ4M2, MaskedTextBox).Text = FooterText & StringTable.GetCachedString9413() & DataHelpers.RunCounter + 1
                    CType(DtToQ4M3, MaskedTextBox).Text = FooterText & StringTable.GetCachedString9411() & DataHelpers.RunCounter
                    CType(DtToQ1M1, MaskedTextBox).Text = FooterText & StringTable.GetCachedString9414() & DataHelpers.RunCounter
                    CType(DtToQ1M2, MaskedTextBox).Text = FooterText & StringTable.GetCachedString9415() & DataHelpers.RunCounter
                    CType(DtToQ1M3, MaskedTextBox).Text = FooterText & StringTable.GetCachedString9408() & DataHelpers.RunCounter
                    CType(DtToQ2M1, MaskedTextBox).Text = FooterText & StringTable.GetCachedString9416() & DataHelpers.RunCounter
                    CType(DtToQ2M2, MaskedTextBox).Text = FooterText & StringTable.GetCachedString9417() & DataHelpers.RunCounter
                    CType(DtToQ2M3, MaskedTextBox).Text = FooterText & StringTable.GetCachedString9409() & DataHelpers.RunCounter
                    CType(DtToQ3M1, MaskedTextBox).Text = FooterText & StringTable.GetCachedString9418() & DataHelpers.RunCounter
                    CType(DtToQ3M2, MaskedTextBox).Text = FooterText & StringTable.GetCachedString9419() & DataHelpers.RunCounter
                    CType(DtToQ3M3, MaskedTextBox).Text = FooterText & StringTable.GetCachedString9410() & DataHelpers.RunCounter + 1
                    ' Filing-due texts use _fallbackText as the prefix with the same quarter split
                    ' as the Cmp08 due fields.
                    CType(DtFilingDueQ1, MaskedTextBox).Text = _fallbackText & StringTable.GetCachedString9408() & DataHelpers.RunCounter
                    CType(DtFilingDueQ2, MaskedTextBox).Text = _fallbackText & StringTable.GetCachedString9409() & DataHelpers.RunCounter
                    CType(DtFilingDueQ3, MaskedTextBox).Text = _fallbackText & StringTable.GetCachedString9410() & DataHelpers.RunCounter + 1
                    CType(DtFilingDueQ4, MaskedTextBox).Text = _fallbackText & StringTable.GetCachedString9411() & DataHelpers.RunCounter + 1
            End Select
        Catch ex As Exception
            ' The error prefix differs from the one LoadRecord uses, so the two failures can be
            ' told apart.
            MsgBox(StringTable.GetCachedString9420() & Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the main window's default instance and then shows it again modally. ShowDialog blocks
    ''' this handler until that window is closed.
    ''' </summary>
    Private Sub ReopenMainWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Forms2.MainForm.DefaultInstance().Close()
        Forms2.MainForm.DefaultInstance().ShowDialog()
    End Sub
    ''' <summary>
    ''' The save prompt appears only while _isDirty is False, and SaveRecord runs only on Yes. The
    ''' form closes in every case, whatever the answer.
    ''' </summary>
    Private Sub ConfirmAndClose(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If _isDirty = False Then
            If MsgBox(StringTable.GetCachedString9421(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                SaveRecord()
            End If
        End If
        Close()
    End Sub
    ''' <summary>
    ''' Passes the sending control and the pressed key code to the shared navigation helper. The
    ''' event's Handled flag is left untouched.
    ''' </summary>
    Private Sub HandleKeyDown2(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        DataHelpers.HandleNavigationKey(sender, e.KeyCode)
    End Sub
    ''' <summary>
    ''' Index 0 does nothing and triggers no reload. Index 2 shows the composite panel with period
    ''' 9. Indexes 1 and 3 show the regular group with periods 1 and 3. Any higher index reloads
    ''' while keeping the current period.
    ''' </summary>
    Private Sub OnModeSelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If CmbMode.SelectedIndex > 0 Then
            If CmbMode.SelectedIndex = 2 Then
                SelectedPeriodIndex = 9
                GrpRegular.Visible = False
                CompositePanel.Visible = True
                CompositePanel.BringToFront()
            ElseIf CmbMode.SelectedIndex = 1 Then
                SelectedPeriodIndex = 1
                CompositePanel.Visible = False
                GrpRegular.Visible = True
                GrpRegular.BringToFront()
            ElseIf CmbMode.SelectedIndex = 3 Then
                SelectedPeriodIndex = 3
                CompositePanel.Visible = False
                CompositePanel.Visible = False
                GrpRegular.Visible = True
                GrpRegular.BringToFront()
            End If
            ' The reload follows the panel switch. If a stored row exists, LoadRecord overwrites
            ' the SelectedPeriodIndex set above with the record's own value.
            LoadRecord()
        End If
    End Sub

End Class
End Namespace
