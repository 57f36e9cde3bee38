' Imports a bank statement CSV into the XLSIMP table and handles the grid that lists imported
' rows. IMPORTExcelCsvFile reads the chosen file, starts at a row number the user enters, removes
' commas inside quoted fields, splits each line on commas and maps the columns by one of two
' layouts picked by IsIDBIFlag. Each accepted line becomes one XLSIMP row, inserted with its key
' and then filled by UPDATEs. SqlText and SqlNumber format values for the SQL. The grid handlers
' mark rows, total a column, enable the buttons, shade rows already present in BBOOK, and give
' Escape a two-stage exit.
Namespace ValriLio
Partial Public Class ImpExcel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Chooses the column layout, and the bank name in the start-row prompt, for
    ''' IMPORTExcelCsvFile.
    ''' </summary>
    Public IsIDBIFlag As Boolean

    Friend WithEvents DgXlsBank As System.Windows.Forms.DataGridView
    Friend WithEvents ChkAll As System.Windows.Forms.CheckBox
    Friend WithEvents btnTransfer As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PnlGrid As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents pnlbank As System.Windows.Forms.Panel
    Friend WithEvents BtnProceed As System.Windows.Forms.Button
    Friend WithEvents DgMARK As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DgRowNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgTransId As System.Windows.Forms.DataGridViewTextBoxColumn

    Private Function IMPORTExcelCsvFile() As Boolean
        Dim result As Boolean = False
        ' Slots 1 to 10 of fd hold one line's fields. The array is reused for every line, so a
        ' slot that is not assigned keeps the previous line's value.
        Dim fd() As Object = New Object(24) {}, ff, d
        Dim ar() As String = Nothing
        Dim xArray() As String = Nothing
        Dim TotalRecord, i As Integer

        Dim xDescribe, xTA As String

        xTA = ""
        OpenFileDialog1.Filter = "CSV File (*.csv)|*.csv|All Files (*.*)|*.*"
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Function
        ff = OpenFileDialog1.FileName
        If My.Computer.FileSystem.FileExists(ff) = True Then
            ar = Nothing
            ar = System.IO.File.ReadAllLines(ff)

            Dim xStart As String = InputBox("IMPORT START WITH ROW NUMBER : ", "XLS IMPORT - " & IIf(IsIDBIFlag, "IDBI BANK", "ICICI BANK"), "")
            ' A blank or non-numeric entry, including a cancelled InputBox, ends the import and
            ' returns False.
            If Not IsNumeric(xStart) Then Exit Function
            i = CInt(xStart)

            i = i - 1

            If MsgBox("Your import is start with '" & i + 1 & "'" & vbCrLf & "Are you sure to start Import Process ?", vbYesNo) = vbNo Then Exit Function
            For d = i To ar.Length - 1
                ' The outer Try discards any failing line and moves on. A blank or short line
                ' throws when a missing column is indexed, so nothing is written for it.
                Try
                    Try
                        ' A line starting with a quote is left as is. Otherwise commas inside
                        ' quoted fields are dropped with the quotes. Example: 1,abc,"1,234.50",x
                        ' becomes 1,abc,1234.50,x.
                        If ar(d).IndexOf("""") > 0 Then
                            Dim xPart() As String = ar(d).Split(""""c)
                            For q As Integer = 1 To xPart.Length - 1 Step 2 : xPart(q) = xPart(q).Replace(",", "") : Next
                            ar(d) = String.Join("", xPart)
                        End If
                    Catch ex As Exception

                    End Try

                    xArray = ar(d).Split(",")

                    ' Lines whose second column is blank are not imported.
                    If xArray(1).Trim <> "" Then
                        If IsIDBIFlag Then
                            ' This layout needs columns 0 to 8. Column 9 is optional and falls
                            ' back to "".
                            Try
                                fd(1) = xArray(0).ToString
                                fd(2) = xArray(1).Trim
                                fd(3) = xArray(2).Trim
                                fd(4) = xArray(3).Trim
                                fd(5) = xArray(4).Trim
                                fd(6) = xArray(5).Trim
                                fd(7) = xArray(6).Trim
                                fd(8) = xArray(7).Trim
                                fd(9) = xArray(8).Trim
                                Try
                                    fd(10) = xArray(9).Trim
                                Catch ex As Exception
                                    fd(10) = ""
                                End Try

                                xDescribe = fd(1) & Chr(13) & Chr(10)
                                xDescribe = xDescribe & fd(2) & Chr(13) & Chr(10)
                                xDescribe = xDescribe & fd(3) & Chr(13) & Chr(10)
                                xDescribe = xDescribe & fd(4) & Chr(13) & Chr(10)
                                xDescribe = xDescribe & fd(5) & Chr(13) & Chr(10)
                                xDescribe = xDescribe & fd(6) & Chr(13) & Chr(10)
                                xDescribe = xDescribe & fd(7) & Chr(13) & Chr(10)
                                xDescribe = xDescribe & fd(8) & Chr(13) & Chr(10)
                                xDescribe = xDescribe & fd(9) & Chr(13) & Chr(10)
                                xDescribe = xDescribe & fd(10) & Chr(13) & Chr(10)

                                ' The INSERT writes only the key and TRANSID. The UPDATEs below
                                ' find the row by this same SRNO, so it must be fetched once per
                                ' line and reused. Every field is read before this call, so a
                                ' short line throws before any row is written.
                                TotalRecord = Tool.GetNextId(Tool.structY.Con, "XLSIMP", -1)
                                Tool.DBQuery(Tool.structY.Con, "INSERT INTO XLSIMP (SRNO,TRANSID) VALUES (" & TotalRecord & ",'" & SqlText(fd(1)) & "')", True, True, "")

                                Dim xdate As String = ""
                                ' Converts the date to yyyymmdd with 1-based Mid. For example,
                                ' "05/03/24" becomes "20" & "24" & "03" & "05" = "20240305", and
                                ' "05/03/2024" becomes "20240305" the same way.
                                If fd(3).ToString.Length = 8 Then
                                    xdate = "20" & Mid(fd(3), 7, 2) & Mid(fd(3), 4, 2) & Mid(fd(3), 1, 2)
                                Else
                                    xdate = Mid(fd(3), 7, 4) & Mid(fd(3), 4, 2) & Mid(fd(3), 1, 2)
                                End If

                                ' SRNUMBER is d + 1, the line's 1-based position in the file. DESC
                                ' joins column 3 and column 6 with a space, and AMOUNT and BALANCE
                                ' come from columns 7 and 8.
                                Tool.DBQuery(Tool.structY.Con, "UPDATE XLSIMP SET [SRNUMBER] = " & d + 1 & ",[BDATE] = '" & SqlText(xdate) & "'," _
                                                                                          & "[CHQNO] = '" & SqlText(fd(5)) & "',[DESC] = '" & fd(4).ToString.Replace("'", "") & " " & SqlText(fd(7)) & "',[CRDB] = '" & SqlText(fd(6)) & "'," _
                                                                                          & "[ROWNO] = " & SqlNumber(fd(1)) & ", [AMOUNT] = " & SqlNumber(fd(8)) & ",[BALANCE] = " & SqlNumber(fd(9)) & " WHERE [SRNO] = " & TotalRecord, True, True, "")
                                ' REMARK joins the optional column 9 with column 6.
                                Tool.DBQuery(Tool.structY.Con, "UPDATE XLSIMP SET [REMARK] = '" & fd(10).ToString.Replace("'", "") & " " & SqlText(fd(7)) & "' WHERE [SRNO] = " & TotalRecord, True, True, "")

                            Catch ex As Exception
                            End Try
                        Else
                            ' In this layout column 3 is skipped and TRANSID comes from column 1,
                            ' not column 0. CHQNO, DESC, CRDB, AMOUNT and BALANCE come from
                            ' columns 4 to 8.
                            fd(1) = xArray(0).ToString
                            fd(2) = xArray(1).Trim
                            fd(3) = xArray(2).Trim
                            fd(4) = xArray(4).Trim
                            fd(5) = xArray(5).Trim
                            fd(6) = xArray(6).Trim
                            fd(7) = xArray(7).Trim
                            fd(8) = xArray(8).Trim

                            xDescribe = fd(1) & Chr(13) & Chr(10)
                            xDescribe = xDescribe & fd(2) & Chr(13) & Chr(10)
                            xDescribe = xDescribe & fd(3) & Chr(13) & Chr(10)
                            xDescribe = xDescribe & fd(4) & Chr(13) & Chr(10)
                            xDescribe = xDescribe & fd(5) & Chr(13) & Chr(10)
                            xDescribe = xDescribe & fd(6) & Chr(13) & Chr(10)
                            xDescribe = xDescribe & fd(7) & Chr(13) & Chr(10)
                            xDescribe = xDescribe & fd(8) & Chr(13) & Chr(10)

                            TotalRecord = Tool.GetNextId(Tool.structY.Con, "XLSIMP", -1)
                            Tool.DBQuery(Tool.structY.Con, "INSERT INTO XLSIMP (SRNO,TRANSID) VALUES (" & TotalRecord & ",'" & SqlText(fd(2)) & "')", True, True, "")

                            ' Only the 10-character form is handled here: "05/03/2024" becomes
                            ' "20240305".
                            Dim xdate As String = Mid(fd(3), 7, 4) & Mid(fd(3), 4, 2) & Mid(fd(3), 1, 2)
                            Tool.DBQuery(Tool.structY.Con, "UPDATE XLSIMP SET [SRNUMBER] = " & d + 1 & ",[BDATE] = '" & SqlText(xdate) & "'," _
                                                                                      & "[CHQNO] = '" & SqlText(fd(4)) & "',[DESC] = '" & SqlText(fd(5)) & "',[CRDB] = '" & SqlText(fd(6)) & "'," _
                                                                                      & "[ROWNO] = " & SqlNumber(fd(1)) & ", [AMOUNT] = " & SqlNumber(fd(7)) & ",[BALANCE] = " & SqlNumber(fd(8)) & " WHERE [SRNO] = " & TotalRecord, True, True, "")

                        End If
                    End If
                Catch ex As Exception
                End Try
            Next
            ' d ends at ar.Length, so this counts lines scanned from the start row, not rows
            ' inserted. For example, 10 lines starting at row 1 shows 10.
            MsgBox("Total Record : " & (d - i))
            ' Reported as success even when no line was inserted.
            result = True
        Else
            MsgBox("File is Missing !" + ff)
        End If

        Return result
    End Function

    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a quoted SQL literal. For example, O'Neil
    ''' becomes O''Neil. Convert.ToString turns Nothing into "".
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Returns the trimmed text unchanged when it parses as an invariant-culture number, and
    ''' otherwise returns the SQL keyword NULL. Float style accepts a sign, a decimal point and an
    ''' exponent but no thousands separator. So " 12.5 " gives "12.5", while "1,234" and "" give
    ''' NULL.
    ''' </summary>
    Private Function SqlNumber(ByVal value As Object) As String
        Dim text As String = Convert.ToString(value).Trim
        Dim number As Double
        If Double.TryParse(text, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, number) Then Return text
        Return "NULL"
    End Function

    ''' <summary>
    ''' The first Escape or exit hides the grid panel and unlocks the bank panel. Only when the grid
    ''' is already hidden does the form close and the main window toolbar come back.
    ''' </summary>
    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        If PnlGrid.Visible Then
            PnlGrid.Visible = False
            pnlbank.Enabled = True
            BtnProceed.Focus()
        Else
            Me.Close()
            MDISAcc.ToolStrip2.Visible = True
            ' When Tool.ShButton is False, the import drop-down is reopened with its menu item
            ' selected.
            If Tool.ShButton = False Then
                MDISAcc.IMPORTSToolStripButton1.ShowDropDown()
                MDISAcc.IMPORTEXCELICICIBANKToolStripMenuItem.Select()
            End If

        End If
    End Sub

    ''' <summary>
    ''' The keys act only while the grid has rows. Space flips the current row's mark.
    ''' </summary>
    Private Sub DgXlsBank_KeyDown(sender As Object, e As KeyEventArgs) Handles DgXlsBank.KeyDown
        If DgXlsBank.RowCount > 0 Then
            If e.KeyCode = Keys.Space Then
                DgXlsBank.CurrentRow.Cells(DgMARK.Name).Value = Not DgXlsBank.CurrentRow.Cells(DgMARK.Name).Value
            ElseIf e.Alt And e.KeyCode = Keys.F7 Then
                If Not Tool.IsGARROLINAccountant Then
                    Dim xTotal As Double = 0, i As Integer = 0
                    Try
                        For i = 0 To DgXlsBank.RowCount - 1
                            ' Val reads only leading numeric text, so "12abc" adds 12 and
                            ' non-numeric text adds 0. DBNull cells are skipped.
                            If Not IsDBNull(DgXlsBank.Item(DgXlsBank.CurrentCell.ColumnIndex, i).Value) Then xTotal += Val(DgXlsBank.Item(DgXlsBank.CurrentCell.ColumnIndex, i).Value)
                        Next
                        MsgBox("TOTAL OF " & DgXlsBank.Columns(DgXlsBank.CurrentCell.ColumnIndex).HeaderText & " : " & xTotal, vbOKOnly)
                    Catch ex As Exception

                    End Try
                End If
            ElseIf e.KeyCode = Keys.Escape Then
                ' Escape follows the same two-stage exit as the exit button.
                BtnExit_Click(sender, e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets every row's mark to the state of ChkAll, so unchecking it clears all marks.
    ''' </summary>
    Private Sub ChkAll_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAll.CheckedChanged
        For i As Integer = 0 To DgXlsBank.RowCount - 1
            DgXlsBank.Item("Dgmark", i).Value = ChkAll.Checked
        Next
    End Sub

    ''' <summary>
    ''' Both action buttons are enabled only while the grid has at least one row.
    ''' </summary>
    Private Sub DisableCtrl()
        If Not DgXlsBank.Rows.Count > 0 Then
            btnTransfer.Enabled = False
            Button1.Enabled = False
            Exit Sub
        Else
            btnTransfer.Enabled = True
            Button1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' With the default -1, every row is checked; any other value checks only that row index. A row
    ''' is shaded Azure when BBOOK has a record with the same TRANSID and ROWNO. Shading is never
    ''' removed here.
    ''' </summary>
    Private Sub SetGridColor(Optional ByVal xId As Integer = -1)
        If xId = -1 Then
            For xId = 0 To DgXlsBank.RowCount - 1
                Try
                    ' SqlNumber turns an empty or non-numeric row number into "ROWNO = NULL". That
                    ' comparison matches no record, so such a row stays unshaded. An error on one
                    ' row is swallowed and the loop goes on.
                    If Val(Tool.GetValue(Tool.structY.Con, "SELECT SRNO FROM BBOOK WHERE TRANSID = '" & SqlText(DgXlsBank.Rows(xId).Cells(DgTransId.Name).Value) & "' AND ROWNO = " & SqlNumber(DgXlsBank.Rows(xId).Cells(DgRowNo.Name).Value), True)) > 0 Then
                        DgXlsBank.Rows(xId).DefaultCellStyle.BackColor = Color.Azure
                    End If
                Catch ex As Exception
                End Try
            Next
        Else
            Try
                If Val(Tool.GetValue(Tool.structY.Con, "SELECT SRNO FROM BBOOK WHERE TRANSID = '" & SqlText(DgXlsBank.Rows(xId).Cells(DgTransId.Name).Value) & "' AND ROWNO = " & SqlNumber(DgXlsBank.Rows(xId).Cells(DgRowNo.Name).Value), True)) > 0 Then
                    DgXlsBank.Rows(xId).DefaultCellStyle.BackColor = Color.Azure
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

End Class
End Namespace
