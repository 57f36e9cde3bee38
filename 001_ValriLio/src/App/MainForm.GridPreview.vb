' Lets the user browse and act on two grids on the main form: ResultGrid, filled by a database
' query, and the items grid, whose current row drives image previews, report choices and a
' confirm-then-open document step. LoadGridData fills ResultGrid and applies an optional column
' layout. LoadSelectedRow turns the current and checked rows into the _counter and _extraCriteria
' fields and then runs a search for the current mode. ShowPreview and ShowAltPreview render an
' image for the current item row, show it in the shared panel and save it as a PNG. The due-date
' checks and the checkbox handler all go through RunAction, which validates the row, asks for
' confirmation and opens DocumentForm; _activeOperationCount selects the mode texts, the report
' option and the document path along the way.
Imports Localization

Namespace App
    Partial Public Class MainForm
        Inherits System.Windows.Forms.Form

#Region "biến sử dụng trong lớp"
#End Region

        Private Sub LoadSelectedRow()
            ' Needs a current row, because CurrentRow is read directly; CInt throws when the cell
            ' does not convert to an integer.
            _counter = CInt(ResultGrid.CurrentRow.Cells(EighthTextColumn.Name).Value)
            CType(ThirdEntryTextbox, TextBox).Text = CStr(ResultGrid.CurrentRow.Cells(FirstTextColumn.Name).Value)
            ' Reset first so that, with no checked rows, the criteria stay at the default text
            ' rather than keeping the previous selection.
            _extraCriteria = StringTable.GetDefaultText()
            Dim selectedCodes As String = StringTable.GetDefaultText()
            ' Each row whose check cell is true adds a prefix and its code cell; a separator comes
            ' before every entry except the first. With checked codes A and B the list becomes
            ' prefix+A, then separator+prefix+B. Rows whose check cell cannot convert to Boolean
            ' fall into the empty Catch and are skipped.
            For rowIndex As Integer = 0 To ResultGrid.RowCount - 1
                Try
                    If CBool(ResultGrid.Rows(rowIndex).Cells(StringTable.GetCachedString2789()).Value) Then
                        selectedCodes += IIf(selectedCodes.Trim = StringTable.GetDefaultText(), StringTable.GetDefaultText(), StringTable.GetCachedString2909()) + StringTable.GetCachedString2910() & ResultGrid.Rows(rowIndex).Cells(StringTable.GetString980()).Value
                    End If
                Catch
                End Try
            Next
            ' The opening and closing texts wrap the list only when at least one row was
            ' collected; otherwise _extraCriteria keeps the default text set above.
            If Not selectedCodes.Trim = StringTable.GetDefaultText() Then
                _extraCriteria = StringTable.GetCachedString2911() + selectedCodes + StringTable.GetClosingText()
            End If
            ' _extraCriteria and _counter are fully set before the search runs for the current
            ' mode.
            RunSearch(_activeOperationCount)
            Try
                ' Scrolls the items grid back to its first column. A failure, for example when no
                ' column can be scrolled to, is ignored.
                GetItemsGrid().FirstDisplayedScrollingColumnIndex = 0
            Catch
            End Try
        End Sub

        ''' <summary>
        ''' The row is loaded before the panel is switched, so the items grid already holds the new
        ''' search when it gets focus.
        ''' </summary>
        Private Sub OnRowSelectedRefresh(ByVal sender As Object, ByVal e As System.EventArgs)
            LoadSelectedRow()
            ShowGridPanel(sender, e)

        End Sub

        ''' <summary>
        ''' Hides ItemGrid, enables the detail panel and moves focus to the items grid so keyboard
        ''' input goes there at once.
        ''' </summary>
        Private Sub ShowGridPanel(ByVal sender As Object, ByVal e As System.EventArgs)
            CType(ItemGrid, Control).Visible = False
            CType(GetDetailPanel(), Control).Enabled = True
            GetItemsGrid().Focus()

        End Sub

        ''' <summary>
        ''' Acts only while ThirdEntryTextbox is blank. Each call flips _isBusy, and only the call
        ''' that sets it to True starts editing, so calls alternate between editing and doing
        ''' nothing.
        ''' </summary>
        Private Sub ToggleFlag(ByVal sender As Object, ByVal e As System.EventArgs)
            If CType(ThirdEntryTextbox, TextBox).Text.Trim = StringTable.GetDefaultText() Then
                Try
                    If _isBusy = False Then
                        _isBusy = True
                        BeginEdit(sender, e)
                    Else
                        _isBusy = False
                    End If
                Catch
                End Try
            End If
        End Sub

        ''' <summary>
        ''' Marking the key as handled stops the control from also processing Space before the edit
        ''' starts.
        ''' </summary>
        Private Sub OnSpaceKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
            If e.KeyCode = Keys.Space Then
                e.Handled = True
                BeginEdit(sender, e)
            End If

        End Sub

        Public Sub LoadGridData()
            ' Any error leaves the grid partly set up and skips the focus call, and its text is shown.
            Try
                ' The shared connection object is taken as is; FillGrid receives it together with
                ' the query text.
                Dim connection As System.Data.OleDb.OleDbConnection = Forms.DataHelpers.ConnectionHolder2.connectionString

                ' The query is built by joining two fixed texts around the Choice29 value.
                Dim sql As String = StringTable.GetCachedString2912() & Forms.BalanceTools.Choice29 & StringTable.GetString1023()
                Forms.DataHelpers.FillGrid(connection, sql, ResultGrid)
                ' The saved column layout is applied only when this setting has one particular
                ' value; otherwise the grid keeps the columns FillGrid produced.
                If DataEntry.ImportModule.RecordValues(CInt(DataEntry.ImportModule.SettingIndex)) = StringTable.GetString1018() Then
                    ' Starts at index 1, so the first column keeps whatever visibility it has.
                    For columnIndex As Integer = 1 To ResultGrid.ColumnCount - 1
                        ' Each visible column is first hidden and shown again only if
                        ' SecondaryRows holds an entry whose flag at index 2 is True and whose
                        ' name at index 0 equals the upper-cased DataPropertyName. For example, a
                        ' column bound to "qty" and an entry ("QTY", 3, True) place the column at
                        ' display index 3. Columns with no match stay hidden, and the first match
                        ' ends the search.
                        If ResultGrid.Columns.Item(columnIndex).Visible = True Then
                            ResultGrid.Columns.Item(columnIndex).Visible = False
                            For rowIndex As Integer = 0 To DataEntry.ImportModule.SecondaryRows.Count - 1
                                If DataEntry.ImportModule.SecondaryRows.Item(rowIndex)(2) = True Then
                                    If DataEntry.ImportModule.SecondaryRows(rowIndex)(0) = UCase(ResultGrid.Columns.Item(columnIndex).DataPropertyName) Then
                                        ResultGrid.Columns.Item(columnIndex).DisplayIndex = DataEntry.ImportModule.SecondaryRows.Item(rowIndex)(1)
                                        ResultGrid.Columns.Item(columnIndex).Visible = True
                                        Exit For
                                    End If
                                End If
                            Next
                        End If
                    Next
                End If
                ' Reached only when loading succeeded.
                ResultGrid.Focus()
            Catch
                MsgBox(Err.Description)
            End Try
        End Sub
#Region "Tìm kiếm dữ liệu trên datagirdview"
        ''' <summary>
        ''' Filters on the column of the current cell and keeps rows whose value contains the search
        ''' text, ignoring case: "ab" keeps a row holding "xABy" and hides one holding "xyz".
        ''' </summary>
        Private Sub FilterRows(ByVal sender As Object, ByVal e As System.EventArgs)
            ' With no current cell there is no column to search, so nothing happens.
            If Not IsNothing(ResultGrid.CurrentCell) Then
                If SearchTextBox.Text.Trim <> StringTable.GetDefaultText() Then
                    For rowIndex As Integer = 0 To ResultGrid.RowCount - 1
                        Try
                            ' A Nothing cell value or a row that the grid refuses to hide raises
                            ' an exception, which is caught so the loop goes on; such a row keeps
                            ' its earlier visibility.
                            ResultGrid.Rows(rowIndex).Visible = IIf(ResultGrid.Rows(rowIndex).Cells(ResultGrid.CurrentCell.ColumnIndex).Value.ToString.ToUpper.IndexOf(SearchTextBox.Text.ToUpper) > -1, True, False)
                        Catch
                        End Try
                    Next
                Else
                    ' A blank search text shows a message instead of filtering.
                    MsgBox(StringTable.GetCachedString2913())
                End If
            End If

        End Sub

        ''' <summary>
        ''' Undoes FilterRows by making every row visible; rows that cannot be changed are skipped.
        ''' </summary>
        Private Sub ShowAllRows(ByVal sender As Object, ByVal e As System.EventArgs)
            For rowIndex As Integer = 0 To ResultGrid.RowCount - 1
                Try
                    ResultGrid.Rows(rowIndex).Visible = True
                Catch
                End Try
            Next

        End Sub
#End Region

        Private Sub OnRefreshClicked(ByVal sender As Object, ByVal e As System.EventArgs)
            RefreshAllRows()

        End Sub

        ''' <summary>
        ''' Uses the main image: PictureBox1 and both detail labels are shown, and the labels are
        ''' cleared so text from the previous row never stays.
        ''' </summary>
        Private Sub ShowPreview(ByVal sender As Object, ByVal e As System.EventArgs)
            If Not IsNothing(GetItemsGrid().CurrentRow) Then
                ' The code text feeds both the decoding below and the image creation.
                Dim code As String = GetItemsGrid().CurrentRow.Cells(StringTable.GetStringSlot2671()).Value.ToString.Trim
                GetPanel1().Visible = True
                GetLabel3().Text = StringTable.GetCachedString2805()
                GetPictureBox2().Visible = False
                GetPictureBox1().Visible = True
                GetLabel9().Visible = True
                GetLabel10().Visible = True
                GetLabel10().Text = StringTable.GetDefaultText()
                GetLabel9().Text = StringTable.GetDefaultText()
                GetPanel1().BringToFront()
                Dim previewImage As Image
                Try
                    ' A blank code skips decoding, so the labels stay empty.
                    If code <> StringTable.GetDefaultText() Then
                        Dim decodedText As String = StringTable.GetDefaultText()
                        Try
                            ' Side effect: sets the shared current folder from UseDefaultFolder
                            ' before decoding.
                            AppConfig.CurrentFolder = IIf(AppConfig.UseDefaultFolder, StringTable.GetCachedString2877(), Forms.DataHelpers.DataFolder + StringTable.GetCachedString2878())
                            Dim parts() As String
                            ' The code is split on dots and only the second segment is decoded. It
                            ' is padded with "=" to a multiple of 4 because FromBase64String
                            ' rejects other lengths: a 10-character segment gets 2 characters and
                            ' becomes 12. A code with no dot throws on parts(1); the message is
                            ' shown and decodedText keeps the default text.
                            parts = code.Split("."c)
                            If parts(1).Length Mod 4 > 0 Then
                                parts(1) = Forms.TextFormatter.PadText(parts(1), parts(1).Length + (4 - parts(1).Length Mod 4), "="c)
                            End If
                            decodedText = System.Text.Encoding.UTF8.GetString(System.Convert.FromBase64String(parts(1)))
                        Catch
                            MsgBox(Err.Description)
                        End Try
                        If decodedText <> StringTable.GetDefaultText() Then

                            ' The decoded text is parsed as an object, and the value under one of
                            ' its keys is parsed again as a nested object that holds the details.
                            Dim parser As New Reports.JsonParser
                            Dim outerValues As Hashtable
                            Dim details As Hashtable

                            outerValues = parser.ParseObjectText(decodedText)
                            details = parser.ParseObjectText(CStr(outerValues(StringTable.GetCachedString2885())))
                            If Not IsNothing(details) Then
                                Dim caption As String = StringTable.GetCachedString2914()
                                ' The caption depends on the kind value: one kind picks the text
                                ' 2915, another picks 2916, and any other keeps the text 2914 set
                                ' above.
                                Dim kind As String = details.Item(StringTable.GetCachedString2888()).ToString
                                If kind <> StringTable.GetStringSlot2352() Then
                                    If kind = StringTable.GetStringSlot2393() Then
                                        caption = StringTable.GetCachedString2916()
                                    End If
                                Else
                                    caption = StringTable.GetCachedString2915()
                                End If
                                ' A missing key here makes ToString throw; the outer Catch
                                ' swallows it and leaves the labels as far as they were set.
                                GetLabel10().Text = caption + StringTable.GetCachedString2917() + details.Item(StringTable.GetCachedString2886()).ToString.Trim
                                GetLabel9().Text = caption + StringTable.GetCachedString2918() + details.Item(StringTable.GetCachedString2887()).ToString.Trim
                            End If
                        End If
                    End If
                Catch
                End Try
                previewImage = Nothing
                ' The image is built from the raw code whether or not decoding worked.
                previewImage = ImageStore.CreateImage(code)
                Try
                    ' The file name comes from the output folder, a fixed prefix, the row's value
                    ' in column 22 and a fixed suffix, so each row has its own preview file.
                    Dim imagePath As String = Forms.DataHelpers.OutputFolder + StringTable.GetCachedString2919() & GetItemsGrid().CurrentRow.Cells(GetTextBoxColumn22().Name).Value & StringTable.GetCachedString2920()
                    Try
                        ' An existing file is deleted first. If deletion fails, the error is
                        ' ignored and Save is still tried. Any Save failure, including a Nothing
                        ' image, is also ignored.
                        If My.Computer.FileSystem.FileExists(imagePath) Then
                            My.Computer.FileSystem.DeleteFile(imagePath)
                        End If
                    Catch

                    End Try
                    previewImage.Save(imagePath, System.Drawing.Imaging.ImageFormat.Png)
                Catch

                End Try
                ' Swaps the image in, then disposes the replaced one unless it is the same
                ' instance, so old bitmaps are released and the box never holds a disposed image.
                Dim oldImage As Image = GetPictureBox1().Image
                GetPictureBox1().Image = previewImage
                If oldImage IsNot Nothing AndAlso oldImage IsNot previewImage Then oldImage.Dispose()
                ' Focus moves to the button on the panel so the preview can be dismissed from the
                ' keyboard.
                CType(GetButton3(), Control).Focus()
            End If

        End Sub
        ''' <summary>
        ''' Sends the shared panel back and hides it. Both preview methods bring it to the front
        ''' again when they show it.
        ''' </summary>
        Private Sub HidePreview(ByVal sender As Object, ByVal e As System.EventArgs)
            GetPanel1().SendToBack()
            GetPanel1().Visible = False

        End Sub
        ''' <summary>
        ''' Works like ShowPreview but uses PictureBox2, hides both labels and does no decoding. Its
        ''' file prefix differs, so the two previews of one row write separate files.
        ''' </summary>
        Private Sub ShowAltPreview(ByVal sender As Object, ByVal e As System.EventArgs)
            If IsNothing(GetItemsGrid().CurrentRow) Then Return
            GetPanel1().Visible = True
            GetLabel3().Text = StringTable.GetCachedString2921()
            GetPictureBox1().Visible = False
            GetPictureBox2().Visible = True
            GetLabel9().Visible = False
            GetLabel10().Visible = False
            GetPanel1().BringToFront()
            Dim previewImage As Image
            previewImage = Nothing
            ' This image comes from a different cell of the current row than ShowPreview uses.
            previewImage = ImageStore.CreateAltImage(GetItemsGrid().CurrentRow.Cells(StringTable.GetStringSlot2654()).Value.ToString)
            Try
                Dim imagePath As String = Forms.DataHelpers.OutputFolder + StringTable.GetCachedString2922() & GetItemsGrid().CurrentRow.Cells(GetTextBoxColumn22().Name).Value & StringTable.GetCachedString2920()
                Try
                    If My.Computer.FileSystem.FileExists(imagePath) Then
                        My.Computer.FileSystem.DeleteFile(imagePath)
                    End If
                Catch

                End Try
                previewImage.Save(imagePath, System.Drawing.Imaging.ImageFormat.Png)
            Catch

            End Try
            ' Same swap-and-dispose order as in ShowPreview.
            Dim oldImage As Image = GetPictureBox2().Image
            GetPictureBox2().Image = previewImage
            If oldImage IsNot Nothing AndAlso oldImage IsNot previewImage Then oldImage.Dispose()
            CType(GetButton3(), Control).Focus()
        End Sub
        Private Sub OnGridKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)

            ' Navigation keys are handled by the shared helper, which receives the grid as sender.
            Forms.DataHelpers.HandleNavigationKey(sender, e.KeyCode)

        End Sub
        Private Sub OpenLinkedForm(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The mode picks the report: _modeThree is tested before _modeTwo, and any other mode
            ' gets the default option.
            If _activeOperationCount = _modeThree Then
                My.Forms.ReportViewerForm.SelectedReport = CInt(My.Forms.ReportViewerForm.ReportOptionThree)
            ElseIf _activeOperationCount = _modeTwo Then
                My.Forms.ReportViewerForm.SelectedReport = CInt(My.Forms.ReportViewerForm.ReportOptionTwo)

            Else
                My.Forms.ReportViewerForm.SelectedReport = CInt(My.Forms.ReportViewerForm.ReportOptionDefault)
            End If
            Dim reportCode As Integer
            reportCode = CInt(Forms.ReportHelpers.Slot61)

            ' Opens the report form for the code read from Slot61 and passes this form along.
            Forms.ReportHelpers.ShowReportForm(reportCode, Me, False, False, False)
        End Sub
        Private Sub ApplyCheckboxOption(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The checkbox state is stored before RunAction(54) runs, in its normal (non-extended)
            ' form.
            ImageStore.OptionChecked = GetCheckBox1().Checked
            RunAction(54)
        End Sub
        ''' <summary>
        ''' Allows RunAction(55) only while the row's date plus one day is later than today at
        ''' midnight. A date of yesterday at 10:00 becomes today at 10:00 and passes. Yesterday at
        ''' 00:00 becomes today at 00:00, is not later, and shows a message.
        ''' </summary>
        Private Sub CheckDueDateOneDay(ByVal sender As Object, ByVal e As System.EventArgs)
            If Not IsNothing(GetItemsGrid().CurrentRow) Then
                Dim dateText As String = GetItemsGrid().CurrentRow.Cells(StringTable.GetStringSlot2651()).Value.ToString.Trim

                If dateText.Trim <> StringTable.GetDefaultText() Then
                    Dim dueDate As DateTime
                    ' The text is converted to a date by implicit conversion; text that is not a
                    ' date throws here.
                    dueDate = dateText
                    dueDate = dueDate.AddDays(1)
                    If dueDate > Now.Date Then
                        RunAction(55)
                    Else
                        MsgBox(StringTable.GetCachedString2923(), MsgBoxStyle.Information, StringTable.GetCachedString2924())
                    End If
                Else
                    MsgBox(StringTable.GetCachedString2925(), MsgBoxStyle.Information, StringTable.GetCachedString2924())
                End If
            Else
                ' With no current row, a warning is shown and focus returns to the grid so the
                ' user can pick one.
                MsgBox(StringTable.GetCachedString2926(), MsgBoxStyle.Exclamation, StringTable.GetCachedString2924())
                GetItemsGrid().Focus()
            End If

        End Sub

        ''' <summary>
        ''' Same check with a three-day window, leading to the extended form of action 54. A date
        ''' three days ago at 00:00 gives today at 00:00, which is not later, so it is refused.
        ''' </summary>
        Private Sub CheckDueDateThreeDays(ByVal sender As Object, ByVal e As System.EventArgs)
            If Not IsNothing(GetItemsGrid().CurrentRow) Then
                Dim dateText As String = GetItemsGrid().CurrentRow.Cells(StringTable.GetStringSlot2651()).Value.ToString.Trim
                If dateText.Trim <> StringTable.GetDefaultText() Then
                    Dim dueDate As DateTime
                    dueDate = dateText
                    dueDate = dueDate.AddDays(3)
                    If dueDate > Now.Date Then
                        RunAction(54, True)
                    Else
                        MsgBox(StringTable.GetCachedString2927(), MsgBoxStyle.Information, StringTable.GetCachedString2924())
                    End If
                Else
                    MsgBox(StringTable.GetCachedString2925(), MsgBoxStyle.Information, StringTable.GetCachedString2924())
                End If
            Else
                MsgBox(StringTable.GetCachedString2926(), MsgBoxStyle.Exclamation, StringTable.GetCachedString2924())
                GetItemsGrid().Focus()
            End If
        End Sub
        Private Sub OpenSelectedItems(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Both accounts must be non-blank; the primary one is checked first and gets its own
            ' message.
            If Forms.DataHelpers.PrimaryAccount.Trim = StringTable.GetDefaultText() Then
                MsgBox(StringTable.GetCachedString2928(), MsgBoxStyle.Information, Nothing)
            Else
                If Forms.DataHelpers.SecondaryAccount.Trim = StringTable.GetDefaultText() Then
                    MsgBox(StringTable.GetCachedString2929(), MsgBoxStyle.Information, Nothing)
                Else
                    ' The default SelectionForm instance is set to mode 1 and read-only, and gets
                    ' both account ids and one stored setting appended before it is shown and
                    ' brought forward.
                    My.Forms.SelectionForm.SelectionMode = 1
                    My.Forms.SelectionForm.IsEditable = False
                    My.Forms.SelectionForm.Items.Add(Forms.DataHelpers.PrimaryAccountId)
                    My.Forms.SelectionForm.Items.Add(Forms.DataHelpers.SecondaryAccountId)
                    My.Forms.SelectionForm.Items.Add(Forms.DataHelpers.SettingsStore(Forms.DataHelpers.SettingsKey))
                    My.Forms.SelectionForm.Show()
                    My.Forms.SelectionForm.BringToFront()
                End If
            End If

        End Sub
        Private Sub ReloadCurrentMode(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Runs the search again for the current mode with whatever _extraCriteria already
            ' holds.
            RunSearch(_activeOperationCount)

        End Sub
        ''' <summary>
        ''' Returns False only when there is no current row or the action-54 check refuses.
        ''' Otherwise it returns True, even if the user answers No, the file is missing or an error
        ''' occurs.
        ''' </summary>
        Private Function RunAction(ByVal actionCode As Integer, Optional ByVal isExtended As Boolean = False) As Boolean
            Dim recordId As Integer = 0
            Dim recordCode As String = StringTable.GetDefaultText()
            Dim recordName As String = StringTable.GetDefaultText()
            Dim modeTitle As String = StringTable.GetDefaultText()
            Dim modeText As String = StringTable.GetDefaultText()
            ' Mode texts for messages and DocumentForm; _modeTwo and the default share the same
            ' modeText.
            Select Case _activeOperationCount
                Case _modeThree
                    modeTitle = StringTable.GetCachedString2732()
                    modeText = StringTable.CachedText1270()
                Case _modeTwo
                    modeTitle = StringTable.GetCachedString2734()
                    modeText = StringTable.CachedText1269()
                Case Else
                    modeTitle = StringTable.GetCachedString2930()
                    modeText = StringTable.CachedText1269()
            End Select
            If Not IsNothing(GetItemsGrid().CurrentRow) Then
                ' Val reads the leading number of the id text and gives 0 when there is none.
                recordId = Val(GetItemsGrid().CurrentRow.Cells(StringTable.CachedString773()).Value.ToString)
                recordCode = GetItemsGrid().CurrentRow.Cells(StringTable.GetStringSlot2641()).Value.ToString.Trim
                recordName = GetItemsGrid().CurrentRow.Cells(StringTable.LazyString1949()).Value.ToString.Trim

                ' Only action 54 is checked against the cell 2648 value. In extended form that
                ' value must be present; in normal form it must be blank, and the message shows
                ' the value found. Action 55 skips this check.
                If actionCode = 54 Then
                    If isExtended Then
                        If GetItemsGrid().CurrentRow.Cells(StringTable.GetStringSlot2648()).Value.ToString.Trim = StringTable.GetDefaultText() Then
                            MsgBox(StringTable.GetCachedString2931() + modeTitle + StringTable.GetCachedString2932() + recordCode + StringTable.GetCachedString2933() + recordName + StringTable.GetCachedString2934(), MsgBoxStyle.Exclamation, StringTable.GetCachedString2924())
                            Return False
                        End If
                    Else
                        If GetItemsGrid().CurrentRow.Cells(StringTable.GetStringSlot2648()).Value.ToString.Trim <> StringTable.GetDefaultText() Then
                            MsgBox(StringTable.GetCachedString2931() + modeTitle + StringTable.GetCachedString2932() + recordCode + StringTable.GetCachedString2933() + recordName + StringTable.GetCachedString2935() + GetItemsGrid().CurrentRow.Cells(StringTable.GetStringSlot2648()).Value.ToString, MsgBoxStyle.Exclamation, StringTable.GetCachedString2924())
                            Return False
                        End If
                    End If
                End If
            Else
                MsgBox(StringTable.GetCachedString2936(), MsgBoxStyle.Exclamation, StringTable.GetCachedString2924())
                Return False
            End If
            Try
                Dim message As String = StringTable.GetDefaultText()

                If isExtended Then
                    message += modeTitle + StringTable.GetCachedString2937()
                Else
                    ' In normal form the text chosen by IIf depends on whether the action is 54 or
                    ' 55.
                    message += modeTitle + StringTable.GetCachedString2938() & IIf(actionCode = 54, StringTable.GetCachedString2814(), StringTable.GetCachedString2815()) & StringTable.GetCachedString2816() & StringTable.CachedText1528()
                End If
                message += StringTable.GetCachedString2939()
                message = message + StringTable.GetCachedString2940() + recordCode + StringTable.CachedText1528()
                message = message + StringTable.GetCachedString2941() + recordName + StringTable.CachedText1528()
                message = message + StringTable.GetCachedString2942() + GetItemsGrid().CurrentRow.Cells(StringTable.CachedString729()).Value.ToString.Trim + StringTable.CachedText1528()
                message = message + StringTable.GetCachedString2943() + GetItemsGrid().CurrentRow.Cells(StringTable.GetStringSlot2643()).Value.ToString.Trim + StringTable.CachedText1528()
                If isExtended Then
                    message = message + StringTable.GetCachedString2944() + GetItemsGrid().CurrentRow.Cells(StringTable.GetStringSlot2648()).Value.ToString.Trim + StringTable.GetCachedString2820()
                    message += StringTable.GetCachedString2945()
                    ' In extended form the cell 2648 value replaces recordCode after the message
                    ' lines used the row code, so DocumentForm receives that value.
                    recordCode = GetItemsGrid().CurrentRow.Cells(StringTable.GetStringSlot2648()).Value.ToString.Trim
                Else
                    message = message + StringTable.GetCachedString2946() + GetItemsGrid().CurrentRow.Cells(StringTable.CachedString733()).Value.ToString.Trim + StringTable.GetCachedString2820()
                    message += StringTable.GetCachedString2822()
                End If
                ' Nothing further happens unless the user answers Yes.
                If MsgBox(message, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Try
                        Dim documentPath As String = StringTable.GetDefaultText()
                        ' Action 55 builds the path with the flag True and no mode. All other
                        ' actions pass False and the current mode.
                        If actionCode = 55 Then
                            documentPath = ImageStore.BuildDocumentPath(StringTable.GetDefaultText(), True, recordId)
                        Else
                            documentPath = ImageStore.BuildDocumentPath(StringTable.GetDefaultText(), False, recordId, _activeOperationCount)
                        End If
                        ' DocumentForm opens only when the file exists; otherwise an information
                        ' message is shown.
                        If My.Computer.FileSystem.FileExists(documentPath) Then

                            ' This form is disabled before the document form opens.
                            Me.Enabled = False
                            Forms.DataHelpers.CurrentFormId = 1000
                            ' All DocumentForm properties are set before Show, so they are in
                            ' place when the form loads.
                            My.Forms.DocumentForm.RowIndex = GetItemsGrid().CurrentRow.Index
                            My.Forms.DocumentForm.RecordId = recordId
                            My.Forms.DocumentForm.RecordCode = recordCode
                            My.Forms.DocumentForm.Mode = _activeOperationCount
                            My.Forms.DocumentForm.ModeText = modeText
                            My.Forms.DocumentForm.FormCode = 1005
                            My.Forms.DocumentForm.FilePath = documentPath
                            My.Forms.DocumentForm.IsOpenedFromList = True
                            My.Forms.DocumentForm.IsExtended = isExtended
                            My.Forms.DocumentForm.ActionCode = actionCode
                            My.Forms.DocumentForm.Show()
                            My.Forms.DocumentForm.BringToFront()
                            If isExtended Then

                                ' In extended form, the stored pending sender and event arguments
                                ' are passed to the shown form.
                                My.Forms.DocumentForm.RunPending(_pendingSource, _pendingEventArgs)
                            End If
                        Else
                            MsgBox(StringTable.GetCachedString2823(), MsgBoxStyle.Information)
                        End If
                    Catch
                    End Try

                End If
            Catch
                ' Errors while building the message, such as a Nothing cell value, are shown here.
                ' Errors while opening the form are swallowed by the inner Catch.
                MsgBox(Err.Description)
            End Try
            Return True

        End Function
    End Class
End Namespace
