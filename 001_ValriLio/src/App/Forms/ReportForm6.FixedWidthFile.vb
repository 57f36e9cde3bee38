' Loads a fixed-width text file into a results grid, copies a selected grid row into input fields,
' groups dated records into ordered slots or lists, opens a search panel, and processes a record
' identified by a check number. The two event handlers work on form controls.
' BuildLayeredAllocation uses the array it is given and one checkbox. RecalculateBalance reads the
' record and its linked rows over OleDb, writes amount lines through BalanceTools, and runs
' follow-up statements. It reports that the work finished by returning 0.
Imports mySWTOOL.melraRel
Imports System.Drawing.Printing
Imports System.Math
Imports App.Forms.DataHelpers
Imports System.IO
Imports Localization
Imports Microsoft.VisualBasic.CompilerServices


Namespace App.Forms
Partial Public Class ReportForm6
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the header panel and disables the content area while the grid is refilled; this method
    ''' does not re-enable ContentPanel.
    ''' </summary>
    Private Sub LoadFixedWidthFile(sender As Object, e As EventArgs)
        HeaderPanel.BringToFront()
        HeaderPanel.Visible = True
        Me.ContentPanel.Enabled = False

        Me.ResultsGrid.Rows.Clear()
        ' The grid is cleared first, so a missing file leaves it empty rather than holding stale
        ' rows.
        If Global.App.Forms2.FileHelper.FileSystem.FileExists(CurrentPath & StringTable.StringAt32534()) Then
            Dim my() As String = System.IO.File.ReadAllLines(CurrentPath & StringTable.StringAt32534())
            For i As Integer = 0 To my.Length - 1
                ' Lines of 15 characters or fewer are skipped. Mid is 1-based: characters 1–10 are
                ' the name, 11–15 are ignored, 16–30 are the code, and 31 onward is the quantity.
                ' For a 20-character line the code gets characters 16–20 and the quantity is
                ' empty, because Mid returns an empty string when the start is past the end.
                If my(i).Length > 15 Then
                    Dim nRow As Integer = Me.ResultsGrid.Rows.Add(1)
                    ' The row is added before its cells are filled, so if an assignment throws,
                    ' the partly filled row stays and the loop moves on.
                    Try
                        Me.ResultsGrid.Rows(nRow).Cells(Me.NameColumn.Name).Value = Mid(my(i), 1, 10).Trim
                        Me.ResultsGrid.Rows(nRow).Cells(CodeColumn.Name).Value = Mid(my(i), 16, 15).Trim
                        Me.ResultsGrid.Rows(nRow).Cells(Me.QuantityColumn.Name).Value = Mid(my(i), 31).Trim
                    Catch
                    End Try
                End If
            Next
        End If
        Me.ResultsGrid.Focus()
    End Sub

    Private Sub CopySelectedRowToFields(sender As Object, e As DataGridViewCellEventArgs)
        ' Copies only while _isGridUpdating is set; the DirectCast requires ReportDatePicker to be
        ' a MaskedTextBox at run time.
        If _isGridUpdating = True Then
            DirectCast(Me.ReportDatePicker, MaskedTextBox).Text = Me.ResultsGrid.CurrentRow.Cells(StringTable.StringAt32535()).Value
            DirectCast(Me.FourthInputTextbox, TextBox).Text = Me.ResultsGrid.CurrentRow.Cells(StringTable.StringAt32536()).Value
            Me.CategoryCombo.Text = Me.ResultsGrid.CurrentRow.Cells(StringTable.StringAt32521()).Value
        End If
    End Sub

    ''' <summary>
    ''' Builds an Object array from aryDisc and skips aryDisc's element 0. Each element must be
    ''' indexable with (1) as a date and (2) as a value. With GetCumulativeCheck unchecked, each
    ''' record gets its own slot; with it checked, each year group gets one list.
    ''' </summary>
    Private Function BuildLayeredAllocation(ByVal aryDisc As Array)
        Dim sDiscDetails(0) As Object
        Try
            Dim aryDate As New ArrayList
            Dim nDateDiff As Integer = 0
            Dim nDay As Integer = 0
            Dim j As Integer = 0
            Dim nIndex As Integer = 0
            Dim i As Integer = 1

            For j = 1 To aryDisc.Length - 1
                If Not Me.GetCumulativeCheck.Checked Then
                    ' Flat mode leaves slot 0 unused and grows the array by one per record. The
                    ' inner loop scans filled slots 1..Length-2 and stops at the first negative
                    ' date difference, shifting that slot and later ones up by one. Example: for
                    ' the second record the length is 3. If the difference against slot 1 is
                    ' negative, the first record moves to slot 2; otherwise the loop ends with i =
                    ' 2.
                    ReDim Preserve sDiscDetails(sDiscDetails.Length)
                    For i = 1 To sDiscDetails.Length - 2
                        nDateDiff = GetDateDifference(sDiscDetails(i)(1), aryDisc(j)(1), True)

                        If nDateDiff < 0 Then
                            For ii = sDiscDetails.Length - 1 To i + 1 Step -1
                                sDiscDetails(ii) = sDiscDetails(ii - 1)
                            Next

                            Exit For
                        End If
                    Next

                    ' If no difference was negative, i is left at Length-1, the slot just added,
                    ' so the record is appended.
                    sDiscDetails(i) = New Object() {StringTable.DefaultText(), aryDisc(j)(1), aryDisc(j)(2)}
                Else
                    ' Grouped mode keys each record by its year, lowered by one when the record
                    ' falls before the reference date built from that year and the string table
                    ' text.
                    nDay = DateHelper.ParseYear(aryDisc(j)(1))
                    nDateDiff = GetDateDifference(nDay & StringTable.GetString4023(), aryDisc(j)(1), True)
                    If nDateDiff < 0 Then nDay = nDay - 1

                    ' aryDate holds the group keys in ascending order, parallel to sDiscDetails,
                    ' so one index finds both a key and its list.
                    nIndex = aryDate.IndexOf(nDay)
                    If nIndex = -1 Then
                        ' The first group reuses slot 0 without growing the array. Later groups
                        ' grow it by one and go before the first larger key, or at the end if none
                        ' is larger. The later lists shift up so both collections stay aligned.
                        If aryDate.Count > 0 Then
                            ReDim Preserve sDiscDetails(sDiscDetails.Length)
                            For nIndex = 0 To aryDate.Count - 1
                                If aryDate(nIndex) > nDay Then
                                    For ii = sDiscDetails.Length - 1 To nIndex + 1 Step -1
                                        sDiscDetails(ii) = sDiscDetails(ii - 1)
                                    Next
                                    Exit For
                                End If
                            Next
                        Else
                            nIndex = 0
                        End If

                        sDiscDetails(nIndex) = New ArrayList
                        CallByName(sDiscDetails(nIndex), StringTable.ListMethodName(), CallType.Method, StringTable.DefaultText())
                        aryDate.Insert(nIndex, nDay)
                    End If

                    ' The scan within a group starts at position 1 and stops at the first entry
                    ' whose difference to the new record is zero or negative. The record and that
                    ' position are then passed to the list call named by the string table.
                    For i = 1 To CallByName(sDiscDetails(nIndex), StringTable.GetString823(), CallType.Get) - 1
                        nDateDiff = GetDateDifference(sDiscDetails(nIndex)(i)(1), aryDisc(j)(1), True)
                        If nDateDiff <= 0 Then Exit For
                    Next
                    CallByName(sDiscDetails(nIndex), StringTable.StringAt17883(), CallType.Method, i, aryDisc(j))
                End If
            Next
        Catch
            ' Any error shows a message, and the partly built array is still returned.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        Return sDiscDetails
    End Function

    Private Sub ShowSearchPanel(sender As Object, e As EventArgs)
        Me.GetJvGridPanel.Visible = True
        Me.GetJvGridPanel.BringToFront()
        Me.GetJvDataGrid.Rows.Clear()
        ' RunReport runs after the grid is cleared. Focus then goes to the first account box equal
        ' to the default text, or to the grid when neither matches.
        RunReport()
        If DirectCast(Me.GetIrAccountBox, TextBox).Text.Trim = StringTable.DefaultText() Then
            Me.GetIrAccountBox.Focus()
        ElseIf DirectCast(Me.GetIpAccountBox, TextBox).Text.Trim = StringTable.DefaultText() Then
            Me.GetIpAccountBox.Focus()
        Else
            Me.GetJvDataGrid.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Returns 0 when the final statements run, which also happens when the lookup finds no row;
    ''' otherwise returns CheckNo unchanged. An nBankObject of -1 means the linked rows are not
    ''' filtered.
    ''' </summary>
    Private Function RecalculateBalance(ByVal CheckNo As Integer, Optional ByVal nBankObject As Integer = -1) As Integer
        Dim cmdCheckNo As OleDb.OleDbCommand = Nothing
        Dim drCheckNo As OleDb.OleDbDataReader = Nothing
        Dim cmdObject As OleDb.OleDbCommand = Nothing
        Dim drObject As OleDb.OleDbDataReader = Nothing
        Try
            Dim bValid As Boolean = True
            cmdCheckNo = New OleDb.OleDbCommand(StringTable.CachedText1240() & CheckNo, ConnectionHolder2.connectionString)
            drCheckNo = cmdCheckNo.ExecuteReader

            If drCheckNo.Read Then
                ' A flag of 1 sends processing through the linked rows; any other value writes
                ' both amount lines from the record's own columns.
                If drCheckNo(StringTable.ResourceString14240()) = 1 Then
                    Dim dDeposAmount As Double = drCheckNo(StringTable.AmountKey())
                    ' When nBankObject is given, the query filters on it, using one of two column
                    ' fragments chosen by a second flag on the record.
                    cmdObject = New OleDb.OleDbCommand(StringTable.ResourceString14241() &
                                                            drCheckNo(StringTable.ReferenceKey()) &
                                                            IIf(nBankObject > -1, StringTable.GetString1052() & IIf(drCheckNo(StringTable.CachedString14998()) = 1, StringTable.StringAt32537(), StringTable.StringAt32538()) & nBankObject, StringTable.DefaultText()) &
                                                            StringTable.CachedText1495(), ConnectionHolder2.connectionString)
                    drObject = cmdObject.ExecuteReader

                    ' Each linked row writes amount lines for both of its account columns, using
                    ' the late-bound Math function applied to its amount.
                    Do While drObject.Read
                        If nBankObject > -1 Then
                            BalanceTools.WriteAmountLine(drObject(StringTable.ResourceString14243()), BalanceTools.Choice13, BalanceTools.Choice12, NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280(), New Object() {drObject(StringTable.AmountKey())}, Nothing, Nothing, Nothing))
                            BalanceTools.WriteAmountLine(drObject(StringTable.ResourceString14245()), BalanceTools.BackupPrefix, BalanceTools.Choice12, NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280(), New Object() {drObject(StringTable.AmountKey())}, Nothing, Nothing, Nothing))
                            ' The amount is subtracted only in the filtered case: 500 with linked
                            ' amounts 200 and 150 leaves 150. Unfiltered, dDeposAmount stays at
                            ' the full 500.
                            dDeposAmount = dDeposAmount - NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280(), New Object() {drObject(StringTable.AmountKey())}, Nothing, Nothing, Nothing)

                            ExecuteNonQuery(ConnectionHolder2.connectionString,
                                            StringTable.StringAt32539() _
                                                & BalanceTools.Choice62 _
                                                & StringTable.LookupString23428() _
                                                & drCheckNo(StringTable.ReferenceKey()) _
                                                & StringTable.StringAt32540() _
                                                & drObject(StringTable.ResourceString14243()) _
                                                & StringTable.CachedString28016() _
                                                & drObject(StringTable.ResourceString14245()) _
                                                & StringTable.StringAt32541() _
                                                & drObject(StringTable.ResourceString14245()) _
                                                & StringTable.CachedString28016() _
                                                & drObject(StringTable.ResourceString14243()) _
                                                & StringTable.GetCachedString2843(), True, True, StringTable.DefaultText())
                            ExecuteNonQuery(ConnectionHolder2.connectionString, StringTable.StringAt32542() & drObject(StringTable.ReferenceKey()), True, True, StringTable.DefaultText())
                        Else
                            BalanceTools.WriteAmountLine(drObject(StringTable.ResourceString14243()), BalanceTools.Choice13, BalanceTools.Choice12, NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280(), New Object() {drObject(StringTable.AmountKey())}, Nothing, Nothing, Nothing))
                            BalanceTools.WriteAmountLine(drObject(StringTable.ResourceString14245()), BalanceTools.BackupPrefix, BalanceTools.Choice12, NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280(), New Object() {drObject(StringTable.AmountKey())}, Nothing, Nothing, Nothing))
                        End If
                    Loop

                    CloseAll(cmdObject, drObject, Nothing)

                    ' Any positive remainder, rounded to two places, is written against the
                    ' record's reference.
                    If dDeposAmount > 0 Then
                        ExecuteNonQuery(ConnectionHolder2.connectionString, StringTable.StringAt32543() & Math.Round(dDeposAmount, 2) & StringTable.GetString1100() & drCheckNo(StringTable.ReferenceKey()), True, True, StringTable.DefaultText())
                    End If

                    Dim dBalance As Double = ExecuteScalar(ConnectionHolder2.connectionString, StringTable.StringAt32544() & drCheckNo(StringTable.ReferenceKey()), True)
                    ' Unfiltered runs always continue to the final statements. Filtered runs
                    ' continue only when the stored balance is exactly 0.
                    bValid = IIf(nBankObject = -1 Or dBalance = 0, True, False)
                Else
                    BalanceTools.WriteAmountLine(drCheckNo(StringTable.CachedString648()), BalanceTools.Choice13, BalanceTools.Choice12, NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280(), New Object() {drCheckNo(StringTable.CachedString732())}, Nothing, Nothing, Nothing))
                    BalanceTools.WriteAmountLine(drCheckNo(StringTable.CachedText1241()), BalanceTools.BackupPrefix, BalanceTools.Choice12, NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280(), New Object() {drCheckNo(StringTable.CachedString732())}, Nothing, Nothing, Nothing))
                End If
            End If

            ' The check reader is closed before the final statements run.
            CloseAll(cmdCheckNo, drCheckNo, Nothing)

            If bValid Then
                BalanceTools.WriteStatus(BalanceTools.Choice62, CheckNo)
                ExecuteNonQuery(ConnectionHolder2.connectionString, StringTable.LookupString23432() & CheckNo, True, True, StringTable.DefaultText())
                ExecuteNonQuery(ConnectionHolder2.connectionString, StringTable.StringAt20026() & CheckNo, True, True, StringTable.DefaultText())
                ' This statement uses ConnectionHolder rather than ConnectionHolder2 and passes
                ' False where the others pass True.
                ExecuteNonQuery(ConnectionHolder.connectionString, StringTable.CachedString28032() & CheckNo, False, True, StringTable.DefaultText())
                CheckNo = 0
            End If
        Catch
            ' On error a message is shown and the incoming CheckNo is returned; statements already
            ' executed stay as they are.
            MsgBox(Err.Description, MsgBoxStyle.Information)
        Finally
            ' Each reader is closed only if still open, since CloseAll may already have closed it.
            If drObject IsNot Nothing AndAlso Not drObject.IsClosed Then drObject.Close()
            If cmdObject IsNot Nothing Then cmdObject.Dispose()
            If drCheckNo IsNot Nothing AndAlso Not drCheckNo.IsClosed Then drCheckNo.Close()
            If cmdCheckNo IsNot Nothing Then cmdCheckNo.Dispose()
        End Try
        Return CheckNo
    End Function
End Class


End Namespace
