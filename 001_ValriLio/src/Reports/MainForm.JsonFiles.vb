' Shows a file, whose path is in FirstName, in a form whose layout is set by ExportMode, and sends
' the user on to upload or bookmark forms. On load, the mode picks labels and panels; modes 61 and
' 62 also fill FieldValues from database queries. OpenFileOrLoadText reads the file and calls
' PopulateGrid, which lists its lines in ResultsGrid with indentation, highlights rows and fills
' ComboBox01 from the parsed JSON. SelectMatchingRow then looks up the combo text in those rows.
' The upload handlers pass stored credentials, a settings entry and the path to default form
' instances, guarded by the IsBusy and IsFinished flags.
Imports App.Forms
Imports Localization

Namespace Reports
    Partial Public Class MainForm
        Inherits Form

        ''' <summary>
        ''' Runs once when the form loads. The ExportMode chain below decides which panels and
        ''' buttons show. A mode outside 0, 51–55, 61 and 62 keeps the designer layout apart from
        ''' the grid styling and the hidden CancelButton.
        ''' </summary>
        Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load

            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, False)
            ScreenScaler.ScaleGridColumns(ResultsGrid, -1)
            ScreenScaler.ScaleGridColumns(Grid01, -1)


            ' Any exception from styling is swallowed, so a failed font or style setting never
            ' stops the rest of the load.
            Try
                With ResultsGrid
                    .RowTemplate.Height = 30
                    .DefaultCellStyle.Font = New Font(StringTable.DefaultFontName(), 11, FontStyle.Regular)
                End With

            Catch ex As Exception
            End Try


            Try
                With Grid01
                    .RowTemplate.Height = 30
                    .ColumnHeadersHeight = 40
                    .ColumnHeadersDefaultCellStyle.Font = New Font(StringTable.DefaultFontName(), 11)
                    .ColumnHeadersDefaultCellStyle.ForeColor = Color.Maroon
                    .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
                    .DefaultCellStyle.Font = New Font(StringTable.DefaultFontName(), 11, FontStyle.Regular)
                End With
            Catch ex As Exception
            End Try


            CancelButton.Visible = False


            ' Modes 51, 52 and 53 share one layout. FooterPanel is brought to the front and
            ' Panel03 is disabled, so the user starts from the footer with ResetButton focused.
            If ExportMode = 51 Or ExportMode = 52 Or ExportMode = 53 Then
                TitleLabel.Text = StringTable.LookupString16826()
                ErrorLabel.Text = StringTable.LookupString16826()

                UnitLabel.Text = StringTable.GetString13434() + FirstName

                StylishButton02.Text = StringTable.LookupString16827()

                StylishButton07.Enabled = False
                StylishButton05.Visible = True
                ContentPanel.Visible = False

                Panel03.Enabled = False
                FooterPanel.Visible = True
                FooterPanel.BringToFront()
                ResetButton.Focus()

            ElseIf ExportMode = 54 Or ExportMode = 55 Then

                ' Modes 54 and 55 hide Panel03 completely instead of only disabling it, and they
                ' show StylishButton14 and Button05, which the 51–53 layout leaves as they are.
                ErrorLabel.Visible = False

                ' Only the title string differs between 55 and 54; the rest of this branch is
                ' shared.
                If ExportMode = 55 Then
                    TitleLabel.Text = StringTable.LookupString16828()
                    ErrorLabel.Text = StringTable.LookupString16828()
                Else
                    TitleLabel.Text = StringTable.GetCachedString2814()
                    ErrorLabel.Text = StringTable.GetCachedString2814()
                End If


                UnitLabel.Text = StringTable.GetString13434() + FirstName

                StylishButton02.Text = StringTable.LookupString16829()
                StylishButton13.Text = StringTable.LookupString16830()
                Button02.Text = StringTable.LookupString16831()

                StylishButton14.Visible = True
                Button05.Visible = True

                StylishButton07.Visible = False

                StylishButton05.Visible = True
                ContentPanel.Visible = False

                Panel03.Enabled = False
                Panel03.Visible = False

                FooterPanel.Visible = True
                FooterPanel.BringToFront()
                ResetButton.Focus()

            ElseIf ExportMode = 0 Then

                ' Mode 0 hides more controls than any other mode, including both upload-related
                ' buttons and CloseButton, so StylishButton05 and ResetButton stay as the main
                ' actions.
                TitleLabel.Text = StringTable.LookupString16832()
                ErrorLabel.Text = StringTable.LookupString16832()

                UnitLabel.Text = StringTable.GetString13434() + FirstName

                StylishButton02.Text = StringTable.LookupString16833()

                StylishButton05.Visible = True
                QuickUploadButton.Visible = False
                ClearTokenFileButton.Visible = False

                StylishButton13.Visible = False
                Button02.Visible = False

                CloseButton.Visible = False
                StylishButton02.Visible = False
                StylishButton06.Visible = False
                StylishButton07.Visible = False

                ContentPanel.Visible = False
                Panel03.Visible = False

                FooterPanel.Visible = True
                FooterPanel.BringToFront()

                ResetButton.Focus()

            ElseIf ExportMode = 61 Or ExportMode = 62 Then
                ' Every query below uses the same text pattern: a table string, then either an
                ' empty suffix or a fixed one (chosen by AlternateLabels), then the company
                ' YearSuffix.
                Try
                    ReportHelpers.FillArrayRange(FieldValues, 0, 0)
                    ' Val turns the scalar into a Double using its leading number, so "12abc"
                    ' gives 12 and text with no leading digits gives 0.
                    FieldValues(1) = Val(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.LookupString16834() & IIf(App.ReportWriter.AlternateLabels, StringTable.EmptyText(), StringTable.GetString5000()) & My.Forms.CompanyForm.YearSuffix, True))

                    FieldValues(2) = Val(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.LookupString16835() & IIf(App.ReportWriter.AlternateLabels, StringTable.EmptyText(), StringTable.GetString5000()) & My.Forms.CompanyForm.YearSuffix, True))
                    FieldValues(3) = Val(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.LookupString16836() & IIf(App.ReportWriter.AlternateLabels, StringTable.EmptyText(), StringTable.GetString5000()) & My.Forms.CompanyForm.YearSuffix, True))
                    FieldValues(4) = Val(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.LookupString16837() & IIf(App.ReportWriter.AlternateLabels, StringTable.EmptyText(), StringTable.GetString5000()) & My.Forms.CompanyForm.YearSuffix, True))
                    FieldValues(5) = Val(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.LookupString16838() & IIf(App.ReportWriter.AlternateLabels, StringTable.EmptyText(), StringTable.GetString5000()) & My.Forms.CompanyForm.YearSuffix, True))

                    FieldValues(6) = Val(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.LookupString16839() & IIf(App.ReportWriter.AlternateLabels, StringTable.EmptyText(), StringTable.GetString5000()) & My.Forms.CompanyForm.YearSuffix, True))
                    FieldValues(7) = Val(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.LookupString16840() & IIf(App.ReportWriter.AlternateLabels, StringTable.EmptyText(), StringTable.GetString5000()) & My.Forms.CompanyForm.YearSuffix, True))
                    FieldValues(8) = Val(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.LookupString16841() & IIf(App.ReportWriter.AlternateLabels, StringTable.EmptyText(), StringTable.GetString5000()) & My.Forms.CompanyForm.YearSuffix, True))

                Catch ex As Exception
                    ' The first failing query ends the Try, so the queries after it do not run.
                    ' After the message, the load carries on.
                    MsgBox(ex.Message, vbExclamation)
                End Try


                ' Runs whether or not the queries succeeded, so it sees whatever FieldValues holds
                ' at this point.
                Call FillFieldTexts(sender, e)

                ErrorLabel.Visible = False
                ' AlternateLabels picks the title prefix here, just as it picks the query suffix
                ' above, so the title and the queried data follow the same setting.
                TitleLabel.Text = IIf(App.ReportWriter.AlternateLabels, StringTable.GetString4997(), StringTable.TitlePrefix()) & StringTable.LookupString16842()

                SidebarPanel.Visible = False


                ' The JSON panel is shown above the other panels, and its button gets focus so
                ' that keyboard use starts there.
                MainPanel.Visible = True
                ImsJsonPanel.Visible = True
                ImsJsonPanel.BringToFront()


                ImsJsonButton.Focus()


                StylishButton06.Visible = False
                StylishButton02.Visible = False
                CloseButton.Visible = False

                Panel03.Visible = False

            End If


        End Sub


        Private Sub MinimizeWindow(sender As Object, e As EventArgs)
            WindowState = FormWindowState.Minimized
        End Sub


        ''' <summary>
        ''' IsBusy is checked before IsFinished, and its branch ends with Exit Sub. When both are
        ''' true, only ReturnUploadForm opens. When neither is true, nothing happens.
        ''' </summary>
        Private Sub OpenReportFromList(sender As Object, e As EventArgs)
            If IsBusy = True Then
                ' The first credential pair must be filled in before any form opens. A blank user
                ' name is reported before the password is checked.
                If DataHelpers.UserName1.Trim = StringTable.EmptyText() Then
                    MsgBox(StringTable.LookupString16843(), vbInformation)
                    Exit Sub
                Else
                    If DataHelpers.Password1.Trim = StringTable.EmptyText() Then
                        MsgBox(StringTable.LookupString16844(), vbInformation)
                        Exit Sub
                    End If
                End If

                ' Clearing removes entries from an earlier open, because the default form instance
                ' keeps its state between calls. An exception from Clear is ignored.
                Try
                    My.Forms.ReturnUploadForm.Parameters.Clear()
                Catch ex As Exception
                End Try


                ' Maps the mode to a return type: 51 gives 3, 52 gives 11 and 53 gives 8. Any
                ' other mode keeps the ReturnType last set on the form.
                If ExportMode = 51 Then
                    My.Forms.ReturnUploadForm.ReturnType = 3
                ElseIf ExportMode = 52 Then
                    My.Forms.ReturnUploadForm.ReturnType = 11
                ElseIf ExportMode = 53 Then
                    My.Forms.ReturnUploadForm.ReturnType = 8
                End If

                My.Forms.ReturnUploadForm.IsAutoMode = False
                ' Parameters are added in a fixed order: user name, password, the current settings
                ' entry, then the file path.
                My.Forms.ReturnUploadForm.Parameters.Add(DataHelpers.UserName1)
                My.Forms.ReturnUploadForm.Parameters.Add(DataHelpers.Password1)

                My.Forms.ReturnUploadForm.Parameters.Add(DataHelpers.SettingsStore(DataHelpers.SettingsIndex))


                My.Forms.ReturnUploadForm.Parameters.Add(FirstName)

                My.Forms.ReturnUploadForm.Show()
                My.Forms.ReturnUploadForm.BringToFront()


                Exit Sub
            End If


            ' This branch uses the second credential pair and PortalUploadForm, and it always sets
            ' ReturnType 3, whatever the mode.
            If IsFinished = True Then

                If DataHelpers.UserName2.Trim = StringTable.EmptyText() Then
                    MsgBox(StringTable.LookupString16845(), vbInformation)
                    Exit Sub
                Else
                    If DataHelpers.Password2.Trim = StringTable.EmptyText() Then
                        MsgBox(StringTable.LookupString16846(), vbInformation)
                        Exit Sub
                    End If
                End If

                Try
                    My.Forms.PortalUploadForm.Parameters.Clear()
                Catch ex As Exception
                End Try


                My.Forms.PortalUploadForm.ReturnType = 3


                My.Forms.PortalUploadForm.IsAutoMode = False
                My.Forms.PortalUploadForm.Parameters.Add(DataHelpers.UserName2)
                My.Forms.PortalUploadForm.Parameters.Add(DataHelpers.Password2)

                My.Forms.PortalUploadForm.Parameters.Add(DataHelpers.SettingsStore(DataHelpers.SettingsIndex))


                My.Forms.PortalUploadForm.Parameters.Add(FirstName)

                My.Forms.PortalUploadForm.Show()
                My.Forms.PortalUploadForm.BringToFront()

                Exit Sub
            End If


        End Sub


        ''' <summary>
        ''' Does nothing if the file at FirstName is missing. The two radio buttons choose between
        ''' running an external command on the path and loading the text into the grids.
        ''' </summary>
        Private Sub OpenFileOrLoadText(sender As Object, e As EventArgs)
            If My.Computer.FileSystem.FileExists(FirstName) Then
                If ModeRadioTwo.Checked Then
                    Shell(StringTable.Text16176() + FirstName + StringTable.LazyString1976(), AppWinStyle.MaximizedFocus)
                ElseIf ModeRadioOne.Checked Then

                    ' The file is read only while FileContent is empty. PopulateGrid later stores
                    ' its own input in FileContent, so later clicks reuse that stored text rather
                    ' than reading the file again.
                    If FileContent = StringTable.EmptyText() Then
                        FileContent = My.Computer.FileSystem.ReadAllText(FirstName)
                    End If


                    Grid01.Rows.Clear()
                    Label05.Text = StringTable.LookupString16847()
                    Label05.BackColor = Color.WhiteSmoke


                    ' The grid is filled once from FileContent, then again by
                    ' ReplaceMarkersAndReload below, which reads the file fresh. The second pass
                    ' decides what the grid finally shows and what FileContent holds.
                    Call PopulateGrid(FileContent)


                    FooterPanel.Visible = False
                    ToolbarPanel.Visible = True
                    ToolbarPanel.BringToFront()

                    Call ReplaceMarkersAndReload(sender, e)


                    ResultsGrid.Focus()
                End If
            End If
        End Sub


        Private Sub SaveCopyAs(sender As Object, e As EventArgs)

            Try

                Dim fsv As New SaveFileDialog()
                fsv.Title = StringTable.LookupString16848()
                fsv.Filter = StringTable.LookupString16849()
                fsv.FilterIndex = 1

                ' Only OK goes on to copy. Because CopyFile is called with overwrite True, an
                ' existing file at the chosen path is replaced.
                If fsv.ShowDialog() = DialogResult.OK Then
                    Dim filxe As String = fsv.FileName
                    My.Computer.FileSystem.CopyFile(FirstName, filxe, True)

                    ' The message shows only if the copy exists afterwards. Any error, including a
                    ' failed copy, is shown in a message.
                    If My.Computer.FileSystem.FileExists(filxe) Then
                        MsgBox(StringTable.LookupString16850() + filxe + StringTable.GetString1059(), vbInformation)
                    End If
                End If

            Catch ex As Exception
                MsgBox(ex.Message, vbExclamation)
            End Try

        End Sub


        Private Sub CopyFilePath(sender As Object, e As EventArgs)
            My.Computer.Clipboard.SetText(FirstName)
        End Sub


        Private Sub LaunchExternalTool(sender As Object, e As EventArgs)
            ' Runs the tool found at DataHelpers.ToolPath without taking focus from this form.
            DataHelpers.LaunchFile(StringTable.LookupString16632(), DataHelpers.ToolPath, AppWinStyle.NormalNoFocus)
        End Sub

        ''' <summary>
        ''' The Shell command is built from the folder of the file, not the file itself. A missing
        ''' file shows a message, and any other error is ignored.
        ''' </summary>
        Private Sub OpenContainingFolder(sender As Object, e As EventArgs)

            Try
                If My.Computer.FileSystem.FileExists(FirstName) Then
                    Shell(StringTable.LookupString16619() + My.Computer.FileSystem.GetFileInfo(FirstName).DirectoryName + StringTable.LazyString1976(), AppWinStyle.NormalNoFocus)
                Else
                    MsgBox(StringTable.GetString10333(), vbInformation)
                End If
            Catch ex As Exception
            End Try
        End Sub


        ''' <summary>
        ''' Reads the file again rather than using FileContent. One marker is removed, and seven are
        ''' replaced in turn, each Replace working on the result of the one before. Six of the
        ''' replaced markers are the ones PopulateGrid uses to change indentation, so how the reload
        ''' is indented depends on what those replacements contain.
        ''' </summary>
        Private Sub ReplaceMarkersAndReload(sender As Object, e As EventArgs)
            Dim s As String = My.Computer.FileSystem.ReadAllText(FirstName)

            s = s.Replace(StringTable.CachedText1528(), StringTable.EmptyText())

            s = s.Replace(StringTable.GetStringSlot2379(), StringTable.LookupString16851())
            s = s.Replace(StringTable.GetStringSlot2350(), StringTable.LookupString16852())

            s = s.Replace(StringTable.GetString1076(), StringTable.LookupString16853())
            s = s.Replace(StringTable.GetStringSlot2483(), StringTable.LookupString16854())


            s = s.Replace(StringTable.GetStringSlot2359(), StringTable.LookupString16855())
            s = s.Replace(StringTable.GetStringSlot2391(), StringTable.LookupString16856())

            s = s.Replace(StringTable.GetStringSlot2496(), StringTable.LookupString16857())

            Call PopulateGrid(s)
        End Sub

        Public Sub PopulateGrid(ByVal s As String)
            ' Splitting on carriage return alone leaves the line feed of a CR LF pair at the start
            ' of the next piece, and text with bare line feeds stays a single row.
            Dim l() As String = s.Split(ControlChars.Cr)
            Dim os As String = StringTable.EmptyText()

            ' oc is the nesting depth, and os is its indent of three spaces per level. Both carry
            ' over from line to line.
            Dim oc As Integer = 0

            If l.Length > 0 Then
                ResultsGrid.Rows.Clear()
                For i As Integer = 0 To l.Length - 1


                    ' A closing marker lowers the depth before its row is added, so the closer
                    ' lines up with its opener. If the depth goes negative, Space throws, the
                    ' error is caught, and os keeps its earlier value.
                    Try
                        If l(i).IndexOf(StringTable.GetStringSlot2391()) >= 0 Then
                            oc -= 1
                            os = Space(oc * 3)
                        ElseIf l(i).IndexOf(StringTable.GetStringSlot2483()) >= 0 Then
                            oc -= 1
                            os = Space(oc * 3)
                        ElseIf l(i).IndexOf(StringTable.GetStringSlot2496()) >= 0 Then
                            oc -= 1
                            os = Space(oc * 3)
                        ElseIf l(i).IndexOf(StringTable.GetStringSlot2359()) >= 0 Then
                            oc -= 1
                            os = Space(oc * 3)
                        End If
                    Catch ex As Exception
                    End Try


                    Try
                        ' ResultsGrid was cleared above, so row i matches line i, and its header
                        ' shows the 1-based line number.
                        ResultsGrid.Rows.Add()
                        ResultsGrid.Rows(i).HeaderCell.Value = (i + 1).ToString.Trim
                        ResultsGrid.Rows(i).Cells(StringTable.LookupString16753()).Value = os & l(i)
                    Catch ex As Exception
                    End Try


                    ' An opening marker raises the depth only after the row is added. Example: for
                    ' the lines opener, item, closer, the depth runs 0, 1, 0, so the item gets
                    ' three spaces and both markers get none. A line holding both an opener and a
                    ' closer ends at the same depth it started with.
                    Try
                        If l(i).IndexOf(StringTable.GetStringSlot2379()) >= 0 Then
                            oc += 1
                            os = Space(oc * 3)
                        ElseIf l(i).IndexOf(StringTable.GetStringSlot2350()) >= 0 Then
                            oc += 1
                            os = Space(oc * 3)
                        End If
                    Catch ex As Exception
                    End Try

                Next

                ' Highlights rows whose text contains one of the mode's key strings, compared
                ' without regard to case. Modes 61 and 62 check eight strings, modes 51, 52 and 53
                ' check one string each, and other modes highlight nothing. One Try covers the
                ' whole loop, so an exception on any row, such as an empty cell, leaves the rows
                ' after it unstyled.
                Try
                    Dim s1 As String = StringTable.EmptyText()
                    For i As Integer = 0 To ResultsGrid.Rows.Count - 1
                        s1 = ResultsGrid.Rows(i).Cells(StringTable.LookupString16753()).Value
                        Dim oi As Boolean = False
                        Select Case ExportMode
                            Case 61, 62
                                If s1.ToString.ToUpper.IndexOf(StringTable.LookupString16858().ToUpper) >= 0 Then
                                    oi = True
                                End If
                                If s1.ToString.ToUpper.IndexOf(StringTable.LookupString16859().ToUpper) >= 0 Then
                                    oi = True
                                End If
                                If s1.ToString.ToUpper.IndexOf(StringTable.LookupString16860().ToUpper) >= 0 Then
                                    oi = True
                                End If
                                If s1.ToString.ToUpper.IndexOf(StringTable.LookupString16861().ToUpper) >= 0 Then
                                    oi = True
                                End If

                                If s1.ToString.ToUpper.IndexOf(StringTable.LookupString16862().ToUpper) >= 0 Then
                                    oi = True
                                End If
                                If s1.ToString.ToUpper.IndexOf(StringTable.LookupString16863().ToUpper) >= 0 Then
                                    oi = True
                                End If

                                If s1.ToString.ToUpper.IndexOf(StringTable.LookupString16864().ToUpper) >= 0 Then
                                    oi = True
                                End If
                                If s1.ToString.ToUpper.IndexOf(StringTable.LookupString16865().ToUpper) >= 0 Then
                                    oi = True
                                End If

                            Case 51
                                If s1.ToString.ToUpper.IndexOf(StringTable.LookupString16866().ToUpper) >= 0 Then
                                    oi = True
                                End If

                            Case 52
                                If s1.ToString.ToUpper.IndexOf(StringTable.LookupString16867().ToUpper) >= 0 Then
                                    oi = True
                                End If

                            Case 53
                                If s1.ToString.ToUpper.IndexOf(StringTable.LookupString16868().ToUpper) >= 0 Then
                                    oi = True
                                End If
                        End Select

                        If oi = True Then
                            ResultsGrid.Rows(i).DefaultCellStyle.BackColor = Color.WhiteSmoke
                            ResultsGrid.Rows(i).DefaultCellStyle.ForeColor = Color.DarkBlue
                            ResultsGrid.Rows(i).DefaultCellStyle.Font = New Font(StringTable.LookupString16869(), 12, FontStyle.Bold)
                        End If
                    Next
                Catch ex As Exception
                End Try


                Try
                    FileContent = s

                    Dim s1 As String = StringTable.EmptyText()
                    ' If Parse throws, the Catch below is reached before the combo is cleared, so
                    ' ComboBox01 keeps its earlier items. FileContent has already been updated by
                    ' then.
                    Dim oh As Hashtable = ReportExporter.JsonDeserializer.Parse(s)

                    ComboBox01.Items.Clear()

                    For Each xf As Object In oh
                        Try
                            ' Iterating a Hashtable yields DictionaryEntry items. A property of
                            ' each, named by a table string, is read late-bound, and a failure on
                            ' one item shows a message and moves on to the next.
                            s1 = CStr(CallByName(xf, StringTable.LookupString16870(), CallType.Get))
                            ' Blank names and five fixed names are left out. The comparison trims
                            ' and upper-cases both sides.
                            If s1.ToUpper.Trim = StringTable.EmptyText() Or s1.ToUpper.Trim = StringTable.GetString9120().ToUpper.Trim Or s1.ToUpper.Trim = StringTable.LookupString16871().ToUpper.Trim Or s1.ToUpper.Trim = StringTable.LookupString16872().ToUpper.Trim Or s1.ToUpper.Trim = StringTable.LookupString16873().ToUpper.Trim Or s1.ToUpper.Trim = StringTable.GetString9121().ToUpper.Trim Then
                                Continue For
                            End If

                            ComboBox01.Items.Add(s1)

                        Catch ex As Exception
                            MsgBox(Err.Description)
                        End Try
                    Next

                    ' Sorting is turned on after all items are added, so the list is sorted once.
                    ComboBox01.Sorted = True

                Catch ex As Exception
                End Try
            End If


        End Sub


        ''' <summary>
        ''' Works like OpenReportFromList, but uses its own messages for missing credentials in the
        ''' IsBusy branch and also passes ClosingState as the upload form's Level.
        ''' </summary>
        Private Sub OpenItemWithLevel(sender As Object, e As EventArgs)
            If IsBusy = True Then
                If DataHelpers.UserName1.Trim = StringTable.EmptyText() Then
                    MsgBox(StringTable.GetCachedString2928(), vbInformation)
                    Exit Sub
                Else
                    If DataHelpers.Password1.Trim = StringTable.EmptyText() Then
                        MsgBox(StringTable.GetCachedString2929(), vbInformation)
                        Exit Sub
                    End If
                End If

                Try
                    My.Forms.ReturnUploadForm.Parameters.Clear()
                Catch ex As Exception
                End Try


                If ExportMode = 51 Then
                    My.Forms.ReturnUploadForm.ReturnType = 3
                ElseIf ExportMode = 52 Then
                    My.Forms.ReturnUploadForm.ReturnType = 11
                ElseIf ExportMode = 53 Then
                    My.Forms.ReturnUploadForm.ReturnType = 8
                End If

                ' Level is set before Show, so the form has it when it opens.
                My.Forms.ReturnUploadForm.Level = ClosingState

                My.Forms.ReturnUploadForm.IsAutoMode = False
                My.Forms.ReturnUploadForm.Parameters.Add(DataHelpers.UserName1)
                My.Forms.ReturnUploadForm.Parameters.Add(DataHelpers.Password1)


                My.Forms.ReturnUploadForm.Parameters.Add(DataHelpers.SettingsStore(DataHelpers.SettingsIndex))


                My.Forms.ReturnUploadForm.Parameters.Add(FirstName)

                My.Forms.ReturnUploadForm.Show()
                My.Forms.ReturnUploadForm.BringToFront()


                Exit Sub
            End If

            If IsFinished = True Then

                If DataHelpers.UserName2.Trim = StringTable.EmptyText() Then
                    MsgBox(StringTable.LookupString16845(), vbInformation)
                    Exit Sub
                Else
                    If DataHelpers.Password2.Trim = StringTable.EmptyText() Then
                        MsgBox(StringTable.LookupString16846(), vbInformation)
                        Exit Sub
                    End If
                End If

                Try
                    My.Forms.PortalUploadForm.Parameters.Clear()
                Catch ex As Exception
                End Try


                My.Forms.PortalUploadForm.ReturnType = 3

                My.Forms.PortalUploadForm.IsAutoMode = False
                My.Forms.PortalUploadForm.Parameters.Add(DataHelpers.UserName2)
                My.Forms.PortalUploadForm.Parameters.Add(DataHelpers.Password2)

                My.Forms.PortalUploadForm.Parameters.Add(DataHelpers.SettingsStore(DataHelpers.SettingsIndex))


                My.Forms.PortalUploadForm.Parameters.Add(FirstName)

                My.Forms.PortalUploadForm.Show()
                My.Forms.PortalUploadForm.BringToFront()


                Exit Sub
            End If

        End Sub


        ''' <summary>
        ''' Does not check IsBusy or IsFinished. It needs only the third credential pair, and unlike
        ''' the upload handlers it does not pass the file path.
        ''' </summary>
        Private Sub OpenBookmarkReport(sender As Object, e As EventArgs)
            If DataHelpers.UserName3.Trim = StringTable.EmptyText() Then
                MsgBox(StringTable.LookupString16874(), vbInformation)
                Exit Sub
            Else
                If DataHelpers.Password3.Trim = StringTable.EmptyText() Then
                    MsgBox(StringTable.LookupString16875(), vbInformation)
                    Exit Sub
                End If
            End If


            ' Parameters is cleared first, so each call starts from an empty list.
            Try
                My.Forms.BookmarkForm.Parameters.Clear()
            Catch ex As Exception
            End Try

            ' ReportType 103 is set for each call, and the three parameters follow in a fixed
            ' order: user name, password, settings entry.
            My.Forms.BookmarkForm.ReportType = 103
            My.Forms.BookmarkForm.Parameters.Add(DataHelpers.UserName3)
            My.Forms.BookmarkForm.Parameters.Add(DataHelpers.Password3)

            My.Forms.BookmarkForm.Parameters.Add(DataHelpers.SettingsStore(DataHelpers.SettingsIndex))


            My.Forms.BookmarkForm.Show()
            My.Forms.BookmarkForm.BringToFront()
        End Sub


        ''' <summary>
        ''' Searches for the combo text, wrapped on both sides by the same table string that follows
        ''' the path in the Shell commands, comparing without regard to case. Only the first cell of
        ''' the first matching row is selected, and the search then stops.
        ''' </summary>
        Private Sub SelectMatchingRow(sender As Object, e As EventArgs)
            For i As Integer = 0 To ResultsGrid.Rows.Count - 1
                Try
                    ' Selection is cleared on each pass, so when no row matches, the grid is left
                    ' with nothing selected.
                    ResultsGrid.ClearSelection()
                    If ResultsGrid.Rows(i).Cells(StringTable.LookupString16753()).Value.ToString.ToUpper.IndexOf(StringTable.LazyString1976() + ComboBox01.Text.ToUpper + StringTable.LazyString1976()) >= 0 Then
                        ResultsGrid(0, i).Selected = True
                        Exit Sub
                    End If
                Catch ex As Exception
                End Try
            Next
        End Sub


    End Class
End Namespace
