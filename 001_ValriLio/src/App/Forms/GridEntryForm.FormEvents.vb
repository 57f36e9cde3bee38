' Handles the grid entry form's lifecycle and keyboard events. On load it hides the form, lays it
' out, points the grid panel at its data source and shows the form again. Keys are routed by mode.
' While pnlSaveCancel is visible the form is editing, so F10 saves and Escape resets. While
' pnlGridList is enabled it is browsing, so the same keys close the form. Reset switches back to
' browsing and clears _currentId and NewRcdMode. Closing re-enables whichever owner form is
' visible, or restores the main menu.
Imports mySWTOOL.melraRel

Namespace App.Forms
    Partial Public Class GridEntryForm
        Inherits Form

        Friend WithEvents TextBox0 As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents TextBox3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents TextBox4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents TextBox5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents CheckBox1 As CheckBox
        Friend WithEvents Panel1 As Panel
        Friend WithEvents TextBox6 As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents TextBox7 As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents TextBox8 As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents TextBox9 As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents Column1 As DataGridViewTextBoxColumn
        Friend WithEvents Column2 As DataGridViewTextBoxColumn
        Friend WithEvents Column3 As DataGridViewTextBoxColumn
        Friend WithEvents Column4 As DataGridViewTextBoxColumn
        Friend WithEvents Column5 As DataGridViewTextBoxColumn
        Friend WithEvents Column6 As DataGridViewTextBoxColumn
        Friend WithEvents Column8 As DataGridViewTextBoxColumn
        Friend WithEvents Column9 As DataGridViewTextBoxColumn
        Friend WithEvents CheckColumn1 As DataGridViewCheckBoxColumn
        Friend WithEvents Column11 As DataGridViewTextBoxColumn
        Friend WithEvents Column13 As DataGridViewTextBoxColumn
        Friend WithEvents Column14 As DataGridViewTextBoxColumn
        Friend WithEvents Column15 As DataGridViewTextBoxColumn

        ''' <summary>
        ''' The editor form is checked before the list form, so if both are visible only the editor
        ''' form is re-enabled.
        ''' </summary>
        Private Sub HandleFormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
            If My.Forms.EditorForm.Visible Then
                ' The query field string is built from the editor's grid before that form is
                ' re-enabled.
                Dim qryFields As String = SetQryFld4Grid(My.Forms.EditorForm.DataGrid)
                My.Forms.EditorForm.Enabled = True
            ElseIf My.Forms.ListForm.Visible Then
                My.Forms.ListForm.Enabled = True
            Else
                ' Neither owner form is visible here. On a single-line If, every colon-separated
                ' statement after Then belongs to Then, so ShowDropDown and Select both run only
                ' when KeepMenuClosed is false.
                My.Forms.MainForm.pnlMenu.Visible = True : If Not DataHelpers.KeepMenuClosed Then My.Forms.MainForm.mnuMasters.ShowDropDown() : My.Forms.MainForm.mnuMain.Select()
            End If
        End Sub

        ''' <summary>
        ''' F2 exits at once. The other keys are mutually exclusive branches, and each button action
        ''' also checks that its button is enabled.
        ''' </summary>
        Private Sub HandleShortcutKeys(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
            If e.KeyCode = Keys.F2 And btnAdd.Enabled Then
                OnAddClick(sender, e) : Exit Sub
            End If
            If e.KeyCode = Keys.F3 Then
                ' Edit and delete need at least one grid row, so they do nothing on an empty list.
                If dgvList.Rows.Count > 0 And btnEdit.Enabled Then
                    OnEditClick(sender, e)
                End If
            ElseIf e.KeyCode = Keys.F4 And Not e.Alt Then
                If dgvList.Rows.Count > 0 And btnDelete.Enabled Then
                    OnDeleteClick(sender, e)
                End If
            ElseIf e.KeyCode = Keys.F8 Then
                If pnlGridList.Enabled Then
                    btnPrint.PerformClick()
                End If
            ElseIf e.KeyCode = Keys.F9 Then
                If pnlGridList.Enabled Then
                    btnExport.PerformClick()
                End If
            ElseIf e.KeyCode = Keys.F10 Then
                ' F10 saves while editing and closes only while browsing.
                If pnlSaveCancel.Visible Then
                    OnSaveClick(sender, e)
                ElseIf pnlGridList.Enabled Then
                    HandleCloseClick(sender, e)
                End If
            ElseIf e.KeyCode = Keys.Escape Or (e.Alt And e.KeyCode = Keys.F4) Then
                ' The key is marked handled before the form resets or closes.
                e.Handled = True
                If pnlSaveCancel.Visible Then
                    HandleResetClick(sender, e)
                ElseIf pnlGridList.Enabled Then
                    HandleCloseClick(sender, e)
                End If
            End If

        End Sub

        Private Sub HandleFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
            Try
                ' The form stays hidden while it is arranged and titled, and is shown again only
                ' after setup finishes.
                Me.Hide() : DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True) : My.Forms.MainForm.lblFormTitle.Text = lblTitle.Text : pUseTitle = Localization.StringTable.StringAt27887()
                ' The source file and password must be set before SetDllGridFld, which receives
                ' the same values.
                pnlGridList.DbSourceFile = DataHelpers.BasePath + Localization.StringTable.StringAt7164() : pnlGridList.DbPassword = StatusFiles.TitleText : ScreenScaler.ScaleGridColumns(dgvList, -1)
                ' Each option caption is replaced only when its trimmed TargetObject entry differs
                ' from the default text. Otherwise the designer caption is kept.
                If Trim(DataHelpers.TargetObject(DataHelpers.CaptionIndex1)) <> Localization.StringTable.GetDefaultText() Then optType1.Text = DataHelpers.TargetObject(DataHelpers.CaptionIndex1)
                If Trim(DataHelpers.TargetObject(DataHelpers.CaptionIndex2)) <> Localization.StringTable.GetDefaultText() Then optType2.Text = DataHelpers.TargetObject(DataHelpers.CaptionIndex2)
                If Trim(DataHelpers.TargetObject(DataHelpers.CaptionIndex3)) <> Localization.StringTable.GetDefaultText() Then optType3.Text = DataHelpers.TargetObject(DataHelpers.CaptionIndex3)
                If Trim(DataHelpers.TargetObject(DataHelpers.CaptionIndex4)) <> Localization.StringTable.GetDefaultText() Then optType4.Text = DataHelpers.TargetObject(DataHelpers.CaptionIndex4)
                ' Button states are refreshed after the grid is configured.
                SetDllGridFld(pnlGridList, pnlGridList.DbSourceFile, Localization.StringTable.GetDefaultText(), StatusFiles.TitleText) : UpdateButtonStates()
                Me.Show()
            Catch ex As Exception
                ' If any step fails, a message is shown and Me.Show is skipped, so the form stays
                ' hidden.
                MsgBox(Err.Description, vbInformation, Err.Source)
            End Try
        End Sub

        Private Sub HandleCloseClick(sender As Object, e As EventArgs)
            Me.Close()
        End Sub

        Private Sub HandleResetClick(sender As Object, e As EventArgs)
            ' Re-enabling the grid and hiding pnlSaveCancel returns to browse mode, so F10 and
            ' Escape close the form again.
            _currentId = 0 : pnlGridList.Enabled = True : pnlSaveCancel.Visible = False
            NewRcdMode = False : dgvList.Focus()
        End Sub

    End Class
End Namespace
