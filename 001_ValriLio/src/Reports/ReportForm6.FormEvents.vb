' Event handlers and helpers for the ReportForm6 selection form, which reads shared state
' (CurrentMode, Mode, IsLinked, IsReady, IsFiltered, ImportModule.RecordValues, DataHelpers) and
' drives controls on MainForm. The Load handler hides the form, configures titles, visibility,
' date fields and lookup text boxes for one of three variants chosen by CurrentMode, and shows the
' form as its last step. F10 or the confirm path checks that a main account was entered and then
' opens the report through ReportHelpers.ShowReportForm. Escape either applies the booking grid
' selection or closes, and the FormClosing handler hands focus back to a MainForm control picked
' by the same mode flags. UpdateCellValues adds one _dbReader row into month and total buckets,
' and GetDisplayLabel turns a month number into its caption.
Imports App.Forms
Imports DataEntry
Imports Localization

Namespace Reports
Partial Public Class ReportForm6
    Inherits Form

    ''' <summary>
    ''' Compared with CurrentMode in OnFormLoad to select the main-account layout, which hides the
    ''' sort options and forces chkAmounts on.
    ''' </summary>
    Public ReadOnly MainAccountMode As Object ' Für Druckform Umsatzliste Hauptkonto (wird per Radioklick gesetzt)

    '27.6.2017

#Region "Ausgelagerte Routinen"
    ''' <summary>
    ''' Adds the four value columns of the current _dbReader row into values, which is late bound
    ''' and must hold month-indexed arrays at every other slot with a running total two slots after
    ''' each. It always returns True, even when the row was skipped.
    ''' </summary>
    Public Function UpdateCellValues(ByRef values, listType) As Object


        ' Choice33 writes to the odd slots (arrays at 1, 5, 9, 13, totals at 3, 7, 11, 15) and
        ' every other list type writes to the even slots. Both layouts can therefore share one
        ' values structure.
        If listType = BalanceTools.Choice33 Then
            ' Monatsvariante
            Dim month As Integer

            ' Any exception is swallowed, and additions made before the failing line stay in
            ' place. If ParseMonth fails, nothing is added. If values(5)(month) fails, slots 1 and
            ' 3 already hold the row.
            Try
                ' Voraussetzung für diesen Code ist, dass Monat < Dezember sind

                month = DateHelper.ParseMonth(_dbReader(StringTable.MonthColumn()))
                ' Example: a row with month 3 and ValueColumn1 = 100 adds 100 to values(1)(3) and
                ' 100 to values(3). The month array and its total therefore stay in step.
                values(1)(month) += _dbReader(StringTable.ValueColumn1())
                values(3) += _dbReader(StringTable.ValueColumn1())
                values(5)(month) += _dbReader(StringTable.ValueColumn2())
                values(7) += _dbReader(StringTable.ValueColumn2())
                values(9)(month) += _dbReader(StringTable.ValueColumn3())
                values(11) += _dbReader(StringTable.ValueColumn3())
                values(13)(month) += _dbReader(StringTable.ValueColumn4())
                values(15) += _dbReader(StringTable.ValueColumn4())


            Catch
                ' Wir wollen über alle Fehler weg gehen, weil es möglich sein kann, dass bis zum Jahresende nicht alle Monate bebucht sind
            End Try

        Else
            ' Sonst hier Salden, oder Umsatzliste Hauptkonto


            Try
                ' Voraussetzung für diesen Code ist, dass Monat < Dezember sind

                Dim month As Integer
                ' The same month parse as above, but the sums go to the even slot pairs (2/4, 6/8,
                ' 10/12, 14/16).
                month = DateHelper.ParseMonth(_dbReader(StringTable.MonthColumn()))
                values(2)(month) += _dbReader(StringTable.ValueColumn1())
                values(4) += _dbReader(StringTable.ValueColumn1())

                values(6)(month) += _dbReader(StringTable.ValueColumn2())
                values(8) += _dbReader(StringTable.ValueColumn2())
                values(10)(month) += _dbReader(StringTable.ValueColumn3())
                values(12) += _dbReader(StringTable.ValueColumn3())
                values(14)(month) += _dbReader(StringTable.ValueColumn4())
                values(16) += _dbReader(StringTable.ValueColumn4())


            Catch
                ' Wir wollen über alle Fehler weg gehen, weil es möglich sein kann, dass bis zum Jahresende nicht alle Monate bebucht sind
            End Try
        End If

        ' Callers get no signal of a skipped row, because the Catch blocks leave the result
        ' unchanged.
        Return True
    End Function
    ''' <summary>
    ''' Maps 1 to 12 to a localized month caption taken from StringTable. The string ids run 880 to
    ''' 882 for months 1 to 3 and 871 to 879 for months 4 to 12, so they do not follow month order
    ''' and each Case must keep its own id.
    ''' </summary>
    Public Function GetDisplayLabel(monthNumber) As Object
        Dim label As String
        ' This default of 12 spaces is what comes back for 0, 13, Nothing or any value that no
        ' Case matches.
        label = Space(12)
        Select Case monthNumber ' Monatsnummer
            Case 1 ' J
                label = StringTable.GetString880()
            Case 2 ' F
                label = StringTable.GetString881()
            Case 3 ' M
                label = StringTable.GetString882()
            Case 4 ' A
                label = StringTable.GetString871()
            Case 5 ' M
                label = StringTable.GetString872()
            Case 6 ' J
                label = StringTable.GetString873()
            Case 7 ' J
                label = StringTable.GetString874()
            Case 8 ' A
                label = StringTable.GetString875()
            Case 9 ' S
                label = StringTable.GetString876()
            Case 10 ' O
                label = StringTable.GetString877()
            Case 11 ' N
                label = StringTable.GetString878()
            Case 12 ' D
                label = StringTable.GetString879()
        End Select

        Return label
    End Function

    ''' <summary>
    ''' Runs on every close, including Escape and the Close call in OnCloseRequested. It makes the
    ''' MainForm selection panel visible again and then opens and focuses a MainForm control chosen
    ''' by the same flags that OnFormLoad used.
    ''' </summary>
    Private Sub FocusAfterClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        MainForm.pnlAuswahl.Visible = True
        ' The blank-mode variant returns to the account identification drop-down and focuses
        ' either the monthly print button (Choice33) or the new-search button.
        If CurrentMode = BlankValue Then
            ' Radioklick auf Salden oder Monatsumsatzliste  
            ' Für globales control über Form Code setzen
            MainForm.divFrmKontoidentifikation.ShowDropDown()

            If Mode = BalanceTools.Choice33 Then
                MainForm.btnMonatsumsatzlisteDruck.Select()
            Else
                MainForm.btnNeueSuche.Select()
            End If
        Else
            ' In the other modes, IsReady takes precedence over IsLinked. When neither is set,
            ' only the drop-down opens and no button is selected.
            If IsReady Then
                MainForm.cboBa.ShowDropDown()
                MainForm.btnNeueSuche2.Select()
            Else
                MainForm.divFrmKontoidentifikation.ShowDropDown()
                If IsLinked Then
                    ' #42 
                    MainForm.btnNeueSucheKonto.Select()
                End If
            End If
        End If

    End Sub


    ''' <summary>
    ''' F10 acts as confirm and Escape or Alt+F4 as close request. Other keys are ignored here.
    ''' </summary>
    Private Sub OnKeyDownShortcut(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 Then
            OnConfirmClick(sender, e)
        ElseIf e.KeyCode = Keys.Escape Or (e.Alt And e.KeyCode = Keys.F4) Then
            e.Handled = True
            OnCloseRequested(sender, e)
        End If
    End Sub


    ''' <summary>
    ''' The form stays hidden while it is configured, and each variant calls Me.Show only after its
    ''' controls are set. An exception before that point leaves the form hidden with only the
    ''' message box shown.
    ''' </summary>
    Private Sub OnFormLoad(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' Form genau initialisieren und vorbelegen
            Me.Hide()
            ' The form is positioned and sized before any control is configured; the -1 arguments
            ' and True are passed to ArrangeChildForm as they are.
            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)

            ' Technische Vorarbeiten
            ' DB-Pfad festlegen
            gridBookings.DbSourceFile = DataHelpers.CurrentPath & StringTable.GetString1020()


            ' vorbelegte Ausgabe der Listenkopfdaten
            ReloadGridLayout()

            ' Three variants follow: BlankValue (account or balance search), ModeEdit (text
            ' search), and any other mode (main-account and booking entry). Each ends by copying
            ' lblTitle to MainForm.lblUeberschrift and showing the form.
            If CurrentMode = BlankValue Then

                ' globale Form1 teilweise augh verschieben, wie die Form1 bei Radisklck auf Konto/Salden
                lblTitle.Text = IIf(Mode = BalanceTools.Choice33, StringTable.GetString14551(), StringTable.CachedString18223()) _
                         + StringTable.LookupString18640()
                grpSortOrder.Visible = False
                pnlAmountRange.Visible = False
                chkDetails.Visible = False
                grpAccountSearch.Visible = True
                lblCutoffDate.Visible = True

                lblCounterAccount.Visible = True
                dtpCutoffDate.Visible = True


                ' TextboxGrid Monatsumsatzliste
                txtSearchAccount.DbSourcePath = DataHelpers.CurrentPath

                ' Limits the account lookup to records matching BalanceTools.Choice26. The same
                ' condition is used for txtCounterAccount below.
                txtSearchAccount.DbCondition = StringTable.StringAt7195() & BalanceTools.Choice26

                ' DbFieldNames, DbFieldWidth and DbGridHeadText are parallel arrays and must keep
                ' the same length (7) and order. The last two columns get width 1, so they are
                ' fetched but take almost no space. Example: with ScaleFactor 1.25 the name column
                ' is 250 × 1.25 = 312.5 wide.
                txtSearchAccount.DbFieldNames = {StringTable.LazyString2231(), StringTable.FieldName1(), StringTable.FieldName2(), StringTable.FieldName3(), StringTable.FieldName4(), StringTable.FieldName5(), StringTable.FieldName6()}
                '29.1.2016 Bei Anpassung der Feldbreiten auch Routine zur Breitenermittlung anpassen
                txtSearchAccount.DbFieldWidth = {20 * DataHelpers.ScaleFactor, 250 * DataHelpers.ScaleFactor, 75 * DataHelpers.ScaleFactor, 80 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 1, 1}
                '28.1.2016 Bei Anpassung der Feldbreiten auch Routine zur Breitenermittlung anpassen

                txtSearchAccount.DbGridHeadText = {StringTable.LazyString2231(), StringTable.StringAt7197(), StringTable.CachedString528(), StringTable.HeadText4(), StringTable.HeadText5(), StringTable.GetString1035(), StringTable.FieldName6()}


                '24.3.2016

                txtSearchAccount.HelpFieldName = StringTable.FieldName1()
                ' The lookup is preset from the account slot of DataHelpers.TargetObject, so a
                ' previously chosen account reappears.
                txtSearchAccount.SetHelpValue(DataHelpers.TargetObject(DataHelpers.AccountSlot))

                ' 22.1.2015 wenn schon datum gesetzt ist gleich vorbelegen
                mtbAccountFrom.Text = DateHelper.FormatDate(DataHelpers.PeriodStart, True)
                mtbAccountTo.Text = DateHelper.FormatDate(DataHelpers.PeriodEnd, True)

                ' The cutoff date is only preset in this blank-mode branch. The other variants
                ' leave dtpCutoffDate as it is.
                dtpCutoffDate.SetDateInShowFormat(DataHelpers.ReferenceDate, False)

                ' 22.10.2016 Wert aus FOrm0010 für Textüberschrift klonne
                MainForm.lblUeberschrift.Text = lblTitle.Text
                Me.Show()

                btnSearch.Focus()


            ElseIf CurrentMode = ModeEdit Then
                ' Sondervariante: Textvariante


                ' 13.1.2017 Suchdaten Anzeigen in Form0010
                lblSearchText.Visible = True
                lblSearchPeriod.Visible = True
                mtbSearchFrom.Visible = True
                mtbSearchTo.Visible = True
                ' The text-search variant shows the same PeriodStart/PeriodEnd pair in its own
                ' search fields as well as in mtbAccountFrom/To below.
                mtbSearchFrom.Text = DateHelper.FormatDate(DataHelpers.PeriodStart, True)
                mtbSearchTo.Text = DateHelper.FormatDate(DataHelpers.PeriodEnd, True)
                '24.3.2021 Neu
                lblSearchHint.Text = StringTable.LookupString18484()
                Dim LS2 As Boolean
                ' chkExtendedSearch is made visible only when RunCounter is at least 2018.
                ' Otherwise its designer visibility stays.
                LS2 = 2018 <= DataHelpers.RunCounter
                If LS2 Then chkExtendedSearch.Visible = True

                lblTitle.Text = StringTable.LookupString18641()
                grpSortOrder.Visible = False
                grpAccountSearch.Visible = True


                ' TextboxGrid Monatsumsatzliste
                txtSearchAccount.DbSourcePath = DataHelpers.CurrentPath

                txtSearchAccount.DbCondition = StringTable.StringAt7195() & BalanceTools.Choice26

                txtSearchAccount.DbFieldNames = {StringTable.LazyString2231(), StringTable.FieldName1(), StringTable.FieldName2(), StringTable.FieldName3(), StringTable.FieldName4(), StringTable.FieldName5(), StringTable.FieldName6()}
                '29.1.2016 Bei Anpassung der Feldbreiten auch Routine zur Breitenermittlung anpassen
                txtSearchAccount.DbFieldWidth = {20 * DataHelpers.ScaleFactor, 250 * DataHelpers.ScaleFactor, 75 * DataHelpers.ScaleFactor, 80 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 1, 1}
                '28.1.2016 Bei Anpassung der Feldbreiten auch Routine zur Breitenermittlung anpassen

                txtSearchAccount.DbGridHeadText = {StringTable.LazyString2231(), StringTable.StringAt7197(), StringTable.CachedString528(), StringTable.HeadText4(), StringTable.HeadText5(), StringTable.GetString1035(), StringTable.FieldName6()}


                '24.3.2016

                txtSearchAccount.HelpFieldName = StringTable.FieldName1()
                txtSearchAccount.SetHelpValue(DataHelpers.TargetObject(DataHelpers.AccountSlot))

                '20.1.2017 wenn schon datum gesetzt ist gleich vorbelegen
                mtbAccountFrom.Text = DateHelper.FormatDate(DataHelpers.PeriodStart, True)
                mtbAccountTo.Text = DateHelper.FormatDate(DataHelpers.PeriodEnd, True)

                ' 22.10.2016 Wert aus FOrm0010 für Textüberschrift klonne
                MainForm.lblUeberschrift.Text = lblTitle.Text

                Me.Show()

                btnSearch.Focus()


            Else
                ' Choice35 replaces the title and column caption. The ExpectedMode or
                ' MainAccountMode checks below can still overwrite lblTitle.
                If Mode = BalanceTools.Choice35 Then
                    ' Für Sondervariante Buchungstext bei Sammelsuche Einzelbuchung

                    lblTitle.Text = StringTable.LookupString18642()
                    lblColumns.Text = StringTable.StringAt7159()

                End If

                ' The header value taken from the imported record is shown directly in lblHeader
                ' and reused in the ExpectedMode title.
                lblHeader.Text = ImportModule.RecordValues(ImportModule.IndexHeader)

                If CurrentMode = ExpectedMode Then

                    ' The member name comes from StringTable and is resolved at run time on
                    ' Microsoft.VisualBasic.Strings, with the header value as its only argument. A
                    ' name that does not resolve fails only here and ends in the Load Catch.
                    lblTitle.Text += StringTable.GetCachedString7956() & Microsoft.VisualBasic.CompilerServices.NewLateBinding.LateGet(Nothing, GetType(Strings), StringTable.GetStringSlot2617(), New Object() {ImportModule.RecordValues(ImportModule.IndexHeader)}, Nothing, Nothing, Nothing) & StringTable.LookupString18643()

                    chkAmounts.Visible = False

                ElseIf CurrentMode = MainAccountMode Then
                    ' The main-account layout hides the sort radios and the bookings option, and
                    ' forces chkAmounts checked while it is hidden. The user cannot change it, so
                    ' amounts are always included.
                    lblTitle.Text = StringTable.LookupString18644()
                    optAccountFirst.Visible = False
                    optVoucherFirst.Visible = False
                    chkBookings.Visible = False
                    chkAmounts.Visible = False
                    chkAmounts.Checked = True
                    lblMainAccountHint.Visible = True

                    ' Schatten justieren

                    cboMonths.Top = optAccountFirst.Top
                    ' cboMonths and both shadow panels move up to the top of the hidden radio
                    ' buttons so no gap remains.
                    pnlShadow.Top = optAccountFirst.Top
                    pnlShadow2.Top = optAccountFirst.Top

                End If

                ' Weitere Optionen bei Rechnungserfassung
                ' Beleg ohne Prüfung

                txtFactor.Text = CStr(1.5)
                ' CStr follows the current culture, so the factor 1.5 appears as "1,5" under a
                ' German culture. Code that reads txtFactor back must parse it with the same
                ' culture.
                txtDays.Text = CStr(30)

                ' TextboxGrid Hauptkonten   
                txtMainAccount.DbSourcePath = DataHelpers.CurrentPath


                ' The main-account lookup condition depends on Mode and IsLinked. When linked,
                ' both Mode branches restrict to Choice47 and hide chkAmounts. They differ only in
                ' the title text.
                If Mode = BalanceTools.Choice33 Then
                    ' Monatsvariante

                    If IsLinked Then
                        ' Wenn Hauptkonto Nummer <> 0 
                        lblTitle.Text = StringTable.LookupString18645()
                        ' Spalten Auch
                        lblColumns.Text = StringTable.LookupString18646()


                        txtMainAccount.DbCondition = StringTable.StringAt7195() & BalanceTools.Choice47

                        ' for Betrags KPL
                        chkAmounts.Visible = False

                    Else

                        ' When not linked in the monthly variant, the lookup accepts three choices
                        ' (33, 43, 46). They are joined by GetString1022 and closed by
                        ' ConditionTail, so the separator and tail must stay paired.
                        txtMainAccount.DbCondition = StringTable.StringAt7204() & BalanceTools.Choice33 & StringTable.GetString1022() & BalanceTools.Choice43 & StringTable.GetString1022() & BalanceTools.Choice46 & StringTable.ConditionTail()

                    End If

                Else

                    If IsLinked Then
                        ' Wenn Hauptkonto Nummer <> 0 
                        lblTitle.Text = StringTable.LookupString18647()
                        ' Spalten Auch
                        lblColumns.Text = StringTable.LookupString18646()

                        txtMainAccount.DbCondition = StringTable.StringAt7195() & BalanceTools.Choice47

                        ' for Betrags KPL
                        chkAmounts.Visible = False

                    Else
                        ' Otherwise the condition is built from the current Mode value itself.
                        txtMainAccount.DbCondition = StringTable.StringAt7195() & Mode
                    End If
                End If


                ' With IsFiltered, the lookup is preset from the imported booking value and
                ' chkBookings is checked. Otherwise the preset depends on Mode and IsLinked.
                If IsFiltered Then
                    txtMainAccount.SetHelpValue(ImportModule.RecordValues(ImportModule.IndexBooking))
                    chkBookings.Checked = True
                Else
                    ' IIf evaluates all of its arguments, so all three RecordValues entries are
                    ' read even though only one is used. A linked account wins in both Mode
                    ' branches. Otherwise the monthly variant uses IndexMonthAccount and the
                    ' others use IndexAccount.
                    txtMainAccount.SetHelpValue(IIf(Mode = BalanceTools.Choice33, IIf(IsLinked, ImportModule.RecordValues(ImportModule.IndexLinkedAccount), ImportModule.RecordValues(ImportModule.IndexMonthAccount)), IIf(IsLinked, ImportModule.RecordValues(ImportModule.IndexLinkedAccount), ImportModule.RecordValues(ImportModule.IndexAccount))))
                End If


                ' The main-account grid has no leading first column, so these three parallel
                ' arrays hold 6 entries each and must stay aligned.
                txtMainAccount.DbFieldNames = {StringTable.FieldName1(), StringTable.FieldName2(), StringTable.FieldName3(), StringTable.FieldName4(), StringTable.FieldName5(), StringTable.FieldName6()}
                '29.1.2016 Bei Anpassung der Feldbreiten auch Routine zur Breitenermittlung anpassen 
                txtMainAccount.DbFieldWidth = {250 * DataHelpers.ScaleFactor, 75 * DataHelpers.ScaleFactor, 80 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 1, 1}
                '28.1.2016 Bei Anpassung der Feldbreiten auch Routine zur Breitenermittlung anpassen 
                txtMainAccount.DbGridHeadText = {StringTable.StringAt7197(), StringTable.CachedString528(), StringTable.HeadText4(), StringTable.HeadText5(), StringTable.GetString1035(), StringTable.FieldName6()}


                ' TextboxGrid Gegenkonten für Buchungserfassung   

                txtCounterAccount.DbSourcePath = DataHelpers.CurrentPath

                ' Counter accounts use the same Choice26 filter and 7-column layout as the search
                ' lookup above.
                txtCounterAccount.DbCondition = StringTable.StringAt7195() & BalanceTools.Choice26

                txtCounterAccount.DbFieldNames = {StringTable.LazyString2231(), StringTable.FieldName1(), StringTable.FieldName2(), StringTable.FieldName3(), StringTable.FieldName4(), StringTable.FieldName5(), StringTable.FieldName6()}
                '29.1.2016 Bei Anpassung der Feldbreiten auch Routine zur Breitenermittlung anpassen
                txtCounterAccount.DbFieldWidth = {20 * DataHelpers.ScaleFactor, 250 * DataHelpers.ScaleFactor, 75 * DataHelpers.ScaleFactor, 80 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 1, 1}
                '28.1.2016 Bei Anpassung der Feldbreiten auch Routine zur Breitenermittlung anpassen
                txtCounterAccount.DbGridHeadText = {StringTable.LazyString2231(), StringTable.StringAt7197(), StringTable.CachedString528(), StringTable.HeadText4(), StringTable.HeadText5(), StringTable.GetString1035(), StringTable.FieldName6()}


                '24.3.2016

                txtCounterAccount.HelpFieldName = StringTable.FieldName1()
                txtCounterAccount.SetHelpValue(DataHelpers.TargetObject(DataHelpers.AccountSlot))

                ' 26.1.2015 wenn schon datum gesetzt ist gleich vorbelegen

                mtbPeriodFrom.Text = DateHelper.FormatDate(DataHelpers.PeriodStart, True)
                mtbPeriodTo.Text = DateHelper.FormatDate(DataHelpers.PeriodEnd, True)

                'globale Form1 oben initialisieren

                ' Für globales control über Form Code setzen
                MainForm.lblUeberschrift.Text = lblTitle.Text

                ' falls mehr als 2 Monate anzuzeigen sind 15.5.2021
                cboMonths.Visible = True

                ' The form is shown before focus and the month selection are set, because Focus on
                ' a control of a hidden form does not take effect.
                Me.Show()


                txtMainAccount.Focus()

                ' Runs last and requires cboMonths to hold at least one item. An empty list throws
                ' here and is reported by the Catch after the form is already visible.
                cboMonths.SelectedIndex = 0

            End If
        Catch
            ' Errors are shown as information, with Err.Source as the caption, and are not
            ' rethrown. Load completes either way.
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try

    End Sub

    ''' <summary>
    ''' While the booking grid is visible, a close request goes to ApplySelectionToText instead of
    ''' closing. The form only closes once the grid is hidden.
    ''' </summary>
    Private Sub OnCloseRequested(sender As Object, e As System.EventArgs)

        If gridBookings.Visible Then
            ApplySelectionToText(sender, e)
        Else
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Called by F10. It opens the report only when a main account has been entered.
    ''' </summary>
    Private Sub OnConfirmClick(sender As Object, e As System.EventArgs)
        Try
            ' 15.1.2020
            If txtMainAccount.Text.Trim = StringTable.EmptyText() Then
                ' An empty main account (after Trim, compared with StringTable.EmptyText) shows a
                ' hint and returns focus to the field without opening anything.
                MsgBox(StringTable.LazyString2203(), MsgBoxStyle.Information)
                txtMainAccount.Focus()
            Else
                ' 19.4.2022 Keine BuchungsGrid mehr starten  
                ' #47 da dort ein Fehler bei Datumssuche auftritt, wenn Sammelbuchungen enthalten sind

                ' 8.1.2016 Ablauf, upper und neue Form aufbauen
                ReportHelpers.ShowReportForm(ReportHelpers.Slot33, Me, True, False, False)

            End If

        Catch
            ' Any failure while opening the report ends in a critical message box, and this form
            ' stays open.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try

    End Sub
    ''' <summary>
    ''' Forwards only e.KeyCode, so modifier state such as Alt or Shift does not reach
    ''' HandleFunctionKey.
    ''' </summary>
    Private Sub OnKeyPressForward(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        DataHelpers.HandleFunctionKey(sender, e.KeyCode)
    End Sub


#End Region

End Class
End Namespace
