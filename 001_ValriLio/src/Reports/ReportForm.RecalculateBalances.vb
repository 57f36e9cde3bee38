' Keeps stored totals and status marks in step with the database through OleDb, and runs fixed
' lists of command texts. RecalculateBalances walks a result set held in the shared DataHelpers.Db
' command and reader fields. For each row it opens a nested reader on the row's parent, then
' either runs one statement or adds the row's amount into a parent column chosen by the row's
' type. The three script runners send their arrays to DataHelpers.ExecuteNonQuery in array order,
' each against a different connection source, and advance the main form's progress bar one step
' per text. CalculateRunningTotals makes three sequential reader passes in which a value fetched
' after one row's update feeds the next row's total. Each method catches errors in an outer
' handler and shows them in a message box.
Imports System.Data.OleDb
Imports Localization
Imports App.Forms

Namespace Reports
Partial Public Class ReportForm
    Inherits Form

    ''' <summary>
    ''' Returns True once the Try block is left, both after a full pass and after a caught error, so
    ''' the result does not tell a caller whether the balances were updated. Declared without As, so
    ''' the return type is Object.
    ''' </summary>
    Public Function RecalculateBalances()
        Try
            Dim tong As Double = 0
            Dim ten As String = StringTable.BlankText()
            ' -------------------TỔNG ông bà và cháu -----------------------------
            DataHelpers.Db.command = New OleDbCommand(StringTable.ResourceString14271(), DataHelpers.Db.connectionString)
            ' The outer reader is stored in the shared DataHelpers.Db fields and stays open across
            ' every nested command below, so other code using those fields while this loop runs
            ' sees this reader.
            DataHelpers.Db.reader = DataHelpers.Db.command.ExecuteReader

            While DataHelpers.Db.reader.Read
                ' A fresh command for each outer row looks up the row's parent by appending the
                ' row's parent-id value to the query text.
                Dim Cmb As New OleDbCommand(StringTable.ResourceString14258 & DataHelpers.Db.reader(StringTable.ParentIdText), DataHelpers.Db.connectionString)
                Dim Rd As OleDbDataReader = Cmb.ExecuteReader
                Try
                Rd.Read()
                ' HasRows reports whether the lookup returned any row, independent of the Read
                ' call above. With no parent, one statement built from the row's id and three of
                ' its columns is run, and nothing is added.
                If Rd.HasRows = False Then
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14263 &
                    DataHelpers.Db.reader(StringTable.IdColumnText) &
                    StringTable.GetString1160 &
                         DataHelpers.Db.reader(StringTable.CachedText6064) & StringTable.LazyString2228 & DataHelpers.Db.reader(StringTable.ColumnText2) & StringTable.LazyString2228 &
                         DataHelpers.Db.reader(StringTable.ColumnText3) & StringTable.GetString1129, True, False,
                         StringTable.StringAt7280 & DataHelpers.Db.reader(StringTable.IdColumnText))
                Else
                    ' Reset for each row, so a type other than 1 or 2 leaves ten blank and no
                    ' total from an earlier row is reused.
                    tong = 0

                    ten = StringTable.BlankText

                    ' Types 1 and 2 both take the row's amount but name different parent columns
                    ' in ten. Any other type matches no Case, and the update below is skipped.
                    Select Case DataHelpers.Db.reader(StringTable.TypeColumnText)
                        Case 1
                            tong = DataHelpers.Db.reader(StringTable.GetStringSlot2452)
                            ten = StringTable.ResourceString14272
                        Case 2
                            tong = DataHelpers.Db.reader(StringTable.GetStringSlot2452)
                            ten = StringTable.ResourceString14273
                    End Select

                    If ten.Trim <> StringTable.BlankText Then
                        ' ten is used as a column name on the parent reader, so the parent's
                        ' current value in that column is added to the row's amount. Example: type
                        ' 1, row amount 50 and parent value 120 give tong 170, which is written
                        ' back to the parent identified by Rd's id column.
                        tong = Rd(ten) + tong

                        ' The update text is assembled from the column name, CStr(tong) and the
                        ' parent id; CStr formats the Double using the current culture.
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14270 + ten + StringTable.LocalizedText7801 + CStr(tong) + StringTable.GetString1046 & Rd(StringTable.IdColumnText),
                            True,
                            True,
                            StringTable.BlankText)
                    End If
                End If
                Finally
                    ' Runs even when the update fails, so the per-row command and reader are
                    ' closed before the exception reaches the outer handler.
                    DataHelpers.CloseReader(Cmb, Rd, Nothing)
                End Try
            End While
            ' Closed only after every outer row has been read, because the loop keeps reading from
            ' this reader until then.
            DataHelpers.CloseReader(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)
        Catch ex As Exception
            ' Err.Description carries the message of the caught exception. The shared reader is
            ' then closed, so it does not stay open after a failure.
            MsgBox(Err.Description, vbCritical)
            DataHelpers.CloseReader(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Shows the main form's progress form while the setup texts run, and reports a failure in a
    ''' message box instead of throwing to the caller.
    ''' </summary>
    Public Sub RunSetupScripts()
        Try
            ' The texts run strictly in array order, so a later text can depend on what an earlier
            ' one created or changed. Reordering entries can change the outcome.
            Dim F() As String = New String() {StringTable.GetString4895, StringTable.ScriptText2, StringTable.TableNameText1, StringTable.GetString8744, StringTable.ResourceString14274, StringTable.CachedText6159, StringTable.ResourceString14275, StringTable.LocalizedText7543,
                                              StringTable.ResourceString14276, StringTable.ResourceString14277, StringTable.ScriptText11, StringTable.ResourceString14278, StringTable.ResourceString14279, StringTable.GetString1045, StringTable.ResourceString14280, StringTable.ResourceString14251,
                                              StringTable.ResourceString14281, StringTable.ResourceString14282, StringTable.CachedText1277, StringTable.CachedText1276, StringTable.ResourceString14252, StringTable.ResourceString14283, StringTable.ScriptText23, StringTable.ResourceString14284,
                                              StringTable.ResourceString14285, StringTable.ResourceString14286, StringTable.ResourceString14287, StringTable.ResourceString14288, StringTable.ResourceString14289, StringTable.Text6814, StringTable.CachedText1269, StringTable.CachedText1270,
                                              StringTable.ResourceString14290, StringTable.ScriptText34, StringTable.ResourceString14291, StringTable.ResourceString14292, StringTable.GetString8639, StringTable.ResourceString14293, StringTable.CachedText6155,
                                              StringTable.ResourceString14294}
            ' Used only as the loop index. As a local, it hides the Visual Basic Len function
            ' within this method.
            Dim Len As Integer = Nothing
            ' If a script throws, the loop ends and this inner Catch closes the progress form and
            ' passes the error on to be shown. Later scripts are not run.
            Try
                ' Maximum equals the number of texts and Step is 1, so each PerformStep after a
                ' successful text moves the bar by one. The bar is full after the last text: 40
                ' texts give 40 steps.
                App.Forms2.MainForm.ProgressForm().GetProgressBar().Maximum = F.Length
                App.Forms2.MainForm.ProgressForm().GetProgressBar().Step = 1
                App.Forms2.MainForm.ProgressForm().ShowWithCaption(StringTable.BlankText)

                For Len = 0 To F.Length - 1
                    ' Every text goes to the DataHelpers.Db connection with a blank final
                    ' argument.
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, F(Len), StringTable.BlankText)
                    App.Forms2.MainForm.ProgressForm().PerformStep()
                Next
                ' Closed here on success; the Catch below closes it on failure before rethrowing.
                App.Forms2.MainForm.ProgressForm().Close()
            Catch ex As Exception
                App.Forms2.MainForm.ProgressForm().Close()
                Throw
            End Try
        Catch ex As Exception
            MsgBox(Err.Description, vbCritical)
        End Try
    End Sub

    Public Sub RunScriptsAndNotify()
        Try
            ' Several entries also appear in the other runners' arrays. These twelve texts run
            ' against DataHelpers.Accessor rather than DataHelpers.Db.
            Dim F() As String = New String() {StringTable.ResourceString14295, StringTable.GetString4895, StringTable.ResourceString14296,
                                              StringTable.ResourceString14297, StringTable.ResourceString14298, StringTable.ResourceString14299, StringTable.ResourceString14300, StringTable.CachedString784, StringTable.ResourceString14301, StringTable.GetString3833,
                                              StringTable.ResourceString14302, StringTable.ResourceString14303}
            Dim Len As Integer = Nothing
            Try
                App.Forms2.MainForm.ProgressForm().GetProgressBar().Maximum = F.Length
                App.Forms2.MainForm.ProgressForm().GetProgressBar().Step = 1
                App.Forms2.MainForm.ProgressForm().ShowWithCaption(StringTable.BlankText)

                For Len = 0 To F.Length - 1
                    DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.connectionString, F(Len), StringTable.BlankText)
                    App.Forms2.MainForm.ProgressForm().PerformStep()
                Next
                App.Forms2.MainForm.ProgressForm().Close()
            Catch ex As Exception
                App.Forms2.MainForm.ProgressForm().Close()
                Throw
            End Try
            ' Shown only when every script ran, because the inner Catch passes any error on.
            MsgBox(StringTable.ResourceString14304, vbInformation)
        Catch ex As Exception
            MsgBox(Err.Description, vbCritical)
        End Try
    End Sub
    Public Sub RunSecondaryScripts()
        Try
            ' These texts run against DataHelpers.DataConnection. Unlike RunScriptsAndNotify, a
            ' successful run shows no message.
            Dim F() As String = New String() {StringTable.GetString4895, StringTable.ResourceString14296,
                                              StringTable.ResourceString14305, StringTable.ResourceString14306, StringTable.ResourceString14307, StringTable.ParentIdText, StringTable.ResourceString14308, StringTable.CachedString784, StringTable.ResourceString14302, StringTable.ResourceString14309,
                                              StringTable.CachedString484, StringTable.ScriptText12, StringTable.Text6759, StringTable.CachedText6226}

            Dim Len As Integer = Nothing

            Try
                App.Forms2.MainForm.ProgressForm().GetProgressBar().Maximum = F.Length
                App.Forms2.MainForm.ProgressForm().GetProgressBar().Step = 1
                App.Forms2.MainForm.ProgressForm().ShowWithCaption(StringTable.BlankText)

                For Len = 0 To F.Length - 1
                    DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, F(Len), StringTable.BlankText)
                    App.Forms2.MainForm.ProgressForm().PerformStep()
                Next
                App.Forms2.MainForm.ProgressForm().Close()
            Catch ex As Exception
                App.Forms2.MainForm.ProgressForm().Close()
                Throw
            End Try
        Catch ex As Exception
            MsgBox(Err.Description, vbCritical)
        End Try
    End Sub


    ''' <summary>
    ''' Computes a running total D for each row and writes a status mark and a second mark based on
    ''' it. Every error is shown to the user, and any reader open at that moment is closed.
    ''' </summary>
    Private Sub CalculateRunningTotals()
        ' Declared outside the Try, so the handler can still reach whichever command and reader
        ' were open when an error occurred.
        Dim cmbUpdate As OleDbCommand = Nothing
        Dim rdUpdate As OleDbDataReader = Nothing
        Try
            ' A holds a value fetched after the previous row's update and is added into the next
            ' row's total. It is 0 only for the first row of the second pass, and it is not reset
            ' between the second and third passes.
            Dim A As Double = 0, B As Double = 0, C As Double = 0, D As Double = 0
            cmbUpdate = New OleDbCommand(StringTable.ResourceString14310, DataHelpers.Db.connectionString)
            rdUpdate = cmbUpdate.ExecuteReader
            'SL chấm cho a - c
            While rdUpdate.Read
                ' Val gives 0 for empty or non-numeric text, so both a zero result and an empty
                ' one lead to the update for this row's id. The lookup text picks one of two
                ' fragments depending on whether a column equals 1.
                If Val(DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString, StringTable.GetString8634 _
                                & IIf(rdUpdate(StringTable.ResourceString14311) = 1, StringTable.TableNameText1, StringTable.GetString8744) _
                                & StringTable.GetString1046 _
                                & rdUpdate(StringTable.CachedText1317), True)) = 0 Then
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                        StringTable.ResourceString14312 _
                        & rdUpdate(StringTable.IdColumnText),
                        True, True, StringTable.BlankText)
                End If
            End While
            DataHelpers.CloseReader(cmbUpdate, rdUpdate, Nothing)
            'lay dg cho a - c
            cmbUpdate = New OleDbCommand(StringTable.ResourceString14313, DataHelpers.Db.connectionString)
            rdUpdate = cmbUpdate.ExecuteReader
            ' B and C are overwritten for each row before D is computed, so neither carries over
            ' from an earlier row.
            While rdUpdate.Read
                ' lấy sl chấm
                B = Val(DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString,
                            StringTable.ResourceString14315 _
                            & rdUpdate(StringTable.IdColumnText), True))
                ' lấy sl phat
                C = Val(DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString,
                            StringTable.ResourceString14316 _
                            & rdUpdate(StringTable.IdColumnText), True))
                'tính tổng
                D = A + B + C + rdUpdate(StringTable.DecodedText3409)
                ' D at or above the row's limit column gives DoneStatus, D above 0 gives
                ' PartialStatus, and anything else gives PendingStatus; the second mark compares D
                ' with another column the same way. Example: A 0, B 3, C 1 and row value 2 give D
                ' 6, which earns DoneStatus with limit 5. IIf evaluates every branch, so
                ' StatusValues() is read for all three properties on each row.
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                    StringTable.ResourceString14317 _
                    & IIf(D >= rdUpdate(StringTable.LimitColumnText),
                          App.Forms2.MainForm.StatusValues().DoneStatus,
                          IIf(D > 0,
                              App.Forms2.MainForm.StatusValues().PartialStatus,
                              App.Forms2.MainForm.StatusValues().PendingStatus)
                         ) _
                    & StringTable.GetString9010 _
                    & IIf(D >= rdUpdate(StringTable.CachedString732),
                          StringTable.CachedText1208,
                          IIf(D > 0,
                              StringTable.CachedText1210,
                              StringTable.BlankText)
                         ) _
                    & StringTable.ResourceString14318 _
                    & A & StringTable.ResourceString14319 _
                    & B & StringTable.ResourceString14320 _
                    & C & StringTable.GetString1100 _
                    & rdUpdate(StringTable.IdColumnText),
                    False,
                    True,
                    StringTable.BlankText)

                ' Fetched after this row's update and used only when the next row's D is computed.
                ' Example: if this returns 4 and the next row has B 0, C 0 and value 0, its D is
                ' 4, giving PartialStatus when its limit is 10.
                A = Val(DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString,
                               StringTable.ResourceString14314 _
                               & rdUpdate(StringTable.IdColumnText),
                               True)
                          )
            End While
            DataHelpers.CloseReader(cmbUpdate, rdUpdate, Nothing)
            'lay dg cho k - k
            cmbUpdate = New OleDbCommand(StringTable.ResourceString14321, DataHelpers.Db.connectionString)
            rdUpdate = cmbUpdate.ExecuteReader
            ' Same calculation as the previous pass, using different query texts. The first row
            ' here starts with the A fetched for the last row of the previous pass.
            While rdUpdate.Read
                ' lấy sl chấm
                B = Val(DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString,
                            StringTable.ResourceString14323 _
                            & rdUpdate(StringTable.IdColumnText), True))
                ' lấy sl phat
                C = Val(DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString,
                            StringTable.ResourceString14324 _
                            & rdUpdate(StringTable.IdColumnText), True))
                'tính tổng
                D = A + B + C + rdUpdate(StringTable.DecodedText3409)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                    StringTable.ResourceString14325 _
                    & IIf(D >= rdUpdate(StringTable.LimitColumnText),
                          App.Forms2.MainForm.StatusValues().DoneStatus,
                          IIf(D > 0,
                              App.Forms2.MainForm.StatusValues().PartialStatus,
                              App.Forms2.MainForm.StatusValues().PendingStatus)
                         ) _
                    & StringTable.GetString9010 _
                    & IIf(D >= rdUpdate(StringTable.CachedString732),
                          StringTable.CachedText1208,
                          IIf(D > 0,
                              StringTable.CachedText1210,
                              StringTable.BlankText)
                         ) _
                    & StringTable.ResourceString14318 _
                    & A & StringTable.ResourceString14319 _
                    & B & StringTable.ResourceString14320 _
                    & C & StringTable.GetString1100 _
                    & rdUpdate(StringTable.IdColumnText),
                    False,
                    True,
                    StringTable.BlankText)

                ' Feeds the total of the next row in this pass; after the last row it is not used
                ' again.
                A = Val(DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString,
                               StringTable.ResourceString14322 _
                               & rdUpdate(StringTable.IdColumnText),
                               True)
                          )

            End While
            DataHelpers.CloseReader(cmbUpdate, rdUpdate, Nothing)
        Catch ex As Exception
            MsgBox(Err.Description, vbCritical)
            ' rdUpdate is still Nothing when the error came before the first ExecuteReader, and in
            ' that case the close is skipped.
            If rdUpdate IsNot Nothing Then DataHelpers.CloseReader(cmbUpdate, rdUpdate, Nothing)
        End Try
    End Sub
End Class
End Namespace
