' Validates the data-entry form before a record is saved. ValidateInputs checks the form's
' controls in a fixed order. For each failure it shows a StringTable message with MsgBox, moves
' the focus to the offending control and marks the result as failing. Besides control state, it
' reads DataHelpers.RunCounter and the DataHelpers.PeriodStart/PeriodEnd dates. Callers should
' only save when the returned flag is False.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class DataEntryForm
    Inherits Form

    ''' <summary>
    ''' Returns True when the record must not be saved. Apart from the first check, only the first
    ''' failing field in the chain below shows a message and takes the focus.
    ''' </summary>
    Public Function ValidateInputs() As Object
        ' Set to True by every failing branch, so a form that passes all checks returns False.
        Dim cc As Boolean = False

        ' This check stands outside the ElseIf chain. When it fails, the chain still runs, so a
        ' second message can follow and the focus ends on the later field.
        If (cbxssv.SelectedIndex = 0 Or cbxssv.Text.Trim = StringTable.EmptyText) And grpsv.Visible = True Then
            cc = True
            MsgBox(StringTable.Text15971, MsgBoxStyle.Information)
            cbxssv.Focus()
        End If
        ' In every combo box checked this way, SelectedIndex 0 counts as no choice, so the first
        ' list item acts as a placeholder rather than a real value.
        If cbxNganhHoc.SelectedIndex = 0 Then
            cc = True
            MsgBox(StringTable.Text15972, MsgBoxStyle.Information)
            cbxNganhHoc.Focus()
        ElseIf cbxKhoaHoc.SelectedIndex = 0 Then
            cc = True
            MsgBox(StringTable.Text15973, MsgBoxStyle.Information)
            cbxKhoaHoc.Focus()
        ElseIf cbxHTDT.SelectedIndex = 0 Then
            cc = True
            MsgBox(StringTable.Text15974, MsgBoxStyle.Information)
            cbxHTDT.Focus()
        ElseIf TransactionTypeComboBox.SelectedIndex = 0 Then
            cc = True
            MsgBox(StringTable.Text15975, MsgBoxStyle.Information)
            TransactionTypeComboBox.Focus()
        ElseIf txtHoTen.Text.Trim = StringTable.EmptyText Then
            cc = True
            MsgBox(StringTable.Text15976, MsgBoxStyle.Information)
            txtHoTen.Focus()
        ElseIf DateHelper.YyyyMmDdToDisplay(txtNgaysinh.Text.Trim) = StringTable.EmptyText Then
            cc = True
            MsgBox(StringTable.Text15977, MsgBoxStyle.Information)
            txtNgaysinh.Focus()
        ElseIf DataHelpers.RunCounter = 2017 Then
            cc = True
            MsgBox(StringTable.GetText15732, MsgBoxStyle.Information)
            txtNgaysinh.Focus()
        ElseIf txtSoCMT.Text.Trim <> StringTable.EmptyText And Not (txtSoCMT.Text.Length = 15) Then
            cc = True
            MsgBox(StringTable.Text15978, MsgBoxStyle.Information)
            txtSoCMT.Focus()
        ElseIf cbxDanToc.Text.Trim = StringTable.EmptyText Or cbxDanToc.SelectedIndex = 0 Then
            cc = True
            MsgBox(StringTable.Text15979, MsgBoxStyle.Information)
            cbxDanToc.Focus()
        ElseIf txtHocPhi.Text.Trim = StringTable.EmptyText Or txtHocPhi.Value = 0 Then
            cc = True
            MsgBox(StringTable.Text15980, MsgBoxStyle.Information)
            txtHocPhi.Focus()
        ElseIf txtEmail.Text.Trim = StringTable.EmptyText Then
            cc = True
            MsgBox(StringTable.Text15981, MsgBoxStyle.Information)
            txtEmail.Focus()
        ElseIf cbxGioiTinh.Text.Trim = StringTable.EmptyText Or cbxGioiTinh.SelectedIndex = 0 Then
            cc = True
            MsgBox(StringTable.Text15982, MsgBoxStyle.Information)
            cbxGioiTinh.Focus()
        ElseIf txtDienThoai.Text.Trim = StringTable.EmptyText Or txtDienThoai.Value = 0 Then
            cc = True
            MsgBox(StringTable.Text15983, MsgBoxStyle.Information)
            txtDienThoai.Focus()
        ElseIf (cbxDoiTuongHP.Text = StringTable.EmptyText Or cbxDoiTuongHP.SelectedIndex = 0) And grpDoiTuong.Visible = True Then
            cc = True
            MsgBox(StringTable.GetText15724, MsgBoxStyle.Information)
            cbxDoiTuongHP.Focus()
        ElseIf cbxDoiTuongHP.SelectedIndex = 1 And (txtSoTKCapTruong.Text.Trim = StringTable.EmptyText And txtMaSoBHXH.Text.Trim = StringTable.EmptyText) And grpDoiTuong.Visible = True Then
            cc = True
            MsgBox(StringTable.Text15984, MsgBoxStyle.Information)
            txtSoTKCapTruong.Focus()
        ElseIf txtDiaChi.Text.Trim = StringTable.EmptyText Or txtDiaChi.Value = 0 Then
            cc = True
            MsgBox(StringTable.Text15985, MsgBoxStyle.Information)
            txtDiaChi.Focus()
        ElseIf txtDiaChi.Value > 4000 Then
            cc = True
            MsgBox(StringTable.Text15986, MsgBoxStyle.Information)
            txtDiaChi.Focus()
        ElseIf txtTruong.Text.Trim = StringTable.EmptyText And Not cbxDoiTuongHP.SelectedIndex = 0 And Not cbxDoiTuongHP.SelectedIndex = 1 And grpDoiTuong.Visible = True Then
            cc = True
            Dim ccc As String = StringTable.EmptyText
            Select Case cbxDoiTuongHP.SelectedIndex
                Case 1 : ccc = StringTable.GetText15727
                Case 2 : ccc = StringTable.GetText15728
                Case 3 : ccc = StringTable.GetText15729
                Case 4 : ccc = StringTable.GetText15730
            End Select
            MsgBox(ccc, MsgBoxStyle.Information)
            txtTruong.Focus()
        ElseIf DateHelper.YyyyMmDdToDisplay(txtNgayCap.Text.Trim) = StringTable.EmptyText And Not cbxDoiTuongHP.SelectedIndex = 0 And Not cbxDoiTuongHP.SelectedIndex = 1 And grpDoiTuong.Visible = True Then
            cc = True
            Dim ccc As String = StringTable.EmptyText
            Select Case cbxDoiTuongHP.SelectedIndex
                Case 1 : ccc = StringTable.Text15987
                Case 2 : ccc = StringTable.Text15988
                Case 3 : ccc = StringTable.Text15989
                Case 4 : ccc = StringTable.Text15990
            End Select
            MsgBox(ccc, MsgBoxStyle.Information)
            txtNgayCap.Focus()
        ElseIf Not DateHelper.IsDateInRange(txtNgaysinh.Text, CStr(DateHelper.FormatDate(DataHelpers.PeriodStart, True)), CStr(DateHelper.FormatDate(DataHelpers.PeriodEnd, True))) Then
            cc = True
            MsgBox(StringTable.Text15991 & DateHelper.FormatDate(DataHelpers.PeriodStart, True) & StringTable.CachedText1480 & DateHelper.FormatDate(DataHelpers.PeriodEnd, True), MsgBoxStyle.Information)
            txtNgaysinh.Focus()
        ElseIf DataHelpers.RunCounter = 2017 Then
            cc = True
            MsgBox(StringTable.GetText15732, MsgBoxStyle.Information)
            txtNgayCap.Focus()
        ElseIf TextBox4.Text.Trim <> StringTable.EmptyText Then
            If Not (TextBox4.Text.Trim.Length = 12) Then
                cc = True
                MsgBox(StringTable.Text15992, MsgBoxStyle.Information)
                TextBox4.Focus()
            ElseIf Not IsNumeric(TextBox4.Text) Then
                cc = True
                MsgBox(StringTable.Text15993, MsgBoxStyle.Information)
                TextBox4.Focus()
            End If
        End If
        ' True means at least one message was shown and the record should not be saved.
        Return cc
    End Function
End Class
End Namespace
