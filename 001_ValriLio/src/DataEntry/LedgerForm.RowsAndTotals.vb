' Loads a document's detail rows into DG from an OLE DB query, sums six amount columns into
' labels, and works out the form's tax, round-off, net total and TDS figures. OnRecordChanged
' calls LoadDetails, which reads the chosen party's balance, state code, tax slab and TDS settings
' and sets the combos from them. OnModeChanged and OnCalculateRequested then run
' RecalculateTotals, which fills the tax boxes from the taxable amount, rate and gross values.
' SaveSelectedRows joins BuildReport output for the checked rows into ReportHelpers.OutputBuffer,
' optionally followed by the earlier report text read from disk.
Imports System.Data.OleDb
Imports System.Math
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class LedgerForm
    Inherits Form

#Region "Variabili"

#End Region

#Region "Metodi"

#Region "Documenti"

    Public Sub LoadRows()
        Dim cmd As OleDbCommand
        Dim dataSource As BindingSource
        Dim oleReader As OleDbDataReader = Nothing
        Dim TotaleDoc, BaseImp, Iva, Costo, TotalIva, TotaleMag As Double

        Try
            cmd = Nothing
            dataSource = New BindingSource()

            Dim I% = 0

            If DataHelpers.baseCommandText = StringTable.CommonText() Then
                cmd = New OleDbCommand(_currentDocNo & _companyCode & _filePath & _filterOrder & StringTable.TextEntry17437(), DataHelpers.Db.connectionString)
            Else
                cmd = New OleDbCommand(DataHelpers.baseCommandText, DataHelpers.Db.connectionString)
            End If

            oleReader = cmd.ExecuteReader()
            ' The grid is cleared only after ExecuteReader succeeds, so a failing query leaves the
            ' earlier rows on screen.
            DG.Rows.Clear()

            Do While oleReader.Read = True
                DG.Rows.Add(1)
                FillGridRow(I, oleReader)

                TotaleDoc += oleReader(StringTable.CachedString732())
                BaseImp += oleReader(StringTable.CachedText1283())
                Iva += oleReader(StringTable.GetString3837())
                Costo += oleReader(StringTable.GetString3836())
                TotalIva += oleReader(StringTable.GetString4681())
                TotaleMag += oleReader(StringTable.GetString8640())
                I += 1
            Loop

            oleReader.Close()
            cmd.Dispose()

            ' Each label shows the Double sum converted to text; for example, two rows with a
            ' document total of 100.5 and 20 show 120.5.
            AmountLabel.Text = TotaleDoc
            TaxableLabel.Text = BaseImp
            TaxLabel.Text = Iva
            CostLabel.Text = Costo
            TotalTaxLabel.Text = TotalIva
            StockLabel.Text = TotaleMag

            UpdateButtonStates()
            DG.Sort(SortColumn, System.ComponentModel.ListSortDirection.Ascending)

        Catch ex As Exception
            ' If an exception is thrown, the Close and Dispose calls above are skipped, so the
            ' reader and command are released here instead.
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            If oleReader IsNot Nothing Then oleReader.Close()
            If cmd IsNot Nothing Then cmd.Dispose()
        End Try

        ' This runs after the Catch as well, so after a failure it holds the number of rows added
        ' before the error.
        _flags = DG.RowCount
    End Sub

    Private Sub UpdateButtonStates()
        If DG.Rows.Count > 0 Then
            BtnVisualizzaDettaglio.Enabled = True
            BtnModificaDettaglio.Enabled = True
            BtnEliminaDettaglio.Enabled = True
            BtnCreaCorpoDaCodice.Enabled = True

            ' The previously selected cell is selected again only while its row index is still in
            ' range and its column is visible.
            If _currentRowIndex < DG.RowCount And DG.Columns(_currentColumnIndex).Visible Then
                DG(_currentColumnIndex, _currentRowIndex).Selected = True
            End If
        Else
            BtnVisualizzaDettaglio.Enabled = False
            BtnModificaDettaglio.Enabled = False
            BtnEliminaDettaglio.Enabled = False
            BtnCreaCorpoDaCodice.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Both fields are cleared first, so a blank party or a failed query leaves them empty. Every
    ''' exception in this method is swallowed without a message.
    ''' </summary>
    Private Sub LoadDetails()
        BalanceText.Text = StringTable.CommonText()
        StateCodeText.Text = StringTable.CommonText()

        Try
            If PartyHelpBox.Text.Trim <> StringTable.CommonText() Then
                ' The last two entries of HelpValues are read. With fewer than two entries the
                ' index throws, and the outer Catch ends the method quietly.
                OffsetZ = PartyHelpBox.HelpValues(PartyHelpBox.HelpValues.Length - 1)
                Mode = PartyHelpBox.HelpValues(PartyHelpBox.HelpValues.Length - 2)

                ' With a blank date the balance query uses only the party; otherwise the
                ' saved-format date is inserted twice into the query text.
                If Global.App.Forms.DateHelper.IsBlankDateValue(DateBox.Text) Then
                    BalanceText.Text = DataHelpers.QueryValue(DataHelpers.DataConnection.connectionString, StringTable.StringAt20056() & OffsetZ, True)
                Else
                    BalanceText.Text = DataHelpers.QueryValue(DataHelpers.DataConnection.connectionString, StringTable.StringAt20056() & OffsetZ & StringTable.GetString8610() & DateBox.SetDateInSaveFormat() & StringTable.GetString8611() & DateBox.SetDateInSaveFormat() & StringTable.GetString8612(), True)
                End If

                StateCodeText.Text = DataHelpers.QueryValue(DataHelpers.DataConnection.connectionString, StringTable.GetString8614() & OffsetZ, True)

                ' While _isBusy is set, the balance and state code are still loaded, but the
                ' combos and TDS fields are left as they are.
                If Not _isBusy Then
                    Try
                        ' The query gives a 1-based slab number. If it is not positive, a second
                        ' query is used, and the result maps to SelectedIndex = value - 1, so 3
                        ' selects index 2.
                        Dim slabIndex As Integer = DataHelpers.QueryValue(DataHelpers.Db.connectionString, StringTable.StringAt20607() & OffsetZ & StringTable.GetString8661(), False)
                        If Not slabIndex > 0 Then slabIndex = DataHelpers.QueryValue(DataHelpers.Db.connectionString, StringTable.StringAt20608(), False)
                        If slabIndex > 0 Then GstSlabCombo.SelectedIndex = slabIndex - 1
                    Catch ex As Exception
                    End Try

                    If StateCodeText.Text.Trim <> StringTable.CommonText() Then
                        ' A party state code equal to the stored setting selects index 0. Any
                        ' other non-blank code selects index 1, which OnModeChanged treats as the
                        ' single IGST path.
                        If StateCodeText.Text = DataHelpers.SettingsStore(DataHelpers.StateCodeKey) Then
                            SupplyTypeCombo.SelectedIndex = 0
                        Else
                            SupplyTypeCombo.SelectedIndex = 1
                        End If
                    End If

                    If DataHelpers.QueryValue(DataHelpers.DataConnection.connectionString, StringTable.GetString9001() & OffsetZ, False) = 4 Then TdsCombo.SelectedIndex = 1

                    If DataHelpers.SettingsStore(DataHelpers.TdsKey) <> StringTable.CommonText() Then
                        Try
                            Dim tdsEnabled As Boolean = IIf(DataHelpers.QueryValue(DataHelpers.DataConnection.connectionString, StringTable.GetString8616() & OffsetZ, False) = StringTable.FlagText(), True, False)

                            If tdsEnabled Then
                                Dim sectionId As Integer = DataHelpers.QueryValue(DataHelpers.DataConnection.connectionString, StringTable.LocalizedText7561() & OffsetZ, False)
                                TdsSectionText.Text = DataHelpers.QueryValue(_dataHelper.connectionString, StringTable.LocalizedText7562() & sectionId, False)

                                ' A section text that contains the marker string selects index 2,
                                ' and any other non-blank text selects 3. Blank text keeps the
                                ' earlier choice, which may be 1 from the check above.
                                If TdsSectionText.Text.IndexOf(StringTable.GetString8617()) > -1 Then
                                    TdsCombo.SelectedIndex = 2
                                ElseIf TdsSectionText.Text.Trim <> StringTable.CommonText() Then
                                    TdsCombo.SelectedIndex = 3
                                End If

                                TdsRateBox.Text = DataHelpers.QueryValue(DataHelpers.DataConnection.connectionString, StringTable.GetString8618() & OffsetZ, False)

                                Try
                                    Dim helpId As Integer = DataHelpers.QueryValue(DataHelpers.DataConnection.connectionString, StringTable.GetString8619() & OffsetZ, False)
                                    If helpId > 0 Then TdsHelpBox.SetHelpValue(helpId)
                                Catch ex As Exception
                                End Try
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OnRecordChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        LoadDetails()
    End Sub

    Private Sub OnCalculateRequested(ByVal sender As Object, ByVal e As System.EventArgs)
        RecalculateTotals()
    End Sub

    Private Sub OnModeChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Index 1 zeroes and locks CGST and SGST. The other supply type zeroes and locks IGST. In
        ' each case the remaining tax boxes can be typed only when the rate is zero; otherwise
        ' RecalculateTotals fills them.
        If SupplyTypeCombo.SelectedIndex = 1 Then
            CgstBox.Text = 0
            SgstBox.Text = 0

            If TaxRateBox.Value > 0 Then
                IgstBox.Enabled = False
            Else
                IgstBox.Enabled = True
            End If

            SgstBox.Enabled = False
            CgstBox.Enabled = False

        Else

            IgstBox.Text = 0
            IgstBox.Enabled = False

            If TaxRateBox.Value > 0 Then
                SgstBox.Enabled = False
                CgstBox.Enabled = False
            Else
                SgstBox.Enabled = True
                CgstBox.Enabled = True
            End If

        End If

        RecalculateTotals()

    End Sub

    ''' <summary>
    ''' The TaxRoundingCombo index picks the rounding code: index 0 or less gives 3, and a higher
    ''' index n gives n - 1, so index 2 gives 1. Each tax amount then has RoundFraction's result for
    ''' it added on.
    ''' </summary>
    Private Sub RecalculateTotals()

        Dim Imponibile# = 0#
        Dim SpeseVarie#(3)
        Dim CodiceIvaSpeseVarie% = IIf(TaxRoundingCombo.SelectedIndex <= 0, 3, TaxRoundingCombo.SelectedIndex - 1)

        Dim PercSconto# = TaxRateBox.Value

        ' Inclusive mode treats GrossBox as already containing tax. The taxable amount is taken
        ' back out of it, rounded to a whole number: with gross 1180 and rate 18, 1180*100/118 =
        ' 1000, giving IGST 180 or CGST and SGST of 90 each.
        If InclusiveCombo.SelectedIndex = 1 Then
            Dim PercIva# = 0
            Dim LorditoSpeseTrasporto As Double
            Dim BaseImp# = 0
            Dim TotaleBolla# = TaxRateBox.Value

            CessBox.Text = 0
            IgstBox.Text = 0
            CgstBox.Text = 0
            SgstBox.Text = 0

            LorditoSpeseTrasporto = GrossBox.Value
            BaseImp = TaxRateBox.Value

            If BaseImp > 0 Then
                PercIva = Round(LorditoSpeseTrasporto * 100 / (BaseImp + 100), 0)
                TaxableBox.Text = PercIva

                If SupplyTypeCombo.SelectedIndex = 1 Then
                    IgstBox.Text = Round(PercIva * PercSconto / 100, 2)

                    SpeseVarie(0) = RoundFraction(IgstBox.Value, CodiceIvaSpeseVarie)
                    IgstBox.Text = IgstBox.Value + SpeseVarie(0)
                Else
                    PercSconto = PercSconto / 2

                    CgstBox.Text = Round(PercIva * PercSconto / 100, 2)
                    SgstBox.Text = Round(PercIva * PercSconto / 100, 2)

                    SpeseVarie(1) = RoundFraction(CgstBox.Value, CodiceIvaSpeseVarie)
                    CgstBox.Text = CgstBox.Value + SpeseVarie(1)

                    SpeseVarie(2) = RoundFraction(SgstBox.Value, CodiceIvaSpeseVarie)
                    SgstBox.Text = SgstBox.Value + SpeseVarie(2)
                End If
                Imponibile = Round(TaxableBox.Value + IgstBox.Value + SgstBox.Value + CgstBox.Value + CessBox.Value, 2)
            Else
                Imponibile = LorditoSpeseTrasporto
            End If

            ' The total rounding is forced to index 4, and the round-off soaks up any gap. With
            ' the example above, 1180 - (1000 + 180) = 0, and the net total always equals the
            ' gross.
            TotalRoundingCombo.SelectedIndex = 4
            RoundOffBox.Text = Round(GrossBox.Value - Imponibile, 2)

            NetTotalBox.Text = GrossBox.Value
        Else
            If SupplyTypeCombo.SelectedIndex = 1 Then
                IgstBox.Text = Round(TaxableBox.Value * PercSconto / 100, 2)
                IgstBox.Text = IgstBox.Value + SpeseVarie(0)
                SpeseVarie(0) = RoundFraction(IgstBox.Value, CodiceIvaSpeseVarie)
                IgstBox.Text = IgstBox.Value + SpeseVarie(0)

                SpeseVarie(3) = RoundFraction(CessBox.Value, CodiceIvaSpeseVarie)
                CessBox.Text = CessBox.Value + SpeseVarie(3)

                Imponibile = TaxableBox.Value + IgstBox.Value + CessBox.Value
            Else
                ' The rate is halved between the two taxes: with 18% on a taxable amount of 1000,
                ' CGST and SGST come to 90 each.
                PercSconto = PercSconto / 2
                CgstBox.Text = Round(TaxableBox.Value * PercSconto / 100, 2)
                SgstBox.Text = Round(TaxableBox.Value * PercSconto / 100, 2)

                SpeseVarie(1) = RoundFraction(CgstBox.Value, CodiceIvaSpeseVarie)
                CgstBox.Text = CgstBox.Value + SpeseVarie(1)

                SpeseVarie(2) = RoundFraction(SgstBox.Value, CodiceIvaSpeseVarie)
                SgstBox.Text = SgstBox.Value + SpeseVarie(2)

                SpeseVarie(3) = RoundFraction(CessBox.Value, CodiceIvaSpeseVarie)
                CessBox.Text = CessBox.Value + SpeseVarie(3)

                Imponibile = TaxableBox.Value + CgstBox.Value + SgstBox.Value + CessBox.Value
            End If

            ' At index 4 the existing round-off value is kept. Any other index replaces it with
            ' RoundFraction of the running total for that index, converted to the box's number of
            ' decimal places.
            If Not TotalRoundingCombo.SelectedIndex = 4 Then
                RoundOffBox.Text = mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(RoundFraction(Imponibile, TotalRoundingCombo.SelectedIndex), RoundOffBox.DecimalsPlaces, False, False)
            End If

            Imponibile = Imponibile + RoundOffBox.Value

            Imponibile = Imponibile + AddLessBox.Value

            NetTotalBox.Text = Imponibile

            ' For TDS choices 1 to 3, the base is the net total when the selected import slot
            ' holds 1, and the taxable amount otherwise. The amount is rounded to a whole number,
            ' so 2% of 1000 gives 20. Any other choice clears the rate, amount and help box.
            If TdsCombo.SelectedIndex = 1 Or TdsCombo.SelectedIndex = 2 Or TdsCombo.SelectedIndex = 3 Then
                TdsBox.Text = Round(IIf(ImportModule.RecordValues(ImportModule.SelectedSlot) = 1, NetTotalBox.Value,
                                        TaxableBox.Value) * TdsRateBox.Value / 100, 0)
            Else
                TdsRateBox.Text = 0
                TdsBox.Text = 0
                TdsHelpBox.Text = StringTable.CommonText()
            End If
        End If
    End Sub

    Private Sub OnGridKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If DG.Rows.Count > 0 Then
            ' Enter starts an edit only when the modify button is enabled. Tab toggles the row's
            ' check cell instead of moving focus. Setting e.Handled stops the grid's default
            ' handling of both keys.
            If ((e.KeyCode = Keys.Enter)) Then
                If BtnModificaDettaglio.Enabled Then
                    e.Handled = True
                    BeginEditRecord(sender, e)
                End If
            ElseIf ((e.KeyCode = Keys.Tab)) Then
                DG.CurrentRow.Cells(GridTrueFalse.Name).Value = Not DG.CurrentRow.Cells(GridTrueFalse.Name).Value
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub OnSelectAllChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Copies the select-all box state into the check column of every row.
        For ciclo_fatture% = 0 To DG.RowCount - 1
            DG(StringTable.StringAt6430(), ciclo_fatture).Value = SelectAllCheck.Checked
        Next
    End Sub

    Public Function SaveSelectedRows()
        Dim aggiungi_dettaglio$ = StringTable.CommonText()

        If My.Forms.MainForm.AppendReportCheck.Checked Then
            ' When appending, the previous report text is read from a file in the application
            ' folder, and the later append step cuts it at the marker.
            ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(DataHelpers.AppFolder & StringTable.StringAt20609())
        End If

        Dim error_row%

        For i = 0 To DG.RowCount - 1
            Try
                If DG(GridTrueFalse.Name, i).Value Then
                    ' error_row becomes 1 once any checked row is found and stays 0 when none is
                    ' checked, which leads to the prompt below.
                    error_row = 1

                    ' The separator prefix goes in only before the second and later report chunks,
                    ' because the first chunk starts from an empty text.
                    aggiungi_dettaglio = aggiungi_dettaglio + (IIf(aggiungi_dettaglio.Trim = StringTable.CommonText(), StringTable.CommonText(), StringTable.PrefixText() & ReportHelpers.DefaultSlot) + BuildReport(i))
                End If
            Catch ex As Exception
                ' A row whose report fails is shown with its index, and the loop moves on to the
                ' remaining rows.
                MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.GetCachedString7870() & i)
            End Try
        Next

        If error_row = 0 Then
            ' With no checked row, the current row can be used after the user confirms. Declining,
            ' or having no current row, clears the buffer and returns False.
            If DG.CurrentRow IsNot Nothing AndAlso MsgBox(StringTable.StringAt20610(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                aggiungi_dettaglio = aggiungi_dettaglio & BuildReport(DG.CurrentRow.Index)
            Else
                ReportHelpers.OutputBuffer = StringTable.CommonText()
                aggiungi_dettaglio = StringTable.CommonText()
                Return False
            End If
        End If

        If My.Forms.MainForm.AppendReportCheck.Checked And Not aggiungi_dettaglio.Trim = StringTable.CommonText() Then
            ' The old report is kept from the marker text onward (whole, if it has no marker) and
            ' placed after the new rows.
            aggiungi_dettaglio = aggiungi_dettaglio & StringTable.CachedText1528() & ReportHelpers.OutputBuffer.Substring(Max(0, ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7872())))
            ReportHelpers.OutputBuffer = aggiungi_dettaglio
        End If

        Return True
    End Function

#End Region

#End Region

End Class
End Namespace
