' Fills a text template from a list of name/value pairs and gives table values special handling. A
' plain value is applied by calling a method on the template string, named by a string-table
' entry, with the name and value as arguments. For an array value, the code finds that field's
' repeating section between a start marker and an end marker. It builds one name/value list per
' row, wraps the values according to which report-mode radio button is checked, and expands each
' row by calling itself. The expanded rows replace the section, and errors are shown in a message
' box before processing moves on.
Namespace App.Forms
    Partial Public Class ReportForm3
        Inherits Form

        ''' <summary>
        ''' Each entry of fields is indexed as (0) name and (1) value. The template is rebuilt field
        ''' by field in list order, so a later field works on the output of earlier ones. The
        ''' template is returned as far as it got, even after an error.
        ''' </summary>
        Private Function ExpandTemplate(fields As ArrayList, template As String,
                                        Optional flag As Boolean = False) As String
            Try
                Dim parts As String() = New String(1) {}
                For i As Integer = 0 To fields.Count - 1
                    Try
                        ' An array value is treated as a table: element 0 holds the rows and
                        ' elements 1 onward hold the column names.
                        If fields(i)(1).GetType.IsArray Then
                            Dim body As String = Localization.StringTable.GetDefaultString()
                            Dim rowValues As ArrayList
                            ' The markers are string-table text placed around the field name.
                            ' section(1) is the text repeated per row, and section(2) and
                            ' section(3) are used below as the text before and after it.
                            Dim section() As Object = DataHelpers.ExtractSection(Localization.StringTable.GetCachedString7940() & fields(i)(0) & Localization.StringTable.GetString5209(), Localization.StringTable.GetCachedString7941() & fields(i)(0) & Localization.StringTable.GetString5209(), template)
                            ' When no section is found for this field, the template is left as it
                            ' is and the next field is processed.
                            If Not IsNothing(section(1)) Then
                                Dim found As Boolean = False
                                ' The row count comes from a property of the rows object whose
                                ' name is held in the string table. For a count of 3, lastRow is 2
                                ' and rows 0 to 2 are expanded.
                                Dim lastRow As Integer = CallByName(fields(i)(1)(0), Localization.StringTable.GetString823(), CallType.Get) - 1
                                For r As Integer = 0 To lastRow
                                    Try
                                        ' A new list is made for each row, so the column names map
                                        ' only to this row's cells.
                                        rowValues = New ArrayList
                                        Dim rowTemplate As String
                                        ' The column count is read from the table array itself,
                                        ' and names start at index 1. A value of 4 gives
                                        ' lastColumn 3, which pairs names 1 to 3 with row cells 0
                                        ' to 2.
                                        Dim lastColumn As Integer = CallByName(fields(i)(1), Localization.StringTable.GetString5707(), CallType.Get) - 1
                                        For c As Integer = 1 To lastColumn
                                            Try
                                                ' A cell that is Nothing becomes the string table's
                                                ' default string, so the recursive call always has a
                                                ' value to insert for every column name.
                                                rowValues.Add(New Object() {fields(i)(1)(c), IIf(IsNothing(fields(i)(1)(0)(r)(c - 1)), Localization.StringTable.GetDefaultString(), fields(i)(1)(0)(r)(c - 1))})
                                            Catch
                                                ' If building the entry fails, it is retried with
                                                ' the raw cell value; a second failure is caught by
                                                ' the row handler and skips the row.
                                                rowValues.Add(New Object() {fields(i)(1)(c), fields(i)(1)(0)(r)(c - 1)})
                                            End Try
                                        Next
                                        ' Each row starts from the unchanged section text, so a
                                        ' marker swap made below affects only this row.
                                        rowTemplate = section(1)
                                        ' The mode branches are tested in order and the first
                                        ' checked button wins. When no button is checked, the
                                        ' values go in unwrapped.
                                        If GetRdStdSingle().Checked = True Then
                                            Dim row As Array = fields(i)(1)(0)(r)
                                            Try
                                                ' A flag of 2 in cell 3 leaves the row unwrapped.
                                                ' Otherwise, a row with an empty first cell and a
                                                ' non-empty third cell gets one pair of wrappers
                                                ' plus a marker replacement, and every other row
                                                ' gets the other pair.
                                                If row(3) <> 2 Then
                                                    If Len(row(0)) = 0 And Len(row(2)) > 0 Then
                                                        For k As Integer = 0 To rowValues.Count - 1
                                                            Try
                                                                rowValues(k)(1) = Localization.StringTable.StringAt32976() & rowValues(k)(1) & Localization.StringTable.StringAt32977()
                                                            Catch ex As Exception
                                                                MsgBox(Err.Description)
                                                            End Try
                                                        Next
                                                        rowTemplate = section(1).ToString.Replace(Localization.StringTable.GetString5837(), Localization.StringTable.Text30763())
                                                    Else
                                                        For k As Integer = 0 To rowValues.Count - 1
                                                            Try
                                                                rowValues(k)(1) = Localization.StringTable.GetPrefixString() & rowValues(k)(1) & Localization.StringTable.GetCachedString8031()
                                                            Catch ex As Exception
                                                                MsgBox(Err.Description)
                                                            End Try
                                                        Next
                                                        ' Among those other rows, only one with a first cell
                                                        ' and empty second and third cells also gets the
                                                        ' marker replaced.
                                                        If Len(row(0)) > 0 And Len(row(1)) = 0 And Len(row(2)) = 0 Then
                                                            rowTemplate = section(1).ToString.Replace(Localization.StringTable.GetString5837(), Localization.StringTable.Text30763())
                                                        End If
                                                    End If
                                                End If
                                            Catch ex As Exception
                                                MsgBox(Err.Description)
                                            End Try
                                        ElseIf SummaryRadioButton.Checked = True Then
                                            Dim row As Array = fields(i)(1)(0)(r)
                                            Try
                                                ' Summary mode uses cell 4 as its flag and tests the
                                                ' second cell instead of the third, but otherwise
                                                ' follows the same split as the first mode without
                                                ' replacing the marker in the else case.
                                                If row(4) <> 2 Then
                                                    If Len(row(0)) = 0 And Len(row(1)) > 0 Then
                                                        For k As Integer = 0 To rowValues.Count - 1
                                                            rowValues(k)(1) = Localization.StringTable.StringAt32976() & rowValues(k)(1) & Localization.StringTable.StringAt32977()
                                                        Next
                                                        rowTemplate = section(1).ToString.Replace(Localization.StringTable.GetString5837(), Localization.StringTable.Text30763())
                                                    Else
                                                        For k As Integer = 0 To rowValues.Count - 1
                                                            rowValues(k)(1) = Localization.StringTable.GetPrefixString() & rowValues(k)(1) & Localization.StringTable.GetCachedString8031()
                                                        Next
                                                    End If
                                                End If
                                            Catch ex As Exception
                                                MsgBox(Err.Description)
                                            End Try
                                        ElseIf DetailRadioButton.Checked = True Then
                                            Dim row As Array = fields(i)(1)(0)(r)
                                            Try
                                                ' Detail mode treats the row as two groups. Cell 6
                                                ' governs values 0 to 2 and cell 7 governs values 3
                                                ' to 5, so a row needs at least six values;
                                                ' otherwise the index error is caught and reported
                                                ' here.
                                                If row(6) <> 2 Then
                                                    If Len(row(0)) = 0 And Len(row(2)) > 0 Then
                                                        For k As Integer = 0 To 2
                                                            rowValues(k)(1) = Localization.StringTable.StringAt32976() & rowValues(k)(1) & Localization.StringTable.StringAt32977()
                                                        Next
                                                        rowTemplate = section(1).ToString.Replace(Localization.StringTable.GetString5837(), Localization.StringTable.Text30763())
                                                    Else
                                                        For k As Integer = 0 To 2
                                                            rowValues(k)(1) = Localization.StringTable.GetPrefixString() & rowValues(k)(1) & Localization.StringTable.GetCachedString8031()
                                                        Next
                                                    End If
                                                End If
                                            Catch ex As Exception
                                                MsgBox(Err.Description)
                                            End Try
                                            Try
                                                If row(7) <> 2 Then
                                                    ' The second group always gets the same wrappers
                                                    ' when its flag is not 2, and only the marker
                                                    ' replacement depends on cells 3 and 5.
                                                    For k As Integer = 3 To 5
                                                        rowValues(k)(1) = Localization.StringTable.GetPrefixString() & rowValues(k)(1) & Localization.StringTable.GetCachedString8031()
                                                    Next
                                                    If Len(row(3)) = 0 And Len(row(5)) > 0 Then
                                                        rowTemplate = section(1).ToString.Replace(Localization.StringTable.GetString5837(), Localization.StringTable.Text30763())
                                                    End If
                                                End If
                                            Catch ex As Exception
                                                MsgBox(Err.Description)
                                            End Try
                                        End If
                                        ' rowValues holds only plain values, so the inner call
                                        ' takes the plain branch for each column name and returns
                                        ' the filled row text.
                                        body &= ExpandTemplate(rowValues, rowTemplate)
                                    Catch
                                        ' A row that fails is reported and skipped, and nothing
                                        ' from it is added to body.
                                        MsgBox(Err.Description)
                                    End Try
                                Next
                                ' Text outside the section is kept and the section is replaced by
                                ' the joined rows. Any start or end marker for this field that is
                                ' still present is then removed.
                                template = section(2) & body & section(3)
                                template = template.Replace(Localization.StringTable.GetCachedString7940() & fields(i)(0) & Localization.StringTable.GetString5209(), Localization.StringTable.GetDefaultString())
                                template = template.Replace(Localization.StringTable.GetCachedString7941() & fields(i)(0) & Localization.StringTable.GetString5209(), Localization.StringTable.GetDefaultString())
                            End If
                        Else
                            ' A plain value is applied by invoking, on the template string, a
                            ' method whose name comes from the string table, with the name and
                            ' value as arguments; its result becomes the new template.
                            template = CallByName(template, Localization.StringTable.GetMemberName(), CallType.Method, fields(i)(0), fields(i)(1))
                        End If
                    Catch
                        ' An error on one field is reported, and the loop continues with the next
                        ' field using the template as it stood.
                        MsgBox(Err.Description)
                    End Try
                Next
            Catch ex As Exception
                ' Only an error outside the per-field handler reaches here, and it ends the loop
                ' early.
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            End Try
            Return template
        End Function

    End Class
End Namespace
