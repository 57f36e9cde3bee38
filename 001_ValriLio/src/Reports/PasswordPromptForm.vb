' Asks the user for either a line of text or an Ok or Yes/No answer, and hands the outcome back
' through DataHelpers.aggt (text) and DataHelpers.aggu (button result). Callers set
' ShowInputPanel, ShowYesNoButtons and MessageText first. Load resets both shared fields, the
' handlers fill them, and FormClosing turns an unanswered close into Cancel.
Imports App.Forms
Imports Localization

Namespace Reports
    Public Class PasswordPromptForm

        Public ShowInputPanel As Boolean = False
        Public ShowYesNoButtons As Boolean = False
        Public MessageText As String = StringTable.A()
        Private answerChosen As Boolean = False

        Private Sub PasswordPromptForm_Load(sender As Object, e As EventArgs) Handles Me.Load
            Me.Hide()
            ScreenScaler.ScaleForm(Me, True)
            Me.Left = 0
            Me.Top = 0
            CenterToScreen()

            ' Keep the caller's preset default button, then reset the shared results, so a value
            ' left by an earlier prompt is not read back as this one's.
            Dim presetNo As Boolean = (DataHelpers.aggu = MsgBoxResult.No)
            DataHelpers.aggt = StringTable.A()
            DataHelpers.aggu = MsgBoxResult.Ok
            MessageLabel.Text = MessageText
            Me.Show()

            ' This is checked first and exits, so the input panel wins when both flags are set.
            If ShowInputPanel = True Then     ''one button
                ButtonPanel.Visible = False
                InputPanel.Visible = True
                InputTextBox.Text = DataHelpers.aggt
                InputTextBox.Focus()
                Exit Sub
            End If

            If ShowYesNoButtons = True Then    ''Yes,No Button
                OkButton.Visible = False
                YesButton.Visible = True
                NoButton.Visible = True
                ' presetNo was read before aggu was reset to Ok, so only a caller preset of No
                ' focuses No.
                If presetNo Then
                    NoButton.Focus()
                Else
                    YesButton.Focus()
                End If
            Else
                OkButton.Focus()
            End If


        End Sub

        Private Sub ProceedButton_Click(sender As Object, e As EventArgs) Handles ProceedButton.Click
            ' Only the text is stored, so aggu keeps the Ok set in Load.
            DataHelpers.aggt = InputTextBox.Text.Trim
            answerChosen = True
            Me.Close()
        End Sub

        Private Sub PasswordPromptForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
            ' answerChosen keeps a button's result from being overwritten when the form then
            ' closes.
            If Not answerChosen Then DataHelpers.aggu = MsgBoxResult.Cancel
        End Sub

        ''' <summary>
        ''' These handlers record the result but do not close the form themselves.
        ''' </summary>
        Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
            DataHelpers.aggu = MsgBoxResult.Ok
            answerChosen = True
        End Sub

        Private Sub NoButton_Click(sender As Object, e As EventArgs) Handles NoButton.Click
            DataHelpers.aggu = MsgBoxResult.No
            answerChosen = True
        End Sub

        Private Sub YesButton_Click(sender As Object, e As EventArgs) Handles YesButton.Click
            DataHelpers.aggu = MsgBoxResult.Yes
            answerChosen = True
        End Sub


    End Class
End Namespace
