' Switches the report form between menu modes and wires the result grid's text box.
' OnMenuButtonClick recolours the menu buttons, resets the filter combo boxes and picks the active
' button into _selectedButton. It then toggles the grbTheoKhung and grbTheoSoPhieu group boxes,
' rebuilds the result grid through SetupResultGrid and sets which filter controls are visible.
' _selectedButton.Name later decides the branch in OnResultCellEnter. txtInput and grvKetQuaTraCuu
' work as a pair: entering a cell copies it into the box, typing filters the grid by the current
' column, navigation keys return focus to the grid and F8 opens a display-settings form.
' SetupPrintGrid builds a fixed eight-column layout for grvInKhung.
Imports App.Forms
Imports Localization
Imports Reports

Namespace App
Partial Public Class ReportForm3
    Inherits Form

    ''' <summary>
    ''' Only EditMode 1 takes the ApplyGridLayout path; any other value, including 0, rebuilds
    ''' columns through ConfigureColumns, and both receive the button name unchanged.
    ''' </summary>
    Private Sub SetupResultGrid(ByVal buttonName As String)
        Dim counter As Integer = 0
        If Me.EditMode = 1 Then
            Me.ApplyGridLayout(buttonName)
        Else
            Me.ConfigureColumns(buttonName)
        End If
    End Sub

    ''' <summary>
    ''' Handler shared by the menu buttons. Every listed button is first reset to _accentColor and
    ''' only then is the chosen one painted, so at most one of them keeps the highlight.
    ''' </summary>
    Public Sub OnMenuButtonClick(ByVal sender As Object, ByVal e As System.EventArgs)
        'Bo nen background cua cac Menu
        Me.btnKhung1.BackColor = Me._accentColor
        Me.btnKhung2.BackColor = Me._accentColor
        Me.btnNhapLieu.BackColor = Me._accentColor
        Me.btnXoa.BackColor = Me._accentColor
        Me.btnIn.BackColor = Me._accentColor
        Me.btnTraCuu.BackColor = Me._accentColor
        Me.btnBaoCao.BackColor = Me._accentColor
        Me.btnHoTro.BackColor = Me._accentColor
        Me.btnTimKiem.BackColor = Me._accentColor
        Me.btnQuanTriHT.BackColor = Me._accentColor
        'Reset tat ca cac ComBox ve gia tri mac dinh - chi co tac dung voi tat ca cac form ma load Menu nay
        Me.cbLoaiNgay.SelectedIndex = 0
        Me.cbTuKhoa.SelectedIndex = 0
        Me.cbLoaiBang.SelectedIndex = 0
        Me.cbLoaiDanhMuc.SelectedIndex = 0
        Me.cbLoaiTien.SelectedIndex = 0
        Me.cbDieuKien.SelectedIndex = 0
        Me.cbNam.SelectedIndex = 0
        Me.ComboBox1.SelectedIndex = 0
        Me.cbThangBaoCao.SelectedIndex = 0

        Me.cbScrollDanhMuc.Visible = False
        Me.cbScrollDanhMuc.Visible = False

        If Me.cbLoaiHienThi.Items.Count > 0 Then Me.cbLoaiHienThi.SelectedIndex = 0

        ' With no earlier selection the data-entry button is chosen whatever the sender was.
        If IsNothing(Me._selectedButton) Then
            Me._selectedButton = Me.btnNhapLieu
            Me._selectedButton.Name = Me.btnNhapLieu.Name
        Else
            ' A member named by StringTable.GetMemberName is read late-bound from sender and
            ' compared as text: btnSplitMenu maps to btnNhapLieu, a second name maps to btnKhung1,
            ' and anything else is cast to Button, which throws if sender is not a Button.
            If CallByName(sender, StringTable.GetMemberName(), CallType.Get) = Me.btnSplitMenu.Name Then
                Me._selectedButton = Me.btnNhapLieu
            ElseIf CallByName(sender, StringTable.GetMemberName(), CallType.Get) = StringTable.GetString10128() Then
                Me._selectedButton = Me.btnKhung1
            Else
                Me._selectedButton = CType(sender, Button)
            End If
        End If
        Me._selectedButton.BackColor = Me._headerColor   'Mau nen background cua cac Menu co chon trong ThanhMenu

        ' The search button clears the function-menu caption and _currentFilter to the same
        ' default text.
        If Me._selectedButton.Name = Me.btnTimKiem.Name Then
            Me.btnMenuChucNang.Text = StringTable.GetDefaultText()
            Me._currentFilter = StringTable.GetDefaultText()
        End If
        ' Both frame buttons show grbTheoKhung, save the report and hide the three organisation
        ' and asset combos, but do not clear or rebuild the result grid.
        If Me._selectedButton.Name = Me.btnKhung1.Name Or Me._selectedButton.Name = Me.btnKhung2.Name Then
            Me.grbTheoSoPhieu.Visible = False
            Me.grbTheoKhung.Visible = True
            Me.grbTheoKhung.BringToFront()
            Me.SaveReport()
            Me.cbTenToChuc.Visible = False
            Me.cbToChuc.Visible = False
            Me.cbTenTaiSanCoDinh.Visible = False
        Else
            Me.grbTheoKhung.Visible = False
            Me.grbTheoSoPhieu.Visible = True
            Me.grbTheoSoPhieu.BringToFront()
            ' Columns are emptied before SelectButton and SetupResultGrid run, so the new layout
            ' starts from an empty grid; any error while clearing is ignored.
            Try
                Me.grvKetQuaTraCuu.Columns.Clear()
            Catch
                'Do nothing
            End Try
            ' Order matters here: the button is selected and the report saved before the grid is
            ' configured for the same name, and focus moves to the grid last.
            Me.SelectButton(Me._selectedButton.Name)
            Me.SaveReport()
            Me.SetupResultGrid(Me._selectedButton.Name)
            Me.grvKetQuaTraCuu.Focus()
            ' For the other buttons cbToChuc and cbTenTaiSanCoDinh are shown, while cbTenToChuc
            ' keeps whatever visibility it already had.
            If Me._selectedButton.Name = Me.btnBaoCao.Name Or Me._selectedButton.Name = Me.btnHoTro.Name Or Me._selectedButton.Name = Me.btnTimKiem.Name Or
                    Me._selectedButton.Name = Me.btnQuanTriHT.Name Then
                Me.cbTenToChuc.Visible = False
                Me.cbToChuc.Visible = False
                Me.cbTenTaiSanCoDinh.Visible = False
            Else
                Me.cbToChuc.Visible = True
                Me.cbTenTaiSanCoDinh.Visible = True
            End If
        End If
        ' Baseline: every filter pair is shown except the year pair, and the Select Case below
        ' hides per button; the frame buttons match no case and keep this baseline with
        ' cbScrollDanhMuc still hidden from above.
        Me.lbLoaiNgay.Visible = True
        Me.cbLoaiNgay.Visible = True
        Me.lbLoaiTien.Visible = True
        Me.cbLoaiTien.Visible = True
        Me.lbLoaiBang.Visible = True
        Me.cbLoaiBang.Visible = True
        Me.lbTuKhoa.Visible = True
        Me.cbTuKhoa.Visible = True
        Me.lbLoaiDanhMuc.Visible = True
        Me.cbLoaiDanhMuc.Visible = True
        Me.lbDieuKien.Visible = True
        Me.cbDieuKien.Visible = True
        Me.lbNam.Visible = False
        Me.cbNam.Visible = False
        Me.lbMenuChucNang.Visible = True
        Me.btnMenuChucNang.Visible = True
        Me.cbLoaiHienThi.Visible = True
        Me.lbLoaiHienThi.Visible = True
        Me.cbDenHoacDen.Visible = True
        Me.cbHoacDen.Visible = True

        ' showItem never changes, so every assignment from it hides a control.
        Dim showItem As Boolean = False
        Select Case Me._selectedButton.Name
            ' Data entry and delete swap the category pair for cbScrollDanhMuc; print and lookup
            ' show cbScrollDanhMuc and keep the category pair.
            Case Me.btnNhapLieu.Name, Me.btnXoa.Name
                Me.lbLoaiDanhMuc.Visible = showItem
                Me.cbLoaiDanhMuc.Visible = showItem
                Me.cbScrollDanhMuc.Visible = True
                Me.cbScrollDanhMuc.Visible = True
            Case Me.btnIn.Name, Me.btnTraCuu.Name
                Me.cbScrollDanhMuc.Visible = True
                Me.cbScrollDanhMuc.Visible = True
            ' Report and help keep the category, condition and function-menu controls but hide the
            ' date, currency, table, keyword and range filters.
            Case Me.btnBaoCao.Name, Me.btnHoTro.Name
                Me.lbLoaiNgay.Visible = showItem
                Me.cbLoaiNgay.Visible = showItem
                Me.lbLoaiTien.Visible = showItem
                Me.cbLoaiTien.Visible = showItem
                Me.lbLoaiBang.Visible = showItem
                Me.cbLoaiBang.Visible = showItem
                Me.lbTuKhoa.Visible = showItem
                Me.cbTuKhoa.Visible = showItem
                Me.cbDenHoacDen.Visible = showItem
                Me.cbHoacDen.Visible = showItem
            ' Search and system administration hide nearly every filter and show only the year
            ' pair; the function-menu pair is hidden for search alone.
            Case Me.btnTimKiem.Name, Me.btnQuanTriHT.Name
                Me.lbLoaiNgay.Visible = showItem
                Me.cbLoaiNgay.Visible = showItem
                Me.lbLoaiTien.Visible = showItem
                Me.cbLoaiTien.Visible = showItem
                Me.lbLoaiBang.Visible = showItem
                Me.cbLoaiBang.Visible = showItem
                Me.lbTuKhoa.Visible = showItem
                Me.cbTuKhoa.Visible = showItem
                Me.lbLoaiDanhMuc.Visible = showItem
                Me.cbLoaiDanhMuc.Visible = showItem
                Me.lbDieuKien.Visible = showItem
                Me.cbDieuKien.Visible = showItem
                Me.lbNam.Visible = True
                Me.cbNam.Visible = True
                If Me._selectedButton.Name = Me.btnTimKiem.Name Then
                    Me.lbMenuChucNang.Visible = showItem
                    Me.btnMenuChucNang.Visible = showItem
                End If
                Me.cbLoaiHienThi.Visible = showItem
                Me.lbLoaiHienThi.Visible = showItem
                Me.cbDenHoacDen.Visible = showItem
                Me.cbHoacDen.Visible = showItem
        End Select
    End Sub

    ''' <summary>
    ''' Only acts while the voucher-number group is visible; in frame mode the request is dropped.
    ''' </summary>
    Private Sub OnSearchRequested(ByVal sender As Object, ByVal e As EventArgs)
        If Me.grbTheoSoPhieu.Visible = True Then Me.OnBackClick(sender, e)
    End Sub

    ''' <summary>
    ''' The cell value is copied to txtInput for every mode, but tooltips are set only for the four
    ''' list modes and only in column 1. A value matching none of the four strings leaves the
    ''' tooltip as it was, and any exception, such as a missing CurrentCell, is swallowed.
    ''' </summary>
    Private Sub OnResultCellEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        DataHelpers.CopyCellToTextBox(e, Me.txtInput, Nothing)
        Try
            If Me._selectedButton.Name = Me.btnNhapLieu.Name Or Me._selectedButton.Name = Me.btnXoa.Name Or
                    Me._selectedButton.Name = Me.btnIn.Name Or Me._selectedButton.Name = Me.btnTraCuu.Name Then
                If (Me.grvKetQuaTraCuu.CurrentCell.ColumnIndex = 1) Then
                    Select Case Me.grvKetQuaTraCuu.CurrentCell.Value
                        Case StringTable.CachedText1436()
                            Me.grvKetQuaTraCuu.CurrentCell.ToolTipText = StringTable.GetString10129()
                        Case StringTable.CachedText1210()
                            Me.grvKetQuaTraCuu.CurrentCell.ToolTipText = StringTable.GetString10130()
                        Case StringTable.GetString1018()
                            Me.grvKetQuaTraCuu.CurrentCell.ToolTipText = StringTable.DecodedText3059()
                        Case StringTable.GetString1102()
                            Me.grvKetQuaTraCuu.CurrentCell.ToolTipText = StringTable.GetString10131()
                    End Select
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' F8 opens the settings form only while btnNhanPhim is enabled, and Handled stops the key from
    ''' being processed further.
    ''' </summary>
    Private Sub OnInputKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.F8 And Me.btnNhanPhim.Enabled = True Then
            e.Handled = True
            Me.ShowDisplaySettings(sender, CType(e, EventArgs))
        End If
    End Sub

    Private Sub OnInputKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        DataHelpers.HandleNumericKey(e.KeyChar, Me.txtInput)
    End Sub

    ''' <summary>
    ''' Keys.Next and Keys.Prior are Page Down and Page Up; focus moves to the grid so these keys
    ''' move through its rows instead of the text box.
    ''' </summary>
    Private Sub OnInputNavigationKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Prior Then
            Me.grvKetQuaTraCuu.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The row check comes first because CurrentCell is read next to choose the filter column.
    ''' </summary>
    Private Sub OnInputTextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.grvKetQuaTraCuu.Rows.Count < 1 Then Return
        DataHelpers.FilterGridByText(Me.grvKetQuaTraCuu, Me.grvKetQuaTraCuu.CurrentCell.ColumnIndex, Me.txtInput)
    End Sub

    ''' <summary>
    ''' Does nothing on an empty grid; otherwise this form and grvKetQuaTraCuu are assigned through
    ''' GetDisplaySettingsForm before Show is called.
    ''' </summary>
    Private Sub ShowDisplaySettings(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.grvKetQuaTraCuu.RowCount > 0 Then
            Forms2.MainForm.GetDisplaySettingsForm().OwnerForm = Me
            Forms2.MainForm.GetDisplaySettingsForm().SourceGrid = Me.grvKetQuaTraCuu
            Forms2.MainForm.GetDisplaySettingsForm().Show()
        End If
    End Sub

    ''' <summary>
    ''' Each column width is a base value plus extraWidth, so the first is 10 + 50 = 60 and the
    ''' second 370 + 50 = 420; the eight bases sum to 1110, giving 1510 in all. columnIndex runs
    ''' from 0 to 7 in step with the calls.
    ''' </summary>
    Public Sub SetupPrintGrid()
        Dim columnIndex As Integer = 0
        Dim extraWidth As Integer = 50
        Me.grvInKhung.Columns.Clear()
        DataHelpers.AddColumn(Me.grvInKhung, StringTable.GetColumnNameText(), StringTable.GetString823(), (10 + extraWidth), True, True, False, False, True, False, columnIndex, True)
        columnIndex = columnIndex + 1
        DataHelpers.AddColumn(Me.grvInKhung, StringTable.GetString5057(), StringTable.GetString4621(), (370 + extraWidth), True, True, False, False, True, False, columnIndex, True)
        columnIndex = columnIndex + 1
        DataHelpers.AddColumn(Me.grvInKhung, StringTable.GetString9244(), StringTable.GetString10132(), (20 + extraWidth), True, True, False, False, True, False, columnIndex, True)
        columnIndex = columnIndex + 1
        ' The three 90-wide columns are the only ones passing False as their first flag.
        DataHelpers.AddColumn(Me.grvInKhung, StringTable.GetColumnText4(), StringTable.GetString10076(), (90 + extraWidth), False, True, False, False, True, False, columnIndex, True)
        columnIndex = columnIndex + 1
        DataHelpers.AddColumn(Me.grvInKhung, StringTable.GetColumnText5(), StringTable.GetString10077(), (90 + extraWidth), False, True, False, False, True, False, columnIndex, True)
        columnIndex = columnIndex + 1
        DataHelpers.AddColumn(Me.grvInKhung, StringTable.GetColumnText6(), StringTable.GetString10133(), (90 + extraWidth), False, True, False, False, True, False, columnIndex, True)
        columnIndex = columnIndex + 1
        DataHelpers.AddColumn(Me.grvInKhung, StringTable.GetStringSlot2476(), StringTable.GetString5843(), (80 + extraWidth), True, True, False, False, True, False, columnIndex, True)
        columnIndex = columnIndex + 1
        DataHelpers.AddColumn(Me.grvInKhung, StringTable.GetString10134(), StringTable.GetString10135(), (360 + extraWidth), True, True, False, False, True, False, columnIndex, True)

        Try
            Me.grvInKhung.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True
        Catch
        End Try
        ' Tooltips are keyed by the same column names used above; the three 90-wide columns and
        ' the GetStringSlot2476 column pass False with GetString1019, and the rest pass True with
        ' the default text.
        ReportExporter.SetColumnTooltip(Me.grvInKhung, StringTable.GetColumnNameText(), True, StringTable.GetDefaultText())
        ReportExporter.SetColumnTooltip(Me.grvInKhung, StringTable.GetString5057(), True, StringTable.GetDefaultText())
        ReportExporter.SetColumnTooltip(Me.grvInKhung, StringTable.GetString9244(), True, StringTable.GetDefaultText())
        ReportExporter.SetColumnTooltip(Me.grvInKhung, StringTable.GetColumnText4(), False, StringTable.GetString1019())
        ReportExporter.SetColumnTooltip(Me.grvInKhung, StringTable.GetColumnText5(), False, StringTable.GetString1019())
        ReportExporter.SetColumnTooltip(Me.grvInKhung, StringTable.GetColumnText6(), False, StringTable.GetString1019())
        ReportExporter.SetColumnTooltip(Me.grvInKhung, StringTable.GetStringSlot2476(), False, StringTable.GetString1019())
        ReportExporter.SetColumnTooltip(Me.grvInKhung, StringTable.GetString10134(), True, StringTable.GetDefaultText())

        ' Header and cell fonts are built separately from the same font name at 11 points, and the
        ' 28 and 36 pixel heights leave room for that size.
        Me.grvInKhung.RowTemplate.Height = 28
        Me.grvInKhung.ColumnHeadersHeight = 36
        Me.grvInKhung.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font(StringTable.GetFontName(), 11)
        Me.grvInKhung.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
        Me.grvInKhung.DefaultCellStyle.Font = New System.Drawing.Font(StringTable.GetFontName(), 11)
    End Sub
End Class
End Namespace
