' Builds a report from an OLE DB query, either as rows in ResultGrid or as rendered text, with two
' running totals and closing balance and total rows. LoadRows reads and filters the query rows
' into _itemList, storing each as a 14-slot array and adding its amount to one side of a totals
' array. FillGrid must run LoadRows first, then copies _itemList into the grid, optionally
' grouping by slot 4 and calling AppendBalanceRows when each group ends. BuildReportText closes a
' list of report rows the same way and renders it through ReportHelpers. Totals arrays use indices
' 1 and 2 only.
Imports System.Data.OleDb
Imports App.Forms
Imports App.Forms.DataHelpers
Imports Localization
Namespace Reports
Partial Public Class DataEntryForm2
    Inherits Form

    ''' <summary>
    ''' ba is the key of the group just finished and bb its totals. Example: bb(1)=100 and bb(2)=250
    ''' gives a balancing row with 150 in SixthColumn, then a total row showing 250 on both sides.
    ''' </summary>
    Private Sub AppendBalanceRows(ByVal ba As String, ByRef bb() As Double)
        Try
            ' An empty key means no group has been shown yet, as on FillGrid's first key change,
            ' so no rows are written; FillArrayRange below still runs.
            If ba.Trim <> StringTable.EmptyText() Then
                Dim bd As Integer = 0
                If bb(1) < bb(2) Then
                    ResultGrid.Rows.Add(1)
                    bd = ResultGrid.RowCount - 1
                    ResultGrid(SecondColumn.Name, bd).Value = StringTable.LookupString17173
                    ResultGrid(SixthColumn.Name, bd).Value = ReportHelpers.FormatNumberValue(bb(2) - bb(1), StringTable.CachedText1523).Trim
                    ' Adding the difference makes both sides equal, so the total row shows the
                    ' same figure twice.
                    bb(1) += bb(2) - bb(1)
                ElseIf bb(1) > bb(2) Then
                    ResultGrid.Rows.Add(1)
                    bd = ResultGrid.RowCount - 1
                    ResultGrid(SecondColumn.Name, bd).Value = StringTable.LookupString17173
                    ResultGrid(SeventhColumn.Name, bd).Value = ReportHelpers.FormatNumberValue(bb(1) - bb(2), StringTable.CachedText1523).Trim
                    bb(2) += bb(1) - bb(2)
                End If
                ResultGrid.Rows.Add(1)
                bd = ResultGrid.RowCount - 1
                ResultGrid.Rows(bd).DefaultCellStyle.BackColor = Color.Gainsboro
                ResultGrid(SecondColumn.Name, bd).Value = StringTable.TotalRowText
                ResultGrid(SixthColumn.Name, bd).Value = ReportHelpers.FormatNumberValue(bb(1), StringTable.CachedText1523).Trim
                ResultGrid(SeventhColumn.Name, bd).Value = ReportHelpers.FormatNumberValue(bb(2), StringTable.CachedText1523).Trim
            End If
            ' Sits outside the key check, so it runs whether or not rows were added.
            ReportHelpers.FillArrayRange(bb, 0, 0)
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
#Region "KHO"
    ''' <summary>
    ''' Reads every query row and keeps those passing the option filters. Each kept amount is added
    ''' to ba(1) or ba(2). The Command and Reader live on ConnectionHolder2, so any earlier command
    ''' there is replaced.
    ''' </summary>
    Private Sub LoadRows(ByRef ba() As Double)
        Try
            Dim bb As String = BuildSummaryText()
            Dim bc As Boolean = True
            _itemList = New ArrayList
            ' The query text is BuildSummaryText's result placed between two fixed pieces.
            ConnectionHolder2.Command = New OleDbCommand(StringTable.LookupString17268 & bb & StringTable.LookupString17269, ConnectionHolder2.connectionString)
            ConnectionHolder2.Reader = ConnectionHolder2.Command.ExecuteReader
            Do While ConnectionHolder2.Reader.Read
                bc = True
                ' With FourthChoice checked, a row whose Text6964 field is positive is kept only
                ' if a second scalar lookup keyed on that field returns more than zero.
                If FourthChoice.Checked Then
                    If ConnectionHolder2.Reader(StringTable.Text6964) > 0 Then
                        bc = IIf(DataHelpers.LookupScalar(ConnectionHolder2.connectionString, StringTable.LookupString17270 & ConnectionHolder2.Reader(StringTable.Text6964()), True) > 0, True, False)
                    End If
                End If

                Dim bd As Integer = 0
                If bc = True Then
                    ' The type code bd is looked up by one of two key fields, chosen by the sign
                    ' of Text6964.
                    If ConnectionHolder2.Reader(StringTable.Text6964) > 0 Then
                        bd = DataHelpers.LookupScalar(ConnectionHolder2.connectionString, StringTable.LookupString17271 & ConnectionHolder2.Reader(StringTable.LookupString17272()), False)
                    Else
                        bd = DataHelpers.LookupScalar(ConnectionHolder2.connectionString, StringTable.LookupString17271 & ConnectionHolder2.Reader(StringTable.LookupString17273), False)
                    End If
                    ' A row survives only if the checked type option matches its code. When no
                    ' option matches, the row is dropped and bc stays False.
                    If (FirstTypeOption.Checked And bd = BalanceTools.Choice87) Or (SecondTypeOption.Checked And bd = BalanceTools.Choice80) Or (ThirdTypeOption.Checked And bd = BalanceTools.Choice81) _
                        Or (FourthTypeOption.Checked And bd = BalanceTools.Choice82) Or (FifthTypeOption.Checked And bd = BalanceTools.Choice83) Then
                        bc = True
                    Else : bc = False
                    End If
                End If
                If bc = True Then
                    ' Slot positions matter: FillGrid reads slots 0 to 12 by index, and slot 13
                    ' holds the type label.
                    Dim bf(13) As Object
                    bf(0) = ConnectionHolder2.Reader(StringTable.GetText3673).ToString.Trim
                    bf(1) = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(ConnectionHolder2.Reader(StringTable.GetString3827).ToString)
                    bf(2) = ConnectionHolder2.Reader(StringTable.ReferenceFieldText).ToString.Trim
                    bf(3) = ConnectionHolder2.Reader(StringTable.LookupString17274).ToString.Trim
                    bf(4) = ConnectionHolder2.Reader(StringTable.Text6942).ToString.Trim
                    ' A positive Text6964 puts the amount in slot 6 and ba(2). Otherwise it goes
                    ' in slot 5 and ba(1), and the other slot holds empty text.
                    If ConnectionHolder2.Reader(StringTable.Text6964) > 0 Then
                        bf(5) = StringTable.EmptyText
                        bf(6) = ReportHelpers.FormatNumberValue((ConnectionHolder2.Reader(StringTable.Text6945)), StringTable.CachedText1523).Trim
                        ba(2) = ba(2) + ConnectionHolder2.Reader(StringTable.Text6945)
                    Else
                        bf(5) = ReportHelpers.FormatNumberValue((ConnectionHolder2.Reader(StringTable.Text6945)), StringTable.CachedText1523).Trim
                        bf(6) = StringTable.EmptyText
                        ba(1) = ba(1) + ConnectionHolder2.Reader(StringTable.Text6945)
                    End If
                    bf(7) = ConnectionHolder2.Reader(StringTable.GetString4654).ToString.Trim
                    bf(8) = ConnectionHolder2.Reader(StringTable.Text6952).ToString.Trim
                    bf(9) = ConnectionHolder2.Reader(StringTable.Text6955).ToString.Trim
                    bf(10) = ConnectionHolder2.Reader(StringTable.Text6958).ToString.Trim
                    bf(11) = ReportHelpers.FormatNumberValue(ConnectionHolder2.Reader(StringTable.StringAt7140), StringTable.CachedText1523).Trim
                    bf(12) = ReportHelpers.FormatNumberValue(ConnectionHolder2.Reader(StringTable.AmountFieldText), StringTable.CachedText1523).Trim
                    bf(13) = IIf(bd = BalanceTools.Choice87, StringTable.LookupString17275, IIf(bd = BalanceTools.Choice80, StringTable.LookupString17177, IIf(bd = BalanceTools.Choice81, StringTable.ResourceString14264, IIf(bd = BalanceTools.Choice82, StringTable.LookupString17178, IIf(bd = BalanceTools.Choice83, StringTable.LookupString17179, StringTable.EmptyText)))))
                    _itemList.Add(bf)
                End If
            Loop
            ' The reader is also closed in the Catch, so a failed read still releases it.
            DataHelpers.CloseReader(ConnectionHolder2.Command, ConnectionHolder2.Reader, Nothing)
        Catch
            MsgBox(Err.Description)
            DataHelpers.CloseReader(ConnectionHolder2.Command, ConnectionHolder2.Reader, Nothing)
        End Try

    End Sub
    ''' <summary>
    ''' Fills ResultGrid from _itemList and shows the grid panel.
    ''' </summary>
    Public Function FillGrid() As Boolean
        Try
            Dim bb As Integer = 0
            Dim bc As String = StringTable.EmptyText
            ' bd receives the totals LoadRows accumulates. Grouping then adds each shown amount
            ' again.
            Dim bd(2) As Double
            LoadRows(bd)
            ResultGrid.Rows.Clear()
            For be As Integer = 0 To _itemList.Count - 1
                ' Subtotals appear only when FirstCheckBox is checked and neither ThirdChoice nor
                ' FifthChoice is. Otherwise bc stays empty and the final AppendBalanceRows call
                ' adds nothing.
                If FirstCheckBox.Checked Then
                    If Not ThirdChoice.Checked And Not FifthChoice.Checked Then
                        ' Groups are runs of equal slot-4 values. A key that returns after a
                        ' different key starts a new group with its own balance and total rows.
                        If bc <> _itemList(be)(4) Then
                            AppendBalanceRows(bc, bd)
                            bc = _itemList(be)(4)
                        End If
                    End If
                End If
                ResultGrid.Rows.Add(1)
                bb = ResultGrid.RowCount - 1
                ResultGrid(FourthColumn.Name, bb).Value = _itemList(be)(0)
                ResultGrid(ThirdColumn.Name, bb).Value = _itemList(be)(1)
                ResultGrid(FifthColumn.Name, bb).Value = _itemList(be)(2)
                ResultGrid(FirstColumn.Name, bb).Value = _itemList(be)(3)
                ResultGrid(SecondColumn.Name, bb).Value = _itemList(be)(4)
                ' Slot 6 is tested before slot 5. A row where Val gives zero for both leaves both
                ' amount columns blank and adds to neither total.
                If Val(_itemList(be)(6)) > 0 Then
                    ResultGrid(SeventhColumn.Name, bb).Value = _itemList(be)(6)
                    ' The slot holds formatted text, so VB's implicit string-to-Double conversion
                    ' turns it back into a number here.
                    bd(2) += _itemList(be)(6)
                ElseIf Val(_itemList(be)(5)) > 0 Then
                    ResultGrid(SixthColumn.Name, bb).Value = _itemList(be)(5)
                    bd(1) += _itemList(be)(5)
                End If
                ResultGrid(TenthColumn.Name, bb).Value = _itemList(be)(7)
                ResultGrid(EleventhColumn.Name, bb).Value = _itemList(be)(8)
                ResultGrid(TwelfthColumn.Name, bb).Value = _itemList(be)(9)
                ResultGrid(ThirteenthColumn.Name, bb).Value = _itemList(be)(10)
                ResultGrid(EighthColumn.Name, bb).Value = _itemList(be)(11)
                ResultGrid(NinthColumn.Name, bb).Value = _itemList(be)(12)
            Next
            ' Closes the last group after the loop.
            AppendBalanceRows(bc, bd)
        Catch
            MsgBox(Err.Description)
        End Try
        ' These lines follow the Catch, so the panels switch and True is returned even after an
        ' error.
        FifthPanel.Visible = False
        GridListPanel.Visible = True
        GridListPanel.BringToFront()
        ResultGrid.Focus()
        Return True
    End Function
    ''' <summary>
    ''' Turns the report rows in ba into text using template bd. It appends a balancing row when the
    ''' totals in bc differ, then a total row. bc(1)=40 and bc(2)=10 gives 30 in slot 6 and totals
    ''' of 40 and 40. Returns empty text when ba is empty.
    ''' </summary>
    Private Function BuildReportText(ByRef ba As ArrayList, ByRef bb As ArrayList, ByRef bc() As Double, ByVal bd As String, ByVal be As String, ByVal bf() As Object) As String
        Dim bh As String = StringTable.EmptyText
        Try
            If ba.Count > 0 Then
                ' bd is ByVal, so the caller's template keeps its placeholder.
                bd = bd.Replace(StringTable.LookupString17188, StringTable.MarkupPrefixText & be & StringTable.GetCachedString8031)
                ' The row width comes from the late-bound Length of ba(0), so the first item must
                ' be an array.
                Dim bj() As Object = New Object(CInt(CallByName(ba(0), StringTable.LengthMemberName(), CallType.Get) - 1)) {}
                ReportHelpers.FillArrayRange(bj, StringTable.EmptyText, 0)
                bj(2) = StringTable.LookupString17173
                If bc(1) < bc(2) Then
                    bj(5) = ReportHelpers.FormatNumberValue(bc(2) - bc(1), StringTable.CachedText1523)
                    ba.Add(bj)
                    bc(1) += bc(2) - bc(1)
                ElseIf bc(1) > bc(2) Then
                    bj(6) = ReportHelpers.FormatNumberValue(bc(1) - bc(2), StringTable.CachedText1523)
                    ba.Add(bj)
                    bc(2) += bc(1) - bc(2)
                End If
                ' ReDim without Preserve gives a new array. The balancing row already added to ba
                ' still points to the old one and must not be overwritten.
                ReDim bj(bj.Length - 1)
                ReportHelpers.FillArrayRange(bj, StringTable.EmptyText, 0)
                bj(2) = StringTable.LookupString17189
                ' Unlike the grid version, the totals are wrapped in extra markup text.
                bj(5) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(bc(1), StringTable.CachedText1523) & StringTable.GetCachedString7953
                bj(6) = StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(bc(2), StringTable.CachedText1523) & StringTable.GetCachedString7953
                ba.Add(bj)
                ' bf is filled in place, so the caller's array also ends up holding ba.
                bf(0) = ba
                bb.Add(New Object() {StringTable.LookupString17190, bf})
                bh = ReportHelpers.RenderTableList(bb, bd)
            End If
            ' Removes two tokens from the rendered text. The check skips this when nothing was
            ' rendered.
            If bh <> StringTable.EmptyText Then
                bh = bh.Replace(StringTable.LookupString17191, StringTable.EmptyText)
                bh = bh.Replace(StringTable.LookupString17192, StringTable.EmptyText)
            End If
        Catch
            MsgBox(Err.Description)
        End Try
        ' These run even after an error. Because the parameters are ByRef, the caller's lists and
        ' totals are replaced with empty ones.
        bb = New ArrayList
        ba = New ArrayList
        bc = New Double() {0, 0, 0}
        Return bh
    End Function
#End Region
End Class
End Namespace
