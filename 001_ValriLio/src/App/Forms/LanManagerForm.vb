' Keeps a list of client machines (path, PC name, OS, install date, installed-by and a
' one-character flag) and copies program files from the startup folder into each client's folder.
' There are two storage paths. When FeatureFlags.LanEnabled and UpdateService2.SilentMode are both
' false, rows come from an OLE DB table through LoadContactDGrid, and edits run SQL through
' DataHelpers.RunCommand. When either flag is set, rows live in lstData as separator-joined
' strings: LoadContactDet reads them from an encoded file, LoadLanGrid shows them, and
' updateGlbCustClntDet writes them back through EncodeLanList. The grid panel PnlGrd and the edit
' panel PnlMod take turns on screen, and limits from UpdateService2 or FeatureFlags cap how many
' records load and whether Add stays enabled.
Imports System.Data.OleDb
Imports Localization

Namespace App.Forms
Public Class LanManagerForm
    ''' <summary>
    ''' Read only in FormClosing to choose which form to show again: false reopens SettingsForm,
    ''' true shows MainForm. The caller sets it before opening the form.
    ''' </summary>
    Public _returnToMain As Boolean = False
    ''' <summary>
    ''' Shared row cursor. Several For loops in this class use this field as their counter, so after
    ''' any such loop its value is not a row position to rely on.
    ''' </summary>
    Dim TRow As Integer = 0
    ''' <summary>
    ''' In-memory record list. Each entry joins path, PC name, OS, install date and installed-by
    ''' with the GetString5740 separator and ends with a single-character flag. The GetString1018
    ''' flag marks an entry as counted against Act_LAN, and GetString1102 marks it as not counted.
    ''' </summary>
    Dim lstData As New ArrayList
    ''' <summary>
    ''' Decides whether a save appends a new record (true) or replaces the current one (false).
    ''' BtnAdd sets it to true, BtnMod sets it to false, and add-mode Load also sets it to true.
    ''' </summary>
    Dim IsNewContact As Boolean = False
    ''' <summary>
    ''' True when the form was opened in add mode. Save then copies client files and closes the form
    ''' instead of returning to the grid, and BtnBack closes instead of switching panels.
    ''' </summary>
    Public copyUpdtType As Boolean = False
    ''' <summary>
    ''' Mode set by the caller before Load runs. ModeAdd opens the form straight on the edit panel,
    ''' checks the record limit, and turns on copyUpdtType.
    ''' </summary>
    Public btnFlg As Integer = 1
    Public Const ModeAdd As Integer = 1
    Public Const ExportFld As Integer = 2
    ''' <summary>
    ''' Set from the limit source in Load: UpdateService2.MaxAttempts in silent mode, or
    ''' FeatureFlags.AvailableLanCount otherwise.
    ''' </summary>
    Private RowCount As Integer = 0
    Private Total_LAN As Integer = 0
    ''' <summary>
    ''' Number of records allowed to carry the GetString1018 flag. updateGlbCustClntDet clears the
    ''' flag from extra entries beyond this count, and btnMove2Updated uses Act_LAN minus Update_LAN
    ''' as the number of slots still free.
    ''' </summary>
    Private Act_LAN As Integer = 0
    ''' <summary>
    ''' Count of GetString1018-flagged entries seen during the last LoadLanGrid pass. It is reset to
    ''' zero at the start of each pass.
    ''' </summary>
    Private Update_LAN As Integer = 0
    ''' <summary>
    ''' When true, the flag field is honoured: extra labels and the move button are shown, flagged
    ''' records count toward the Add limit, and updateGlbCustClntDet caps the flagged entries at
    ''' Act_LAN.
    ''' </summary>
    Private _EnbLicDeclare As Boolean = True
    ''' <summary>
    ''' Holds the Connection, Command and Reader shared by the database paths. LoadContactDGrid
    ''' opens the connection and closes it again before returning.
    ''' </summary>
    Private concls As New DataHelpers.DataAccessor
    Private appPath As String = Application.StartupPath

    ''' <summary>
    ''' Runs three independent steps, each failing silently: close any open connection, rewrite the
    ''' list file from lstData in the list modes, then bring back the form that opened this one.
    ''' Records removed or moved in the grid reach disk through the rewrite done here.
    ''' </summary>
    Private Sub LanManagerForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If concls.Connection.State = ConnectionState.Open Then
                concls.Connection.Close()
            End If
        Catch ex As Exception

        End Try

        Try
            If FeatureFlags.LanEnabled = True Or UpdateService2.SilentMode = True Then
                updateGlbCustClntDet()
            End If
        Catch ex As Exception
        End Try

        If _returnToMain = False Then
            My.Forms.SettingsForm.Enabled = True
            My.Forms.SettingsForm.Show()
            My.Forms.SettingsForm.BringToFront()
        Else
            My.Forms.MainForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Keyboard routing. With the edit panel up, Escape or F6 returns to the grid and F10 saves.
    ''' With the grid up, each key calls a button handler only when that button is both visible and
    ''' enabled, so shortcuts follow the same limits the buttons do. F2 and F5 both trigger Add.
    ''' </summary>
    Private Sub LanManagerForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If PnlMod.Visible = True Then
            Select Case e.KeyCode
                Case Keys.Escape, Keys.F6
                    e.Handled = True
                    BtnSBack_Click(sender, e)
                Case Keys.F10
                    BtnSave_Click(sender, e)
            End Select
        ElseIf PnlGrd.Visible = True Then
            Select Case e.KeyCode
                Case Keys.F10
                    If BtnUpdt.Visible = True And BtnUpdt.Enabled = True Then BtnUpdt_Click(sender, e)
                Case Keys.F2
                    If BtnAdd.Visible = True And BtnAdd.Enabled = True Then BtnAdd_Click(sender, e)
                Case Keys.Enter, Keys.F3
                    If BtnMod.Visible = True And BtnMod.Enabled = True Then
                        e.Handled = True
                        BtnMod_Click(sender, e)
                    End If
                Case Keys.F4
                    If BtnRem.Visible = True And BtnRem.Enabled = True Then
                        e.Handled = True
                        BtnRem_Click(sender, e)
                    End If
                Case Keys.F5
                    If BtnAdd.Visible = True And BtnAdd.Enabled = True Then BtnAdd_Click(sender, e)
                Case Keys.Escape
                    e.Handled = True
                    BtnBack_Click(sender, e)
                Case Keys.F6
                Case Keys.F7
                Case Keys.F8
                Case Keys.F9
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Prepares the folder and the grid, then takes one of two paths. In add mode it checks the
    ''' record limit and opens the edit panel. Otherwise it fills the counter labels and loads the
    ''' grid from the list file or from the database.
    ''' </summary>
    Private Sub LanManagerForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ScreenScaler.ScaleForm(Me, False)
        CenterToScreen()
        ' The list folder lives under DataHelpers.ArchiveRoot. If creating it fails the error is
        ' swallowed, and later file writes into it will throw instead.
        FeatureFlags.LanFolder = DataHelpers.ArchiveRoot & StringTable.GetCachedString11358()
        If Not My.Computer.FileSystem.DirectoryExists(FeatureFlags.LanFolder) Then
            Try
                My.Computer.FileSystem.CreateDirectory(FeatureFlags.LanFolder)
            Catch
            End Try
        End If

        CreateContactGrid()

        Try
            ' All three tooltips are registered on the toolTip1 instance; toolTip2 and toolTip3
            ' are created but receive none.
            Dim toolTip1 As New ToolTip()
            toolTip1.SetToolTip(btnLANPurchase, StringTable.StringAt33407())
            Dim toolTip2 As New ToolTip()
            toolTip1.SetToolTip(btnVideo, StringTable.StringAt33408())
            Dim toolTip3 As New ToolTip()
            toolTip1.SetToolTip(lblPending2026, StringTable.StringAt33409())
        Catch
        End Try

        Try
            Me.DGrdClntLst.RowTemplate.Height = 25
            Me.DGrdClntLst.ColumnHeadersHeight = 32
            Me.DGrdClntLst.RowTemplate.DefaultCellStyle.Font = New Font(StringTable.FontFamilyName(), 11, FontStyle.Regular)
            Me.DGrdClntLst.ColumnHeadersDefaultCellStyle.Font = New Font(StringTable.FontFamilyName(), 12)
            Me.DGrdClntLst.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
            Me.DGrdClntLst.RowHeadersDefaultCellStyle.Font = New Font(StringTable.FontFamilyName(), 11, FontStyle.Regular)
            Me.DGrdClntLst.RowsDefaultCellStyle.Font = New Font(StringTable.FontFamilyName(), 11, FontStyle.Regular)
            Me.DGrdClntLst.AlternatingRowsDefaultCellStyle.Font = New Font(StringTable.FontFamilyName(), 11, FontStyle.Regular)
        Catch
        End Try

        ' The form is shown before the add-mode checks, so a limit message box appears over a
        ' visible form, which the following Close then dismisses.
        MyBase.Show()
        pnlhelp.Visible = True
        pnlhelp.BringToFront()
        If _EnbLicDeclare = True Then
            lblPending2026.Visible = True
            lblPending2026Cnt.Visible = True
            btnMove2Updated.Visible = True
            btnMove2Updated.BringToFront()
            pnlLANOption.Visible = True
            pnlUpdatedLanCount.Visible = True
        End If

        If btnFlg = ModeAdd Then
            copyUpdtType = True
        End If

        If btnFlg = ModeAdd Then
            ' Add-mode limit check. A limit of 0 refuses outright. Otherwise the form closes when
            ' the stored entries already reach the limit; for example, RetryCount 3 with three
            ' decoded entries in the file shows the count message and closes.
            If UpdateService2.SilentMode = True Then
                LoadContactDet()
                If UpdateService2.RetryCount = 0 Then
                    MsgBox(StringTable.StringAt33410(), MsgBoxStyle.Exclamation, StringTable.StringAt33411())
                    Me.Close()
                Else
                    If lstData.Count >= UpdateService2.RetryCount Then
                        MsgBox(StringTable.StringAt33412() & lstData.Count & StringTable.StringAt33413(), MsgBoxStyle.Exclamation, StringTable.StringAt33414() & UpdateService2.RetryCount.ToString & StringTable.MessageEnd())
                        Me.Close()
                    End If
                End If

            ElseIf FeatureFlags.LanEnabled = True Then
                LoadContactDet()
                If FeatureFlags.TotalLanCount = 0 Then
                    MsgBox(StringTable.StringAt33410(), MsgBoxStyle.Exclamation, StringTable.StringAt33411())
                    Me.Close()
                Else
                    If lstData.Count >= FeatureFlags.TotalLanCount Then
                        MsgBox(StringTable.StringAt33412() & lstData.Count & StringTable.StringAt33413(), MsgBoxStyle.Exclamation, StringTable.StringAt33414() & FeatureFlags.TotalLanCount.ToString & StringTable.MessageEnd())
                        Me.Close()
                    End If
                End If
            End If

            IsNewContact = True

            Me.Label1.Text = StringTable.StringAt33415()
            Me.Label7.Text = StringTable.StringAt33416()
            BtnSave.Text = StringTable.StringAt33417()

            BtnSBack.Visible = False
            Me.Label9.Text = StringTable.StringAt33418()
            Me.Label10.Text = StringTable.StringAt33419()

            PnlMod.Visible = True
            PnlMod.BringToFront()
            TxtLanPath.Focus()
        Else
            If FeatureFlags.LanEnabled = True Or UpdateService2.SilentMode = True Then
                Label24.Visible = True
                Label25.Visible = True
                Label26.Visible = True
                lblActiveLAN.Visible = True
                lblTotalActLANCount.Visible = True
                If UpdateService2.SilentMode = True Then
                    ' Silent-mode counters. Any value of 99 or more is shown as
                    ' GetCachedString11330 instead of the number; for example, MaxAttempts 120
                    ' shows that text. The due count is RetryCount minus Act_LAN, so 10 and 4 give
                    ' 6.
                    RowCount = UpdateService2.MaxAttempts
                    Total_LAN = UpdateService2.RetryCount
                    lblTotalActLANCount.Text = IIf(UpdateService2.MaxAttempts >= 99, StringTable.GetCachedString11330(), UpdateService2.MaxAttempts)
                    lblActiveLAN.Text = IIf(UpdateService2.RetryCount >= 99, StringTable.GetCachedString11330(), UpdateService2.RetryCount)

                    Act_LAN = UpdateService2.ExitTimeout
                    lblUpdtedLANCount.Text = IIf(Act_LAN >= 99, StringTable.GetCachedString11330(), Act_LAN)
                    lblDue2026Cnt.Text = UpdateService2.RetryCount - Act_LAN
                Else
                    ' List-mode counters are taken from FeatureFlags unchanged, and the due count
                    ' is TotalLanCount minus ActiveLanCount.
                    RowCount = FeatureFlags.AvailableLanCount
                    Total_LAN = FeatureFlags.TotalLanCount
                    lblActiveLAN.Text = FeatureFlags.TotalLanCount
                    lblTotalActLANCount.Text = FeatureFlags.AvailableLanCount
                    Act_LAN = FeatureFlags.ActiveLanCount
                    lblUpdtedLANCount.Text = Act_LAN
                    lblDue2026Cnt.Text = FeatureFlags.TotalLanCount - Act_LAN
                End If

                ' In LanEnabled mode LoadContactDet returns true even without a file, so the grid
                ' is built from lstData. In silent mode a missing or blank package file falls back
                ' to the database grid, but only when RetryCount is positive.
                If LoadContactDet() = True Then
                    LoadLanGrid(False)
                Else
                    If UpdateService2.SilentMode = True Then
                        If UpdateService2.RetryCount > 0 Then
                            LoadContactDGrid()
                        End If
                    End If
                End If
            Else
                LoadContactDGrid()
            End If
            If FeatureFlags.LanEnabled = True Or UpdateService2.SilentMode = True Then
                ' Checking this radio raises its CheckedChanged handler when the value actually
                ' changes, which reloads the unflagged view and shows or hides the move button.
                rdTotalLANActivated.Checked = True
            End If
            Me.DGrdClntLst.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Defines the grid columns, each addressed later by its StringTable key. The first key holds
    ''' the row checkbox, read and written as True/False by ChkAll, BtnUpdt and btnMove2Updated. The
    ''' GetText3704 key keeps the raw lstData text of each row so an edit can find its entry. Every
    ''' grid read and write in this class uses these keys, so a changed key must change everywhere.
    ''' </summary>
    Public Sub CreateContactGrid()
        DataHelpers.AddColumn(DGrdClntLst, StringTable.StringAt33420(), StringTable.GetString3865(), 50, True, True, False, False, False, True, -1, True)
        DataHelpers.AddColumn(DGrdClntLst, StringTable.PcNameColumn(), StringTable.StringAt33350(), 200, True, True, False, True, True, False, -1, True)

        DataHelpers.AddColumn(DGrdClntLst, StringTable.StringAt33421(), StringTable.StringAt33422(), 275, True, True, False, True, True, False, -1, True)
        DataHelpers.AddColumn(DGrdClntLst, StringTable.StringAt33423(), StringTable.StringAt33424(), 120, True, True, False, True, True, False, -1, True)
        DataHelpers.AddColumn(DGrdClntLst, StringTable.StringAt33425(), StringTable.DateCaption(), 101, True, True, False, True, True, False, -1, True)
        DataHelpers.AddColumn(DGrdClntLst, StringTable.StringAt33426(), StringTable.GetCachedString26816(), 200, True, True, False, True, True, False, -1, True)

        DataHelpers.AddColumn(DGrdClntLst, StringTable.StringAt33427(), StringTable.StringAt33428(), 70, True, False, False, True, True, False, -1, True)
        DataHelpers.AddColumn(DGrdClntLst, StringTable.StringAt33429(), StringTable.StringAt33430(), 100, True, False, False, True, True, False, -1, True)
        DataHelpers.AddColumn(DGrdClntLst, StringTable.StringAt33431(), StringTable.StringAt33432(), 50, True, True, False, True, True, False, -1, True)

        DataHelpers.AddColumn(DGrdClntLst, StringTable.GetText3704(), StringTable.StringAt33433(), 50, True, False, False, True, True, False, -1, True)

        Me.DGrdClntLst.Columns(StringTable.StringAt33431()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

    End Sub

    ''' <summary>
    ''' Database path for the grid. It opens a fresh connection when none exists or it is closed,
    ''' reads every row into the grid and also builds a matching lstData entry, then enables buttons
    ''' by outcome and closes the connection.
    ''' </summary>
    Public Sub LoadContactDGrid()
        Dim cntExst As Boolean = False
        Try
            If IsNothing(concls.Connection) Then
                concls.Connection = New OleDbConnection(StringTable.GetString1037() & DataHelpers.ArchiveRoot & StringTable.ConnectionTail())
                concls.Connection.Open()
            Else
                If concls.Connection.State = ConnectionState.Closed Then
                    concls.Connection = New OleDbConnection(StringTable.GetString1037() & DataHelpers.ArchiveRoot & StringTable.ConnectionTail())
                    concls.Connection.Open()
                End If
            End If
            ' cntExst is true whenever the connection is open after this block, whether or not
            ' this call opened it, so the closing step at the end of the method closes a
            ' connection that was already open too.
            If concls.Connection.State = ConnectionState.Open Then cntExst = True
        Catch ex As Exception
        End Try

        Dim maxTRecrd As Boolean = False
        Me.DGrdClntLst.Rows.Clear()
        lstData.Clear()
        If concls.Connection.State = ConnectionState.Open Then
            Try
                concls.Command = New OleDbCommand(StringTable.LanListQuery(), concls.Connection)
                ' Each reader row fills grid cells by column key. The row's fields are then joined
                ' in the same order and separator that BtnSave_ClickV21 uses, with the
                ' GetString1102 flag appended.
                concls.Reader = concls.Command.ExecuteReader

                TRow = 0
                Dim clntKeyStr As String
                While concls.Reader.Read()
                    Try
                        Me.DGrdClntLst.Rows.Add(1)
                        Me.DGrdClntLst(StringTable.PcNameColumn(), TRow).Value = concls.Reader(StringTable.PcNameColumn())
                        Me.DGrdClntLst(StringTable.StringAt33421(), TRow).Value = concls.Reader(StringTable.StringAt33421())
                        Me.DGrdClntLst(StringTable.StringAt33423(), TRow).Value = concls.Reader(StringTable.StringAt33423())
                        Me.DGrdClntLst(StringTable.StringAt33425(), TRow).Value = concls.Reader(StringTable.StringAt33425())
                        Me.DGrdClntLst(StringTable.StringAt33434(), TRow).Value = concls.Reader(StringTable.StringAt33434())
                        Me.DGrdClntLst(StringTable.GetString10337(), TRow).Value = concls.Reader(StringTable.GetString10337())
                        Try
                            clntKeyStr = StringTable.BlankText()
                            clntKeyStr &= concls.Reader(StringTable.StringAt33421()).ToString.Trim
                            clntKeyStr &= StringTable.GetString5740()
                            clntKeyStr &= concls.Reader(StringTable.PcNameColumn()).ToString.Trim
                            clntKeyStr &= StringTable.GetString5740()
                            clntKeyStr &= concls.Reader(StringTable.StringAt33423()).ToString.Trim
                            clntKeyStr &= StringTable.GetString5740()
                            Try
                                ' An install date that does not convert with CDate leaves that
                                ' field blank in the key, and the rest of the key is still built.
                                clntKeyStr += DateHelper.FormatDate(CDate(concls.Reader(StringTable.StringAt33425())), True)
                            Catch ext As Exception
                                clntKeyStr = clntKeyStr & StringTable.BlankText()
                            End Try
                            clntKeyStr &= StringTable.GetString5740()
                            clntKeyStr &= concls.Reader(StringTable.StringAt33434()).ToString.Trim
                            clntKeyStr &= StringTable.GetString5740()
                            clntKeyStr &= StringTable.GetString1102()
                            lstData.Add(clntKeyStr)
                            ' Called once per row read, so in the list modes the list file is
                            ' rewritten after each row is added to lstData.
                            updateGlbCustClntDet()
                        Catch ex As Exception
                        End Try
                        ' Reads the per-client info file for this row. An exception from it is
                        ' caught by the surrounding per-row Try.
                        LoadLanInfo(TRow)
                        TRow += 1
                        ' Stops reading once the row count hits the limit for the active mode.
                        ' With neither flag set, the limit depends on StatusFiles.PrimaryText: 10,
                        ' 5, 3 or 1 row. For example, a text matching StringAt12562 stops after
                        ' the fifth row. Because TRow is incremented before the test, a limit of 0
                        ' in the list modes still loads one row.
                        If FeatureFlags.LanEnabled = True Then
                            If TRow >= FeatureFlags.TotalLanCount Then
                                maxTRecrd = True
                                Exit While
                            End If
                        ElseIf UpdateService2.SilentMode = True Then
                            If TRow >= UpdateService2.RetryCount Then
                                maxTRecrd = True
                                Exit While
                            End If
                        Else
                            If StatusFiles.PrimaryText = StringTable.StringAt12563() Then
                                If TRow >= 10 Then
                                    maxTRecrd = True
                                    Exit While
                                End If
                            End If
                            If StatusFiles.PrimaryText = StringTable.StringAt12562() Or StatusFiles.PrimaryText = StringTable.StringAt12566() Then
                                If TRow >= 5 Then
                                    maxTRecrd = True
                                    Exit While
                                End If
                            End If
                            If StatusFiles.PrimaryText = StringTable.StringAt12561() Or StatusFiles.PrimaryText = StringTable.StringAt12565() Then
                                If TRow >= 3 Then
                                    maxTRecrd = True
                                    Exit While
                                End If
                            End If
                            If StatusFiles.PrimaryText = StringTable.StringAt12560() Or StatusFiles.PrimaryText = StringTable.StringAt12564() Then
                                If TRow >= 1 Then
                                    maxTRecrd = True
                                    Exit While
                                End If
                            End If
                        End If
                    Catch
                    End Try
                End While
                DataHelpers.KillRead(concls.Command, concls.Reader, Nothing)
            Catch
            End Try
        End If

        Me.lblCount.Text = Me.DGrdClntLst.RowCount
        Me.lblCount.Update()
        DataHelpers.KillRead(concls.Command, concls.Reader, Nothing)
        ' Button state follows the result. An empty grid disables Modify, Remove and Update. A
        ' full grid turns Add and Modify off but keeps Remove and Update. Otherwise Modify is
        ' enabled and Add keeps its previous state.
        If Me.DGrdClntLst.RowCount = 0 Then
            ChkAll.Visible = False
            BtnMod.Enabled = False
            Me.BtnRem.Enabled = False
            Me.BtnUpdt.Enabled = False
        Else
            If maxTRecrd = True Then
                ChkAll.Visible = True
                Me.BtnAdd.Enabled = False
                BtnMod.Enabled = False
                Me.BtnRem.Enabled = True
                Me.BtnUpdt.Enabled = True
            Else
                ChkAll.Visible = True
                BtnMod.Enabled = True
                Me.BtnRem.Enabled = True
                Me.BtnUpdt.Enabled = True
            End If
        End If
        If cntExst = True Then
            Try
                concls.Connection.Close()
                concls.Connection.Dispose()
            Catch
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Fills the two extra columns from an info file inside the row's folder: the first line from
    ''' its sixth character, the second from its eleventh. A file with fewer than two lines, or
    ''' lines shorter than those offsets, throws here. Rows whose file is absent keep those cells
    ''' empty.
    ''' </summary>
    Public Sub LoadLanInfo(ByVal Cnt As Integer)
        Dim pth As String = DGrdClntLst(StringTable.StringAt33421(), Cnt).Value.ToString & StringTable.StringAt33435()

        If My.Computer.FileSystem.FileExists(pth) Then
            Dim lines() As String = System.IO.File.ReadAllLines(pth)
            DGrdClntLst(StringTable.StringAt33427(), Cnt).Value = lines(0).Substring(5)
            DGrdClntLst(StringTable.StringAt33429(), Cnt).Value = lines(1).Substring(10)
        End If
    End Sub

    ''' <summary>
    ''' Copies the fixed set of program files from the startup folder into pth through
    ''' CheckSetFolder, creates the StringAt33453 subfolder before the second batch, and writes a
    ''' text file recording this machine's name and startup path. It returns True whether or not the
    ''' copies succeeded; CheckSetFolder reports its own failures by message box.
    ''' </summary>
    Public Function CopyClientFiles(pth As String) As Boolean
        Try
            CheckSetFolder(StringTable.StringAt33436(), pth)
            CheckSetFolder(StringTable.StringAt33437(), pth)
            CheckSetFolder(StringTable.StringAt33438(), pth)
            CheckSetFolder(StringTable.StringAt33439(), pth)
            CheckSetFolder(StringTable.StringAt33440(), pth)
            CheckSetFolder(StringTable.StringAt33441(), pth)
            CheckSetFolder(StringTable.StringAt33442(), pth)
            CheckSetFolder(StringTable.StringAt33443(), pth)
            CheckSetFolder(StringTable.StringAt33444(), pth)
            CheckSetFolder(StringTable.StringAt33445(), pth)
            CheckSetFolder(StringTable.StringAt33446(), pth)
            CheckSetFolder(StringTable.StringAt33447(), pth)
            CheckSetFolder(StringTable.StringAt33441(), pth)
            CheckSetFolder(StringTable.StringAt33448(), pth)
            CheckSetFolder(StringTable.StringAt33449(), pth)
            CheckSetFolder(StringTable.StringAt33450(), pth)
            CheckSetFolder(StringTable.StringAt33451(), pth)
            CheckSetFolder(StringTable.StringAt33452(), pth)

            Try
                If Not My.Computer.FileSystem.DirectoryExists(pth & StringTable.StringAt33453()) Then
                    My.Computer.FileSystem.CreateDirectory(pth & StringTable.StringAt33453())
                End If
                Try
                    CheckSetFolder(StringTable.StringAt33454(), pth)
                    CheckSetFolder(StringTable.StringAt33455(), pth)
                    CheckSetFolder(StringTable.StringAt33456(), pth)
                    CheckSetFolder(StringTable.StringAt33457(), pth)
                    CheckSetFolder(StringTable.StringAt33458(), pth)
                    CheckSetFolder(StringTable.StringAt33459(), pth)
                    CheckSetFolder(StringTable.StringAt33460(), pth)
                    CheckSetFolder(StringTable.StringAt33461(), pth)
                    CheckSetFolder(StringTable.StringAt33462(), pth)
                    CheckSetFolder(StringTable.StringAt33463(), pth)
                Catch
                End Try
            Catch
            End Try

            Dim txtWrite As String = appPath
            Try
                ' The startup path is split into its first character and the remainder from index
                ' 3. For example, a startup path of C:\Prog\App gives "C" and "Prog\App", joined
                ' by GetString1043 after the LazyString26132 prefix and the machine name. If this
                ' throws, the file receives appPath unchanged.
                txtWrite = StringTable.LazyString26132() & My.Computer.Name & StringTable.GetString1043() & Application.StartupPath.Substring(0, 1) & StringTable.GetString1043() & Application.StartupPath.Substring(3)
            Catch
            End Try
            My.Computer.FileSystem.WriteAllText(pth & StringTable.StringAt27766(), txtWrite, False)
        Catch
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Pushes files to every checked row whose folder exists. For each one it copies the program
    ''' files and writes the StringAt33467 info file with the company name and the
    ''' DataHelpers.NextPeriodStart date. The loop runs only when the StringAt27785 folder and
    ''' StringAt33464 file exist under the startup path. Rows whose folder is missing get a message
    ''' and are still counted in the progress bar.
    ''' </summary>
    Private Sub BtnUpdt_Click(sender As Object, e As EventArgs) Handles BtnUpdt.Click
        Dim Str As String = StringTable.BlankText()
        Dim Cnt As Integer = 0
        Dim lanStr As String = StringTable.BlankText()
        Try
            Me.lblPleaseWait.Visible = True
            Me.lblPleaseWait.BringToFront()
            PgrBar.Visible = True
            ' The bar's maximum is the total row count but it advances only on checked rows, so it
            ' rarely reaches the end. The Try around the increment keeps an overflow from stopping
            ' the loop.
            PgrBar.Maximum = Me.DGrdClntLst.Rows.Count
            PgrBar.Value = 0
            If My.Computer.FileSystem.DirectoryExists(appPath & StringTable.StringAt27785()) And My.Computer.FileSystem.FileExists(appPath & StringTable.StringAt33464()) Then
                For TRow = 0 To Me.DGrdClntLst.Rows.Count - 1
                    If Me.DGrdClntLst(StringTable.StringAt33420(), TRow).Value = True Then
                        Str = Me.DGrdClntLst(StringTable.StringAt33421(), TRow).Value.ToString.Trim
                        If My.Computer.FileSystem.DirectoryExists(Str) Then
                            CopyClientFiles(Str)
                            lanStr = StringTable.StringAt33465() & My.Forms.MainForm.CompanyLabel.Text & StringTable.StringAt33466() & DateHelper.FormatDate(DataHelpers.NextPeriodStart, True)
                            My.Computer.FileSystem.WriteAllText(Str & StringTable.StringAt33467(), lanStr, False)
                            Cnt += 1
                        Else
                            MsgBox(StringTable.StringAt33468() & Str & StringTable.StringAt33469(), MsgBoxStyle.Information, StringTable.StringAt33470())
                        End If
                        Try
                            Me.PgrBar.Value += 1
                        Catch
                        End Try
                    End If
                Next
            Else
                MsgBox(StringTable.StringAt33404() & IIf(btnFlg = ModeAdd, StringTable.StringAt33471(), StringTable.StringAt33472()) & StringTable.StringAt33473(), MsgBoxStyle.Information, StringTable.StringAt33474())
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
        Me.PgrBar.Visible = False
        Me.Label6.Visible = True
        Me.lblPleaseWait.SendToBack()
        Me.lblPleaseWait.Visible = False
        ' If at least one client was updated, the same kind of info file is written to
        ' DataHelpers.DataFolder, stamped with today's date in the CachedString721 format rather
        ' than NextPeriodStart.
        If Cnt > 0 Then
            My.Computer.FileSystem.WriteAllText(DataHelpers.DataFolder & StringTable.StringAt33467(), StringTable.StringAt33465() & My.Forms.MainForm.CompanyLabel.Text & StringTable.StringAt33466() & Format(Today.Date, StringTable.CachedString721()), False)
            MsgBox(StringTable.StringAt33475(), MsgBoxStyle.Information, Nothing)
        Else
            MsgBox(StringTable.StringAt33476(), MsgBoxStyle.Information, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Copies one named file from the startup folder into pth, overwriting any existing copy. It
    ''' clears the target's read-only attribute and deletes it before each copy attempt. A source
    ''' that does not exist is skipped without any message.
    ''' </summary>
    Public Sub CheckSetFolder(srcF As String, pth As String)
        Try
            Dim cnt As Integer = 0
            If My.Computer.FileSystem.FileExists(Application.StartupPath & StringTable.GetString1043() & srcF) Then
                Do
                    If My.Computer.FileSystem.FileExists(pth & StringTable.GetString1043() & srcF) Then
                        Try
                            My.Computer.FileSystem.GetFileInfo(pth & StringTable.GetString1043() & srcF).IsReadOnly = False
                        Catch ex As Exception
                        End Try
                        Try
                            My.Computer.FileSystem.DeleteFile(pth & StringTable.GetString1043() & srcF)
                        Catch ex As Exception
                        End Try
                    End If
                    ' Up to three copy attempts: failures one and two increment cnt to 1 and 2 and
                    ' loop again, and the third failure makes cnt 3, shows the message naming pth,
                    ' and gives up.
                    Try
                        My.Computer.FileSystem.CopyFile(Application.StartupPath & StringTable.GetString1043() & srcF, pth & StringTable.GetString1043() & srcF, True)
                        Exit Do
                    Catch
                        cnt = cnt + 1
                        If Not cnt > 2 Then Continue Do
                        MsgBox(StringTable.StringAt33477() & pth & StringTable.StringAt33478(), MsgBoxStyle.Information, Nothing)
                        Exit Do
                    End Try
                Loop
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Escape and Back share this handler. Outside add mode with the editor open it only returns to
    ''' the grid; in every other case it closes the form, which triggers the FormClosing
    ''' save-and-return logic.
    ''' </summary>
    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        If PnlMod.Visible = True And copyUpdtType = False Then
            BtnSBack_Click(sender, e)
            Exit Sub
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sets or clears the checkbox column on every row to match ChkAll. It does nothing on an empty
    ''' grid.
    ''' </summary>
    Private Sub ChkAll_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAll.CheckedChanged
        If Me.DGrdClntLst.Rows.Count > 0 Then
            For TRow = 0 To Me.DGrdClntLst.Rows.Count - 1
                If ChkAll.Checked = True Then
                    Me.DGrdClntLst(StringTable.StringAt33420(), TRow).Value = True
                Else
                    Me.DGrdClntLst(StringTable.StringAt33420(), TRow).Value = False
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Opens the editor with empty fields for a new record. chkYrBought is not reset, so it keeps
    ''' the state from the last record shown.
    ''' </summary>
    Private Sub BtnAdd_Click(sender As Object, e As EventArgs) Handles BtnAdd.Click
        Try
            IsNewContact = True
            Me.PnlGrd.Visible = False
            PnlMod.Visible = True
            PnlMod.BringToFront()
            TxtLanPath.Text = StringTable.BlankText()
            TxtPCName.Text = StringTable.BlankText()
            Me.TxtInstDt.Text = StringTable.BlankText()
            TxtInstBy.Text = StringTable.BlankText()
            CboOsName.Text = StringTable.BlankText()
            TxtLanPath.Focus()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the save path: the list-file version when either list mode is on, otherwise the
    ''' database version.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        If FeatureFlags.LanEnabled = True Or UpdateService2.SilentMode = True Then
            BtnSave_ClickV21(sender, e)
        Else
            BtnSave_ClickV9(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Database save. A blank path is refused. A new record first inserts a bare row with the next
    ''' id, and then the same UPDATE by id writes all fields for both new and existing rows. After
    ''' the write the grid is reloaded from the table and the view returns to the grid.
    ''' </summary>
    Private Sub BtnSave_ClickV9(sender As Object, e As EventArgs)
        If TxtLanPath.Text.Trim = StringTable.BlankText() Then
            MsgBox(StringTable.StringAt33479())
            TxtLanPath.Focus()
        Else
            Dim cntId As Integer = 0
            If IsNewContact = True Then
                cntId = DataHelpers.GetNextId(concls.Connection, StringTable.StringAt33421(), -1)
                DataHelpers.RunCommand(concls.Connection, StringTable.StringAt33480() & cntId & StringTable.LookupString15175(), True, True, StringTable.BlankText())
            Else
                ' For an edit, the record id is read from the current row's GetString10337 column.
                cntId = Me.DGrdClntLst.CurrentRow.Cells(StringTable.GetString10337()).Value
            End If
            ' When chkCrFolder is checked and the upper-cased path does not already contain
            ' StringAt33481, the StringAt33482 suffix is appended and that folder is created. A
            ' failure is shown but the save continues with the new path.
            If TxtLanPath.Text.ToUpper.IndexOf(StringTable.StringAt33481()) = -1 And chkCrFolder.Checked = True Then
                TxtLanPath.Text = TxtLanPath.Text.Trim & StringTable.StringAt33482()
                Try
                    My.Computer.FileSystem.CreateDirectory(TxtLanPath.Text)
                Catch ex As Exception
                    MsgBox(Err.Description)
                End Try
            End If
            DataHelpers.RunCommand(concls.Connection, StringTable.StringAt33483() & SqlText(TxtPCName.Text) & StringTable.StringAt33484() & SqlText(TxtLanPath.Text) & StringTable.StringAt33485() & SqlText(CboOsName.Text) & StringTable.StringAt33486() & SqlText(TxtInstDt.Text) & StringTable.StringAt33487() & SqlText(TxtInstBy.Text) & StringTable.GetString13407() & cntId, True, True, StringTable.BlankText())
            LoadContactDGrid()
            BtnSBack_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Doubles every single quote so the text can sit inside a quoted SQL literal; for example,
    ''' O'Neil becomes O''Neil. A Nothing value throws.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Returns from the editor to the grid and puts keyboard focus back on the grid.
    ''' </summary>
    Private Sub BtnSBack_Click(sender As Object, e As EventArgs) Handles BtnSBack.Click
        Me.PnlGrd.Visible = True
        PnlMod.Visible = False
        Me.PnlGrd.BringToFront()
        Me.DGrdClntLst.Focus()
    End Sub

    ''' <summary>
    ''' Opens a folder picker seeded with the current path. The second assignment sets SelectedPath
    ''' even when the folder does not exist, and errors from that are ignored.
    ''' </summary>
    Private Sub BtnBrws_Click(sender As Object, e As EventArgs) Handles BtnBrws.Click
        Try
            Dim browser As New System.Windows.Forms.FolderBrowserDialog()
            Try
                If Not TxtLanPath.Text.Trim = StringTable.BlankText() Then
                    If My.Computer.FileSystem.DirectoryExists(TxtLanPath.Text) Then
                        browser.SelectedPath = TxtLanPath.Text
                    End If
                    browser.SelectedPath = TxtLanPath.Text
                End If
            Catch
            End Try

            If Not browser.ShowDialog() = DialogResult.Cancel Then
                TxtLanPath.Text = browser.SelectedPath
                ' Outside add mode, if the StringAt27785 folder exists under the startup path, a
                ' critical message is shown after a folder is picked. The chosen path is kept in
                ' the text box either way.
                If Not copyUpdtType = True Then
                    If My.Computer.FileSystem.DirectoryExists(Application.StartupPath & StringTable.StringAt27785()) Then
                        MsgBox(StringTable.StringAt33488(), MsgBoxStyle.Critical, StringTable.GetString1067())
                        BtnBrws.Focus()
                    End If
                End If
            End If
            TxtLanPath.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' In the list modes, copies the current grid row into the editor, and chkYrBought is checked
    ''' when the flag column equals GetString1018. In database mode the editor opens without loading
    ''' the row, so the fields show whatever they last held, while the save still targets the
    ''' current row's id.
    ''' </summary>
    Private Sub BtnMod_Click(sender As Object, e As EventArgs) Handles BtnMod.Click
        If FeatureFlags.LanEnabled = True Or UpdateService2.SilentMode = True Then
            If Me.DGrdClntLst.Rows.Count > 0 Then
                If IsNothing(Me.DGrdClntLst.CurrentRow) = False Then
                    IsNewContact = False
                    TxtLanPath.Text = Me.DGrdClntLst.CurrentRow.Cells(StringTable.StringAt33421()).Value
                    TxtInstDt.Text = Me.DGrdClntLst.CurrentRow.Cells(StringTable.StringAt33425()).Value
                    TxtInstBy.Text = Me.DGrdClntLst.CurrentRow.Cells(StringTable.StringAt33434()).Value
                    TxtPCName.Text = Me.DGrdClntLst.CurrentRow.Cells(StringTable.PcNameColumn()).Value
                    CboOsName.Text = Me.DGrdClntLst.CurrentRow.Cells(StringTable.StringAt33423()).Value
                    Try
                        chkYrBought.Checked = IIf(Me.DGrdClntLst.CurrentRow.Cells(StringTable.StringAt33431()).Value.ToString = StringTable.GetString1018(), True, False)
                    Catch
                    End Try

                    Me.PnlGrd.Visible = False
                    PnlMod.Visible = True
                    PnlMod.BringToFront()
                    TxtLanPath.Focus()
                End If
            End If
        Else
            IsNewContact = False
            Me.PnlGrd.Visible = False
            PnlMod.Visible = True
            PnlMod.BringToFront()
            TxtLanPath.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Removes the current row after two confirmations, both defaulting to No. In the list modes
    ''' the matching lstData entries and the grid row are removed in memory and reach the file on
    ''' the next write. In database mode a DELETE by id runs and the grid is reloaded.
    ''' </summary>
    Private Sub BtnRem_Click(sender As Object, e As EventArgs) Handles BtnRem.Click
        Try
            Me.DGrdClntLst.Focus()
            If MsgBox(StringTable.StringAt33489() & Me.DGrdClntLst.CurrentRow.Cells(StringTable.StringAt33421()).Value, MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) = MsgBoxResult.Yes Then
                If MsgBox(StringTable.GetString8796(), MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) = MsgBoxResult.Yes Then
                    If FeatureFlags.LanEnabled = True Or UpdateService2.SilentMode = True Then
                        Try
                            Dim LANKey As String = Me.DGrdClntLst(StringTable.GetText3667(), Me.DGrdClntLst.CurrentRow.Index).Value.ToString
                            ' Walks backwards so RemoveAt does not shift entries that are still to
                            ' be checked. Every entry equal to the key is removed, duplicates
                            ' included.
                            For row As Integer = lstData.Count - 1 To 0 Step -1
                                If lstData.Item(row).ToString.Trim = LANKey.Trim Then
                                    lstData.RemoveAt(row)
                                End If
                            Next
                        Catch
                        End Try

                        Me.DGrdClntLst.Rows.Remove(Me.DGrdClntLst.CurrentRow)
                    Else
                        DataHelpers.RunCommand(concls.Connection, StringTable.StringAt33490() & Me.DGrdClntLst.CurrentRow.Cells(StringTable.GetString10337()).Value, True, True, StringTable.BlankText())
                        LoadContactDGrid()
                    End If
                End If
            End If
        Catch
        End Try
        Me.DGrdClntLst.Focus()
    End Sub

    Private Sub CboOsName_KeyDown(sender As Object, e As KeyEventArgs) Handles CboOsName.KeyDown
        ' Passes the key to DataHelpers.HandleHelpKey together with the combo box that raised it.
        DataHelpers.HandleHelpKey(sender, e.KeyCode)
    End Sub

    Private Sub Label22_Click(sender As Object, e As EventArgs) Handles Label22.Click
        ' Hides the help panel that Load shows at start-up.
        pnlhelp.Visible = False
    End Sub

    ''' <summary>
    ''' Fills the PC name from the path. It takes the text from the third character up to the next
    ''' GetString1043 separator found at index 3 or later. For example, "abPC01" followed by a
    ''' separator at index 6 gives length 6 minus 2 = 4, and Mid from position 3 yields "PC01". With
    ''' no separator, Mid gets a negative length and throws, and the name stays blank.
    ''' </summary>
    Private Sub TxtLanPath_LostFocus(sender As Object, e As EventArgs) Handles TxtLanPath.LostFocus
        Dim scName As String = StringTable.BlankText()
        Try
            scName = Mid(TxtLanPath.Text, 3, TxtLanPath.Text.IndexOf(StringTable.GetString1043(), 3) - 2)
        Catch ex As Exception
        End Try
        If TxtPCName.Text.Trim = StringTable.BlankText() Then
            TxtPCName.Text = scName
        Else
            ' A typed name that differs from the derived one, ignoring case, is replaced only if
            ' the user agrees. A blank derived name also counts as different.
            If Not TxtPCName.Text.Trim.ToUpper = scName.Trim.ToUpper Then
                If MsgBox(StringTable.StringAt33491(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    TxtPCName.Text = scName
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes lstData to the list file. Blank entries are skipped. Each entry is passed through
    ''' TextFormatter.Transform, followed by CachedText1528, and the combined text is encoded by
    ''' EncodeLanList. Silent mode writes UpdateService2.LocalPackageFile and the other list mode
    ''' writes FeatureFlags.LanListFile, both inside FeatureFlags.LanFolder.
    ''' </summary>
    Private Sub updateGlbCustClntDet()
        Dim outputstr As String = StringTable.BlankText()
        Dim vel As Integer = 0
        Dim getRow As Integer = 0
        Dim keyRWs As String
        For row As Integer = 0 To lstData.Count - 1
            If lstData.Item(row) <> StringTable.BlankText() Then
                keyRWs = lstData.Item(row)
                ' Enforces the flag cap in lstData itself. Once the running count of entries
                ' ending in GetString1018 exceeds Act_LAN, each later entry's last character is
                ' replaced with GetString1102. For example, with Act_LAN 2, the third flagged
                ' entry is reset.
                If _EnbLicDeclare = True Then
                    If keyRWs.ToString.Substring(keyRWs.Length - 1, 1) = StringTable.GetString1018() Then vel = vel + 1
                    If vel > Act_LAN Then
                        lstData.Item(row) = keyRWs.ToString.Substring(0, keyRWs.Length - 1) & StringTable.GetString1102()
                    End If
                End If

                outputstr &= TextFormatter.Transform(lstData.Item(row))
                outputstr &= StringTable.CachedText1528()
                ' The count is increased after the entry is appended, so the entry that takes it
                ' past the limit is already in the output. With a limit of 3, four entries are
                ' written before the loop exits.
                If _EnbLicDeclare = True Then
                    getRow = getRow + 1
                    If UpdateService2.SilentMode = True Then
                        If getRow > UpdateService2.RetryCount Then
                            Exit For
                        End If
                    Else
                        If getRow > FeatureFlags.TotalLanCount Then
                            Exit For
                        End If
                    End If
                End If
            End If
        Next

        ' When the list yields no text, nothing is written and the existing file stays as it was.
        If Not outputstr = StringTable.BlankText() Then
            If UpdateService2.SilentMode = True Then
                My.Computer.FileSystem.WriteAllText(FeatureFlags.LanFolder & StringTable.GetString1043() & UpdateService2.LocalPackageFile, EncodeLanList(outputstr), False)
            Else
                My.Computer.FileSystem.WriteAllText(FeatureFlags.LanFolder & StringTable.GetString1043() & FeatureFlags.LanListFile, EncodeLanList(outputstr), False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Encodes the list text in three steps: TextFormatter.Transform, Base64 of the bytes from
    ''' Encoding.Default, then Transform again. Encoding.Default depends on the runtime and the
    ''' machine's settings. The file is read back in LoadContactDet through FeatureFlags.DecodeText.
    ''' </summary>
    Public Function EncodeLanList(ByVal value As Object) As String
        Dim encoded As String = StringTable.BlankText()
        encoded = TextFormatter.Transform(value)
        encoded = Convert.ToBase64String(System.Text.Encoding.Default.GetBytes(encoded))
        encoded = TextFormatter.Transform(encoded)
        Return encoded
    End Function

    ''' <summary>
    ''' List-mode save. The path must contain a GetString1043 separator at index 3 or later, or it
    ''' is refused. In add mode the program files are copied into the folder first. The record is
    ''' then built, appended or replaced in lstData, and written to file, after which the view
    ''' returns to the grid or the form closes.
    ''' </summary>
    Private Sub BtnSave_ClickV21(sender As Object, e As EventArgs)
        Dim scName As String = StringTable.BlankText()
        Dim GoTrue As Boolean = True
        Try
            If TxtLanPath.Text.IndexOf(StringTable.GetString1043(), 3) > -1 Then
                scName = Mid(TxtLanPath.Text, 3, TxtLanPath.Text.IndexOf(StringTable.GetString1043(), 3) - 2)
                If TxtLanPath.Text.ToUpper.IndexOf(StringTable.StringAt33481()) = -1 And chkCrFolder.Checked = True Then
                    TxtLanPath.Text = TxtLanPath.Text.Trim & StringTable.StringAt33482()
                    Try
                        My.Computer.FileSystem.CreateDirectory(TxtLanPath.Text)
                    Catch ex As Exception
                        MsgBox(Err.Description)
                    End Try
                End If
                ' The copy step runs in add mode, or when the Save caption contains
                ' ResourceString14309 past its first character. Missing setup files end the save
                ' before anything is stored. A missing target folder also ends it, after calling
                ' BtnBack, which closes the form in add mode.
                If copyUpdtType = True Or BtnSave.Text.IndexOf(StringTable.ResourceString14309()) > 0 Then
                    If My.Computer.FileSystem.DirectoryExists(appPath & StringTable.StringAt27785()) And My.Computer.FileSystem.FileExists(appPath & StringTable.StringAt33464()) Then
                        If My.Computer.FileSystem.DirectoryExists(TxtLanPath.Text) Then
                            Me.lblPleaseWait.Visible = True
                            Me.lblPleaseWait.BringToFront()
                            GoTrue = CopyClientFiles(TxtLanPath.Text)
                            Me.lblPleaseWait.SendToBack()
                            Me.lblPleaseWait.Visible = False

                            Dim lanStr = StringTable.StringAt33465() & My.Forms.MainForm.CompanyLabel.Text & StringTable.StringAt33466() & DateHelper.FormatDate(DataHelpers.NextPeriodStart, True)
                            My.Computer.FileSystem.WriteAllText(TxtLanPath.Text & StringTable.StringAt33467(), lanStr, False)
                        Else
                            MsgBox(StringTable.StringAt33492(), MsgBoxStyle.Exclamation, StringTable.StringAt33493())
                            BtnBack_Click(sender, e)
                            Exit Sub
                        End If
                    Else
                        MsgBox(StringTable.StringAt33404() & IIf(btnFlg = ModeAdd, StringTable.StringAt33471(), StringTable.StringAt33472()) & StringTable.StringAt33473(), MsgBoxStyle.Information, StringTable.StringAt33474())
                        Exit Sub
                    End If
                End If

                ' The field order and separators must match the keys built in LoadContactDGrid,
                ' because edits and moves find entries by exact text. The flag comes from
                ' chkYrBought only while _EnbLicDeclare is true.
                If GoTrue = True Then
                    Dim lstinit As String = StringTable.BlankText()
                    lstinit &= TxtLanPath.Text.Trim
                    lstinit &= StringTable.GetString5740()
                    lstinit &= TxtPCName.Text.Trim
                    lstinit &= StringTable.GetString5740()
                    lstinit &= CboOsName.Text.Trim
                    lstinit &= StringTable.GetString5740()
                    lstinit &= TxtInstDt.Text.Trim
                    lstinit &= StringTable.GetString5740()
                    lstinit &= TxtInstBy.Text.Trim
                    lstinit &= StringTable.GetString5740()
                    If _EnbLicDeclare = True Then
                        lstinit += IIf(chkYrBought.Checked = True, StringTable.GetString1018(), StringTable.GetString1102())
                    Else
                        lstinit &= StringTable.GetString1102()
                    End If
                    If IsNewContact = True Then
                        lstData.Add(lstinit)
                    Else
                        ' The entry is found by the raw record text kept on the current row.
                        Dim lstIdx As Integer = lstData.IndexOf(Me.DGrdClntLst.CurrentRow.Cells(StringTable.GetText3704()).Value)
                        ' If the raw text is not found, because the entry was changed since the
                        ' grid was filled, nothing is replaced, but the file is still rewritten.
                        If lstIdx > -1 Then lstData(lstIdx) = lstinit
                    End If
                    updateGlbCustClntDet()
                End If

                ' Outside add mode the grid is refreshed and the editor closed. In add mode a
                ' confirmation naming the folder is shown, and BtnBack then closes the form.
                If copyUpdtType = False Then
                    LoadLanGrid(False)
                    BtnSBack_Click(sender, e)
                Else
                    If copyUpdtType = True Or BtnSave.Text.IndexOf(StringTable.ResourceString14309()) > 0 Then
                        MsgBox(StringTable.StringAt33494() & TxtLanPath.Text, MsgBoxStyle.Information, StringTable.StringAt33495())
                    End If
                    BtnBack_Click(sender, e)
                End If
            Else
                MsgBox(StringTable.StringAt33496(), MsgBoxStyle.Critical, Nothing)
                TxtLanPath.Focus()
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds lstData from the decoded list file and returns whether usable data exists. In
    ''' silent mode that means a non-blank package file. In the other mode it returns true even when
    ''' there is no file, leaving lstData empty.
    ''' </summary>
    Private Function LoadContactDet() As Boolean
        Dim ChkExist As Boolean = False
        Dim fileText As String = StringTable.BlankText()
        lstData.Clear()
        If UpdateService2.SilentMode = True Then
            If My.Computer.FileSystem.FileExists(FeatureFlags.LanFolder & StringTable.GetString1043() & UpdateService2.LocalPackageFile) Then
                fileText = FeatureFlags.DecodeText(My.Computer.FileSystem.ReadAllText(FeatureFlags.LanFolder & StringTable.GetString1043() & UpdateService2.LocalPackageFile))
                If Not fileText.Trim = StringTable.BlankText() Then
                    ChkExist = True
                End If
            End If
        Else
            ChkExist = True
            If My.Computer.FileSystem.FileExists(FeatureFlags.LanFolder & StringTable.GetString1043() & FeatureFlags.LanListFile) Then
                fileText = FeatureFlags.DecodeText(My.Computer.FileSystem.ReadAllText(FeatureFlags.LanFolder & StringTable.GetString1043() & FeatureFlags.LanListFile))
            End If
        End If
        If Not fileText = StringTable.BlankText() Then
            Dim CntExst As Boolean = False
            Dim KeyWdStr As String = StringTable.BlankText()
            Dim getRow As String = StringTable.BlankText()
            ' Splits the decoded text on carriage returns and strips the CachedText1528,
            ' GetString9137 and GetString9136 tokens from each line. Lines of ten characters or
            ' fewer are dropped.
            For Each s As String In fileText.Split(Chr(13))
                CntExst = True
                getRow = s.Trim.Replace(StringTable.CachedText1528(), StringTable.BlankText()).Replace(StringTable.GetString9137(), StringTable.BlankText()).Replace(StringTable.GetString9136(), StringTable.BlankText())

                If Not getRow = StringTable.BlankText() Then
                    If getRow.Length > 10 Then
                        ' Duplicate check: the raw line is compared with TextFormatter.Transform
                        ' of each stored entry, because stored entries are themselves Transform
                        ' results of earlier lines. A match skips the line.
                        For indx As Integer = 0 To lstData.Count - 1
                            KeyWdStr = TextFormatter.Transform(lstData.Item(indx))
                            If getRow = KeyWdStr Then
                                CntExst = False
                            End If
                        Next
                        If CntExst = True Then
                            getRow = TextFormatter.Transform(getRow)
                            ' A record that splits into exactly five parts on '?' gets
                            ' StringAt33497 appended before it is stored.
                            Dim invest As String() = getRow.Split("?"c)
                            If invest.Length = 5 Then
                                getRow += StringTable.StringAt33497()
                            End If
                            lstData.Add(getRow)
                        End If
                    End If
                End If
            Next
        End If
        Return ChkExist
    End Function

    ''' <summary>
    ''' Rebuilds the grid from lstData. IsFlgFld true shows only entries whose sixth '?' field
    ''' equals GetString1018. False shows all others, including entries too short to have a sixth
    ''' field. It also recounts Update_LAN, sets Add, Modify and Remove, and shows the pending
    ''' count.
    ''' </summary>
    Public Sub LoadLanGrid(Optional ByVal IsFlgFld As Boolean = False)
        Dim fldr As String()
        Dim chkFlg As Boolean = False
        Dim getRow As Integer = 0
        Update_LAN = 0
        Me.DGrdClntLst.Rows.Clear()
        If lstData.Count > 0 Then
            For indx As Integer = 0 To lstData.Count - 1
                chkFlg = False
                Try
                    fldr = lstData.Item(indx).ToString.Replace(StringTable.CachedText1528(), StringTable.BlankText()).Replace(StringTable.GetString9137(), StringTable.BlankText()).Replace(StringTable.GetString9136(), StringTable.BlankText()).Split("?"c)
                Catch
                    ' If the string split fails, the split is retried late-bound through the
                    ' member named by StringAt33498, with GetString5740 as the separator.
                    fldr = CallByName(lstData.Item(indx), StringTable.StringAt33498(), CallType.Get, StringTable.GetString5740())
                End Try

                Try
                    If fldr(5) = StringTable.GetString1018() Then Update_LAN += 1
                Catch
                End Try

                Try
                    If IsFlgFld = True Then
                        If fldr(5) = StringTable.GetString1018() Then
                            chkFlg = True
                        End If
                    Else
                        If Not fldr(5) = StringTable.GetString1018() Then
                            chkFlg = True
                        End If
                    End If
                Catch
                    If IsFlgFld = False Then chkFlg = True
                End Try

                If chkFlg = True Then
                    Me.DGrdClntLst.Rows.Add(1)
                    getRow = Me.DGrdClntLst.RowCount - 1
                    Try
                        Try
                            Me.DGrdClntLst(StringTable.StringAt33420(), getRow).Value = False
                        Catch
                        End Try
                        Me.DGrdClntLst(StringTable.StringAt33421(), getRow).Value = fldr(0)
                        Me.DGrdClntLst(StringTable.PcNameColumn(), getRow).Value = fldr(1)
                        Try
                            Me.DGrdClntLst(StringTable.StringAt33423(), getRow).Value = fldr(2)
                            Me.DGrdClntLst(StringTable.StringAt33425(), getRow).Value = fldr(3)
                            Me.DGrdClntLst(StringTable.StringAt33434(), getRow).Value = fldr(4)
                        Catch
                        End Try
                        ' The flag cell defaults to GetString1102 and takes the sixth field only
                        ' when that field is a single character after trimming.
                        Me.DGrdClntLst(StringTable.StringAt33431(), getRow).Value = StringTable.GetString1102()
                        Try
                            If fldr(5).ToString.Trim.Length = 1 Then
                                Me.DGrdClntLst(StringTable.StringAt33431(), getRow).Value = fldr(5)
                            End If
                        Catch
                        End Try
                        ' The untouched lstData text is stored on the row so BtnSave_ClickV21 can
                        ' find and replace the exact entry.
                        Me.DGrdClntLst(StringTable.GetText3704(), getRow).Value = lstData.Item(indx)
                    Catch
                    End Try
                End If
                ' Early exits. The flagged view stops once Update_LAN reaches Act_LAN. Otherwise
                ' the loop stops after index equals the limit, and since indexes start at 0 a
                ' limit of 2 examines entries 0, 1 and 2. Update_LAN therefore counts only the
                ' entries examined before the exit.
                If _EnbLicDeclare = True Then
                    If IsFlgFld = True Then
                        If Update_LAN >= Act_LAN Then
                            Exit For
                        End If
                    Else
                        If UpdateService2.SilentMode = True Then
                            If indx >= UpdateService2.RetryCount Then
                                Exit For
                            End If
                        ElseIf FeatureFlags.LanEnabled = True Then
                            If indx >= FeatureFlags.TotalLanCount Then
                                Exit For
                            End If
                        End If
                    End If
                Else
                    If UpdateService2.SilentMode = True Then
                        If indx >= UpdateService2.RetryCount Then
                            Exit For
                        End If
                    ElseIf FeatureFlags.LanEnabled = True Then
                        If indx >= FeatureFlags.TotalLanCount Then
                            Exit For
                        End If
                    End If
                End If
            Next
        End If

        Me.DGrdClntLst.Focus()
        Me.lblCount.Text = Me.DGrdClntLst.RowCount
        Me.lblCount.Update()
        Me.BtnAdd.Enabled = True
        Me.BtnAdd.Visible = True
        If Me.DGrdClntLst.RowCount = 0 Then
            ChkAll.Visible = False
            Me.BtnUpdt.Enabled = False
            BtnMod.Visible = False
            BtnRem.Visible = False
        Else
            ChkAll.Visible = True
            Me.BtnUpdt.Enabled = True
            BtnMod.Visible = True
            BtnRem.Visible = True
            BtnMod.Enabled = True
            BtnRem.Enabled = True
        End If
        ' Add is disabled when the shown unflagged rows plus the flagged count reach the limit;
        ' for example, a limit of 5 with 3 rows and 2 flagged leaves Add off. The flagged view
        ' never allows Add.
        If _EnbLicDeclare = True Then
            If IsFlgFld = True Then
                Me.BtnAdd.Enabled = False
            Else
                If UpdateService2.SilentMode = True Then
                    If (Me.DGrdClntLst.RowCount + Update_LAN) >= UpdateService2.RetryCount Then
                        Me.BtnAdd.Enabled = False
                    Else
                        Me.BtnAdd.Enabled = True
                    End If
                ElseIf FeatureFlags.LanEnabled = True Then
                    If (Me.DGrdClntLst.RowCount + Update_LAN) >= FeatureFlags.TotalLanCount Then
                        Me.BtnAdd.Enabled = False
                    Else
                        Me.BtnAdd.Enabled = True
                    End If
                End If
            End If
        Else
            If UpdateService2.SilentMode = True Then
                If Me.DGrdClntLst.RowCount >= UpdateService2.RetryCount Then
                    Me.BtnAdd.Enabled = False
                Else
                    Me.BtnAdd.Enabled = True
                End If
            ElseIf FeatureFlags.LanEnabled = True Then
                If Me.DGrdClntLst.RowCount >= FeatureFlags.TotalLanCount Then
                    Me.BtnAdd.Enabled = False
                Else
                    Me.BtnAdd.Enabled = True
                End If
            End If
        End If
        ' Shows how many flag slots are still free, as Act_LAN minus the Update_LAN just counted.
        ' It can be negative if more entries are flagged than allowed.
        lblPending2026Cnt.Text = Act_LAN - Update_LAN
    End Sub

    ''' <summary>
    ''' Switches to the unflagged view. The move button is shown only when that view has rows to
    ''' move.
    ''' </summary>
    Private Sub rdTotalLANActivated_CheckedChanged(sender As Object, e As EventArgs) Handles rdTotalLANActivated.CheckedChanged
        If rdTotalLANActivated.Checked = True Then
            Label7.Text = StringTable.StringAt33499()

            LoadLanGrid(False)

            If Me.DGrdClntLst.RowCount > 0 Then
                btnMove2Updated.Visible = True
                btnMove2Updated.BringToFront()
            Else
                btnMove2Updated.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switches to the flagged view and hides the move button, since flagged records cannot be
    ''' moved again.
    ''' </summary>
    Private Sub rdUpdatedLAN_CheckedChanged(sender As Object, e As EventArgs) Handles rdUpdatedLAN.CheckedChanged
        If rdUpdatedLAN.Checked = True Then
            Label7.Text = StringTable.StringAt33500()
            btnMove2Updated.SendToBack()
            btnMove2Updated.Visible = False

            LoadLanGrid(True)
        End If
    End Sub

    ''' <summary>
    ''' Flags checked records, up to the free slots Act_LAN minus Update_LAN from the last grid
    ''' load. With no slots free it hides the button and, after a Yes, launches an external target.
    ''' The target depends on the mode and on whether the due count label is positive. In silent
    ''' mode it also requires DataSyncModule.IsOnline and a non-blank TargetVersion.
    ''' </summary>
    Private Sub btnMove2Updated_Click(sender As Object, e As EventArgs) Handles btnMove2Updated.Click
        Dim Count As Integer = Act_LAN - Update_LAN
        Dim RwCount As Integer = 0
        If Count = 0 Then
            btnMove2Updated.SendToBack()
            btnMove2Updated.Visible = False
            If MsgBox(StringTable.StringAt33501(), MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                If Val(lblDue2026Cnt.Text) > 0 Then
                    If FeatureFlags.LanEnabled = True Then
                        If Not FeatureFlags.ClientCode = StringTable.BlankText() Then
                            DataHelpers.LaunchFile(DataSyncModule.SecondaryFolderName & StringTable.StringAt27734() & FeatureFlags.ClientCode & StringTable.StringAt27827(), DataHelpers.ToolsFolder, AppWinStyle.MaximizedFocus)
                        Else
                            DataHelpers.LaunchFile(DataSyncModule.SecondaryFolderName & StringTable.StringAt27735(), DataHelpers.ToolsFolder, AppWinStyle.MaximizedFocus)
                        End If
                    Else
                        If DataSyncModule.IsOnline = True Then
                            If Not UpdateService2.TargetVersion = StringTable.BlankText() Then
                                DataHelpers.LaunchFile(DataSyncModule.LogFileName & StringTable.StringAt33502() & UpdateService2.TargetVersion.ToString & StringTable.StringAt27828(), DataHelpers.ToolsFolder, AppWinStyle.MaximizedFocus)
                            End If
                        End If
                    End If
                Else
                    If FeatureFlags.LanEnabled = True Then
                        If Not FeatureFlags.ClientCode = StringTable.BlankText() Then
                            DataHelpers.LaunchFile(DataSyncModule.SecondaryFolderName & StringTable.StringAt27734() & FeatureFlags.ClientCode, DataHelpers.ToolsFolder, AppWinStyle.MaximizedFocus)
                        Else
                            DataHelpers.LaunchFile(DataSyncModule.SecondaryFolderName & StringTable.StringAt27735(), DataHelpers.ToolsFolder, AppWinStyle.MaximizedFocus)
                        End If
                    ElseIf UpdateService2.SilentMode = True Then
                        If DataSyncModule.IsOnline = True Then
                            If Not UpdateService2.TargetVersion = StringTable.BlankText() Then
                                DataHelpers.LaunchFile(DataSyncModule.LogFileName & StringTable.StringAt33502() & UpdateService2.TargetVersion.ToString & StringTable.StringAt33503(), DataHelpers.ToolsFolder, AppWinStyle.MaximizedFocus)
                            End If
                        End If
                    End If
                End If
            End If
        Else
            ' Walks the grid bottom-up so RemoveAt does not shift rows still to visit. It stops
            ' moving rows once Count reaches 0; with 4 allowed and 3 flagged, only the lowest
            ' checked row is moved.
            For TRow = Me.DGrdClntLst.Rows.Count - 1 To 0 Step -1
                If Count > 0 Then
                    If Me.DGrdClntLst(StringTable.StringAt33420(), TRow).Value = True Then
                        If FeatureFlags.LanEnabled = True Or UpdateService2.SilentMode = True Then
                            Try
                                Dim LANKey As String = Me.DGrdClntLst(StringTable.GetText3667(), TRow).Value.ToString
                                For row As Integer = lstData.Count - 1 To 0 Step -1
                                    Dim IsExist As Boolean = False
                                    Try
                                        ' The prefix match compares the entry, cut at the value of
                                        ' the late-bound member named by LateMemberName minus one,
                                        ' with the key minus its last character. It catches an
                                        ' entry whose only difference is the flag. Any failure
                                        ' leaves IsExist false.
                                        IsExist = IIf(lstData.Item(row).ToString.Substring(0, CallByName(lstData.Item(row), StringTable.LateMemberName(), CallType.Get) - 1) = LANKey.ToString.Substring(0, LANKey.Length - 1), True, False)
                                    Catch
                                    End Try
                                    If lstData.Item(row).ToString.Trim = LANKey.Trim Or IsExist = True Then
                                        ' The matched entry is replaced by the key with its last
                                        ' character swapped for GetString1018. The change stays in
                                        ' memory until the next write in save or on close.
                                        lstData.Item(row) = LANKey.ToString.Substring(0, LANKey.Length - 1) & StringTable.GetString1018()
                                        Count = Count - 1
                                        RwCount = RwCount + 1
                                        Exit For
                                    End If
                                Next
                            Catch
                            End Try
                            Me.DGrdClntLst.Rows.RemoveAt(TRow)
                        End If
                    End If
                End If
            Next
            ' Reports how many rows were flagged, hides the button when no slots remain, and
            ' rebuilds the unflagged view, which also recounts Update_LAN.
            MsgBox(StringTable.LazyString2211() & RwCount & StringTable.StringAt33504(), MsgBoxStyle.Information, Nothing)
            If Count = 0 Then
                btnMove2Updated.SendToBack()
                btnMove2Updated.Visible = False
            End If

            LoadLanGrid(False)
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Shows the panel for updated counts and brings it in front of the grid.
        pnlUpdatedLanCount.Visible = True
        pnlUpdatedLanCount.BringToFront()
    End Sub

    Private Sub btnLANRenewal_Click(sender As Object, e As EventArgs) Handles btnLANRenewal.Click
        ' Hides the updated-count panel opened by Button2.
        pnlUpdatedLanCount.SendToBack()
        pnlUpdatedLanCount.Visible = False
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Shows the panel for total counts and brings it in front of the grid.
        pnlTotLAN.Visible = True
        pnlTotLAN.BringToFront()
    End Sub

    Private Sub btnExitTotLAN_Click(sender As Object, e As EventArgs) Handles btnExitTotLAN.Click
        ' Hides the total-count panel opened by Button3.
        pnlTotLAN.SendToBack()
        pnlTotLAN.Visible = False
    End Sub

    Private Sub btnVideo_Click(sender As Object, e As EventArgs) Handles btnVideo.Click
        ' Launches the StringAt27829 target through DataHelpers.LaunchFile from the tools folder,
        ' maximized.
        DataHelpers.LaunchFile(StringTable.StringAt27829(), DataHelpers.ToolsFolder, AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub btnLANPurchase_Click(sender As Object, e As EventArgs) Handles btnLANPurchase.Click
        ' Launches the StringAt27830 target through DataHelpers.LaunchFile from the tools folder,
        ' maximized.
        DataHelpers.LaunchFile(StringTable.StringAt27830(), DataHelpers.ToolsFolder, AppWinStyle.MaximizedFocus)
    End Sub

    ''' <summary>
    ''' Single-row version of BtnUpdt_Click for the current row. It needs the same setup folder and
    ''' file under the startup path and a confirmation that defaults to No. It then copies the
    ''' files, writes the info file dated NextPeriodStart, and confirms, or reports a missing
    ''' folder. Nothing happens without a current row.
    ''' </summary>
    Private Sub btnLANSetup_Click(sender As Object, e As EventArgs) Handles btnLANSetup.Click
        If Not IsNothing(Me.DGrdClntLst.CurrentRow) Then
            If My.Computer.FileSystem.DirectoryExists(appPath & StringTable.StringAt27785()) And My.Computer.FileSystem.FileExists(appPath & StringTable.StringAt33464()) Then
                Dim str As String = Me.DGrdClntLst(StringTable.StringAt33421(), Me.DGrdClntLst.CurrentRow.Index).Value.ToString.Trim
                Dim nme As String = Me.DGrdClntLst(StringTable.PcNameColumn(), Me.DGrdClntLst.CurrentRow.Index).Value.ToString.Trim
                If MsgBox(StringTable.StringAt33505() & nme & StringTable.StringAt33506() & str & StringTable.MessageEnd(), MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.StringAt33495()) = MsgBoxResult.Yes Then
                    If My.Computer.FileSystem.DirectoryExists(str) Then
                        Me.lblPleaseWait.Visible = True
                        Me.lblPleaseWait.BringToFront()
                        CopyClientFiles(str)
                        Me.lblPleaseWait.SendToBack()
                        Me.lblPleaseWait.Visible = False

                        Dim lanStr = StringTable.StringAt33465() & My.Forms.MainForm.CompanyLabel.Text & StringTable.StringAt33466() & DateHelper.FormatDate(DataHelpers.NextPeriodStart, True)
                        My.Computer.FileSystem.WriteAllText(str & StringTable.StringAt33467(), lanStr, False)
                        MsgBox(StringTable.StringAt33494() & str & StringTable.GetString4535(), MsgBoxStyle.Information, StringTable.StringAt33495())
                    Else
                        MsgBox(StringTable.StringAt33468() & str & StringTable.StringAt33469(), MsgBoxStyle.Information, StringTable.StringAt33470())
                    End If
                End If
            End If
        End If
    End Sub
End Class
End Namespace
