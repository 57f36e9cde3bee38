' Event handlers for the export form. Closing shows a main-form object again, F10 saves, and
' Escape steps back through the panels one level per press before it finally closes the form.
' Loading hides the form, arranges it and fills in the year combo. Entering a grid cell reloads
' the columns only when the grid has rows and has focus.
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class ExportForm
    Inherits System.Windows.Forms.Form

    Private Sub HandleFormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If IsStandalone Then
                ' IsStandalone decides which main-form object is made visible again when this form
                ' closes.
                Forms2.MainForm.Y().Visible = True
            Else
                Forms2.MainForm.BI().g().Visible = True
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub HandleKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.F10 Then  'Save
                Save(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                ' Handled is set before the back step so the key goes no further.
                e.Handled = True
                HandleBackClick(sender, e)
            End If

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub HandleFormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Hide()
            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
            Try
                ' Builds a year range from agkk by reading characters 3–4 as a number and adding
                ' one, so "2023" gives "2023", the separator, then "24". If this fails, the empty
                ' Catch leaves the combo text unchanged.
                AssYearCombo.Text = DataHelpers.agkk & StringTable.CachedText1480() & CStr(Val(Mid(DataHelpers.agkk, 3, 2)) + 1)
            Catch
            End Try

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub HandleBackClick(ByVal sender As Object, ByVal e As EventArgs)

        Try
            ' The back step has three levels: hide the detail panels, then hide the fifth panel
            ' when not standalone, and otherwise close the form.
            If GetSecondPanel.Visible Or GetFirstPanel.Visible Then
                GetFirstLabel.Text = IIf(ChosenIndex = ExpectedValue, StringTable.GetString13581(), StringTable.GetString13582())
                GetSecondPanel.Visible = False
                GetFirstPanel.Visible = False
                GetFifthPanel.Enabled = True
                ' These controls take their visibility from the fourth panel.
                GetSixteenthButton.Visible = GetFourthPanel.Visible
                InfoCodeLabel.Visible = GetFourthPanel.Visible
                InfoCodeCombo.Visible = GetFourthPanel.Visible
                FooterTotalLabel.Visible = GetFourthPanel.Visible
                TotalPromptLabel.Visible = GetFourthPanel.Visible
                GetFirstLabel.Text = StringTable.A()
                GetFifthPanel.BringToFront()
                txtSearchBoxByName.Focus()
            ElseIf GetFifthPanel.Visible And Not IsStandalone Then
                GetFifthPanel.Visible = False
                AssYearCombo.Enabled = True
                ProceedButton.Visible = True
            Else
                Close()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub
    Private Sub HandleGridCellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

        Try
            ' An empty grid exits here, so LoadColumns never runs without a row.
            If GetMainGrid.RowCount < 1 Then
                Exit Sub
            End If
            ' Cell entries that happen while the grid lacks focus do not reload the columns.
            If GetMainGrid.Focused Then
                LoadColumns()
            End If

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
End Namespace
