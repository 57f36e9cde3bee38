' Sets up and drives one data-entry screen: loading and configuring it, mapping function keys to
' actions, filling grid rows from the database, and handing focus back to the referring form when
' it closes. On load, InitializeScreen picks one of two configurations from IsEditMode and from
' settings in ImportModule.RecordValues, then loads records and shows the form. HandleKeyDown
' picks an action from which panel or control is currently visible or enabled, so one key does
' different things in different screen states. FillGridRow either appends a row and queries its
' data or reads from a reader the caller passes in. ResetState clears the counters and flags that
' FillGridRow and the key handler read.
Imports System.Data.OleDb
Imports App
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents GetRateColumn As DataGridViewTextBoxColumn
    Friend WithEvents GetCessRateColumn As DataGridViewTextBoxColumn
    Friend WithEvents GetTypeColumn As DataGridViewTextBoxColumn
    Friend WithEvents GetDetailColumn As DataGridViewTextBoxColumn
    Friend WithEvents GetGoodsTypeColumn As DataGridViewTextBoxColumn
    Friend WithEvents GetUTypeColumn As DataGridViewTextBoxColumn
    Friend WithEvents GetSrNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents GetInfoLabel As Label
    Friend WithEvents GetNewGoodsButton As Button
    Friend WithEvents GetModifyGoodsButton As Button
    ''' <summary>
    ''' Read by InitializeScreen, FillGridRow and HandleFormClosing, so it must be set before the
    ''' form loads: it picks the panel, the lookup setup, the title, the Choice values and the
    ''' trailing 1 or 0 on the queries.
    ''' </summary>
    Public IsEditMode As Boolean
#Region "FORM EVENTS HANDLING"


    ''' <summary>
    ''' RefForm.MainPanel is made visible again, and IsBusy picks which dropdown opens and which
    ''' pair of controls is used. IsEditMode then picks the control within that pair that gets
    ''' focus.
    ''' </summary>
    Private Sub HandleFormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Forms2.MainForm.RefForm.MainPanel.Visible = True
        If IsBusy Then
            Forms2.MainForm.RefForm.txtRefIvNo.ShowDropDown()
            If IsEditMode Then Forms2.MainForm.RefForm.txtRate.Select() Else Forms2.MainForm.RefForm.cmbCustGrid.Select()
        Else
            Forms2.MainForm.RefForm.txtRefBill.ShowDropDown()
            If IsEditMode Then Forms2.MainForm.RefForm.txtGTotal.Select() Else Forms2.MainForm.RefForm.cmbGroup.Select()
        End If
    End Sub
    ''' <summary>
    ''' Branches are tested in order and only the first match runs. For F2 and F3, a visible
    ''' TxtRegNoModify wins, then an enabled dbSrchCmbBgstNo, then a visible ResultGrid, then a
    ''' visible ReceiptTotal. An action runs only if its button is enabled. Example: TxtRegNoModify
    ''' hidden, dbSrchCmbBgstNo enabled and btnGoodsAdd disabled means F2 does nothing, even when
    ''' ResultGrid is visible.
    ''' </summary>
    Private Sub HandleKeyDown(sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If (e.KeyCode = Keys.F1) Then
            If DetailPanel.Visible And DetailPanel.Enabled Then Call OpenItemPicker(sender, e)
        ElseIf (e.KeyCode = Keys.F2) Then
            If TxtRegNoModify.Visible Then
                Call OpenNewEntry(sender, e)
            ElseIf dbSrchCmbBgstNo.Enabled Then
                If btnGoodsAdd.Enabled Then Call AddGoods(sender, e)
            ElseIf ResultGrid.Visible Then
                If PrintButton.Enabled Then Call BeginNewRecord(sender, e)
            ElseIf ReceiptTotal.Visible Then
                If Button1.Enabled Then Call PrepareNewRecord(sender, e)
            End If
        ElseIf (e.KeyCode = Keys.F3) Then
            If TxtRegNoModify.Visible Then
                Call OpenSelectedEntry(sender, e)
            ElseIf dbSrchCmbBgstNo.Enabled Then
                ' Deleting a goods row needs at least one row in DataGridView1 as well as an
                ' enabled delete button.
                If DataGridView1.Rows.Count > 0 And btnGoodsDelete.Enabled Then Call DeleteGoods(sender, e)
            ElseIf ResultGrid.Visible Then
                If ExportButton.Enabled Then Call BeginEditRecord(sender, e)
            ElseIf ReceiptTotal.Visible Then
                If DgAssetGrid.Rows.Count > 0 And Button2.Enabled Then Call PrepareEditRecord(sender, e)
            End If
        ElseIf (e.KeyCode = Keys.F4) And Not e.Alt Then
            If dbSrchCmbBgstNo.Enabled Then
                If DataGridView1.Rows.Count > 0 And btnGoodsSave.Enabled Then Call SaveGoods(sender, e)
            ElseIf ResultGrid.Visible Then
                If CloseButton.Enabled Then Call DeleteCurrentRecord(sender, e)
            ElseIf ReceiptTotal.Visible Then
                If DgAssetGrid.Rows.Count > 0 And btnAssetsave.Enabled Then Call DeleteRecord(sender, e)
            End If
        ElseIf (e.KeyCode = Keys.F5) Then
            If ReceiptTotal.Visible And btnCancelGroup.Enabled Then Call CommitRecord(sender, e)
        ElseIf (e.KeyCode = Keys.F8) Then
            If dbSrchCmbBgstNo.Enabled Then If DataGridView1.Rows.Count > 0 And btnDBRowDelete.Enabled Then btnDBRowDelete.PerformClick()
        ElseIf (e.KeyCode = Keys.F9) Then
            If dbSrchCmbBgstNo.Enabled Then If dbSrchCmbBgstNo.Enabled Then DataGridView2Button.PerformClick()
        ElseIf (e.KeyCode = Keys.F10) Then
            If ResultGrid.Visible Then
                If ResetButton.Enabled Then Call SaveRecord(sender, e)
            ElseIf ReceiptTotal.Visible Then
                Call FinishGroup(sender, e)
            End If
        ElseIf (e.KeyCode = Keys.Escape) Or (e.Alt And e.KeyCode = Keys.F4) Then
            ' The key is marked handled before ExitForm runs, so it is not processed any further.
            e.Handled = True
            Call ExitForm(sender, e)
        ElseIf e.Control And e.KeyCode = Keys.R And Panel1.Visible And btnfrmless.Enabled Then
            btnfrmless.Focus()
        End If
    End Sub
    ''' <summary>
    ''' LoadGrid runs before HeaderGrid is scaled. The form is hidden while its controls are
    ''' configured and shown only at the end, after LoadRecords. An exception in the main block
    ''' shows a message box and skips the remaining setup steps.
    ''' </summary>
    Private Sub InitializeScreen(sender As Object, e As EventArgs) Handles MyBase.Load
        Call LoadGrid()
        ScreenScaler.ScaleGridColumns(HeaderGrid, -1.0)
        Try
            ' The amount column format changes only when this setting matches GetString1018. Any
            ' failure here is caught separately, so it cannot stop the rest of the load.
            If ImportModule.RecordValues(ImportModule.AmountFormatIndex) = StringTable.GetString1018() Then DataGridView1.Columns(StringTable.CachedString733()).DefaultCellStyle.Format = StringTable.GetString1019()
        Catch ex As Exception
        End Try
        Try
            Me.Hide()
            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
            ' Both values choose between two BalanceTools choices by mode; _goodsId is also
            ' appended to _currentPartyName below.
            _goodsId = CInt(IIf(IsEditMode, BalanceTools.Choice91, BalanceTools.Choice90))
            _endLimit = CInt(IIf(IsEditMode, BalanceTools.Choice10, BalanceTools.Choice09))
            Me.dbSrchCmbBgstNo.DbTableName = StringTable.Text6814()
            Me.lblBillTitle.Text = IIf(IsEditMode, StringTable.ModeTitleOn(), StringTable.ModeTitleOff())
            Forms2.MainForm.RefForm.lblBillTitle.Text = Me.lblBillTitle.Text
            ' The query text ends in 1 when not in edit mode and 0 in edit mode. FillGridRow later
            ' appends a connector and a row's id to this text.
            _baseQuery = StringTable.BaseQueryText() & IIf(Not IsEditMode, 1, 0)
            _currentPartyName = StringTable.StringAt7187() & _goodsId
            mySWTOOL.melraRel.ToolModule.queryStr = StringTable.StringAt7322() & IIf(Not IsEditMode, 1, 0)
            Me.dbSrchCmbBgstNo.DbSourceFile = DataHelpers.CurrentPath & StringTable.GetString1020()
            dbSrchCondDgProd.DbSourceFile = DataHelpers.CurrentPath & StringTable.GetString1020()
            ' The field names, widths and headers are parallel arrays of seven entries each, so
            ' adding a lookup column means adding an entry to all three. Widths are scaled by
            ' ScaleFactor, and the last two columns get width 1, which keeps them practically out
            ' of view.
            HelpTextBox2.DbSourcePath = DataHelpers.CurrentPath : HelpTextBox2.DbCondition = StringTable.StringAt7195() & BalanceTools.Choice29 & StringTable.StringAt7196() : HelpTextBox2.DbFieldNames = {StringTable.RefNoField(), StringTable.RefDateField(), StringTable.GetString972(), StringTable.ItemField(), StringTable.GroupField(), StringTable.LineNoField(), StringTable.IdField()} : HelpTextBox2.DbFieldWidth = {150 * DataHelpers.ScaleFactor, 80 * DataHelpers.ScaleFactor, 60 * DataHelpers.ScaleFactor, 80 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 1, 1} : HelpTextBox2.DbGridHeadText = {StringTable.StringAt7197(), StringTable.CachedString528(), StringTable.StringAt7198(), StringTable.ItemHeader(), StringTable.GroupHeader(), StringTable.GetString1035(), StringTable.IdField()}
            If IsEditMode Then
                Panel2.Visible = True : Panel3.Visible = False
                ' In edit mode, dbSrchCmbBgstNo1 gets the same condition, fields, widths and
                ' headers as HelpTextBox2.
                dbSrchCmbBgstNo1.DbSourcePath = DataHelpers.CurrentPath : dbSrchCmbBgstNo1.DbCondition = StringTable.StringAt7195() & BalanceTools.Choice29 & StringTable.StringAt7196() : dbSrchCmbBgstNo1.DbFieldNames = {StringTable.RefNoField(), StringTable.RefDateField(), StringTable.GetString972(), StringTable.ItemField(), StringTable.GroupField(), StringTable.LineNoField(), StringTable.IdField()} : dbSrchCmbBgstNo1.DbFieldWidth = {150 * DataHelpers.ScaleFactor, 80 * DataHelpers.ScaleFactor, 60 * DataHelpers.ScaleFactor, 80 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 1, 1} : dbSrchCmbBgstNo1.DbGridHeadText = {StringTable.StringAt7197(), StringTable.CachedString528(), StringTable.StringAt7198(), StringTable.ItemHeader(), StringTable.GroupHeader(), StringTable.GetString1035(), StringTable.IdField()}
                ' When the DateWindowIndex setting matches, NotesHelpBox and Textbox4 are used.
                ' Otherwise HelpBox is configured only if the DateSearchIndex setting matches.
                _isHidden = IIf(ImportModule.RecordValues(ImportModule.DateWindowIndex) = StringTable.GetString1018(), True, False)
                If _isHidden Then
                    NotesHelpBox.DbSourcePath = DataHelpers.CurrentPath : Textbox4.Visible = True : Textbox4.BringToFront()
                Else
                    If ImportModule.RecordValues(ImportModule.DateSearchIndex) = StringTable.GetString1018() Then
                        ' The first and third HelpBox headers come from caption settings rather
                        ' than fixed strings, and the last two columns again get width 1.
                        HelpBox.Visible = True : HelpBox.BlankRowAdd = True : HelpBox.DbSourcePath = DataHelpers.CurrentPath : HelpBox.DbCondition = StringTable.StringAt20316() : HelpBox.DbFieldNames = {StringTable.GetStringSlot2480(), StringTable.StringAt7097(), StringTable.StringAt7100(), StringTable.ModeField(), StringTable.IdField()} : HelpBox.DbFieldWidth = {70 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 75 * DataHelpers.ScaleFactor, 1, 1} : HelpBox.DbGridHeadText = {ImportModule.RecordValues(ImportModule.FirstDateCaptionIndex), StringTable.DateHeader(), ImportModule.RecordValues(ImportModule.SecondDateCaptionIndex), StringTable.StringAt20317(), StringTable.IdHeader()} : Textbox4.Visible = False : HelpBox.Visible = True : HelpBox.BringToFront()
                    End If
                End If
                DataHelpers.SetupComboBox(PayModeCombo)
            Else
                ' Outside edit mode, PurchageRate is hidden and HelpTextBox1 gets ten parallel
                ' fields, widths and headers.
                Panel2.Visible = False : Panel3.Visible = True : PurchageRate.Visible = False
                HelpTextBox1.DbSourcePath = DataHelpers.CurrentPath : HelpTextBox1.DbCondition = StringTable.StringAt7201() : HelpTextBox1.DbFieldNames = {StringTable.CachedString723(), StringTable.CodeField(), StringTable.RefNoField(), StringTable.StringAt7202(), StringTable.StringAt6454(), StringTable.CachedText6028(), StringTable.Text6791(), StringTable.CachedString732(), StringTable.CachedString784(), StringTable.IdField()} : HelpTextBox1.DbFieldWidth = {60 * DataHelpers.ScaleFactor, 60 * DataHelpers.ScaleFactor, 150 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 60 * DataHelpers.ScaleFactor, 80 * DataHelpers.ScaleFactor, 50 * DataHelpers.ScaleFactor, 90 * DataHelpers.ScaleFactor, 1, 1} : HelpTextBox1.DbGridHeadText = {StringTable.AccountIdHeader(), StringTable.GetString8643(), StringTable.NameHeader(), StringTable.GetString973(), StringTable.StateHeader(), StringTable.TaxIdHeader(), StringTable.CachedText6067(), StringTable.GetString5886(), StringTable.StringAt7203(), StringTable.IdHeader()}
                HelpBox.Visible = False : Textbox4.BringToFront()
            End If
            Label12.Text = ImportModule.RecordValues(ImportModule.FirstCaptionIndex) : Label13.Text = ImportModule.RecordValues(ImportModule.SecondCaptionIndex)
            ' Each flag shows or hides its label, its textbox and its grid column together.
            ' Example: first flag matching and second not means Label12, Textbox4 and
            ' FirstTotalColumn are shown while Label13, Textbox3 and SecondTotalColumn are hidden.
            ' This overrides the Textbox4 visibility set in the branches above.
            Dim bTotOnFlg As Boolean = IIf(ImportModule.RecordValues(ImportModule.FirstFlagIndex) = StringTable.GetString1018(), True, False)

            Dim sTotOnFlg As Boolean = IIf(ImportModule.RecordValues(ImportModule.SecondFlagIndex) = StringTable.GetString1018(), True, False)
            Label12.Visible = bTotOnFlg : Textbox4.Visible = bTotOnFlg : Textbox4.Enabled = bTotOnFlg
            Label13.Visible = sTotOnFlg : Textbox3.Visible = sTotOnFlg : Textbox3.Enabled = sTotOnFlg
            FirstTotalColumn.Visible = bTotOnFlg : SecondTotalColumn.Visible = sTotOnFlg
            FirstTotalColumn.HeaderText = ImportModule.RecordValues(ImportModule.FirstCaptionIndex) : SecondTotalColumn.HeaderText = ImportModule.RecordValues(ImportModule.SecondCaptionIndex)
            ' txtProcRlzWith is overwritten only when the setting differs from DefaultValue.
            If ImportModule.RecordValues(ImportModule.DefaultTextIndex) <> StringTable.DefaultValue() Then txtProcRlzWith.Text = ImportModule.RecordValues(ImportModule.DefaultTextIndex)
            ScreenScaler.ScaleGridColumns(DataGridView1, -1.0)
            ScreenScaler.ScaleGridColumns(DgAssetGrid, -1.0)
            ' Records are loaded only after both grids are scaled and the lookups configured.
            Call LoadRecords()
            Dim gridQuery As String = mySWTOOL.melraRel.ToolModule.SetQryFld4Grid(DataGridView1)
            ' Setting SelectedIndex to 0 needs cmbGstType to hold at least one item.
            cmbGstType.SelectedIndex = 0 : MyBase.Show() : DataGridView1.Focus()
        Catch Ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub
#End Region
    Private Sub ResetState()
        ' ReceiptTotal and dbSrchCmbBgstNo are enabled but ReceiptTotal is hidden, so function
        ' keys fall back to the dbSrchCmbBgstNo branches. Clearing _isDirty makes the next
        ' FillGridRow append a new row instead of reusing the current one.
        _entryCounter = 0 : _partyId = 0 : _docNumber = 0 : _isAlerted = True : ReceiptTotal.Enabled = True : dbSrchCmbBgstNo.Enabled = True : ReceiptTotal.Visible = False : _isDirty = False : DataGridView1.Focus()
    End Sub
#Region " Populate Grid "
    ''' <summary>
    ''' Ryn is used as given only when a reader is passed; otherwise it is recomputed. A passed
    ''' reader is read without calling Read here, so it must already be positioned on the row to
    ''' show.
    ''' </summary>
    Private Sub FillGridRow(Optional Ryn As Integer = 0, Optional var_reader As OleDbDataReader = Nothing)
        Dim myCom As OleDbCommand = Nothing : Dim serialNo As Integer = _entryCounter
        Try
            If (IsNothing(var_reader)) Then
                If Not _isDirty Then
                    ' The new row's id cell gets _entryCounter and is then used in the query.
                    ' Example: _entryCounter 5 gives id cell 5, and the query text ends with the
                    ' connector followed by 5.
                    DataGridView1.Rows.Add(1)
                    Ryn = DataGridView1.RowCount - 1
                    DataGridView1.Item(TextBoxColumn12.Name, Ryn).Value = serialNo
                Else
                    Ryn = DataGridView1.CurrentCell.RowIndex
                End If
                ' The connector depends on whether the upper-cased query contains QueryMarker at a
                ' position above 0; a match at position 0 takes the second branch.
                If _baseQuery.ToUpper.IndexOf(StringTable.QueryMarker()) > 0 Then
                    myCom = New OleDbCommand(_baseQuery & StringTable.GetString1079() & DataGridView1.Item(TextBoxColumn12.Name, Ryn).Value, DataHelpers.ConnectionHolder2.connectionString)
                Else
                    myCom = New OleDbCommand(_baseQuery & StringTable.LazyString2126() & DataGridView1.Item(TextBoxColumn12.Name, Ryn).Value, DataHelpers.ConnectionHolder2.connectionString)
                End If
                ' Read is called once, so only the first result row fills the grid row.
                var_reader = myCom.ExecuteReader() : var_reader.Read()
            End If
            ' With no rows, the grid row keeps only the serial number written above.
            If var_reader.HasRows Then
                DataGridView1.Rows(Ryn).Cells(CheckBoxColumn1.Name).Value = var_reader(StringTable.LazyString2231())
                DataGridView1.Rows(Ryn).Cells(TextBoxColumn12.Name).Value = var_reader(StringTable.IdField())
                DataGridView1.Rows(Ryn).Cells(TextBoxColumn11.Name).Value = var_reader(StringTable.CachedString784())
                DataGridView1.Rows(Ryn).Cells(TextBoxColumn1.Name).Value = var_reader(StringTable.CachedString723())
                ' TextBoxColumn2 shows the same field as TextBoxColumn1, formatted through
                ' txtAyaAqtiDate.SetDateInShowFormat.
                DataGridView1.Rows(Ryn).Cells(TextBoxColumn2.Name).Value = Me.txtAyaAqtiDate.SetDateInShowFormat(var_reader(StringTable.CachedString723()), True)
                DataGridView1.Rows(Ryn).Cells(TextBoxColumn3.Name).Value = var_reader(StringTable.CodeField())
                DataGridView1.Rows(Ryn).Cells(TextBoxColumn4.Name).Value = var_reader(StringTable.RefNoField())
                DataGridView1.Rows(Ryn).Cells(TextBoxColumn5.Name).Value = var_reader(StringTable.GetStringSlot2642())
                DataGridView1.Rows(Ryn).Cells(TextBoxColumn10.Name).Value = var_reader(StringTable.StringAt6454())
                DataGridView1.Rows(Ryn).Cells(TextBoxColumn9.Name).Value = var_reader(StringTable.CachedText6028())
                DataGridView1.Rows(Ryn).Cells(TextBoxColumn6.Name).Value = var_reader(StringTable.Text6791())
                DataGridView1.Rows(Ryn).Cells(TextBoxColumn7.Name).Value = var_reader(StringTable.CachedString732())
                DataGridView1.Rows(Ryn).Cells(TextBoxColumn8.Name).Value = var_reader(StringTable.CachedString767())
                ' In edit mode, each filled row costs one extra scalar query using its id; a
                ' result above 0 colours the code cell yellow.
                If IsEditMode Then If DataHelpers.QueryScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.CheckQueryText() & var_reader(StringTable.IdField()), True) > 0 Then DataGridView1.Rows(Ryn).Cells(TextBoxColumn3.Name).Style.BackColor = Color.Yellow
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
        ' Cleanup and UpdateButtonStates run only when this method created the command. A reader
        ' passed in by the caller is left for the caller to close.
        If Not IsNothing(myCom) Then
            Dim gc As OleDbConnection = Nothing
            DataHelpers.CloseReader(myCom, var_reader, gc) : UpdateButtonStates()
        End If
    End Sub
#End Region
End Class
End Namespace
