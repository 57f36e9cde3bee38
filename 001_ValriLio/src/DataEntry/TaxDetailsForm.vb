' Fills a details window from data that a caller places in sData and aData before the form loads.
' sData picks one of several panels, and aData holds the values for that panel. On load the form
' hides itself, scans aData and copies matched values into that panel's labels. It then brings the
' panel to the front and shows the form again. Most modes read aData as a flat list in which a key
' string is followed by its value; mode 5 reads values by position, and mode 6 reads two nested
' collections, the second of which feeds a grid that a button toggles.
Imports Localization

Namespace DataEntry
Public Class TaxDetailsForm

    ''' <summary>
    ''' Selects which panel the load handler fills, so it must be set before the form is shown. The
    ''' default 0 matches no case in the load handler, and the form then stays hidden with no panel
    ''' filled.
    ''' </summary>
    Public sData As Integer = 0
    ''' <summary>
    ''' Input for the chosen mode. Modes 1, 2, 3, 4 and 102 read it as key and value pairs in
    ''' sequence, and mode 5 uses items 0 to 2 by position. Mode 6 expects item 0 to be a key and
    ''' value list and item 1 a flat list of grid values.
    ''' </summary>
    Public aData As New ArrayList

    Private Sub TaxDetailsForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

    End Sub

    Private Sub TaxDetailsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form stays hidden while its labels are filled. Each handled mode ends with
        ' MyBase.Show, so only an sData value that matches no case leaves the form hidden.
        Me.Hide()
        Select Case sData
            Case 1
                LblWait.Visible = False
                MyBase.Text = StringTable.GetCachedString26667()
                ' The name parts start as the default text, so a missing key still leaves a value
                ' to join below.
                Dim FNAME As String = StringTable.DefaultText(), ANAME As String = StringTable.DefaultText(), LNAME As String = StringTable.DefaultText()
                LblName.Text = StringTable.DefaultText()
                ' Every item is tested as a key, including items that are really values, and a
                ' match takes the following item as its value. Keys are compared after uppercasing
                ' and trimming. If a key appears twice, the later value overwrites the earlier
                ' one.
                For intScan As Integer = 0 To aData.Count - 1
                    Select Case aData.Item(intScan).ToString.ToUpper.Trim
                        Case StringTable.GetString13367().ToUpper
                            FNAME = aData.Item(intScan + 1)
                        Case StringTable.GetString13368().ToUpper
                            ANAME = aData.Item(intScan + 1)
                        Case StringTable.GetString13369().ToUpper
                            LNAME = aData.Item(intScan + 1)
                        Case StringTable.GetString13327().ToUpper
                            LblAreaCode.Text = aData.Item(intScan + 1)
                        Case StringTable.GetString13336().ToUpper
                            LblAOType.Text = aData.Item(intScan + 1)
                        Case StringTable.GetString13332().ToUpper
                            LblRangeCode.Text = aData.Item(intScan + 1)
                        Case StringTable.GetString13335().ToUpper
                            LblAONumber.Text = aData.Item(intScan + 1)
                        Case StringTable.GetString13334().ToUpper
                            LblWard.Text = aData.Item(intScan + 1)
                        Case StringTable.CachedString667().ToUpper
                            LblWardAddr.Text = aData.Item(intScan + 1)
                        Case StringTable.GetString13453().ToUpper
                            LblEMail.Text = aData.Item(intScan + 1)
                        Case StringTable.GetCachedString2873().ToUpper
                            LblPanStatus.Text = aData.Item(intScan + 1)
                    End Select
                Next
                ' The three parts are joined with the same separator even when some of them are
                ' empty.
                LblName.Text = FNAME & StringTable.GetString1155() & ANAME & StringTable.GetString1155() & LNAME
                ' The name is uppercased, trimmed and passed through two replacements in order, so
                ' the second replacement runs on the output of the first. Every other mode applies
                ' the same cleanup to its main name label.
                LblName.Text = LblName.Text.ToUpper.Trim.Replace(StringTable.GetCachedString26543(), StringTable.CachedText24370()).Replace(StringTable.GetString8683(), StringTable.GetString1155())
                PanInformation.BringToFront()
                PanInformation.Visible = True
                MyBase.Show()
            Case 2, 3
                LblWait.Visible = False
                ' IIf evaluates both strings but picks the first title when sData is 2 and the
                ' second title for 3. Both titles get the same suffix appended.
                MyBase.Text = IIf(sData = 2, StringTable.GetCachedString26668(), StringTable.GetCachedString26669()) & StringTable.GetCachedString26670()
                LblDealer.Text = StringTable.DefaultText()
                Dim TMPS As String = StringTable.DefaultText()
                For intScan As Integer = 0 To aData.Count - 1
                    ' In this mode each item is stripped of three string-table strings before it
                    ' is compared. A key that carries those extra characters still matches, and
                    ' the value read from intScan + 1 is left unstripped.
                    TMPS = aData.Item(intScan).ToString.ToUpper.Replace(
                           StringTable.GetCachedString26671(), StringTable.DefaultText()
                        ).Replace(StringTable.CachedText1528(), StringTable.DefaultText()
                        ).Replace(StringTable.GetCachedString26672(), StringTable.DefaultText()).Trim
                    Select Case TMPS
                        Case StringTable.GetCachedString26673().ToUpper
                            LblDealer.Text = aData.Item(intScan + 1)
                        Case StringTable.StringAt24000().ToUpper
                            LblTIN.Text = aData.Item(intScan + 1)
                        Case StringTable.GetCachedString26674().ToUpper
                            LblCST.Text = aData.Item(intScan + 1)
                        Case StringTable.GetString5775().ToUpper
                            LblTinPAN.Text = aData.Item(intScan + 1)
                        Case StringTable.GetCachedString26675().ToUpper
                            LblState.Text = aData.Item(intScan + 1)
                        Case StringTable.GetCachedString26676().ToUpper
                            ' The address value alone has one string-table string replaced by
                            ' another before it is displayed.
                            LblTINAddress.Text = aData.Item(intScan + 1).ToString.Replace(StringTable.CachedText1528(), StringTable.GetString5772())
                        Case StringTable.GetCachedString26677().ToUpper
                            LblRegDate.Text = aData.Item(intScan + 1)
                        Case StringTable.GetCachedString26678().ToUpper
                            LblTINStatus.Text = aData.Item(intScan + 1)
                            ' The two items after the status value form the note, joined by a
                            ' string-table string. If the list ends early, the Try swallows the
                            ' out-of-range error. For example, when only the intScan + 2 item
                            ' exists, the first assignment has already run, so the note keeps that
                            ' first part.
                            Try
                                LblTINNote.Text = aData.Item(intScan + 2).ToString.Replace(StringTable.CachedText1528(), StringTable.DefaultText()) & StringTable.CachedText1528()
                                LblTINNote.Text &= aData.Item(intScan + 3).ToString.Replace(StringTable.CachedText1528(), StringTable.DefaultText())
                            Catch
                            End Try
                    End Select
                Next

                LblDealer.Text = LblDealer.Text.ToUpper.Trim.Replace(StringTable.GetCachedString26543(), StringTable.CachedText24370()).Replace(StringTable.GetString8683(), StringTable.GetString1155())
                TinCstInformation.BringToFront()
                TinCstInformation.Visible = True
                MyBase.Show()
            Case 4
                LblWait.Visible = False
                MyBase.Text = StringTable.GetCachedString26679()
                LblSTaxName.Text = StringTable.DefaultText()
                For intScan As Integer = 0 To aData.Count - 1
                    Select Case aData.Item(intScan).ToString.ToUpper.Trim
                        Case StringTable.GetCachedString26680().ToUpper
                            LblSTaxName.Text = aData.Item(intScan + 1)
                        Case StringTable.GetCachedString26681().ToUpper
                            LblCom.Text = aData.Item(intScan + 1)
                        Case StringTable.GetCachedString26682().ToUpper
                            LblDiv.Text = aData.Item(intScan + 1)
                        ' This key string is the same one mode 1 uses for its range code.
                        Case StringTable.GetString13332().ToUpper
                            LblRange.Text = aData.Item(intScan + 1)
                        Case StringTable.GetCachedString26683().ToUpper
                            LblSTaxAddress.Text = aData.Item(intScan + 1)
                        Case StringTable.GetCachedString26627().ToUpper
                            LblSTaxLocation.Text = aData.Item(intScan + 1)
                        Case StringTable.GetCachedString2873().ToUpper
                            LblSTaxStatus.Text = aData.Item(intScan + 1)
                        Case StringTable.GetCachedString26684().ToUpper
                            ' The note spans the matched key's next two items. If the second one
                            ' is missing, the empty Catch leaves the first part in the label.
                            Try
                                LblSTaxNote.Text = aData.Item(intScan + 1) & StringTable.CachedText1528()
                                LblSTaxNote.Text += aData.Item(intScan + 2)
                            Catch
                            End Try
                    End Select
                Next

                LblSTaxName.Text = LblSTaxName.Text.ToUpper.Trim.Replace(StringTable.GetCachedString26543(), StringTable.CachedText24370()).Replace(StringTable.GetString8683(), StringTable.GetString1155())
                StaxInformation.BringToFront()
                StaxInformation.Visible = True
                MyBase.Show()
            Case 6
                LblWait.Visible = False
                MyBase.Text = StringTable.GetCachedString26685()
                LblCINName.Text = StringTable.DefaultText()
                ' Both collections inside aData are accessed late bound. Their item count is read
                ' through CallByName with a property name taken from the string table, and the
                ' loop runs up to that count minus one.
                For intScan As Integer = 0 To CInt(CallByName(aData(0), StringTable.GetString823(), CallType.Get) - 1)
                    Select Case aData(0)(intScan).ToString.ToUpper.Trim
                        Case StringTable.LookupString15479().ToUpper
                            LblCINName.Text = aData(0)(intScan + 1)
                        Case StringTable.GetCachedString26654().ToUpper
                            LblCINRegNo.Text = aData(0)(intScan + 1)
                        Case StringTable.GetCachedString26659().ToUpper
                            LblCINCategory.Text = aData(0)(intScan + 1)
                        Case StringTable.GetCachedString26652().ToUpper
                            LblCINClass.Text = aData(0)(intScan + 1)
                        Case StringTable.GetCachedString26655().ToUpper
                            LblCINRegDate.Text = aData(0)(intScan + 1)
                        Case StringTable.GetCachedString26661().ToUpper
                            LblCINAddr.Text = aData(0)(intScan + 1)
                        Case StringTable.GetString13333().ToUpper
                            LblCINemail.Text = aData(0)(intScan + 1)
                        Case StringTable.GetCachedString26686().ToUpper
                            LblCINStatus.Text = aData(0)(intScan + 1)
                        Case StringTable.GetCachedString26687().ToUpper
                            LblCINListed.Text = aData(0)(intScan + 1)
                    End Select
                Next
                ' Clearing the grid first means a reload does not add to rows left from earlier.
                ' The block below is skipped when the second collection reports no items.
                DgDirGrid.Rows.Clear()
                If CallByName(aData(1), StringTable.GetString823(), CallType.Get) > 0 Then
                    ' Holds the index of the row that was just added, which is where the next
                    ' three values are written.
                    Dim intScan As Integer = 0
                    Try
                        For ixScan As Integer = 0 To CInt(CallByName(aData(1), StringTable.GetString823(), CallType.Get) - 1)
                            Try
                                ' Each pass adds one row and fills it from three consecutive items
                                ' that start at ixScan. An error on one row is swallowed and the
                                ' loop moves on.
                                DgDirGrid.Rows.Add(1)
                                intScan = DgDirGrid.RowCount - 1
                                DgDirGrid.Item(DgDin.Index, intScan).Value = aData(1)(ixScan)
                                DgDirGrid.Item(DgName.Index, intScan).Value = aData(1)(ixScan + 1)
                                DgDirGrid.Item(DgDate.Index, intScan).Value = aData(1)(ixScan + 2)
                            Catch
                            End Try
                            ixScan += 3
                        Next
                    Catch ex As Exception

                    End Try
                End If
                LblCINName.Text = LblCINName.Text.ToUpper.Trim.Replace(StringTable.GetCachedString26543(), StringTable.CachedText24370()).Replace(StringTable.GetString8683(), StringTable.GetString1155())
                CinInformation.BringToFront()
                CinInformation.Visible = True
                MyBase.Show()
            Case 5
                LblWait.Visible = False
                MyBase.Text = StringTable.GetCachedString26688()
                LblDINName.Text = StringTable.DefaultText()
                ' Here the values have no keys: item 0 is the name, item 1 goes to LblDINFName and
                ' item 2 to LblDINDOB, and any later items are ignored.
                For intScan As Integer = 0 To aData.Count - 1
                    Select Case intScan
                        Case 0
                            LblDINName.Text = aData.Item(intScan)
                        Case 1
                            LblDINFName.Text = aData.Item(intScan)
                        Case 2
                            LblDINDOB.Text = aData.Item(intScan)
                    End Select
                Next
                ' When aData is empty, the name label keeps the default text set above before it
                ' is cleaned up.
                LblDINName.Text = LblDINName.Text.ToUpper.Trim.Replace(StringTable.GetCachedString26543(), StringTable.CachedText24370()).Replace(StringTable.GetString8683(), StringTable.GetString1155())
                DinInformation.BringToFront()
                DinInformation.Visible = True
                MyBase.Show()
            Case 102
                LblWait.Visible = False
                MyBase.Text = StringTable.CachedString26262()
                ' The whole scan sits inside one Try. An out-of-range read on a trailing key ends
                ' the scan and leaves any later labels as they were, but the panel and form are
                ' still shown.
                Try
                    For intScan As Integer = 0 To aData.Count - 1
                        Select Case aData.Item(intScan).ToString.ToUpper.Trim
                            Case StringTable.GetCachedString26538().ToUpper
                                LblGSTN.Text = aData.Item(intScan + 1)
                            Case StringTable.CachedString26350().ToUpper
                                LblLegalName.Text = aData.Item(intScan + 1)
                            Case StringTable.CachedString26346().ToUpper
                                LblCJurisdiction.Text = aData.Item(intScan + 1)
                            Case StringTable.CachedString26344().ToUpper
                                LblSJursidiction.Text = aData.Item(intScan + 1)
                            Case StringTable.CachedString26342().ToUpper
                                LblDtReg.Text = aData.Item(intScan + 1)
                            Case StringTable.CachedString26334().ToUpper
                                LblConBuss.Text = aData.Item(intScan + 1)
                            Case StringTable.CachedString26338().ToUpper
                                LblPayerType.Text = aData.Item(intScan + 1)
                            Case StringTable.CachedString26428().ToUpper
                                LblGSTINStatus.Text = aData.Item(intScan + 1)
                            Case StringTable.CachedString26340().ToUpper
                                LblDtCancel.Text = aData.Item(intScan + 1)
                            Case StringTable.CachedString26332().ToUpper
                                LblBusActivities.Text = aData.Item(intScan + 1)
                                ' The value is still stored in the label, but the label is hidden
                                ' from view.
                                LblBusActivities.Visible = False
                        End Select
                    Next
                Catch
                End Try
                ' Only the legal name gets the shared cleanup; the other values in this mode are
                ' shown exactly as read.
                LblLegalName.Text = LblLegalName.Text.ToUpper.Trim.Replace(StringTable.GetCachedString26543(), StringTable.CachedText24370()).Replace(StringTable.GetString8683(), StringTable.GetString1155())
                PnlGSTN.BringToFront()
                PnlGSTN.Visible = True
                MyBase.Show()
        End Select
    End Sub

    ''' <summary>
    ''' Toggles the director grid of mode 6. When the grid is hidden it is brought in front and
    ''' shown; otherwise it is sent behind and hidden, which shows the panel beneath it again.
    ''' </summary>
    Private Sub DirectorDetButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DirectorDetButton.Click
        If DgDirGrid.Visible = False Then
            DgDirGrid.BringToFront()
            DgDirGrid.Visible = True
        Else
            DgDirGrid.SendToBack()
            DgDirGrid.Visible = False
        End If
    End Sub
End Class
End Namespace
