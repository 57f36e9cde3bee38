' Builds one section of a text report by tallying an amount column from a database query into four
' groups per type, then writing each non-empty group as nested, optionally indented lines.
' WriteSection reads the rows once, filters them through IsIncluded and a per-row lookup, and sums
' amounts into three arrays chosen by a type column value of 5, 6 or 2. It updates the main form's
' progress window during the read and closes it before writing. The caller's level counter is
' shared by reference and is back at its starting value once a section has been written in full.
' The returned string is the passed title when nothing was written, and a fixed separator text
' otherwise.
Imports System.ComponentModel
Imports System.IO
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports Localization
Imports App.Forms

Namespace Reports
Partial Public Class ReportForm4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the section to writer and returns the title to use afterwards. indent controls both
    ''' the leading spaces and whether each line ends with the CachedText1528 terminator. level is
    ''' the current nesting depth, moved up and down as blocks open and close. numberFormat applies
    ''' only to the type-6 value.
    ''' </summary>
    Private Function WriteSection(ByVal title As String, _
                        ByRef writer As System.IO.StreamWriter, _
                         ByVal indent As Boolean, _
                         ByRef level As Integer, _
                         ByVal numberFormat As String) As String
        Try


            Dim headerCount As Integer = 0
            Dim groupCount As Integer = 0
            Dim padding As String = StringTable.EmptyText()
            Dim extraText As String = StringTable.EmptyText()
            Dim nameText As String = StringTable.EmptyText()

            Dim command As System.Data.OleDb.OleDbCommand = Nothing
            Dim reader As System.Data.OleDb.OleDbDataReader = Nothing

            Dim extraCommand As System.Data.OleDb.OleDbCommand = Nothing
            Dim extraReader As System.Data.OleDb.OleDbDataReader = Nothing
            Dim rowList As New ArrayList
            Dim rowIndex As Integer = 0
            ' The progress bar maximum comes from a scalar query. Val turns a non-numeric result
            ' into 0, so CInt does not throw on text.
            Global.App.Forms2.MainForm.GetProgressForm().GetProgressBar().Maximum = CInt(Val(DataHelpers.ReadScalar(ConnectionHolder2.connectionString, StringTable.TextEntry17406(), True)))

            Global.App.Forms2.MainForm.GetProgressForm().SetMessage(StringTable.TextEntry17683())


            ' Only slots 1 to 4 are filled and written. 1 is a named row whose CachedText1315
            ' column is 2, 2 is a named row with any other value, and 3 and 4 are the same split
            ' for rows whose chosen name is blank.
            Dim type5Totals(4) As Double
            Dim type6Totals(4) As Double
            Dim type2Totals(4) As Double


            ' Runs against ConnectionHolder2's connection, the same one used for the progress
            ' count above.
            command = New System.Data.OleDb.OleDbCommand(StringTable.TextEntry17409(), ConnectionHolder2.connectionString)

            reader = command.ExecuteReader

            While reader.Read

                Try

                    ' Rows that IsIncluded rejects add nothing, but they still advance the
                    ' progress bar below.
                    If Me.IsIncluded(CInt(reader(StringTable.StringAt7246()))) = True Then

                        Try
                            ' The per-row lookup runs on ConnectionHolder's connection, with the
                            ' row's CachedString784 value appended to the query text. Any failure
                            ' here or in the bucketing is swallowed by the inner Catch, so that
                            ' row is silently left out of the totals.
                            Dim matchValue As Object = DataHelpers.ReadScalar(
                                ConnectionHolder.connectionString,
                                StringTable.GetString8613() & reader(StringTable.CachedString784()),
                                True)

                            ' Only these three lookup results lead to the name check. Any other
                            ' result sends the row to slot 1 or 2 whatever its name.
                            If (matchValue = StringTable.GetString4043() OrElse matchValue = StringTable.ExcludedValue()) OrElse matchValue = StringTable.IncludedValue() Then

                                ' The LocalizedText7613 column is used only when StringAt6533 is
                                ' positive and StringAt6439 is non-blank. Otherwise the name comes
                                ' from StringAt7202.
                                If (reader(StringTable.StringAt6533()) > 0) And (reader(StringTable.StringAt6439()).ToString.Trim() <> StringTable.EmptyText()) Then
                                    nameText = reader(StringTable.LocalizedText7613())
                                Else
                                    nameText = reader(StringTable.StringAt7202())
                                End If

                                ' A blank chosen name moves the row into the upper slot pair, 3 or
                                ' 4, instead of 1 or 2.
                                If nameText.Trim() = StringTable.EmptyText() Then

                                    ' A CachedText1315 value of exactly 2 picks the lower slot of
                                    ' the pair (3 here). Anything else picks the higher one (4).
                                    If reader(StringTable.CachedText1315()) = 2 Then
                                        ' The type column picks the array. Rows whose type is not
                                        ' 5, 6 or 2 are counted nowhere.
                                        If reader(StringTable.GetStringSlot2366()) = 5 Then
                                            type5Totals(3) += reader(StringTable.CachedString732())
                                        ElseIf reader(StringTable.GetStringSlot2366()) = 6 Then
                                            type6Totals(3) += reader(StringTable.CachedString732())
                                        ElseIf reader(StringTable.GetStringSlot2366()) = 2 Then
                                            type2Totals(3) += reader(StringTable.CachedString732())
                                        End If

                                    Else
                                        If reader(StringTable.GetStringSlot2366()) = 5 Then
                                            type5Totals(4) += reader(StringTable.CachedString732())
                                        ElseIf reader(StringTable.GetStringSlot2366()) = 6 Then
                                            type6Totals(4) += reader(StringTable.CachedString732())
                                        ElseIf reader(StringTable.GetStringSlot2366()) = 2 Then
                                            type2Totals(4) += reader(StringTable.CachedString732())
                                        End If
                                    End If

                                Else

                                    ' Same split for a named row: a value of 2 goes to slot 1 and
                                    ' anything else to slot 2.
                                    If reader(StringTable.CachedText1315()) = 2 Then
                                        If reader(StringTable.GetStringSlot2366()) = 5 Then
                                            type5Totals(1) += reader(StringTable.CachedString732())
                                        ElseIf reader(StringTable.GetStringSlot2366()) = 6 Then
                                            type6Totals(1) += reader(StringTable.CachedString732())
                                        ElseIf reader(StringTable.GetStringSlot2366()) = 2 Then
                                            type2Totals(1) += reader(StringTable.CachedString732())
                                        End If
                                    Else
                                        If reader(StringTable.GetStringSlot2366()) = 5 Then
                                            type5Totals(2) += reader(StringTable.CachedString732())
                                        ElseIf reader(StringTable.GetStringSlot2366()) = 6 Then
                                            type6Totals(2) += reader(StringTable.CachedString732())
                                        ElseIf reader(StringTable.GetStringSlot2366()) = 2 Then
                                            type2Totals(2) += reader(StringTable.CachedString732())
                                        End If

                                    End If
                                End If
                            Else

                                ' A row whose lookup result matched none of the three values is
                                ' bucketed as named, into slot 1 or 2.
                                If reader(StringTable.CachedText1315()) = 2 Then
                                    If reader(StringTable.GetStringSlot2366()) = 5 Then
                                        type5Totals(1) += reader(StringTable.CachedString732())
                                    ElseIf reader(StringTable.GetStringSlot2366()) = 6 Then
                                        type6Totals(1) += reader(StringTable.CachedString732())
                                    ElseIf reader(StringTable.GetStringSlot2366()) = 2 Then
                                        type2Totals(1) += reader(StringTable.CachedString732())
                                    End If
                                Else
                                    If reader(StringTable.GetStringSlot2366()) = 5 Then
                                        type5Totals(2) += reader(StringTable.CachedString732())
                                    ElseIf reader(StringTable.GetStringSlot2366()) = 6 Then
                                        type6Totals(2) += reader(StringTable.CachedString732())
                                    ElseIf reader(StringTable.GetStringSlot2366()) = 2 Then
                                        type2Totals(2) += reader(StringTable.CachedString732())
                                    End If
                                End If

                            End If


                        Catch ex As Exception

                        End Try
                    End If

                    ' Runs for each row unless reading the row or IsIncluded throws, since the
                    ' inner lookup errors are already caught.
                    Global.App.Forms2.MainForm.GetProgressForm().Advance()


                Catch ex As Exception

                End Try

            End While

            ' The reader is closed before the command is disposed, and both are closed before any
            ' output is written.
            reader.Close()
            command.Dispose()

            Global.App.Forms2.MainForm.GetProgressForm().Close()

            ' Groups are written in index order 1 to 4, so the group order in the output is fixed.
            For groupIndex As Integer = 1 To 4

                ' A group is written if any one of its three sums is above zero. For example,
                ' type5 = 0, type2 = 0 and type6 = 3.5 still writes the group with both zero
                ' lines. Groups whose sums are all zero or negative are skipped.
                If type5Totals(groupIndex) > 0 Or type2Totals(groupIndex) > 0 Or type6Totals(groupIndex) > 0 Then

                    ' The padding is two spaces per level, so level 3 gives six spaces. When
                    ' indent is False, Trim reduces it to an empty string.
                    padding = Space(level * 2)
                    padding = IIf(indent, padding, padding.Trim)
                    ' The title line and the StringAt18024 line are written once, before the first
                    ' group written. Each raises level by one, so the group lines sit two levels
                    ' deeper.
                    If headerCount = 0 Then
                        writer.Write(padding & title & StringTable.StringAt18062() & IIf(indent = True, StringTable.CachedText1528(), StringTable.EmptyText()))
                        level += 1
                        padding = Space(level * 2)
                        padding = IIf(indent, padding, padding.Trim)

                        writer.Write(padding & StringTable.StringAt18024() & IIf(indent = True, StringTable.CachedText1528(), StringTable.EmptyText()))
                        level += 1
                        padding = Space(level * 2)
                        padding = IIf(indent, padding, padding.Trim)

                        headerCount += 1
                    End If
                    ' Every group after the first is preceded by the GetString1076 separator, and
                    ' the first gets an empty prefix.
                    writer.Write(padding & (IIf(groupCount = 0, StringTable.EmptyText(), StringTable.GetString1076()) + StringTable.GetStringSlot2379()) & IIf(indent = True, StringTable.CachedText1528(), StringTable.EmptyText()))

                    ' Group contents go one level deeper than the group's opening line.
                    level += 1
                    padding = Space(level * 2)
                    padding = IIf(indent, padding, padding.Trim)

                    ' The label line is chosen by the slot index, so it matches the slot meanings
                    ' filled above.
                    Select Case groupIndex

                        Case 1
                            writer.Write(padding & StringTable.StringAt18063() & IIf(indent = True, StringTable.CachedText1528(), StringTable.EmptyText()))
                        Case 2
                            writer.Write(padding & StringTable.StringAt18064() & IIf(indent = True, StringTable.CachedText1528(), StringTable.EmptyText()))
                        Case 3
                            writer.Write(padding & StringTable.StringAt18065() & IIf(indent = True, StringTable.CachedText1528(), StringTable.EmptyText()))
                        Case 4
                            writer.Write(padding & StringTable.StringAt18066() & IIf(indent = True, StringTable.CachedText1528(), StringTable.EmptyText()))
                    End Select


                    ' The type-5 and type-2 sums use the default Double to text conversion. Only
                    ' the type-6 sum goes through FormatNumberValue with numberFormat.
                    writer.Write(padding & StringTable.StringAt18067() & type5Totals(groupIndex) & StringTable.GetString1076() & IIf(indent = True, StringTable.CachedText1528(), StringTable.EmptyText()))

                    writer.Write(padding & StringTable.StringAt18068() & type2Totals(groupIndex) & StringTable.GetString1076() & IIf(indent = True, StringTable.CachedText1528(), StringTable.EmptyText()))

                    writer.Write(padding & StringTable.CachedString18069() & ReportHelpers.FormatNumberValue(type6Totals(groupIndex), numberFormat).Trim & IIf(indent = True, StringTable.CachedText1528(), StringTable.EmptyText()))

                    ' Steps back out to the group's own level for its closing line, undoing the
                    ' increase made above.
                    level -= 1
                    padding = Space(level * 2)
                    padding = IIf(indent, padding, padding.Trim)
                    writer.Write(padding & StringTable.GetStringSlot2483() & IIf(indent = True, StringTable.CachedText1528(), StringTable.EmptyText()))
                    groupCount += 1
                End If

            Next

            ' The enclosing blocks are closed only when something was opened. Starting at level 1,
            ' the headers raise it to 3, each group goes to 4 and back to 3, and these two
            ' decrements return it to 1.
            If groupCount > 0 Then

                level -= 1
                padding = Space(level * 2)
                padding = IIf(indent, padding, padding.Trim)
                writer.Write(padding & StringTable.GetStringSlot2359() & IIf(indent = True, StringTable.CachedText1528(), StringTable.EmptyText()))

                level -= 1
                padding = Space(level * 2)
                padding = IIf(indent, padding, padding.Trim)
                writer.Write(padding & StringTable.GetStringSlot2483() & IIf(indent = True, StringTable.CachedText1528(), StringTable.EmptyText()))
                ' The caller gets GetString1076 back instead of the original title once this
                ' section has produced output.
                title = StringTable.GetString1076()

            End If

        Catch ex As Exception
            ' On any error a message box shows the description. Because level is passed by
            ' reference, it may be left at an intermediate depth, and the partial output already
            ' written stays in writer.
            MsgBox(StringTable.CachedString18070() & Err.Description)

        End Try
        ' If nothing was written or an error occurred, this is the title as passed in.
        Return title

    End Function


End Class
End Namespace
