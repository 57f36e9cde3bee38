Option Explicit On

Imports mySWTOOL
Imports mySWTOOL.melraRel
Imports myGTOOL
Imports System.Data.OleDb
Imports mySWTOOL.melraRel.myTextbox1
Imports mySWTOOL.melraRel.MyDecimalTextbox
Imports System.Windows
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents SecondCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents ThirdCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents TransactionTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents TransactionTypeLabel As System.Windows.Forms.Label
    Friend WithEvents SubSupplyOtherLabel As System.Windows.Forms.Label
    Friend WithEvents ShipAddressButton As mySWTOOL.melraRel.MyButton.StylishButton

#Region "Variable Declaration "

    Public RecordNumber As String

#End Region

    Private Sub HandleFormLoad(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Hide()
            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, False)
            PathText = StringTable.GetText15686()
            FilterText = StringTable.Text15917()
            NoteText = StringTable.Text15918()
            Me.lblmtext.Text = StringTable.GetText15687()
            Try
                DgPo.RowTemplate.Height = 25
                DgPo.ColumnHeadersDefaultCellStyle.Font = New Font(StringTable.FontName(), 11, FontStyle.Bold)
                DgPo.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
                DgPo.DefaultCellStyle.Font = New Font(StringTable.FontName(), 11, FontStyle.Regular)
            Catch
            End Try
            Try
                dgvGbs.RowTemplate.Height = 25
                dgvGbs.ColumnHeadersDefaultCellStyle.Font = New Font(StringTable.FontName(), 11, FontStyle.Bold)
                dgvGbs.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
                dgvGbs.DefaultCellStyle.Font = New Font(StringTable.FontName(), 11, FontStyle.Regular)
            Catch
            End Try
            Try
                dgvgbsdtl.RowTemplate.Height = 30
                dgvgbsdtl.ColumnHeadersDefaultCellStyle.Font = New Font(StringTable.FontName(), 11, FontStyle.Bold)
                dgvgbsdtl.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
                dgvgbsdtl.DefaultCellStyle.Font = New Font(StringTable.FontName(), 11, FontStyle.Regular)
            Catch
            End Try
            Try

                DataHelpers.FillCombo(cmbState1)
                DataHelpers.FillCombo(cmbState2)
                DataHelpers.FillCombo(cmbState3)
                DataHelpers.FillCombo(cmbState4)
                DataHelpers.FillCombo(cmbState5)
                cmbState1.Items.Insert(0, StringTable.CachedString539())
                cmbState2.Items.Insert(0, StringTable.CachedString539())
                cmbState3.Items.Insert(0, StringTable.DefaultItemText())
                cmbState4.Items.Insert(0, StringTable.CachedString539())
                cmbState5.Items.Insert(0, StringTable.CachedString539())
                DataHelpers.FillCombo(BStateComboBox)
                BStateComboBox.Items.Insert(0, StringTable.CachedString539())

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, ex.Source)
            End Try

            TransactionNameBox.DbSourcePath = DataHelpers.CurrentPath
            TransactionNameBox.DbCondition = StringTable.StringAt7195() & BalanceTools.Choice50
            TransactionNameBox.DbFieldNames = {StringTable.FieldText1(), StringTable.FieldText2(), StringTable.GetString972(), StringTable.FieldText4(), StringTable.FieldText5()}
            TransactionNameBox.DbFieldWidth = {CInt(150 * DataHelpers.ScaleFactor), CInt(70 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor), 1, 1}
            TransactionNameBox.DbGridHeadText = {StringTable.StringAt7197(), StringTable.CachedString528(), StringTable.StringAt7198(), StringTable.GetString1035(), StringTable.FieldText5()}

            PrimaryText = StringTable.Text15919()
            PrimaryText += StringTable.Text15920()

            PrimaryText += StringTable.GetText3637() & PathText
            _baseQuery = StringTable.Text15921() & FilterText
            FooterText = StringTable.Text15922() & NoteText
            If ItemCount <> 0 Then
                Dim rep As String = StringTable.EmptyText()
                Select Case Mode
                    Case 0
                        rep = StringTable.Text15923() + CStr(ItemCount)
                    Case 1
                        rep = StringTable.Text15924() + CStr(ItemCount)
                    Case 2
                        rep = StringTable.Text15925() + CStr(ItemCount)
                    Case 3
                        rep = StringTable.Text15926() + CStr(ItemCount)
                End Select
                Dim rj As Integer = Val(DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3765() & PathText & rep, True))
                If rj = 0 Then
                    IsLocked = False
                    IsBusy = False
                    _isEditing = False
                    LoadRecord(ItemCount)
                Else
                    IsLocked = True
                    IsBusy = False
                    _isEditing = True
                    StepSize = rj
                    LoadRecord()
                End If
                Priority.Visible = False
                cmbSupplyTypeDft.Enabled = False
                cmbBusUnit.Enabled = False
                cmbPurOrgCode.Enabled = False
                panelp3.Visible = False
                PanelGBD.Visible = False
                pnlframe.Enabled = True
                PanelPp.Visible = True
                Panel1.Visible = False
                pnlframe.Visible = True
                pnlframe.BringToFront()
                MyBase.Show()
                txt3.Focus()
            ElseIf AutoOpenNew And ItemCount = 0 Then
                Call ResetView(sender, e)
                MyBase.Show()
                cmbSupplyTypeDft.Focus()
            Else
                RefreshGrid()
                BuildColumns()
                ColorRows()
                If dgvGbs.Rows.Count = 0 Then
                    Call ResetView(sender, e)
                    MyBase.Show()
                    cmbSupplyTypeDft.Focus()
                Else
                    panelp3.Visible = False
                    PanelPp.Visible = True
                    Panel1.Visible = False
                    pnlframe.Visible = False
                    PanelGBD.Visible = True
                    PanelGBD.BringToFront()
                    MyBase.Show()
                    ColorRows()
                    dgvGbs.Focus()
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

#Region "Form Level,Keydown and Escape Event"
    Private Sub HandleFormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If IsPinned Then
            IsPinned = False
            App.Forms2.MainForm.Current.MainMenu.Visible = True
        End If
        If ActiveStep = -1000 Then
            App.Forms2.MainForm.Current.ReportsMenu.ShowDropDown()
            App.Forms2.MainForm.Current.ReportsMenuItem.Select()
        Else
            If IsDirectSearch Then
                App.Forms2.MainForm.Current.SearchMenu.ShowDropDown()
                App.Forms2.MainForm.Current.SearchMenuItem.Select()
            ElseIf App.Forms2.MainForm.StatementForm.Visible Then
                App.Forms2.MainForm.StatementForm.ReloadData(-1)
                App.Forms2.MainForm.StatementForm.Visible = True
                App.Forms2.MainForm.StatementForm.Enabled = True
                App.Forms2.MainForm.StatementForm.BringToFront()
            ElseIf App.Forms2.MainForm.SummaryForm.Visible Then
                App.Forms2.MainForm.SummaryForm.Visible = True
                App.Forms2.MainForm.SummaryForm.Enabled = True
                App.Forms2.MainForm.SummaryForm.BringToFront()
            End If
        End If
    End Sub

    Private Sub HandleKeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.Alt And e.KeyCode = Keys.F4 Or e.KeyCode = Keys.Escape Then
            Call HandleBackAction(sender, e)
            e.Handled = True
        ElseIf e.KeyCode = Keys.F1 Then
            If Panel1.Visible And TextBox12.Focused Then
            ElseIf pnlframe.Visible Then
                If HelpBox1.Focused Then
                ElseIf HelpBox2.Focused Then
                ElseIf TransactionNameBox.Focused Then
                End If
            End If
        ElseIf e.KeyCode = Keys.F2 Then
            e.Handled = True
            If IDBGbsGenerator.Visible Then
                BeginNewRecord(sender, e)
            ElseIf PanelGBD.Visible = True Then
                ResetView(sender, e)
            ElseIf pnlframe.Visible And btnFSave.Enabled Then
                OnNewRecordClick(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F3 Then
            e.Handled = True
            If IDBGbsGenerator.Visible Then
                btnIDBListCancel_Click(sender, e)
            ElseIf PanelGBD.Visible = True Then
                HandleRowChanged(sender, e)
            ElseIf pnlframe.Visible And btnFCr.Enabled Then
                OnGridRowSelected(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F4 Then
            e.Handled = True
            If IDBGbsGenerator.Visible Then
                DeleteCurrentRecord(sender, e)
            ElseIf PanelGBD.Visible = True Then
                OnDeleteClick(sender, e)
            ElseIf pnlframe.Visible And btnFPrint.Enabled Then
                DeleteCurrentRow(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F6 Then
            If Panel1.Visible Then
                ReloadGrid(sender, e)
            ElseIf panelp3.Enabled Then
                btnP2_Click(sender, e)
            ElseIf pnlframe.Enabled Then
                ToggleView(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F7 And btnFEdit.Visible Then
            If pnlframe.Enabled Then
                btnFedit_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F10 Then
            If Panel1.Visible Then
                SaveRecord(sender, e)
            ElseIf pnlframe.Enabled Then
                OnIdleTick(sender, e)
            End If
            e.Handled = True
        End If
    End Sub

    Private Sub HandleBackAction(sender As Object, e As EventArgs)
        If pnlframe.Visible And cmbSupplyTypeDft.DroppedDown Then
            cmbSupplyTypeDft.DroppedDown = False
        ElseIf pnlframe.Visible And cmbBusUnit.DroppedDown Then
            cmbBusUnit.DroppedDown = False
        ElseIf pnlframe.Visible And cmbPurOrgCode.DroppedDown Then
            cmbPurOrgCode.DroppedDown = False
        ElseIf pnlframe.Visible And cmbBayardModeTrans.DroppedDown Then
            cmbBayardModeTrans.DroppedDown = False
        ElseIf PanelGenOption.Visible Then
            HideDetailPanel(sender, e)
        ElseIf panelp3.Visible Then
            btnP2_Click(sender, e)
        ElseIf pnlframe.Visible And Panel1.Visible Then
            ReloadGrid(sender, e)
        ElseIf pnlframe.Visible And Not Panel1.Visible Then
            ToggleView(sender, e)
        ElseIf PanelHidden.Visible Then
            Hidden_Close(sender, e)
        ElseIf PanelGBD.Visible Then
            Close()
        End If
    End Sub

#End Region

#Region "Grid View"

    Public Sub RefreshGrid()
        Try

            Dim wh As Boolean = False
            Dim g1 As String = StringTable.EmptyText()
            Dim g2 As String = StringTable.EmptyText()
            Dim g3 As String = StringTable.EmptyText()
            Dim g4 As String = StringTable.EmptyText()
            Dim g5 As String = StringTable.EmptyText()

            If SecondaryText <> StringTable.EmptyText() Then
                wh = True
            End If
            If RecordNumber <> StringTable.EmptyText() Then
                If wh Then
                    g1 = StringTable.GetString1052() + RecordNumber
                Else
                    g1 = StringTable.GetString1053() + RecordNumber
                    wh = True
                End If
            End If
            If EwbStatus <> StringTable.EmptyText() Then
                If wh Then
                    g2 = StringTable.GetString1052() + EwbStatus
                Else
                    g2 = StringTable.GetString1053() + EwbStatus
                    wh = True
                End If
            End If
            If Description <> StringTable.EmptyText() Then
                If wh Then
                    g3 = StringTable.GetString1052() + Description
                Else
                    g3 = StringTable.GetString1053() + Description
                    wh = True
                End If
            End If
            If Comment <> StringTable.EmptyText() Then
                If wh Then
                    g4 = StringTable.GetString1052() + Comment
                Else
                    g4 = StringTable.GetString1053() + Comment
                    wh = True
                End If
            End If
            If FilterDateRange <> StringTable.EmptyText() Then
                If wh Then
                    g5 = StringTable.GetString1052() + FilterDateRange
                Else
                    g5 = StringTable.GetString1053() + FilterDateRange
                    wh = True
                End If
            End If

            DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, PrimaryText & SecondaryText & g1 & g2 & g3 & g4 & g5 & StringTable.Text15927(), dgvGbs)
            FillTextBoxes(SecondaryText & g1 & g2 & g3 & g4 & g5)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ex.Source)
        End Try
        lblRcntCount.Text = dgvGbs.RowCount
        ColorRows()
    End Sub

    Public Sub ColorRows()
        Try
            Dim defaultColor As Color = dgvGbs.DefaultCellStyle.BackColor
            Dim recordCount As Integer = 0
            For i As Integer = 0 To dgvGbs.RowCount - 1
                Try
                    If Val(dgvGbs.Rows(i).Cells(StringTable.GetText15723()).Value) > 0 Then
                        dgvGbs.Rows(i).Cells(StringTable.HighlightColumnName()).Style.BackColor = Color.LightCyan
                    Else
                        dgvGbs.Rows(i).Cells(StringTable.HighlightColumnName()).Style.BackColor = defaultColor
                    End If
                Catch
                End Try
                Try
                    recordCount = CInt(DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.Text15928() + NoteText + StringTable.GetString5704() & dgvGbs.Rows(i).Cells(StringTable.GetText3667()).Value, True))
                    Try
                        If dgvGbs.Rows(i).Cells(StringTable.Text15929()).Value.ToString().Trim() <> StringTable.EmptyText() Then
                            dgvGbs.Rows(i).Cells(StringTable.GetText15691()).Style.BackColor = Color.Red
                            dgvGbs.Rows(i).Cells(StringTable.GetText15691()).Style.ForeColor = Color.White
                        ElseIf recordCount > 1 Then
                            dgvGbs.Rows(i).Cells(StringTable.GetText15691()).Style.BackColor = Color.LightSkyBlue
                        Else
                            dgvGbs.Rows(i).Cells(StringTable.GetText15691()).Style.BackColor = defaultColor
                        End If
                    Catch
                    End Try
                Catch
                End Try
                Try
                    If dgvGbs.Rows(i).Cells(StringTable.GetText15691()).Value.ToString().Trim() <> StringTable.EmptyText() And dgvGbs.Rows(i).Cells(StringTable.Text15929()).Value.ToString().Trim() = StringTable.EmptyText() Then
                        dgvGbs.Rows(i).Cells(StringTable.StringAt7247()).Style.BackColor = Color.LightGreen
                    ElseIf dgvGbs.Rows(i).Cells(StringTable.GetText15691()).Value.ToString().Trim() <> StringTable.EmptyText() And dgvGbs.Rows(i).Cells(StringTable.Text15929()).Value.ToString().Trim() <> StringTable.EmptyText() Then
                        dgvGbs.Rows(i).Cells(StringTable.StringAt7247()).Style.BackColor = Color.MistyRose
                    Else
                        dgvGbs.Rows(i).Cells(StringTable.StringAt7247()).Style.BackColor = Color.LightGray
                    End If
                Catch
                End Try
            Next
        Catch
        End Try
    End Sub

#End Region

    Private Sub HandleMinimize(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.WindowState = FormWindowState.Minimized
    End Sub

End Class
End Namespace
