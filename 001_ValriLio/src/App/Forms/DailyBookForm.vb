' Builds day-book and journal-register reports for a date range, either as fixed-width text sent
' line by line through ReportHelpers.AppendToBuffer or as filled templates stored in
' ReportHelpers.OutputBuffer. SelectedMode, set before the form loads, picks one of two panels:
' the FromDate/ToDate panel read by ExportDailyBook and BuildAutomaticRegister, or the
' JournalFromDate/JournalToDate panel with the CashComboBox that LoadReportLines fills.
' PrintDailyBook walks that range one day at a time and renders each day with
' WriteBookRows/WriteBookHeader or BuildRegisterPage. Paging state is shared through
' ReportHelpers.LineCount and PageCount, and through ByRef half-page and heading flags carried
' from one day to the next. Entries and balances are read through DataHelpers.Db, while account
' records and names come through DataHelpers.DataConnection.
Imports System.Data.OleDb
Imports Localization
Imports Microsoft.VisualBasic.CompilerServices

Namespace App.Forms
Public Class DailyBookForm

    ''' <summary>
    ''' DailyMode and JournalMode are the two values that the Select Case blocks in FormClosing,
    ''' KeyDown and Load test SelectedMode against. Any other value matches no case.
    ''' </summary>
    Public ReadOnly DailyMode As Object = 1
    Public ReadOnly JournalMode As Object = 2
    ''' <summary>
    ''' Starts at DailyMode (1). A caller must set it before the form loads to open the other panel,
    ''' because Load reads it only once.
    ''' </summary>
    Public SelectedMode As Integer = DailyMode

    ''' <summary>
    ''' Hands control back to the main window. It shows the main window's menu panel, reopens the
    ''' reports menu and selects the menu item that matches the mode this form ran in. It runs on
    ''' every close, including ExitButton_Click, Escape and Alt+F4.
    ''' </summary>
    Private Sub DailyBookForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Forms.MainForm.MenuPanel.Visible = True
        My.Forms.MainForm.ReportsMenu.ShowDropDown()
        Select Case SelectedMode
            Case DailyMode
                My.Forms.MainForm.DailyBookMenuItem.Select()
            Case JournalMode
                My.Forms.MainForm.JournalMenuItem.Select()
        End Select
    End Sub

    ''' <summary>
    ''' F10 runs the proceed handler of the panel that is visible: JvProceedButton_Click in
    ''' DailyMode and DailyBookButton_Click in JournalMode. Escape, or Alt together with F4, is
    ''' marked handled and goes through ExitButton_Click.
    ''' </summary>
    Private Sub DailyBookForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 Then
            Select Case SelectedMode
                Case DailyMode
                    JvProceedButton_Click(sender, e)
                Case JournalMode
                    DailyBookButton_Click(sender, e)
            End Select
        ElseIf e.KeyCode = Keys.Escape Or (e.Alt And e.KeyCode = Keys.F4) Then
            ' Because = binds tighter than And, the Alt test is e.Alt And (KeyCode = F4). Marking
            ' the key handled stops other handlers from processing it again.
            e.Handled = True
            ExitButton_Click(sender, e)
        End If
    End Sub
    Private Sub DailyBookForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The form stays hidden while it is positioned and its panel and dates are set.
            ' MyBase.Show further down makes it visible once setup is done.
            Me.Hide()
            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
            Select Case SelectedMode
                Case DailyMode
                    ' DailyMode shows JournalRegisterPanel and presets FromDate/ToDate to the
                    ' accounting period bounds. These are the fields that ExportDailyBook and
                    ' BuildAutomaticRegister read.
                    TitleLabel.Text = StringTable.GetText29894()
                    JournalRegisterPanel.Visible = True
                    DailyBookPanel.Visible = False
                    FromDate.Text = DateHelper.FormatDate(DataHelpers.PeriodStart, True)
                    ToDate.Text = DateHelper.FormatDate(DataHelpers.PeriodEnd, True)
                Case JournalMode
                    ' JournalMode shows DailyBookPanel and presets both journal dates to the
                    ' current date, which gives PrintDailyBook a one-day range. It also fills
                    ' CashComboBox before the form is shown.
                    TitleLabel.Text = StringTable.GetText29892()
                    DailyBookPanel.Visible = True
                    JournalRegisterPanel.Visible = False
                    JournalFromDate.SetDateInShowFormat(DataHelpers.CurrentDate, False)
                    JournalToDate.SetDateInShowFormat(DataHelpers.CurrentDate, False)
                    LoadReportLines()
            End Select
            ' The main window's title label mirrors this form's title, so it follows the selected
            ' mode.
            My.Forms.MainForm.TitleLabel.Text = TitleLabel.Text
            MyBase.Show()
            ' Focus goes to the first input of the visible panel. In JournalMode, SelectOrDropDown
            ' gets index 1, which in the list LoadReportLines builds is the first account line
            ' after the fixed leading item.
            If DailyBookPanel.Visible Then
                DataHelpers.SelectOrDropDown(CashComboBox, 1)
            Else
                FromDate.Focus()
            End If
        Catch ex As Exception
            ' Catch fills the VB Err object from the exception, so the box shows its description
            ' with Err.Source as the title.
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub
    ''' <summary>
    ''' One KeyDown handler shared by the option controls of both panels. Each keystroke is passed
    ''' to DataHelpers.HandleTabKey with the sending control.
    ''' </summary>
    Private Sub Control_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RemarksCheckBox.KeyDown, CashComboBox.KeyDown, StandardBookRadio.KeyDown, FullBookRadio.KeyDown, HalfBookRadio.KeyDown, ClubAccountCheckBox.KeyDown, AltDateCheckBox.KeyDown
        DataHelpers.HandleTabKey(sender, e.KeyCode)
    End Sub
    ''' <summary>
    ''' Rebuilds CashComboBox from scratch: one fixed first item, then one fixed-width line per
    ''' account the query returns. With each field at its padded width, a line is 90 characters:
    ''' name (45, left-aligned), a second column (15), the absolute balance with a sign suffix (15,
    ''' right-aligned), the group (5) and the id (10). PrintDailyBook depends on the id being in the
    ''' last ten characters.
    ''' </summary>
    Public Sub LoadReportLines()

        Dim bkCash As String, tCash As Double

        Try

            ' Clearing first keeps repeated calls from stacking duplicate entries.
            CashComboBox.Items.Clear()
            bkCash = StringTable.EmptyText()
            tCash = 0
            CashComboBox.Items.Add(StringTable.StringAt32569())

            ' The account query embeds BalanceTools.CashBankGroupCode between two StringTable
            ' fragments by string concatenation.
            DataHelpers.DataConnection.Command = New OleDbCommand(StringTable.StringAt32570() & BalanceTools.CashBankGroupCode & StringTable.LazyString2124(), DataHelpers.DataConnection.connectionString)
            DataHelpers.DataConnection.Reader = DataHelpers.DataConnection.Command.ExecuteReader
            While DataHelpers.DataConnection.Reader.Read
                ' Account rows come from DataConnection, but the balance is looked up through Db,
                ' keyed by the row's id. If CDbl cannot convert the lookup result, control jumps
                ' to the Catch, and the list keeps only the lines added so far.
                tCash = CDbl(DataHelpers.LookupScalar(DataHelpers.Db.connectionString, StringTable.StringAt7319() & DataHelpers.DataConnection.Reader(StringTable.IdColumn()), True))
                bkCash = DataHelpers.PadRight(CStr(DataHelpers.DataConnection.Reader(StringTable.AccountNameColumn())), 45, " "c)
                bkCash = bkCash & DataHelpers.PadRight(CStr(DataHelpers.DataConnection.Reader(StringTable.LazyString2224())), 15, " "c)
                ' The sign becomes a suffix rather than a minus. Balances above zero get
                ' LookupString28639, while zero and negative balances get LookupString28640. For
                ' example, -1500 is shown as its absolute value to two decimals followed by the
                ' second suffix.
                bkCash = bkCash & DataHelpers.PadLeft(CStr(FormatNumber(Math.Abs(tCash), 2) & IIf(tCash > 0, StringTable.LookupString28639(), StringTable.LookupString28640())), 15, " "c)
                bkCash = bkCash & DataHelpers.PadLeft(CStr(DataHelpers.DataConnection.Reader(StringTable.GroupColumn())), 5, " "c)
                ' The id is right-aligned in the last ten columns. PrintDailyBook reads those ten
                ' characters back from the selected text with SafeSubstring at 80 and turns them
                ' into MemoInterval with Val.
                bkCash = bkCash & DataHelpers.PadLeft(DataHelpers.DataConnection.Reader(StringTable.IdColumn()).ToString, 10, " "c)
                CashComboBox.Items.Add(bkCash)
            End While
            ' The reader is closed when the loop completes, and also on the Catch path before the
            ' message.
            DataHelpers.CloseReader(DataHelpers.DataConnection.Command, DataHelpers.DataConnection.Reader, Nothing)

        Catch
            ' The reader is closed before the message, so a failed fill does not leave it open for
            ' the next query on DataConnection.
            DataHelpers.CloseReader(DataHelpers.DataConnection.Command, DataHelpers.DataConnection.Reader, Nothing)
            ' The combo keeps the fixed item and any lines added before the failure.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try

    End Sub
    ''' <summary>
    ''' Produces the period report for FromDate to ToDate. With the template option on,
    ''' BuildAutomaticRegister fills OutputBuffer, and 0 is returned. Otherwise, a fixed-width text
    ''' report is streamed through AppendToBuffer, and the return value is the line width taken from
    ''' the column-heading text.
    ''' </summary>
    Public Function ExportDailyBook() As Object
        Dim LineWidth As Integer = 0
        If My.Forms.PrintOptionsForm.TemplateOption.Checked Then
            BuildAutomaticRegister()
        Else
            Dim VchCrDr, HeaderLines
            Dim CrTotal As Object = 0
            Dim DrTotal As Object = 0
            Dim NarrText, CrPrefix
            Dim ShowRemarks As Boolean = RemarksCheckBox.Checked
            ' HeaderLines has slots 0 to 7, and slot 0 stays Nothing, so it is written as an empty
            ' string when the header is repeated. Slot 6, the column headings, is filled first
            ' because its length sets LineWidth for centring and for the rules in slots 5 and 7.
            HeaderLines = New Object(7) {}
            HeaderLines(6) = StringTable.StringAt32571()
            LineWidth = Len(HeaderLines(6))
            ' With a header prefix, the company name is centred in half the width. For a
            ' 133-character heading line that would be CInt(66.5) = 66, because CInt rounds halves
            ' to even. Without a prefix, the name is centred in the full width.
            If ReportHelpers.HeaderPrefix.Trim() <> StringTable.EmptyText() Then
                HeaderLines(1) = ReportHelpers.HeaderPrefix & DataHelpers.CenterText(DataHelpers.FormatHeading(DataHelpers.TrimText(CStr(DataHelpers.SettingsStore(DataHelpers.CurrentCompany)))), CInt(LineWidth / 2)) & ReportHelpers.HeaderSuffix
            Else
                HeaderLines(1) = DataHelpers.CenterText(DataHelpers.FormatHeading(DataHelpers.TrimText(CStr(DataHelpers.SettingsStore(DataHelpers.CurrentCompany)))), LineWidth)
            End If
            HeaderLines(2) = DataHelpers.CenterText(StringTable.GetText29894(), LineWidth)
            ' Header slot 3 combines the next period start with the FromDate and ToDate text
            ' exactly as shown on the form.
            HeaderLines(3) = DataHelpers.CenterText(StringTable.LazyStringAt32326() & DataHelpers.ShowDate(DataHelpers.NextPeriodStart, True) & StringTable.LazyStringAt32327() & FromDate.Text & StringTable.GetCachedString7956() & ToDate.Text, LineWidth)
            HeaderLines(4) = DataHelpers.CenterText(StringTable.GetString1155(), LineWidth)
            HeaderLines(5) = DataHelpers.RepeatText(StringTable.CachedText1480(), LineWidth)
            HeaderLines(7) = DataHelpers.RepeatText(StringTable.CachedText1480(), LineWidth)
            ' The whole header is written once, starting from the current LineCount. Page breaks
            ' inside the loop below write the same slots again.
            ReportHelpers.WriteNestedItems(HeaderLines, ReportHelpers.LineCount)
            ' The date range goes into the SQL as Val of each save-format date, so a date that
            ' does not begin with digits becomes 0. BuildAutomaticRegister builds the same query
            ' text.
            DataHelpers.Db.Command = New OleDbCommand(StringTable.StringAt32572() & CStr(Val(FromDate.SetDateInSaveFormat())) & StringTable.CachedStringAt18900() & CStr(Val(ToDate.SetDateInSaveFormat())) & StringTable.ResourceString14242(), DataHelpers.Db.connectionString)
            ' Try/Finally only makes sure the reader is closed. Any error still propagates to the
            ' caller afterwards.
            Try
            DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader
            ' NarrLines and NarrIdx count narration slices for one entry, and HdrIdx walks the
            ' header slots on a page break.
            Dim NarrLines, NarrIdx, HdrIdx As Integer
            While DataHelpers.Db.Reader.Read
                ' First line of each entry: month/day, a 12-wide reference, the account named by
                ' one key column (35 wide), a marker and the amount. The amount is added to
                ' DrTotal.
                VchCrDr = DateHelper.FormatMonthDay(CStr(DataHelpers.Db.Reader(StringTable.DateColumn())))
                VchCrDr = VchCrDr + Space(1)
                VchCrDr = VchCrDr + DataHelpers.PadRight(CStr(DataHelpers.Db.Reader(StringTable.StringAt32573())), 12, " "c)
                VchCrDr = VchCrDr + Space(1)
                ' Account names are fetched through DataConnection with one lookup per line. The
                ' key is the entry's column value appended to AccountQuery.
                VchCrDr = VchCrDr + DataHelpers.PadRight(CStr(DataHelpers.LookupScalar(DataHelpers.DataConnection.connectionString, StringTable.AccountQuery() & DataHelpers.Db.Reader(StringTable.CachedString648()), True)), 35, " "c)
                VchCrDr = VchCrDr + StringTable.StringAt32574()
                VchCrDr = VchCrDr + Space(1)
                VchCrDr = VchCrDr + ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.AmountColumn()), StringTable.CachedText1523())
                ' CrPrefix is the same text for every entry and starts the account cell of the
                ' second line.
                CrPrefix = StringTable.StringAt32425()
                DrTotal = DrTotal + DataHelpers.Db.Reader(StringTable.AmountColumn())
                ReportHelpers.AppendToBuffer(Me.Handle, CStr(VchCrDr))
                ReportHelpers.LineCount += 1
                ' The second line is indented 15 spaces (5+1+8+1) and shows CrPrefix with the
                ' account from the other key column and the same amount again. That amount is
                ' added to CrTotal, so CrTotal and DrTotal add up the same values.
                VchCrDr = Space(5)
                VchCrDr = VchCrDr + Space(1)
                VchCrDr = VchCrDr + Space(8)
                VchCrDr = VchCrDr + Space(1)
                VchCrDr = VchCrDr + (CrPrefix + DataHelpers.PadRight(CStr(DataHelpers.LookupScalar(DataHelpers.DataConnection.connectionString, StringTable.AccountQuery() & DataHelpers.Db.Reader(StringTable.CachedText1241()), True)), 35, " "c))
                VchCrDr = VchCrDr + Space(18)
                VchCrDr = VchCrDr + ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.AmountColumn()), StringTable.CachedText1523())
                CrTotal = CrTotal + DataHelpers.Db.Reader(StringTable.AmountColumn())
                ReportHelpers.AppendToBuffer(Me.Handle, CStr(VchCrDr))
                ReportHelpers.LineCount += 1
                If ShowRemarks Then
                    ' CInt rounds to the nearest integer rather than down. A 70-character
                    ' narration gives 3 slices, an 18-character one gives 2, and an empty one
                    ' gives 1. Starts 1, 35, 70 ... read from 1, 36, 71 (SafeSubstring skips one past 1).
                    NarrLines = CInt(DataHelpers.Db.Reader(StringTable.NarrationColumn()).ToString().Length / 35 + 1)
                    For NarrIdx = 1 To NarrLines
                        NarrText = DataHelpers.TrimText(ReportHelpers.SafeSubstring(CStr(DataHelpers.Db.Reader(StringTable.NarrationColumn())), CInt(IIf(NarrIdx = 1, 1, (NarrIdx - 1) * 35)), 35))
                        ' Slices that trim to an empty string produce no line.
                        If NarrText <> StringTable.EmptyText() Then
                            VchCrDr = Space(5)
                            VchCrDr = VchCrDr + Space(1)
                            VchCrDr = VchCrDr + (Space(13) & StringTable.DetailOpen())
                            VchCrDr = VchCrDr + (ReportHelpers.DetailPrefix + NarrText + ReportHelpers.DetailSuffix)
                            VchCrDr = VchCrDr + StringTable.DetailClose()
                            ReportHelpers.AppendToBuffer(Me.Handle, CStr(VchCrDr))
                            ReportHelpers.LineCount += 1
                        End If
                    Next
                End If
                ' Every entry ends with a rule, and only then is the page length checked. An entry
                ' is therefore never split across pages, and a page can run past 58 lines by up to
                ' one entry.
                ReportHelpers.AppendToBuffer(Me.Handle, DataHelpers.RepeatText(StringTable.CachedText1480(), LineWidth))
                ReportHelpers.LineCount += 1
                ' Past 58 lines, the code writes a form feed, raises PageCount, resets LineCount
                ' to 1 and writes every header slot again. The loop's upper bound is a property of
                ' HeaderLines read by name through CallByName.
                If ReportHelpers.LineCount > 58 Then
                    ReportHelpers.AppendToBuffer(Me.Handle, CStr(ReportHelpers.FormFeedChar))
                    ReportHelpers.PageCount += 1
                    ReportHelpers.LineCount = 1
                    For HdrIdx = 0 To CallByName(HeaderLines, StringTable.Text30762(), CallType.Get) - 1
                        ReportHelpers.AppendToBuffer(Me.Handle, CStr(HeaderLines(HdrIdx)))
                    Next
                End If
            End While
            Finally
                ' Runs on both normal and failed exits from the read loop.
                DataHelpers.CloseReader(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
            End Try
            ' The totals line starts with 59 spaces that mirror the first entry line's field
            ' widths (5, 1, 12, 1, 35, 4, 1). DrTotal comes before CrTotal, and the bottom rule
            ' from slot 7 closes the report.
            VchCrDr = Space(5)
            VchCrDr = VchCrDr + Space(1)
            VchCrDr = VchCrDr + Space(12)
            VchCrDr = VchCrDr + Space(1)
            VchCrDr = VchCrDr + Space(35)
            VchCrDr = VchCrDr + Space(4)
            VchCrDr = VchCrDr + Space(1)
            VchCrDr = VchCrDr + ReportHelpers.FormatNumberValue(DrTotal, StringTable.CachedText1523())
            VchCrDr = VchCrDr + ReportHelpers.FormatNumberValue(CrTotal, StringTable.CachedText1523())
            ReportHelpers.AppendToBuffer(Me.Handle, CStr(VchCrDr))
            ReportHelpers.AppendToBuffer(Me.Handle, CStr(HeaderLines(7)))
        End If
        Return LineWidth
    End Function
    ''' <summary>
    ''' Template version of the period report, which runs only when the template file exists. It
    ''' loads the file into OutputBuffer, collects one row per entry into a six-column table plus a
    ''' one-row totals table, and lets RenderTableList merge both into the buffer. When the file is
    ''' missing, nothing is built and OutputBuffer keeps its previous content.
    ''' </summary>
    Private Sub BuildAutomaticRegister()
        Dim ReportItems, Rows As ArrayList
        Dim RowData(), TableData() As Object
        Dim ShowRemarks As Boolean
        Dim DrTotal As Double, CrTotal As Double
        If My.Computer.FileSystem.FileExists(DataHelpers.TemplateFolder & StringTable.StringAt32575()) Then
            ReportItems = New ArrayList
            Rows = New ArrayList
            ' RowData has slots 0 to 5: date, reference, two account columns and two amount
            ' columns. TableData is one slot longer, with slot 0 for the row list and slots 1 to 6
            ' for the column captions.
            RowData = New Object(5) {}
            TableData = New Object(RowData.Length) {}
            ShowRemarks = RemarksCheckBox.Checked
            ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(DataHelpers.TemplateFolder & StringTable.StringAt32575())
            ' The report header is added to ReportItems before any rows, so it comes first in the
            ' rendered list.
            My.Forms.ReportSetupForm.AddReportHeader(ReportItems, StringTable.GetText29894(), False, StringTable.EmptyText(), False, False)
            TableData(1) = StringTable.LookupString17194()
            TableData(2) = StringTable.StringAt32576()
            TableData(3) = StringTable.StringAt32577()
            TableData(4) = StringTable.StringAt32578()
            TableData(5) = StringTable.LazyStringAt32209()
            TableData(6) = StringTable.LazyStringAt32210()
            ' Same date-range query as the text report in ExportDailyBook.
            DataHelpers.Db.Command = New OleDbCommand(StringTable.StringAt32572() & CStr(Val(FromDate.SetDateInSaveFormat())) & StringTable.CachedStringAt18900() & CStr(Val(ToDate.SetDateInSaveFormat())) & StringTable.ResourceString14242(), DataHelpers.Db.connectionString)
            DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader
            Dim EntryIdx As Integer
            Dim DetailCmd As OleDbCommand
            Dim DetailRd As OleDbDataReader
            Dim RestText As String
            While DataHelpers.Db.Reader.Read
                ' A flag column equal to 1 marks an entry with detail lines, which are read
                ' through a second command keyed by the entry's id. Any other value is a plain
                ' two-account entry handled in the Else branch.
                If CDbl(DataHelpers.Db.Reader(StringTable.ResourceString14240()).ToString()) = 1 Then
                    ' ReDim without Preserve gives a fresh six-slot array for each entry. Rows
                    ' holds references, so filling the old array again would overwrite rows that
                    ' were already added.
                    ReDim RowData(RowData.Length - 1)
                    EntryIdx = 0
                    DetailCmd = New OleDbCommand(StringTable.ResourceString14241() & DataHelpers.Db.Reader(StringTable.IdColumn()) & StringTable.ResourceString14242(), DataHelpers.Db.connectionString)
                    DetailRd = DetailCmd.ExecuteReader
                    While DetailRd.Read
                        ' The side is chosen by a flag on the outer entry row, not on the detail
                        ' row, so all detail lines of one entry land on the same side. With flag
                        ' 1, the entry's own account and narration fill column 2 and its amount
                        ' fills column 4, while the detail accounts and amounts stack in columns 3
                        ' and 5. Otherwise the roles swap.
                        If CDbl(DataHelpers.Db.Reader(StringTable.CachedString14998()).ToString()) = 1 Then
                            ' Only the first detail line fills the entry-level columns. Later
                            ' detail lines only add to the stacked columns.
                            If EntryIdx = 0 Then
                                RowData(0) = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(CStr(DataHelpers.Db.Reader(StringTable.DateColumn())))
                                RowData(1) = DataHelpers.PadRight(CStr(DataHelpers.Db.Reader(StringTable.StringAt32573())), 12, " "c)
                                RowData(2) = DataHelpers.PadRight(CStr(DataHelpers.LookupScalar(DataHelpers.DataConnection.connectionString, StringTable.AccountQuery() & DataHelpers.Db.Reader(StringTable.CachedString648()), True)), 35, " "c)
                                RowData(3) = StringTable.EmptyText()
                                ' Narration is added only when the remarks box is checked and the
                                ' text is not blank. Its CachedText1528 occurrences are replaced
                                ' by LineBreakTag before it is attached to the account cell.
                                If ShowRemarks And DataHelpers.Db.Reader(StringTable.NarrationColumn()).ToString().Trim() <> StringTable.EmptyText() Then RowData(2) = RowData(2) & StringTable.CachedStringAt18880() & (DataHelpers.Db.Reader(StringTable.NarrationColumn()).ToString().Replace(StringTable.CachedText1528(), StringTable.LineBreakTag()).Trim() & StringTable.StringAt32579())
                                RowData(4) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.AmountColumn()), StringTable.CachedText1523())
                                RowData(5) = StringTable.EmptyText()
                                ' Counts the LineBreakTag occurrences in the lower-cased account
                                ' cell and adds one ItemSeparator to the amount column for each.
                                ' This keeps the amount stack in step with the extra lines in the
                                ' account cell.
                                RestText = CStr(RowData(2))
                                While RestText.ToLower().IndexOf(StringTable.LineBreakTag()) > -1
                                    ' Mid is 1-based while IndexOf is 0-based, so each pass
                                    ' resumes four characters past the start of the match.
                                    RestText = Mid(RestText, RestText.ToLower().IndexOf(StringTable.LineBreakTag()) + 5)
                                    RowData(4) += StringTable.ItemSeparator()
                                End While
                            End If
                            ' IIf puts an ItemSeparator before every detail line except the first,
                            ' giving name, separator, name. Both IIf arms are evaluated, which
                            ' does no harm here because both are plain strings.
                            RowData(3) += IIf(EntryIdx > 0, StringTable.ItemSeparator(), StringTable.EmptyText()) + DataHelpers.PadRight(CStr(DataHelpers.LookupScalar(DataHelpers.DataConnection.connectionString, StringTable.AccountQuery() & DetailRd(StringTable.CachedText1241()), True)), 35, " "c)
                            RowData(5) += IIf(EntryIdx > 0, StringTable.ItemSeparator(), StringTable.EmptyText()) + ReportHelpers.FormatNumberValue(DetailRd(StringTable.AmountColumn()), StringTable.CachedText1523())
                        Else
                            If EntryIdx = 0 Then
                                RowData(0) = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(CStr(DataHelpers.Db.Reader(StringTable.DateColumn())))
                                RowData(1) = DataHelpers.PadRight(CStr(DataHelpers.Db.Reader(StringTable.StringAt32573())), 12, " "c)
                                RowData(2) = StringTable.EmptyText()
                                RowData(3) = DataHelpers.PadRight(CStr(DataHelpers.LookupScalar(DataHelpers.DataConnection.connectionString, StringTable.AccountQuery() & DataHelpers.Db.Reader(StringTable.CachedText1241()), True)), 35, " "c)
                                If ShowRemarks And DataHelpers.Db.Reader(StringTable.NarrationColumn()).ToString().Trim() <> StringTable.EmptyText() Then RowData(3) = RowData(3) & StringTable.StringAt32580() & DataHelpers.Db.Reader(StringTable.NarrationColumn()).ToString().Replace(StringTable.CachedText1528(), StringTable.LineBreakTag()).Trim() & StringTable.LazyStringAt32312()
                                RowData(4) = StringTable.EmptyText()
                                RowData(5) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.AmountColumn()), StringTable.CachedText1523())
                            End If
                            RowData(2) += IIf(EntryIdx > 0, StringTable.ItemSeparator(), StringTable.EmptyText()) + DataHelpers.PadRight(CStr(DataHelpers.LookupScalar(DataHelpers.DataConnection.connectionString, StringTable.AccountQuery() & DetailRd(StringTable.CachedString648()), True)), 35, " "c)
                            RowData(4) += IIf(EntryIdx > 0, StringTable.ItemSeparator(), StringTable.EmptyText()) + ReportHelpers.FormatNumberValue(DetailRd(StringTable.AmountColumn()), StringTable.CachedText1523())
                        End If
                        EntryIdx += 1
                    End While
                    ' The detail reader is closed before the entry's row is stored and the next
                    ' entry is read.
                    DataHelpers.CloseReader(DetailCmd, DetailRd, Nothing)
                    Rows.Add(RowData)
                Else
                    ' Plain entry: both account names come from the entry row, and the same amount
                    ' fills both amount columns. Here the narration is attached to column 3.
                    ReDim RowData(RowData.Length - 1)
                    RowData(0) = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(CStr(DataHelpers.Db.Reader(StringTable.DateColumn())))
                    RowData(1) = DataHelpers.PadRight(CStr(DataHelpers.Db.Reader(StringTable.StringAt32573())), 12, " "c)
                    RowData(2) = DataHelpers.PadRight(CStr(DataHelpers.LookupScalar(DataHelpers.DataConnection.connectionString, StringTable.AccountQuery() & DataHelpers.Db.Reader(StringTable.CachedString648()), True)), 35, " "c)
                    RowData(3) = DataHelpers.PadRight(CStr(DataHelpers.LookupScalar(DataHelpers.DataConnection.connectionString, StringTable.AccountQuery() & DataHelpers.Db.Reader(StringTable.CachedText1241()), True)), 35, " "c)
                    If ShowRemarks And DataHelpers.Db.Reader(StringTable.NarrationColumn()).ToString().Trim() <> StringTable.EmptyText() Then RowData(3) = RowData(3) & StringTable.StringAt32580() & DataHelpers.Db.Reader(StringTable.NarrationColumn()).ToString().Replace(StringTable.CachedText1528(), StringTable.LineBreakTag()).Trim() & StringTable.LazyStringAt32312()
                    RowData(4) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.AmountColumn()), StringTable.CachedText1523())
                    RowData(5) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.AmountColumn()), StringTable.CachedText1523())
                    Rows.Add(RowData)
                End If
                ' Both totals add every entry's amount, whichever branch it took.
                CrTotal += DataHelpers.Db.Reader(StringTable.AmountColumn())
                DrTotal += DataHelpers.Db.Reader(StringTable.AmountColumn())
            End While
            DataHelpers.CloseReader(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
            ' The rows go into TableData slot 0, and the table is registered under StringAt32581.
            ' A second table holds one totals row, with CrTotal before DrTotal, and has its own
            ' two captions.
            TableData(0) = Rows
            ReportItems.Add(New Object() {StringTable.StringAt32581(), TableData})
            Rows = New ArrayList
            Rows.Add(New Object() {ReportHelpers.FormatNumberValue(CrTotal, StringTable.CachedText1523()), ReportHelpers.FormatNumberValue(DrTotal, StringTable.CachedText1523())})
            ReportItems.Add(New Object() {StringTable.CachedText1524(), New Object() {Rows, StringTable.LazyStringAt32314(), StringTable.LazyStringAt32315()}})
            ' RenderTableList receives the template text already in OutputBuffer and returns the
            ' filled result, which replaces it.
            ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(ReportItems, ReportHelpers.OutputBuffer)
        End If
    End Sub
    ''' <summary>
    ''' Prints the day book one day at a time from JournalFromDate to JournalToDate. Each day's
    ''' entries come from DayBookDataForm.LoadDayEntries, optionally passed through
    ''' MergeClubAccounts. They are rendered into template text through BuildRegisterPage or written
    ''' as text through WriteBookRows, and an optional balance section follows. Returns True once
    ''' the day loop ends.
    ''' </summary>
    Public Function PrintDailyBook() As Object
        Dim tmpTran
        ' AltDateCheckBox goes to LoadDayEntries. ShowDetail, which stays False here, is what
        ' reaches the AutoCrDr parameter of WriteBookRows and BuildRegisterPage, so their
        ' narration branches do not run for this report.
        Dim AutoCrDr As Boolean = AltDateCheckBox.Checked
        Dim ClubAcc As Boolean = ClubAccountCheckBox.Checked
        Dim ShowDetail As Boolean = False
        tmpTran = New Object(2) {}
        tmpTran(1) = JournalFromDate.SetDateInSaveFormat()
        tmpTran(2) = JournalToDate.SetDateInSaveFormat()
        ' MemoInterval is the account id taken from the selected CashComboBox line (the last ten
        ' of its 90 characters, see LoadReportLines). If that slice has no leading number, Val
        ' gives 0.
        Dim MemoInterval As Integer = CInt(Val(ReportHelpers.SafeSubstring(CashComboBox.Text, 80, 10).Trim()))
        ' LineCord is 1 for HalfBookRadio, 2 for FullBookRadio and 3 otherwise. It selects the
        ' layout and paging rules in WriteBookRows and BuildRegisterPage.
        Dim LineCord As Integer = CInt(IIf(HalfBookRadio.Checked, 1, IIf(FullBookRadio.Checked, 2, 3)))
        ReportHelpers.LineCount = 0
        ' cmpday, the date difference plus one, becomes the progress maximum. StepProgress is
        ' called once for each rendered day.
        Dim cmpday As Integer = mySWTOOL.melraRel.ToolModule.GetDateDifference(CStr(tmpTran(1)), CStr(tmpTran(2)), False) + 1
        My.Forms.ProgressForm.Progress.Maximum = cmpday
        My.Forms.ProgressForm.StartProgress(StringTable.EmptyText())
        ' dcnt starts at 1 and is passed ByRef as LNCrDrChr, carrying the half-page position from
        ' one day to the next.
        Dim dcnt As Integer = 1
        Dim dbCrAmt As Double, crDrAmt As Double
        Dim tmpDt As Object = tmpTran(1)
        ' The first day is loaded before the loop, and each pass renders before it tests whether
        ' the next date is still in range. At least one day is therefore rendered even when the
        ' end date precedes the start date.
        Dim tmpCash As Object = My.Forms.DayBookDataForm.LoadDayEntries(CStr(tmpDt), MemoInterval, dbCrAmt, crDrAmt, True, AutoCrDr)
        If ClubAcc Then tmpCash = My.Forms.DayBookDataForm.MergeClubAccounts(tmpCash)

        ' Also passed ByRef from day to day. In standard layout it records that the full heading
        ' or the first-day template block has already been produced.
        Dim frmtBlock As Boolean = False
        ' tDate starts at JournalFromDate and moves forward one day per pass. Its save-format text
        ' is compared with the end date as numbers through Val, so the loop relies on that format
        ' ordering the same way the dates do.
        Dim tDate As New mySWTOOL.melraRel.Mydate1.MyDate

        tDate.Text = JournalFromDate.Text

        Dim VchNrrt As String
        Dim tmpCTran As Object
        Dim LineNext As String
        If My.Forms.PrintOptionsForm.TemplateOption.Checked Then
            VchNrrt = My.Computer.FileSystem.ReadAllText(DataHelpers.TemplateFolder & StringTable.StringAt32582())
            tmpCTran = Nothing
            LineNext = StringTable.EmptyText()

            ' The company name and the year range (RunCounter, a separator, RunCounter+1) are
            ' substituted in the whole template before it is split.
            VchNrrt = VchNrrt.Replace(StringTable.CachedText1514(), CStr(DataHelpers.SettingsStore(DataHelpers.CurrentCompany)))
            VchNrrt = VchNrrt.Replace(StringTable.GetCachedString8129(), CStr(DataHelpers.RunCounter) & StringTable.CachedText1480() & CStr(DataHelpers.RunCounter + 1))
            ' After SplitTemplate, slot 1 is the per-day part given to BuildRegisterPage, and
            ' slots 2 and 3 wrap all the collected days in the final output.
            tmpCTran = DataHelpers.SplitTemplate(StringTable.TemplateStartTag(), StringTable.TemplateEndTag(), VchNrrt)
            Do
                LineNext = LineNext + BuildRegisterPage(tmpCTran(1), tmpDt, tmpCash, dbCrAmt, crDrAmt, ShowDetail, LineCord, dcnt, frmtBlock)
                ' In standard layout, after the first day, the block between StringAt32583 and
                ' StringAt32584 is cut from the per-day part, and only SplitTemplate slots 2 and 3
                ' are kept. That block therefore appears only with the first day.
                If Not frmtBlock And LineCord = 3 Then
                    Dim TmpChrData() As Object = DataHelpers.SplitTemplate(StringTable.StringAt32583(), StringTable.StringAt32584(), CStr(tmpCTran(1)))
                    tmpCTran(1) = TmpChrData(2) & TmpChrData(3)
                    frmtBlock = True
                End If
                ' The value LoadDayEntries left in crDrAmt becomes dbCrAmt for the next day's
                ' load.
                dbCrAmt = crDrAmt
                tDate.AddDaysInDate(1, StringTable.EmptyText())
                tmpDt = tDate.SetDateInSaveFormat
                My.Forms.ProgressForm.StepProgress()
                If Val(tmpTran(2)) >= Val(tmpDt) Then
                    tmpCash = My.Forms.DayBookDataForm.LoadDayEntries(CStr(tmpDt), MemoInterval, dbCrAmt, crDrAmt, True, AutoCrDr)
                    If ClubAcc Then tmpCash = My.Forms.DayBookDataForm.MergeClubAccounts(tmpCash)
                Else
                    Exit Do
                End If
            Loop

            ' A failure while building the balance section is reported, and no part of the
            ' section is appended below.
            If MsgBox(StringTable.StringAt32585(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim JvCrDrOpe As String = StringTable.EmptyText()
                Try
                    Dim tTot As Double = 0
                    ' Each cash/bank account adds one row: a name element and a balance element.
                    ' The balance is the absolute value with LookupString28621 when above zero and
                    ' LookupString28622 for zero or below.
                    JvCrDrOpe = JvCrDrOpe & ReportHelpers.BuildColoredBlock(StringTable.StringAt32586(), 400, -1, 1, StringTable.GetString22568()) & StringTable.CachedText1528()
                    DataHelpers.DataConnection.Command = New OleDbCommand(StringTable.StringAt32587() & BalanceTools.CashBankAccountCode & StringTable.CachedText1495(), DataHelpers.DataConnection.connectionString)
                    DataHelpers.DataConnection.Reader = DataHelpers.DataConnection.Command.ExecuteReader
                    Do While DataHelpers.DataConnection.Reader.Read
                        ' The balance is looked up through Db and keyed by the account's code
                        ' column from the DataConnection row.
                        tTot = CDbl(DataHelpers.LookupScalar(DataHelpers.Db.connectionString, StringTable.StringAt7319() & DataHelpers.DataConnection.Reader(StringTable.CodeColumn()), True))
                        JvCrDrOpe &= StringTable.GetString5837()
                        JvCrDrOpe = JvCrDrOpe + (ReportHelpers.BuildFormattedElement(70, 0, 0, StringTable.StyleCode(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), False, False, False, 0, 0) + DataHelpers.DataConnection.Reader(StringTable.AccountNameColumn()).ToString + ReportHelpers.BuildRowEnd(True, True, False, False, True))
                        JvCrDrOpe = JvCrDrOpe + (ReportHelpers.BuildFormattedElement(30, 0, 0, StringTable.CachedText1438(), 2, StringTable.LookupString16869(), StringTable.EmptyText(), False, False, False, 0, 0) + ReportHelpers.FormatNumberValue(Math.Abs(tTot), StringTable.CachedText1523()) + IIf(tTot > 0, StringTable.LookupString28621(), StringTable.LookupString28622()) + ReportHelpers.BuildRowEnd(True, True, False, False, True))
                        JvCrDrOpe &= StringTable.StringAt32588()
                    Loop
                    DataHelpers.CloseReader(DataHelpers.DataConnection.Command, DataHelpers.DataConnection.Reader, Nothing)
                    JvCrDrOpe &= StringTable.StringAt32589()
                Catch
                    DataHelpers.CloseReader(DataHelpers.DataConnection.Command, DataHelpers.DataConnection.Reader, Nothing)
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                    JvCrDrOpe = StringTable.EmptyText()
                End Try

                LineNext &= JvCrDrOpe
            End If

            ' The final output is the template's leading part, then every day block and any
            ' balance section, then the trailing part.
            VchNrrt = CStr(tmpCTran(2) & LineNext & tmpCTran(3))
            ReportHelpers.OutputBuffer = VchNrrt
        Else
            ' Text branch: the same day loop, but each day is written straight through
            ' WriteBookRows with this form's handle. The balance lines, when requested, come after
            ' all days.
            Do

                WriteBookRows(Me.Handle, tmpDt, tmpCash, dbCrAmt, crDrAmt, ShowDetail, LineCord, dcnt, frmtBlock)

                dbCrAmt = crDrAmt

                tDate.AddDaysInDate(1, StringTable.EmptyText())
                tmpDt = tDate.SetDateInSaveFormat

                My.Forms.ProgressForm.StepProgress()
                If Val(tmpTran(2)) >= Val(tmpDt) Then
                    tmpCash = My.Forms.DayBookDataForm.LoadDayEntries(CStr(tmpDt), MemoInterval, dbCrAmt, crDrAmt, True, AutoCrDr)
                    If ClubAcc Then tmpCash = My.Forms.DayBookDataForm.MergeClubAccounts(tmpCash)
                Else
                    Exit Do
                End If
            Loop

            If MsgBox(StringTable.StringAt32585(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then ComputeCashBalance(Me.Handle)
        End If

        ' The progress window is closed only on this normal return.
        My.Forms.ProgressForm.Close()
        Return True
    End Function
    ''' <summary>
    ''' Writes one text line per cash/bank account: the name padded to 35, five spaces, and the
    ''' absolute balance with a suffix chosen by sign (above zero versus zero or below). These lines
    ''' are not counted in ReportHelpers.LineCount. Returns True.
    ''' </summary>
    Public Function ComputeCashBalance(ByVal WinHnd As Object) As Object
        Dim tTot As Double = 0
        Dim JvCrDrOpe As String = StringTable.EmptyText()
        DataHelpers.DataConnection.Command = New OleDbCommand(StringTable.StringAt32587() & BalanceTools.CashBankAccountCode & StringTable.CachedText1495(), DataHelpers.DataConnection.connectionString)
        DataHelpers.DataConnection.Reader = DataHelpers.DataConnection.Command.ExecuteReader
        Do While DataHelpers.DataConnection.Reader.Read
            tTot = CDbl(DataHelpers.LookupScalar(DataHelpers.Db.connectionString, StringTable.StringAt7319() & DataHelpers.DataConnection.Reader(StringTable.CodeColumn()), True))
            JvCrDrOpe = DataHelpers.PadRight(CStr(DataHelpers.DataConnection.Reader(StringTable.AccountNameColumn())), 35, " "c) & Space(5)
            JvCrDrOpe = JvCrDrOpe + (ReportHelpers.FormatNumberValue(Math.Abs(tTot), StringTable.CachedText1523()) + IIf(tTot > 0, StringTable.LookupString28621(), StringTable.LookupString28622()))
            ReportHelpers.AppendToBuffer(WinHnd, JvCrDrOpe)
        Loop
        DataHelpers.CloseReader(DataHelpers.DataConnection.Command, DataHelpers.DataConnection.Reader, Nothing)
        Return True
    End Function
    ''' <summary>
    ''' Writes one day as two-sided fixed-width text 133 columns wide, with tmpCash(1) entries on
    ''' the left, tmpCash(2) on the right, and tmpCash(3) and tmpCash(4) as the side totals. Each
    ''' entry array supplies the account key (1), a flag (2), the amount (3), a 12-wide field (4),
    ''' the narration (5) and a code (7) mapped by MapChoiceToText. LNCrDrChr and frmtBlock are
    ''' ByRef, so the half-page and heading state carry over to the next day's call. Returns True.
    ''' </summary>
    Public Function WriteBookRows(ByVal WinHnd As Object, ByVal tmpTran1 As Object, ByVal tmpCash As Object, ByVal dbCrAmt As Object, ByVal crDrAmt As Object, ByVal AutoCrDr As Object, ByVal LineCord As Object, ByRef LNCrDrChr As Object, ByRef frmtBlock As Object) As Object
        Dim RowCount, RowIdx
        Dim TotLine As Object = StringTable.EmptyText()
        Dim VchCrDr As Object = StringTable.EmptyText()
        Dim AccLine As Object = StringTable.EmptyText()
        Dim AccName As String
        Dim AccText As String

        If LineCord = 3 Then
            ' RowCount combines the two side counts through a Math function named by
            ' LookupString28637, called late-bound. Inside the loop, each side is still checked
            ' against its own count.
            RowCount = NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.LookupString28637(), New Object() {CallByName(tmpCash(1), StringTable.GetString823(), CallType.Get), CallByName(tmpCash(2), StringTable.GetString823(), CallType.Get)}, Nothing, Nothing, Nothing)
            ' In standard layout, a day with no rows writes nothing at all, not even a header.
            If RowCount >= 1 Then
                ' LineCount matches what WriteBookHeader writes in standard layout. The first
                ' header is four lines (heading, blank, date line, rule), and once frmtBlock is
                ' True it is two (date line, rule).
                WriteBookHeader(tmpTran1, WinHnd, LineCord, frmtBlock)
                If Not frmtBlock Then
                    ReportHelpers.LineCount = 4
                    frmtBlock = True
                Else
                    ReportHelpers.LineCount += 2
                End If
                AccName = StringTable.EmptyText()
                For RowIdx = 0 To RowCount - 1
                    If CallByName(tmpCash(1), StringTable.GetString823(), CallType.Get) - 1 >= RowIdx Then
                        AccName = CStr(DataHelpers.LookupScalar(DataHelpers.DataConnection.connectionString, StringTable.AccountQuery() & tmpCash(1)(RowIdx)(1), True))
                        ' Flags -1 and -2 prefix the trimmed account name with StringAt32590 or
                        ' StringAt32591 before padding to 35. Any other flag prints the looked-up
                        ' name as is.
                        If tmpCash(1)(RowIdx)(2) = -1 Then
                            VchCrDr = DataHelpers.PadRight(StringTable.StringAt32590() & DataHelpers.TrimText(AccName), 35, " "c)
                        ElseIf tmpCash(1)(RowIdx)(2) = -2 Then
                            VchCrDr = DataHelpers.PadRight(StringTable.StringAt32591() & DataHelpers.TrimText(AccName), 35, " "c)
                        Else
                            VchCrDr = DataHelpers.PadRight(AccName, 35, " "c)
                        End If
                        VchCrDr = VchCrDr + Space(2)
                        VchCrDr = VchCrDr + DataHelpers.PadRight(CStr(tmpCash(1)(RowIdx)(4)), 12, " "c)
                        VchCrDr = VchCrDr + Space(1)
                        VchCrDr = VchCrDr + DataHelpers.PadRight(CStr(BalanceTools.MapChoiceToText(tmpCash(1)(RowIdx)(7))), 2, " "c)
                        VchCrDr = VchCrDr + ReportHelpers.FormatNumberValue(tmpCash(1)(RowIdx)(3), StringTable.CachedText1523())
                        ' With AutoCrDr, a second line holds up to 35 characters of narration
                        ' between DetailOpen and DetailClose, padded to 37. An empty narration
                        ' gives 37 spaces. Then 28 more spaces (12+3+13) follow, 65 in all,
                        ' matching a blank half.
                        If AutoCrDr Then
                            If DataHelpers.TrimText(CStr(tmpCash(1)(RowIdx)(5))) <> StringTable.EmptyText() Then
                                AccLine = DataHelpers.PadRight(StringTable.DetailOpen() & DataHelpers.TrimText(ReportHelpers.SafeSubstring(CStr(tmpCash(1)(RowIdx)(5)), 1, 35)) & StringTable.DetailClose(), 37, " "c)
                            Else
                                AccLine = Space(37)
                            End If
                            AccLine = AccLine + Space(12)
                            AccLine = AccLine + Space(3)
                            AccLine = AccLine + Space(13)
                        End If
                    Else
                        ' When the left side has no entry at this index, both lines start with 65
                        ' spaces so the right side stays in its columns.
                        VchCrDr = Space(65)
                        AccLine = Space(65)
                    End If
                    VchCrDr = VchCrDr + StringTable.CachedString29246()
                    ' The narration line gets the same middle separator, so its right half lines
                    ' up with the entry line.
                    If AutoCrDr Then AccLine = AccLine + StringTable.CachedString29246()
                    If CallByName(tmpCash(2), StringTable.GetString823(), CallType.Get) - 1 >= RowIdx Then
                        AccName = CStr(DataHelpers.LookupScalar(DataHelpers.DataConnection.connectionString, StringTable.AccountQuery() & tmpCash(2)(RowIdx)(1), True))
                        If tmpCash(2)(RowIdx)(2) = -1 Then
                            VchCrDr = VchCrDr + DataHelpers.PadRight(StringTable.StringAt32590() & DataHelpers.TrimText(AccName), 35, " "c)
                        ElseIf tmpCash(2)(RowIdx)(2) = -2 Then
                            VchCrDr = VchCrDr + DataHelpers.PadRight(StringTable.StringAt32591() & DataHelpers.TrimText(AccName), 35, " "c)
                        Else
                            VchCrDr = VchCrDr + DataHelpers.PadRight(AccName, 35, " "c)
                        End If
                        VchCrDr = VchCrDr + Space(2)
                        VchCrDr = VchCrDr + DataHelpers.PadRight(CStr(tmpCash(2)(RowIdx)(4)), 12, " "c)
                        VchCrDr = VchCrDr + Space(1)
                        VchCrDr = VchCrDr + DataHelpers.PadRight(CStr(BalanceTools.MapChoiceToText(tmpCash(2)(RowIdx)(7))), 2, " "c)
                        VchCrDr = VchCrDr + ReportHelpers.FormatNumberValue(tmpCash(2)(RowIdx)(3), StringTable.CachedText1523())
                        If AutoCrDr Then
                            If DataHelpers.TrimText(CStr(tmpCash(2)(RowIdx)(5))) <> StringTable.EmptyText() Then
                                AccLine = AccLine + DataHelpers.PadRight(StringTable.DetailOpen() & DataHelpers.TrimText(ReportHelpers.SafeSubstring(CStr(tmpCash(2)(RowIdx)(5)), 1, 35)) & StringTable.DetailClose(), 37, " "c)
                            Else
                                AccLine = AccLine + Space(37)
                            End If
                            AccLine = AccLine + Space(12)
                            AccLine = AccLine + Space(3)
                            AccLine = AccLine + Space(13)
                        End If
                    End If
                    ReportHelpers.AppendToBuffer(WinHnd, CStr(VchCrDr))
                    ReportHelpers.LineCount += 1
                    ' Standard layout writes a blank two-sided line after every entry line, so
                    ' each row takes at least two lines.
                    VchCrDr = Space(65) & StringTable.CachedString29246() & Space(65)
                    ReportHelpers.AppendToBuffer(WinHnd, CStr(VchCrDr))
                    ReportHelpers.LineCount += 1
                    ' The narration line is written only when its trimmed text is longer than one
                    ' character.
                    If Len(DataHelpers.TrimText(CStr(AccLine))) > 1 Then
                        ReportHelpers.AppendToBuffer(WinHnd, CStr(AccLine))
                        ReportHelpers.LineCount += 1
                    End If
                    ' Past 58 lines, the code writes a closing rule and a form feed, then a full
                    ' heading forced by setting frmtBlock to False around the WriteBookHeader
                    ' call. LineCount 4 matches those four header lines.
                    If ReportHelpers.LineCount > 58 Then
                        ReportHelpers.AppendToBuffer(WinHnd, DataHelpers.RepeatText(StringTable.CachedText1480(), 133))
                        ReportHelpers.AppendToBuffer(WinHnd, CStr(ReportHelpers.FormFeedChar))
                        frmtBlock = False
                        WriteBookHeader(tmpTran1, WinHnd, LineCord, frmtBlock)
                        frmtBlock = True
                        ReportHelpers.LineCount = 4
                    End If
                Next
                ' Day footer: rule, totals line, rule and a blank line, counted as four lines. The
                ' totals line puts tmpCash(3) after 52 spaces (35+2+12+3) and tmpCash(4) after a
                ' further 55.
                ReportHelpers.AppendToBuffer(WinHnd, DataHelpers.RepeatText(StringTable.CachedText1480(), 133))
                ReportHelpers.LineCount += 1
                TotLine = Space(35)
                TotLine = TotLine + Space(2)
                TotLine = TotLine + Space(12)
                TotLine = TotLine + Space(3)
                TotLine = TotLine + ReportHelpers.FormatNumberValue(tmpCash(3), StringTable.CachedText1523())
                TotLine = TotLine + Space(3)
                TotLine = TotLine + Space(35)
                TotLine = TotLine + Space(2)
                TotLine = TotLine + Space(12)
                TotLine = TotLine + Space(3)
                TotLine = TotLine + ReportHelpers.FormatNumberValue(tmpCash(4), StringTable.CachedText1523())
                ReportHelpers.AppendToBuffer(WinHnd, CStr(TotLine))
                ReportHelpers.LineCount += 1
                ReportHelpers.AppendToBuffer(WinHnd, DataHelpers.RepeatText(StringTable.CachedText1480(), 133))
                ReportHelpers.LineCount += 1
                ReportHelpers.AppendToBuffer(WinHnd, StringTable.GetString1155())
                ReportHelpers.LineCount += 1
            End If
        Else
            ' Half and full layouts write the full header for every day and set LineCount to 5.
            ' Entry lines follow one another with no blank line between them.
            WriteBookHeader(tmpTran1, WinHnd, LineCord, False)
            ReportHelpers.LineCount = 5
            RowCount = NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.LookupString28637(), New Object() {CallByName(tmpCash(1), StringTable.GetString823(), CallType.Get), CallByName(tmpCash(2), StringTable.GetString823(), CallType.Get)}, Nothing, Nothing, Nothing)
            AccText = StringTable.EmptyText()
            For RowIdx = 0 To RowCount - 1
                If CallByName(tmpCash(1), StringTable.GetString823(), CallType.Get) - 1 >= RowIdx Then
                    AccText = DataHelpers.PadRight(CStr(DataHelpers.LookupScalar(DataHelpers.DataConnection.connectionString, StringTable.AccountQuery() & tmpCash(1)(RowIdx)(1), True)), 35, " "c)
                    VchCrDr = AccText
                    VchCrDr = VchCrDr + Space(2)
                    VchCrDr = VchCrDr + DataHelpers.PadRight(CStr(tmpCash(1)(RowIdx)(4)), 12, " "c)
                    VchCrDr = VchCrDr + Space(1)
                    VchCrDr = VchCrDr + DataHelpers.PadRight(CStr(BalanceTools.MapChoiceToText(tmpCash(1)(RowIdx)(7))), 2, " "c)
                    VchCrDr = VchCrDr + ReportHelpers.FormatNumberValue(tmpCash(1)(RowIdx)(3), StringTable.CachedText1523())
                    If AutoCrDr Then
                        If DataHelpers.TrimText(CStr(tmpCash(1)(RowIdx)(5))) <> StringTable.EmptyText() Then
                            AccLine = DataHelpers.PadRight(StringTable.DetailOpen() & DataHelpers.TrimText(ReportHelpers.SafeSubstring(CStr(tmpCash(1)(RowIdx)(5)), 1, 35)) & StringTable.DetailClose(), 37, " "c)
                        Else
                            AccLine = Space(37)
                        End If
                        AccLine = AccLine + Space(12)
                        AccLine = AccLine + Space(3)
                        AccLine = AccLine + Space(13)
                    End If
                Else
                    VchCrDr = Space(65)
                    AccLine = Space(65)
                End If
                VchCrDr = VchCrDr + StringTable.CachedString29246()
                If AutoCrDr Then AccLine = AccLine + StringTable.CachedString29246()
                If CallByName(tmpCash(2), StringTable.GetString823(), CallType.Get) - 1 >= RowIdx Then
                    AccText = DataHelpers.PadRight(CStr(DataHelpers.LookupScalar(DataHelpers.DataConnection.connectionString, StringTable.AccountQuery() & tmpCash(2)(RowIdx)(1), True)), 35, " "c)
                    VchCrDr = VchCrDr + AccText
                    VchCrDr = VchCrDr + Space(2)
                    VchCrDr = VchCrDr + DataHelpers.PadRight(CStr(tmpCash(2)(RowIdx)(4)), 12, " "c)
                    VchCrDr = VchCrDr + Space(1)
                    VchCrDr = VchCrDr + DataHelpers.PadRight(CStr(BalanceTools.MapChoiceToText(tmpCash(2)(RowIdx)(7))), 2, " "c)
                    VchCrDr = VchCrDr + ReportHelpers.FormatNumberValue(tmpCash(2)(RowIdx)(3), StringTable.CachedText1523())
                    If AutoCrDr Then
                        If DataHelpers.TrimText(CStr(tmpCash(2)(RowIdx)(5))) <> StringTable.EmptyText() Then
                            AccLine = AccLine + DataHelpers.PadRight(StringTable.DetailOpen() & DataHelpers.TrimText(ReportHelpers.SafeSubstring(CStr(tmpCash(2)(RowIdx)(5)), 1, 35)) & StringTable.DetailClose(), 37, " "c)
                        Else
                            AccLine = AccLine + Space(37)
                        End If
                        AccLine = AccLine + Space(12)
                        AccLine = AccLine + Space(3)
                        AccLine = AccLine + Space(13)
                    End If
                End If
                ReportHelpers.AppendToBuffer(WinHnd, CStr(VchCrDr))
                ReportHelpers.LineCount += 1
                If Len(DataHelpers.TrimText(CStr(AccLine))) > 1 Then
                    ReportHelpers.AppendToBuffer(WinHnd, CStr(AccLine))
                    ReportHelpers.LineCount += 1
                End If
                ' Full layout breaks after 60 lines. It writes a rule, StringAt32449 and a form
                ' feed, then StringAt32449 and a rule at the top of the new page, which leaves
                ' LineCount at 3.
                If LineCord = 2 Then
                    If ReportHelpers.LineCount > 60 Then
                        ReportHelpers.AppendToBuffer(WinHnd, DataHelpers.RepeatText(StringTable.CachedText1480(), 133))
                        ReportHelpers.AppendToBuffer(WinHnd, StringTable.StringAt32449())
                        ReportHelpers.AppendToBuffer(WinHnd, CStr(ReportHelpers.FormFeedChar))
                        ReportHelpers.LineCount = 1
                        ReportHelpers.AppendToBuffer(WinHnd, StringTable.StringAt32449())
                        ReportHelpers.LineCount += 1
                        ReportHelpers.AppendToBuffer(WinHnd, DataHelpers.RepeatText(StringTable.CachedText1480(), 133))
                        ReportHelpers.LineCount += 1
                    End If
                Else
                    ' Half layout treats 28 lines as half a page. With LNCrDrChr at 1, the first
                    ' row past 28 only sets it to 2 and continues on the lower half. The next row,
                    ' still past 28 because LineCount was not reset, writes the same break as full
                    ' layout and sets LNCrDrChr back to 1.
                    If ReportHelpers.LineCount > 28 Then
                        If LNCrDrChr = 1 Then
                            LNCrDrChr = 2
                        Else
                            ReportHelpers.AppendToBuffer(WinHnd, DataHelpers.RepeatText(StringTable.CachedText1480(), 133))
                            ReportHelpers.AppendToBuffer(WinHnd, StringTable.StringAt32449())
                            ReportHelpers.AppendToBuffer(WinHnd, CStr(ReportHelpers.FormFeedChar))
                            ReportHelpers.LineCount = 1
                            ReportHelpers.AppendToBuffer(WinHnd, StringTable.StringAt32449())
                            ReportHelpers.LineCount += 1
                            ReportHelpers.AppendToBuffer(WinHnd, DataHelpers.RepeatText(StringTable.CachedText1480(), 133))
                            ReportHelpers.LineCount += 1
                            LNCrDrChr = 1
                        End If
                    End If
                End If
            Next

            ' A day that ends past 28 lines is marked as being on the lower half before its footer
            ' is written.
            If ReportHelpers.LineCount > 28 Then LNCrDrChr = 2
            ReportHelpers.AppendToBuffer(WinHnd, DataHelpers.RepeatText(StringTable.CachedText1480(), 133))
            ReportHelpers.LineCount += 1
            TotLine = Space(35)
            TotLine = TotLine + Space(2)
            TotLine = TotLine + Space(12)
            TotLine = TotLine + Space(3)
            TotLine = TotLine + ReportHelpers.FormatNumberValue(tmpCash(3), StringTable.CachedText1523())
            TotLine = TotLine + Space(3)
            TotLine = TotLine + Space(35)
            TotLine = TotLine + Space(2)
            TotLine = TotLine + Space(12)
            TotLine = TotLine + Space(3)
            TotLine = TotLine + ReportHelpers.FormatNumberValue(tmpCash(4), StringTable.CachedText1523())
            ReportHelpers.AppendToBuffer(WinHnd, CStr(TotLine))
            ReportHelpers.LineCount += 1
            ReportHelpers.AppendToBuffer(WinHnd, DataHelpers.RepeatText(StringTable.CachedText1480(), 133))
            ReportHelpers.LineCount += 1
            ' Full layout ends every day with a form feed. In half layout, a day that ended on the
            ' lower half ends the page and resets LNCrDrChr to 1.
            If LineCord = 2 Then
                ReportHelpers.AppendToBuffer(WinHnd, CStr(ReportHelpers.FormFeedChar))
            Else
                If LNCrDrChr = 2 Then
                    ReportHelpers.AppendToBuffer(WinHnd, CStr(ReportHelpers.FormFeedChar))
                    LNCrDrChr = 1
                Else
                    ' Otherwise, blank lines pad LineCount to 30; from 12, for example, that is 18
                    ' lines. A divider made of StringAt32592 repeated 13 times and a blank line
                    ' follow, and LNCrDrChr becomes 2 so the next day fills the lower half.
                    Do Until ReportHelpers.LineCount > 29
                        ReportHelpers.AppendToBuffer(WinHnd, StringTable.GetString1155())
                        ReportHelpers.LineCount += 1
                    Loop
                    ReportHelpers.AppendToBuffer(WinHnd, DataHelpers.RepeatText(StringTable.StringAt32592(), 13))
                    ReportHelpers.AppendToBuffer(WinHnd, StringTable.GetString1155())
                    LNCrDrChr = 2
                End If
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' Writes a day heading for WriteBookRows: a heading line with company, year range and day
    ''' number, then a date line and a 133-character rule. In standard layout (LineCord 3), the
    ''' heading line and a blank line are written only when frmtBlock is False, and the date line is
    ''' centred in 121 columns between TextEntry17521 and TextEntry17522. In other layouts the
    ''' heading is always written, the date line is centred in 133, and a wrapped line of 121 spaces
    ''' follows. Returns True.
    ''' </summary>
    Public Function WriteBookHeader(ByVal tmpTran1 As Object, ByVal WinHnd As Object, ByVal LineCord As Object, Optional ByVal frmtBlock As Object = False) As Object

        Dim VchCrDr As String = StringTable.EmptyText()
        ' The company name is padded to 35 and then trimmed, so only its trimmed text appears
        ' between HeaderPrefix and HeaderSuffix.
        VchCrDr = VchCrDr & ReportHelpers.HeaderPrefix & DataHelpers.PadRight(CStr(DataHelpers.SettingsStore(DataHelpers.CurrentCompany)), 35, " "c).Trim & ReportHelpers.HeaderSuffix
        VchCrDr = VchCrDr & StringTable.StringAt32593()
        ' The year range (RunCounter and RunCounter+1) and the day number from GetDayCount
        ' complete the heading line.
        VchCrDr = VchCrDr & StringTable.StringAt32594() & ReportHelpers.FormatNumberValue(DataHelpers.RunCounter, StringTable.GetString9040()) & StringTable.CachedText1480() & ReportHelpers.FormatNumberValue(DataHelpers.RunCounter + 1, StringTable.GetString9040()) & StringTable.GetString3971()
        VchCrDr = VchCrDr & StringTable.CachedText1521() & ReportHelpers.FormatNumberValue(GetDayCount(CStr(tmpTran1)), StringTable.GetString9040())

        If LineCord = 3 Then
            If Not frmtBlock Then
                ReportHelpers.AppendToBuffer(WinHnd, DataHelpers.PadRight(DataHelpers.FormatHeading(VchCrDr), 133, " "c))
                ReportHelpers.AppendToBuffer(WinHnd, DataHelpers.PadRight(StringTable.GetString1155(), 133, " "c))
            End If
        Else
            ReportHelpers.AppendToBuffer(WinHnd, DataHelpers.PadRight(DataHelpers.FormatHeading(VchCrDr), 133, " "c))
        End If

        ' The save-format date is turned into show format through JournalFromDate and parsed back
        ' to a Date for the weekday and ShowDate.
        Dim TrnDate As Date = CDate(DateHelper.ParseToDateString(JournalFromDate.SetDateInShowFormat(CStr(tmpTran1), True)))
        ' DayOfWeek counts Sunday as 0, so adding 1 with FirstDayOfWeek.Sunday gives the matching
        ' WeekdayName. A Monday, 1, becomes 2.
        VchCrDr = WeekdayName(TrnDate.DayOfWeek + 1, False, FirstDayOfWeek.Sunday)
        VchCrDr = VchCrDr & StringTable.GetString1155() & ReportHelpers.FormatNumberValue(DateHelper.ParseDay(CStr(tmpTran1)), StringTable.GetStringSlot2489())
        VchCrDr = VchCrDr & StringTable.GetString5772() & MonthName(DateHelper.ParseMonth(CStr(tmpTran1)))
        VchCrDr = VchCrDr & StringTable.GetString1155() & ReportHelpers.FormatNumberValue(DateHelper.ParseYear(CStr(tmpTran1)), StringTable.GetString9040())
        VchCrDr = VchCrDr & StringTable.GetString8740() & DataHelpers.ShowDate(TrnDate, True)

        If LineCord = 3 Then
            VchCrDr = StringTable.TextEntry17521() & DataHelpers.CenterText(DataHelpers.FormatHeading(VchCrDr), 121) & StringTable.TextEntry17522()
            ReportHelpers.AppendToBuffer(WinHnd, VchCrDr)
        Else
            ReportHelpers.AppendToBuffer(WinHnd, DataHelpers.CenterText(DataHelpers.FormatHeading(VchCrDr), 133))
            VchCrDr = StringTable.TextEntry17521() & Space(121) & StringTable.TextEntry17522()
            ReportHelpers.AppendToBuffer(WinHnd, VchCrDr)
        End If
        ReportHelpers.AppendToBuffer(WinHnd, DataHelpers.RepeatText(StringTable.CachedText1480(), 133))

        Return True

    End Function
    ''' <summary>
    ''' Day number within the period: the date difference from a start date built from RunCounter
    ''' and GetString4023 to the given date, plus one. A difference of zero gives 1.
    ''' </summary>
    Public Function GetDayCount(ByVal tmpTran1 As String) As Object
        Return mySWTOOL.melraRel.ToolModule.GetDateDifference(CStr(DataHelpers.RunCounter) & StringTable.GetString4023(), tmpTran1, True) + 1
    End Function
    ''' <summary>
    ''' Maps the three BalanceTools choices to their texts. Any other value returns GetString1155.
    ''' </summary>
    Public Function GetModeTitle(ByVal Limit As Integer) As Object
        GetModeTitle = StringTable.GetString1155()
        Select Case Limit
            Case BalanceTools.Choice60 : GetModeTitle = StringTable.ModeText()
            Case BalanceTools.Choice61 : GetModeTitle = StringTable.CachedString700()
            Case BalanceTools.Choice62 : GetModeTitle = StringTable.StyleCode()
        End Select
    End Function
    ''' <summary>
    ''' Closing runs DailyBookForm_FormClosing, which restores the main menu.
    ''' </summary>
    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Close()
    End Sub
    ''' <summary>
    ''' Opens the report window for ReportHelpers.Slot8, passing this form. Any exception is
    ''' discarded without a message, whereas DailyBookButton_Click shows one.
    ''' </summary>
    Private Sub JvProceedButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JvProceedButton.Click
        Dim tmpHead As Integer
        Try
            tmpHead = ReportHelpers.Slot8
            ReportHelpers.ShowReportForm(tmpHead, Me, False, False, False)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Same as JvProceedButton_Click but for ReportHelpers.Slot7, and a failure is shown as a
    ''' critical message.
    ''' </summary>
    Private Sub DailyBookButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DailyBookButton.Click
        Try
            Dim tmpHead As Integer
            tmpHead = ReportHelpers.Slot7
            ReportHelpers.ShowReportForm(tmpHead, Me, False, False, False)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Template counterpart of WriteBookRows for one day. It builds a heading section and an
    ''' eight-column table of both sides plus a totals row, and fills tmpTran2, the per-day template
    ''' part, through TemplateFillForm.FillTemplate. It then appends filler and a page marker that
    ''' depend on the layout. A day with no entries returns an empty string. LNCrDrChr is read and
    ''' flipped to carry the half-page position to the next day.
    ''' </summary>
    Private Function BuildRegisterPage(ByVal tmpTran2 As Object, ByVal tmpTran1 As Object, ByVal tmpCash As Object, ByVal dbCrAmt As Object, ByVal crDrAmt As Object, ByVal AutoCrDr As Object, ByVal LineCord As Object, ByRef LNCrDrChr As Object, ByRef frmtBlock As Object) As Object

        Dim RowCount, i As Integer
        Dim tmpVchNrrt As String = StringTable.EmptyText()

        RowCount = NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.LookupString28637(), New Object() {CallByName(tmpCash(1), StringTable.GetString823(), CallType.Get), CallByName(tmpCash(2), StringTable.GetString823(), CallType.Get)}, Nothing, Nothing, Nothing)
        If RowCount >= 1 Then
            Dim LineNext As String = StringTable.EmptyText()
            Dim VchAll As New ArrayList
            Dim VchRows As New ArrayList
            ' TmpArrL holds one table row, with slots 0 to 3 for the left side (account, 12-wide
            ' field, code, amount) and 4 to 7 for the right. tmpCTran is one slot longer, with
            ' slot 0 for the row list and slots 1 to 8 for the column captions. HeadData slot 0
            ' holds the heading line list, and slot 1 holds its caption.
            Dim TmpArrL(7) As Object
            Dim tmpCTran(TmpArrL.Length) As Object
            Dim VchDet As New ArrayList
            Dim HeadData(1) As Object

            Dim tmpDate As Date = CDate(DateHelper.ParseToDateString(JournalFromDate.SetDateInShowFormat(CStr(tmpTran1), True)))

            ' Here LineCount counts table rows only, starting at 1 and rising by one per entry
            ' row. It drives the half-page filler below.
            ReportHelpers.LineCount = 1

            HeadData(1) = StringTable.LookupString17194()
            tmpCTran(1) = StringTable.StringAt32595()
            tmpCTran(2) = StringTable.StringAt32596()
            tmpCTran(3) = StringTable.StringAt32597()
            tmpCTran(4) = StringTable.LazyStringAt32209()
            tmpCTran(5) = StringTable.StringAt32598()
            tmpCTran(6) = StringTable.StringAt32599()
            tmpCTran(7) = StringTable.StringAt32600()
            tmpCTran(8) = StringTable.LazyStringAt32210()

            ' The day number from GetDayCount replaces StringAt32601 in the day template through a
            ' method called by name on the template text.
            tmpTran2 = CallByName(tmpTran2, StringTable.ReplaceMethodName(), CallType.Method, StringTable.StringAt32601(), GetDayCount(CStr(tmpTran1)))
            VchDet.Add(StringTable.GetCachedString7952() & UCase(WeekdayName(tmpDate.DayOfWeek + 1, False, FirstDayOfWeek.Sunday) & StringTable.GetString1155() & ReportHelpers.FormatNumberValue(DateHelper.ParseDay(CStr(tmpTran1)), StringTable.GetStringSlot2489()) & StringTable.GetString5772() & MonthName(DateHelper.ParseMonth(CStr(tmpTran1)))) & StringTable.GetString1155() & ReportHelpers.FormatNumberValue(DateHelper.ParseYear(CStr(tmpTran1)), StringTable.GetString9040()) & ReportHelpers.Indent(5) & DataHelpers.ShowDate(tmpDate, True) & StringTable.GetCachedString7953())
            HeadData(0) = VchDet

            ' Clone copies the array itself, so the slots registered here stay put even though
            ' VchDet is replaced next. The objects held in those slots are shared, not copied.
            VchAll.Add(New Object() {StringTable.LazyStringAt32301(), HeadData.Clone()})

            VchDet = New ArrayList

            For i = 0 To RowCount - 1

                ' A fresh array per row, because VchRows keeps references. A side with no entry at
                ' this index leaves its four slots as Nothing.
                ReDim TmpArrL(TmpArrL.Length - 1)

                If CallByName(tmpCash(1), StringTable.GetString823(), CallType.Get) - 1 >= i Then
                    LineNext = CStr(DataHelpers.LookupScalar(DataHelpers.DataConnection.connectionString, StringTable.AccountQuery() & tmpCash(1)(i)(1), True))
                    ' Only standard layout prefixes flagged accounts (-1 and -2), as WriteBookRows
                    ' does. Half and full layouts show the plain name.
                    If LineCord = 3 Then
                        If tmpCash(1)(i)(2) = -1 Then
                            TmpArrL(0) = DataHelpers.PadRight(StringTable.StringAt32590() & DataHelpers.TrimText(LineNext), 35, " "c)
                        ElseIf tmpCash(1)(i)(2) = -2 Then
                            TmpArrL(0) = DataHelpers.PadRight(StringTable.StringAt32591() & DataHelpers.TrimText(LineNext), 35, " "c)
                        Else
                            TmpArrL(0) = DataHelpers.PadRight(LineNext, 35, " "c)
                        End If
                    Else
                        TmpArrL(0) = DataHelpers.PadRight(LineNext, 35, " "c)
                    End If

                    TmpArrL(1) = DataHelpers.PadRight(CStr(tmpCash(1)(i)(4)), 12, " "c)
                    TmpArrL(2) = DataHelpers.PadRight(CStr(BalanceTools.MapChoiceToText(tmpCash(1)(i)(7))), 2, " "c)
                    TmpArrL(3) = ReportHelpers.FormatNumberValue(tmpCash(1)(i)(3), StringTable.CachedText1523())

                    ' With AutoCrDr, up to 35 characters of narration are appended inside the
                    ' account cell itself. The narration sits between StringAt32602 (StringAt32603
                    ' on the right) and DetailClose.
                    If AutoCrDr Then
                        If DataHelpers.TrimText(CStr(tmpCash(1)(i)(5))) <> StringTable.EmptyText() Then
                            TmpArrL(0) += StringTable.StringAt32602() & DataHelpers.TrimText(ReportHelpers.SafeSubstring(CStr(tmpCash(1)(i)(5)), 1, 35)) & StringTable.DetailClose()
                        End If
                    End If
                End If

                If CallByName(tmpCash(2), StringTable.GetString823(), CallType.Get) - 1 >= i Then
                    LineNext = CStr(DataHelpers.LookupScalar(DataHelpers.DataConnection.connectionString, StringTable.AccountQuery() & tmpCash(2)(i)(1), True))
                    If LineCord = 3 Then
                        If tmpCash(2)(i)(2) = -1 Then
                            TmpArrL(4) = DataHelpers.PadRight(StringTable.StringAt32590() & DataHelpers.TrimText(LineNext), 35, " "c)
                        ElseIf tmpCash(2)(i)(2) = -2 Then
                            TmpArrL(4) = DataHelpers.PadRight(StringTable.StringAt32591() & DataHelpers.TrimText(LineNext), 35, " "c)
                        Else
                            TmpArrL(4) = DataHelpers.PadRight(LineNext, 35, " "c)
                        End If
                    Else
                        TmpArrL(4) = DataHelpers.PadRight(LineNext, 35, " "c)
                    End If

                    TmpArrL(5) = DataHelpers.PadRight(CStr(tmpCash(2)(i)(4)), 12, " "c)
                    TmpArrL(6) = DataHelpers.PadRight(CStr(BalanceTools.MapChoiceToText(tmpCash(2)(i)(7))), 2, " "c)
                    TmpArrL(7) = ReportHelpers.FormatNumberValue(tmpCash(2)(i)(3), StringTable.CachedText1523())

                    If AutoCrDr Then
                        If DataHelpers.TrimText(CStr(tmpCash(2)(i)(5))) <> StringTable.EmptyText() Then
                            TmpArrL(4) += StringTable.StringAt32603() & DataHelpers.TrimText(ReportHelpers.SafeSubstring(CStr(tmpCash(2)(i)(5)), 1, 35)) & StringTable.DetailClose()
                        End If
                    End If
                End If

                VchRows.Add(TmpArrL)
                ReportHelpers.LineCount += 1
            Next

            ' More than 19 entry rows marks the day as filling the whole page, which in half
            ' layout suppresses the filler below. The check runs before the totals row is added.
            If VchRows.Count > 19 Then LNCrDrChr = 2

            ' Totals row: only slots 3 and 7 hold values, the two side totals.
            ReDim TmpArrL(TmpArrL.Length - 1)
            TmpArrL(0) = StringTable.EmptyText()
            TmpArrL(1) = StringTable.EmptyText()
            TmpArrL(2) = StringTable.EmptyText()
            TmpArrL(3) = ReportHelpers.FormatNumberValue(tmpCash(3), StringTable.CachedText1523())
            TmpArrL(4) = StringTable.EmptyText()
            TmpArrL(5) = StringTable.EmptyText()
            TmpArrL(6) = StringTable.EmptyText()
            TmpArrL(7) = ReportHelpers.FormatNumberValue(tmpCash(4), StringTable.CachedText1523())
            VchRows.Add(TmpArrL)
            tmpCTran(0) = VchRows
            ' The rows table is registered under LazyStringAt32194, the same section name passed
            ' to FillTemplate next.
            VchAll.Add(New Object() {StringTable.LazyStringAt32194(), tmpCTran.Clone()})

            tmpVchNrrt = CStr(My.Forms.TemplateFillForm.FillTemplate(VchAll, CStr(tmpTran2), StringTable.LazyStringAt32301(), StringTable.LazyStringAt32194(), False, StringTable.EmptyText()))

            ' Filler is added in half layout while on the upper half, and always in full layout.
            ' StringAt32604 is appended until LineCount passes 20; for example, 5 rows leave
            ' LineCount at 6 and add 15 fillers. StringAt32605 then closes the block.
            If (LineCord = 1 And LNCrDrChr = 1) Or LineCord = 2 Then
                Do Until ReportHelpers.LineCount > 20
                    tmpVchNrrt = tmpVchNrrt & StringTable.StringAt32604()
                    ReportHelpers.LineCount += 1
                Loop
                tmpVchNrrt = tmpVchNrrt & StringTable.StringAt32605()
            End If

            ' Half layout on the lower half, and full layout, end with DefaultSlot between two
            ' CachedText1528. Other cases end with one more StringAt32604.
            If (LineCord = 1 And LNCrDrChr = 2) Or LineCord = 2 Then
                tmpVchNrrt = tmpVchNrrt + (StringTable.CachedText1528() & ReportHelpers.DefaultSlot & StringTable.CachedText1528())
            Else
                tmpVchNrrt = tmpVchNrrt & StringTable.StringAt32604()
            End If

            ' Half layout flips LNCrDrChr, so days alternate upper and lower. A day of more than
            ' 19 rows that starts on the upper half was already set to 2, skips the filler, ends
            ' with DefaultSlot and leaves the next day on the upper half.
            If LineCord = 1 Then
                If LNCrDrChr = 2 Then LNCrDrChr = 1 Else LNCrDrChr = 2
            End If
        End If

        Return tmpVchNrrt

    End Function

End Class
End Namespace
