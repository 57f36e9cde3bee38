' Keeps records of one _voucherType in the table named by Tbl, with a grid listing them and an
' entry panel for adding, modifying or removing one at a time. Load sets up the three lookup boxes
' and fills the grid through ReloadGrid, which passes each reader record to RefreshFormGrid.
' NewButton_Click and ModifyButton_Click open the entry panel, with flgNew False for a new record
' and True for an edit. SaveButton_Click then runs Svrcd, which validates through Verify4Save,
' writes the record and posts amounts through BalanceTools. flgEdtRecID, the three Cond IDs,
' flgNew, cRow and cCol carry state between these handlers, and BackButton_Click resets them when
' the panel closes.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel.ToolModule
Namespace Reports
Public Class VoucherEntryForm
  ''' <summary>
  ''' Load replaces this with a query over Tbl limited to _voucherType. RefreshFormGrid appends a
  ''' serial-number condition to it, and ReloadGrid appends another clause.
  ''' </summary>
  Dim QryStr As String = Localization.StringTable.A()
  Dim Tbl As String = Localization.StringTable.GetString14486()
  ''' <summary>
  ''' ID of the record being saved or edited. It is 0 outside the entry panel and at the start of a
  ''' new entry. Svrcd sets it for a new record, and the grid row sets it for modify and remove.
  ''' RefreshFormGrid and SvRgDtl read it, so it must be set before they run.
  ''' </summary>
  Dim flgEdtRecID As Integer
  ''' <summary>
  ''' Account, party and agent IDs that Verify4Save takes from the lookup boxes, or
  ''' DispCurrGridInTxtBx from the grid row. Svrcd writes them.
  ''' </summary>
  Dim CondnAccID As Integer
  Dim CondPartyID As Integer
  Dim CondAgentID As Integer
  ''' <summary>
  ''' Grid cell that EnbDsblTBtns reselects after a change. NewButton_Click points cRow one past the
  ''' last row, so it lands on the row the save appends.
  ''' </summary>
  Dim cRow As Integer = 0
  Dim cCol As Integer = 0
  ''' <summary>
  ''' False while a new record is entered and True while an existing one is modified.
  ''' RefreshFormGrid, Verify4Save and Svrcd branch on it.
  ''' </summary>
  Dim flgNew As Boolean = False
  ''' <summary>
  ''' Selects which records the form lists, and which side gets which BalanceTools code in the
  ''' amount postings. Choice71 also changes the title in Load.
  ''' </summary>
  Public _voucherType As Integer = CInt(App.Forms.BalanceTools.Choice70)

  ''' <summary>
  ''' Unless DataHelpers.agjd is set, the item selected on the main form depends on _voucherType, so
  ''' the two voucher types select different items.
  ''' </summary>
  Private Sub VoucherEntryForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    App.Forms2.MainForm.BI().g().Visible = True
    If Not App.Forms.DataHelpers.agjd Then
      App.Forms2.MainForm.BI().R().ShowDropDown()
      If _voucherType = App.Forms.BalanceTools.Choice70 Then
        App.Forms2.MainForm.BI().aA().Select()
      Else
        App.Forms2.MainForm.BI().aa().Select()
      End If
    End If
  End Sub

  ''' <summary>
  ''' Grid actions fire only while GridPanel is enabled, which is false while the entry panel is
  ''' open. Each also needs rows and an enabled button. F10 saves in the entry panel and exits
  ''' otherwise.
  ''' </summary>
  Private Sub VoucherEntryForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
    If e.KeyCode = Keys.F2 Then
      If Me.GridPanel.Enabled Then
        If NewButton.Enabled Then NewButton_Click(sender, e)
      End If
    ElseIf e.KeyCode = Keys.F3 Then
      If Me.GridPanel.Enabled Then
        If Me.GridView.Rows.Count > 0 And ModifyButton.Enabled Then ModifyButton_Click(sender, e)
      End If
    ElseIf e.KeyCode = Keys.F4 AndAlso Not e.Alt Then
      If Me.GridPanel.Enabled Then
        If Me.GridView.Rows.Count > 0 And RemoveButton.Enabled Then RemoveButton_Click(sender, e)
      End If
    ElseIf e.KeyCode = Keys.F8 Then
      If Me.GridPanel.Enabled Then
        If Me.GridView.Rows.Count > 0 And PrintButton.Enabled Then Me.PrintButton.PerformClick()
      End If
    ElseIf e.KeyCode = Keys.F9 Then
      If Me.GridPanel.Enabled Then
        If Me.GridPanel.Enabled Then Me.QueryButton.PerformClick()
      End If
    ElseIf e.KeyCode = Keys.F10 Then
      If Me.EntryPanel.Visible Then
        SaveButton_Click(sender, e)
      Else
        ExitButton_Click(sender, e)
      End If
    ElseIf e.KeyCode = Keys.Escape Or (e.Alt And e.KeyCode = Keys.F4) Then
      ' ExitButton_Click only returns to the grid while the entry panel is shown, so a first
      ' Escape leaves the panel and a second closes the form.
      e.Handled = True
      ExitButton_Click(sender, e)
    End If
  End Sub

  Private Sub VoucherEntryForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
    Try
      ' The form stays hidden while it is arranged, configured and filled, and is shown only at
      ' the end. An exception shows the error before Show is reached.
      Me.Hide()
      App.Forms.DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
      If _voucherType = App.Forms.BalanceTools.Choice71 Then
        Me.TitleLabel.Text = Localization.StringTable.GetCachedString2732()
      End If
      App.Forms2.MainForm.BI().B().Text = Me.TitleLabel.Text
      QryStr = Localization.StringTable.GetCachedString2947() & Tbl & Localization.StringTable.GetString14524() & _voucherType
      Me.GridPanel.DbSourceFile = App.Forms.DataHelpers.CurrentPath & Localization.StringTable.GetString1020()
      Me.GridPanel.DbPassword = App.Forms.StatusFiles.TitleText

      Me.AccountNameBox.DbSourcePath = App.Forms.DataHelpers.CurrentPath
      ' The three lookup boxes share one six-field layout. Widths scale by DataHelpers.agkr, and
      ' the last two fields have width 1. Verify4Save reads the last field's value from HelpValues
      ' as the record ID.
      Me.AccountNameBox.DbFieldNames = {Localization.StringTable.an(), Localization.StringTable.aO(), Localization.StringTable.ao(), Localization.StringTable.aP(), Localization.StringTable.ap(), Localization.StringTable.aQ()}
      Me.AccountNameBox.DbFieldWidth = {CInt(250 * App.Forms.DataHelpers.agkr), CInt(75 * App.Forms.DataHelpers.agkr), CInt(80 * App.Forms.DataHelpers.agkr), CInt(100 * App.Forms.DataHelpers.agkr), 1, 1}
      Me.AccountNameBox.DbGridHeadText = {Localization.StringTable.StringAt7197(), Localization.StringTable.CachedString528(), Localization.StringTable.aU(), Localization.StringTable.PH(), Localization.StringTable.GetString1035(), Localization.StringTable.aQ()}

      Me.PartyBox.DbSourcePath = App.Forms.DataHelpers.CurrentPath
      Me.PartyBox.DbFieldNames = {Localization.StringTable.an(), Localization.StringTable.aO(), Localization.StringTable.ao(), Localization.StringTable.aP(), Localization.StringTable.ap(), Localization.StringTable.aQ()}
      Me.PartyBox.DbFieldWidth = {CInt(250 * App.Forms.DataHelpers.agkr), CInt(75 * App.Forms.DataHelpers.agkr), CInt(80 * App.Forms.DataHelpers.agkr), CInt(100 * App.Forms.DataHelpers.agkr), 1, 1}
      Me.PartyBox.DbGridHeadText = {Localization.StringTable.StringAt7197(), Localization.StringTable.CachedString528(), Localization.StringTable.aU(), Localization.StringTable.PH(), Localization.StringTable.GetString1035(), Localization.StringTable.aQ()}

      Me.AgentBox.DbSourcePath = App.Forms.DataHelpers.CurrentPath
      Me.AgentBox.DbFieldNames = {Localization.StringTable.an(), Localization.StringTable.aO(), Localization.StringTable.ao(), Localization.StringTable.aP(), Localization.StringTable.ap(), Localization.StringTable.aQ()}
      Me.AgentBox.DbFieldWidth = {CInt(250 * App.Forms.DataHelpers.agkr), CInt(75 * App.Forms.DataHelpers.agkr), CInt(80 * App.Forms.DataHelpers.agkr), CInt(100 * App.Forms.DataHelpers.agkr), 1, 1}
      Me.AgentBox.DbGridHeadText = {Localization.StringTable.StringAt7197(), Localization.StringTable.CachedString528(), Localization.StringTable.aU(), Localization.StringTable.PH(), Localization.StringTable.GetString1035(), Localization.StringTable.aQ()}
      ' Only the agent box gets a filter condition and a default value from
      ' DataHelpers.TargetObject. NewButton_Click restores the same default for each new entry.
      Me.AgentBox.DbCondition = Localization.StringTable.GetString14525() & App.Forms.BalanceTools.Choice26
      Me.AgentBox.SetHelpValue(CInt(App.Forms.DataHelpers.TargetObject(App.Forms.DataHelpers.BA)))

      App.Forms.ScreenScaler.ScaleGridColumns(Me.GridView, -1)
      ReloadGrid()
      Me.GridPanel.DbTableName = Tbl
      queryStr = Localization.StringTable.GetString14524() & _voucherType
      SetQryFld4Grid(Me.GridView)

      Me.Show()
      GridView.Focus()
    Catch ex As Exception
      MsgBox(Err.Description, 64, Err.Source)
    End Try
  End Sub


  ''' <summary>
  ''' Leaves the entry panel without saving. It clears every ID and returns flgNew to False, so the
  ''' next New or Modify starts clean. SaveButton_Click also ends with this after a successful save.
  ''' </summary>
  Private Sub BackButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BackButton.Click
    flgEdtRecID = 0
    CondAgentID = 0
    CondPartyID = 0
    CondnAccID = 0
    Me.GridPanel.Enabled = True
    Me.EntryPanel.Visible = False
    flgNew = False
    Me.GridView.Focus()
  End Sub

  ''' <summary>
  ''' Copies one record into a grid row. With a reader from ReloadGrid, it fills row Row from the
  ''' reader's current record. Without one, it fetches the record itself, either into a newly
  ''' appended row carrying flgEdtRecID (new mode) or into the current row (modify mode), and
  ''' ignores the Row argument.
  ''' </summary>
  Private Sub RefreshFormGrid(Optional ByVal Row As Integer = 0, Optional ByVal cdr As OleDb.OleDbDataReader = Nothing)
    Dim cmd As OleDbCommand = Nothing
    Dim Srno As Integer = flgEdtRecID
    Try
      If IsNothing(cdr) Then
        If Not flgNew Then
          Me.GridView.Rows.Add(1)
          Row = Me.GridView.RowCount - 1
          Me.GridView(SerialNoColumn.Name, Row).Value = Srno
        Else
          Row = Me.GridView.CurrentCell.RowIndex
        End If

        ' The serial number is read back from the grid cell, so for a new record it is the
        ' flgEdtRecID just placed there.
        cmd = New OleDbCommand(QryStr & Localization.StringTable.GetString1079() & Me.GridView(SerialNoColumn.Name, Row).Value, App.Forms.DataHelpers.Db.connectionString)
        cdr = cmd.ExecuteReader()
        cdr.Read()
      End If

      ' If no record matched, the row keeps only its serial number.
      If cdr.HasRows Then
        Me.GridView.Rows(Row).Cells(SerialNoColumn.Name).Value = cdr(Localization.StringTable.aQ())
        Me.GridView.Rows(Row).Cells(PartyColumn.Name).Value = cdr(Localization.StringTable.CachedString784())
        Me.GridView.Rows(Row).Cells(AccountColumn.Name).Value = cdr(Localization.StringTable.ResourceString14255())
        Me.GridView.Rows(Row).Cells(AgentColumn.Name).Value = cdr(Localization.StringTable.GetString837())

        ' DateColumn keeps the stored value, which ReloadGrid sorts on. DisplayDateColumn holds
        ' the formatted text that DispCurrGridInTxtBx puts back into DatePicker.
        Me.GridView.Rows(Row).Cells(DateColumn.Name).Value = cdr(Localization.StringTable.CachedString723())
        Me.GridView.Rows(Row).Cells(DisplayDateColumn.Name).Value = Me.DatePicker.SetDateInShowFormat(CStr(cdr(Localization.StringTable.CachedString723())), True)
        Me.GridView.Rows(Row).Cells(NoteColumn.Name).Value = cdr(Localization.StringTable.GetString4671())
        Me.GridView.Rows(Row).Cells(AccountNameColumn.Name).Value = cdr(Localization.StringTable.GetString14504())
        Me.GridView.Rows(Row).Cells(PartyNameColumn.Name).Value = cdr(Localization.StringTable.an())
        Me.GridView.Rows(Row).Cells(AgentNameColumn.Name).Value = cdr(Localization.StringTable.StringAt6469())
        Me.GridView.Rows(Row).Cells(ReasonColumn.Name).Value = cdr(Localization.StringTable.CachedText6024())

        Me.GridView.Rows(Row).Cells(Reason1Column.Name).Value = cdr(Localization.StringTable.GetString14508())
        Me.GridView.Rows(Row).Cells(Reason2Column.Name).Value = cdr(Localization.StringTable.GetString14510())
        Me.GridView.Rows(Row).Cells(Reason3Column.Name).Value = cdr(Localization.StringTable.GetString14512())
        Me.GridView.Rows(Row).Cells(Reason4Column.Name).Value = cdr(Localization.StringTable.GetString14514())
        Me.GridView.Rows(Row).Cells(Reason5Column.Name).Value = cdr(Localization.StringTable.GetString14516())
        Me.GridView.Rows(Row).Cells(RemarkColumn.Name).Value = cdr(Localization.StringTable.CachedString767())
        Me.GridView.Rows(Row).Cells(Remark1Column.Name).Value = cdr(Localization.StringTable.GetString14518())

        Me.GridView.Rows(Row).Cells(AmountColumn.Name).Value = cdr(Localization.StringTable.CachedString732())
      End If
    Catch ex As Exception
      MsgBox(Err.Description, 16, Err.Source)
    End Try

    ' cmd is set only in single-record mode. A reader passed in by ReloadGrid is therefore left
    ' for ReloadGrid to close, and the buttons are refreshed there once rather than per row.
    If Not IsNothing(cmd) Then
      Dim Con As OleDbConnection = Nothing
      App.Forms.DataHelpers.A(cmd, cdr, Con)
      EnbDsblTBtns()
    End If
  End Sub

  ''' <summary>
  ''' Refills the whole grid. Each reader record gets a new row, which RefreshFormGrid fills at the
  ''' running index DgRow (0, 1, 2 and so on), and the rows are then sorted by date.
  ''' </summary>
  Public Sub ReloadGrid()
    Try
      Dim cmd As OleDbCommand = Nothing
      Dim DbBindSrc As New BindingSource()

      Dim cdr As OleDbDataReader
      Dim DgRow As Integer = 0
      ' When DataHelpers.baseCommandText differs from the StringTable.A value, it replaces the
      ' form's own query entirely, including the _voucherType filter in QryStr.
      If App.Forms.DataHelpers.baseCommandText = Localization.StringTable.A() Then
        cmd = New OleDbCommand(QryStr & Localization.StringTable.GetStringSlot2341(), App.Forms.DataHelpers.Db.connectionString)
      Else
        cmd = New OleDbCommand(App.Forms.DataHelpers.baseCommandText, App.Forms.DataHelpers.Db.connectionString)
      End If

      cdr = cmd.ExecuteReader()

      Me.GridView.Rows.Clear()
      While cdr.Read()
        Me.GridView.Rows.Add(1)
        RefreshFormGrid(DgRow, cdr)
        DgRow += 1
      End While

      cdr.Close()
      cmd.Dispose()
      EnbDsblTBtns()
      ' Because sorting follows the fill, row indices no longer match reading order. The sort is
      ' ascending on DateColumn, the stored date value.
      Me.GridView.Sort(DateColumn, System.ComponentModel.ListSortDirection.Ascending)
    Catch ex As Exception
      MsgBox(Err.Description, 16, Err.Source)
    End Try
  End Sub

  ''' <summary>
  ''' Edit buttons are enabled only when rows exist, and an empty grid leaves NewButton as it was.
  ''' Otherwise the remembered cell is reselected if cRow is in range and cCol is visible. Example:
  ''' NewButton_Click sets cRow to 5 on a 5-row grid, the save adds a sixth row, and 5 &lt; 6
  ''' selects the new row's date cell.
  ''' </summary>
  Private Sub EnbDsblTBtns()
    If Me.GridView.Rows.Count <= 0 Then
      ModifyButton.Enabled = False
      RemoveButton.Enabled = False
      Me.PrintButton.Enabled = False
    Else
      NewButton.Enabled = True
      ModifyButton.Enabled = True
      RemoveButton.Enabled = True
      Me.PrintButton.Enabled = True
      If cRow < GridView.RowCount And Me.GridView.Columns(cCol).Visible Then
        Me.GridView(cCol, cRow).Selected = True
      End If
    End If
  End Sub


  ''' <summary>
  ''' Posts amount lines with code Choice12 for the stored account, party and amount of the current
  ''' grid row, then calls WriteStatus for the record. It runs only when flgEdtRecID &gt; 0. It must
  ''' run before RefreshFormGrid replaces the row, because it reads the pre-edit values. Svrcd calls
  ''' it before saving an edit, and RemoveButton_Click calls it before removing.
  ''' </summary>
  Private Sub SvRgDtl()
    Try
      If flgEdtRecID > 0 Then
        Dim accountId As Integer = CInt(Me.GridView.CurrentRow.Cells(Me.AccountColumn.Name).Value)
        Dim partyId As Integer = CInt(Me.GridView.CurrentRow.Cells(Me.PartyColumn.Name).Value)
        ' The voucher type decides which ID gets Choice13 and which gets BackupPrefix. Svrcd uses
        ' the same pairing with Choice11.
        If _voucherType = App.Forms.BalanceTools.Choice70 Then
          App.Forms.BalanceTools.WriteAmountLine(partyId, CInt(App.Forms.BalanceTools.Choice13), CInt(App.Forms.BalanceTools.Choice12), CDbl(Me.GridView.CurrentRow.Cells(Me.AmountColumn.Name).Value))
          App.Forms.BalanceTools.WriteAmountLine(accountId, CInt(App.Forms.BalanceTools.BackupPrefix), CInt(App.Forms.BalanceTools.Choice12), CDbl(Me.GridView.CurrentRow.Cells(Me.AmountColumn.Name).Value))
        Else
          App.Forms.BalanceTools.WriteAmountLine(accountId, CInt(App.Forms.BalanceTools.Choice13), CInt(App.Forms.BalanceTools.Choice12), CDbl(Me.GridView.CurrentRow.Cells(Me.AmountColumn.Name).Value))
          App.Forms.BalanceTools.WriteAmountLine(partyId, CInt(App.Forms.BalanceTools.BackupPrefix), CInt(App.Forms.BalanceTools.Choice12), CDbl(Me.GridView.CurrentRow.Cells(Me.AmountColumn.Name).Value))
        End If

        App.Forms.BalanceTools.WriteStatus(_voucherType, flgEdtRecID)
      End If

    Catch ex As Exception
      MsgBox(Err.Description, 16, Localization.StringTable.StringAt7261())
    End Try
  End Sub


  ''' <summary>
  ''' Checks the entry before Svrcd writes it, and as a side effect copies the lookup IDs into the
  ''' Cond fields. Every early exit returns the default False with focus on the failing control. The
  ''' agent box is not required.
  ''' </summary>
  Private Function Verify4Save() As Boolean
    Dim Ok2Save As Boolean = False
    With DatePicker
      If .IsBlankDate(Localization.StringTable.A(), False) Then
        MsgBox(Localization.StringTable.GetString1069(), 64, Localization.StringTable.GetString1067())
        Me.DatePicker.Focus()
        Exit Function                                       'Date is not Specified
      ElseIf Not App.Forms.DateHelper.IsDateInRange(Me.DatePicker.Text, Localization.StringTable.GetString1070() & App.Forms.DataHelpers.RunCounter, Localization.StringTable.GetString1071() & App.Forms.DataHelpers.RunCounter + 1) Then
        Me.DatePicker.Focus()
        Exit Function
      ElseIf AccountNameBox.Text.Trim = Localization.StringTable.A() Then
        MsgBox(Localization.StringTable.GetString14526(), 64)
        AccountNameBox.Focus()
        Exit Function
      ElseIf PartyBox.Text.Trim = Localization.StringTable.A() Then
        MsgBox(Localization.StringTable.GetString1066(), 64, Localization.StringTable.GetString1067())
        PartyBox.Focus()
        Exit Function

      End If
      ' Each ID is the last entry of HelpValues, which is the sixth field set up in Load.
      CondnAccID = CInt(Me.AccountNameBox.HelpValues(Me.AccountNameBox.HelpValues.Length - 1))
      CondPartyID = CInt(Me.PartyBox.HelpValues(Me.PartyBox.HelpValues.Length - 1))
      CondAgentID = CInt(Me.AgentBox.HelpValues(Me.AgentBox.HelpValues.Length - 1))

      ' Counts records of this voucher type with the same trimmed NoteBox text, with single quotes
      ' doubled for the SQL literal. In modify mode a clause with flgEdtRecID is appended. A count
      ' above zero, for example 1, makes Ok2Save False and blocks the save.
      Ok2Save = CBool(IIf((App.Forms.DataHelpers.A(App.Forms.DataHelpers.Db.connectionString, Localization.StringTable.GetCachedString2889() & Tbl & Localization.StringTable.GetString14527() & _voucherType & Localization.StringTable.GetString14528() & Me.NoteBox.Text.Trim.Replace("'", "''") & Localization.StringTable.GetString1059() &
                                        IIf(flgNew, Localization.StringTable.StringAt7324() & flgEdtRecID, Localization.StringTable.A()), True) > 0), False, True))

      If Not Ok2Save Then
        MsgBox(Localization.StringTable.GetString14529(), 16)
        NoteBox.Focus()
        Exit Function
      End If
    End With

    Return True
  End Function

  ''' <summary>
  ''' Writes the entry and posts its amounts. For a new record it first takes flgEdtRecID from
  ''' DataHelpers.A and runs a statement carrying that ID and _voucherType. For an edit it first
  ''' calls SvRgDtl on the old grid values. Returns True only when every step finishes; a failed
  ''' validation or any exception returns False.
  ''' </summary>
  Private Function Svrcd() As Boolean
    Try

      If Verify4Save() Then
        If Not flgNew Then
          flgEdtRecID = App.Forms.DataHelpers.A(App.Forms.DataHelpers.Db.connectionString, Tbl, -1)
          App.Forms.DataHelpers.A(App.Forms.DataHelpers.Db.connectionString, Localization.StringTable.GetText3705() & Tbl & Localization.StringTable.GetString14530() & flgEdtRecID & Localization.StringTable.GetString1076() & _voucherType & Localization.StringTable.bT(), True, True, Localization.StringTable.A())
        Else
          SvRgDtl()
          ' flgNew is already True in modify mode, and SaveButton_Click restores its own saved
          ' copy afterwards.
          flgNew = True
        End If

        ' Both paths then run this statement, which fills every field for flgEdtRecID. Text fields
        ' are trimmed with single quotes doubled, and the account, party and agent names first go
        ' through SafeSubstring(…, 1, 45).
        App.Forms.DataHelpers.A(App.Forms.DataHelpers.Db.connectionString, Localization.StringTable.CachedText1268() & Tbl & Localization.StringTable.StringAt7343() & DatePicker.SetDateInSaveFormat() & Localization.StringTable.GetString14531() & Me.NoteBox.Text.Trim.Replace("'", "''") & Localization.StringTable.GetString14532() & CondnAccID &
                         Localization.StringTable.QI() & CondPartyID & Localization.StringTable.StringAt7344() & CondAgentID & Localization.StringTable.GetString14533() & App.Forms.ReportHelpers.SafeSubstring(Me.AccountNameBox.Text, 1, 45).Trim.Replace("'", "''") & Localization.StringTable.QJ() &
                         App.Forms.ReportHelpers.SafeSubstring(Me.PartyBox.Text, 1, 45).Trim.Replace("'", "''") & Localization.StringTable.StringAt7347() & App.Forms.ReportHelpers.SafeSubstring(Me.AgentBox.Text, 1, 45).Trim.Replace("'", "''") & Localization.StringTable.GetString14534() & Me.FirstReasonBox.Text.Trim.Replace("'", "''") & Localization.StringTable.GetString14535() & Me.SecondReasonBox.Text.Trim.Replace("'", "''") &
                         Localization.StringTable.GetString14536() & Me.ThirdReasonBox.Text.Trim.Replace("'", "''") & Localization.StringTable.GetString14537() & Me.FourthReasonBox.Text.Trim.Replace("'", "''") & Localization.StringTable.GetString14538() & Me.FifthReasonBox.Text.Trim.Replace("'", "''") & Localization.StringTable.GetString14539() & Me.ReasonBox.Text.Trim.Replace("'", "''") & Localization.StringTable.rE() & Me.RemarkBox.Text.Trim.Replace("'", "''") &
                         Localization.StringTable.GetString14540() & Me.SecondRemarkBox.Text.Trim.Replace("'", "''") & Localization.StringTable.GetString14541() & Me.AmountBox.Value() &
          Localization.StringTable.GetString1100() & flgEdtRecID, True, True, Localization.StringTable.A())

        ' New values are posted with Choice11. Choice13 and BackupPrefix are swapped between party
        ' and account by voucher type, as SvRgDtl does with Choice12.
        If _voucherType = App.Forms.BalanceTools.Choice70 Then
          App.Forms.BalanceTools.WriteAmountLine(CondPartyID, CInt(App.Forms.BalanceTools.Choice13), CInt(App.Forms.BalanceTools.Choice11), Me.AmountBox.Value())
          App.Forms.BalanceTools.WriteAmountLine(CondnAccID, CInt(App.Forms.BalanceTools.BackupPrefix), CInt(App.Forms.BalanceTools.Choice11), Me.AmountBox.Value())
        Else
          App.Forms.BalanceTools.WriteAmountLine(CondnAccID, CInt(App.Forms.BalanceTools.Choice13), CInt(App.Forms.BalanceTools.Choice11), Me.AmountBox.Value())
          App.Forms.BalanceTools.WriteAmountLine(CondPartyID, CInt(App.Forms.BalanceTools.BackupPrefix), CInt(App.Forms.BalanceTools.Choice11), Me.AmountBox.Value())
        End If

        ' Ten slots are indexed by BalanceTools constants and passed to WriteRecord. Both date
        ' slots get the save-format date. Choice56 and Choice53 receive party and account in an
        ' order set by voucher type. The two remarks are joined by a separator.
        Dim datPass As Object = Nothing
        datPass = New Object(9) {}

        datPass(App.Forms.BalanceTools.AccountColumn) = DatePicker.SetDateInSaveFormat()
        datPass(App.Forms.BalanceTools.CategoryColumn) = datPass(App.Forms.BalanceTools.AccountColumn)
        datPass(App.Forms.BalanceTools.Choice56) = IIf(_voucherType = App.Forms.BalanceTools.Choice70, CondPartyID, CondnAccID)
        datPass(App.Forms.BalanceTools.AmountColumn) = Me.AmountBox.Value()
        datPass(App.Forms.BalanceTools.Choice55) = Me.NoteBox.Text.Trim
        datPass(App.Forms.BalanceTools.Choice53) = IIf(_voucherType = App.Forms.BalanceTools.Choice70, CondnAccID, CondPartyID)
        datPass(App.Forms.BalanceTools.Choice57) = Me.RemarkBox.Text.Trim & Localization.StringTable.GetString1155() & Me.SecondRemarkBox.Text.Trim
        datPass(App.Forms.BalanceTools.Choice59) = flgEdtRecID
        App.Forms.BalanceTools.WriteRecord(datPass, False, _voucherType)


        Return True
      End If
    Catch
      MsgBox(Err.Description, 64, Localization.StringTable.GetString1156())
    End Try
    Return False

  End Function

  ''' <summary>
  ''' After saving, the grid is updated before BackButton_Click clears flgEdtRecID, because
  ''' RefreshFormGrid still needs that ID to find the record. flgNew is copied before Svrcd and
  ''' restored after it. RefreshFormGrid then appends a row for a new record (False) or refreshes
  ''' the current row for an edit (True), and replaces the 0 passed in either case.
  ''' </summary>
  Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
    Dim RcdSvd As Boolean
    Dim flgEdtRec As Boolean
    Try
      flgEdtRec = flgNew
      RcdSvd = Svrcd()
      If RcdSvd Then
        flgNew = flgEdtRec
        RefreshFormGrid(0)
        EnbDsblTBtns()
        BackButton_Click(sender, e)
      End If

    Catch

      MsgBox(Err.Description, 64, Localization.StringTable.GetString1156())

    End Try

  End Sub

  ''' <summary>
  ''' Opens the entry panel for a new record. It clears the IDs, sets flgNew to False, presets the
  ''' date from DataHelpers.agko and the agent default, and proposes a note number.
  ''' </summary>
  Private Sub NewButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NewButton.Click
    Try
      NewModeLabel.Text = Localization.StringTable.CachedText1221()
      App.Forms.DataHelpers.A(Me, Nothing)


      ' cRow equals the current row count, which after the save is the index of the appended row.
      cRow = Me.GridView.RowCount
      cCol = Me.GridView.Columns(DisplayDateColumn.Name).Index
      flgEdtRecID = 0
      CondnAccID = 0
      CondPartyID = 0
      CondAgentID = 0
      flgNew = False
      Me.DatePicker.SetDateInShowFormat(App.Forms.DataHelpers.agko, False)
      ' Val turns a non-numeric result into 0. The note becomes Srno + 1, so 12 gives "13". Only
      ' when Srno is 0 and the TargetObject value chosen by voucher type is positive, say 500, is
      ' that value used instead.
      Dim Srno As Integer = CInt(Val(App.Forms.DataHelpers.A(App.Forms.DataHelpers.Db.connectionString, Localization.StringTable.GetString14542() & Tbl & Localization.StringTable.GetString14524() & _voucherType, True)))
      If Srno = 0 And Val(App.Forms.DataHelpers.TargetObject(IIf(_voucherType = App.Forms.BalanceTools.Choice70, App.Forms.DataHelpers.bw, App.Forms.DataHelpers.bX))) > 0 Then
        Me.NoteBox.Text = CStr(App.Forms.DataHelpers.TargetObject(IIf(_voucherType = App.Forms.BalanceTools.Choice70, App.Forms.DataHelpers.bw, App.Forms.DataHelpers.bX)))
      Else
        Me.NoteBox.Text = CStr(Srno + 1)
      End If
      Me.AgentBox.SetHelpValue(CInt(App.Forms.DataHelpers.TargetObject(App.Forms.DataHelpers.BA)))
      EntryPanel.Visible = True
      EntryPanel.BringToFront()
      GridPanel.Enabled = False
      Me.DatePicker.Focus()
    Catch ex As Exception
      MsgBox(Err.Description, 16, Err.Source)
    End Try

  End Sub

  ''' <summary>
  ''' Opens the entry panel on the selected row in modify mode (flgNew True). It remembers the cell
  ''' for reselection and copies the row into the boxes through DispCurrGridInTxtBx.
  ''' </summary>
  Private Sub ModifyButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ModifyButton.Click
    Try
      NewModeLabel.Text = Localization.StringTable.CachedText1231()
      flgNew = True
      If Not IsNothing(Me.GridView.CurrentCell) Then
        cRow = Me.GridView.CurrentCell.RowIndex
        cCol = Me.GridView.CurrentCell.ColumnIndex
      End If
      EntryPanel.Visible = True
      EntryPanel.BringToFront()
      GridPanel.Enabled = False
      DispCurrGridInTxtBx()
      Me.DatePicker.Focus()
    Catch ex As Exception
      MsgBox(Err.Description, 16, Err.Source)
    End Try
  End Sub

  ''' <summary>
  ''' Needs two Yes/No confirmations. The style 16 + 4 + 256 gives the critical icon, Yes/No buttons
  ''' and No as the default, and 6 means Yes. SvRgDtl then runs on the row's stored values, followed
  ''' by the statement keyed by the row's serial number and the removal of the grid row. Any
  ''' exception is ignored, and focus returns to the grid.
  ''' </summary>
  Private Sub RemoveButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RemoveButton.Click
    Try
      Me.GridView.Focus()
      If MsgBox(Localization.StringTable.GetString14543(), 16 + 4 + 256, Localization.StringTable.CachedText1255()) = 6 Then
        If MsgBox(Localization.StringTable.CachedText1256(), 16 + 4 + 256, Localization.StringTable.CachedText1255()) = 6 Then
          flgEdtRecID = CInt(Me.GridView.CurrentRow.Cells(Me.SerialNoColumn.Name).Value)
          SvRgDtl()
          App.Forms.DataHelpers.A(App.Forms.DataHelpers.Db.connectionString, Localization.StringTable.GetText3687() & Tbl & Localization.StringTable.GetString1046() & flgEdtRecID, True, True, Localization.StringTable.A())
          cRow = Me.GridView.CurrentRow.Index
          Me.GridView.Rows.RemoveAt(cRow)
          EnbDsblTBtns()
        End If
      End If
    Catch

    End Try
    Me.GridView.Focus()
  End Sub

  ''' <summary>
  ''' Loads the current grid row into the entry controls and the ID fields. The lookup boxes are set
  ''' by ID through SetHelpValue, and the date comes from the display-format column. A value that
  ''' CInt or CStr cannot convert shows a message and stops filling the remaining boxes.
  ''' </summary>
  Private Sub DispCurrGridInTxtBx()
    Try
      flgEdtRecID = CInt(Me.GridView.CurrentRow.Cells(SerialNoColumn.Name).Value)
      CondnAccID = CInt(Me.GridView.CurrentRow.Cells(Me.AccountColumn.Name).Value)
      CondPartyID = CInt(Me.GridView.CurrentRow.Cells(Me.PartyColumn.Name).Value)
      CondAgentID = CInt(Me.GridView.CurrentRow.Cells(Me.AgentColumn.Name).Value)

      Me.DatePicker.Text = CStr(Me.GridView.CurrentRow.Cells(DisplayDateColumn.Name).Value)
      Me.NoteBox.Text = CStr(Me.GridView.CurrentRow.Cells(NoteColumn.Name).Value)
      Me.AccountNameBox.SetHelpValue(CInt(Me.GridView.CurrentRow.Cells(Me.AccountColumn.Name).Value))
      Me.PartyBox.SetHelpValue(CInt(Me.GridView.CurrentRow.Cells(Me.PartyColumn.Name).Value))
      Me.AgentBox.SetHelpValue(CInt(Me.GridView.CurrentRow.Cells(Me.AgentColumn.Name).Value))
      Me.ReasonBox.Text = CStr(Me.GridView.CurrentRow.Cells(Me.ReasonColumn.Name).Value)

      Me.FirstReasonBox.Text = CStr(Me.GridView.CurrentRow.Cells(Me.Reason1Column.Name).Value)
      Me.SecondReasonBox.Text = CStr(Me.GridView.CurrentRow.Cells(Me.Reason2Column.Name).Value)
      Me.ThirdReasonBox.Text = CStr(Me.GridView.CurrentRow.Cells(Me.Reason3Column.Name).Value)
      Me.FourthReasonBox.Text = CStr(Me.GridView.CurrentRow.Cells(Me.Reason4Column.Name).Value)
      Me.FifthReasonBox.Text = CStr(Me.GridView.CurrentRow.Cells(Me.Reason5Column.Name).Value)
      Me.RemarkBox.Text = CStr(Me.GridView.CurrentRow.Cells(Me.RemarkColumn.Name).Value)
      Me.SecondRemarkBox.Text = CStr(Me.GridView.CurrentRow.Cells(Me.Remark1Column.Name).Value)
      Me.AmountBox.Text = CStr(Me.GridView.CurrentRow.Cells(Me.AmountColumn.Name).Value)

    Catch ex As Exception
      MsgBox(Err.Description, 16, Err.Source)
    End Try
  End Sub

  ''' <summary>
  ''' Handles the Exit and Close buttons as well as the Escape, Alt+F4 and F10 keys. While the entry
  ''' panel is shown it only returns to the grid without saving; otherwise it closes the form.
  ''' </summary>
  Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click, CloseButton.Click
    If EntryPanel.Visible Then
      BackButton_Click(sender, e)
    Else
      Me.Close()
    End If
  End Sub

  ''' <summary>
  ''' On a non-empty grid, Enter marks the key handled and opens the selected row for modification
  ''' when ModifyButton is enabled.
  ''' </summary>
  Private Sub GridView_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridView.KeyDown
    If Me.GridView.Rows.Count > 0 Then
      If e.KeyCode = Keys.Enter Then
        If ModifyButton.Enabled Then
          e.Handled = True
          ModifyButton_Click(sender, e)
        End If

      End If
    End If
  End Sub
End Class
End Namespace
