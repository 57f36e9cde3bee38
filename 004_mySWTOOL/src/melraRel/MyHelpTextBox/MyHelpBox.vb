' A text box with a popup lookup list. On focus it puts a "Help" button beside itself, and Space,
' F1, that button or focusing an empty box (with OpenHlpBlankFlag) fill a new DataGridView from a
' Jet database table and show it in a small form below or above the box. SetHelpShow builds the
' query from the Db* properties. HlpFrm_Load lays out the grid, the search box and an optional
' "Select All" box, then places the form. Enter or a double click runs GrdRowSel, which copies the
' picked row into HelpValues, gathers key values (by default the last column) into HelpIDArr, sets
' the box text and closes the popup through CloseHelpForm. When column 0 is a tick box, Space,
' clicks and Select All write ticks back to the table. SetHelpValue reads the same values straight
' from the table.
#Region " Imports "

Imports System.Drawing.Printing
Imports System.Convert
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports mySWTOOL.melraRel.myTextbox1

#End Region

Namespace melraRel.MyHelpTextBox
    Partial Public Class MyHelpBox
        Inherits MyTextbox

#Region "Helpbox Override functions"

#Region "DB Connection related String and function hidding from parent textbox"

        'DataBase Connection Mode and definition STRING with filling and Retrieving of data from Hidden Variables
        Public DbSourcePath As String = ""
        ''' <summary>
        ''' Goes into every connection string this class builds, as the Jet database password.
        ''' </summary>
        Public MstrPswd As String = "CHANGE_ME_PASSWORD"
        ''' <summary>
        ''' Kept as an Integer. DbSourceType converts it to and from the DbSrcTy enum.
        ''' </summary>
        Private DbSrcType As Integer = 2
        Private DbSrcFl As String = ""
        Private DbTableNm As String = ""
        ''' <summary>
        ''' Column names, each wrapped in brackets in the SELECT. Their order matters: SetHelpValue
        ''' takes the first as the default display field and the last as the default key field. When
        ''' the first is named MARK, it sorts on the second.
        ''' </summary>
        Private DbFieldLst() As String
        ''' <summary>
        ''' Passed unchanged to HelpGrdCol with the grid header texts below, one entry per column.
        ''' </summary>
        Private DbFieldWdth() As Integer
        Private DbGridHeadTxt() As String
        ''' <summary>
        ''' A zero Height gives a 220-pixel popup. A zero Width makes the popup as wide as the box.
        ''' </summary>
        Private HelpSize As Size
        ''' <summary>
        ''' Appended after the table name. If the text does not contain WHERE in any case, " where "
        ''' is put before it, so "Active=1" gives "FROM Items where Active=1". Text that already
        ''' holds WHERE is appended as it stands, so it needs its own leading space.
        ''' </summary>
        Private DbCondStr As String = ""

        Private GrdSortMode As Boolean = True
        ''' <summary>
        ''' When set, one empty row goes in first. ChkAll_CheckedChanged then starts ticking at row
        ''' 1.
        ''' </summary>
        Private BlkRow As Boolean = False
        ''' <summary>
        ''' Cleared on each opening in HlpBtn_Click. SetHelpShow sets it when HelpGrdCol made column
        ''' 0 a check box column. It decides the layout, picking, Space and closing behaviour.
        ''' </summary>
        Private HasTickCol As Boolean = False

        Public Property DbSourceType() As DbSrcTy
            Get
                Return DbSrcType
            End Get
            Set(ByVal value As DbSrcTy)
                DbSrcType = value
            End Set
        End Property

        Public Property DbSourceFile() As String
            Get
                Return DbSrcFl
            End Get
            Set(ByVal value As String)
                DbSrcFl = value
            End Set
        End Property

        Public Property DbTableName() As String
            Get
                Return DbTableNm
            End Get
            Set(ByVal value As String)
                DbTableNm = value
            End Set
        End Property

        Public Property DbFieldNames() As String()
            Get
                Return DbFieldLst
            End Get
            Set(ByVal value As String())
                DbFieldLst = value
            End Set
        End Property

        Public Property DbFieldWidth() As Integer()
            Get
                Return DbFieldWdth
            End Get
            Set(ByVal value As Integer())
                DbFieldWdth = value
            End Set
        End Property

        Public Property DbGridHeadText() As String()
            Get
                Return DbGridHeadTxt
            End Get
            Set(ByVal value As String())
                DbGridHeadTxt = value
            End Set
        End Property

        Public Property DbCondition() As String
            Get
                Return DbCondStr
            End Get
            Set(ByVal value As String)
                DbCondStr = value
            End Set
        End Property

        Public Property GridAllowSorted() As Boolean
            Get
                Return GrdSortMode
            End Get
            Set(ByVal value As Boolean)
                GrdSortMode = value
            End Set
        End Property

        Public Property BlankRowAdd() As Boolean
            Get
                Return BlkRow
            End Get
            Set(ByVal value As Boolean)
                BlkRow = value
            End Set
        End Property

        Public Property DbHelpSize() As Size
            Get
                Return HelpSize
            End Get
            Set(ByVal value As Size)
                HelpSize = value
            End Set
        End Property

        ''' <summary>
        ''' Runs on every GotFocus, so the button follows the box if the box has moved. The box must
        ''' have a parent, because the button is added to the parent's controls.
        ''' </summary>
        Private Sub CreateHelpButton()
            HlpBtn.Top = Me.Top
            HlpBtn.Left = Me.Left + Me.Width + 2
            HlpBtn.Visible = True
            HlpBtn.Text = "Help"
            ' Width scales with the screen's working-area width against 800. At 1600 pixels it is
            ' 31 × 2 = 62. At 1366 it is 31 × 1.7075 ≈ 52.9, which is rounded to 53 when stored as
            ' an Integer.
            HlpBtn.Width = 31 * (My.Computer.Screen.WorkingArea.Width / 800)
            HlpBtn.Font = New Font(HlpBtn.Font.Name, 7, FontStyle.Regular, GraphicsUnit.Point)
            ' TabStop off keeps Tab moving between the form's own fields. The button is reached
            ' only by a click.
            HlpBtn.TabStop = False
            Me.Parent.Controls.Add(HlpBtn)
            HlpBtn.BringToFront()
        End Sub

#End Region 'DB Connection related String and function hidding from parent textbox

#Region "Help Window Managing and resing to Grid Controls "

        ''' <summary>
        ''' Fills GrdHlp in one of two ways. With bindflag set, it hands the query to FillGridData.
        ''' Otherwise it copies reader rows in by hand. Nothing runs unless the path, file and table
        ''' are all non-blank and the file exists.
        ''' </summary>
        Public Sub SetHelpShow(ByRef GrdHlp As DataGridView)
            If Me.DbSourceType = DbSrcTy.DATAPATH And Me.DbSourcePath.Trim <> "" Then
                ' For DATAPATH sources with a path set, a blank file falls back to MASTERS.MDB and
                ' a blank table to HELPLIST.
                If Me.DbSourceFile.Trim = "" Then Me.DbSourceFile = "MASTERS.MDB"
                If Me.DbTableName.Trim = "" Then Me.DbTableName = "HELPLIST"
            End If

            Dim odb As OleDb.OleDbConnection = Nothing
            Dim OCmd As OleDb.OleDbCommand = Nothing
            Dim OleDbReader1 As OleDb.OleDbDataReader = Nothing

            If Me.DbSourcePath.Trim <> "" And Me.DbSourceFile.Trim <> "" And Me.DbTableName.Trim <> "" Then
                If My.Computer.FileSystem.FileExists(Me.DbSourcePath & "\" & Me.DbSourceFile) Then
                    Try
                        odb = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Me.DbSourcePath & "\" & Me.DbSourceFile & ";Jet OLEDB:Database Password=" & MstrPswd & ";")
                        odb.Open()
                        Dim SqlStr As String = "SELECT "

                        ' With fields {"Name","Code","ID"}, table Items and condition "Active=1",
                        ' the query becomes "SELECT [Name], [Code], [ID] FROM Items where
                        ' Active=1". Blank names are left out. A Nothing field list selects *.
                        If IsNothing(Me.DbFieldNames) = False Then
                            Try
                                For fldIdx As Integer = 0 To Me.DbFieldNames.Length - 1
                                    If Me.DbFieldNames(fldIdx).Trim <> "" Then
                                        Try
                                            SqlStr += IIf(fldIdx = 0, "", ", ") & "[" & Me.DbFieldNames(fldIdx).Trim & "]"
                                        Catch ex As Exception
                                        End Try
                                    End If
                                Next
                            Catch ex As Exception
                            End Try
                        Else
                            SqlStr &= "*"
                        End If
                        SqlStr &= " FROM " & Me.DbTableName
                        If Me.DbCondition.Trim <> "" Then SqlStr += IIf(Me.DbCondition.ToUpper.IndexOf("WHERE") = -1, " where ", "")
                        SqlStr &= Me.DbCondition
                        Try
                            OCmd = New OleDb.OleDbCommand(SqlStr, odb)
                            OleDbReader1 = OCmd.ExecuteReader()
                            ' Moves to the first row before HasRows is checked. The Do…Loop Until
                            ' below handles the current row before reading the next, so this first
                            ' row is filled too.
                            OleDbReader1.Read()

                            If OleDbReader1.HasRows Then
                                If bindflag Then
                                    FillGridData(odb, SqlStr, "", GrdHlp)
                                    ' HelpGrdCol is given the reader to lay out the columns. The
                                    ' last argument is False here and True on the hand-filled
                                    ' path.
                                    If GrdHlp.ColumnCount > 0 Then HelpGrdCol(GrdHlp, OleDbReader1, GrdSortMode, Nothing, DbFieldWdth, DbGridHeadTxt, False)
                                Else
                                    HelpGrdCol(GrdHlp, OleDbReader1, GrdSortMode, Nothing, DbFieldWdth, DbGridHeadTxt, True)

                                    If GrdHlp.Columns(0).GetType.ToString = GetType(DataGridViewCheckBoxColumn).ToString Then HasTickCol = True
                                    ' Rows are cleared after the columns are made. An optional
                                    ' blank row at index 0 pushes the data down by one.
                                    GrdHlp.Rows.Clear()
                                    If BlankRowAdd Then
                                        GrdHlp.Rows.Add(1)
                                    End If

                                    Dim J As Integer
                                    ' AddRowCnt is the index of the row being filled. It starts
                                    ' after any blank row.
                                    Dim AddRowCnt As Integer = GrdHlp.Rows.Count
                                    Do
                                        Try
                                            GrdHlp.Rows.Add(1)
                                            For I As Integer = 0 To OleDbReader1.FieldCount - 1
                                                Select Case OleDbReader1.GetFieldType(I).ToString()
                                                    Case "System.Double"
                                                        ' Cells are addressed by the reader's field name, so
                                                        ' the grid's columns must carry those names. Double
                                                        ' fields go through Val of their text.
                                                        GrdHlp.Item(OleDbReader1.GetName(I), AddRowCnt).Value = Val(OleDbReader1.Item(I).ToString)
                                                    Case Else
                                                        If IsDBNull(OleDbReader1.Item(I)) Then
                                                            GrdHlp.Item(OleDbReader1.GetName(I), AddRowCnt).Value = OleDbReader1.Item(I).ToString.Trim
                                                        Else
                                                            ' Non-null values in a field whose name contains
                                                            ' DATE and whose text is 8 characters long go
                                                            ' through SetDateInShowFormat. All other values go
                                                            ' in unchanged.
                                                            If OleDbReader1.GetName(I).ToUpper.IndexOf("DATE") > -1 And OleDbReader1.Item(I).ToString.Length = 8 Then
                                                                GrdHlp.Item(OleDbReader1.GetName(I), AddRowCnt).Value = SetDateInShowFormat(OleDbReader1.Item(I))
                                                            Else
                                                                GrdHlp.Item(OleDbReader1.GetName(I), AddRowCnt).Value = OleDbReader1.Item(I)
                                                            End If
                                                        End If

                                                End Select
                                            Next
                                            AddRowCnt += 1
                                        Catch ex As Exception
                                            ' If a row fails partway, it stays in the grid half
                                            ' filled. The counter jumps to the row count, so the
                                            ' next record lands in the next new row, not on top of
                                            ' it.
                                            AddRowCnt = GrdHlp.Rows.Count
                                        End Try
                                    Loop Until OleDbReader1.Read() = False
                                End If
                            End If
                        Catch ex As Exception
                            ' Any failure in running the query or filling the grid shows
                            ' Err.Description in a message box. Nothing is returned to the caller.
                            MsgBox("Re-Check Query String !" & vbNewLine & Err.Description, vbCritical, "ERRSetHelpShow")
                        Finally
                            OCmd.Dispose()
                            OleDbReader1.Close()
                        End Try
                    Catch ex As Exception
                    End Try
                End If

                Try
                    ' The connection is closed after the reader, and any error from closing is
                    ' ignored.
                    If odb.State = ConnectionState.Open Then odb.Close()
                Catch ex As Exception
                End Try
            End If
        End Sub

        ''' <summary>
        ''' Holds one entry per column of the last picked or loaded row. Its last entry is read as
        ''' the key.
        ''' </summary>
        Public HelpValues() As String
        ''' <summary>
        ''' Index 0 holds a 0 placeholder, and keys follow from index 1. A length of 1 therefore
        ''' means no key has been gathered yet.
        ''' </summary>
        Public HelpIDArr() As Double = New Double() {0}

        ''' <summary>
        ''' If no key has been gathered, SetHelpValue with no id loads every key under DbCondition
        ''' first. The returned array keeps the leading 0.
        ''' </summary>
        Public Function SetHelpIDArr(Optional ByVal OnlySel As Boolean = False) As Double()
            Try
                If HelpIDArr.Length = 1 Then SetHelpValue()
            Catch ex As Exception
            End Try
            Return HelpIDArr
        End Function

#End Region  'Help Window Managing and resing to Grid Controls

#Region "Help Window Control related button and form click events"

        Private Sub MyHelpBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
            CreateHelpButton()
            ' HlpOpenFlag is set before the list opens, and nothing in this class clears it. So
            ' the automatic opening on an empty box happens once unless the caller resets the
            ' flag.
            If OpenHlpBlankFlag Then
                Try
                    If HlpOpenFlag = False Then
                        If Me.Text = "" Then
                            HlpOpenFlag = True
                            HlpBtn_Click(sender, e)
                        End If
                    End If
                Catch ex As Exception
                End Try
            End If
        End Sub

        Private Sub MyHelpTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
            Select Case e.KeyCode
                ' Space and F1 open the list just as the Help button does.
                Case Keys.Space, Keys.F1
                    HlpBtn_Click(sender, e)
            End Select
        End Sub

        Private Sub HlpBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HlpBtn.Click
            ' A new grid is built on every opening. It is placed on the form by name here, and
            ' HlpFrm_Load clears the form and adds it again.
            GrdHlp = New DataGridView
            GrdHlp.Name = "GrdHlp"
            GrdHlp.MultiSelect = False
            GrdHlp.AllowUserToAddRows = False
            GrdHlp.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            GrdHlp.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
            GrdHlp.AllowUserToDeleteRows = False
            If IsNothing(HlpFrm.Controls.Item(GrdHlp.Name)) Then HlpFrm.Controls.Add(GrdHlp)
            HasTickCol = False
            SetHelpShow(GrdHlp)
            ' A key or a click starts no cell edit, whose box would take the focus and close the
            ' list: typing searches, a double click picks, and Space or a click ticks a tick box.
            GrdHlp.ReadOnly = True
            ' When the query gives no rows, a message is shown and the focus goes back to the box
            ' without showing the form.
            If GrdHlp.RowCount = 0 Then
                MsgBox("DATA NOT AVAILABLE !", MsgBoxStyle.Information, "VALRILIO")
                Me.Focus()
            Else
                ' Closing the popup disposes it, so after the first pick or close a new Form is
                ' made here. Show then raises Load again on it.
                If HlpFrm.IsDisposed = True Then HlpFrm = New Form
                ' The styles HlpFrm_Load gives it, set before its window is made: changed inside Load,
                ' Mono builds the window again and the first one stays on screen after the list closes.
                HlpFrm.FormBorderStyle = FormBorderStyle.FixedSingle : HlpFrm.ControlBox = False : HlpFrm.ShowInTaskbar = False
                HlpFrm.Show()
            End If
        End Sub

        Public WithEvents TxtSearch As TextBox
        Public WithEvents ChkAll As CheckBox
        ''' <summary>
        ''' Chooses between the FillGridData path and the hand-filled path in SetHelpShow.
        ''' </summary>
        Public bindflag As Boolean = False 'This flag when it is true Then it bind data into GrdHlp Grid , Else Just show on Form.
        ''' <summary>
        ''' When set, focusing an empty box opens the list by itself.
        ''' </summary>
        Public OpenHlpBlankFlag As Boolean = False
        Public HlpOpenFlag As Boolean = False

        ''' <summary>
        ''' Replaced by a new Form whenever the old one has been disposed by closing.
        ''' </summary>
        Public WithEvents HlpFrm As New Form
        Public WithEvents HlpBtn As New Button
        Public WithEvents GrdHlp As DataGridView

        ''' <summary>
        ''' Runs once per form instance. It hides the form while the layout is done, so the grid,
        ''' the search box and the optional ChkAll are sized for the popup before it is shown again.
        ''' </summary>
        Private Sub HlpFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles HlpFrm.Load
            HlpFrm.Hide()
            HlpFrm.FormBorderStyle = FormBorderStyle.FixedSingle
            HlpFrm.ControlBox = False
            HlpFrm.ShowInTaskbar = False

            ' Zeroed before GetParent(Me, True) runs. The popup is then placed at these offsets
            ' plus the box's own Left and Top or Bottom.
            tmptop = 0
            tmpleft = 0
            GetParent(Me, True)

            HlpFrm.Height = IIf(Me.DbHelpSize.Height = 0, 220, Me.DbHelpSize.Height)

            TxtSearch = New TextBox
            TxtSearch.Font = New Drawing.Font("Arial", 8, FontStyle.Regular)
            ' The search box sits 3 pixels above the form's bottom edge. With a height of 220 and
            ' a 20-pixel box, its Top is 197.
            TxtSearch.Top = HlpFrm.Height - TxtSearch.Height - 3
            TxtSearch.Left = 1

            ' In a tick list, "Select All" takes the bottom-left place and the search box moves 2
            ' pixels to its right.
            If HasTickCol = True Then
                ChkAll = New CheckBox
                ChkAll.Font = New Drawing.Font("Arial", 8, FontStyle.Regular)
                ChkAll.Top = HlpFrm.Height - TxtSearch.Height - 3
                ChkAll.Left = 1
                ChkAll.Text = "Select All"
                TxtSearch.Left = ChkAll.Left + ChkAll.Width + 2
            End If

            GrdHlp.BackgroundColor = Color.White
            GrdHlp.RowsDefaultCellStyle.BackColor = Color.Snow
            GrdHlp.AlternatingRowsDefaultCellStyle.BackColor = Color.GhostWhite
            GrdHlp.RowsDefaultCellStyle.ForeColor = Color.Brown
            GrdHlp.AlternatingRowsDefaultCellStyle.ForeColor = Color.Brown

            GrdHlp.EnableHeadersVisualStyles = False
            GrdHlp.ColumnHeadersDefaultCellStyle.BackColor = Color.Beige
            GrdHlp.ColumnHeadersDefaultCellStyle.ForeColor = Color.DarkBlue

            GrdHlp.Left = 0
            GrdHlp.Top = 0
            GrdHlp.RowHeadersWidth = 5
            ' The grid fills the space above the search box. 220 − 20 − 5 gives 195.
            GrdHlp.Height = HlpFrm.Height - TxtSearch.Height - 5

            ' Removes the grid added in HlpBtn_Click as well. The check below then finds no
            ' control of that name and puts the grid back.
            HlpFrm.Controls.Clear()

            If IsNothing(HlpFrm.Controls.Item(GrdHlp.Name)) Then HlpFrm.Controls.Add(GrdHlp)
            HlpFrm.Controls.Add(TxtSearch)
            If HasTickCol Then HlpFrm.Controls.Add(ChkAll)

            Form_Skin(HlpFrm)
            HlpFrm.Left = tmpleft + Me.Left

            If OpenHelpUp Then
                HlpFrm.Top = tmptop + Me.Top - HlpFrm.Height
            Else
                HlpFrm.Top = tmptop + Me.Bottom
            End If

            ' The grid takes the full form width, and the search box takes what is left after its
            ' Left plus 2 pixels.
            HlpFrm.Width = IIf(Me.DbHelpSize.Width = 0, Me.Width, Me.DbHelpSize.Width)
            GrdHlp.Width = HlpFrm.Width - GrdHlp.Left
            TxtSearch.Width = HlpFrm.Width - TxtSearch.Left - 2

            If GrdHlp.AutoSize = True Then
                ' Space left for columns: the grid width minus the row-header width minus 2. With
                ' a 300-pixel grid and a 5-pixel header that is 293. Columns of 100, 80 and 60
                ' leave 53, so column 0 becomes 153. The count stops at the first column that does
                ' not fit. With 100, 80 and 150 the 113 left after two columns goes to column 0,
                ' making it 213.
                Dim TotalGrdCntrlWidth As Integer = GrdHlp.Width - GrdHlp.RowHeadersWidth - 2
                For I As Integer = 0 To GrdHlp.Columns.Count - 1
                    If TotalGrdCntrlWidth - GrdHlp.Columns(I).Width >= 0 Then
                        TotalGrdCntrlWidth = TotalGrdCntrlWidth - GrdHlp.Columns(I).Width
                    Else
                        Exit For
                    End If
                Next
                GrdHlp.Columns(0).Width += TotalGrdCntrlWidth
            End If

            HlpFrm.Show()
            ' The grid gets the focus, so typing searches straight away and the arrow keys move.
            GrdHlp.Focus()

            If GrdHlp.RowCount > 0 Then
                Try
                    ' The last HelpValues entry is the previous key. When it is above 0, its text
                    ' goes into the search box, which searches the key column entered here, so the
                    ' previous record can be found again.
                    If CDbl(HelpValues(HelpValues.Length - 1)) > 0 Then
                        ' The grid is sorted on its last column, the key, so the search box can
                        ' find the old key. Setting the text runs TxtSearch_TextChanged and so
                        ' check4Search.
                        GrdHlp.Sort(GrdHlp.Columns(GrdHlp.ColumnCount - 1), System.ComponentModel.ListSortDirection.Ascending)
                        GrdHlp.CurrentCell = GrdHlp(GrdHlp.ColumnCount - 1, 0)
                        TxtSearch.Text = HelpValues(HelpValues.Length - 1)
                    End If
                Catch ex As Exception
                End Try

                ' The sort uses column 1 when column 0 is the tick box. This sort replaces the
                ' key sort above. The list opens on the row found there, else on its top row, with
                ' the current cell in its first column, so a tick list's boxes are in sight, and the
                ' letters typed search the names (entering another column empties the search box).
                Try
                    Dim NmCol As Integer = IIf(HasTickCol, 1, 0)
                    GrdHlp.Sort(GrdHlp.Columns(NmCol), System.ComponentModel.ListSortDirection.Ascending)
                    GrdHlp.CurrentCell = GrdHlp(0, IIf(TxtSearch.Text <> "", GrdHlp.CurrentRow.Index, 0))
                    ClearSearchTB(New DataGridViewCellEventArgs(NmCol, 0), TxtSearch)
                Catch ex As Exception
                    ' If the sort or the row lookup fails, for instance with no current row, the
                    ' top-left cell is selected instead.
                    GrdHlp(0, 0).Selected = True

                End Try
            End If

        End Sub

        Private Sub GrdHlp_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdHlp.CellEnter

            ClearSearchTB(e, TxtSearch, Nothing)
        End Sub
        ' The grid is read-only, so a click on a tick box ticks it here, as Space does.
        Private Sub GrdHlp_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GrdHlp.CellMouseClick
            ' The RowIndex check leaves header clicks out. The tick is toggled and written through
            ' the same Space branch of GrdHlp_KeyDown.
            If HasTickCol And e.ColumnIndex = 0 And e.RowIndex >= 0 Then GrdHlp_KeyDown(sender, New KeyEventArgs(Keys.Space))
        End Sub
        Private Sub GrdHlp_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdHlp.DoubleClick
            ' Mono's grid still reads the mouse position after this event, so the pick, which closes
            ' the list and disposes the grid, waits until the event is done.
            BeginInvoke(New MethodInvoker(AddressOf GrdRowSel))
        End Sub

        ''' <summary>
        ''' Without a tick column it reads only the current row, copies all its cells into
        ''' HelpValues, adds the last cell as a key and sets the text. With a tick column it scans
        ''' every row from 0 and adds the key of each ticked row whose key is above 0. The popup is
        ''' closed at the end even when an error was swallowed.
        ''' </summary>
        Public Sub GrdRowSel()
            If GrdHlp.Rows.Count > 0 Then
                Try
                    Dim I As Integer = IIf(HasTickCol, 0, GrdHlp.CurrentRow.Index)
                    Dim J As Integer
                    Dim ChkCnt As Integer = 0
                    ' Resets the gathered keys to the lone 0 placeholder before the new pick.
                    Me.HelpIDArr = New Double() {0}
                    Do Until I > GrdHlp.RowCount - 1
                        Try
                            ' Rebuilt for each scanned row. After the loop it holds the last row
                            ' read, until it is loaded again from the current row below.
                            ReDim Me.HelpValues(GrdHlp.Columns.Count - 1)
                            For J = 0 To GrdHlp.Columns.Count - 1
                                Me.HelpValues(J) = GrdHlp.Rows(I).Cells(J).Value
                            Next J

                            If HasTickCol Then
                                If (GrdHlp.Rows(I).Cells(0).Value And CDbl(HelpValues(HelpValues.Length - 1)) > 0) Then
                                    ChkCnt += 1
                                    ReDim Preserve Me.HelpIDArr(Me.HelpIDArr.Length)
                                    Me.HelpIDArr(Me.HelpIDArr.Length - 1) = CDbl(Me.HelpValues(Me.HelpValues.Length - 1))
                                End If
                            Else
                                ReDim Preserve Me.HelpIDArr(Me.HelpIDArr.Length)
                                Me.HelpIDArr(Me.HelpIDArr.Length - 1) = CDbl(Me.HelpValues(Me.HelpValues.Length - 1))
                                Exit Do
                            End If
                        Catch ex As Exception
                        End Try
                        I += 1
                    Loop
                    If HasTickCol Then
                        ' With keys 5 and 9 ticked, HelpIDArr becomes {0, 5, 9} and the box is
                        ' emptied, because the choice is held in HelpIDArr alone. With one ticked
                        ' row or none, the box shows the current row's value.
                        If ChkCnt > 1 Then
                            Me.Text = ""
                        Else
                            ReDim Me.HelpValues(GrdHlp.Columns.Count - 1)
                            Dim RetField As Integer = -1
                            For J = 0 To GrdHlp.Columns.Count - 1
                                Me.HelpValues(J) = GrdHlp.CurrentRow.Cells(J).Value
                                Try
                                    ' Grid column J is matched to DbFieldLst(J), so the grid's
                                    ' columns must follow the field list's order. A Nothing list
                                    ' or a blank HelpFieldName leaves RetField at -1.
                                    If Me.HelpFieldName.Trim <> "" Then If DbFieldLst(J).ToUpper = Me.HelpFieldName.ToUpper Then RetField = J
                                Catch ex As Exception
                                End Try
                            Next J
                            ' With nothing ticked, the current row's key is added when it is above
                            ' 0.
                            If Me.HelpIDArr.Length = 1 And CDbl(Me.HelpValues(Me.HelpValues.Length - 1)) > 0 Then
                                ReDim Preserve Me.HelpIDArr(Me.HelpIDArr.Length)
                                Me.HelpIDArr(Me.HelpIDArr.Length - 1) = CDbl(Me.HelpValues(Me.HelpValues.Length - 1))
                            End If
                            ' The fallback is column 1 in a tick list, since column 0 holds the
                            ' tick box, and column 0 otherwise.
                            If RetField = -1 Then RetField = 1
                            Me.Text = Me.HelpValues(RetField)
                        End If
                    Else
                        ReDim Me.HelpValues(GrdHlp.Columns.Count - 1)
                        Dim RetField As Integer = -1
                        For J = 0 To GrdHlp.Columns.Count - 1
                            Me.HelpValues(J) = GrdHlp.CurrentRow.Cells(J).Value
                            Try
                                If Me.HelpFieldName.Trim <> "" Then If DbFieldLst(J).ToUpper = Me.HelpFieldName.ToUpper Then RetField = J
                            Catch ex As Exception
                            End Try
                        Next J
                        If RetField = -1 Then RetField = 0
                        Me.Text = Me.HelpValues(RetField)
                    End If

                Catch ex As Exception

                End Try
            End If
            CloseHelpForm(True)
        End Sub

        ''' <summary>
        ''' Reads values straight from the table, one single-column query per field. With an id,
        ''' each query uses WHERE key = id: SetHelpValue(42) on fields Name, Code, ID runs "Select
        ''' [Name] from Items WHERE ID = 42" and so on. That fills HelpValues, sets the text and
        ''' makes HelpIDArr {0, 42}. With no id, it reads every row under DbCondition in sort order
        ''' and adds each row's key to HelpIDArr.
        ''' </summary>
        Public Sub SetHelpValue(Optional ByVal Helpid As Integer = -1)
            Try
                If IsNothing(DbFieldNames) = False Then
                    ' Blank names default to the first field for display and the last field for
                    ' the key. Without a field list, the grid's first and last DataPropertyName
                    ' are used.
                    If Me.HelpFieldName.Trim = "" Then HelpFieldName = DbFieldNames(0)
                    If Me.HelpKeyField.Trim = "" Then HelpKeyField = DbFieldNames(DbFieldNames.Length - 1)
                Else
                    If Me.HelpFieldName.Trim = "" Then HelpFieldName = GrdHlp.Columns(0).DataPropertyName
                    If Me.HelpKeyField.Trim = "" Then HelpKeyField = GrdHlp.Columns(GrdHlp.Columns.Count - 1).DataPropertyName
                End If
            Catch ex As Exception
            End Try

            Try
                If DbFieldLst.Length > 0 Then
                    Dim I As Integer
                    Dim cnt As Integer = 0

                    Dim odb As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Me.DbSourcePath & "\" & Me.DbSourceFile & ";Jet OLEDB:Database Password=" & MstrPswd & ";")
                    Dim OCmd As New OleDb.OleDbCommand
                    Dim OleDbReader1 As OleDb.OleDbDataReader

                    odb.Open()
                    ReDim Me.HelpValues(DbFieldLst.Length - 1)
                    ReDim Me.HelpIDArr(0)
                    ' Sorts on the first field, or on the second when the first is MARK. Every
                    ' per-field query uses the same order.
                    Dim HelpSortStr As String = " ORDER BY " & DbFieldLst(IIf(UCase(DbFieldLst(0)) = "MARK", 1, 0))

                    For I = 0 To DbFieldLst.Length - 1
                        Try
                            OCmd = New OleDb.OleDbCommand("Select [" & DbFieldLst(I) &
                                                          "] from " & Me.DbTableName &
                                                          IIf(Helpid <> -1, " WHERE " & Me.HelpKeyField & " = " & Helpid,
                                                              IIf(Me.DbCondition.Trim = "", "", " WHERE " & Me.DbCondition) & HelpSortStr),
                                                          odb)
                            OleDbReader1 = OCmd.ExecuteReader()

                            ' Sets an empty value by type before reading. HelpValues holds
                            ' strings, so these become "0", "False" or "". A key with no match
                            ' leaves those values.
                            Select Case OleDbReader1.GetFieldType(0).ToString()
                                Case "System.Double"
                                    Me.HelpValues(I) = 0
                                Case "System.Boolean"
                                    Me.HelpValues(I) = False
                                Case Else
                                    Me.HelpValues(I) = ""
                            End Select


                            Do While OleDbReader1.Read()
                                ' With no id, values are written only while HelpIDArr still holds
                                ' its placeholder alone. Fields listed before the key field keep
                                ' the last row's value. Once the key field adds its first key,
                                ' writing stops, so the key entry holds the first row's key.
                                If Helpid > -1 Or Me.HelpIDArr.Length = 1 Then
                                    Select Case OleDbReader1.GetFieldType(0).ToString()
                                        Case "System.Double"
                                            Me.HelpValues(I) = Val(OleDbReader1.Item(0).ToString)
                                        Case Else
                                            If IsDBNull(OleDbReader1.Item(0)) Then
                                                Me.HelpValues(I) = OleDbReader1.Item(0).ToString.Trim
                                            Else
                                                Me.HelpValues(I) = OleDbReader1.Item(0)
                                            End If
                                    End Select
                                End If


                                If Helpid > -1 Then
                                    If Me.DbFieldLst(I).ToUpper = Me.HelpFieldName.ToUpper Then Me.Text = Me.HelpValues(I)
                                End If

                                ' Only the key field's query adds to HelpIDArr, once for each row
                                ' it returns.
                                If Me.DbFieldLst(I).ToUpper = Me.HelpKeyField.ToUpper Then
                                    ReDim Preserve Me.HelpIDArr(Me.HelpIDArr.Length)
                                    Me.HelpIDArr(Me.HelpIDArr.Length - 1) = OleDbReader1.Item(0)
                                End If

                            Loop

                            OCmd.Dispose()
                            OleDbReader1.Close()
                        Catch ex As Exception
                        End Try
                    Next

                    odb.Close()

                End If
            Catch ex As Exception
            End Try

        End Sub

        Private Sub HlpFrm_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles HlpFrm.LostFocus, GrdHlp.LostFocus, TxtSearch.LostFocus
            ' On Mono a click on the grid's scroll bar gives the bar the focus: the grid takes it back
            ' once the click is done, so its keys still search, move and pick (Windows gives the bar none).
            If Not IsNothing(HlpFrm.ActiveControl) AndAlso HlpFrm.ActiveControl.Parent Is GrdHlp Then BeginInvoke(New MethodInvoker(AddressOf GrdHlp.Focus))
            CloseHelpForm()
        End Sub

        ''' <summary>
        ''' Stops re-entry: GrdRowSel ends by calling CloseHelpForm(True), which could otherwise
        ''' call GrdRowSel again.
        ''' </summary>
        Private RowSelOnClose As Boolean = False

        Private Sub CloseHelpForm(Optional ByVal CloseFrm As Boolean = False)
            Try
                ' A LostFocus closes the popup only when none of its own controls holds focus, so
                ' moving between the grid, its scroll bars and the search box keeps it open. The
                ' control that takes the focus is not yet Focused on Mono while the other loses it.
                Dim GotFocus As Boolean = Not HlpFrm.ContainsFocus

                If CloseFrm Or GotFocus Then
                    If HasTickCol And CloseFrm Then
                        ' When a tick list closes by Escape or by a pick and no key has been
                        ' gathered, any ticked row makes GrdRowSel run once. So ticks are returned
                        ' even on Escape. True.Equals matches only a Boolean True cell value.
                        If HelpIDArr.Length <= 1 And Not RowSelOnClose AndAlso GrdHlp.Rows.Cast(Of DataGridViewRow).Any(Function(Rw) True.Equals(Rw.Cells(0).Value)) Then
                            RowSelOnClose = True
                            GrdRowSel()
                            RowSelOnClose = False
                        End If
                    End If
                    ' Closing a modeless shown form disposes it, which is why HlpBtn_Click checks
                    ' IsDisposed and creates a new form. The box takes the focus first: on Mono a
                    ' closed form that held the focus leaves the keys with no control, and the box,
                    ' which thinks it has the focus, takes none. The grid losing the focus brings this
                    ' call back, which closes the form; a closed form's Close does nothing.
                    Me.Focus()
                    ' Disposing is checked so that a form already being torn down is not closed a
                    ' second time.
                    If Not HlpFrm.Disposing Then HlpFrm.Close()
                End If
            Catch ex As Exception
            End Try
        End Sub

        Private Sub GrdHlp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdHlp.KeyDown

            Select Case e.KeyCode
                ' Marking the key handled keeps the grid from moving to the next row before the
                ' pick reads CurrentRow.
                Case Keys.Enter : e.Handled = True : GrdRowSel()
                Case Keys.Space
                    Try
                        If HasTickCol Then
                            ' Space flips the tick in the current row. The new value is written to
                            ' that table row, found by the key in the last cell, only when the key
                            ' is above 0, so a blank row changes nothing in the table.
                            GrdHlp.CurrentRow.Cells(0).Value = Not GrdHlp.CurrentRow.Cells(0).Value
                            If Val(GrdHlp.CurrentRow.Cells(GrdHlp.ColumnCount - 1).Value) > 0 Then
                                If Me.HelpKeyField.Trim = "" Then HelpKeyField = Me.DbFieldNames(Me.DbFieldNames.Length - 1)
                                Dim odb As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Me.DbSourcePath & "\" & Me.DbSourceFile & ";Jet OLEDB:Database Password=" & MstrPswd & ";")
                                Dim OCmd As New OleDb.OleDbCommand
                                odb.Open()
                                Try
                                ' The tick field's name comes from column 0's DataPropertyName.
                                ' The tick value and the key go in as parameters, in that order.
                                OCmd = New OleDb.OleDbCommand("UPDATE " & Me.DbTableName & " SET [" & GrdHlp.Columns(0).DataPropertyName & "] = ? WHERE " & Me.HelpKeyField & " = ?", odb)
                                OCmd.Parameters.AddWithValue("@TickValue", GrdHlp.CurrentRow.Cells(0).Value)
                                OCmd.Parameters.AddWithValue("@KeyValue", Val(GrdHlp.CurrentRow.Cells(GrdHlp.ColumnCount - 1).Value))
                                OCmd.ExecuteNonQuery()
                                OCmd.Dispose()
                                Finally
                                    odb.Close()
                                End Try
                            End If
                        End If
                    Catch ex As Exception
                    End Try
                Case Keys.Escape : CloseHelpForm(True)
                ' Moving by keys clears the search box, so the next letters typed start a new
                ' search.
                Case Keys.Prior, Keys.Next, Keys.Left, Keys.Up, Keys.Right, Keys.Down : TxtSearch.Text = ""

            End Select
        End Sub

        Private Sub GrdHlp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GrdHlp.KeyPress
#Region "Search Column Index & String and New Function "
            ' Each typed character goes to DGrdForSearch together with the search box.
            DGrdForSearch(e.KeyChar, TxtSearch)
#End Region 'Search Column Index & String and New Function 
        End Sub

        Private Sub TxtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtSearch.KeyDown
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Prior Then
                TxtSearch.Text = ""
            End If
        End Sub

        Private Sub TxtSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSearch.TextChanged
            ' Each change to the search text runs check4Search over the grid on the column held in
            ' colindex.
            check4Search(GrdHlp, colindex, TxtSearch, False, False)
        End Sub

        Private Sub MyHelpBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
            ' The Help button is taken off the parent when the box loses the focus, unless the
            ' focus went to the button itself. CreateHelpButton puts it back on the next focus.
            If Not HlpBtn.Focused Then Me.Parent.Controls.Remove(HlpBtn)
        End Sub

        Private Sub HlpBtn_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles HlpBtn.LostFocus
            ' Hides the button once it loses the focus, for the case where the box left it in
            ' place.
            HlpBtn.Visible = False
        End Sub

        Public Sub New()
            ' Sets Arial 9 point and keeps the base font's style.
            Me.Font = New Font("ARIAL", 9, MyBase.Font.Style, GraphicsUnit.Point, 0)
        End Sub

        ''' <summary>
        ''' Ticks or unticks every shown row, then writes the same value to the table with a single
        ''' UPDATE. With a tick field Mark, table Items and condition "Active=1", the text is
        ''' "UPDATE Items SET [Mark] = True WHERE Active=1".
        ''' </summary>
        Private Sub ChkAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkAll.CheckedChanged
            Try
                ' When BlankRowAdd is set, row 0 is the empty row and is left alone.
                For I As Integer = IIf(BlankRowAdd, 1, 0) To GrdHlp.RowCount - 1
                    GrdHlp.Item(0, I).Value = ChkAll.Checked
                Next

                If Me.HelpKeyField.Trim = "" Then HelpKeyField = Me.DbFieldNames(Me.DbFieldNames.Length - 1)
                Dim odb As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Me.DbSourcePath & "\" & Me.DbSourceFile & ";Jet OLEDB:Database Password=" & MstrPswd & ";")
                Dim OCmd As New OleDb.OleDbCommand
                odb.Open()
                Try
                    ' This UPDATE is limited by DbCondition in the same way as the shown list, so
                    ' rows outside that list keep their tick. ChkAll.Checked concatenates
                    ' into the text as True or False.
                    OCmd = New OleDb.OleDbCommand("UPDATE " & Me.DbTableName & " SET [" & GrdHlp.Columns(0).DataPropertyName & "] = " &
                                                  ChkAll.Checked &
                                                  IIf(Me.DbCondition.Trim = "", "", IIf(Me.DbCondition.ToUpper.IndexOf("WHERE") = -1, " WHERE ", "") & Me.DbCondition), odb)
                    OCmd.ExecuteNonQuery()
                    OCmd.Dispose()
                Finally
                    odb.Close()
                End Try
            Catch ex As Exception
            End Try
        End Sub

#End Region  'Help Window Control related button and form click events

#End Region  'Helpbox Override functions

    End Class
End Namespace
