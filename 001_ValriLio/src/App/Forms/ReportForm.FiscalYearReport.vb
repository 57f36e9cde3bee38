' Builds a fiscal-year summary from two database queries and writes it either as a
' template-rendered export table or as fixed-width text lines. BuildReport first zero-fills a
' thirteen-slot accumulator. It then feeds every row of both queries through UpdateTotals, each
' query with its own choice value, so both add into the same totals. Only after both readers are
' closed do the export path and the text path read that shared accumulator, listing periods 4 to
' 12 first and then 1 to 3.
#Region "Imports"

Imports System
Imports System.Math
Imports System.Convert
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports MessagingToolkit.QRCode.Codec
Imports MessagingToolkit.QRCode.Codec.Data
Imports Localization

#End Region

Namespace App.Forms
    Partial Public Class ReportForm
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' Returns True both on success and after a caught exception has been shown in a message
        ''' box.
        ''' </summary>
        Public Function BuildReport() As Object

            Try

                Dim N As Object
                Dim HR As Object
                Dim SourceQueryCurrencyNo As Object = False
                Dim SourceQueryCurrencySum As Object = False

                ' Index 0 is unused, and the other slots form three groups of two arrays plus two
                ' scalar totals: 1, 2 with 3, 4; 5, 6 with 7, 8; and 9, 10 with 11, 12. The output
                ' keeps this pairing, putting scalar 3 under the column of array 1, scalar 4 under
                ' array 2, and so on. Each array has 13 elements, so it can be read at indexes 1
                ' to 12 directly.
                Dim SourceCurrencySum As Object = New Object(12) {}

                SourceCurrencySum(1) = New Object(12) {}
                ' Each array is zero-filled before any rows are read, so a period that no row
                ' touches still reports a numeric zero.
                Call ReportHelpers.FillArrayRange(SourceCurrencySum(1), 0R, 0)
                SourceCurrencySum(2) = New Object(12) {}
                Call ReportHelpers.FillArrayRange(SourceCurrencySum(2), 0R, 0)

                SourceCurrencySum(3) = 0R
                SourceCurrencySum(4) = 0R

                SourceCurrencySum(5) = New Object(12) {}
                Call ReportHelpers.FillArrayRange(SourceCurrencySum(5), 0R, 0)
                SourceCurrencySum(6) = New Object(12) {}
                Call ReportHelpers.FillArrayRange(SourceCurrencySum(6), 0R, 0)

                SourceCurrencySum(7) = 0R
                SourceCurrencySum(8) = 0R

                SourceCurrencySum(9) = New Object(12) {}
                Call ReportHelpers.FillArrayRange(SourceCurrencySum(9), 0R, 0)
                SourceCurrencySum(10) = New Object(12) {}
                Call ReportHelpers.FillArrayRange(SourceCurrencySum(10), 0R, 0)

                SourceCurrencySum(11) = 0R
                SourceCurrencySum(12) = 0R

                ' The command and reader are class fields, so each pair is closed before the
                ' fields are reassigned for the second query. The Catch block closes whichever
                ' pair the fields hold at that moment.
                _dbCommand = New OleDbCommand(StringTable.StringAt32675(), DataHelpers.ConnectionHolder2.connectionString)
                _dataReader = _dbCommand.ExecuteReader

                While _dataReader.Read

                    ' Rows of this first query go into the shared accumulator with Choice33. The
                    ' second query passes Choice35 into the same array, so both contribute to one
                    ' set of totals.
                    UpdateTotals(SourceCurrencySum, BalanceTools.Choice33)

                End While

                Call DataHelpers.CloseCommandReader(_dbCommand, _dataReader, Nothing)

                _dbCommand = New OleDbCommand(StringTable.StringAt32676(), DataHelpers.ConnectionHolder2.connectionString)
                _dataReader = _dbCommand.ExecuteReader

                While _dataReader.Read

                    UpdateTotals(SourceCurrencySum, BalanceTools.Choice35)

                End While

                Call DataHelpers.CloseCommandReader(_dbCommand, _dataReader, Nothing)

                ' The export option on the main form chooses between two outputs. One is a row
                ' list rendered into a template file and stored in OutputBuffer. The other is text
                ' lines appended one by one through AppendToBuffer.
                If App.Forms2.MainForm.GetInstance().GetExportOption().Checked Then

                    Dim SourceCurrency As String = StringTable.Blank()
                    Dim SourceExport As ArrayList = New ArrayList()
                    Dim SourceHead As ArrayList = New ArrayList()
                    ' SourceUnit holds one row of nine columns: the label and eight figures.
                    ' SourceExportSum has upper bound 9, so it has ten elements: index 0 later
                    ' takes the row list, and 1 to 9 take one heading per column.
                    Dim SourceUnit As Object() = New Object(8) {}
                    Dim SourceExportSum As Object() = New Object(SourceUnit.Length) {}

                    ReportHelpers.OutputBuffer = StringTable.Blank()

                    SourceExportSum(1) = StringTable.StringAt17799()
                    SourceExportSum(2) = StringTable.LookupString18616()
                    SourceExportSum(3) = StringTable.LookupString18617()
                    SourceExportSum(4) = StringTable.StringAt32677()
                    SourceExportSum(5) = StringTable.StringAt32678()
                    SourceExportSum(6) = StringTable.StringAt32679()
                    SourceExportSum(7) = StringTable.StringAt32680()
                    SourceExportSum(8) = StringTable.StringAt32681()
                    SourceExportSum(9) = StringTable.StringAt32682()

                    ' Three specific report types each load their own template file, and any other
                    ' report type falls back to a fourth template.
                    Dim SourceVal As Integer = ReportHelpers.CurrentReportType

                    Select Case SourceVal
                        Case ReportHelpers.Slot24

                            SourceCurrency = App.Forms2.FileHelper.FileSystem.ReadAllText(DataHelpers.TemplatePath & StringTable.LookupString18627())
                        Case ReportHelpers.Slot25

                            SourceCurrency = App.Forms2.FileHelper.FileSystem.ReadAllText(DataHelpers.TemplatePath & StringTable.LookupString18628())
                        Case ReportHelpers.Slot26

                            SourceCurrency = App.Forms2.FileHelper.FileSystem.ReadAllText(DataHelpers.TemplatePath & StringTable.LookupString18629())
                        Case Else

                            SourceCurrency = App.Forms2.FileHelper.FileSystem.ReadAllText(DataHelpers.TemplatePath & StringTable.LookupString18630())

                    End Select

                    ' Running subtotal per column, with index 0 unused. It sums rounded row
                    ' figures and is reset after each subtotal row.
                    Dim SourceContainerSum As Double() = New Double(8) {}

                    ' The listing starts at period 4, runs to 12, and then wraps to periods 1 to
                    ' 3.
                    For N = 4 To 12

                        ' A fresh array is needed for every row because the ArrayList stores a
                        ' reference. Reusing one array would make every stored row show the last
                        ' values written.
                        SourceUnit = New Object(SourceUnit.Length - 1) {}
                        SourceUnit(0) = GetLabelText(N)

                        SourceUnit(1) = Math.Round(SourceCurrencySum(1)(N), 0)
                        SourceUnit(2) = Math.Round(SourceCurrencySum(2)(N), 0)

                        SourceUnit(3) = Math.Round(SourceCurrencySum(5)(N), 0)
                        SourceUnit(4) = Math.Round(SourceCurrencySum(6)(N), 0)
                        SourceUnit(5) = Math.Round(SourceCurrencySum(9)(N), 0)
                        SourceUnit(6) = Math.Round(SourceCurrencySum(10)(N), 0)

                        ' Differences are taken before rounding, so they can differ from
                        ' subtracting the rounded columns. For example, with 10.6 in slot 6 and
                        ' 3.4 in slot 5, column 7 gets Round(7.2) = 7, while columns 4 and 3 show
                        ' 11 and 3.
                        SourceUnit(7) = Math.Round(SourceCurrencySum(6)(N) - SourceCurrencySum(5)(N), 0)
                        SourceUnit(8) = Math.Round(SourceCurrencySum(10)(N) - SourceCurrencySum(9)(N), 0)

                        SourceExport.Add(SourceUnit)

                        ' Subtotals add the figures already rounded for the row, so each subtotal
                        ' equals the sum of the rows listed in its group.
                        SourceContainerSum(1) += SourceUnit(1)
                        SourceContainerSum(2) += SourceUnit(2)
                        SourceContainerSum(3) += SourceUnit(3)
                        SourceContainerSum(4) += SourceUnit(4)
                        SourceContainerSum(5) += SourceUnit(5)
                        SourceContainerSum(6) += SourceUnit(6)
                        SourceContainerSum(7) += SourceUnit(7)
                        SourceContainerSum(8) += SourceUnit(8)

                        ' True only for N = 6, 9 or 12. For N = 7, both inequalities hold, Not
                        ' makes the test false, and N = 12 is false. For N = 9, N <> 9 is false,
                        ' so Not gives true. This splits periods 4 to 12 into three groups of
                        ' three.
                        If Not (N <> 6 And N <> 9) Or N = 12 Then

                            SourceUnit = New Object(SourceUnit.Length - 1) {}

                            Select Case N

                                Case 6

                                    ' On subtotal and total rows, column 0 holds a string array of
                                    ' caption plus the string form of True, while plain period
                                    ' rows hold just the label text. RenderTableList receives both
                                    ' forms.
                                    SourceUnit(0) = New String() {StringTable.LookupString18631(), True}

                                Case 9

                                    SourceUnit(0) = New String() {StringTable.LookupString18632(), True}

                                Case 12

                                    SourceUnit(0) = New String() {StringTable.LookupString18633(), True}

                            End Select

                            ' Subtotal figures are wrapped between the same pair of strings used
                            ' on every total row below, while plain period rows carry bare rounded
                            ' numbers.
                            SourceUnit(1) = StringTable.LookupString18634() & SourceContainerSum(1) & StringTable.LookupString18635()
                            SourceUnit(2) = StringTable.LookupString18634() & SourceContainerSum(2) & StringTable.LookupString18635()
                            SourceUnit(3) = StringTable.LookupString18634() & SourceContainerSum(3) & StringTable.LookupString18635()
                            SourceUnit(4) = StringTable.LookupString18634() & SourceContainerSum(4) & StringTable.LookupString18635()
                            SourceUnit(5) = StringTable.LookupString18634() & SourceContainerSum(5) & StringTable.LookupString18635()
                            SourceUnit(6) = StringTable.LookupString18634() & SourceContainerSum(6) & StringTable.LookupString18635()
                            SourceUnit(7) = StringTable.LookupString18634() & SourceContainerSum(7) & StringTable.LookupString18635()
                            SourceUnit(8) = StringTable.LookupString18634() & SourceContainerSum(8) & StringTable.LookupString18635()

                            SourceExport.Add(SourceUnit)

                            ' Reset so the next group starts from zero. After N = 12 this also
                            ' clears the sums before periods 1 to 3 are added.
                            SourceContainerSum(1) = 0R
                            SourceContainerSum(2) = 0R
                            SourceContainerSum(3) = 0R
                            SourceContainerSum(4) = 0R
                            SourceContainerSum(5) = 0R
                            SourceContainerSum(6) = 0R
                            SourceContainerSum(7) = 0R
                            SourceContainerSum(8) = 0R

                        End If

                    Next N

                    ' Periods 1 to 3 accumulate into SourceContainerSum, but no subtotal row is
                    ' emitted inside this loop. The row built after the loop carries their total.
                    For N = 1 To 3

                        SourceUnit = New Object(SourceUnit.Length - 1) {}
                        SourceUnit(0) = GetLabelText(N)

                        SourceUnit(1) = Math.Round(SourceCurrencySum(1)(N), 0)
                        SourceUnit(2) = Math.Round(SourceCurrencySum(2)(N), 0)

                        SourceUnit(3) = Math.Round(SourceCurrencySum(5)(N), 0)
                        SourceUnit(4) = Math.Round(SourceCurrencySum(6)(N), 0)
                        SourceUnit(5) = Math.Round(SourceCurrencySum(9)(N), 0)
                        SourceUnit(6) = Math.Round(SourceCurrencySum(10)(N), 0)

                        SourceUnit(7) = Math.Round(SourceCurrencySum(6)(N) - SourceCurrencySum(5)(N), 0)
                        SourceUnit(8) = Math.Round(SourceCurrencySum(10)(N) - SourceCurrencySum(9)(N), 0)

                        SourceExport.Add(SourceUnit)

                        SourceContainerSum(1) += SourceUnit(1)
                        SourceContainerSum(2) += SourceUnit(2)
                        SourceContainerSum(3) += SourceUnit(3)
                        SourceContainerSum(4) += SourceUnit(4)
                        SourceContainerSum(5) += SourceUnit(5)
                        SourceContainerSum(6) += SourceUnit(6)
                        SourceContainerSum(7) += SourceUnit(7)
                        SourceContainerSum(8) += SourceUnit(8)

                    Next N

                    ' This row totals only periods 1 to 3, because the running sums were cleared
                    ' at N = 12.
                    SourceUnit = New Object(SourceUnit.Length - 1) {}
                    SourceUnit(0) = New String() {StringTable.LookupString18636(), True}

                    SourceUnit(1) = StringTable.LookupString18634() & SourceContainerSum(1) & StringTable.LookupString18635()
                    SourceUnit(2) = StringTable.LookupString18634() & SourceContainerSum(2) & StringTable.LookupString18635()
                    SourceUnit(3) = StringTable.LookupString18634() & SourceContainerSum(3) & StringTable.LookupString18635()
                    SourceUnit(4) = StringTable.LookupString18634() & SourceContainerSum(4) & StringTable.LookupString18635()
                    SourceUnit(5) = StringTable.LookupString18634() & SourceContainerSum(5) & StringTable.LookupString18635()
                    SourceUnit(6) = StringTable.LookupString18634() & SourceContainerSum(6) & StringTable.LookupString18635()
                    SourceUnit(7) = StringTable.LookupString18634() & SourceContainerSum(7) & StringTable.LookupString18635()
                    SourceUnit(8) = StringTable.LookupString18634() & SourceContainerSum(8) & StringTable.LookupString18635()

                    SourceExport.Add(SourceUnit)

                    ' An all-blank row separates the group subtotals from the grand total.
                    SourceUnit = New Object(SourceUnit.Length - 1) {}

                    SourceUnit(0) = StringTable.Blank()
                    SourceUnit(1) = StringTable.Blank()
                    SourceUnit(2) = StringTable.Blank()
                    SourceUnit(3) = StringTable.Blank()
                    SourceUnit(4) = StringTable.Blank()
                    SourceUnit(5) = StringTable.Blank()
                    SourceUnit(6) = StringTable.Blank()
                    SourceUnit(7) = StringTable.Blank()
                    SourceUnit(8) = StringTable.Blank()

                    SourceExport.Add(SourceUnit)

                    ' The grand total comes from the scalar slots filled while reading, not from
                    ' the rows above, so after rounding it can differ from adding the four
                    ' subtotal rows. Columns 7 and 8 subtract the scalar totals before rounding,
                    ' as the period rows do.
                    SourceUnit = New Object(SourceUnit.Length - 1) {}
                    SourceUnit(0) = New String() {StringTable.LookupString18637(), True}

                    SourceUnit(1) = StringTable.LookupString18634() & Math.Round(SourceCurrencySum(3), 0) & StringTable.LookupString18635()
                    SourceUnit(2) = StringTable.LookupString18634() & Math.Round(SourceCurrencySum(4), 0) & StringTable.LookupString18635()
                    SourceUnit(3) = StringTable.LookupString18634() & Math.Round(SourceCurrencySum(7), 0) & StringTable.LookupString18635()
                    SourceUnit(4) = StringTable.LookupString18634() & Math.Round(SourceCurrencySum(8), 0) & StringTable.LookupString18635()
                    SourceUnit(5) = StringTable.LookupString18634() & Math.Round(SourceCurrencySum(11), 0) & StringTable.LookupString18635()
                    SourceUnit(6) = StringTable.LookupString18634() & Math.Round(SourceCurrencySum(12), 0) & StringTable.LookupString18635()
                    SourceUnit(7) = StringTable.LookupString18634() & Math.Round(SourceCurrencySum(8) - SourceCurrencySum(7), 0) & StringTable.LookupString18635()
                    SourceUnit(8) = StringTable.LookupString18634() & Math.Round(SourceCurrencySum(12) - SourceCurrencySum(11), 0) & StringTable.LookupString18635()

                    SourceExport.Add(SourceUnit)

                    ' Called before the table entry is appended, so anything it adds to SourceHead
                    ' comes ahead of the table in the rendered list.
                    Call BuildReportRows(SourceHead, StringTable.StringAt32683(), True, StringTable.Blank(), False, False)

                    SourceExportSum(0) = SourceExport
                    ' Clone copies only the outer array. The row list at index 0 is the same
                    ' ArrayList object, not a copy.
                    SourceHead.Add({StringTable.LookupString18639(), SourceExportSum.Clone})

                    ' The rendered result replaces OutputBuffer, which was cleared at the start of
                    ' this branch.
                    ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(SourceHead, SourceCurrency)

                Else

                    If ReportHelpers.TitleStyleStart <> StringTable.Blank() Then

                        ReportHelpers.AppendToBuffer(Handle, ReportHelpers.TitleStyleStart & DataHelpers.SettingsStore(DataHelpers.HeaderLine1Key) & ReportHelpers.TitleStyleEnd)

                        ReportHelpers.AppendToBuffer(Handle, DataHelpers.SettingsStore(DataHelpers.HeaderLine2Key))
                        ReportHelpers.AppendToBuffer(Handle, DataHelpers.SettingsStore(DataHelpers.HeaderLine3Key) & StringTable.GetString5772() & DataHelpers.SettingsStore(DataHelpers.HeaderLine4Key))
                        ReportHelpers.AppendToBuffer(Handle, DataHelpers.SettingsStore(DataHelpers.HeaderLine5Key) & StringTable.GetString8683() & DataHelpers.SettingsStore(DataHelpers.HeaderLine6Key))

                    Else

                        ReportHelpers.AppendToBuffer(Handle, DataHelpers.CenterText(DataHelpers.SettingsStore(DataHelpers.HeaderLine1Key), 56))
                        ReportHelpers.AppendToBuffer(Handle, DataHelpers.CenterText(DataHelpers.SettingsStore(DataHelpers.HeaderLine2Key), 56))
                        ReportHelpers.AppendToBuffer(Handle, DataHelpers.CenterText(DataHelpers.SettingsStore(DataHelpers.HeaderLine3Key) & StringTable.GetString5772() + DataHelpers.SettingsStore(DataHelpers.HeaderLine4Key), 56))
                        ReportHelpers.AppendToBuffer(Handle, DataHelpers.CenterText(DataHelpers.SettingsStore(DataHelpers.HeaderLine5Key) & StringTable.GetString8683() + DataHelpers.SettingsStore(DataHelpers.HeaderLine6Key), 56))

                    End If

                    ReportHelpers.AppendToBuffer(Handle, StringTable.GetString1155())

                    ReportHelpers.AppendToBuffer(Handle, DataHelpers.CenterText(StringTable.StringAt32683(), 56))
                    ' Report title and the period range, from PeriodStart to PeriodEnd, are each
                    ' centered to the same 56-character width as the header.
                    ReportHelpers.AppendToBuffer(Handle, DataHelpers.CenterText(DateHelper.FormatDate(DataHelpers.PeriodStart, True) + StringTable.GetCachedString7956() + DateHelper.FormatDate(DataHelpers.PeriodEnd, True), 56))
                    ReportHelpers.AppendToBuffer(Handle, StringTable.GetString1155())

                    ReportHelpers.AppendToBuffer(Handle, StringTable.StringAt32684())

                    ReportHelpers.AppendToBuffer(Handle, StringTable.StringAt32685())
                    ReportHelpers.AppendToBuffer(Handle, StringTable.StringAt32686())

                    ' The text layout shows only the figures of arrays 1 and 2. Slots 5, 6, 9 and
                    ' 10 appear only in the export path.
                    For N = 4 To 12

                        HR = StringTable.StringAt32687()

                        HR = HR + DataHelpers.PadText(GetLabelText(N), 16, " "c)
                        HR = HR + StringTable.StringAt32687()
                        ' Only positive values are formatted. A zero or negative amount prints 11
                        ' spaces followed by a placeholder string instead.
                        HR = HR + IIf(SourceCurrencySum(1)(N) > 0, ReportHelpers.FormatNumberValue(SourceCurrencySum(1)(N), StringTable.CachedString18257()), Space(11) & StringTable.StringAt32688())
                        HR = HR + StringTable.StringAt32687()
                        HR = HR + IIf(SourceCurrencySum(2)(N) > 0, ReportHelpers.FormatNumberValue(SourceCurrencySum(2)(N), StringTable.CachedString18257()), Space(11) & StringTable.StringAt32688())
                        HR = HR + StringTable.StringAt32687()

                        ReportHelpers.AppendToBuffer(Handle, HR)
                        ReportHelpers.AppendToBuffer(Handle, StringTable.StringAt32689())

                    Next N

                    For N = 1 To 3

                        HR = StringTable.StringAt32687()

                        HR = HR + DataHelpers.PadText(GetLabelText(N), 16, " "c)
                        HR = HR + StringTable.StringAt32687()
                        HR = HR + IIf(SourceCurrencySum(1)(N) > 0, ReportHelpers.FormatNumberValue(SourceCurrencySum(1)(N), StringTable.CachedString18257()), Space(11) & StringTable.StringAt32688())
                        HR = HR + StringTable.StringAt32687()
                        HR = HR + IIf(SourceCurrencySum(2)(N) > 0, ReportHelpers.FormatNumberValue(SourceCurrencySum(2)(N), StringTable.CachedString18257()), Space(11) & StringTable.StringAt32688())
                        HR = HR + StringTable.StringAt32687()

                        ReportHelpers.AppendToBuffer(Handle, HR)

                        ' After the last period listed, N = 3, a different closing line replaces
                        ' the row separator used between the other rows.
                        If N = 3 Then

                            ReportHelpers.AppendToBuffer(Handle, StringTable.StringAt32690())

                        Else

                            ReportHelpers.AppendToBuffer(Handle, StringTable.StringAt32689())

                        End If

                    Next N

                    ' The total row reads scalar slots 3 and 4 rather than summing the period
                    ' rows. It uses its own border strings and the same positive-only rule for
                    ' each figure.
                    HR = StringTable.StringAt32691()

                    HR = HR + DataHelpers.PadText(StringTable.TotalCaption(), 16, " "c)
                    HR = HR + StringTable.GetString8740()
                    HR = HR + IIf(SourceCurrencySum(3) > 0, ReportHelpers.FormatNumberValue(SourceCurrencySum(3), StringTable.CachedString18257()), Space(11) & StringTable.StringAt32688())
                    HR = HR + StringTable.GetString8740()
                    HR = HR + IIf(SourceCurrencySum(4) > 0, ReportHelpers.FormatNumberValue(SourceCurrencySum(4), StringTable.CachedString18257()), Space(11) & StringTable.StringAt32688())
                    HR = HR + StringTable.StringAt32692()

                    ReportHelpers.AppendToBuffer(Handle, HR)

                    ReportHelpers.AppendToBuffer(Handle, StringTable.StringAt32684())

                End If

            Catch SourceException As Exception

                ' Closes the command and reader the fields hold when the error occurs, then shows
                ' the text of the current error in a critical message box.
                Call DataHelpers.CloseCommandReader(_dbCommand, _dataReader, Nothing)
                MsgBox(Err.Description, MsgBoxStyle.Critical)

            End Try

            ' Reached both after normal completion and after the Catch block, so the result is the
            ' same either way.
            Return True

        End Function

    End Class
End Namespace
