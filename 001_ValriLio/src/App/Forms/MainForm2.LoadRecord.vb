' Loads one stored record by its id through OleDb and copies its columns into the form's controls.
' LoadRecord takes the id from pcurid or from the grid's current row, runs a single reader query,
' and then fills the controls section by section. Most sections sit in their own empty Try blocks,
' so a column that is missing or does not convert leaves only that section as it was. A few values
' come from separate getVal queries on the connection string. A packed composition column is split
' into rows of ResultsGrid.
Imports System.Data.OleDb
Imports Localization

Namespace App.Forms
Partial Public Class MainForm2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When True, LoadRecord uses the id already in pcurid instead of reading it from DG1's current
    ''' row, so a caller can load a record that is not selected in the grid.
    ''' </summary>
    Public pgrowmode As Boolean
    ''' <summary>
    ''' Id of the record being loaded; the reader query and every getVal lookup append it, and a
    ''' value of zero or less skips all loading.
    ''' </summary>
    Public pcurid As Integer

    ''' <summary>
    ''' Its Connection runs the main query when no connection is passed, so it must already be open,
    ''' because ExecuteReader fails on a closed connection.
    ''' </summary>
    Private cnI As DataHelpers.DataAccessor

    ''' <summary>
    ''' The option checkbox section is loaded only while this differs from DefaultOwnerKey;
    ''' otherwise those controls keep whatever they held.
    ''' </summary>
    Public curEditID As Integer

#Region "IO ториал"
#End Region

    ''' <summary>
    ''' When da is supplied, the main query takes its id from ComboBox3 instead of pcurid, while the
    ''' later getVal lookups still use pcurid, and the two buttons at the end stay as they are.
    ''' </summary>
    Private Sub LoadRecord(Optional ByRef da As OleDbConnection = Nothing)
        Dim cmd As OleDbCommand = Nothing
        Dim dr As OleDbDataReader = Nothing
        Try


            ' A missing current row throws here and reaches the outer handler, which shows the
            ' message and loads nothing.
            If Not pgrowmode Then pcurid = DG1.CurrentRow.Cells(ReportColumn18.Name).Value ' Ид текущий
            If pcurid > 0 Then
                If IsNothing(da) Then
                    cmd = New OleDbCommand(StringTable.SelectRecordSql & pcurid, cnI.Connection)
                Else
                    ' Mid is 1-based, so this parses the text from its 104th character onward; Val
                    ' reads the leading digits, for example 57 from "57abc", and gives 0 when the
                    ' text is shorter or starts with no digits.
                    cmd = New OleDbCommand(StringTable.SelectRecordSql & Val(Mid(ComboBox3.Text, 104)), da)
                End If
                dr = cmd.ExecuteReader

                ' Read moves to the first row, and only that row is used; HasRows then decides
                ' between filling the form and clearing the panel.
                dr.Read()

                If dr.HasRows Then

                    Try
                        ' The snapshot copies sit in their own Try, so a failure here still lets
                        ' the visible controls below be filled.
                        SnapshotFieldOne = dr(StringTable.PathField).ToString.Trim
                        SnapshotFieldTwo = dr(StringTable.TypeField) - 1
                        SnapshotFieldThree = dr(StringTable.GetString972).ToString.Trim

                    Catch
                    End Try

                    ' These two assignments have no Try and no ToString, so a value that fails to
                    ' convert jumps to the outer handler and leaves the rest of the form unfilled.
                    pathZ.Text = dr(StringTable.PathField)
                    ODtip.SelectedIndex = dr(StringTable.TypeField) - 1

                    txNameIn.Text = dr(StringTable.CachedText1306).ToString.Trim

                    DetailsHelpBox.SetHelpValue(dr(StringTable.LazyString2225))
                    HelpBox.SetHelpValue(dr(StringTable.LazyString2226))

                    OsnConclusion.Text = dr(StringTable.LazyString2236).ToString

                    ComboBox1.Text = dr(StringTable.ConclusionField1).ToString
                    txt_Conclusion_otits.Text = dr(StringTable.ConclusionField2).ToString
                    txt_Conclusion_rs.Text = dr(StringTable.ConclusionField3).ToString
                    ODrs.Text = dr(StringTable.ConclusionField4).ToString
                    OsnConclusionBased.Text = dr(StringTable.ConclusionBasisField).ToString

                    OTdoc.Text = dr(StringTable.DocumentField).ToString
                    ODnumOrgn.Text = dr(StringTable.LazyString2245).ToString
                    OTdateDoc.Text = dr(StringTable.DocumentDateField).ToString
                    ODtextShapka.Text = dr(StringTable.CachedText1478).ToString
                    otsskan.Text = dr(StringTable.ScanField).ToString

                    obd.Text = dr(StringTable.LazyString2248).ToString

                    datemiy.SetDateInShowFormat(dr(StringTable.LazyString2252).ToString, False)
                    PobjKol.Text = dr(StringTable.LazyString2254).ToString
                    PtypeObj.Text = dr(StringTable.LazyString2264).ToString
                    datePoblist1.SetDateInShowFormat(dr(StringTable.LazyString2256).ToString, False)
                    PVedomPoblist1.Text = dr(StringTable.LazyString2258).ToString
                    SecondaryTextBox.Text = dr(StringTable.LazyString2266).ToString
                    PoblistPrilog.Text = dr(StringTable.CachedString767).ToString

                    ' Values here are read as text, so a database null gives an empty value
                    ' instead of leaving the earlier text.
                    Try
                        TextBox1.Text = dr(StringTable.LazyString2268).ToString
                        OdatePobListDop.SetDateInShowFormat(dr(StringTable.LazyString2270).ToString, False)
                        PredmetDivaJion.Text = dr(StringTable.LazyString2272).ToString
                        JDiaDateb.SetDateInShowFormat(dr(StringTable.LazyString2276).ToString, False)
                        KoliJionDiag.Text = dr(StringTable.LazyString2278).ToString
                        TextBox3.Text = dr(StringTable.LazyString2274).ToString

                    Catch
                    End Try

                    Try
                        ODNomDoc.Text = dr(StringTable.DocumentNumberField).ToString
                        TextBox2.Text = dr(StringTable.LazyString2242).ToString
                        ' The index is 1 when the column's text equals GetString1018 and 0 for any
                        ' other text.
                        otsUrovenDok.SelectedIndex = IIf(dr(StringTable.LazyString2280).ToString = StringTable.GetString1018, 1, 0)
                        NumVhODoc.Text = dr(StringTable.LazyString2282).ToString
                        OdataIzm.Text = dr(StringTable.LazyString2250).ToString
                        QuantityTextBox.Text = NumVhODoc.Value + 1
                    Catch
                    End Try

                    If curEditID <> DefaultOwnerKey Then
                        Try
                            ' Only a column whose text parses to 1 checks the box; any other value
                            ' leaves it unchecked.
                            CheckBox2.Checked = IIf(Val(dr(StringTable.OptionFlagField).ToString) = 1, True, False)
                            CheckBox4.Checked = IIf(Val(dr(StringTable.CachedText1284).ToString) = 1, True, False)
                            ' The dependent text and help boxes are filled only when the flag is 1
                            ' and are blanked otherwise, so values from the previously loaded
                            ' record do not stay.
                            If Val(dr(StringTable.CachedText1284).ToString) = 1 Then
                                TextBox4.Text = dr(StringTable.OptionTextField).ToString
                                HelpBox2.SetHelpValue(Val(dr(StringTable.CachedString14972).ToString))
                                ' A stored 0 blanks the help box text after SetHelpValue has run.
                                If dr(StringTable.CachedString14972) = 0 Then HelpBox2.Text = StringTable.EmptyText
                            Else
                                TextBox4.Text = StringTable.EmptyText
                                HelpBox2.Text = StringTable.EmptyText
                            End If

                            CheckBox3.Checked = IIf(Val(dr(StringTable.CachedText1299).ToString) = 1, True, False)
                            If Val(dr(StringTable.CachedText1299).ToString) = 1 Then
                                TextBox5.Text = dr(StringTable.CachedText1303).ToString
                                HelpBox1.SetHelpValue(Val(dr(StringTable.CachedString14969).ToString))
                                If dr(StringTable.CachedString14969) = 0 Then HelpBox1.Text = StringTable.EmptyText
                                ' A nested Try, so a failure here blanks only HelpBox12 and keeps
                                ' TextBox5 and HelpBox1 as set.
                                Try
                                    HelpBox12.SetHelpValue(Val(dr(StringTable.LookupString28427).ToString))
                                Catch
                                    HelpBox12.Text = StringTable.EmptyText
                                End Try
                            Else
                                TextBox5.Text = StringTable.EmptyText
                                HelpBox1.Text = StringTable.EmptyText
                                HelpBox12.Text = StringTable.EmptyText
                            End If
                        Catch
                        End Try
                    End If

                    Try
                        ' Val of the column is used as the list index; an out-of-range index
                        ' throws and also skips OsanctSumm in the same block.
                        ODefect.SelectedIndex = Val(dr(StringTable.LazyString2295).ToString)
                        OsanctSumm.Text = dr(StringTable.LazyString2297).ToString
                    Catch
                    End Try

                    Try
                        PolicRCOD.Text = dr(StringTable.CodeField).ToString
                        ONumVozdD.Text = dr(StringTable.LazyString2286).ToString
                        JPostanovl.Text = dr(StringTable.GetString972).ToString
                    Catch

                    End Try
                    Try
                        ' Any failure, including an out-of-range index, falls back to the first
                        ' entry.
                        ONomPostan.SelectedIndex = dr(StringTable.LazyString2289)

                    Catch
                        ONomPostan.SelectedIndex = 0
                    End Try


                    Try
                        ' The sign of this separately queried number selects the list entry and
                        ' its absolute value is shown; for example -12 shows 12 with index 1, 7
                        ' shows 7 with index 0, and 0 gives index 1.
                        Dim pPerechen As Double = DataHelpers.getVal(DataHelpers.Db.connectionString, StringTable.GetCachedString26769 & pcurid, False)
                        ONomPerech.Text = Math.Abs(pPerechen)
                        PerechenM.SelectedIndex = IIf(pPerechen > 0, 0, 1)

                        Dim dr1 As String = DataHelpers.getVal(DataHelpers.Db.connectionString, StringTable.LookupString28428 & pcurid, False)
                        ODatePerech.SetDateInShowFormat(dr1, False)

                        Try
                            If DataHelpers.SettingsStore(DataHelpers.SettingKey) = 2 Then
                                txNameIn.Text = DataHelpers.getVal(DataHelpers.Db.connectionString, StringTable.LookupString28429 & pcurid, False)
                                TextBox1.Text = DataHelpers.getVal(DataHelpers.Db.connectionString, StringTable.LookupString28430 & pcurid, False)
                                ONumVozdD.Text = DataHelpers.getVal(DataHelpers.Db.connectionString, StringTable.LookupString28431 & pcurid, False)
                            End If
                        Catch
                        End Try
                    Catch
                    End Try

                    Try
                        OinitName.Text = dr(StringTable.LazyString2293).ToString.Trim
                        ' A blank value is replaced with the default text CachedString12492.
                        If OinitName.Text.Trim = StringTable.EmptyText Then OinitName.Text = StringTable.CachedString12492
                    Catch
                    End Try

                    Try
                        otolk.Checked = IIf(dr(StringTable.ResourceString14188).ToString = StringTable.GetString1018, True, False)

                        ' The field is blanked first, so it only gets a value when the column is
                        ' greater than 0.
                        txFiz.Text = StringTable.EmptyText
                        If dr(StringTable.StringAt6494) > 0 Then
                            txFiz.SetHelpValue(dr(StringTable.StringAt6494))

                        End If
                    Catch
                    End Try

                    Try
                        OstatusChko.Text = dr(StringTable.Text19421).ToString
                    Catch

                    End Try

                    Try
                        TypeObjctSFr.Text = dr(StringTable.CachedString28187).ToString.Trim
                    Catch
                    End Try
                    Try
                        OperiodChko.Text = dr(StringTable.PeriodField)
                    Catch
                    End Try
                    Try

                        OdateRashm.Text = dr(StringTable.LazyString2299).ToString.Trim
                        Try
                            ' CategoryComboBox changes only for values above 0; a failure in this
                            ' line also skips ValueTextBox.
                            If dr(StringTable.Text19419) > 0 Then CategoryComboBox.Text = dr(StringTable.Text19419)
                            ValueTextBox.Text = dr(StringTable.LookupString28432)
                        Catch
                        End Try
                    Catch
                    End Try

                    Try
                        ' A missing or non-convertible value shows "0" instead of keeping the old
                        ' text.
                        OnumDi.Text = dr(StringTable.LazyString2301)
                    Catch
                        OnumDi.Text = "0"
                    End Try
                    Try
                        Fopsokr.SelectedIndex = Val(dr(StringTable.CachedText1314).ToString.Trim)
                    Catch
                    End Try
                    Try
                        ONzVidP.Text = dr(StringTable.LookupString28433).ToString
                    Catch
                    End Try

                    Try
                        ONumVidDo.Text = dr(StringTable.LazyString2303).ToString.Trim
                    Catch
                    End Try
                    Try
                        ODdatePrDoVidan.SetDateInShowFormat(dr(StringTable.IssueDateField).ToString, False)
                    Catch
                    End Try

                    Try
                        ONomIspDoc.Text = dr(StringTable.LookupString28434).ToString.Trim
                    Catch
                    End Try

                    Try
                        ODolgPodpIspDoc.Text = dr(StringTable.Text19488).ToString.Trim

                        ' The raw column value is stored; a failure here also leaves
                        ' ODolgPodpIspDoc's update done, since that line runs first.
                        CounterThree = dr(StringTable.Text19489)
                    Catch
                    End Try

                    Try
                        EnableCheckBox.Checked = IIf(dr(StringTable.EnableFlagField) = StringTable.GetString1018, True, False)
                    Catch
                    End Try

                    Try
                        Date1.SetDateInShowFormat(dr(StringTable.CachedString12493).ToString, False)
                    Catch
                    End Try

                    Try
                        ' These eight controls are filled only when RunCounter is 2023 or more;
                        ' otherwise they keep their contents.
                        If Not DataHelpers.RunCounter < 2023 Then
                            numberObjToCheck_nfl.Text = dr(StringTable.GetStringSlot2426).ToString.Trim
                            ComboBox22.Text = dr(StringTable.GetStringSlot2427).ToString.Trim
                            numberObjToCheck_td.Text = dr(StringTable.GetStringSlot2428).ToString.Trim
                            ComboBox32.Text = dr(StringTable.GetStringSlot2430).ToString.Trim
                            ComboBox42.Text = dr(StringTable.GetStringSlot2429).ToString.Trim
                            numberObjPerechInd_nm.Text = dr(StringTable.GetStringSlot2431).ToString.Trim
                            ComboBox12.Text = dr(StringTable.GetStringSlot2432).ToString.Trim
                            MaskedInput.Text = dr(StringTable.GetStringSlot2424).ToString.Trim
                        End If
                    Catch
                    End Try


                    Try
                        SearchBox.Text = dr(StringTable.StringAt6434).ToString.Trim
                    Catch
                    End Try


                    Try
                        ' The separate lookup picks the radio state: a match with
                        ' LookupString28336 checks AltOptionRadioButton, a match with
                        ' CachedText1310 checks OptionRadioButton, and any other value clears
                        ' both. A failure in the lookup also skips RegionComboBox.
                        Dim r1 As Object = DataHelpers.getVal(DataHelpers.Db.connectionString, StringTable.CachedText1309 & pcurid, False)

                        Dim r2 As Boolean = r1 = StringTable.LookupString28336
                        If r2 Then
                            OptionRadioButton.Checked = False
                            AltOptionRadioButton.Checked = True
                        Else
                            r2 = r1 = StringTable.CachedText1310
                            If r2 Then
                                OptionRadioButton.Checked = True
                                AltOptionRadioButton.Checked = False
                            Else
                                AltOptionRadioButton.Checked = False
                                OptionRadioButton.Checked = False
                            End If
                        End If

                        RegionComboBox.Text = dr(StringTable.LookupString28435).ToString.Trim
                    Catch
                    End Try

                    Dim dsso() As String


                    ' The composition column holds several entries joined by LazyString1978; each
                    ' entry becomes at most one grid row.
                    dsso = Split(dr(StringTable.CompositionField).ToString, StringTable.LazyString1978)

                    ' The grid is emptied first, so rows from the previously loaded record do not
                    ' build up.
                    ResultsGrid.Rows.Clear()
                    For i = 0 To dsso.Length - 1
                        ' SplitFixedWidthRecord must return at least six elements; element 0 is
                        ' not used, and an entry whose element 1 is empty adds no row.
                        Dim arar As String() = SplitFixedWidthRecord(dsso(i))
                        If Len(arar(1)) > 0 Then

                            ' One row is added and then addressed as RowCount - 1, the row just
                            ' created, for the five column assignments.
                            ResultsGrid.Rows.Add(1)
                            ResultsGrid(StringTable.CachedString28247, ResultsGrid.RowCount - 1).Value = arar(1)
                            ResultsGrid(StringTable.CachedString28252, ResultsGrid.RowCount - 1).Value = arar(2)
                            ResultsGrid(StringTable.CachedString28250, ResultsGrid.RowCount - 1).Value = arar(3)
                            ResultsGrid(StringTable.CachedString28248, ResultsGrid.RowCount - 1).Value = arar(4)
                            ResultsGrid(StringTable.CachedString28251, ResultsGrid.RowCount - 1).Value = arar(5)

                        End If
                    Next i


                Else
                    ' With no matching row, the entry panel is cleared through the helper instead
                    ' of keeping the previous record's values.
                    DataHelpers.ClearMyPnlEntry(Me, PanelEntryData)
                End If

                ' Releases the command and reader on the normal path; it runs only when a query
                ' was made, that is when pcurid is above 0.
                DataHelpers.ReleaseOledbObjs2(cmd, dr, Nothing)
            End If

            ' The two buttons are hidden only on the grid-driven call, when no connection is
            ' passed, and this happens whether or not a record was found.
            If IsNothing(da) Then
                Me.BIdFl_Clear.Visible = False
                Me.BIdFl.Visible = False
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            If dr IsNot Nothing Then dr.Close()
            If cmd IsNot Nothing Then cmd.Dispose()
        End Try

    End Sub

End Class
End Namespace
