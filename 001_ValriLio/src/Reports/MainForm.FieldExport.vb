' Fills a set of labels either from the FieldValues list or from the text boxes of the default
' ImsSettingsForm instance. Also runs a report export: it checks that ReportExporter has a title
' and a project code, then builds a batch string and an export type string. It then sets
' ReportExporter's default folder and output subfolder, creating both if they are missing, and
' calls ExportRecord only when ExportMode is 61 or 62.
Imports App
Imports App.Forms
Imports Localization

Namespace Reports
    Partial Public Class MainForm
        Inherits Form

        Private Sub FillFieldTexts(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' Any exception is swallowed, so a failure partway through leaves the earlier labels
            ' updated and the later ones unchanged.
            Try
                ' FieldValues is read at indexes 1 through 8, and index 0 is not used.
                If Me.ImsSelectedRadio.Checked And (Not IsNothing(Me.FieldValues)) Then
                    Me.ImsB2bLabel.Text = CStr(Me.FieldValues(1))
                    Me.ImsB2bALabel.Text = CStr(Me.FieldValues(2))
                    Me.ImsB2bDnLabel.Text = CStr(Me.FieldValues(3))
                    Me.ImsB2bDnaLabel.Text = CStr(Me.FieldValues(4))
                    Me.ImsB2bCnLabel.Text = CStr(Me.FieldValues(5))
                    Me.ImsB2bCnaLabel.Text = CStr(Me.FieldValues(6))
                    Me.ImsEcomLabel.Text = CStr(Me.FieldValues(7))
                    Me.ImsEcomAltLabel.Text = CStr(Me.FieldValues(8))
                Else
                    ' My.Forms.ImsSettingsForm is the default instance, which VB creates on first
                    ' access if it does not exist yet.
                    Me.ImsB2bLabel.Text = My.Forms.ImsSettingsForm.ImsB2bText.Text
                    Me.ImsB2bALabel.Text = My.Forms.ImsSettingsForm.ImsB2bAText.Text
                    Me.ImsB2bDnLabel.Text = My.Forms.ImsSettingsForm.ImsB2bDnText.Text
                    Me.ImsB2bDnaLabel.Text = My.Forms.ImsSettingsForm.ImsB2bDnaText.Text
                    Me.ImsB2bCnLabel.Text = My.Forms.ImsSettingsForm.ImsB2bCnText.Text
                    Me.ImsB2bCnaLabel.Text = My.Forms.ImsSettingsForm.ImsB2bCnaText.Text
                    Me.ImsEcomLabel.Text = My.Forms.ImsSettingsForm.ImsEcomText.Text
                    Me.ImsEcomAltLabel.Text = My.Forms.ImsSettingsForm.ImsEcomAltText.Text
                End If
            Catch ex As Exception
            End Try

        End Sub

        Private Sub OnExportClick2(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' The title is checked before the project code, so only the first blank value is
            ' reported.
            If ReportExporter.ReportTitle.Trim = StringTable.GetEmptyString() Then '空字符
                MsgBox(StringTable.GetString9069(), MsgBoxStyle.Information)

            ElseIf ReportExporter.ProjectCode.Trim = StringTable.GetEmptyString() Then
                MsgBox(StringTable.GetString9070(), MsgBoxStyle.Information)

            Else

                Dim iRCDH As String
                ' Batches 1 to 3 use RunCounter plus one, and any other batch uses RunCounter. For
                ' example, with RunCounter 7, batch 2 gives the padded batch number followed by
                ' "8", while batch 5 gives it followed by "7".
                iRCDH = CStr(TextFormatter.PadText(CStr(Me.BatchNumber), 2, "0"c) & IIf(Me.BatchNumber = 1 Or Me.BatchNumber = 2 Or Me.BatchNumber = 3, (DataHelpers.RunCounter + 1).ToString(), DataHelpers.RunCounter.ToString()))

                Dim iVBJH As String
                ' The Select below overwrites this value for modes 0, 2, 61 and 62, so any other
                ' mode keeps GetString9244().
                iVBJH = CStr(IIf(Me.ExportMode = 0, StringTable.GetString9251(), StringTable.GetString9244()))
                Select Case Me.ExportMode
                    Case 0
                        iVBJH = StringTable.GetString9251()
                        ' When AppUtils.IsEnabled is true, it replaces the mode 0 string.
                        If AppUtils.IsEnabled Then iVBJH = StringTable.LookupString16908()
                    Case 2
                        iVBJH = StringTable.GetString9244()
                    Case 61, 62
                        iVBJH = StringTable.GetExportTypeString()
                End Select

                ' The unit number is padded to width 5, and RunCounter is appended without the
                ' plus-one adjustment used for the batch string.
                ReportExporter.DefaultFolder = DataHelpers.RootPath & StringTable.CachedString9720() & TextFormatter.PadText(CStr(DataHelpers.UnitNumber), 5, "0"c) & StringTable.GetString1043() & CStr(DataHelpers.RunCounter)
                ReportExporter.OutputSubfolder = ReportExporter.DefaultFolder & StringTable.CachedString9721()

                Try
                    ' The parent folder is created before the subfolder nested inside it. Each
                    ' creation has its own Try, so a failure is ignored and the second attempt
                    ' still runs.
                    If Not My.Computer.FileSystem.DirectoryExists(ReportExporter.DefaultFolder) Then My.Computer.FileSystem.CreateDirectory(ReportExporter.DefaultFolder)
                Catch
                End Try

                Try
                    If Not My.Computer.FileSystem.DirectoryExists(ReportExporter.OutputSubfolder) Then My.Computer.FileSystem.CreateDirectory(ReportExporter.OutputSubfolder)
                Catch
                End Try

                ' Modes 61 and 62 differ only in the first argument passed to ExportRecord, and no
                ' other mode writes a record here.
                If Me.ExportMode = 61 Then
                    ReportExporter.ExportRecord(StringTable.LookupString16909(), CStr(Me.BatchNumber), StringTable.GetEmptyString(), StringTable.GetEmptyString(), True, Nothing, 1000, StringTable.GetExportTypeString(), Me.FirstName,
                        StringTable.GetEmptyString(), StringTable.GetEmptyString(), StringTable.GetEmptyString(), StringTable.GetEmptyString(), StringTable.GetExportOptionString(), StringTable.GetEmptyString(), StringTable.GetEmptyString(), False)
                ElseIf Me.ExportMode = 62 Then
                    ReportExporter.ExportRecord(StringTable.GetString4994(), CStr(Me.BatchNumber), StringTable.GetEmptyString(), StringTable.GetEmptyString(), True, Nothing, 1000, StringTable.GetExportTypeString(), Me.FirstName,
                        StringTable.GetEmptyString(), StringTable.GetEmptyString(), StringTable.GetEmptyString(), StringTable.GetEmptyString(), StringTable.GetExportOptionString(), StringTable.GetEmptyString(), StringTable.GetEmptyString(), False)
                End If
            End If
        End Sub
    End Class
End Namespace
