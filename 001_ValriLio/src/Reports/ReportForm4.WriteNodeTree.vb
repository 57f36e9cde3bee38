' Builds one section of a text report from three database queries and writes it to a stream. The
' queries fill a shared list of seven-slot rows keyed by description, code and a numeric value,
' and each row is then written as a nested block. The first pass adds amounts from per-record
' detail lines, the second pass adds amounts, and the third subtracts them. All three passes must
' therefore run in this order on the same list before anything is written. The main form's
' progress bar is sized and captioned first, stepped for each first-pass record and closed at the
' end, and the returned prefix tells the next section whether a separator is needed.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.Data.OleDb
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports Microsoft.Win32
Imports Localization

Namespace Reports
Partial Public Class ReportForm4
    Inherits System.Windows.Forms.Form

#Region "PROCESS"

    ''' <summary>
    ''' Fills rows, an ArrayList of Object(6) arrays whose slots hold: 0 the key value read from the
    ''' data (later used as a percentage), 1 and 2 running totals, 3 the looked-up description, 4
    ''' the normalized code, 5 a formatted rate text and 6 a kind text. level is ByRef, and each
    ''' written row raises it by two and lowers it by two, so on a normal return the caller sees the
    ''' same level. Exceptions are reported in a message box instead of propagating, and prefix is
    ''' still returned.
    ''' </summary>
    Private Function WriteNodeTree(prefix As String, ByRef writer As System.IO.StreamWriter, formatted As Boolean, ByRef level As Integer, numberFormat As String) As String
        Try
            Dim counter As Integer = 0
            Dim headerCount As Integer = 0
            Dim indentText As String = StringTable.EmptyText
            Dim sourceName As String = StringTable.EmptyText
            Dim command As OleDbCommand = Nothing
            Dim reader As OleDbDataReader = Nothing
            Dim detailCommand As OleDbCommand = Nothing
            Dim detailReader As OleDbDataReader = Nothing
            Dim rows As New ArrayList
            Dim index As Integer = 0
            Dim include As Boolean = False
            Dim extraText As String = StringTable.EmptyText
            Dim description As String = StringTable.EmptyText
            Dim code As String = StringTable.EmptyText

            sourceName = StringTable.StringAt18037

            ' The progress bar maximum is the numeric value of a scalar query built on the same
            ' source the first pass reads; Val turns non-numeric text into 0.
            App.Forms2.MainForm.BP().B().Maximum = Val(Global.App.Forms.DataHelpers.QueryScalar(Global.App.Forms.DataHelpers.Db.connectionString, StringTable.StringAt17739 & sourceName, True))
            App.Forms2.MainForm.BP().A(StringTable.StringAt17749)

            ' The first-pass query is built by placing the source name between two fixed pieces of
            ' text.
            command = New OleDbCommand(StringTable.StringAt17740 & sourceName & StringTable.QuerySuffix, Global.App.Forms.DataHelpers.Db.connectionString)
            reader = command.ExecuteReader

            ' The list starts empty here and is shared by all three passes; nothing is written
            ' until the third pass has finished.
            rows = New ArrayList
            'Carico l'imponibile delle fatture immediate
            While reader.Read
                ' On any failure the handler closes the open detail reader and command and the
                ' main reader, then rethrows, so the outer handler reports the error and no reader
                ' stays open.
                Try
                    If Me.IsIncluded(reader(StringTable.StringAt7246)) Then
                        ' Records whose field equals 2 are kept only when the compared value is at
                        ' most 250000; every other record passing IsIncluded is kept.
                        If reader(StringTable.CachedText6030) = 2 Then
                            include = IIf(reader(StringTable.CachedString732) <= 250000, True, False)
                        Else
                            include = True
                        End If
                        If include Then
                            ' The normalized code is one part of the row key, so records whose raw
                            ' codes normalize to the same text share a row.
                            code = Me.NormalizeCode(reader(StringTable.GetStringSlot2417))
                            ' The description is looked up only for a positive id. Zero or less
                            ' leaves it empty, and an empty description is still a valid key part.
                            If reader(StringTable.LocalizedText7595) > 0 Then
                                description = Global.App.Forms.DataHelpers.QueryScalar(Global.App.Forms.DataHelpers.DataConnection.connectionString, StringTable.CachedText1527 & reader(StringTable.LocalizedText7595), True)
                            Else
                                description = StringTable.EmptyText
                            End If
                            index = 0
                            ' Detail lines are read only when this field's text differs from a
                            ' fixed string; otherwise the record contributes only through
                            ' AccumulateRecords.
                            If reader(StringTable.StringAt6520).ToString <> StringTable.GetString1018 Then
                                ' The detail query combines BalanceTools.Choice81 with the
                                ' record's id field, so its lines belong to this one record.
                                detailCommand = New OleDbCommand(StringTable.StringAt7187 & Global.App.Forms.BalanceTools.Choice81 & StringTable.StringAt7263 & reader(StringTable.GetStringSlot2343) & StringTable.GetStringSlot2341, Global.App.Forms.DataHelpers.Db.connectionString)
                                detailReader = detailCommand.ExecuteReader
                                While detailReader.Read
                                    Dim row(6) As Object
                                    ' Linear search for a row with the same description, code and
                                    ' detail value. If nothing matches, the loop ends with index
                                    ' equal to rows.Count, which the next test relies on; with an
                                    ' empty list the body never runs and index is already 0, which
                                    ' equals rows.Count.
                                    For index = 0 To rows.Count - 1
                                        If description = rows(index)(3) And code = rows(index)(4) And detailReader(StringTable.GetStringSlot2502) = rows(index)(0) Then
                                            row = rows(index)
                                            Exit For
                                        End If
                                    Next
                                    ' A new row is created with slots 1 and 2 left as Nothing. The
                                    ' late-bound += below treats Nothing as zero, so the first
                                    ' detail line sets the starting totals.
                                    If index = rows.Count Then
                                        row(0) = detailReader(StringTable.GetStringSlot2502)

                                        row(3) = description
                                        row(4) = code

                                        ' Slot 5 gets formatted text only when the value is
                                        ' positive. Slot 6 gets one of two fixed texts depending
                                        ' on whether a field equals 2, and that choice later
                                        ' decides between one tax line and two half lines.
                                        row(5) = IIf(reader(StringTable.LocalizedText7669) > 0, Global.App.Forms.ReportHelpers.FormatNumberValue(reader(StringTable.LocalizedText7669), StringTable.GetString5799), StringTable.EmptyText)
                                        row(6) = IIf(reader(StringTable.CachedText1315) = 2, StringTable.StringAt18038, StringTable.StringAt18039)

                                        rows.Add(row)
                                        ' Points index at the row just added, so the accumulation
                                        ' below treats new and found rows alike.
                                        index = rows.Count - 1
                                    End If
                                    ' Both totals grow across every detail line and every record
                                    ' that shares the key. For example, two lines with values 100
                                    ' and 50 under one key leave slot 1 at 150.
                                    rows(index)(1) += detailReader(StringTable.GetStringSlot2460)
                                    rows(index)(2) += detailReader(StringTable.GetStringSlot2476)
                                End While

                                ' The detail reader is closed for each record because the next
                                ' record opens a new one.
                                detailReader.Close()
                                detailCommand.Dispose()
                            End If

                            ' AccumulateRecords receives the same list and the current record, so
                            ' it can add to or extend rows before the next record is read.
                            Me.AccumulateRecords(rows, reader, Nothing)
                        End If
                    End If
                    ' Stepped once for each first-pass record, whether or not it was included.
                    App.Forms2.MainForm.BP().b()
                Catch ex As Exception
                    If detailReader IsNot Nothing AndAlso Not detailReader.IsClosed Then detailReader.Close()
                    If detailCommand IsNot Nothing Then detailCommand.Dispose()
                    Global.App.Forms.DataHelpers.CloseCommand(command, reader, Nothing)
                    Throw
                End Try
            End While
            ' The main reader is closed before the command variable is reused for the second pass.
            Global.App.Forms.DataHelpers.CloseCommand(command, reader, Nothing)

            ' The second pass adds to the same rows. A record counts only if its flag equals
            ' FlagText, its kind value is not 3, 5 or 6, and it meets the same 250000 rule as the
            ' first pass, applied here to a different value.
            Try
                command = New OleDbCommand(StringTable.StringAt17750, Global.App.Forms.DataHelpers.Db.connectionString)
                reader = command.ExecuteReader()
                While (reader.Read())
                    If Not Me.IsIncluded(reader(StringTable.StringAt7246)) Then
                        Continue While
                    End If
                    ' An exception while evaluating the condition, such as a comparison on a null
                    ' field, is swallowed and include stays False, so the record is skipped.
                    Try

                        include = False
                        If reader(StringTable.GetStringSlot2367) = StringTable.FlagText And reader(StringTable.GetStringSlot2365) <> 3 And reader(StringTable.GetStringSlot2365) <> 5 And reader(StringTable.GetStringSlot2365) <> 6 And (reader(StringTable.CachedText6030) <> 2 Or (reader(StringTable.CachedText6030) = 2 And reader(StringTable.LocalizedText7594) <= 250000)) Then

                            include = True
                        End If

                    Catch
                    End Try

                    If include Then
                        code = Me.NormalizeCode(reader(StringTable.GetStringSlot2417))
                        ' IIf evaluates both branches, so the description query runs even when
                        ' descriptionId is not positive, although only a positive id keeps its
                        ' result.
                        Dim descriptionId As Integer = Global.App.Forms.DataHelpers.QueryScalar(Global.App.Forms.DataHelpers.Db.connectionString, StringTable.StringAt17751 & reader(StringTable.GetStringSlot2366), True)
                        description = IIf(descriptionId > 0, Global.App.Forms.DataHelpers.QueryScalar(Global.App.Forms.DataHelpers.DataConnection.connectionString, StringTable.CachedText1527 & descriptionId, True), StringTable.EmptyText)

                        ' When this field is 1, the record's own values go straight into a row,
                        ' creating one if needed. Otherwise its detail lines are read, and they
                        ' can only add to rows that already exist.
                        If reader(StringTable.LocalizedText7601) = 1 Then
                            index = -1
                            For i As Integer = 0 To rows.Count - 1
                                If description = rows(i)(3) And code = rows(i)(4) And reader(StringTable.GetStringSlot2502) = rows(i)(0) Then
                                    index = i
                                    Exit For
                                End If
                            Next

                            If index = -1 Then
                                Dim row(6) As Object
                                ' lookupId repeats the query used for descriptionId, so the
                                ' description is rebuilt the same way; rate and kind come from two
                                ' more scalar queries keyed by the same id.
                                Dim lookupId As Integer = Global.App.Forms.DataHelpers.QueryScalar(Global.App.Forms.DataHelpers.Db.connectionString, StringTable.StringAt17751 & reader(StringTable.GetStringSlot2366), True)
                                Dim rate As Double = Global.App.Forms.DataHelpers.QueryScalar(Global.App.Forms.DataHelpers.Db.connectionString, StringTable.StringAt17752 & reader(StringTable.GetStringSlot2366), True)
                                Dim kind As String = Global.App.Forms.DataHelpers.QueryScalar(Global.App.Forms.DataHelpers.Db.connectionString, StringTable.StringAt18040 & reader(StringTable.GetStringSlot2366), True)

                                If lookupId > 0 Then
                                    description = Global.App.Forms.DataHelpers.QueryScalar(Global.App.Forms.DataHelpers.DataConnection.connectionString, StringTable.CachedText1527 & lookupId, True)
                                Else
                                    description = StringTable.EmptyText
                                End If

                                row(0) = reader(StringTable.GetStringSlot2502)
                                row(3) = description
                                row(4) = code

                                ' The rate text is stored only when the rate is positive. kind is
                                ' stored as returned, and the output step compares slot 6 against
                                ' StringAt18038 to choose the tax layout.
                                row(5) = IIf(rate > 0, Global.App.Forms.ReportHelpers.FormatNumberValue(rate, StringTable.GetString5799), StringTable.EmptyText)
                                row(6) = kind

                                rows.Add(row)
                                index = rows.Count - 1
                            End If

                            ' By this point a row was either found or added, so index is never -1
                            ' here.
                            If index > -1 Then
                                rows(index)(1) += reader(StringTable.GetStringSlot2501)
                                rows(index)(2) += reader(StringTable.GetStringSlot2476)
                            End If
                        Else
                            ' The detail query combines Choice88 and Choice10 with the record's
                            ' id. The Finally block closes lineReader even when reading fails.
                            Dim lineCommand As OleDbCommand = New OleDbCommand(StringTable.DetailQueryPrefix & Global.App.Forms.BalanceTools.Choice88 & StringTable.StringAt17753 & Global.App.Forms.BalanceTools.Choice10 & StringTable.StringAt7263 & reader(StringTable.GetStringSlot2343) & StringTable.GetStringSlot2341, Global.App.Forms.DataHelpers.Db.connectionString)
                            Dim lineReader As OleDbDataReader = lineCommand.ExecuteReader
                            Try
                            While lineReader.Read
                                index = -1
                                For i As Integer = 0 To rows.Count - 1
                                    If description = rows(i)(3) And code = rows(i)(4) And lineReader(StringTable.GetStringSlot2502) = rows(i)(0) Then
                                        index = i
                                        Exit For
                                    End If
                                Next
                                ' Unlike the first pass, lines with no matching row are dropped
                                ' instead of creating a row.
                                If index > -1 Then
                                    rows(index)(1) += lineReader(StringTable.GetStringSlot2460)
                                    rows(index)(2) += lineReader(StringTable.GetStringSlot2476)
                                End If
                            End While
                            Finally
                            Global.App.Forms.DataHelpers.CloseCommand(lineCommand, lineReader, Nothing)
                            End Try
                        End If

                    End If
                End While
                ' On a normal pass the reader closes here; on failure the Catch below closes it
                ' and rethrows to the outer handler.
                Global.App.Forms.DataHelpers.CloseCommand(command, reader, Nothing)
            Catch
                If reader IsNot Nothing AndAlso Not reader.IsClosed Then reader.Close()
                If command IsNot Nothing Then command.Dispose()
                Throw
            End Try

            ' The third pass mirrors the second but uses a different query and subtracts instead
            ' of adding, and its detail branch uses Choice09 instead of Choice10. For example, a
            ' row left at 150 in slot 1 by the earlier passes ends at 110 after a record here with
            ' 40.
            Try
                command = New OleDbCommand(StringTable.StringAt17754, Global.App.Forms.DataHelpers.Db.connectionString)
                reader = command.ExecuteReader()
                While (reader.Read())
                    If Not Me.IsIncluded(reader(StringTable.StringAt7246)) Then
                        Continue While
                    End If
                    Try

                        include = False
                        If reader(StringTable.GetStringSlot2367) = StringTable.FlagText And reader(StringTable.GetStringSlot2365) <> 3 And reader(StringTable.GetStringSlot2365) <> 5 And reader(StringTable.GetStringSlot2365) <> 6 And (reader(StringTable.CachedText6030) <> 2 Or (reader(StringTable.CachedText6030) = 2 And reader(StringTable.LocalizedText7594) <= 250000)) Then

                            include = True
                        End If

                    Catch
                    End Try

                    If include Then
                        code = Me.NormalizeCode(reader(StringTable.GetStringSlot2417))
                        Dim descriptionId As Integer = Global.App.Forms.DataHelpers.QueryScalar(Global.App.Forms.DataHelpers.Db.connectionString, StringTable.StringAt17751 & reader(StringTable.GetStringSlot2366), True)
                        description = IIf(descriptionId > 0, Global.App.Forms.DataHelpers.QueryScalar(Global.App.Forms.DataHelpers.DataConnection.connectionString, StringTable.CachedText1527 & descriptionId, True), StringTable.EmptyText)

                        If reader(StringTable.LocalizedText7601) = 1 Then
                            index = -1
                            For i As Integer = 0 To rows.Count - 1
                                If description = rows(i)(3) And code = rows(i)(4) And reader(StringTable.GetStringSlot2502) = rows(i)(0) Then
                                    index = i
                                    Exit For
                                End If
                            Next

                            If index = -1 Then
                                Dim row(6) As Object
                                ' Recomputes the same code already set a few lines above for this
                                ' record.
                                code = Me.NormalizeCode(reader(StringTable.GetStringSlot2417))
                                Dim lookupId As Integer = Global.App.Forms.DataHelpers.QueryScalar(Global.App.Forms.DataHelpers.Db.connectionString, StringTable.StringAt17751 & reader(StringTable.GetStringSlot2366), True)
                                Dim rate As Double = Global.App.Forms.DataHelpers.QueryScalar(Global.App.Forms.DataHelpers.Db.connectionString, StringTable.StringAt17752 & reader(StringTable.GetStringSlot2366), True)
                                Dim kind As String = Global.App.Forms.DataHelpers.QueryScalar(Global.App.Forms.DataHelpers.Db.connectionString, StringTable.StringAt18040 & reader(StringTable.GetStringSlot2366), True)

                                If lookupId > 0 Then
                                    description = Global.App.Forms.DataHelpers.QueryScalar(Global.App.Forms.DataHelpers.DataConnection.connectionString, StringTable.CachedText1527 & lookupId, True)
                                Else
                                    description = StringTable.EmptyText
                                End If

                                row(0) = reader(StringTable.GetStringSlot2502)
                                row(3) = description
                                row(4) = code

                                row(5) = IIf(rate > 0, Global.App.Forms.ReportHelpers.FormatNumberValue(rate, StringTable.GetString5799), StringTable.EmptyText)
                                row(6) = kind

                                rows.Add(row)
                                index = rows.Count - 1
                            End If

                            If index > -1 Then
                                ' Subtracting into a new row starts from Nothing, treated as zero,
                                ' so a key seen only in this pass ends with negative totals.
                                rows(index)(1) -= reader(StringTable.GetStringSlot2501)
                                rows(index)(2) -= reader(StringTable.GetStringSlot2476)
                            End If
                        Else
                            Dim lineCommand As OleDbCommand = New OleDbCommand(StringTable.DetailQueryPrefix & Global.App.Forms.BalanceTools.Choice88 & StringTable.StringAt17753 & Global.App.Forms.BalanceTools.Choice09 & StringTable.StringAt7263 & reader(StringTable.GetStringSlot2343) & StringTable.GetStringSlot2341, Global.App.Forms.DataHelpers.Db.connectionString)
                            Dim lineReader As OleDbDataReader = lineCommand.ExecuteReader
                            Try
                            While lineReader.Read
                                index = -1
                                For i As Integer = 0 To rows.Count - 1
                                    If description = rows(i)(3) And code = rows(i)(4) And lineReader(StringTable.GetStringSlot2502) = rows(i)(0) Then
                                        index = i
                                        Exit For
                                    End If
                                Next
                                ' As in the second pass, detail lines with no matching row are
                                ' ignored.
                                If index > -1 Then
                                    rows(index)(1) -= lineReader(StringTable.GetStringSlot2460)
                                    rows(index)(2) -= lineReader(StringTable.GetStringSlot2476)
                                End If
                            End While
                            Finally
                            Global.App.Forms.DataHelpers.CloseCommand(lineCommand, lineReader, Nothing)
                            End Try
                        End If

                    End If
                End While
                ' On a normal pass the reader closes here; the Catch below handles the failure
                ' path.
                Global.App.Forms.DataHelpers.CloseCommand(command, reader, Nothing)
            Catch
                If reader IsNot Nothing AndAlso Not reader.IsClosed Then reader.Close()
                If command IsNot Nothing Then command.Dispose()
                Throw
            End Try

            'Stampo i risultati divisi per codice cliente
            For index = 0 To rows.Count - 1
                ' Each row is written as a nested block. This per-row Try swallows errors, so a
                ' failing row is skipped and writing continues with the next one.
                Try
                    'imponibile riga credit
                    indentText = Space(level * 2)
                    ' When formatted, the indent is two spaces per level; otherwise it is trimmed
                    ' to nothing and CachedText1528 is also left off every write.
                    indentText = IIf(formatted, indentText, indentText.Trim)
                    ' The section header with the incoming prefix is written once, before the
                    ' first row, so an empty list writes no header at all.
                    If headerCount = 0 Then
                        writer.Write(indentText & prefix & StringTable.StringAt18041 & IIf(formatted, StringTable.CachedText1528, StringTable.EmptyText))
                        headerCount += 1
                    End If

                    level += 1
                    indentText = Space(level * 2)
                    indentText = IIf(formatted, indentText, indentText.Trim)

                    ' The separator text comes before every block except the first.
                    writer.Write(indentText & IIf(index = 0, StringTable.EmptyText, StringTable.GetString1076) & StringTable.GetStringSlot2379 & IIf(formatted, StringTable.CachedText1528, StringTable.EmptyText))

                    level += 1
                    indentText = Space(level * 2)
                    indentText = IIf(formatted, indentText, indentText.Trim)

                    writer.Write(indentText & StringTable.StringAt18042 & rows(index)(6) & StringTable.GetStringSlot2383 & IIf(formatted, StringTable.CachedText1528, StringTable.EmptyText))
                    ' Writes one of two fixed texts depending on whether the row's description is
                    ' empty.
                    writer.Write(indentText & StringTable.StringAt18043 & IIf(rows(index)(3) <> StringTable.EmptyText, StringTable.CachedText1434, StringTable.StringAt17755) & StringTable.GetStringSlot2383 & IIf(formatted, StringTable.CachedText1528, StringTable.EmptyText))
                    ' Mid takes the first two characters of the code; a shorter code is written
                    ' whole.
                    writer.Write(indentText & StringTable.GetString5018 & Mid(rows(index)(4), 1, 2) & StringTable.GetStringSlot2383 & IIf(formatted, StringTable.CachedText1528, StringTable.EmptyText))
                    ' The rate line appears only when slot 5 reads as nonzero. Val of the text is
                    ' divided by 100 and rounded to two decimals, so text reading 1250 prints as
                    ' 12.5, and empty text gives 0 and skips the line.
                    If Val(rows(index)(5)) <> 0 Then
                        writer.Write(indentText & StringTable.StringAt18026 & Math.Round(Val(rows(index)(5)) / 100, 2).ToString & StringTable.GetString1076 & IIf(formatted, StringTable.CachedText1528, StringTable.EmptyText))
                    End If
                    writer.Write(indentText & StringTable.StringAt18030 & Global.App.Forms.ReportHelpers.FormatNumberValue(rows(index)(0), StringTable.GetString5799) & StringTable.GetString1076 & IIf(formatted, StringTable.CachedText1528, StringTable.EmptyText))
                    writer.Write(indentText & StringTable.GetString5021 & Global.App.Forms.ReportHelpers.FormatNumberValue(rows(index)(1), numberFormat).Trim & StringTable.GetString1076 & IIf(formatted, StringTable.CachedText1528, StringTable.EmptyText))


                    ' Slot 0 acts as a percentage of slot 1. If the kind equals StringAt18038, one
                    ' value of slot1*slot0/100 is written; otherwise the same amount is split into
                    ' two equal halves using /200. With slot 1 = 1000 and slot 0 = 22, that gives
                    ' 220 in the first case and 110 twice in the other.
                    If rows(index)(6) = StringTable.StringAt18038 Then
                        writer.Write(indentText & StringTable.GetString5022 & Global.App.Forms.ReportHelpers.FormatNumberValue(rows(index)(1) * rows(index)(0) / 100, numberFormat).Trim & StringTable.GetString1076 & IIf(formatted, StringTable.CachedText1528, StringTable.EmptyText))
                    Else
                        writer.Write(indentText & StringTable.GetString5023 & Global.App.Forms.ReportHelpers.FormatNumberValue(rows(index)(1) * rows(index)(0) / 200, numberFormat).Trim & StringTable.GetString1076 & IIf(formatted, StringTable.CachedText1528, StringTable.EmptyText))
                        writer.Write(indentText & StringTable.GetString5024 & Global.App.Forms.ReportHelpers.FormatNumberValue(rows(index)(1) * rows(index)(0) / 200, numberFormat).Trim & StringTable.GetString1076 & IIf(formatted, StringTable.CachedText1528, StringTable.EmptyText))
                    End If

                    ' Slot 2 is written last and formatted with the caller's numberFormat.
                    writer.Write(indentText & StringTable.StringAt18031 & Global.App.Forms.ReportHelpers.FormatNumberValue(rows(index)(2), numberFormat).Trim & IIf(formatted, StringTable.CachedText1528, StringTable.EmptyText))

                    ' Level drops in two steps that match the two raises, closing the block, so a
                    ' completed row leaves level where it started.
                    level -= 1
                    indentText = Space(level * 2)
                    indentText = IIf(formatted, indentText, indentText.Trim)

                    writer.Write(indentText & StringTable.GetStringSlot2483 & IIf(formatted, StringTable.CachedText1528, StringTable.EmptyText))

                    level -= 1
                    indentText = Space(level * 2)
                    indentText = IIf(formatted, indentText, indentText.Trim)
                Catch
                End Try
            Next
            ' After the For loop index equals rows.Count, so this is true only when at least one
            ' row existed. The prefix then becomes the separator text for the next section.
            If index > 0 Then
                'VIRGOLA FINALE
                writer.Write(indentText & StringTable.GetStringSlot2359 & IIf(formatted, StringTable.CachedText1528, StringTable.EmptyText))
                prefix = StringTable.GetString1076
            End If

            ' The progress bar is closed here, at the end of the successful path.
            App.Forms2.MainForm.BP().Close()
        Catch ex As Exception
            ' The error is shown to the user and not rethrown, so the caller continues with the
            ' returned prefix.
            MsgBox(StringTable.StringAt18044 & Err.Description)
        End Try
        Return prefix
    End Function

#End Region
End Class
End Namespace
