' Lists accounts in the DGrdLst grid with a rate and a calculated amount per row, and posts
' entries built from those amounts against the account chosen in TxtAcc. The caller sets
' CurrentMode, and in the first mode PercentRate, before the form loads. Load configures the grid
' and lookup box and calls LoadGrid, which fills the rows and ends in TotalCal. TotalCal sets the
' total labels and enables the action buttons. The post button first undoes earlier entries
' through MakeRevAutoJV, then writes new ones through MakeAgeJV, and closes the form. FormClosing
' then stores the chosen account in DataHelpers.TargetObject and brings FrmSGrpap forward.
Imports mySWTOOL.melraRel
Imports App.Forms
Imports Localization

Namespace DataEntry
Public Class JournalVoucherForm
    ''' <summary>
    ''' FirstMode and SecondMode are Object fields holding the Integers 1 and 2, so every comparison
    ''' and Case against them is late-bound; CurrentMode starts at 1.
    ''' </summary>
    Public ReadOnly FirstMode As Object = 1
    Public ReadOnly SecondMode As Object = 2
    ''' <summary>
    ''' Read by Load, LoadGrid, the cell-edit handler, posting, TotalCal and clearing, so it must be
    ''' set before the form is shown and must not change while the form is open.
    ''' </summary>
    Public CurrentMode As Integer = FirstMode
    ''' <summary>
    ''' First-mode base amount: each row's calculated amount is PercentRate * rate / 100, so 5000
    ''' with a rate of 12.5 gives 625. A value of 0 makes LoadGrid take amounts from a lookup
    ''' instead.
    ''' </summary>
    Public PercentRate As Double = 0

    ''' <summary>
    ''' Or does not short-circuit, so both tests are evaluated. The block runs in the second mode,
    ''' or in the first mode when PercentRate is 0, and also runs after a successful post because
    ''' CmdBankPmt closes the form.
    ''' </summary>
    Private Sub FrmAutoJvAgeing_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If CurrentMode = SecondMode Or PercentRate = 0 Then
            ' Only a non-blank account is written back. The last element of HelpValues is taken as
            ' the account id, the same element CmdBankPmt posts against, and Load reads it back in
            ' the second mode.
            If TxtAcc.Text.Trim <> StringTable.EmptyText() Then DataHelpers.TargetObject(DataHelpers.AccountKey) = TxtAcc.HelpValues(TxtAcc.HelpValues.Length - 1)
            My.Forms.FrmSGrpap.tbControl.Visible = True
            My.Forms.FrmSGrpap.ExpLst.ShowDropDown()
            Call My.Forms.FrmSGrpap.EgvExp.Select()
        End If
    End Sub
    Private Sub FrmPostChargesByItm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Escape goes through the same close path as BtnExit, so FormClosing runs either way;
        ' Handled stops further processing of the key.
        If e.KeyCode = Keys.Escape Then
            e.Handled = True : Call FrmPostChargesByItm_closeButton_click(sender, e)
        End If
    End Sub
    Private Sub FrmPostChargesByItm_closeButton_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Call Me.Close()
    End Sub
    Private Sub FrmPostAddCharges_load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The form stays hidden while it is arranged and populated and is shown at the end of
            ' the Try, after LoadGrid has filled the grid.
            Me.Hide()
            Call DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
            ' IIf evaluates both of its branches, so both string lookups run whichever mode is
            ' active.
            DgCalcAmt.HeaderText = IIf(CurrentMode = SecondMode, StringTable.LookupString23392(), StringTable.CachedText6265())
            Label1.Text = IIf(CurrentMode = SecondMode, StringTable.LookupString23410(), StringTable.LookupString23415())
            ScreenScaler.ScaleGridColumns(DGrdLst, -1)
            TxtAcc.DbSourcePath = DataHelpers.CurrentPath
            ' DbFieldNames, DbFieldWidth and DbGridHeadText are parallel arrays matched by
            ' position, five entries each; the last two columns get a width of 1.
            TxtAcc.DbFieldNames = New String() {StringTable.NameField(), StringTable.KindField(), StringTable.GroupField(), StringTable.TypeField(), StringTable.IdField()}
            ' Widths scale with DataHelpers.WidthScale and are rounded by CInt using banker's
            ' rounding: at a scale of 1.25, 150 becomes 187.5 and then 188.
            TxtAcc.DbFieldWidth = New Integer() {CInt(150 * DataHelpers.WidthScale), CInt(80 * DataHelpers.WidthScale), CInt(100 * DataHelpers.WidthScale), 1, 1}
            TxtAcc.DbGridHeadText = New String() {StringTable.LookupString23416(), StringTable.CachedString528(), StringTable.TableText(), StringTable.GetString1035(), StringTable.IdField()}
            Select Case CurrentMode
                Case FirstMode
                    ' Temporary value. TotalCal, run at the end of LoadGrid, overwrites LblTotal
                    ' with the calculated total whenever the amount column sums to zero.
                    LblTotal.Text = PercentRate
                    DgAmount.Visible = False
                    BtnPrint.Visible = False
                    LblTitle.Text = LblTitle.Text + StringTable.LookupString23417()
                    Call LoadGrid()
                    LblPARTY.Text = StringTable.LookupString23418()
                    TxtAcc.DbCondition = StringTable.LookupString23419() & BalanceTools.Choice39
                    ' The first mode preselects the account stored under AlternateAccountKey,
                    ' while the second mode uses AccountKey, the key FormClosing writes.
                    TxtAcc.SetHelpValue(DataHelpers.TargetObject(DataHelpers.AlternateAccountKey))
                    btnRefresh.Text = StringTable.GetCachedString2977()
                    btnLedger.Text = StringTable.LookupString23420()
                Case SecondMode
                    ' In the second mode the rate column is read-only, so its amounts come only
                    ' from LoadGrid.
                    BtnPrint.Visible = True : ChkDetail.Visible = True : DgDEPRATE.ReadOnly = True
                    DgDEPRATE.DefaultCellStyle.BackColor = Color.White : LblTitle.Text = LblTitle.Text + StringTable.LookupString23421()
                    Call LoadGrid() : LblPARTY.Text = StringTable.LookupString23422() : TxtAcc.DbCondition = StringTable.LookupString23419() & BalanceTools.Choice31
                    TxtAcc.SetHelpValue(DataHelpers.TargetObject(DataHelpers.AccountKey))
            End Select
            Me.Show() : Me.DGrdLst.Focus()
        Catch ex As Exception : MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
    End Sub
    ''' <summary>
    ''' The reader lives on the shared DataHelpers.DataConnection. It is closed after the rows are
    ''' read, or in the Catch if it is still open. TotalCal runs only when loading succeeds.
    ''' </summary>
    Public Sub LoadGrid()
        Try
            Dim i As Integer = 0
            ' The filter depends on the mode. The separator string at the next statement is
            ' inserted only when this filter is not blank, so an empty filter leaves the base
            ' query unchanged.
            Dim TempPayList As String = StringTable.GetString14525() & IIf(CurrentMode = FirstMode, BalanceTools.Choice51, BalanceTools.Choice43)
            DataHelpers.DataConnection.Command = New System.Data.OleDb.OleDbCommand(
                       StringTable.LookupString23423() + CStr(DataHelpers.RunCounter) + StringTable.LookupString23424() & IIf(TempPayList.Trim = StringTable.EmptyText(), StringTable.EmptyText(),
                   StringTable.GetString1052()) & TempPayList & StringTable.LazyString2124(), DataHelpers.DataConnection.Connection)
            DataHelpers.DataConnection.Reader = DataHelpers.DataConnection.Command.ExecuteReader()
            ' The rows are cleared after the query runs, so a refresh replaces the list.
            ' Rows.Add(1) appends one row at the end, and i tracks its index.
            Me.DGrdLst.Rows.Clear()
            Select Case CurrentMode
                Case FirstMode
                    While DataHelpers.DataConnection.Reader.Read()
                        Me.DGrdLst.Rows.Add(1)
                        DGrdLst.Item(DgSRNO.Name, i).Value = DataHelpers.DataConnection.Reader(StringTable.IdField())
                        DGrdLst.Item(DgPARTYNM.Name, i).Value = DataHelpers.DataConnection.Reader(StringTable.NameColumn()).ToString()
                        DGrdLst.Item(DgAcTypeid.Name, i).Value = DataHelpers.DataConnection.Reader(StringTable.TypeField()).ToString()
                        DGrdLst.Item(DgDEPRATE.Name, i).Value = Val(DataHelpers.DataConnection.Reader(StringTable.Text19421()).ToString())
                        ' A positive value in this column marks a row with an existing linked
                        ' record. Its id is stored in DgJvID either way, and posting and clearing
                        ' later pass it to MakeRevAutoJV.
                        If DataHelpers.DataConnection.Reader(StringTable.LookupString23394()) > 0 Then
                            ' With PercentRate 0, the amount is a scalar looked up by that id.
                            ' With a non-zero PercentRate, this lookup is skipped and the rate
                            ' formula below sets the amount.
                            If PercentRate = 0 Then _
                               DGrdLst.Item(DgCalcAmt.Name, i).Value _
                               = FillDescSlist(DataHelpers.Db.connectionString, StringTable.LookupString23425() & DataHelpers.DataConnection.Reader(StringTable.LookupString23394()), True)
                        Else : DGrdLst.Item(DgCalcAmt.Name, i).Value = 0
                        End If : DGrdLst.Item(DgJvID.Name, i).Value = DataHelpers.DataConnection.Reader(StringTable.LookupString23394())
                        If PercentRate <> 0 Then
                            ' Example: PercentRate 2000 with a row rate of 15 gives 300.00.
                            ' MidpointRounding.AwayFromZero rounds 10.125 to 10.13.
                            DGrdLst.Item(DgCalcAmt.Name, i).Value = Math.Round(PercentRate * DGrdLst.Item(DgDEPRATE.Name, i).Value / 100, 2, MidpointRounding.AwayFromZero)
                        End If
                        i = i + 1
                    End While
                Case SecondMode
                    Dim t1 As Double
                    While DataHelpers.DataConnection.Reader.Read()
                        ' The second mode queries a per-account value first and adds a row only
                        ' when it is non-zero, so the grid can hold fewer rows than the reader
                        ' returns.
                        t1 = FillDescSlist(DataHelpers.Db.connectionString,
                                           StringTable.StringAt7319() & DataHelpers.DataConnection.Reader(StringTable.IdField()), True)
                        If t1 <> 0 Then
                            Me.DGrdLst.Rows.Add(1)
                            DGrdLst.Item(DgSRNO.Name, i).Value = DataHelpers.DataConnection.Reader(StringTable.IdField())
                            DGrdLst.Item(DgPARTYNM.Name, i).Value = DataHelpers.DataConnection.Reader(StringTable.NameColumn()).ToString()
                            DGrdLst.Item(DgAcTypeid.Name, i).Value = DataHelpers.DataConnection.Reader(StringTable.TypeField()).ToString()
                            DGrdLst.Item(DgDEPRATE.Name, i).Value = Val(DataHelpers.DataConnection.Reader(StringTable.LazyString2297()).ToString())
                            DGrdLst.Item(DgAmount.Name, i).Value = t1
                            DGrdLst.Item(DgJvID.Name, i).Value = DataHelpers.DataConnection.Reader(StringTable.LookupString23394())
                            ' The calculated amount is the AgingReport total for the account,
                            ' rounded to two places away from zero.
                            DGrdLst.Item(DgCalcAmt.Name, i).Value = Math.Round(AgingReport.ComputeAgingTotal(DataHelpers.DataConnection.Reader(StringTable.IdField()), Nothing, Nothing, False), 2, MidpointRounding.AwayFromZero)
                            ' When an account is stored under AccountKey, a related id is looked
                            ' up and the absolute value of a second lookup is added to the row's
                            ' amount. Any failure here is swallowed, which leaves the amount at
                            ' t1.
                            Try
                                If DataHelpers.TargetObject(DataHelpers.AccountKey) > 0 Then
                                    Dim CorId As Integer = FillDescSlist(DataHelpers.DataConnection.Connection, StringTable.LookupString23426() & DataHelpers.TargetObject(DataHelpers.AccountKey), True)
                                    DGrdLst.Item(DgAmount.Name, i).Value = DGrdLst.Item(DgAmount.Name, i).Value + Math.Abs(Val(FillDescSlist(DataHelpers.Db.connectionString,
                                        StringTable.LookupString23427() & BalanceTools.Choice62 & StringTable.LookupString23428() & CorId & StringTable.LookupString23429() & DataHelpers.DataConnection.Reader(StringTable.IdField()), True)))
                                End If
                            Catch ex As Exception
                            End Try
                            i = i + 1
                        End If
                    End While
            End Select
            ' Success path: the reader is closed before TotalCal recomputes the labels and button
            ' states.
            Call CloseDbReader(DataHelpers.DataConnection.Command, DataHelpers.DataConnection.Reader, Nothing) : Call TotalCal()
        Catch ex As Exception : MsgBox(Err.Description, MsgBoxStyle.Critical)
            If DataHelpers.DataConnection.Reader IsNot Nothing AndAlso Not DataHelpers.DataConnection.Reader.IsClosed Then Call CloseDbReader(DataHelpers.DataConnection.Command, DataHelpers.DataConnection.Reader, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Reacts only to edits in the rate column. The new rate is written back for the row's DgSRNO
    ''' id, then that row's amount is recomputed; the total labels are not refreshed until the next
    ''' LoadGrid.
    ''' </summary>
    Private Sub FGrdLst(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGrdLst.CellEndEdit
        Try
            If e.ColumnIndex = DgDEPRATE.Index Then
                If CurrentMode = SecondMode Then
                    ' Val converts the edited cell before CStr, so non-numeric input is written as
                    ' 0.
                    ExecuteNonQuery(DataHelpers.DataConnection.Connection,
                                  StringTable.LookupString23430() +
                                  CStr(Val(DGrdLst.CurrentCell.Value)) + StringTable.GetString1046() &
                                  DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value, False, True, StringTable.EmptyText())
                    ' Second mode: amount column * rate / 100, so 8000 at 2.5 gives 200.00.
                    DGrdLst.CurrentRow.Cells(DgCalcAmt.Name).Value = Math.Round(DGrdLst.CurrentRow.Cells(DgAmount.Name).Value _
                                                                       * DGrdLst.CurrentRow.Cells(DgDEPRATE.Name).Value / 100, 2, MidpointRounding.AwayFromZero)
                ElseIf CurrentMode = FirstMode Then
                    ExecuteNonQuery(DataHelpers.DataConnection.Connection,
                                  StringTable.LookupString23431() +
                                  CStr(Val(DGrdLst.CurrentCell.Value)) + StringTable.GetString1046() &
                                  DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value, False, True, StringTable.EmptyText())
                    ' First mode: the same formula with PercentRate as the base.
                    DGrdLst.CurrentRow.Cells(DgCalcAmt.Name).Value = Math.Round(PercentRate _
                                                                          * DGrdLst.CurrentRow.Cells(DgDEPRATE.Name).Value / 100, 2, MidpointRounding.AwayFromZero)
                End If
            End If
        Catch ex As Exception : DGrdLst.CurrentRow.Cells(DgCalcAmt.Name).Value = 0 : End Try
    End Sub
    ''' <summary>
    ''' Undoes the postings tied to actid. A header row is read; if its flag column equals 1, each
    ''' detail row produces a pair of amount lines, otherwise the header's own fields produce one
    ''' pair. The status write and the two closing statements run even when no header row is found.
    ''' </summary>
    Private Function MakeRevAutoJV(actid As Integer) As Integer
        Dim AcOfs0 As System.Data.OleDb.OleDbDataReader = Nothing
        Dim DtlRdr As System.Data.OleDb.OleDbDataReader = Nothing
        Try
            Dim AcCmd As New System.Data.OleDb.OleDbCommand(StringTable.CachedText1240() + CStr(actid), DataHelpers.Db.connectionString)
            AcOfs0 = AcCmd.ExecuteReader()
            If AcOfs0.Read() Then
                If AcOfs0(StringTable.ResourceString14240()) = 1 Then
                    Dim DtlCmd As New System.Data.OleDb.OleDbCommand(StringTable.ResourceString14241() & AcOfs0(StringTable.IdField()) & StringTable.CachedText1495(), DataHelpers.Db.connectionString)
                    DtlRdr = DtlCmd.ExecuteReader()
                    While DtlRdr.Read()
                        ' Each pair uses the same absolute amount, once with Choice13 and once
                        ' with BackupPrefix, so the sign stored in the source never affects the
                        ' amount.
                        BalanceTools.WriteAmountLine(DtlRdr(StringTable.ResourceString14243()), BalanceTools.Choice13, BalanceTools.Choice12, Math.Abs(DtlRdr(StringTable.AmountText())))
                        BalanceTools.WriteAmountLine(DtlRdr(StringTable.ResourceString14245()), BalanceTools.BackupPrefix, BalanceTools.Choice12, Math.Abs(DtlRdr(StringTable.AmountText())))
                    End While
                    ' The detail reader is closed before the header reader, because both are open
                    ' at the same time.
                    Call CloseDbReader(DtlCmd, DtlRdr, Nothing)
                Else
                    BalanceTools.WriteAmountLine(AcOfs0(StringTable.CachedString648()), BalanceTools.Choice13, BalanceTools.Choice12, Math.Abs(AcOfs0(StringTable.CachedString732())))
                    BalanceTools.WriteAmountLine(AcOfs0(StringTable.CachedText1241()), BalanceTools.BackupPrefix, BalanceTools.Choice12, Math.Abs(AcOfs0(StringTable.CachedString732())))
                End If
            End If
            Call CloseDbReader(AcCmd, AcOfs0, Nothing)
            BalanceTools.WriteStatus(BalanceTools.Choice62, actid)
            Call ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LookupString23432() + CStr(actid), True, True, StringTable.EmptyText())
            Call ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt20026() + CStr(actid), True, True, StringTable.EmptyText())
        Catch Ex As Exception
            ' On failure, a message is shown and whichever reader is still open is closed.
            MsgBox(Err.Description, vbInformation)
            If DtlRdr IsNot Nothing AndAlso Not DtlRdr.IsClosed Then DtlRdr.Close()
            If AcOfs0 IsNot Nothing AndAlso Not AcOfs0.IsClosed Then AcOfs0.Close()
        End Try
    End Function
    ''' <summary>
    ''' Writes entries moving Dar between two accounts and returns the new id AgeTableRid. It
    ''' returns 0 and writes nothing when neither account id is positive or Dar is 0. When FncArr
    ''' holds more than one entry, one record is written per entry instead of a single one.
    ''' </summary>
    Private Function MakeAgeJV(StrAge As Integer, DestAge As Integer,
                             Dar As Double, Optional FncArr As ArrayList = Nothing) As Integer
        Dim AgeTableRid As Integer = 0
        If (StrAge > 0 Or DestAge > 0) And Dar <> 0 Then
            Try
                Dim s, d As Integer
                Dim ApF As Integer = 0 : Dim AppedF As Integer = 0
                ' VchNo is the next run counter plus a fixed suffix and is shared by every record
                ' this call writes.
                Dim VchNo As String = CStr(DataHelpers.RunCounter + 1) + StringTable.ResourceString14359()
                ' ApF flags that a list was passed in; it is reset to 0 below when the list has a
                ' single entry.
                If IsNothing(FncArr) Then FncArr = New ArrayList Else ApF = 1
                ' The sign of Dar chooses the direction. Dar <= 0 keeps source = StrAge and
                ' destination = DestAge, while a positive Dar swaps them. For example, the
                ' first-mode call (TmpJv, row id, 300) makes the row the source and TmpJv the
                ' destination.
                If Dar <= 0 Then
                    s = StrAge : d = DestAge
                    Try
                        ' Negative direction only. With several entries AppedF becomes 1 and each
                        ' entry supplies its own destination; a single entry replaces the
                        ' destination with its element 2. With an empty list ApF stays 1 and the
                        ' destination stays DestAge.
                        If FncArr.Count > 1 Then
                            AppedF = 1
                        ElseIf FncArr.Count = 1 Then
                            ApF = 0 : d = FncArr(0)(2)
                        End If
                    Catch ex As Exception
                    End Try
                Else : s = DestAge : d = StrAge : End If
                ' Val turns an empty lookup result into 0, so the first serial number is 1.
                Dim VchSr As Integer = CInt(Val(FillDescSlist(DataHelpers.Db.connectionString, StringTable.MaxNumberQuery(), True)) + 1)
                Dim SName As String = FillDescSlist(DataHelpers.Db.connectionString, StringTable.LazyString1946() + CStr(s), True)
                Dim SCode As String = FillDescSlist(DataHelpers.Db.connectionString, StringTable.LazyString1947() + CStr(s), True)
                Dim SType As Integer = FillDescSlist(DataHelpers.Db.connectionString, StringTable.LazyString1948() + CStr(s), True)
                Dim DName As String = FillDescSlist(DataHelpers.Db.connectionString, StringTable.LazyString1946() + CStr(d), True)
                Dim DCode As String = FillDescSlist(DataHelpers.Db.connectionString, StringTable.LazyString1947() + CStr(d), True)
                Dim DType As Integer = FillDescSlist(DataHelpers.Db.connectionString, StringTable.LazyString1948() + CStr(d), True)
                Dim JvArr As Object = Nothing
                ' AgeTableRid is fetched before any insert, and every later statement and record
                ' in this call is keyed to it.
                AgeTableRid = FillDescSlist(DataHelpers.Db.connectionString, StringTable.NewRecordQuery(), -1)
                Call ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.InsertRecordQuery() + CStr(AgeTableRid) + StringTable.CloseBracketText(), True, True, StringTable.EmptyText())
                Call ExecuteNonQuery(DataHelpers.Db.connectionString,
                                 StringTable.InsertEntryQuery() + CStr(AgeTableRid) + StringTable.EntryPart1() + CStr(AgeTableRid) + StringTable.EntryPart2() + VchNo +
                                 StringTable.EntryPart3() + CStr(VchSr) + StringTable.EntryPart4() + CStr(d) + StringTable.EntryPart5() + CStr(s) +
                                 StringTable.EntryPart6() + CStr(SType) + StringTable.EntryPart7() + CStr(DType) + StringTable.GetString1092() + CStr(Math.Abs(Dar)) +
                                 StringTable.EntryPart8() + SqlLiteralText(SName) + StringTable.EntryPart9() + SqlLiteralText(SCode) + StringTable.EntryPart10() + SqlLiteralText(DName) +
                                 StringTable.EntryPart11() + SqlLiteralText(DCode) + StringTable.StringAt20027() + CStr(AgeTableRid), True, True, StringTable.EmptyText())
                ' Stores the ApF and AppedF flags against the new id.
                Call ExecuteNonQuery(DataHelpers.Db.connectionString,
                                 StringTable.CachedString14996() + CStr(ApF) + StringTable.CachedString14997() + CStr(AppedF) + StringTable.GetString1100() + CStr(AgeTableRid),
                                 True, True, StringTable.EmptyText())
                ' Each entry contributes the absolute value of its element 1. With AppedF = 1 the
                ' source stays fixed and the destination comes from each entry's element 2.
                ' Otherwise the destination stays fixed and the source comes from each entry.
                ' Every entry gets its own id linked to AgeTableRid.
                If FncArr.Count > 1 Then
                    Dim iSRVl As Integer = 0 : Dim dtlRate As Double = 0
                    For i As Integer = 0 To FncArr.Count - 1
                        dtlRate = Math.Abs(FncArr(i)(1))
                        If AppedF = 1 Then
                            d = FncArr(i)(2)
                            DName = FillDescSlist(DataHelpers.Db.connectionString, StringTable.LazyString1946() + CStr(d), True)
                            DCode = FillDescSlist(DataHelpers.Db.connectionString, StringTable.LazyString1947() + CStr(d), True)
                            DType = FillDescSlist(DataHelpers.Db.connectionString, StringTable.LazyString1948() + CStr(d), True)
                        Else
                            s = FncArr(i)(2)
                            SName = FillDescSlist(DataHelpers.Db.connectionString, StringTable.LazyString1946() + CStr(s), True)
                            SCode = FillDescSlist(DataHelpers.Db.connectionString, StringTable.LazyString1947() + CStr(s), True)
                            SType = FillDescSlist(DataHelpers.Db.connectionString, StringTable.LazyString1948() + CStr(s), True)
                        End If
                        Call BalanceTools.WriteAmountLine(s, BalanceTools.Choice13, BalanceTools.Choice11, dtlRate)
                        Call BalanceTools.WriteAmountLine(d, BalanceTools.BackupPrefix, BalanceTools.Choice11, dtlRate)
                        iSRVl = FillDescSlist(DataHelpers.Db.connectionString, StringTable.LookupString23433(), -1)
                        Call ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LookupString23434() + CStr(iSRVl) + StringTable.GetString1076() + CStr(AgeTableRid) + StringTable.CloseBracketText(),
                               True, True, StringTable.EmptyText())
                        Call ExecuteNonQuery(DataHelpers.Db.connectionString,
                                         StringTable.LookupString23435() + CStr(iSRVl) + StringTable.EntryPart1() + CStr(iSRVl) + StringTable.EntryPart2() + VchNo +
                                         StringTable.EntryPart3() + CStr(VchSr) + StringTable.EntryPart4() + CStr(d) + StringTable.EntryPart5() + CStr(s) +
                                         StringTable.EntryPart6() + CStr(SType) + StringTable.EntryPart7() + CStr(DType) + StringTable.GetString1092() + CStr(dtlRate) +
                                         StringTable.EntryPart8() + SqlLiteralText(SName) + StringTable.EntryPart9() + SqlLiteralText(SCode) + StringTable.EntryPart10() + SqlLiteralText(DName) +
                                         StringTable.EntryPart11() + SqlLiteralText(DCode) + StringTable.StringAt20027() + CStr(iSRVl), True, True, StringTable.EmptyText())
                        ' Ten slots, indexed by the BalanceTools column constants; slots not
                        ' assigned stay Nothing.
                        JvArr = New Object(9) {}
                        JvArr(BalanceTools.AccountColumn) = VchNo
                        JvArr(BalanceTools.CategoryColumn) = StringTable.EmptyText()
                        JvArr(BalanceTools.Choice56) = s
                        JvArr(BalanceTools.AmountColumn) = dtlRate
                        JvArr(BalanceTools.Choice55) = VchSr
                        JvArr(BalanceTools.Choice53) = d
                        JvArr(BalanceTools.Choice57) = StringTable.EmptyText()
                        JvArr(BalanceTools.Choice59) = AgeTableRid
                        Call BalanceTools.WriteRecord(JvArr, False, BalanceTools.Choice62)
                    Next
                Else
                    ' Single case: both amount lines and the record use the absolute value of Dar,
                    ' so -1250.5 is written as 1250.5.
                    Call BalanceTools.WriteAmountLine(s, BalanceTools.Choice13, BalanceTools.Choice11, Math.Abs(Dar))
                    Call BalanceTools.WriteAmountLine(d, BalanceTools.BackupPrefix, BalanceTools.Choice11, Math.Abs(Dar))
                    JvArr = New Object(9) {}
                    JvArr(BalanceTools.AccountColumn) = VchNo
                    JvArr(BalanceTools.CategoryColumn) = StringTable.EmptyText()
                    JvArr(BalanceTools.Choice56) = s
                    JvArr(BalanceTools.AmountColumn) = Math.Abs(Dar)
                    JvArr(BalanceTools.Choice55) = VchSr
                    JvArr(BalanceTools.Choice53) = d
                    JvArr(BalanceTools.Choice57) = StringTable.EmptyText()
                    JvArr(BalanceTools.Choice59) = AgeTableRid
                    Call BalanceTools.WriteRecord(JvArr, False, BalanceTools.Choice62)
                End If
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Information)
            End Try
        End If
        Return AgeTableRid
    End Function
    ''' <summary>
    ''' Doubles single quotes so a name can be placed inside a quoted SQL literal, for example it's
    ''' becomes it''s; Nothing is returned unchanged.
    ''' </summary>
    Private Function SqlLiteralText(value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function
    ''' <summary>
    ''' Posts the vouchers for the selected account TmpJv, then closes the form, which runs
    ''' FormClosing. Any exception ends the run with a message and closes the progress window.
    ''' </summary>
    Private Sub CmdBankPmt(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAutoJV.Click
        Try
            If TxtAcc.Text.Trim = StringTable.EmptyText() Then
                MsgBox(StringTable.LookupString23436(), MsgBoxStyle.Information) : TxtAcc.Focus()
            Else
                My.Forms.Showwaitprog.ShowProgress(StringTable.EmptyText())
                ' The progress maximum is the row count; each mode advances the bar once per grid
                ' row.
                My.Forms.Showwaitprog.ProgressBar1.Step = 1 : My.Forms.Showwaitprog.ProgressBar1.Maximum = Me.DGrdLst.RowCount
                ' The posting account is the last HelpValues element, the same one FormClosing
                ' saves.
                Dim TmpJv As Integer = TxtAcc.HelpValues(TxtAcc.HelpValues.Length - 1) : Dim ReId As Integer = 0
                If CurrentMode = SecondMode Then
                    Call ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LookupString23437() + CStr(TmpJv), False, True, StringTable.EmptyText())
                    Dim AgeAr As New ArrayList

                    For k As Integer = 0 To DGrdLst.RowCount - 1
                        ' Only rows with a non-zero amount are collected, as {name, amount, id};
                        ' MakeAgeJV reads elements 1 and 2.
                        If Val(DGrdLst.Item(DgCalcAmt.Name, k).Value) <> 0 Then
                            AgeAr.Add(New Object() {DGrdLst.Item(DgPARTYNM.Name, k).Value, Val(DGrdLst.Item(DgCalcAmt.Name, k).Value),
                                                    DGrdLst.Item(DgSRNO.Name, k).Value})
                        End If : My.Forms.Showwaitprog.BackProcs()
                    Next
                    ' The entry previously posted for the stored account is undone before the new
                    ' one is written.
                    If DataHelpers.TargetObject(DataHelpers.AccountKey) > 0 Then
                        ReId = FillDescSlist(DataHelpers.DataConnection.Connection, StringTable.LookupString23426() & DataHelpers.TargetObject(DataHelpers.AccountKey), True)
                        Call MakeRevAutoJV(ReId)
                    End If
                    ' The grid total is negated, so MakeAgeJV takes its Dar <= 0 path with TmpJv
                    ' as the source. The returned id is then recorded against TmpJv.
                    ReId = MakeAgeJV(TmpJv, 0, -Val(LblTotalCal.Text), AgeAr)
                    Call ExecuteNonQuery(DataHelpers.DataConnection.Connection, StringTable.LookupString23438() + CStr(ReId) + StringTable.GetString1046() + CStr(TmpJv),
                                     False, True, StringTable.EmptyText())
                Else
                    Call ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LookupString23439() + CStr(TmpJv), False, True, StringTable.EmptyText())
                    Dim TotRate As Double = 0
                    For i As Integer = 0 To DGrdLst.RowCount - 1
                        ' The rates should add up to 100. For example, 40 + 35 + 20 = 95 triggers
                        ' the prompt, and answering Yes abandons the post; the statement before
                        ' the loop has already run by then.
                        TotRate += Val(DGrdLst.Item(DgDEPRATE.Name, i).Value)
                    Next
                    If TotRate <> 100 Then
                        If MsgBox(StringTable.LookupString23440() + CStr(TotRate) + StringTable.LookupString23441(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                            My.Forms.Showwaitprog.Close()
                            Exit Sub
                        End If
                    End If
                    For i As Integer = 0 To DGrdLst.RowCount - 1
                        ' Row by row, any earlier linked entry is undone, then a new one is posted
                        ' only for a non-zero amount. ReId is reset so a zero row records 0
                        ' against its account.
                        If DGrdLst.Item(DgJvID.Name, i).Value > 0 Then Call MakeRevAutoJV(DGrdLst.Item(DgJvID.Name, i).Value)
                        ReId = 0
                        If Val(DGrdLst.Item(DgCalcAmt.Name, i).Value) <> 0 Then ReId = MakeAgeJV(TmpJv, CInt(Val(DGrdLst.Item(DgSRNO.Name, i).Value)),
                                                                                                Val(DGrdLst.Item(DgCalcAmt.Name, i).Value), Nothing)
                        Call ExecuteNonQuery(DataHelpers.DataConnection.Connection,
                                         StringTable.LookupString23438() + CStr(ReId) + StringTable.GetString1046() & DGrdLst.Item(DgSRNO.Name, i).Value,
                                         False, True, StringTable.EmptyText())
                        My.Forms.Showwaitprog.BackProcs()
                    Next
                End If
                ' The form is closed only after a full success, which runs FormClosing; an
                ' exception leaves the form open.
                My.Forms.Showwaitprog.Close() : MsgBox(StringTable.LookupString23442(), MsgBoxStyle.Information)
                Call FrmPostChargesByItm_closeButton_click(sender, e)
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information)
            My.Forms.Showwaitprog.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Sums the amount and calculated columns. The second mode shows the amount sum in LblTotal;
    ''' the first mode shows the calculated sum there only when the amount sum is 0. LblTotalCal
    ''' always gets the calculated sum, for example 100 + 200.5 + 0 = 300.5, and the second mode
    ''' posts that value.
    ''' </summary>
    Private Sub TotalCal()
        Try
            Dim TotAmt As Double = 0
            Dim TotCal As Double = 0
            For i As Integer = 0 To DGrdLst.RowCount - 1
                TotAmt += Val(DGrdLst.Item(DgAmount.Name, i).Value)
                TotCal += Val(DGrdLst.Item(DgCalcAmt.Name, i).Value)
            Next
            If CurrentMode = SecondMode Then
                LblTotal.Text = TotAmt
            Else
                If TotAmt = 0 Then
                    TotAmt = TotCal
                    LblTotal.Text = TotAmt
                End If
            End If
            LblTotalCal.Text = TotCal
        Catch ex As Exception
        End Try
        ' These statements sit outside the Try, so the three buttons follow the row count even
        ' when summing fails and stay disabled on an empty grid.
        BtnAutoJV.Enabled = IIf(DGrdLst.RowCount > 0, True, False)
        btnLedger.Enabled = IIf(DGrdLst.RowCount > 0, True, False)
        btnRefresh.Enabled = IIf(DGrdLst.RowCount > 0, True, False)
    End Sub
    Private Sub ChkBankPrint(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        ' CalledFromJv and the report type are set before Show, so the report form sees them when
        ' it opens.
        My.Forms.FrmReportView.CalledFromJv = True
        ReportHelpers.CurrentReportType = ReportHelpers.Slot53
        My.Forms.FrmReportView.Show()
    End Sub
    Private Sub JvView(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnViewJV.Click
        My.Forms.FrmJvView.CalledFromJv = True
        My.Forms.FrmJvView.Show()
    End Sub
    Private Sub CmdJVClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClrJV.Click
        ' The second mode undoes the single entry tied to the stored account and then runs a
        ' statement for that account. The first mode undoes each row's linked entry and then runs
        ' one statement filtered by Choice51. The grid is not reloaded afterwards.
        If CurrentMode = SecondMode Then
            If DataHelpers.TargetObject(DataHelpers.AccountKey) > 0 Then
                Dim PreId As Integer = FillDescSlist(DataHelpers.DataConnection.Connection, StringTable.LookupString23426() & DataHelpers.TargetObject(DataHelpers.AccountKey), True)
                Call MakeRevAutoJV(PreId)
                Call ExecuteNonQuery(DataHelpers.DataConnection.Connection,
                                StringTable.LookupString23443() & DataHelpers.TargetObject(DataHelpers.AccountKey), False, True, StringTable.EmptyText())
            End If
        Else
            For i As Integer = 0 To DGrdLst.RowCount - 1
                If DGrdLst.Item(DgJvID.Name, i).Value > 0 Then Call MakeRevAutoJV(DGrdLst.Item(DgJvID.Name, i).Value)
            Next
            Call ExecuteNonQuery(DataHelpers.DataConnection.Connection,
                               StringTable.LookupString23444() & BalanceTools.Choice51, False, True, StringTable.EmptyText())
        End If
        MsgBox(StringTable.LookupString23445(), vbInformation)
    End Sub
    Private Sub LedgerAcc(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLedger.Click
        ' Relies on a current row; btnLedger is enabled only while the grid has rows. The row's id
        ' and type are handed to FrmLedger before it is shown.
        My.Forms.FrmLedger.AccountId = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
        My.Forms.FrmLedger.AccountTypeId = DGrdLst.CurrentRow.Cells(DgAcTypeid.Name).Value
        My.Forms.FrmLedger.LinkId = My.Forms.FrmLedger.DefaultLinkId
        My.Forms.FrmLedger.Show()
    End Sub
    Private Sub RefreshList(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' Reloading replaces the rows and recomputes the totals before the confirmation message
        ' appears.
        Call LoadGrid()
        MsgBox(StringTable.LookupString23446(), MsgBoxStyle.OkOnly)
    End Sub
End Class
End Namespace
