' Shows records read from a comma-separated text file in a grid and lets the user filter,
' re-verify and write them back. LoadRows fills the grid from DataFilePath in the Invalid, Valid,
' All and Inactive views, or merges a verification result file into rows already on the grid.
' VerifyButton_Click sends the ticked values to ImportService.RunVerification and feeds its output
' file back through LoadRows. UpdateButton_Click runs update commands for ticked rows through
' DataHelpers and uses the rows of InvoiceBrowseForm.BrowseGrid for record ids. Callers set
' ViewMode, DataFilePath, BatchNo and ReturnTarget before the form loads, and closing uses
' ViewMode and ReturnTarget to pick which form to bring back.
#Region "IMPORTS"
Imports App.Forms
Imports Localization
#End Region

Namespace DataEntry
Public Class GstinVerifyForm

    ''' <summary>
    ''' View codes compared against ViewMode when the form closes; LoadRows takes the same numbers
    ''' as its mode argument, with 0, 1 and 3 changing column headers there.
    ''' </summary>
    Public Const ModeInvalid As Integer = 0
    Public Const ModeValid As Integer = 1
    Public Const ModeCancelled As Integer = 2
    Public Const ModeAll As Integer = 3

    ''' <summary>
    ''' Set by the caller before showing the form. 0 makes the Invoices button available, -1 picks
    ''' the second update path in UpdateButton_Click, and 0 to 3 choose the per-record command and
    ''' the form to restore on close.
    ''' </summary>
    Public ViewMode As Integer = 0
    Public IsEditable As Boolean = False
    ''' <summary>
    ''' -1 means closing hands control back to the dashboard's tools panel; any other value restores
    ''' a browse form instead.
    ''' </summary>
    Public ReturnTarget As Integer = -1
    ''' <summary>
    ''' Appended to a fixed prefix to seed lastGstn in UpdateButton_Click.
    ''' </summary>
    Public BatchNo As Integer = 0
    ''' <summary>
    ''' Source file read by Load, by each radio button and by the Inactive button.
    ''' </summary>
    Public DataFilePath As String = StringTable.DefaultText()
    ''' <summary>
    ''' Set by the Inactive button so a second click does not reload the grid; each radio handler
    ''' clears it so the next Inactive click reloads.
    ''' </summary>
    Private InactiveLoaded As Boolean = False

#Region "Form Closing"
    ''' <summary>
    ''' Returns focus to whichever window opened this form, because the opener was disabled or
    ''' hidden while this form was shown.
    ''' </summary>
    Private Sub GstinVerifyForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If (ReturnTarget = -1) Then
            If Not My.Forms.DashboardForm.ToolsPanel.Enabled Then
                My.Forms.DashboardForm.ToolsPanel.Enabled = True
            End If
        ElseIf ViewMode = ModeInvalid OrElse ViewMode = ModeValid OrElse ViewMode = ModeCancelled OrElse ViewMode = ModeAll Then
            My.Forms.InvoiceBrowseForm.Visible = True
            My.Forms.InvoiceBrowseForm.Enabled = True
            My.Forms.InvoiceBrowseForm.BringToFront()
        ElseIf My.Forms.PartyBrowseForm.Visible Then
            My.Forms.PartyBrowseForm.Visible = True
            My.Forms.PartyBrowseForm.Enabled = True
            My.Forms.PartyBrowseForm.BringToFront()
        ElseIf My.Forms.InvoiceBrowseForm.Visible Then
            My.Forms.InvoiceBrowseForm.Visible = True
            My.Forms.InvoiceBrowseForm.Enabled = True
            My.Forms.InvoiceBrowseForm.BringToFront()
        End If

    End Sub
#End Region

#Region "Form KeyDown Event"
    Private Sub GstinVerifyForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub
#End Region

#Region "Form Load"
    ''' <summary>
    ''' Scaling runs before CenterToScreen so the form is centred at its scaled size.
    ''' </summary>
    Private Sub GstinVerifyForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ScreenScaler.ScaleForm(Me, True)
        ScreenScaler.ScaleGridColumns(GstnGrid, -1)

        Me.CenterToScreen()
        ' The first load uses mode 0, so only lines whose status field matches 0 are shown and the
        ' two extra columns are hidden.
        LoadRows(DataFilePath, False, 0, False)
        UpdateButton.Visible = True
        VerifyButton.Visible = True
        VerifyPanel.Visible = True

        ' The Invoices button looks up rows in the invoice browse grid, so it is offered only for
        ' view 0; LoadRows sets it again from the row count.
        If ViewMode = 0 Then
            InvoicesButton.Visible = True
        Else
            InvoicesButton.Visible = False
        End If
        GstnGrid.Focus()
    End Sub
#End Region

#Region "Gridview Binding"
    ''' <summary>
    ''' Fills GstnGrid from a comma-separated file, or with isRefresh merges a result file into
    ''' existing rows. mode 3 takes every line, 0 or 1 keep only lines whose first field equals that
    ''' number, and excludeMarked drops lines whose fourth field carries a fixed marker. Errors in
    ''' one line are swallowed per line; any other error is shown in a message box.
    ''' </summary>
    Sub LoadRows(filePath As String, Optional isRefresh As Boolean = False, Optional mode As Integer = 3, Optional excludeMarked As Boolean = False)
        Dim lines As String() = Nothing
        Dim parts As String()
        Dim rowIndex As Integer = 0
        ' A missing file leaves the grid and labels exactly as they were.
        If Not My.Computer.FileSystem.FileExists(filePath) Then Return
        Try
            If (My.Computer.FileSystem.FileExists(filePath)) Then
                ' Lines are split on carriage return only, so with CRLF files each later line
                ' starts with a line feed; the Trim on every field removes it before comparing.
                lines = My.Computer.FileSystem.ReadAllText(filePath).Split(Chr(13))
            End If
            ' Full load: the grid is cleared and rebuilt, and rowIndex tracks the grid row just
            ' added.
            If Not isRefresh Then
                GstnGrid.Rows.Clear()
                ' Mode 0 hides the two extra columns filled from fields 4 and 7; any other mode
                ' shows them.
                If mode = 0 Then
                    GstnGrid.Columns(StringTable.CachedString26294()).Visible = False
                    GstnGrid.Columns(StringTable.CachedString26295()).Visible = False
                Else
                    GstnGrid.Columns(StringTable.CachedString26294()).Visible = True
                    GstnGrid.Columns(StringTable.CachedString26295()).Visible = True
                End If

                Dim lastLine As Integer = lines.Length - 1
                For lineIndex As Integer = 0 To lastLine
                    Try
                        parts = lines(lineIndex).Split(","c)
                        ' Lines whose first field is the default text or matches a fixed marker,
                        ' compared without case, are skipped and add no row.
                        If parts(0).ToUpper().Trim = StringTable.DefaultText() Or parts(0).ToUpper().Trim = StringTable.CachedString26296().ToUpper() Then
                            Continue For
                        End If
                        ' Used by the Inactive view to leave out lines whose fourth field equals
                        ' the marker value.
                        If excludeMarked = True Then
                            If parts(3).ToString().Trim.ToUpper() = StringTable.CachedString26297() Then
                                Continue For
                            End If
                        End If
                        ' Field layout used for each row: field 2 uppercased into the first key
                        ' column, field 3 into column 26270 only when field 0 equals the active
                        ' status (otherwise the default text), field 1 into column 26273, the tick
                        ' box cleared.
                        If mode = 3 Then
                            GstnGrid.Rows.Add()
                            GstnGrid(StringTable.CachedString26268(), rowIndex).Value = parts(2).ToUpper().Trim
                            GstnGrid(StringTable.CachedString26270(), rowIndex).Value = IIf(parts(0).ToUpper().Trim = StringTable.ActiveStatusText(), parts(3).ToUpper().Trim, StringTable.DefaultText())
                            GstnGrid(StringTable.CachedString26271(), rowIndex).Value = False
                            GstnGrid(StringTable.CachedString26273(), rowIndex).Value = parts(1).ToString().Trim
                            ' Fields 4 and 7 are optional; a shorter line still keeps the row,
                            ' just without those two values.
                            Try
                                GstnGrid(StringTable.CachedString26295(), rowIndex).Value = parts(4).ToString().Trim
                                GstnGrid(StringTable.CachedString26294(), rowIndex).Value = parts(7).ToString().Trim
                            Catch ex As Exception
                            End Try
                        Else
                            ' The string field is compared with the integer mode, so VB converts
                            ' it to a number; a field that does not convert throws and the
                            ' per-line catch skips the line. Example: with mode 1, a line starting
                            ' "1," is added and one starting "0," is not.
                            If (parts(0).ToUpper().Trim = mode) Then
                                GstnGrid.Rows.Add()
                                GstnGrid(StringTable.CachedString26268(), rowIndex).Value = parts(2).ToUpper().Trim
                                GstnGrid(StringTable.CachedString26270(), rowIndex).Value = IIf(parts(0).ToUpper().Trim = StringTable.ActiveStatusText(), parts(3).ToUpper().Trim, StringTable.DefaultText())
                                GstnGrid(StringTable.CachedString26271(), rowIndex).Value = False
                                GstnGrid(StringTable.CachedString26273(), rowIndex).Value = parts(1).ToString().Trim()
                                Try
                                    GstnGrid(StringTable.CachedString26295(), rowIndex).Value = parts(4).ToString().Trim
                                    GstnGrid(StringTable.CachedString26294(), rowIndex).Value = parts(7).ToString().Trim
                                Catch ex As Exception
                                End Try
                            End If
                        End If
                        ' The tick cell is coloured green when the status field equals the active
                        ' status text and light red otherwise, so the status shows even where
                        ' column 26270 holds the default text.
                        Try
                            If parts(0).ToUpper().Trim = StringTable.ActiveStatusText() Then
                                GstnGrid(StringTable.CachedString26271(), rowIndex).Style.BackColor = Color.LightGreen
                            Else
                                GstnGrid(StringTable.CachedString26271(), rowIndex).Style.BackColor = Color.MistyRose
                            End If
                        Catch ex As Exception
                        End Try
                        ' Field 12 fills column 26298 when present; a line with fewer than 13
                        ' fields gets 0 instead.
                        Try
                            GstnGrid(StringTable.CachedString26298(), rowIndex).Value = parts(12).ToString().Trim
                        Catch ex As Exception
                            GstnGrid(StringTable.CachedString26298(), rowIndex).Value = 0
                        End Try
                        ' rowIndex advances only after the whole line body finishes, so it stays
                        ' on the row that Rows.Add just created.
                        rowIndex += 1
                    Catch ex As Exception
                    End Try
                Next
            Else
                ' Refresh mode: no rows are added or removed, so the row count and row order stay
                ' as they were before verification.
                Dim lastLine As Integer = lines.Length - 1
                For lineIndex As Integer = 0 To lastLine
                    Try
                        parts = lines(lineIndex).Split(","c)
                        ' Each result line is matched against every grid row by comparing its
                        ' third field with the grid value in column 26270, both uppercased.
                        Dim lastRow = GstnGrid.Rows.Count - 1
                        For gridRow As Integer = 0 To lastRow
                            Try
                                If Not IsNothing(GstnGrid(StringTable.CachedString26270(), gridRow).Value) Then
                                    If parts(2).ToUpper().Trim = GstnGrid(StringTable.CachedString26270(), gridRow).Value.ToString().ToUpper Then
                                        ' Only an active result updates column 26273 from field 1;
                                        ' an inactive result just turns the tick cell light red.
                                        If parts(0).ToUpper().Trim = StringTable.ActiveStatusText() Then
                                            GstnGrid(StringTable.CachedString26273(), gridRow).Value = parts(1).ToString().Trim()
                                            GstnGrid(StringTable.CachedString26271(), gridRow).Style.BackColor = Color.LightGreen
                                        Else
                                            GstnGrid(StringTable.CachedString26271(), gridRow).Style.BackColor = Color.MistyRose
                                        End If
                                        Try
                                            GstnGrid(StringTable.CachedString26298(), gridRow).Value = parts(12).ToString().Trim
                                        Catch ex As Exception
                                            GstnGrid(StringTable.CachedString26298(), gridRow).Value = 0
                                        End Try
                                        ' Only the first matching grid row takes the result; later
                                        ' rows with the same value keep their old data.
                                        Exit For
                                    End If
                                End If
                            Catch ex As Exception
                            End Try
                        Next
                    Catch ex As Exception
                    End Try
                Next
            End If
            ' Headers and tick box visibility follow the mode; mode 2 leaves the columns as the
            ' previous load set them.
            If mode = 3 Then
                Me.GstnGrid.Columns(InGstnColumn.Index).HeaderText = StringTable.InGstnHeaderText()
                Me.GstnGrid.Columns(GstnColumn.Index).HeaderText = StringTable.StringAt7247()
                Me.GstnGrid.Columns(TickColumn.Index).Visible = True
            ElseIf mode = 1 Then
                Me.GstnGrid.Columns(InGstnColumn.Index).HeaderText = StringTable.InGstnHeaderText()
                Me.GstnGrid.Columns(GstnColumn.Index).HeaderText = StringTable.StringAt7247()
                Me.GstnGrid.Columns(TickColumn.Index).Visible = False
            ElseIf mode = 0 Then
                Me.GstnGrid.Columns(InGstnColumn.Index).HeaderText = StringTable.CachedString26267()
                Me.GstnGrid.Columns(GstnColumn.Index).HeaderText = StringTable.CachedString26269()
                Me.GstnGrid.Columns(TickColumn.Index).Visible = True
            End If
            ' InvoiceCountLabel shows the total grid rows after the load or merge, not only rows
            ' from this file.
            InvoiceCountLabel.Text = GstnGrid.Rows.Count
            If (GstnGrid.RowCount > 0 And ViewMode = 0) Then
                Me.InvoicesButton.Visible = True
            Else
                Me.InvoicesButton.Visible = False
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
    End Sub
#End Region

#Region "GSTN Verify"
    ''' <summary>
    ''' Builds a deduplicated list of the ticked values in column 26270, or of the current row when
    ''' nothing is ticked, runs the external verification on it and merges the output file back into
    ''' the grid.
    ''' </summary>
    Private Sub VerifyButton_Click(sender As Object, e As EventArgs) Handles VerifyButton.Click
        Dim gstnList As String = StringTable.DefaultText()
        Dim anyTicked = False
        Try
            Dim result As Object

            ' Rows whose key cell is empty (Nothing) or holds the default text are never sent.
            Dim lastRow = GstnGrid.Rows.Count - 1
            For i As Integer = 0 To lastRow
                If Not IsNothing(GstnGrid(StringTable.CachedString26270(), i).Value) Then
                    If GstnGrid(StringTable.CachedString26270(), i).Value.ToString().Trim = StringTable.DefaultText() Then
                        Continue For
                    End If
                    ' Example: ticked rows holding a, b, a give the list A, then A plus separator
                    ' plus B; the third row is dropped because IsNotListed finds A already
                    ' present.
                    If GstnGrid(StringTable.CachedString26271(), i).Value = True Then
                        anyTicked = True
                        If gstnList.Trim = StringTable.DefaultText() Then
                            gstnList = GstnGrid(StringTable.CachedString26270(), i).Value.ToString().ToUpper
                        ElseIf CBool(IsNotListed(gstnList, GstnGrid(StringTable.CachedString26270(), i).Value)) = True Then
                            gstnList = gstnList + StringTable.GetString1076() + GstnGrid(StringTable.CachedString26270(), i).Value.ToString().ToUpper
                        End If
                    End If
                End If
            Next
            ' With nothing ticked, the current row alone is used, provided its value is not the
            ' default text.
            If anyTicked = False Then
                If Not IsNothing(GstnGrid.CurrentRow.Cells(StringTable.CachedString26270()).Value) Then
                    If GstnGrid.CurrentRow.Cells(StringTable.CachedString26270()).Value.ToString().Trim <> StringTable.DefaultText() Then
                        gstnList = GstnGrid.CurrentRow.Cells(StringTable.CachedString26270()).Value.ToString().ToUpper
                    End If
                End If
            End If

            ' An empty list shows a message and stops before the external tool runs.
            If gstnList.Trim <> StringTable.DefaultText() Then
                result = ImportService.RunVerification(DataHelpers.VerifyToolPath, DataHelpers.VerifyToolName, gstnList, WaitLabel, LoadProgress, 1, True, False, True)
            Else
                MsgBox(StringTable.CachedString26299(), MsgBoxStyle.Information)
                Exit Sub
            End If
            Try
                ' result(1) is taken as the output file path; it is merged with LoadRows in
                ' refresh mode, and any failure here is silently ignored.
                If (My.Computer.FileSystem.FileExists(result(1))) Then
                    LoadRows(result(1), True)
                End If
            Catch ex As Exception
            End Try
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
    End Sub
#End Region

#Region "Update GSTIN"
    ''' <summary>
    ''' Writes the values of ticked rows, or of the current row when nothing is ticked, back through
    ''' DataHelpers after a Yes/No confirmation. No commands run unless the Db connection is open.
    ''' </summary>
    Private Sub UpdateButton_Click(sender As Object, e As EventArgs) Handles UpdateButton.Click
        Dim selectedRows As New ArrayList
        Dim anyTicked As Boolean = False
        ' Answering No stops before any rows are collected.
        If (MsgBox(StringTable.CachedString26300(), MsgBoxStyle.YesNo) = MsgBoxResult.No) Then
            Exit Sub
        End If
        Dim lastRow = GstnGrid.Rows.Count - 1
        For i As Integer = 0 To lastRow
            If Not IsNothing(GstnGrid(StringTable.CachedString26270(), i).Value) Then
                If GstnGrid(StringTable.CachedString26270(), i).Value.ToString().Trim = StringTable.DefaultText() Then
                    Continue For
                End If
                If GstnGrid(StringTable.CachedString26271(), i).Value = True Then
                    anyTicked = True
                    ' Six slots per row: 0 first key column, 1 column 26270, 2 column 26273, 3
                    ' column 26298, 4 column 26294, 5 column 26295. Slots 3 to 5 stay Nothing if
                    ' their columns cannot be read.
                    Dim rowData(5) As Object
                    rowData(0) = GstnGrid(StringTable.CachedString26268(), i).Value
                    rowData(1) = GstnGrid(StringTable.CachedString26270(), i).Value
                    rowData(2) = GstnGrid(StringTable.CachedString26273(), i).Value
                    Try
                        rowData(3) = GstnGrid(StringTable.CachedString26298(), i).Value
                    Catch ex As Exception
                    End Try
                    Try
                        rowData(4) = GstnGrid(StringTable.CachedString26294(), i).Value
                        rowData(5) = GstnGrid(StringTable.CachedString26295(), i).Value
                    Catch ex As Exception
                    End Try
                    selectedRows.Add(rowData)
                End If
            End If
        Next
        ' The fallback checks CurrentRow for Nothing first, so a grid with no current row collects
        ' nothing and no command runs.
        If anyTicked = False AndAlso Not IsNothing(GstnGrid.CurrentRow) Then
            If Not IsNothing(GstnGrid.CurrentRow.Cells(StringTable.CachedString26270()).Value) Then
                If GstnGrid.CurrentRow.Cells(StringTable.CachedString26270()).Value.ToString().Trim <> StringTable.DefaultText() Then
                    Dim currentData(5) As Object
                    currentData(0) = GstnGrid.CurrentRow.Cells(StringTable.CachedString26268()).Value
                    currentData(1) = GstnGrid.CurrentRow.Cells(StringTable.CachedString26270()).Value
                    currentData(2) = GstnGrid.CurrentRow.Cells(StringTable.CachedString26273()).Value
                    Try
                        currentData(3) = GstnGrid.CurrentRow.Cells(StringTable.CachedString26298()).Value
                    Catch ex As Exception
                    End Try
                    Try
                        currentData(4) = GstnGrid.CurrentRow.Cells(StringTable.CachedString26294()).Value
                        currentData(5) = GstnGrid.CurrentRow.Cells(StringTable.CachedString26295()).Value
                    Catch ex As Exception
                    End Try
                    selectedRows.Add(currentData)
                End If
            End If
        End If
        Try
            If selectedRows.Count > 0 Then
                ' lastGstn is seeded from BatchNo and later overwritten by each browse row the
                ' inner loop visits.
                Dim lastGstn As String = StringTable.GetText3754() & BatchNo
                Dim recordId As Integer = 0

                Dim lastItem As Integer = selectedRows.Count - 1
                For i2 As Integer = 0 To lastItem
                    Try
                        ' Commands run only while the Db connection is open; if it is not, the
                        ' loop finishes without running anything and shows no message.
                        If DataHelpers.Db.connectionString.State = ConnectionState.Open Then
                            ' View -1 runs the same pair of commands on both connections, with
                            ' slot 3 (column 26298) added to the end of the command text.
                            If ViewMode = -1 Then
                                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.CachedString26301() & selectedRows(i2)(1) & StringTable.CachedString26302() & selectedRows(i2)(0) & StringTable.CachedString26303() & selectedRows(i2)(3), False, True, StringTable.DefaultText())
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString26304() & selectedRows(i2)(1) & StringTable.CachedString26302() & selectedRows(i2)(0) & StringTable.CachedString26303() & selectedRows(i2)(3), False, True, StringTable.DefaultText())
                            Else
                                ' Other views end the command with a fixed suffix, then walk the
                                ' invoice browse grid to update each record whose GSTN matches
                                ' slot 0.
                                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.CachedString26301() & selectedRows(i2)(1) & StringTable.CachedString26302() & selectedRows(i2)(0) & StringTable.GetString1059(), False, True, StringTable.DefaultText())
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString26304() & selectedRows(i2)(1) & StringTable.CachedString26302() & selectedRows(i2)(0) & StringTable.GetString1059(), False, True, StringTable.DefaultText())
                                Dim lastBrowseRow As Integer = My.Forms.InvoiceBrowseForm.BrowseGrid.RowCount - 1
                                For browseRow As Integer = 0 To lastBrowseRow
                                    lastGstn = My.Forms.InvoiceBrowseForm.BrowseGrid(My.Forms.InvoiceBrowseForm.GstnColumn.Index, browseRow).Value.ToString().Trim
                                    ' The browse value is trimmed and uppercased, and slot 0 came
                                    ' from an uppercased field in LoadRows, so a match does not
                                    ' depend on case.
                                    If My.Forms.InvoiceBrowseForm.BrowseGrid(My.Forms.InvoiceBrowseForm.GstnColumn.Index, browseRow).Value.ToString().Trim.ToUpper() = selectedRows(i2)(0).ToString().Trim Then
                                        recordId = My.Forms.InvoiceBrowseForm.BrowseGrid(My.Forms.InvoiceBrowseForm.IdColumn.Index, browseRow).Value
                                        ' Views 0 and 3 use one command and views 1 and 2 use
                                        ' another; each puts slot 1 and the matching record id
                                        ' into the command text.
                                        Select Case ViewMode
                                            Case 0
                                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString26305() & selectedRows(i2)(1) & StringTable.GetString1135() & recordId, True, True, StringTable.DefaultText())
                                            Case 1
                                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString26306() & selectedRows(i2)(1) & StringTable.GetString1135() & recordId, True, True, StringTable.DefaultText())
                                            Case 2
                                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString26306() & selectedRows(i2)(1) & StringTable.GetString1135() & recordId, True, True, StringTable.DefaultText())
                                            Case 3
                                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString26305() & selectedRows(i2)(1) & StringTable.GetString1135() & recordId, True, True, StringTable.DefaultText())
                                        End Select
                                    End If
                                Next
                            End If
                        End If
                    Catch ex As Exception
                        ' An error is reported for that item and the loop goes on to the next
                        ' selected row.
                        MsgBox(Err.Description, MsgBoxStyle.Information)
                    End Try
                Next
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
    End Sub
#End Region

#Region "Close Form on Button Click"
    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub
#End Region

#Region "GSTN Validation"
    ''' <summary>
    ''' Returns True when gstn does not already appear in the comma-separated gstnList. Example:
    ''' gstnList "X,Y" with gstn "Y" returns False, with gstn "Z" returns True.
    ''' </summary>
    Function IsNotListed(gstnList As String, gstn As String)
        Dim result = True
        Dim parts As String() = Nothing
        parts = gstnList.Split(","c)

        Dim lastPart As Integer = parts.Length - 1
        For ii As Integer = 0 To lastPart
            ' Each list entry is uppercased but gstn is compared as passed, so the caller's value
            ' decides whether a match is found.
            If parts(ii).ToUpper = gstn Then
                result = False
                Exit For
            End If
        Next
        Return result
    End Function
#End Region

#Region "Radio Button Events"
    ''' <summary>
    ''' Invalid view: mode 0 filtering. When the grid ends up empty, VerifyButton is hidden and
    ''' UpdateButton keeps its previous visibility.
    ''' </summary>
    Private Sub InvalidRadio_CheckedChanged(sender As Object, e As EventArgs) Handles InvalidRadio.CheckedChanged
        If InvalidRadio.Checked Then
            InactiveLoaded = False
            HeaderLabel.Text = StringTable.CachedString26307()
            ' The handler also fires when the radio is unchecked, so the Checked test stops a
            ' reload in that case.
            LoadRows(DataFilePath, False, 0)
            If (GstnGrid.RowCount > 0) Then
                UpdateButton.Visible = True
                VerifyButton.Visible = True
            Else
                VerifyButton.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Valid view: mode 1 rows are read-only here, so both action buttons are hidden.
    ''' </summary>
    Private Sub ValidRadio_CheckedChanged(sender As Object, e As EventArgs) Handles ValidRadio.CheckedChanged
        If ValidRadio.Checked Then
            InactiveLoaded = False
            HeaderLabel.Text = StringTable.CachedString26308()
            LoadRows(DataFilePath, False, 1)
            UpdateButton.Visible = False
            VerifyButton.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' All view: every line is loaded with mode 3 and the action buttons are hidden.
    ''' </summary>
    Private Sub AllRadio_CheckedChanged(sender As Object, e As EventArgs) Handles AllRadio.CheckedChanged
        If AllRadio.Checked Then
            InactiveLoaded = False
            HeaderLabel.Text = StringTable.CachedString26309()
            LoadRows(DataFilePath, False, 3)
            UpdateButton.Visible = False
            VerifyButton.Visible = False
        End If
    End Sub
#End Region

#Region "Open Export File"
    ''' <summary>
    ''' Writes the grid to a file and opens it with the external tool at DataHelpers.AltToolPath.
    ''' </summary>
    Private Sub ExcelButton_Click(sender As Object, e As EventArgs) Handles ExcelButton.Click
        Dim filePath As String
        filePath = WriteGridFile()
        If (My.Computer.FileSystem.FileExists(filePath)) Then
            ' When no tool path is set yet, EnsureDocumentPath is called once; if the path is
            ' still the default text, nothing is launched and no message appears.
            If (DataHelpers.AltToolPath.Trim() = StringTable.DefaultText()) Then DataHelpers.EnsureDocumentPath()
            ' The file path is placed between a fixed argument separator and a fixed suffix in the
            ' Shell command line.
            If (DataHelpers.AltToolPath.Trim() <> StringTable.DefaultText()) Then Shell((DataHelpers.AltToolPath & StringTable.ArgumentSeparator() & filePath & StringTable.LazyString1976()), AppWinStyle.NormalFocus)
        Else
            MsgBox(filePath & StringTable.TextEntry17442())
        End If

    End Sub
#End Region

#Region "Write Grid File"
    ''' <summary>
    ''' Writes the grid as a delimited text file named from CurrentPath and CompanyCode, overwriting
    ''' any earlier file, and returns its path.
    ''' </summary>
    Private Function WriteGridFile() As String
        Dim filePath As String = DataHelpers.CurrentPath & StringTable.CachedString26310() & DataHelpers.CompanyCode & StringTable.GetCachedString2867()
        Dim output As String = StringTable.DefaultText()
        output = StringTable.DefaultText()
        Dim lastColumn As Integer = GstnGrid.ColumnCount - 1
        Dim i As Integer
        For i = 0 To lastColumn
            ' Column index 2 is left out of both the header and the data rows, so each data row
            ' lines up with the header.
            If i = 2 Then
                Continue For
            End If
            output += GstnGrid.Columns(i).HeaderText
            ' A separator follows every written column except the grid's last one.
            output += IIf(i <> GstnGrid.ColumnCount - 1, StringTable.GetString1076(), StringTable.DefaultText())
        Next
        ' The header write replaces the file, so each call starts a fresh file; the rows below are
        ' then appended.
        My.Computer.FileSystem.WriteAllText(filePath, output + StringTable.CachedText1528(), False)

        Dim lastRow As Integer = GstnGrid.RowCount - 1
        For i1 As Integer = 0 To lastRow
            output = StringTable.DefaultText()
            Dim columnsCount As Integer = GstnGrid.ColumnCount - 1
            For j As Integer = 0 To columnsCount
                If j = 2 Then
                    Continue For
                End If
                ' Convert.ToString turns an empty (Nothing) cell into an empty string instead of
                ' throwing.
                output += Convert.ToString(GstnGrid(j, i1).Value)
                output += IIf(j <> GstnGrid.ColumnCount - 1, StringTable.GetString1076(), StringTable.DefaultText())
            Next
            ' Each row is appended with its own write call, which reopens the file once per row.
            My.Computer.FileSystem.WriteAllText(filePath, output + StringTable.CachedText1528(), True)
        Next
        Return filePath
    End Function
#End Region

#Region "Function returns SelectedRow GSTN and VendorName in ArrayList"
    ''' <summary>
    ''' Returns an ArrayList of three-item arrays holding the first key column, column 26270 and
    ''' column 26273, for ticked rows or else for the current row, with the same skip rules as
    ''' UpdateButton_Click.
    ''' </summary>
    Function GetSelectedRows()
        Dim selectedRows As New ArrayList
        Dim anyTicked As Boolean = False
        Dim lastRow = GstnGrid.Rows.Count - 1
        For i As Integer = 0 To lastRow
            If Not IsNothing(GstnGrid(StringTable.CachedString26270(), i).Value) Then
                If GstnGrid(StringTable.CachedString26270(), i).Value.ToString().Trim = StringTable.DefaultText() Then
                    Continue For
                End If
                If GstnGrid(StringTable.CachedString26271(), i).Value = True Then
                    anyTicked = True
                    Dim rowData As Object() = {
                        GstnGrid(StringTable.CachedString26268(), i).Value,
                        GstnGrid(StringTable.CachedString26270(), i).Value,
                        GstnGrid(StringTable.CachedString26273(), i).Value
                    }
                    selectedRows.Add(rowData)
                End If
            End If
        Next
        ' Unlike UpdateButton_Click, this fallback reads CurrentRow without checking it for
        ' Nothing first.
        If anyTicked = False Then
            If Not IsNothing(GstnGrid.CurrentRow.Cells(StringTable.CachedString26270()).Value) Then
                If GstnGrid.CurrentRow.Cells(StringTable.CachedString26270()).Value.ToString().Trim <> StringTable.DefaultText() Then
                    Dim currentData As Object() = {
                        GstnGrid.CurrentRow.Cells(StringTable.CachedString26268()).Value,
                        GstnGrid.CurrentRow.Cells(StringTable.CachedString26270()).Value,
                        GstnGrid.CurrentRow.Cells(StringTable.CachedString26273()).Value
                    }
                    selectedRows.Add(currentData)
                End If
            End If
        End If
        Return selectedRows
    End Function
#End Region

#Region "Excel Preview"
    ''' <summary>
    ''' Writes the grid file and opens it in ExcelPreviewForm, marked as temporary, with this form
    ''' as the caller.
    ''' </summary>
    Private Sub MailButton_Click(sender As Object, e As EventArgs) Handles MailButton.Click
        Dim filePath As String
        filePath = WriteGridFile()
        If (My.Computer.FileSystem.FileExists(filePath)) Then
            My.Forms.ExcelPreviewForm.CallerForm = Me
            My.Forms.ExcelPreviewForm.FilePath = filePath
            My.Forms.ExcelPreviewForm.Title = StringTable.CachedString26311()
            My.Forms.ExcelPreviewForm.IsTemporary = True
            My.Forms.ExcelPreviewForm.Show()
            My.Forms.ExcelPreviewForm.BringToFront()
        Else
            MsgBox(StringTable.CachedString26312() + filePath + StringTable.MessageSuffix(), MsgBoxStyle.Information)
        End If
    End Sub
#End Region

#Region "Invoices Click"
    ''' <summary>
    ''' Counts and lists the invoices in the visible invoice browse grid whose GSTN equals the first
    ''' column of the current row, and shows them in a message. Any error, such as an empty cell, is
    ''' swallowed and no message appears.
    ''' </summary>
    Private Sub InvoicesButton_Click(sender As Object, e As EventArgs) Handles InvoicesButton.Click
        Dim gstn As String = StringTable.DefaultText()
        Dim vendorName As String = StringTable.DefaultText()
        Dim invoiceList As String = StringTable.DefaultText()
        Dim counts As Integer = 0
        If Not IsNothing(GstnGrid.CurrentRow) Then
            Try
                ' Grid columns are read by position here: column 0 for the GSTN and column 3 for
                ' the vendor name.
                gstn = GstnGrid(0, GstnGrid.CurrentRow.Index).Value.ToString().Trim
                vendorName = GstnGrid(3, GstnGrid.CurrentRow.Index).Value.ToString().Trim
                If gstn <> StringTable.DefaultText() Then
                    ' If the browse form is hidden, the message still shows, with a count of 0 and
                    ' an empty list.
                    If My.Forms.InvoiceBrowseForm.Visible = True Then
                        If (My.Forms.InvoiceBrowseForm.BrowseGrid.RowCount > 0) Then
                            Dim lastRow As Integer = My.Forms.InvoiceBrowseForm.BrowseGrid.RowCount - 1
                            For i As Integer = 0 To lastRow
                                If My.Forms.InvoiceBrowseForm.BrowseGrid(StringTable.GetStringSlot2643(), i).Value.ToString().Trim = gstn Then
                                    ' The separator goes in only before the second and later
                                    ' entries. Example: two matching rows with invoice values A
                                    ' and B give "A", then A plus separator plus B, with counts 2.
                                    invoiceList += IIf(invoiceList <> StringTable.DefaultText(), StringTable.GetString1076(), StringTable.DefaultText()) & My.Forms.InvoiceBrowseForm.BrowseGrid(StringTable.GetStringSlot2641(), i).Value.ToString().Trim
                                    counts += 1
                                End If
                            Next
                        End If
                    End If
                    ' The vendor line is included only when the vendor name differs from the
                    ' default text.
                    MsgBox(StringTable.GstnLabelText() + gstn + StringTable.CachedText1528() & IIf(vendorName <> StringTable.DefaultText(), StringTable.CachedString26313() + vendorName, StringTable.DefaultText()) & StringTable.CachedText1528() & StringTable.CachedText1528() & StringTable.CachedString26314() & counts & StringTable.CachedText1528() & StringTable.CachedText1528() & StringTable.CachedString26315() & invoiceList, MsgBoxStyle.Information)
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
#End Region

#Region "Inactive GSTN"
    ''' <summary>
    ''' Inactive view: all lines except those with the marked fourth field, loaded once until a
    ''' radio button clears InactiveLoaded.
    ''' </summary>
    Private Sub InactiveButton_Click(sender As Object, e As EventArgs) Handles InactiveButton.Click
        ' Unchecking the radios fires their handlers, but each one acts only when checked, so none
        ' of them reloads the grid here.
        InvalidRadio.Checked = False
        ValidRadio.Checked = False
        AllRadio.Checked = False
        If Not InactiveLoaded Then
            InactiveLoaded = True
            HeaderLabel.Text = StringTable.CachedString26319()
            LoadRows(DataFilePath, False, 3, True)
            GstnGrid.Refresh()
            GstnGrid.Update()
            If (GstnGrid.RowCount > 0) Then
                UpdateButton.Visible = True
                VerifyButton.Visible = True
            Else
                VerifyButton.Visible = False
            End If
        End If
    End Sub
#End Region

End Class
End Namespace
