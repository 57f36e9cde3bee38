Imports mySWTOOL.melraRel
Imports mySWTOOL.melraRel.MyHelpTextBox

Public Class MyHelpBoxTests

    Private Class HelpBox
        Inherits MyHelpBox
        Public Sub New()
            Dim Frm As New Form
            Frm.Controls.Add(Me)
            Frm.Show()
        End Sub
        Public Sub Press(ByVal Key As Keys)
            OnKeyDown(New KeyEventArgs(Key))
        End Sub
    End Class

    ''' <summary>A window message handled as the message loop hands it on (its faults reach the test).</summary>
    Private Shared Sub Send(ByVal Ctl As Control, ByVal Msg As Integer, ByVal WParam As Integer, ByVal LParam As Integer)
        GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Ctl, New Object() {Message.Create(Ctl.Handle, Msg, New IntPtr(WParam), New IntPtr(LParam))})
    End Sub

    ''' <summary>
    ''' A key as Mono hands on the X server's: the key down and its character to the control that holds
    ''' the keys (none: the key is lost), the key up to the one that holds them when it comes.
    ''' </summary>
    Private Shared Sub Key(ByVal Code As Keys, ByVal Ch As Char)
        Dim XplatUI As Type = GetType(Control).Assembly.GetType("System.Windows.Forms.XplatUI")
        Dim KeyTo = Function() Control.FromHandle(XplatUI.GetMethod("GetFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static).Invoke(Nothing, Nothing))
        Dim Down As Control = KeyTo()
        Assert.NotNull(Down)
        Send(Down, &H100, Code, 0)                                  ' WM_KEYDOWN
        If Not Down.IsDisposed Then Send(Down, &H102, AscW(Ch), 0) ' WM_CHAR
        If KeyTo() IsNot Nothing Then Send(KeyTo(), &H101, Code, 0) ' WM_KEYUP
    End Sub

    ''' <summary>A left click (or double click) in the middle of a cell.</summary>
    Private Shared Sub Click(ByVal Grd As DataGridView, ByVal Col As Integer, ByVal Row As Integer, Optional ByVal Twice As Boolean = False)
        Dim R = Grd.GetCellDisplayRectangle(Col, Row, False)
        Dim At As Integer = (R.Top + R.Height \ 2) << 16 Or (R.Left + R.Width \ 2)
        Send(Grd, &H201, 1, At) : Send(Grd, &H202, 0, At)     ' WM_LBUTTONDOWN, WM_LBUTTONUP
        If Twice Then Send(Grd, &H203, 1, At) : Send(Grd, &H202, 0, At)     ' WM_LBUTTONDBLCLK
        Application.DoEvents()
    End Sub

    Private Shared Function CityBox(ByVal ParamArray Fields() As String) As HelpBox
        Dim Hb As New HelpBox
        Hb.DbSourceType = DbSrcTy.DATAPATH
        Hb.DbSourcePath = MakeMasters()
        Hb.DbFieldNames = Fields
        Hb.Focus()
        Return Hb
    End Function

    <Fact>
    Public Sub SpaceOpensTheList_ALetterSearches_AClickStays_ADoubleClickPicks()
        Dim Hb As HelpBox = CityBox("NAME", "CODE", "SRNO")
        Key(Keys.Space, " "c)
        Assert.True(Hb.HlpFrm.Visible)
        Key(Keys.B, "B"c)
        Assert.Equal("BARODA", Hb.GrdHlp.CurrentRow.Cells(0).Value)
        Click(Hb.GrdHlp, 0, 1)
        Assert.True(Hb.HlpFrm.Visible)
        Click(Hb.GrdHlp, 0, 2, True)
        Assert.Equal("SURAT", Hb.Text)
        Assert.Equal(New Double() {0, 1}, Hb.HelpIDArr)
        Assert.True(Hb.HlpFrm.IsDisposed)
        ' The keys are the box's again: Space opens the list once more.
        Key(Keys.Space, " "c)
        Assert.True(Hb.HlpFrm.Visible)
    End Sub

    ''' <summary>The cities with a tick column (MARK) before their names.</summary>
    Private Shared Function TickBox() As HelpBox
        Dim Hb As HelpBox = CityBox("MARK", "NAME", "SRNO")
        Using Con As New Global.Mono.Data.Sqlite.SqliteConnection("Data Source=" & Path.Combine(Hb.DbSourcePath, "MASTERS.MDB")), Cmd As New Global.Mono.Data.Sqlite.SqliteCommand("ALTER TABLE HELPLIST ADD COLUMN MARK YESNO DEFAULT 0", Con)
            Con.Open() : Cmd.ExecuteNonQuery()
        End Using
        Return Hb
    End Function

    <Fact>
    Public Sub TickList_SpaceOrAClickTicksOnce_EnterPicksTheTicked()
        Dim Hb As HelpBox = TickBox()
        Hb.DbHelpSize = New Drawing.Size(300, 0)      ' the ticks and the names side by side
        Hb.Press(Keys.F1)
        ' A letter searches the names, not the ticks.
        Key(Keys.B, "B"c)
        Key(Keys.Space, " "c)
        Click(Hb.GrdHlp, 0, 2)
        Assert.Equal(New Object() {False, True, True}, New Object() {Hb.GrdHlp(0, 0).Value, Hb.GrdHlp(0, 1).Value, Hb.GrdHlp(0, 2).Value})
        Key(Keys.Enter, ChrW(13))
        ' BARODA and SURAT, the list sorted by name.
        Assert.Equal(New Double() {0, 3, 1}, Hb.HelpIDArr)
    End Sub

    <Fact>
    Public Sub TickList_ATickIsKeptInItsTable_TheListOpenedAgainShowsIt()
        Dim Hb As HelpBox = TickBox()
        Hb.Press(Keys.F1)
        Key(Keys.Space, " "c)
        Key(Keys.Enter, ChrW(13))
        Hb.Press(Keys.F1)
        Assert.Equal(True, Hb.GrdHlp(0, 0).Value)
        Click(Hb.GrdHlp, 0, 2)
        Key(Keys.Enter, ChrW(13))
        ' AHMEDABAD, ticked before, and SURAT.
        Assert.Equal(New Double() {0, 2, 1}, Hb.HelpIDArr)
    End Sub

    <Fact>
    Public Sub TickList_SelectAllTicksTheListedRowsOnly()
        Dim Hb As HelpBox = TickBox()
        Hb.DbCondition = "CODE <> 'B1'"
        Hb.Press(Keys.F1)
        Hb.ChkAll.Checked = True
        ' SURAT and AHMEDABAD are ticked in the table; BARODA, left out of the list, is not.
        Using Con As New Global.Mono.Data.Sqlite.SqliteConnection("Data Source=" & Path.Combine(Hb.DbSourcePath, "MASTERS.MDB")), Cmd As New Global.Mono.Data.Sqlite.SqliteCommand("SELECT NAME FROM HELPLIST WHERE MARK ORDER BY NAME", Con)
            Con.Open()
            Dim Ticked As New List(Of String)
            Using Rd = Cmd.ExecuteReader()
                While Rd.Read() : Ticked.Add(Rd.GetString(0)) : End While
            End Using
            Assert.Equal(New String() {"AHMEDABAD", "SURAT"}, Ticked.ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub TickList_NarrowerThanItsColumns_OpensWithItsTickBoxesShown()
        Dim Hb As HelpBox = TickBox()
        Hb.DbHelpSize = New Drawing.Size(200, 0)      ' the names column cut at the right
        Hb.Press(Keys.F1)
        Assert.Equal(Hb.GrdHlp.Columns(0).Width, Hb.GrdHlp.GetCellDisplayRectangle(0, 0, False).Width)
        ' Space ticks the box of the row shown highlighted, once.
        Key(Keys.Space, " "c)
        Assert.Equal(New Object() {True, False, False}, New Object() {Hb.GrdHlp(0, 0).Value, Hb.GrdHlp(0, 1).Value, Hb.GrdHlp(0, 2).Value})
    End Sub

    <Fact>
    Public Sub EnterPicksTheTopRowShown_AndTheListOpensOnThePickTheBoxHolds()
        Dim Hb As HelpBox = CityBox("NAME", "CODE", "SRNO")
        Key(Keys.Space, " "c)
        Key(Keys.Enter, ChrW(13))
        Assert.Equal("AHMEDABAD", Hb.Text)
        Key(Keys.Space, " "c)
        Key(Keys.B, "B"c)
        Key(Keys.Enter, ChrW(13))
        Key(Keys.Space, " "c)
        Assert.Equal("BARODA", Hb.GrdHlp.CurrentRow.Cells(0).Value)
        Key(Keys.S, "S"c) : Key(Keys.U, "U"c)
        Key(Keys.Enter, ChrW(13))
        Assert.Equal("SURAT", Hb.Text)
    End Sub

    <Fact>
    Public Sub AListLongerThanItsWindow_StaysOpenWhileItsScrollBarsAndSearchBoxAreClicked()
        Dim Hb As HelpBox = CityBox("NAME", "CODE", "SRNO")
        Hb.DbHelpSize = New Drawing.Size(0, 80)
        Key(Keys.Space, " "c) : Application.DoEvents()
        For Each Ctl As Control In New Control() {Hb.TxtSearch, Hb.GrdHlp.Controls.OfType(Of VScrollBar).First, Hb.GrdHlp.Controls.OfType(Of HScrollBar).First}
            Assert.True(Ctl.Visible)
            Send(Ctl, &H201, 1, 5 << 16 Or 5) : Send(Ctl, &H202, 0, 5 << 16 Or 5)
            Application.DoEvents()
            Assert.True(Hb.HlpFrm.Visible)
        Next
        ' The focus outside the list closes it.
        Hb.Focus() : Application.DoEvents()
        Assert.True(Hb.HlpFrm.IsDisposed)
    End Sub

    <Fact>
    Public Sub F1_ListsTheTableAndThePickedRowFillsTheBox()
        Dim Hb As New HelpBox
        Hb.DbSourceType = DbSrcTy.DATAPATH
        Hb.DbSourcePath = MakeMasters()
        Hb.DbFieldNames = New String() {"NAME", "CODE", "SRNO"}

        Hb.Press(Keys.F1)

        ' DATAPATH with no file or table named opens MASTERS.MDB's HELPLIST, sorted by name.
        Assert.Equal(3, Hb.GrdHlp.RowCount)
        Assert.Equal("AHMEDABAD", Hb.GrdHlp(0, 0).Value)
        Hb.GrdHlp.CurrentCell = Hb.GrdHlp(0, 2)
        Hb.GrdRowSel()
        Assert.Equal("SURAT", Hb.Text)
        Assert.Equal(New Double() {0, 1}, Hb.HelpIDArr)
    End Sub

    <Fact>
    Public Sub SetHelpValue_ShowsTheNameOfAKeyAndConditionLimitsTheList()
        Dim Hb As New HelpBox
        Hb.DbSourceType = DbSrcTy.DATAPATH
        Hb.DbSourcePath = MakeMasters()
        Hb.DbSourceFile = "MASTERS.MDB"
        Hb.DbTableName = "HELPLIST"
        Hb.DbFieldNames = New String() {"NAME", "CODE", "SRNO"}
        Hb.SetHelpValue(3)
        Assert.Equal("BARODA", Hb.Text)

        Hb.DbCondition = "CODE <> 'B1'"
        Dim Grd As New DataGridView With {.AllowUserToAddRows = False}
        Hb.SetHelpShow(Grd)
        Assert.Equal(2, Grd.RowCount)
    End Sub
End Class
