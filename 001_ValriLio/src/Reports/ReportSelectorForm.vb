' Builds a grouped party-listing report from an HTML-style template and shows it when the user
' proceeds. GenerateReport reads the template into ReportHelpers.OutputBuffer and fills a company
' header through AddReportRow. It then queries parties sorted by the chosen grouping column and
' collects each row into a twelve-slot array. AddDataVar renders each finished group as a table,
' and the joined tables replace a placeholder in the buffer. The form's Load, Close and key
' handlers coordinate with MainForm's caption, menu panel and menu bar.
Imports App.Forms
Imports Localization

Namespace Reports
Public Class ReportSelectorForm
    ''' <summary>
    ''' Undoes what the main form hides while this child form is open: the menu panel reappears, the
    ''' Reports drop-down reopens and the menu bar takes focus, so the user lands back in the
    ''' reports menu.
    ''' </summary>
    Private Sub OnClose(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        My.Forms.MainForm.MenuPanel.Visible = True
        My.Forms.MainForm.ReportsMenuItem.ShowDropDown()
        My.Forms.MainForm.MainMenuBar.Select()
    End Sub

    ''' <summary>
    ''' Form-level shortcuts: F10 acts like the Proceed button, and Escape or Alt+F4 closes through
    ''' the Exit handler. For Escape and Alt+F4, Handled is set first so the key is not processed
    ''' further.
    ''' </summary>
    Private Sub ChkParty_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If ((e.KeyCode = Keys.F10)) Then
            BtnProceed_Click(sender, e)
        ElseIf (e.KeyCode = Keys.Escape Or (e.Alt And e.KeyCode = Keys.F4)) Then
            e.Handled = True : btn_exit_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Placement and captioning happen while the form is hidden, and it is shown again afterwards.
    ''' Any failure is reported through Err.Description in an information box rather than raised.
    ''' </summary>
    Private Sub LimitOK_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Hide()
            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
            My.Forms.MainForm.CaptionLabel.Text = TitleLabel.Text
            MyBase.Show()
            ' Focus goes to Proceed so that Enter runs the report straight away.
            ProceedButton.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
    End Sub

    Private Sub btn_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Close()
    End Sub

    ''' <summary>
    ''' Renders one group's collected rows as a table and returns the markup, or an empty string
    ''' when aEntTr is empty. On a non-empty list it reassigns aEntTr through ByRef to a new
    ''' ArrayList, which empties the caller's ardata for the next group. Only slots 0 to 6 of each
    ''' row array are written out.
    ''' </summary>
    Private Function AddDataVar(ByRef aEntTr As ArrayList, ByRef CurSupp As String, obj) As String
        Dim strVar As String = ""
        Dim intX As Integer = 0
        Dim intY As Integer = 1

        If aEntTr.Count > 0 Then
            strVar += StringTable.CachedString18208()
            ' Group heading row carrying CurSupp, the group value; a blank group value is replaced
            ' with ReportHelpers.Indent(0).
            strVar += StringTable.GetString5837() & ReportHelpers.BuildFormattedElement(100, 7, 0, StringTable.CachedText1209(), 2.0, "Tahoma", StringTable.GetString5838(), True, False, False, 0, 0) + IIf(CurSupp.Trim = "", ReportHelpers.Indent(0), CurSupp) & ReportHelpers.BuildRowEnd(True, True, False, False, True) + StringTable.GetString5846()

            ' Seven column-header cells follow; only the third header depends on whether the
            ' Customer or Supplier option is checked.
            strVar += StringTable.GetString5837() + ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), intY, "Tahoma", StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.ColumnHeader2() + ReportHelpers.BuildRowEnd(True, True, False, False, True)

            strVar += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), intY, "Tahoma", StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.ColumnHeader3() + ReportHelpers.BuildRowEnd(True, True, False, False, True)

            If (CustomerOption.Checked Or SupplierOption.Checked) Then
                strVar += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), intY, "Tahoma", StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.ColumnHeader4() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
            Else
                strVar += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), intY, "Tahoma", StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString857() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
            End If

            strVar += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), intY, "Tahoma", StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.StringEntry11028() + ReportHelpers.BuildRowEnd(True, True, False, False, True)

            strVar += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), intY, "Tahoma", StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.GetString13295() + ReportHelpers.BuildRowEnd(True, True, False, False, True)

            strVar += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), intY, "Tahoma", StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.CachedString18426() + ReportHelpers.BuildRowEnd(True, True, False, False, True)

            strVar += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), intY, "Tahoma", StringTable.GetString5838(), False, False, False, 0, 0) + StringTable.StringEntry11016() + ReportHelpers.BuildRowEnd(True, True, False, False, True)
            strVar += StringTable.GetString5844()

            ' One table row per collected record, with cells in the same order as the headers:
            ' mvec slots 0, 1, 2, 3, 4, 5 and 6.
            For intX = 0 To aEntTr.Count - 1
                strVar += StringTable.GetString5837()
                strVar += ReportHelpers.BuildFormattedElement(15, 0, 0, StringTable.CachedText1209(), intY, "Tahoma", "", False, False, False, 0, 0) + aEntTr(intX)(0) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                strVar += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), intY, "Tahoma", "", False, False, False, 0, 0) + aEntTr(intX)(1) + ReportHelpers.BuildRowEnd(True, True, False, False, True)

                If (CustomerOption.Checked Or SupplierOption.Checked) Then
                    strVar += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.CachedText1209(), intY, "Tahoma", "", False, False, False, 0, 0) + aEntTr(intX)(2) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                Else
                    strVar += ReportHelpers.BuildFormattedElement(5, 0, 0, StringTable.CachedText1209(), intY, "Tahoma", "", False, False, False, 0, 0) + aEntTr(intX)(2) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                End If

                strVar += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), intY, "Tahoma", "", False, False, False, 0, 0) + aEntTr(intX)(3) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                strVar += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), intY, "Tahoma", "", False, False, False, 0, 0) + aEntTr(intX)(4) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                strVar += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), intY, "Tahoma", "", False, False, False, 0, 0) + aEntTr(intX)(5) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                strVar += ReportHelpers.BuildFormattedElement(10, 0, 0, StringTable.CachedText1209(), intY, "Tahoma", "", False, False, False, 0, 0) + aEntTr(intX)(6) + ReportHelpers.BuildRowEnd(True, True, False, False, True)
                strVar += StringTable.GetString5844()
            Next
            strVar += StringTable.GetString5846()
            ' This ByRef reassignment is what clears the caller's buffer; without it every later
            ' group would repeat the earlier rows.
            aEntTr = New ArrayList()
        End If

        Return strVar
    End Function

    ''' <summary>
    ''' Appends the fixed header label/value pairs (company name, code, report title mv, period,
    ''' address) to aEntTr, which GenerateReport later passes to RenderTableList.
    ''' </summary>
    Public Sub AddReportRow(ByRef aEntTr As ArrayList, ByVal mv As String, Optional xB As Boolean = False, Optional xpartyState As String = "")
        aEntTr.Add(New Object() {StringTable.CachedText1514(), DataHelpers.SettingsStore(DataHelpers.CompanyNameField)})
        aEntTr.Add(New Object() {StringTable.GetString5760(), DataHelpers.SettingsStore(DataHelpers.CompanyCodeField)})
        aEntTr.Add(New Object() {StringTable.CachedString18205(), mv})

        ' With no explicit xpartyState, the period text is built from RunCounter and RunCounter +
        ' 1; for example, RunCounter 5 puts 5 and 6 around the joining text.
        If xpartyState = "" Then
            aEntTr.Add(New Object() {StringTable.GetCachedString8129(), StringTable.CachedString18206() & DataHelpers.RunCounter & StringTable.GetCachedString7956() & (DataHelpers.RunCounter + 1)})
        Else
            aEntTr.Add(New Object() {StringTable.GetCachedString8129(), xpartyState})
        End If

        ' The address value joins address lines, city and state. The email part is added only when
        ' an email is stored, and the website only when both email and website are non-empty,
        ' because the website IIf sits inside the email branch.
        aEntTr.Add(New Object() {StringTable.GetString5770(),
            DataHelpers.SettingsStore(DataHelpers.AddressLine1Field) & StringTable.GetString1155() &
            DataHelpers.SettingsStore(DataHelpers.AddressLine2Field) & StringTable.BreakText() &
            DataHelpers.SettingsStore(DataHelpers.CityField) & StringTable.GetString4732() &
            DataHelpers.SettingsStore(DataHelpers.StateField) & StringTable.GetString1155() &
            IIf(DataHelpers.SettingsStore(DataHelpers.EmailField) <> "",
                StringTable.GetCachedString7951() & DataHelpers.SettingsStore(DataHelpers.EmailField) &
                IIf(DataHelpers.SettingsStore(DataHelpers.WebsiteField) <> "",
                    StringTable.CachedString18207() & DataHelpers.SettingsStore(DataHelpers.WebsiteField), ""), "")
        })
    End Sub


    ''' <summary>
    ''' Returns True after filling OutputBuffer, or False when the template file does not exist. The
    ''' database reader is closed in a Finally even if a row read fails.
    ''' </summary>
    Public Function GenerateReport() As Object

        Dim xfile As String = DataHelpers.TemplateFolder & StringTable.CachedString18221()
        ' Report title: the grouping text is picked in the order City, Area, State, and otherwise
        ' the last alternative is used.
        Dim txtBody As String = StringTable.CachedString18427() & IIf(CityOption.Checked, StringTable.CachedString18428(), IIf(AreaOption.Checked, StringTable.CachedString18429(), IIf(StateOption.Checked, StringTable.CachedString18430(), StringTable.CachedString18431()))) & StringTable.CachedText1521()

        ' When the template file is missing, nothing is built, OutputBuffer keeps its previous
        ' text, and False is returned.
        If (My.Computer.FileSystem.FileExists(xfile)) Then

            ' mvec(7 + 4) declares twelve slots, indices 0 to 11, one per field copied from each
            ' reader row.
            Dim ardata As New ArrayList, mvec(7 + 4) As Object
            Dim mintA As Integer = 0, mintB As Integer = 0
            Dim strQry As String = StringTable.CachedString18432()

            Dim aEntTr As New ArrayList
            ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(xfile)

            AddReportRow(aEntTr, txtBody, False, "")
            Dim mvCUSTOMER As Object = Nothing
            Dim factdatavar As String = ""

            ' A grouping label pair is added only when City, Area, State or GstType is checked;
            ' with none checked, no pair is added.
            If (CityOption.Checked) Then
                aEntTr.Add(New Object() {StringTable.CachedString18235(), StringTable.CityCaption()})
            ElseIf (AreaOption.Checked) Then
                aEntTr.Add(New Object() {StringTable.CachedString18235(), StringTable.AreaCaption()})
            ElseIf (StateOption.Checked) Then
                aEntTr.Add(New Object() {StringTable.CachedString18235(), StringTable.CachedString652()})
            ElseIf (GstTypeOption.Checked) Then
                aEntTr.Add(New Object() {StringTable.CachedString18235(), StringTable.CachedString556()})
            End If

            aEntTr.Add(New Object() {StringTable.LookupString17206(), ""})
            ' Header pairs are rendered into the template first. The block between two markers is
            ' then extracted from the rendered buffer into mvCUSTOMER.
            ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(aEntTr, ReportHelpers.OutputBuffer)
            mvCUSTOMER = DataHelpers.ExtractBlock(StringTable.CachedString18238(), StringTable.CachedString18239(), ReportHelpers.OutputBuffer)

            Dim mvSeqU As String = ""
            Dim tmpCustomer As String = ""

            ' The WHERE part is added only for the Customer or Supplier option. Sorting by the
            ' grouping column and then the id column keeps each group's rows together, which the
            ' change detection in the loop depends on.
            DataHelpers.DataConnection.Command = New System.Data.OleDb.OleDbCommand(strQry &
                IIf(CustomerOption.Checked, StringTable.StringAt12311() & BalanceTools.Choice29 & StringTable.StringAt7196(), IIf(SupplierOption.Checked, StringTable.StringAt12311() & BalanceTools.Choice38 & StringTable.StringAt7196(), "")) &
                StringTable.OrderByClause() & IIf(CityOption.Checked, StringTable.CachedString18433(),
                             IIf(AreaOption.Checked, StringTable.LookupString18434(),
                                 IIf(StateOption.Checked, StringTable.LookupString18435(), StringTable.LookupString18436()))) &
                StringTable.IdColumn(), DataHelpers.DataConnection.Connection)
            DataHelpers.DataConnection.Reader = DataHelpers.DataConnection.Command.ExecuteReader()
            Try

            While DataHelpers.DataConnection.Reader.Read
                ' ReDim without Preserve allocates a fresh array for every row; otherwise each
                ' ardata entry would be the same array holding the last row's values.
                ReDim mvec(mvec.Length - 1)
                ' tmpCustomer starts as "" and is set only in these branches, so with no grouping
                ' option checked every row falls into one group.
                If CityOption.Checked Then
                    tmpCustomer = DataHelpers.DataConnection.Reader(StringTable.CityColumn()).ToString.Trim
                ElseIf AreaOption.Checked Then
                    tmpCustomer = DataHelpers.DataConnection.Reader(StringTable.AreaColumn()).ToString.Trim
                ElseIf StateOption.Checked Then
                    tmpCustomer = DataHelpers.DataConnection.Reader(StringTable.StateColumn()).ToString.Trim
                ElseIf GstTypeOption.Checked Then
                    tmpCustomer = DataHelpers.DataConnection.Reader(StringTable.LazyString2291()).ToString.Trim
                End If

                ' Control break: when the group value changes, the rows gathered so far are
                ' rendered. For groups A, A, B, the first row calls AddDataVar on an empty list,
                ' which returns "". The third row renders A's two rows, and B is left for the call
                ' after the loop.
                If mvSeqU.Trim <> tmpCustomer Then
                    ' A separator goes only between groups: ReportHelpers.DefaultSlot when
                    ' PageBreakCheck is ticked, otherwise BreakText. The first rendered group gets
                    ' none.
                    factdatavar += IIf(factdatavar.Trim = "", "", IIf(PageBreakCheck.Checked, ReportHelpers.DefaultSlot, StringTable.BreakText())) & AddDataVar(ardata, mvSeqU, mvCUSTOMER)
                    mvSeqU = tmpCustomer
                End If
                If mvSeqU.Trim = "" Then
                    mvSeqU = tmpCustomer
                End If

                mvec(0) = DataHelpers.DataConnection.Reader(StringTable.IdColumn())
                mvec(1) = DataHelpers.DataConnection.Reader(StringTable.GetString972())

                ' Slot 2 reads a different column for Customer or Supplier listings than for the
                ' other case, matching the header chosen in AddDataVar.
                If CustomerOption.Checked Or SupplierOption.Checked Then
                    mvec(2) = DataHelpers.DataConnection.Reader(StringTable.LazyString2291()).ToString
                Else
                    mvec(2) = DataHelpers.DataConnection.Reader(StringTable.LazyString2224()).ToString
                End If

                mvec(3) = DataHelpers.DataConnection.Reader(StringTable.LazyString2236()).ToString

                ' Slot 4 joins the three address lines, trimmed as a whole, then city, pin and
                ' state, trimmed as a second part; Trim removes only the outer spaces of each
                ' part.
                mvec(4) = Trim(DataHelpers.DataConnection.Reader(StringTable.Address1Column()).ToString & StringTable.GetString1155() & DataHelpers.DataConnection.Reader(StringTable.Address2Column()).ToString & StringTable.GetString1155() & DataHelpers.DataConnection.Reader(StringTable.Address3Column()).ToString) & StringTable.GetString1155() & Trim(DataHelpers.DataConnection.Reader(StringTable.CityColumn()).ToString & StringTable.GetString1155() & DataHelpers.DataConnection.Reader(StringTable.PinColumn()).ToString & StringTable.GetString1155() & DataHelpers.DataConnection.Reader(StringTable.StateColumn()).ToString)

                ' Slot 5 wraps the second column in the bracket strings only when it is not blank,
                ' so an empty value leaves no empty brackets.
                mvec(5) = DataHelpers.DataConnection.Reader(StringTable.CachedText1478()).ToString & StringTable.GetString1155() & IIf(DataHelpers.DataConnection.Reader(StringTable.LazyString2242()).ToString.Trim = "", "", StringTable.OpenBracket() & Trim(DataHelpers.DataConnection.Reader(StringTable.LazyString2242()).ToString) & StringTable.CloseBracket()) & DataHelpers.DataConnection.Reader(StringTable.ContactColumn()).ToString

                mvec(6) = DataHelpers.DataConnection.Reader(StringTable.TaxIdColumn()).ToString

                ' Slots 7 to 11 are collected but AddDataVar writes only slots 0 to 6.
                mvec(7) = DataHelpers.DataConnection.Reader(StringTable.LazyString2291()).ToString

                mvec(8) = DataHelpers.DataConnection.Reader(StringTable.AreaColumn()).ToString

                mvec(9) = DataHelpers.DataConnection.Reader(StringTable.CityColumn()).ToString
                mvec(10) = DataHelpers.DataConnection.Reader(StringTable.PinColumn()).ToString
                mvec(11) = DataHelpers.DataConnection.Reader(StringTable.StateColumn()).ToString

                ardata.Add(mvec)
            End While
            Finally
                DataHelpers.CloseConnection(DataHelpers.DataConnection.Command, DataHelpers.DataConnection.Reader, Nothing)
            End Try

            ' Renders the last group, which the loop never flushes because no later value change
            ' follows it. With no rows, ardata is empty and the result is unchanged.
            factdatavar += IIf(factdatavar.Trim = "", "", IIf(PageBreakCheck.Checked, ReportHelpers.DefaultSlot, StringTable.BreakText())) & AddDataVar(ardata, mvSeqU, mvCUSTOMER)
            ' The assembled group tables replace the body placeholder in the template text already
            ' held in OutputBuffer.
            ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.CachedString18261(), factdatavar)
        Else
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Hands this form to ReportHelpers.ShowReportForm with the Slot45 value converted to Integer;
    ''' any error is shown in a critical message box.
    ''' </summary>
    Private Sub BtnProceed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProceedButton.Click
        Try
            ReportHelpers.ShowReportForm(CInt(ReportHelpers.Slot45), Me, True, False, False)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Key presses on the grouping option buttons are passed, with only their key code, to
    ''' DataHelpers.getKEYdowns.
    ''' </summary>
    Private Sub pnlEnt_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles CityOption.KeyDown, StateOption.KeyDown, AreaOption.KeyDown, GstTypeOption.KeyDown
        DataHelpers.getKEYdowns(sender, e.KeyCode)
    End Sub

End Class
End Namespace
