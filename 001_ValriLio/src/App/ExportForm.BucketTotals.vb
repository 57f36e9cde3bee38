' Lets the user pick an assessment year, prepares that year's output folder and range bounds, then
' totals query results over consecutive ranges and writes the totals back for the current batch.
' StartSelectedLevel must run before ExportScores, because it fills the shared _buckets array that
' ExportScores uses as range limits. AssYear and BatchNumber also key both the folder paths and
' the queries. CloseResultsView hides the results panel and resets the temporary folder. The two
' remaining handlers close the form or hand off to the application's terminate routine.
Namespace App
Partial Public Class ExportForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Val turns each query result into a number, so a non-numeric result counts as 0. The
    ''' reference value uses level 5 with no range and is stored next to the buckets, but it is not
    ''' added to bucketTotal.
    ''' </summary>
    Sub ExportScores()

        Dim bucket1, bucket2, bucket3, bucket4, bucket5 As Double
        Dim referenceValue As Double

        referenceValue = Val(Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.ConnectionHolder3.Connection, Localization.StringTable.GetString13047 & Forms.DataHelpers.AssYear & Localization.StringTable.GetString9280 & BatchNumber & Localization.StringTable.GetString12998 & 5, True))

        ' Each bucket after the first starts one above the previous bucket's upper limit, so the
        ' ranges do not overlap. For example, if _buckets(1) is 100 and _buckets(5) is 200,
        ' bucket1 ends at 100 and bucket2 covers 101 through 200. Bucket1 has RunCounter as its
        ' other bound.
        bucket1 = Val(Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.ConnectionHolder3.Connection, Localization.StringTable.GetString13047 & Forms.DataHelpers.AssYear & Localization.StringTable.GetString9280 & BatchNumber & Localization.StringTable.GetString12998 & 4 & Localization.StringTable.GetString13063 & Forms.DataHelpers.RunCounter & Localization.StringTable.GetString13064 & _buckets(1) & Localization.StringTable.GetString1059, True))
        bucket2 = Val(Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.ConnectionHolder3.Connection, Localization.StringTable.GetString13047 & Forms.DataHelpers.AssYear & Localization.StringTable.GetString9280 & BatchNumber & Localization.StringTable.GetString12998 & 4 & Localization.StringTable.GetString13063 & _buckets(1) + 1 & Localization.StringTable.GetString13065 & _buckets(5) & Localization.StringTable.GetString1059, True))
        bucket3 = Val(Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.ConnectionHolder3.Connection, Localization.StringTable.GetString13047 & Forms.DataHelpers.AssYear & Localization.StringTable.GetString9280 & BatchNumber & Localization.StringTable.GetString12998 & 4 & Localization.StringTable.GetString13063 & _buckets(5) + 1 & Localization.StringTable.GetString13065 & _buckets(6) & Localization.StringTable.GetString1059, True))
        bucket4 = Val(Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.ConnectionHolder3.Connection, Localization.StringTable.GetString13047 & Forms.DataHelpers.AssYear & Localization.StringTable.GetString9280 & BatchNumber & Localization.StringTable.GetString12998 & 4 & Localization.StringTable.GetString13063 & _buckets(6) + 1 & Localization.StringTable.GetString13065 & _buckets(7) & Localization.StringTable.GetString1059, True))
        ' The last bucket runs from just above _buckets(7) up to RunCounter + 1. Its query ends
        ' with a different closing fragment from the other four.
        bucket5 = Val(Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.ConnectionHolder3.Connection, Localization.StringTable.GetString13047 & Forms.DataHelpers.AssYear & Localization.StringTable.GetString9280 & BatchNumber & Localization.StringTable.GetString12998 & 4 & Localization.StringTable.GetString13063 & _buckets(7) + 1 & Localization.StringTable.GetString13065 & Forms.DataHelpers.RunCounter + 1 & Localization.StringTable.GetString13066, True))

        Dim bucketTotal = bucket1 + bucket2 + bucket3 + bucket4 + bucket5

        ' All five buckets, the reference value and their sum are written in one statement,
        ' filtered by the same AssYear and BatchNumber as the reads.
        Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.ConnectionHolder3.Connection, Localization.StringTable.GetString14004 & bucket1 & Localization.StringTable.GetString14005 & bucket2 & Localization.StringTable.GetString14006 & bucket3 & Localization.StringTable.GetString14007 & bucket4 & Localization.StringTable.GetString14008 & bucket5 & Localization.StringTable.GetString14009 & referenceValue & Localization.StringTable.GetString14010 & bucketTotal & Localization.StringTable.CachedString9654 & Forms.DataHelpers.AssYear & Localization.StringTable.GetString9280 & BatchNumber, False, True, Localization.StringTable.GetDefaultText)

        MsgBox(Localization.StringTable.GetString14011)

    End Sub

    Private Sub CloseResultsView(sender As Object, e As EventArgs)

        GetFifteenthLabel.Visible = True
        GetFifteenthLabel.BringToFront()
        ' The temporary folder name combines the batch number, padded to five characters with "0",
        ' and the year before AssYear.
        ReportExporter.TempFolder = ReportExporter.OutputFolder & Localization.StringTable.GetCachedText12791 & Forms.DataHelpers.PadText(BatchNumber, 5, "0") & Localization.StringTable.GetString1043 & Forms.DataHelpers.AssYear - 1

        ' The label stays in front only while the timed message runs. The call passes 1000, and
        ' the label is then hidden again.
        Dialogs.ShowTimedMessage(Localization.StringTable.GetString14012, True, Nothing, Nothing, 1000, Localization.StringTable.GetDefaultText)

        GetFifteenthLabel.SendToBack()
        GetFifteenthLabel.Visible = False

        GetFirstPanel.Visible = False
        ' The button mirrors the panel's visibility, so it is hidden together with the panel.
        GetSixteenthButton.Visible = GetFirstPanel.Visible

        RefreshLabels()
        GetEighteenthButton.Focus()

    End Sub

    Public Sub StartSelectedLevel(sender As Object, e As EventArgs)

        ' Index 0 counts as no selection, so a year must be chosen beyond the first entry.
        If get_AssYearCombo.SelectedIndex > 0 Then

            ' Only the first four characters of the combo text become AssYear.
            Forms.DataHelpers.AssYear = Mid(get_AssYearCombo.Text, 1, 4)

            ' Locking the combo and hiding Proceed stops a second start. The Catch below
            ' re-enables both when setup fails.
            get_AssYearCombo.Enabled = False
            get_ProceedButton.Visible = False

            _defaultCaption = Forms.DataHelpers.OutputPath & Localization.StringTable.GetString13152 & BatchNumber & Localization.StringTable.GetString1043 & Forms.DataHelpers.AssYear
            ' If creating the directory fails, the error is swallowed and setup continues.
            Try
                If (Not My.Computer.FileSystem.DirectoryExists(_defaultCaption)) Then
                    My.Computer.FileSystem.CreateDirectory(_defaultCaption)
                End If
            Catch
            End Try


            Try

                ' ExportScores reads entries 1, 5, 6 and 7 as range limits. Entries 5 to 7 are
                ' built exactly like 2 to 4, with 1 to 3 based on the previous year and 4 and 7 on
                ' AssYear.
                _buckets(1) = Forms.DataHelpers.AssYear - 1 & Localization.StringTable.GetString13157
                _buckets(2) = Forms.DataHelpers.AssYear - 1 & Localization.StringTable.GetString13158
                _buckets(3) = Forms.DataHelpers.AssYear - 1 & Localization.StringTable.GetString13159
                _buckets(4) = Forms.DataHelpers.AssYear & Localization.StringTable.GetString13160
                _buckets(5) = Forms.DataHelpers.AssYear - 1 & Localization.StringTable.GetString13158
                _buckets(6) = Forms.DataHelpers.AssYear - 1 & Localization.StringTable.GetString13159
                _buckets(7) = Forms.DataHelpers.AssYear & Localization.StringTable.GetString13160


                GetFirstLabel.Text = IIf(ChosenIndex = ExpectedValue, Localization.StringTable.GetString13581, Localization.StringTable.GetString13582)
                _baseTemplateText = Forms.DataHelpers.SettingsStore(Forms.DataHelpers.TemplateIndex)


                Me.Show()

                GetFifthPanel.Visible = True
                GetFifthPanel.BringToFront()

                GetFirstPanel.Visible = True
                GetFirstPanel.BringToFront()

                RefreshLabels()

                ' The form is shown and its panels raised before the refresh handler runs, with
                ' the original sender and event arguments passed on.
                Call OnRefreshClicked2(sender, e)

            Catch ex As Exception
                get_AssYearCombo.Enabled = True
                get_ProceedButton.Visible = True
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            End Try


        Else
            MsgBox(Localization.StringTable.GetString13162, MsgBoxStyle.Information, Localization.StringTable.GetString13163)
            get_AssYearCombo.Focus()
        End If

    End Sub

    Private Sub OnExitClicked(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' OnExitClicked closes only this form, while this handler calls
    ''' Global.Reports.AppLifecycle.Terminate.
    ''' </summary>
    Private Sub ShutdownApplication(sender As Object, e As EventArgs)
        Global.Reports.AppLifecycle.Terminate()
    End Sub

End Class
End Namespace
