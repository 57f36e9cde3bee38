' Shared form and data helpers for a Windows Forms MDI application: they set up DataGridView
' columns, run OleDb queries into grids, combo boxes and report fields, find and select matching
' rows and items, and place, enable and close child forms. Queries use either a connection passed
' in or the shared Accessor, whose command and reader fields LoadStatistics overwrites. Module
' state links calls: StoreGridRow writes HeaderColumns, ItemNames backs the two lookup functions,
' KeyPropertyName and ValuePropertyName feed SetNamedProperties, and SearchText and ToolTipHost
' carry typed text from one HandleTextInput call to the next. Many methods catch their own errors
' and show them in a message box, and some ignore them silently, so callers often get a default
' result instead of an exception.
Imports System.Text.RegularExpressions
Imports System.Data.OleDb
Imports Localization

Namespace App.Forms
Partial Module DataHelpers
#Region "Globla Variable Declarations"

    ''' <summary>
    ''' LoadStatistics builds its command on Accessor.agpu and stores the command and reader back
    ''' into agpx and agpz. Accessor must therefore be set before that call, and any command or
    ''' reader already held there is replaced.
    ''' </summary>
    Public Accessor As DataAccessor

    Private Declare Ansi Sub KeybdEvent Lib "user32" Alias "keybd_event" (ByVal p0 As Byte, ByVal p1 As Byte, ByVal p2 As Integer, ByVal p3 As Integer)

    Public ReadOnly SyncRoot As Object
    Public ReadOnly LockObject As Object
    Public ReadOnly MainForm As Object

    ''' <summary>
    ''' StoreGridRow writes indexes 0, 1 and 2 of the second dimension, so the array must be
    ''' dimensioned with at least three columns and enough rows before use.
    ''' </summary>
    Public HeaderColumns(,) As String

    ''' <summary>
    ''' SetNamedProperties assigns these two names to the objects it is given, so they need to be
    ''' set before that call.
    ''' </summary>
    Public KeyPropertyName As String
    Public ValuePropertyName As String

#End Region

#Region "Grid and data helpers"

    'Set width and header text of datagrid column
    Public Sub AddColumn(ByRef ca As DataGridView, ByRef cb As String, ByRef cc As String, ByRef cd As Integer, Optional ByVal ce As Boolean = True, Optional ByVal cf As Boolean = True, Optional ByVal cg As Boolean = False, Optional ByVal ch As Boolean = False, Optional ByVal ci As Boolean = True, Optional ByVal cj As Boolean = False, Optional ByVal ck As Integer = -1, Optional ByVal cl As Boolean = True)
        ' ce selects left alignment (False gives right), cf sets visibility, cg applies the
        ' StringTable.CachedString721 format, ch turns on automatic sorting, ci sets read-only, cj
        ' makes a check box column, ck is the index of an existing column to rename and cl chooses
        ' adding over renaming. Every later setting looks the column up by the name cb, so when
        ' adding or renaming failed silently the first setting fails and the outer handler shows
        ' the message.
        Try
            Dim cm As Object = Nothing

            ' IsCheckBox flag for new CheckBox type column
            '
            If cj = True Then
                '
                ' Add check box if IsCheckBox checked
                '
                Dim co As New DataGridViewCheckBoxColumn

                co.Name = cb
                co.HeaderText = cc
                co.ReadOnly = False
                cm = co
            Else
                ' Without a check box only the name is kept, so the add below uses the
                ' name-and-header path unless the type test matches.
                cm = cb
            End If

            Try
                'Add new column
                If cl = True Then
                    ' The runtime type name of cm is compared with a StringTable entry. A match
                    ' passes cm to Columns.Add as a column object; otherwise cm is used as the
                    ' column name and cc as its header text. cm is late bound, so the overload is
                    ' chosen at run time.
                    If cm.GetType.ToString() = StringTable.Text30877 Then
                        ca.Columns.Add(cm)
                    Else
                        ca.Columns.Add(cm, cc)
                    End If
                Else
                    'Existing column
                    ca.Columns(ck).Name = cb
                    ' With cl False the column at ck is renamed. The default ck of -1 fails here,
                    ' and the empty Catch swallows the failure.
                    ca.Columns(ck).HeaderText = cc
                End If
            Catch

            End Try


            'Settings of data grid
            ca.Columns(cb).Width = cd 'Set width of column
            '
            ' Set Check box alignment
            '
            If Not cj = True Then
                ' Any ce other than False gives left alignment. Check box columns skip this step
                ' and are centred, but the header alignment below still follows ce for both kinds
                ' of column.
                ca.Columns(cb).DefaultCellStyle.Alignment = IIf(ce = False, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft) 'set alignment of column
            Else
                ' Align to center
                '
                ca.Columns(cb).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End If
            ca.Columns(cb).HeaderCell.Style.Alignment = IIf(ce = False, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft) 'Set the header alignment
            ca.Columns(cb).Visible = IIf(cf = False, False, True) 'Show column
            '
            ' Set format of datetime column if formating parameter is true
            '
            If cg = True Then
                ca.Columns(cb).DefaultCellStyle.Format = StringTable.CachedString721
            End If

            ' Set column sorting
            '
            ca.Columns(cb).SortMode = IIf(ch = True, DataGridViewColumnSortMode.Automatic, DataGridViewColumnSortMode.NotSortable)
            '
            ' Set readonly status
            '
            If ci = False Then
                ca.Columns(cb).ReadOnly = False
            Else
                ca.Columns(cb).ReadOnly = True
            End If

        Catch ex As Exception
            MsgBox(StringTable.Text30878 + Err.Description, vbCritical)
        End Try
    End Sub

    'Store a header row
    Public Sub StoreGridRow(ByRef ca As Integer, ByRef cb As String, ByRef cc As Char, ByRef cd As String)
        Try
            ' An index outside the array throws on the first assignment, so nothing is written for
            ' that row and the message is shown. The Char cc is stored as a one-character string.
            HeaderColumns(ca, 0) = cb
            HeaderColumns(ca, 1) = cc
            HeaderColumns(ca, 2) = cd
        Catch ex As Exception
            MsgBox(StringTable.Text30879 + Err.Description, vbCritical)
        End Try
    End Sub


    ''' <summary>
    ''' Only the first row of the StringTable.Text30880 query is used. Each ReportHelpers field is
    ''' built from four integer columns, and ChrFromCode turns each one into a single character. A
    ''' code of 0 or less adds nothing, so codes 72, 0, 105, 0 give "Hi". InitialBuffer takes eight
    ''' columns over two statements.
    ''' </summary>
    Public Sub LoadStatistics()
        Try
            Accessor.agpx = New OleDbCommand(StringTable.Text30880, Accessor.agpu)
            Accessor.agpz = Accessor.agpx.ExecuteReader
            ' Read runs before the HasRows test. When there is no row nothing is assigned, and the
            ' ReportHelpers fields keep their previous values.
            Accessor.agpz.Read()
            If Accessor.agpz.HasRows Then
                ReportHelpers.InitialBuffer = ChrFromCode(CInt(Accessor.agpz.Item(StringTable.Text30881))) + ChrFromCode(CInt(Accessor.agpz.Item(StringTable.Text30882))) + ChrFromCode(CInt(Accessor.agpz.Item(StringTable.Text30883))) + ChrFromCode(CInt(Accessor.agpz.Item(StringTable.Text30884)))
                ReportHelpers.InitialBuffer = ReportHelpers.InitialBuffer + ChrFromCode(CInt(Accessor.agpz.Item(StringTable.Text30885))) + ChrFromCode(CInt(Accessor.agpz.Item(StringTable.Text30886))) + ChrFromCode(CInt(Accessor.agpz.Item(StringTable.Text30887))) + ChrFromCode(CInt(Accessor.agpz.Item(StringTable.Text30888)))

                ReportHelpers.ageo = ChrFromCode(CInt(Accessor.agpz.Item(StringTable.Text30889))) + ChrFromCode(CInt(Accessor.agpz.Item(StringTable.Text30890))) + ChrFromCode(CInt(Accessor.agpz.Item(StringTable.LoadString30891))) + ChrFromCode(CInt(Accessor.agpz.Item(StringTable.LoadString30892)))
                ReportHelpers.agep = ChrFromCode(CInt(Accessor.agpz.Item(StringTable.LoadString30893))) + ChrFromCode(CInt(Accessor.agpz.Item(StringTable.LoadString30894))) + ChrFromCode(CInt(Accessor.agpz.Item(StringTable.LoadString30895))) + ChrFromCode(CInt(Accessor.agpz.Item(StringTable.LoadString30896)))
                ReportHelpers.ageq = ChrFromCode(CInt(Accessor.agpz.Item(StringTable.LoadString30897))) + ChrFromCode(CInt(Accessor.agpz.Item(StringTable.LoadString30898))) + ChrFromCode(CInt(Accessor.agpz.Item(StringTable.LoadString30899))) + ChrFromCode(CInt(Accessor.agpz.Item(StringTable.LoadString30900)))
                ReportHelpers.ager = ChrFromCode(CInt(Accessor.agpz.Item(StringTable.LoadString30901))) + ChrFromCode(CInt(Accessor.agpz.Item(StringTable.LoadString30902))) + ChrFromCode(CInt(Accessor.agpz.Item(StringTable.LoadString30903))) + ChrFromCode(CInt(Accessor.agpz.Item(StringTable.LoadString30904)))
                ReportHelpers.ages = ChrFromCode(CInt(Accessor.agpz.Item(StringTable.LoadString30905))) + ChrFromCode(CInt(Accessor.agpz.Item(StringTable.LoadString30906))) + ChrFromCode(CInt(Accessor.agpz.Item(StringTable.LoadString30907))) + ChrFromCode(CInt(Accessor.agpz.Item(StringTable.LoadString30908)))
                ReportHelpers.aget = ChrFromCode(CInt(Accessor.agpz.Item(StringTable.LoadString30909))) + ChrFromCode(CInt(Accessor.agpz.Item(StringTable.LoadString30910))) + ChrFromCode(CInt(Accessor.agpz.Item(StringTable.LoadString30911))) + ChrFromCode(CInt(Accessor.agpz.Item(StringTable.LoadString30912)))
                ReportHelpers.ageu = ChrFromCode(CInt(Accessor.agpz.Item(StringTable.LoadString30913))) + ChrFromCode(CInt(Accessor.agpz.Item(StringTable.LoadString30914))) + ChrFromCode(CInt(Accessor.agpz.Item(StringTable.LoadString30915))) + ChrFromCode(CInt(Accessor.agpz.Item(StringTable.LoadString30916)))
                ReportHelpers.agev = ChrFromCode(CInt(Accessor.agpz.Item(StringTable.LoadString30917))) + ChrFromCode(CInt(Accessor.agpz.Item(StringTable.LoadString30918))) + ChrFromCode(CInt(Accessor.agpz.Item(StringTable.LoadString30919))) + ChrFromCode(CInt(Accessor.agpz.Item(StringTable.LoadString30920)))
            End If

            A(Accessor.agpx, Accessor.agpz, Nothing)
        Catch ex As Exception
            MsgBox(StringTable.LoadString30921 + Err.Description, vbCritical)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------
    'Name           : SelectMatchingRow
    'Description    : Find the searching key and highlights it
    'Date           : 13 Jun 2009
    'Revision       : 1.0
    Public Sub SelectMatchingRow(ByRef ca As DataGridView, ByVal cb As Integer, ByVal cc As Integer, ByRef cd As String)
        ' The search is skipped when the trimmed cd equals StringTable.A. cb is the column of the
        ' cell to select, and cc is the column compared with cd.
        If Not cd.Trim = StringTable.A Then
            Dim ce As Integer
            Dim cf As String = StringTable.A
            Try
                For ce = 0 To ca.Rows.Count - 1
                    'Deselect all
                    '
                    ca.ClearSelection()

                    ' DBNull cells are read as StringTable.A. The comparison below is exact, case
                    ' sensitive and against the untrimmed cd, so " abc" does not match "abc".
                    cf = IIf(IsDBNull(ca.Rows(ce).Cells(cc).Value), StringTable.A, ca.Rows(ce).Cells(cc).Value)
                    If cd = cf Then
                        Try
                            ' A hidden matching row is shown first so its cell can be selected. If
                            ' showing it fails, the failure is ignored and selection is still
                            ' attempted.
                            If ca.Rows(ce).Visible = False Then
                                ca.Rows(ce).Visible = True
                            End If
                        Catch
                        End Try
                        ca(cb, ce).Selected = True
                        ' Only the first matching row is selected.
                        Exit Sub
                    End If
                Next
            Catch ex As Exception
                MsgBox(StringTable.LoadString30922 + Err.Description, vbCritical)
            End Try
        End If
    End Sub


    '--------------------------------------------------------------------------------------------------
    'Name           : RecordExists
    'Description    : Check for existing item
    'Date           : 20 Jun 2009
    'Revision       : 1.0
    Public Function RecordExists(ByVal ca As OleDbConnection, ByVal cb As String) As Boolean
        Dim cc As Boolean = False
        Try
            Dim cd As OleDbCommand = Nothing
            Dim ce As OleDbDataReader = Nothing
            cd = New OleDbCommand(cb, ca)
            ce = cd.ExecuteReader
            ' cb must return a count in the first field of the first row. For example, "3" gives
            ' True and 0 gives False. An empty result returns False, and a failed query returns
            ' False after the message.
            If ce.Read() AndAlso Val(ce(0)) >= 1 Then
                cc = True
            End If
            A(cd, ce, Nothing)
        Catch ex As Exception
            MsgBox(StringTable.LoadString30923 + Err.Description, vbCritical, Err.Source)
        End Try
        Return cc
    End Function

    ''' <summary>
    ''' Input that is blank after trimming counts as valid. Any other input must match the
    ''' StringTable.LoadString30924 pattern, and Regex.IsMatch accepts a match anywhere unless the
    ''' pattern is anchored. cb never changes, so an exception, such as ca being Nothing, shows the
    ''' message and returns True.
    ''' </summary>
    Public Function IsValidInput(ByVal ca As String) As Boolean
        Dim cb As Boolean = True
        Try
            If ca.Trim = StringTable.A Then Return True
            If Regex.IsMatch(ca, StringTable.LoadString30924) = False Then Return False
        Catch ex As Exception
            MsgBox(StringTable.LoadString30925 + Err.Description, vbCritical, Err.Source)
        End Try
        Return cb
    End Function

    'Enabled or disabled child form
    Public Sub SetMdiChildrenEnabled(ByVal ca As Boolean)
        ' Sets Enabled to ca on every MDI child of My.Forms.MainForm. There is no handler here, so
        ' any failure reaches the caller.
        Dim cb() As Form
        Dim cc As Integer = 0

        cb = My.Forms.MainForm.MdiChildren
        If cb.Length > 0 Then

            For cc = 0 To cb.Length - 1
                cb(cc).Enabled = ca
            Next
        End If
    End Sub


    'Check that the combo box text is one of its items
    Public Function ComboHasItem(ByRef ca As ComboBox) As Boolean
        ' Blank text counts as valid. Otherwise the trimmed text is compared without regard to
        ' case against each item's ToString, so " abc " matches an item "ABC". The loop does not
        ' stop at the first hit; cd only records that a hit occurred. An exception shows the
        ' message and falls through to True.
        Try
            If ca.Text.Trim = StringTable.A Then
                Return True
            End If

            Dim cc As Integer = 0
            Dim cd As Integer = 0
            For cc = 0 To ca.Items.Count - 1
                If UCase(ca.Text.Trim) = UCase(ca.Items(cc).ToString) Then
                    cd = 1
                End If
            Next

            If cd = 0 Then
                Return False
            End If

        Catch ex As Exception
            MsgBox(Err.Description, vbCritical, Err.Source)
        End Try

        Return True
    End Function

#End Region
    ''' <summary>
    ''' The search text is upper-cased before the lookup, so only entries stored in upper case can
    ''' be found by name.
    ''' </summary>
    Public ItemNames() As String

#Region "Lookup helpers"

    'Translate index to string
    Public Function LookupItemName(ByVal ca As Integer) As String
        ' Any index from 0 up is used directly, so an index past the end throws to the caller. An
        ' index of -1 or below returns StringTable.A.
        If ca > -1 Then
            Return ItemNames(ca)
        Else
            Return StringTable.A
        End If
    End Function

    'Translate string to index
    Public Function FindItemIndex(ByVal ca As String) As Integer
        If ca = StringTable.A Then
            Return -1
        Else
            ' Array.IndexOf compares exactly, so "abc" finds "ABC" but not "Abc". A missing name
            ' gives -1, the same result as the StringTable.A case.
            Return Array.IndexOf(ItemNames, UCase(ca))
        End If
    End Function

    ''' <summary>
    ''' Fills a new DataSet from query cb on connection ca and binds its first table to cc,
    ''' replacing any earlier DataSource. On failure the grid keeps its old source and the message
    ''' is shown.
    ''' </summary>
    Public Sub FillGrid(ByVal ca As OleDbConnection, ByVal cb As String, ByRef cc As DataGridView)
        Try
            Dim cd As OleDbDataAdapter = Nothing
            Dim ce As New DataSet

            cd = New OleDbDataAdapter(cb, ca)
            cd.Fill(ce)

            cc.DataSource = ce.Tables(0)
        Catch ex As Exception
            MsgBox(Err.Description, vbCritical)
        End Try
    End Sub

    Private Function ChrFromCode(ByVal ca As Integer) As String
        Dim cb As String
        cb = Chr(ca)

        ' Chr runs first; codes of 0 or less are then turned into Nothing, which adds nothing when
        ' concatenated.
        If ca <= 0 Then
            cb = Nothing
        End If

        Return cb
    End Function

#End Region

#Region "Form helpers"

    '--------------------------------------------------------------------------------------------------
    'Name           : SetNamedProperties
    'Description    : Set a property of the given objects
    'Date           : 27 Jan 2009
    'Revision       : 1.0
    Public Sub SetNamedProperties(Optional ByRef ca As Object = Nothing, Optional ByRef cb As Object = Nothing, Optional ByRef cc As Object = Nothing)

        ' Late bound: KeyPropertyName is assigned to the property named by StringTable.bwY on ca,
        ' and ValuePropertyName to the same property on cb. An argument passed as Nothing is
        ' skipped. There is no handler, so an object without that property throws to the caller.
        If Not IsNothing(ca) Then
            CallByName(ca, StringTable.bwY, CallType.Let, KeyPropertyName)
        End If

        If Not IsNothing(cb) Then
            CallByName(cb, StringTable.bwY, CallType.Let, ValuePropertyName)
        End If

    End Sub


    '--------------------------------------------------------------------------------------------------
    'Name           : FillComboBox
    'Description    : Load data from table into combo box
    'Date           : 16 Feb 2009
    'Revision       : 1.0
    Public Sub FillComboBox(ByRef ca As OleDbConnection, ByVal cb As String, ByRef cc As ComboBox, Optional ByVal cd As Object = Nothing, Optional ByVal ce As Boolean = False)
        ' Each entry of cd supplies the width for one field, and StringTable.aot gives the count
        ' of entries. Each field is passed to A with its width and a space character, and the
        ' fields are joined with StringTable.CachedString29246. When ce is True, an extra first
        ' item is built from cd alone, using StringTable.W for the last field and
        ' StringTable.GetString1155 for the others.
        Try
            'Clear comboBox item
            cc.Items.Clear()

            Dim cf As Integer = 0
            Dim cg As OleDbCommand
            Dim ch As OleDbDataReader

            'Add empty row
            If ce Then
                'add self defined default value
                Dim ci As String = StringTable.A
                For cf = 0 To CallByName(cd, StringTable.aot, CallType.Get) - 1 'index start from 0
                    ci += IIf(cf > 0, StringTable.CachedString29246, StringTable.A) & A(CStr(IIf(cf = CallByName(cd, StringTable.aot, CallType.Get) - 1, StringTable.W, StringTable.GetString1155)), CInt(cd(cf)), " "c)
                Next
                cc.Items.Add(ci)
            End If

            'load data from SQL table
            cg = New OleDbCommand(cb, ca)
            ch = cg.ExecuteReader

            If ch.HasRows Then
                While ch.Read
                    Dim cm As String = StringTable.A
                    For cf = 0 To ch.FieldCount - 1
                        ' A failure on one field, such as cd being Nothing or having fewer widths
                        ' than the reader has fields, is swallowed. That field is left out and the
                        ' item is still added.
                        Try
                            If Not IsNothing(ch.Item(cf)) Then
                                Dim cn As String = ch.GetName(cf)
                                ' DBNull values become StringTable.A before they are formatted.
                                cm += IIf(cf > 0, StringTable.CachedString29246, StringTable.A) & A(CStr(IIf(IsDBNull(ch.Item(cn)), StringTable.A, ch.Item(cn))), CInt(cd(cf)), " "c)
                            End If
                        Catch
                        End Try
                    Next
                    cc.Items.Add(cm)
                End While
            End If

            A(cg, ch, Nothing)
        Catch ex As Exception
            MsgBox(Err.Description, vbCritical, Err.Source)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------
    'Name           : ArrangeChildForm
    'Description    : Scale the form and attach it to the main form
    'Date           : 26 Jan 2009
    'Revision       : 1.0
    Public Sub ArrangeChildForm(ByRef ca As Form, Optional ByVal cb As Integer = -1, Optional ByVal cc As Integer = -1, Optional ByVal cd As Integer = -1, Optional ByVal ce As Boolean = True)

        ' Errors from scaling or MDI attachment are ignored. The form becomes an MDI child only
        ' when the main form is visible.
        Try

            ScreenScaler.ScaleForm(ca, ce)

            If My.Forms.MainForm.Visible Then
                ca.MdiParent = My.Forms.MainForm
            End If

        Catch
        End Try
        ' This runs after the Try, so the position is set even when scaling failed: left edge 0,
        ' and top equal to the Top of MainForm.g.
        ca.Left = 0
        ca.Top = My.Forms.MainForm.g.Top

    End Sub

    'Typed search text
    Private SearchText As String


    ''' <summary>
    ''' Created at the first key that shows the search text. Every reset in HandleTextInput disposes
    ''' it and sets it to Nothing.
    ''' </summary>
    Private ToolTipHost As ToolTip

    ''' <summary>
    ''' Type-ahead search on control ca, driven by the KeyPress arguments cc. The search resets when
    ''' cb is True, when cc is Nothing or when Escape (27) is pressed. Backspace (8) drops the last
    ''' character; any other key is appended and the text is then trimmed, so a typed trailing space
    ''' is removed at once. Each change shows the text in the tooltip and calls the
    ''' StringTable.LoadString30926 member of ca with it to get an index. An index above -1 that
    ''' differs from the current one is written to StringTable.Text30860.
    ''' </summary>
    Public Sub HandleTextInput(ByVal ca As Object, Optional ByVal cb As Boolean = False, Optional ByVal cc As KeyPressEventArgs = Nothing)
        Try
            If Not IsNothing(cc) And cb = False Then


                If Not Asc(cc.KeyChar) = 27 Then

                    If Asc(cc.KeyChar) = 8 Then
                        'If application key pressed is backspace delete string
                        If SearchText.Length >= 1 Then
                            SearchText = SearchText.Substring(0, SearchText.Length - 1)
                        End If
                    Else
                        SearchText += cc.KeyChar
                        SearchText = SearchText.Trim
                    End If

                    ' A backspace that empties the text still refreshes the tooltip and repeats
                    ' the lookup.
                    If SearchText.Trim <> StringTable.A Or Asc(cc.KeyChar) = 8 Then
                        If IsNothing(ToolTipHost) Then
                            ToolTipHost = New ToolTip
                        End If

                        ToolTipHost.Show(SearchText, ca)

                        Dim ci As Integer = CInt(CallByName(ca, StringTable.LoadString30926, CallType.Get, SearchText))
                        If ci > -1 And CallByName(ca, StringTable.Text30860, CallType.Get) <> ci Then
                            CallByName(ca, StringTable.Text30860, CallType.Let, ci)
                        End If

                        ' Space and Enter are left unhandled so the control still receives them;
                        ' every other key in this branch is consumed.
                        If Not Asc(cc.KeyChar) = 32 And Not Asc(cc.KeyChar) = 13 Then
                            cc.Handled = True
                        End If

                    End If

                Else
                    ' SearchText is cleared before the tooltip calls, so the reset holds even when
                    ' ToolTipHost is already Nothing and Hide throws into the empty Catch.
                    SearchText = StringTable.A
                    ToolTipHost.Hide(ca)
                    ToolTipHost.Dispose()
                    ToolTipHost = Nothing
                End If
            Else
                SearchText = StringTable.A
                ToolTipHost.Hide(ca)
                ToolTipHost.Dispose()
                ToolTipHost = Nothing
            End If

        Catch
        End Try


    End Sub

    'Close mdiform with child form
    Public Sub CloseChildForm(ByVal ca As Form)
        ' A form without an MDI parent is left open. If the parent's Name equals the main form's
        ' Name, the child is detached and closed and then the main form is closed; with any other
        ' parent only the child is closed. Errors are ignored.
        Try
            If Not IsNothing(ca.MdiParent) Then

                If ca.MdiParent.Name = My.Forms.MainForm.Name Then
                    ca.MdiParent = Nothing
                    ca.Close()
                    My.Forms.MainForm.Close()
                Else
                    ca.Close()
                End If
            End If
        Catch
        End Try

    End Sub



    ''' <summary>
    ''' Linear search of the late-bound list ca, whose length is read through its StringTable.aot
    ''' property. It returns the first index whose element has item cb equal to cc, skipping
    ''' elements that are Nothing, or -1 when none matches.
    ''' </summary>
    Public Function FindIndexOf(ByRef ca As Object, ByVal cb As Integer, ByVal cc As Object) As Integer
        Dim cd As Integer = -1
        Dim ce As Integer = 0
        For ce = 0 To CallByName(ca, StringTable.aot, CallType.Get) - 1
            If Not IsNothing(ca(ce)) Then
                If ca(ce)(cb) = cc Then
                    cd = ce
                    Exit For
                End If
            End If
        Next
        Return cd
    End Function

#End Region


#Region "other"
    '--------------------------------------------------------------------------------------------------
    'Name           : PopulateComboBox
    'Description    : Added item into combobox
    'Date           : 15 July 2009
    'Revision       : 1.0
    Public Sub PopulateComboBox(ByRef ca As ComboBox, Optional ByVal cb As Boolean = True)
        ' Always leaves twelve items. With cb True the last three go after the nine fixed items,
        ' because Count is read again at each insert. With cb False they are inserted at 0, 1 and
        ' 2, so they lead the list in the same order.
        ca.Items.Clear()
        ca.Items.Add(StringTable.DecodedText3117)
        ca.Items.Add(StringTable.DecodedText3118)
        ca.Items.Add(StringTable.DecodedText3119)
        ca.Items.Add(StringTable.DecodedText3120)
        ca.Items.Add(StringTable.DecodedText3121)
        ca.Items.Add(StringTable.DecodedText3122)
        ca.Items.Add(StringTable.DecodedText3123)
        ca.Items.Add(StringTable.DecodedText3124)
        ca.Items.Add(StringTable.DecodedText3125)

        ca.Items.Insert(IIf(cb, ca.Items.Count, 0), StringTable.DecodedText3126)
        ca.Items.Insert(IIf(cb, ca.Items.Count, 1), StringTable.DecodedText3127)
        ca.Items.Insert(IIf(cb, ca.Items.Count, 2), StringTable.DecodedText3128)
    End Sub

    '--------------------------------------------------------------------------------------------------
    'Name           : AdjustOffset
    'Description    : Shift the given index
    'Date           : 16 Oct 2009
    'Revision       : 1.0
    Public Function AdjustOffset(ByVal ca As Integer, Optional ByVal cb As Boolean = True) As Integer
        ' With cb True, an index of 8 or less rises by 4 and an index of 9 or more drops by 8: 0
        ' gives 4, 8 gives 12, 9 gives 1 and 11 gives 3. With cb False the index is returned
        ' unchanged. There is no range check, so -1 gives 3.
        Dim cc As Integer = ca
        If cb Then
            Select Case ca
                Case Is <= 8
                    cc = ca + 4
                Case Is >= 9
                    cc = ca - 8
            End Select
        End If
        Return cc
    End Function

#End Region

End Module
End Namespace
