' Exports a report into an Excel workbook and handles two small option panels on the report form.
' The export copies a template workbook into the export folder under a name built from the session
' number. It fills the first sheet through late-bound cell writes, one section for each entry of a
' fixed eight-item group list, each section filled from its own OleDb query, and updates running
' tallies in rows 2 to 5 as rows are written. It then saves, quits Excel and opens the file. The
' choice handler turns the checked radio button into a key, writes it to the grid's current cell
' and to the database, then closes its panel the same way the export does.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class ReportForm
    Inherits Form

    ''---------------------------------LUU: 14/01/2020
    Private Sub OnExportClick(sender As Object, e As EventArgs)
        ' The Excel application and workbook are declared outside the Try so the outer Catch can
        ' still close and quit whatever was opened before a failure.
        Dim l_oBook As Excel.Application = Nothing
        Dim l_oExBooks As Excel.Workbook = Nothing
        Try
            ' The output path is export folder + fixed name + DataHelpers.SessionNumber +
            ' extension, so every export within one session targets the same file.
            Dim l_cFilePath As String = DataHelpers.ExportFolder & StringTable.GetString4968() & DataHelpers.SessionNumber & StringTable.GetFileExtension()
            Dim l_cTemplateName As String = StringTable.GetString4969()
            ' An old copy is removed first; a failed delete is only reported, and the export
            ' carries on to the overwriting copy below.
            If Forms2.FileHelper.FileSystem.FileExists(l_cFilePath) Then
                Try
                    Forms2.FileHelper.FileSystem.DeleteFile(l_cFilePath)
                Catch ex As Exception
                    MsgBox(Err.Description, MsgBoxStyle.OkOnly)
                End Try
            End If
            ' The copy runs with overwrite set to True, so the workbook opened next starts as the
            ' template rather than as an earlier export.
            Forms2.FileHelper.FileSystem.CopyFile(DataHelpers.TemplateFolder & StringTable.GetString1043() & l_cTemplateName, l_cFilePath, True)
            l_oBook = New Excel.Application
            l_oExBooks = l_oBook.Workbooks.Open(l_cFilePath)
            ' Only the first worksheet is written.
            Dim l_oExSheet As Excel.Worksheet = l_oExBooks.Worksheets(1)
            ' These two arrays are parallel: index i of l_arrHoDem is the section heading for the
            ' group at index i of l_arrIn, so both must keep the same length and order.
            Dim l_arrHoDem As String() = {StringTable.GetString4970(), StringTable.GetString4971(), StringTable.GetString4972(), StringTable.GetString4973(), StringTable.GetString4974(), StringTable.GetString4975(), StringTable.GetString4976(), StringTable.GetString4977()}
            Dim l_arrIn As String() = {StringTable.GetString4714(), StringTable.GetString4702(), StringTable.GetString4667(), StringTable.GetString4669(), StringTable.GetString4668(), StringTable.GetString4670(), StringTable.GetString4715(), StringTable.GetString4703()}
            ' l_nRow is the next row to write. l_nNo numbers rows within a section and restarts at
            ' 1 per group. l_nCol is the next column of the per-group summary in rows 2 and 3,
            ' starting at column 7.
            Dim l_nRow As Int32 = 2
            Dim l_nNo As Int32 = 1
            Dim l_nCol As Int32 = 7
            CallByName(l_oExSheet.Cells(l_nRow, StringTable.CachedText1436()), StringTable.GetCachedString2987(), CallType.Let, DataHelpers.TitleText)
            ''----------------
            l_nRow += 1
            CallByName(l_oExSheet.Cells(l_nRow, StringTable.CachedString700()), StringTable.GetCachedString2987(), CallType.Let, DataHelpers.SubtitleText)
            ''----------------
            l_nRow += 1
            ' Rows 2 to 4 take the title, subtitle and title again; the following jump of 3 leaves
            ' l_nRow at 7.
            CallByName(l_oExSheet.Cells(l_nRow, StringTable.CachedString700()), StringTable.GetCachedString2987(), CallType.Let, DataHelpers.TitleText)
            ''-------------------
            l_nRow += 3
            BARProcess.Visible = True
            BARProcess.Value = 0
            ' The bar counts groups, not rows: its maximum is 8, with one step per group.
            BARProcess.Maximum = l_arrIn.Length
            For l_icolnd As Int32 = 0 To l_arrIn.Length - 1
                Try
                    l_nNo = 1
                    Try
                        ' Errors from stepping the bar are swallowed so the progress display
                        ' cannot stop the export.
                        BARProcess.Value += 1
                    Catch ex As Exception
                    End Try
                    ' The query is built by concatenation around the group name. When
                    ' GetRadioButton07 is checked, a fixed text replaces the clause that carries
                    ' ExportLock.
                    Dim l_oCmd As New OleDbCommand(StringTable.GetString4978() & l_arrIn(l_icolnd) & StringTable.GetString1059() & IIf(GetRadioButton07.Checked, StringTable.GetDefaultText(), StringTable.GetString4979() & ExportLock & StringTable.GetString1059()) & StringTable.GetString4980(), DataHelpers.ConnectionHolder2.connectionString)
                    ' A failure here drops into the group-level Catch, so that group is skipped
                    ' silently and the loop moves on to the next one.
                    Dim l_oReader As OleDbDataReader = l_oCmd.ExecuteReader()
                    Dim l_oCell As Object
                    ' Each record becomes one sheet row; the inner Try keeps one failing record
                    ' from ending its group.
                    While l_oReader.Read()
                        Try
                            ''-------------------------------------
                            If l_nNo = 1 Then
                                CallByName(l_oExSheet.Cells(2, l_nCol), StringTable.GetCachedString2987(), CallType.Let, UCase(l_arrIn(l_icolnd)))
                                ' Row 3 of the summary column takes a scalar from a second query
                                ' derived from this group's own command text: the text up to a
                                ' marker, with one fragment replaced.
                                CallByName(l_oExSheet.Cells(3, l_nCol), StringTable.GetCachedString2987(), CallType.Let, DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, l_oCmd.CommandText.Substring(0, l_oCmd.CommandText.IndexOf(StringTable.GetString4981())).Replace(StringTable.GetStringSlot2361(), StringTable.GetStringSlot2362()), True))
                                l_nCol += 1
                                ' Trace for the first non-empty group: l_nRow goes from 7 to 8 for
                                ' the heading, then to 9 for the first data row. For later groups
                                ' the same step leaves one blank row between the previous section
                                ' and the new heading.
                                l_nRow += 1
                                CallByName(l_oExSheet.Cells(l_nRow, StringTable.CachedText1436()), StringTable.GetCachedString2987(), CallType.Let, l_arrHoDem(l_icolnd))
                                ' The heading row is bolded across a fixed column range and filled
                                ' with the colour of a reference cell in the template, so the
                                ' template controls section styling.
                                l_oExSheet.Range(StringTable.CachedText1436() & l_nRow & StringTable.GetString4982() & l_nRow).Font.Bold = True
                                l_oExSheet.Range(StringTable.CachedText1436() & l_nRow & StringTable.GetString4982() & l_nRow).Interior.Color = l_oExSheet.Range(StringTable.GetString4983()).Interior.Color
                                l_nRow += 1
                            End If
                            ''--------------------------------------
                            CallByName(l_oExSheet.Cells(l_nRow, StringTable.CachedText1436()), StringTable.GetCachedString2987(), CallType.Let, l_nNo)
                            CallByName(l_oExSheet.Cells(l_nRow, StringTable.GetColumn1()), StringTable.GetCachedString2987(), CallType.Let, UCase(l_arrIn(l_icolnd)))
                            CallByName(l_oExSheet.Cells(l_nRow, StringTable.CachedString700()), StringTable.GetCachedString2987(), CallType.Let, l_oReader(StringTable.GetString4662()).ToString)
                            CallByName(l_oExSheet.Cells(l_nRow, StringTable.LazyString2010()), StringTable.GetCachedString2987(), CallType.Let, l_oReader(StringTable.GetString4664()).ToString)
                            CallByName(l_oExSheet.Cells(l_nRow, StringTable.CachedText1434()), StringTable.GetCachedString2987(), CallType.Let, l_oReader(StringTable.GetString3815()).ToString)
                            CallByName(l_oExSheet.Cells(l_nRow, StringTable.CachedText1208()), StringTable.GetCachedString2987(), CallType.Let, l_oReader(StringTable.GetStringSlot2616()).ToString)
                            CallByName(l_oExSheet.Cells(l_nRow, StringTable.GetColumn2()), StringTable.GetCachedString2987(), CallType.Let, l_oReader(StringTable.GetString4666()).ToString)
                            CallByName(l_oExSheet.Cells(l_nRow, StringTable.GetColumn3()), StringTable.GetCachedString2987(), CallType.Let, l_oReader(StringTable.GetString4673()).ToString)
                            CallByName(l_oExSheet.Cells(l_nRow, StringTable.GetString3807()), StringTable.GetCachedString2987(), CallType.Let, l_oReader(StringTable.GetString3826()).ToString)
                            CallByName(l_oExSheet.Cells(l_nRow, StringTable.GetColumn4()), StringTable.GetCachedString2987(), CallType.Let, l_oReader(StringTable.GetStringSlot2644()).ToString)
                            CallByName(l_oExSheet.Cells(l_nRow, StringTable.GetColumn5()), StringTable.GetCachedString2987(), CallType.Let, l_oReader(StringTable.GetString4676()).ToString)
                            CallByName(l_oExSheet.Cells(l_nRow, StringTable.CachedText1209()), StringTable.GetCachedString2987(), CallType.Let, l_oReader(StringTable.GetString4678()).ToString)
                            CallByName(l_oExSheet.Cells(l_nRow, StringTable.GetText3650()), StringTable.GetCachedString2987(), CallType.Let, l_oReader(StringTable.GetString4680()).ToString)
                            CallByName(l_oExSheet.Cells(l_nRow, StringTable.GetString1102()), StringTable.GetCachedString2987(), CallType.Let, l_oReader(StringTable.GetString3836()).ToString)
                            CallByName(l_oExSheet.Cells(l_nRow, StringTable.LazyString2147()), StringTable.GetCachedString2987(), CallType.Let, l_oReader(StringTable.GetString3837()).ToString)
                            CallByName(l_oExSheet.Cells(l_nRow, StringTable.CachedText1210()), StringTable.GetCachedString2987(), CallType.Let, l_oReader(StringTable.CachedText1283()).ToString)
                            CallByName(l_oExSheet.Cells(l_nRow, StringTable.GetText3649()), StringTable.GetCachedString2987(), CallType.Let, l_oReader(StringTable.GetString4681()).ToString)
                            CallByName(l_oExSheet.Cells(l_nRow, StringTable.CachedText1438()), StringTable.GetCachedString2987(), CallType.Let, l_oReader(StringTable.GetString4660()).ToString)
                            CallByName(l_oExSheet.Cells(l_nRow, StringTable.CachedText1437()), StringTable.GetCachedString2987(), CallType.Let, l_oReader(StringTable.GetString4655()).ToString)
                            CallByName(l_oExSheet.Cells(l_nRow, StringTable.CachedText1416()), StringTable.GetCachedString2987(), CallType.Let, l_oReader(StringTable.GetString4654()).ToString)
                            ' This field's value is matched against four keys, and each match adds
                            ' one to a tally cell in rows 2 to 5 of one column. Values matching
                            ' none of them are written but not counted.
                            Select Case l_oReader(StringTable.GetString4655()).ToString
                                Case StringTable.CachedText1436()
                                    l_oCell = l_oExSheet.Cells(2, StringTable.CachedText1438())
                                    ' The cell is read and written back through late binding, so
                                    ' the tally builds on whatever the template cell holds when
                                    ' the export starts.
                                    CallByName(l_oCell, StringTable.GetCachedString2987(), CallType.Let, CallByName(l_oCell, StringTable.GetCachedString2987(), CallType.Get) + 1)
                                Case StringTable.CachedText1438()
                                    l_oCell = l_oExSheet.Cells(3, StringTable.CachedText1438())
                                    CallByName(l_oCell, StringTable.GetCachedString2987(), CallType.Let, CallByName(l_oCell, StringTable.GetCachedString2987(), CallType.Get) + 1)
                                Case StringTable.CachedText1210()
                                    l_oCell = l_oExSheet.Cells(4, StringTable.CachedText1438())
                                    CallByName(l_oCell, StringTable.GetCachedString2987(), CallType.Let, CallByName(l_oCell, StringTable.GetCachedString2987(), CallType.Get) + 1)
                                Case StringTable.GetString1102()
                                    l_oCell = l_oExSheet.Cells(5, StringTable.CachedText1438())
                                    CallByName(l_oCell, StringTable.GetCachedString2987(), CallType.Let, CallByName(l_oCell, StringTable.GetCachedString2987(), CallType.Get) + 1)
                            End Select
                            ' A second field is tallied the same way in another column. Here a
                            ' match also replaces the raw value just written to the status column
                            ' with a status text, while unmatched values stay as read.
                            Select Case l_oReader(StringTable.GetString4654()).ToString
                                Case StringTable.CachedText1436()
                                    l_oCell = l_oExSheet.Cells(2, StringTable.CachedText1437())
                                    CallByName(l_oCell, StringTable.GetCachedString2987(), CallType.Let, CallByName(l_oCell, StringTable.GetCachedString2987(), CallType.Get) + 1)
                                    CallByName(l_oExSheet.Cells(l_nRow, StringTable.CachedText1416()), StringTable.GetCachedString2987(), CallType.Let, StringTable.GetStatusText1())
                                Case StringTable.CachedText1438()
                                    l_oCell = l_oExSheet.Cells(3, StringTable.CachedText1437())
                                    CallByName(l_oCell, StringTable.GetCachedString2987(), CallType.Let, CallByName(l_oCell, StringTable.GetCachedString2987(), CallType.Get) + 1)
                                    CallByName(l_oExSheet.Cells(l_nRow, StringTable.CachedText1416()), StringTable.GetCachedString2987(), CallType.Let, StringTable.GetStatusText2())
                                Case StringTable.CachedText1210()
                                    l_oCell = l_oExSheet.Cells(4, StringTable.CachedText1437())
                                    CallByName(l_oCell, StringTable.GetCachedString2987(), CallType.Let, CallByName(l_oCell, StringTable.GetCachedString2987(), CallType.Get) + 1)
                                    CallByName(l_oExSheet.Cells(l_nRow, StringTable.CachedText1416()), StringTable.GetCachedString2987(), CallType.Let, StringTable.DecodedText3058())
                                Case StringTable.GetString1102()
                                    l_oCell = l_oExSheet.Cells(5, StringTable.CachedText1437())
                                    CallByName(l_oCell, StringTable.GetCachedString2987(), CallType.Let, CallByName(l_oCell, StringTable.GetCachedString2987(), CallType.Get) + 1)
                                    CallByName(l_oExSheet.Cells(l_nRow, StringTable.CachedText1416()), StringTable.GetCachedString2987(), CallType.Let, StringTable.GetStatusText3())
                            End Select
                            ''--------------------------'
                            CallByName(l_oExSheet.Cells(l_nRow, StringTable.CachedText1211()), StringTable.GetCachedString2987(), CallType.Let, l_oReader(StringTable.GetString3917()).ToString())
                        Catch ex As Exception
                        End Try
                        ' Row and number advance even when filling the row failed, so a failing
                        ' record leaves a partly filled or empty row and the numbering keeps
                        ' counting.
                        l_nRow += 1
                        l_nNo += 1
                    End While
                    ' Reached only when the read loop ends normally; if the group throws first,
                    ' the command and reader are not passed to DestroyObjectNow.
                    DataHelpers.DestroyObjectNow(l_oCmd, l_oReader, Nothing)
                Catch ex As Exception
                End Try
            Next
            ''-------------------------------
            BARProcess.Visible = False
            ' Save writes the filled copy in place, so Close(False) has nothing left to discard,
            ' and Quit ends the Excel instance started above.
            If Not IsNothing(l_oExBooks) Then
                l_oExBooks.Save()
                l_oExBooks.Close(False)
            End If
            If Not IsNothing(l_oBook) Then
                l_oBook.Quit()
            End If
            ' The UI reset and opening of the file happen only on success. On failure the panel is
            ' left as it was and only the error is shown.
            ResetAfterExport(sender, e)
            DataHelpers.RunProgram(l_cFilePath)
        Catch ex As Exception
            ' Err.Description reports the caught exception. Each cleanup step then runs in its own
            ' Try, so a failure closing the workbook still lets Excel be quit.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            Try
                If Not IsNothing(l_oExBooks) Then l_oExBooks.Close(False)
            Catch
            End Try
            Try
                If Not IsNothing(l_oBook) Then l_oBook.Quit()
            Catch
            End Try
        End Try
    End Sub
    ''--------------------------------LUU: 14/01/2020
    Private Sub ResetAfterExport(sender As Object, e As EventArgs)
        ' Hides the export panel and hands control back to the ribbon and the grid.
        GetPanel02.Visible = False
        RIBBON.Enabled = True
        HostConnection.Focus()
    End Sub
    ''--------------------------------------------------------------------
    ''' <summary>
    ''' This is the default when none of options 03 to 05 is checked. If more than one is checked,
    ''' the later check wins.
    ''' </summary>
    Private Sub ApplyChoiceClick(sender As Object, e As EventArgs)
        ' The key starts as the default and is overwritten by each checked button in turn.
        Dim l_cKey As String = StringTable.GetString1102()
        If GetRadioButton03.Checked Then
            l_cKey = StringTable.CachedText1436()
        End If
        If GetRadioButton04.Checked Then
            l_cKey = StringTable.CachedText1438()
        End If
        If GetRadioButton05.Checked Then
            l_cKey = StringTable.CachedText1210()
        End If
        ' The grid's current cell is set first, then the same key is stored through a statement
        ' built from the key and ErrorCount.
        HostConnection.CurrentCell.Value = l_cKey
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4762() & l_cKey & StringTable.GetText3712() & ErrorCount, False, True, StringTable.GetDefaultText())
        ResetAfterChoice(sender, e)
    End Sub
    ''' <summary>
    ''' Mirrors ResetAfterExport for the choice panel.
    ''' </summary>
    Private Sub ResetAfterChoice(sender As Object, e As EventArgs)
        GetPanel01.Visible = False
        RIBBON.Enabled = True
        HostConnection.Focus()
    End Sub
    Private Sub OpenHelpClick(sender As Object, e As EventArgs)
        ' Opens the help file from the help folder in a maximized, focused window.
        DataHelpers.LaunchFile(StringTable.GetString4984(), DataHelpers.HelpFolder, AppWinStyle.MaximizedFocus)
    End Sub

End Class
End Namespace
