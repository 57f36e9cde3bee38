' Runs a three-stage screen that links goods and their purchase and sale rates to one customer or
' supplier account. In the first stage the user picks the party, and BtnProceed_Click builds a
' grid query into gtpy and stores the party id in gtpyMstId. In the second stage the goods grid is
' browsed, and in the third the entry panel adds or modifies rows, with isModify choosing which.
' Escape and BtnExit_Click step back one stage at a time and close the form only from the party
' stage. After each save, Btnsave_Click reloads the grid from the stored gtpy, so BtnProceed_Click
' must run before any entry.
Imports Localization
Imports App.Forms

Namespace DataEntry
Public Class GoodsPartyForm
    ''' <summary>
    ''' Holds the goods-grid query built by BtnProceed_Click; Btnsave_Click reuses it to refresh the
    ''' grid after writing.
    ''' </summary>
    Dim gtpy As String = StringTable.EmptyText()
    ''' <summary>
    ''' Id of the selected party, taken from the last TxtParty help value; each new link row is tied
    ''' to it.
    ''' </summary>
    Dim gtpyMstId As Integer = 0
    ''' <summary>
    ''' True while the entry panel edits the current grid row, and false for a new entry; it changes
    ''' the duplicate check, the save path and the rate autofill.
    ''' </summary>
    Dim isModify As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Brings the main menu back into view and focus when this child form closes.
    ''' </summary>
    Private Sub GoodsPartyForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Forms.MainForm.MenuPanel().Visible = True
        My.Forms.MainForm.MastersMenu().ShowDropDown()
        My.Forms.MainForm.MenuBar().Select()
    End Sub

    ''' <summary>
    ''' F10 acts as the main action of the active stage: save while entering, go back while browsing
    ''' goods, and proceed while choosing the party.
    ''' </summary>
    Private Sub GoodsPartyForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            e.Handled = True
            BtnExit_Click(sender, e)
        ElseIf e.KeyCode = Keys.F10 Then
            If PnlEntry.Enabled = True Then
                Btnsave_Click(sender, e)
            ElseIf PnlGoods.Enabled = True Then
                BtnGdBack_Click(sender, e)
            Else
                BtnProceed_Click(sender, e)
            End If
        End If
    End Sub

    Private Sub GoodsPartyForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The -1 arguments and the flag are passed as they stand; their layout meaning lies inside
        ' DataHelpers.ArrangeChildForm.
        DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)

        ScreenScaler.ScaleGridColumns(DgGoods, -1)

        ' Parties are looked up from the current data path, while goods and groups come from the
        ' base path.
        TxtParty.DbSourcePath = DataHelpers.CurrentPath
        TxtGoodsNm.DbSourcePath = DataHelpers.BasePath
        TxtGroup.DbSourcePath = DataHelpers.BasePath
        TxtFGroup.DbSourcePath = DataHelpers.BasePath
        TxtFGroup.OpenHelpUp = False

        ' Column widths for the goods lookup are scaled with the screen; the trailing entries stay
        ' at 1 and are not scaled.
        TxtGoodsNm.DbFieldWidth = New Integer() {CInt(150 * DataHelpers.ScaleFactor), CInt(70 * DataHelpers.ScaleFactor), CInt(20 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor), CInt(60 * DataHelpers.ScaleFactor), CInt(60 * DataHelpers.ScaleFactor), CInt(60 * DataHelpers.ScaleFactor), 1, 1, 1}

        PnlGoods.DbSourceFile = DataHelpers.BasePath & StringTable.StringAt7164()

        ' The group filter, group field, group grid and All/Selected mode radios appear only when
        ' this setting matches; otherwise entry works on single goods.
        If ImportModule.RecordValues(ImportModule.SettingIndex) = StringTable.GetString1018() Then

            LblfgROUP.Visible = True
            TxtFGroup.Visible = True
            LblGroup.Visible = True
            TxtGroup.Visible = True

            DgGroup.Visible = True
            RdAll.Visible = True
            RdSelected.Visible = True

        End If

        TxtParty.DbFieldWidth = New Integer() {CInt(220 * DataHelpers.ScaleFactor), CInt(120 * DataHelpers.ScaleFactor), CInt(120 * DataHelpers.ScaleFactor), 1, 1}

        ' Starts in the party stage with the goods panel locked and customers chosen.
        PnlGoods.Enabled = False
        RdCust.Checked = True
        RdCust.Focus()

    End Sub

    Private Sub BtnGdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGdBack.Click
        PnlParty.Enabled = True
        PnlGoods.Visible = False
        PnlEntry.Visible = False

        PnlGoods.Enabled = False
        PnlEntry.Enabled = False

        TxtParty.Focus()

    End Sub

    Private Sub DgGoods_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgGoods.CellEnter
        ' A negative column index means no real cell was entered, so the entry fields are left as
        ' they are.
        If e.ColumnIndex <= -1 Then Exit Sub
        ' Copies the current row into the entry fields, so BtnPMod_Click opens with that row's
        ' goods, rates and group already filled in.
        TxtGoodsNm.SetHelpValue(CInt(DgGoods.CurrentRow.Cells(DgGLINK.Name).Value))
        TxtPurcRate.Text = CStr(DgGoods.CurrentRow.Cells(DgPRate.Name).Value)
        TxtSaleRate.Text = CStr(DgGoods.CurrentRow.Cells(DgSRate.Name).Value)
        TxtGroup.SetHelpValue(CInt(DgGoods.CurrentRow.Cells(DgGrpId.Name).Value))
    End Sub

    Private Sub DgGoods_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DgGoods.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                BtnPNew_Click(sender, e)
            Case Keys.Enter, Keys.F3
                ' Marking Enter as handled keeps the grid from moving to the next row before the
                ' modify action reads CurrentRow.
                e.Handled = True
                If BtnPMod.Enabled = True Then BtnPMod_Click(sender, e)
            Case Keys.F4
                If BtnPRem.Enabled = True Then BtnPRem_Click(sender, e)
        End Select
    End Sub

    Private Sub RdCust_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdCust.CheckedChanged
        ' Restricts the party lookup to customer accounts by appending the customer choice to the
        ' condition prefix.
        TxtParty.DbCondition = StringTable.GetString1040() & BalanceTools.Choice29
    End Sub

    Private Sub RdSupp_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdSupp.CheckedChanged
        ' Same prefix as the customer filter, but with the supplier choice.
        TxtParty.DbCondition = StringTable.GetString1040() & BalanceTools.Choice38
    End Sub

    Private Sub BtnProceed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProceed.Click

        If TxtParty.Text.Trim() = StringTable.EmptyText() Then
            MsgBox(StringTable.LazyString21620(), MsgBoxStyle.Information)
            TxtParty.Focus()
        Else

            ' The last help value of the party lookup is its record id; BtnEditParty_Click relies
            ' on the same slot.
            gtpyMstId = CInt(TxtParty.HelpValues(TxtParty.HelpValues.Length - 1))

            gtpy = StringTable.LazyString21621() & gtpyMstId

            ' A filter group narrows the grid to that group, and TxtGroup is locked so new entries
            ' stay inside it.
            If TxtFGroup.Text.Trim() <> StringTable.EmptyText() Then
                TxtGroup.Enabled = False
                gtpy = gtpy & StringTable.LazyString21622() & TxtFGroup.HelpValues(TxtFGroup.HelpValues.Length - 1)
            Else
                TxtGroup.Enabled = True
            End If

            gtpy = gtpy & StringTable.CachedString18413()

            DataHelpers.FillGrid(DataHelpers.DataConnection.Connection, gtpy, DgGoods)
            PnlParty.Enabled = False
            PnlGoods.Visible = True
            PnlEntry.Visible = True

            ' A party with no linked goods skips the grid and opens a new entry straight away.
            If DgGoods.RowCount = 0 Then
                BtnPNew_Click(sender, e)
            Else
                PnlGoods.Enabled = True
                PnlEntry.Enabled = False
                DgGoods.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Prepares a blank entry; it also runs after every successful new save, so the user can add
    ''' the next goods at once.
    ''' </summary>
    Private Sub BtnPNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPNew.Click

        isModify = False

        Btnsave.Text = StringTable.LazyString21623()

        PnlGoods.Enabled = False
        PnlEntry.Enabled = True

        ' When a filter group is active, the entry group is preset to it and cannot be changed.
        If TxtFGroup.Text.Trim() <> StringTable.EmptyText() Then
            TxtGroup.SetHelpValue(CInt(TxtFGroup.HelpValues(TxtFGroup.HelpValues.Length - 1)))
            TxtGroup.Enabled = False
        Else
            TxtGroup.Text = StringTable.EmptyText()
            TxtGroup.Enabled = True
        End If

        TxtGoodsNm.Text = StringTable.EmptyText()
        TxtPurcRate.Text = StringTable.EmptyText()
        TxtSaleRate.Text = StringTable.EmptyText()

        ' Selected mode is the default for each new entry; the mode radios are shown again because
        ' BtnPMod_Click hides them.
        If TxtGroup.Visible = True Then
            RdSelected.Checked = True
            RdAll.Visible = True
            RdSelected.Visible = True

            If TxtGroup.Enabled = True Then
                TxtGroup.Focus()
            Else
                TxtGoodsNm.Focus()
            End If
        Else
            TxtGoodsNm.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Relies on DgGoods_CellEnter having already loaded the row into the entry fields; nothing is
    ''' reloaded here.
    ''' </summary>
    Private Sub BtnPMod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPMod.Click
        If IsNothing(DgGoods.CurrentRow) Then Exit Sub

        isModify = True

        Btnsave.Text = StringTable.CachedString18270()

        PnlGoods.Enabled = False
        PnlEntry.Enabled = True

        If TxtGroup.Visible = True Then

            ' Modify always acts on a single row, so the whole-group mode cannot be chosen.
            RdAll.Visible = False
            RdSelected.Visible = False

            If TxtGroup.Enabled = True Then
                TxtGroup.Focus()
            Else
                TxtGoodsNm.Focus()
            End If
        Else
            TxtGoodsNm.Focus()
        End If

    End Sub

    Private Sub BtnPRem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPRem.Click
        If Not IsNothing(DgGoods.CurrentRow) Then
            If MsgBox(StringTable.LazyString21624() & DgGoods.CurrentRow.Cells(DgGNAME.Name).Value & StringTable.LazyString1938(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' Deletes by the row's serial number, then removes the grid row locally instead of
                ' reloading the whole grid.
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.Connection, CStr(StringTable.LazyString21625() & DgGoods.CurrentRow.Cells(DgSrno.Name).Value), False, True, StringTable.EmptyText())
                DgGoods.Rows.RemoveAt(DgGoods.CurrentRow.Index)
                DgGoods.Focus()
            End If

        End If
    End Sub

    Private Sub BtnAddParty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddParty.Click
        My.Forms.PartyMasterForm.NewEntry = False
        My.Forms.PartyMasterForm.ModifyEntry = True
        ' Passes the party type that matches the current Customer/Supplier choice.
        My.Forms.PartyMasterForm.getNewGtp = CInt(IIf(RdCust.Checked, BalanceTools.Choice29, BalanceTools.Choice38))
        My.Forms.PartyMasterForm.Show()
    End Sub

    Private Sub BtnEditParty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEditParty.Click
        If TxtParty.Text.Trim() <> StringTable.EmptyText() Then
            My.Forms.PartyMasterForm.NewEntry = False
            My.Forms.PartyMasterForm.ModifyEntry = True
            ' The last help value is the party id, and the one before it is the party type.
            My.Forms.PartyMasterForm.rID = CInt(TxtParty.HelpValues(TxtParty.HelpValues.Length - 1))
            My.Forms.PartyMasterForm.getNewGtp = CInt(TxtParty.HelpValues(TxtParty.HelpValues.Length - 2))
            My.Forms.PartyMasterForm.Show()
        End If
    End Sub

    Private Sub BtnAddGoods_Click(sender As Object, e As EventArgs) Handles BtnAddGoods.Click
        My.Forms.GoodsMasterForm.NewEntry = False
        My.Forms.GoodsMasterForm.ModifyEntry = True
        ' EntryType is set to 6 both here and in BtnEditGd_Click.
        My.Forms.GoodsMasterForm.EntryType = 6
        My.Forms.GoodsMasterForm.Show()
    End Sub

    Private Sub BtnEditGd_Click(sender As Object, e As EventArgs) Handles btnEditGd.Click
        If TxtGoodsNm.Text.Trim() <> StringTable.EmptyText() Then
            My.Forms.GoodsMasterForm.NewEntry = False
            My.Forms.GoodsMasterForm.ModifyEntry = True
            My.Forms.GoodsMasterForm.EntryType = 6
            My.Forms.GoodsMasterForm.rID = CInt(TxtGoodsNm.HelpValues(TxtGoodsNm.HelpValues.Length - 1))
            My.Forms.GoodsMasterForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Saves either one goods row or, in All mode for a new entry, every goods item of the chosen
    ''' group; the validation checks depend on the mode.
    ''' </summary>
    Private Sub Btnsave_Click(sender As Object, e As EventArgs) Handles Btnsave.Click
        If TxtGoodsNm.Text.Trim() = StringTable.EmptyText() And RdSelected.Checked Then
            MsgBox(StringTable.LazyString21626(), MsgBoxStyle.Information)
            TxtGoodsNm.Focus()
        ElseIf TxtGroup.Text.Trim() = StringTable.EmptyText() And RdAll.Checked Then
            MsgBox(StringTable.StringAt20351(), MsgBoxStyle.Information)
            TxtGroup.Focus()
        Else

            Dim Grpid As Integer = 0
            ' Despite its name, Grpid holds the goods id (the last goods help value); Grpid2 holds
            ' the group id, or 0 when no group is given.
            If TxtGoodsNm.Text.Trim() <> StringTable.EmptyText() Then Grpid = CInt(TxtGoodsNm.HelpValues(TxtGoodsNm.HelpValues.Length - 1))
            Dim Grpid2 As Integer = 0
            If TxtGroup.Text.Trim() <> StringTable.EmptyText() Then Grpid2 = CInt(TxtGroup.HelpValues(TxtGroup.HelpValues.Length - 1))

            Dim SRNo As Integer

            ' Duplicate check: looks up a match for this party and goods, narrowed by group only
            ' when one is given.
            SRNo = CInt(DataHelpers.ExecuteScalar(DataHelpers.DataConnection.Connection, CStr(StringTable.LazyString21627() & gtpyMstId & StringTable.LocalizedText7803() & Grpid & IIf(Grpid2 > 0, StringTable.LazyString21628() & Grpid2, StringTable.EmptyText())), True))

            ' A save goes ahead when no match comes back, or when modifying and the result equals
            ' the goods id. For example, modifying goods 15 passes when the result is 0 or 15, but
            ' a result of 7 is reported as a duplicate.
            If SRNo = 0 Or (isModify = True And Grpid = SRNo) Then

                Try
                    Dim row As Integer = 0

                    ' Bulk path, taken only for a new entry in All mode with a group: every goods
                    ' item read for that group gets its own new link row.
                    If Grpid2 > 0 And RdAll.Checked = True And isModify = False Then

                        Dim cmT1 As OleDb.OleDbCommand = New OleDb.OleDbCommand(StringTable.LazyString21629() & Grpid2, DataHelpers.DataConnection.Connection)
                        Dim m2 As OleDb.OleDbDataReader
                        m2 = cmT1.ExecuteReader

                        Do While m2.Read = True
                            ' Each goods item takes a fresh row id and a header row tying that id
                            ' to the party, before its details and group are written.
                            row = DataHelpers.ReadInteger(DataHelpers.DataConnection.Connection, StringTable.LazyString21596(), -1)
                            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.Connection, StringTable.LazyString21630() & row & StringTable.GetString1076() & gtpyMstId & StringTable.QueryClose(), False, True, StringTable.EmptyText())
                            ' A rate above zero overrides the goods' own stored rate; otherwise
                            ' the stored rate is used. Single quotes in the name are doubled so
                            ' the text stays inside the SQL literal.
                            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.Connection, CStr(StringTable.LazyString21631() & m2.Item(StringTable.GetStringSlot2343()) & StringTable.LazyString21632() & m2.Item(StringTable.GoodsNameField()).ToString().Trim().Replace("'", "''") & StringTable.LazyString21633() & m2.Item(StringTable.CodeField()).ToString().Trim() & StringTable.LazyString21634() & IIf(TxtPurcRate.Value() > 0, TxtPurcRate.Value(), m2.Item(StringTable.GetString9062())) & StringTable.LazyString21635() & IIf(TxtSaleRate.Value() > 0, TxtSaleRate.Value(), m2.Item(StringTable.GetString9056())) & StringTable.GetString1046() & row), True, True, StringTable.EmptyText())
                            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.Connection, StringTable.LazyString21636() & Grpid2 & StringTable.LazyString21637() & TxtGroup.Text.Trim().Replace("'", "''") & StringTable.CachedText1460() & row, False, True, StringTable.EmptyText())
                        Loop
                        cmT1.Dispose()
                        m2.Close()

                    Else

                        If isModify = False Then
                            ' A new single entry takes a fresh row id with its party header, while
                            ' a modify rewrites the serial number of the current grid row.
                            row = DataHelpers.ReadInteger(DataHelpers.DataConnection.Connection, StringTable.LazyString21596(), -1)
                            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.Connection, StringTable.LazyString21630() & row & StringTable.GetString1076() & gtpyMstId & StringTable.QueryClose(), False, True, StringTable.EmptyText())
                        Else
                            row = CInt(DgGoods.CurrentRow.Cells(DgSrno.Name).Value)
                        End If

                        ' The goods id comes from the last help value and the code from help value
                        ' 1; both rates are taken as typed, zero included.
                        DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.Connection, StringTable.LazyString21631() & TxtGoodsNm.HelpValues(TxtGoodsNm.HelpValues.Length - 1) & StringTable.LazyString21632() & TxtGoodsNm.Text.Trim().Replace("'", "''") & StringTable.LazyString21633() & TxtGoodsNm.HelpValues(1) & StringTable.LazyString21634() & TxtPurcRate.Value() & StringTable.LazyString21635() & TxtSaleRate.Value() & StringTable.GetString1046() & row, False, True, StringTable.EmptyText())
                        DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.Connection, StringTable.LazyString21636() & Grpid2 & StringTable.LazyString21637() & TxtGroup.Text.Trim().Replace("'", "''") & StringTable.CachedText1460() & row, False, True, StringTable.EmptyText())

                    End If

                    ' Reloads the grid with the stored party query so that new serial numbers
                    ' appear.
                    DataHelpers.FillGrid(DataHelpers.DataConnection.Connection, gtpy, DgGoods)

                    If isModify = True Then
                        ' After a modify, BtnExit_Click sees the entry panel enabled and returns
                        ' to the grid; after a new save, a blank entry opens.
                        BtnExit_Click(sender, e)
                    Else
                        BtnPNew_Click(sender, e)
                    End If

                Catch ex As Exception
                    ' Because the stage change above is skipped on failure, the form stays in
                    ' entry mode with the typed values kept.
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                End Try

            Else
                MsgBox(StringTable.DuplicateEntryMessage(), MsgBoxStyle.Critical)
                TxtGoodsNm.Focus()
            End If
        End If

    End Sub

    Private Sub TxtGoodsNm_Leave(sender As Object, e As EventArgs) Handles TxtGoodsNm.Leave
        ' Only new entries take the rates of the chosen goods, from help values 4 and 5; a modify
        ' keeps the rates loaded from the grid row.
        If isModify = False And TxtGoodsNm.Text.Trim() <> StringTable.EmptyText() Then
            TxtPurcRate.Text = TxtGoodsNm.HelpValues(4)
            TxtSaleRate.Text = TxtGoodsNm.HelpValues(5)
        End If
    End Sub

    ''' <summary>
    ''' Steps back one stage: entry to grid, grid to party, and from the party stage closes the
    ''' form.
    ''' </summary>
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click

        If PnlEntry.Enabled = True Then

            PnlEntry.Enabled = False
            PnlGoods.Enabled = True
            DgGoods.Focus()

        ElseIf PnlGoods.Enabled = True Then
            BtnGdBack_Click(sender, e)
        Else
            Me.Close()
        End If

    End Sub

    Private Sub Radio_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RdCust.KeyDown, RdSupp.KeyDown, RdSelected.KeyDown, RdAll.KeyDown
        DataHelpers.EnterIsTabKey(sender, e.KeyCode)
    End Sub

    Private Sub TxtGroup_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtGroup.Leave
        ' The goods lookup is limited to the chosen group only in Selected mode with a group
        ' filled in; otherwise it is unfiltered.
        If TxtGroup.Text.Trim() = StringTable.EmptyText() Or RdAll.Checked = True Then
            TxtGoodsNm.DbCondition = StringTable.EmptyText()
        Else
            TxtGoodsNm.DbCondition = StringTable.CachedStringAt18923() & TxtGroup.HelpValues(TxtGroup.HelpValues.Length - 1)
        End If
    End Sub

    ''' <summary>
    ''' In All mode the goods come from the group, so the goods field and its add and edit buttons
    ''' are disabled and the lookup filter is applied again.
    ''' </summary>
    Private Sub RdSelected_CheckedChanged(sender As Object, e As EventArgs) Handles RdSelected.CheckedChanged
        TxtGroup_Leave(sender, e)
        TxtGoodsNm.Enabled = RdSelected.Checked
        BtnAddGoods.Enabled = RdSelected.Checked
        btnEditGd.Enabled = RdSelected.Checked
    End Sub

End Class
End Namespace
