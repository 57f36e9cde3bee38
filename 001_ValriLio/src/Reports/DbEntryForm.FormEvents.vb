' Wires up the entry form's lifecycle and keys: loading configures lookups, grid columns, period
' dates and the layout variant before showing the form; keys route to a report window or to a
' layered cancel; closing hands focus back to the receiver fields on the main form. Load and
' closing share IsAlternateLayout, so the alternate layout also decides which main-form field gets
' focus.
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class DbEntryForm
    Inherits Form

    '窗体关闭
    Private Sub HandleFormClosing(ByVal ba As Object, ByVal bb As FormClosingEventArgs) Handles Me.FormClosing
        App.Forms2.MainForm.Instance.getword.Visible = True
        ' When SkipMainFocus is set, the main form's dropdown and field focus are left untouched.
        If DataHelpers.SkipMainFocus = False Then
            App.Forms2.MainForm.Instance.cbxRecv.ShowDropDown()
            If IsAlternateLayout Then
                App.Forms2.MainForm.Instance.tbRcvPhone.Select()
            Else
                App.Forms2.MainForm.Instance.tbRcvRelaName.Select()
            End If
        End If
    End Sub
    '窗体按键事件
    Private Sub HandleKeyDown(ByVal ba As Object, ByVal bb As KeyEventArgs) Handles Me.KeyDown
        If bb.KeyCode = Keys.F10 Then
            OpenSelectedItem(ba, bb)
        ElseIf (bb.KeyCode = Keys.Escape) Or (bb.Alt And bb.KeyCode = Keys.F4) Then
            ' Marking the key handled stops Alt+F4 from closing the form directly, so it goes
            ' through the same staged cancel as Escape.
            bb.Handled = True
            HandleCancel(ba, bb)
        End If
    End Sub
    '窗体加载
    Private Sub HandleLoad(ByVal ba As Object, ByVal bb As EventArgs) Handles MyBase.Load
        Try
            ' The form stays hidden while it is positioned and configured, and is shown only at
            ' the end.
            Me.Hide()
            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
            SourceSelector.DbSourceFile = DataHelpers.BasePath + StringTable.StringAt7164()
            ScreenScaler.ScaleGridColumns(GoodsGrid, -1)
            ApplyColumnVisibility()
            DetailSelector.DbSourceFile = DataHelpers.CurrentPath + StringTable.GetString1020()
            LoadGridColumns()
            GoodsLookup.DbSourcePath = DataHelpers.BasePath
            ' Widths, field names and header texts are parallel five-element arrays; for example,
            ' a ScaleFactor of 1.5 gives widths 30, 375, 150, 120, and the last stays 1.
            GoodsLookup.DbFieldWidth = {CInt(20 * DataHelpers.ScaleFactor), CInt(250 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor), CInt(80 * DataHelpers.ScaleFactor), 1}
            GoodsLookup.DbFieldNames = {StringTable.LazyString2231(), StringTable.CachedText6064(), StringTable.FieldName3(), StringTable.GetStringSlot2502(), StringTable.FieldName5()}
            GoodsLookup.DbGridHeadText = {StringTable.CachedText1416(), StringTable.CachedText6224(), StringTable.CachedText6225(), StringTable.GetText3566(), StringTable.HeadText5()}

            DirectCast(StartDateBox, MaskedTextBox).Text = CStr(DateHelper.FormatDate(DataHelpers.PeriodStart, True))
            DirectCast(EndDateBox, MaskedTextBox).Text = CStr(DateHelper.FormatDate(DataHelpers.PeriodEnd, True))
            DeliveryCombo.SelectedIndex = 0
            ' The main form receives the label text as it is before the alternate layout relabels
            ' AddressLabel below.
            App.Forms2.MainForm.Instance.tbRcvAddress.Text = AddressLabel.Text

            If IsAlternateLayout Then
                NameLabel.Text = StringTable.CachedStringAt18926()
                AddressLabel.Text = StringTable.CachedStringAt18927()
                DeliveryCombo.SelectedIndex = 0
                AltOptionPanel.Visible = True
                UnitSelector.Visible = False
                DeptLabel.Visible = False
                ReceiverGroup.Visible = False
            End If

            MyBase.Show()
            StartInputBox.Focus()
        Catch ex As Exception
            ' Any setup failure is only reported, and the remaining setup steps are skipped.
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub

    Private Sub HandleCancel(ByVal ba As Object, ByVal bb As EventArgs)
        ' Cancelling closes the innermost open view first: the goods panel, then the detail
        ' selector, and the form itself only when neither is visible.
        If DirectCast(GoodsPanel, Control).Visible Then
            CommitPanelSelection(ba, bb)
        ElseIf DirectCast(DetailSelector, Control).Visible Then
            SummarizeCheckedRows(ba, bb)
        Else
            Close()
        End If
    End Sub

    Private Sub OpenSelectedItem(ByVal ba As Object, ByVal bb As EventArgs)
        Try
            ReportHelpers.ShowReportForm(CInt(ReportHelpers.Slot42), Me, True, False, False)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    '窗体键盘事件
    Private Sub ForwardKeyPress(ByVal ba As Object, ByVal bb As KeyEventArgs)
        ' The key code goes to the shared handler along with the sender control.
        DataHelpers.ProcessKey(ba, bb.KeyCode)
    End Sub
    '是否选择收货人信息
    Private Sub UpdateButtonState(ByVal ba As Object, ByVal bb As EventArgs)
        ' The receiver fields can be edited only while the checkbox is ticked.
        ReceiverGroup.Enabled = ReceiverCheckBox.Checked
    End Sub
End Class
End Namespace
