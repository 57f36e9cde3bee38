' Builds a data-list panel: a DataGridView with a row of buttons and a search box, laid out from
' one sample row read over OLE DB from a table in a password-capable database file. Setting
' DbSourceFile, DbTableName or DbFieldNames calls SetDataControl. That rebuilds the children only
' in the designer, only while DesignChngOn is True, and only once both path and table are
' non-blank; it then resets the flag. At runtime, grid keys and the search box drive shared search
' helpers, and date-formatted header clicks toggle sorting. Query opens FrmQuery with this panel,
' re-enabling reloads the grid with RetQueryStr, and Print hands the first grid child to
' PrintColSet.
Imports System.Data.OleDb

Namespace melraRel
Public Class MyPnlDGrdLst
    Inherits Panel
    Public Panel1 As New Panel
    ''' <summary>
    ''' Held as an Integer and exposed as DbSrcTy through DbSourceType by CType; the default is 2.
    ''' </summary>
    Public DbSrcType As Integer = 2
    ''' <summary>
    ''' Read by SetDataControl as the database file and by BtnPrnt_Click to derive the report
    ''' folder.
    ''' </summary>
    Public DbSourcePath As String = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\MASTERS.MDB"
    Public DbSourceFileName As String = ""
    Dim DbTblName As String = ""
    ''' <summary>
    ''' Optional column list; when Nothing, SetDataControl selects every column with "*".
    ''' </summary>
    Public DbFieldLst() As String
    Public DbFillFlg As Boolean = False
    ''' <summary>
    ''' Must be True, together with DesignMode, for SetDataControl to rebuild; it is cleared after
    ''' each attempt, so later property sets do not rebuild again.
    ''' </summary>
    Public DesignChangeEnabled As Boolean = False
    ''' <summary>
    ''' WithEvents fields are replaced with new instances in SetDataControl; in VB, assigning a new
    ''' object moves the Handles bindings below to it.
    ''' </summary>
    Public WithEvents DGrdLst As New DataGridView
    Public WithEvents TxtSearch As New TextBox
    Public WithEvents BtnQry As New Button
    Public WithEvents BtnPrnt As New Button
    Public DBPasswd As String = ""

    ''' <summary>
    ''' Inserted into the connection string as the database password and passed on to SetDllGridFld.
    ''' </summary>
    Public Property DbPassword() As String
        Get
            Return DBPasswd
        End Get
        Set(ByVal value As String)
            DBPasswd = value
        End Set
    End Property

    Public Property DesignChngOn() As Boolean
        Get
            Return DesignChangeEnabled
        End Get
        Set(ByVal value As Boolean)
            DesignChangeEnabled = value
        End Set
    End Property

    Public Property DbSourceType() As DbSrcTy
        Get
            Return CType(DbSrcType, DbSrcTy)
        End Get
        Set(ByVal value As DbSrcTy)
            DbSrcType = value
        End Set
    End Property

    ''' <summary>
    ''' SetDataControl exits while the table name is still blank, so path and table can be set in
    ''' either order; the later set triggers the build.
    ''' </summary>
    Public Property DbSourceFile() As String
        Get
            Return DbSourcePath
        End Get
        Set(ByVal value As String)
            DbSourcePath = value
            SetDataControl()
        End Set
    End Property

    Public Property DbTableName() As String
        Get
            Return DbTblName
        End Get
        Set(ByVal value As String)
            DbTblName = value
            SetDataControl()
        End Set
    End Property

    ''' <summary>
    ''' Assigning Nothing stores it without a rebuild, and the next rebuild then uses "*".
    ''' </summary>
    Public Property DbFieldNames() As String()
        Get
            Return DbFieldLst
        End Get
        Set(ByVal value As String())
            DbFieldLst = value
            If Not IsNothing(DbFieldLst) Then
                SetDataControl()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Setting True passes each grid column to SetQueryFields as index, name, type code and header
    ''' text. The code is "N" for right-aligned columns and "C" otherwise; setting False does
    ''' nothing.
    ''' </summary>
    Public Property SetDbFldToQry() As Boolean
        Get
        End Get
        Set(ByVal setdbval As Boolean)
            If setdbval Then
                If DGrdLst.Columns.Count > 0 Then
                    Dim cnt As Int32
                    For cnt = 0 To DGrdLst.Columns.Count - 1
                        Dim colsttype As String = "C"
                        If DGrdLst.Columns(cnt).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight Then
                            colsttype = "N"
                        End If
                        SetQueryFields(cnt, DGrdLst.Columns(cnt).Name, colsttype, DGrdLst.Columns(cnt).HeaderText)
                    Next
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Rebuilds the panel's children from the database table; it runs only from the designer.
    ''' </summary>
    Sub SetDataControl()
        If DbSourcePath.Trim = "" Or DbTableName.Trim = "" Then
            Exit Sub
        End If

        ' At runtime DesignMode is False, so this method only does its blank check there.
        If Me.DesignMode = True And DesignChngOn Then

            ' The copy gives a fixed list to walk while each child is removed from the component
            ' Container; Controls.Clear then detaches them from the panel.
            Dim OldCtls(Me.Controls.Count - 1) As Control
            Me.Controls.CopyTo(OldCtls, 0)
            For Each OldCtl As Control In OldCtls
                Me.Container.Remove(OldCtl)
            Next
            Me.Controls.Clear()

            ' With a missing file no children are rebuilt, the panel stays empty, and DesignChngOn
            ' is still reset.
            If My.Computer.FileSystem.FileExists(DbSourcePath) Then
                Dim OleLoaCnn As OleDbConnection = Nothing
                Dim OleCmd As OleDb.OleDbCommand
                Dim Oledr As OleDbDataReader
                Dim FieldNames As String = ""

                Try
                    OleLoaCnn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" _
                                & DbSourcePath & ";Jet OLEDB:Database Password=" & DbPassword & ";")

                    OleLoaCnn.Open()
                    OleCmd = New OleDbCommand
                    ' Validates the list against one sample row: GetOrdinal throws for an unknown
                    ' name. Blank entries are skipped, found names are comma-joined and missing
                    ' ones are dropped with one warning. Example: {"Code","","Nme"} with no Nme
                    ' column gives "Code" plus the message.
                    If Not IsNothing(DbFieldLst) Then
                        Try
                            OleCmd = New OleDbCommand("Select Top 1 * from " & DbTableName, OleLoaCnn)
                            Oledr = OleCmd.ExecuteReader
                            Oledr.Read()
                            Dim fldno As Int32
                            Dim FldFound As Boolean = True
                            For fldno = 0 To DbFieldLst.Length - 1
                                If DbFieldLst(fldno).Trim <> "" Then
                                    Try
                                        Oledr.GetOrdinal(DbFieldLst(fldno).Trim)
                                        FieldNames += CType(IIf(FieldNames.Trim <> "", ",", ""), String) & DbFieldLst(fldno).Trim
                                    Catch
                                        FldFound = False
                                    End Try
                                End If
                            Next
                            OleCmd.Dispose()
                            Oledr.Close()
                            If FldFound = False Then
                                MsgBox("Check Column Name in list !", MsgBoxStyle.Critical, "VALRILIO")
                            End If
                        Catch
                        End Try
                    Else
                        FieldNames = "*"
                    End If
                    ' When no listed name survived, either all blank or missing or because the
                    ' check query failed, every column is selected instead.
                    If FieldNames.Trim = "" Then
                        FieldNames = "*"
                    End If

                    Try

                        ' Second query returns only the chosen columns; HelpGrdCol receives the
                        ' new grid, the reader on its first row and this panel.
                        OleCmd = New OleDbCommand("Select Top 1 " & FieldNames & " from " & DbTableName, OleLoaCnn)
                        Oledr = OleCmd.ExecuteReader
                        Oledr.Read()
                        Dim QueryStr As String = ""
                        DGrdLst = New DataGridView
                        HelpGrdCol(DGrdLst, Oledr, True, Me, Nothing, Nothing, True)
                        OleCmd.Dispose()
                        Oledr.Close()
                        Dim BtnNew As New Button
                        Dim BtnMod As New Button
                        Dim BtnRem As New Button
                        ' BtnQry is recreated like the grid, but BtnPrnt keeps its existing
                        ' instance and is only resized and reparented.
                        BtnQry = New Button
                        Dim BtnExit As New Button

                        ' All buttons are 56 by 40 except Remove, which is widened to 62 after
                        ' copying the size.
                        BtnNew.Width = 56
                        BtnNew.Height = 40
                        BtnMod.Size = BtnNew.Size
                        BtnRem.Size = BtnNew.Size
                        BtnRem.Width = 62
                        BtnQry.Size = BtnNew.Size
                        BtnPrnt.Size = BtnNew.Size
                        BtnExit.Size = BtnNew.Size

                        BtnNew.Name = "BtnNew"
                        BtnNew.Text = "F2" & vbCrLf & "&New"
                        BtnMod.Name = "BtnMod"
                        BtnMod.Text = "F3" & vbCrLf & "&Modify"
                        BtnRem.Name = "BtnRem"
                        BtnRem.Text = "F4" & vbCrLf & "&Remove"
                        BtnQry.Name = "BtnQry"
                        BtnQry.Text = "F9" & vbCrLf & "&Query"
                        BtnPrnt.Name = "BtnPrnt"
                        BtnPrnt.Text = "F8" & vbCrLf & "&Print"
                        BtnExit.Name = "BtnExit"
                        BtnExit.Text = "F10" & vbCrLf & "E&xit"

                        DGrdLst.Name = "DGrdLst"
                        DGrdLst.BackgroundColor = Drawing.Color.WhiteSmoke
                        DGrdLst.RowHeadersWidth = 10
                        DGrdLst.AllowUserToAddRows = False
                        DGrdLst.MultiSelect = False
                        ' Grid fills the panel above the button row; a 400 by 300 panel gives a
                        ' grid 395 wide and 255 high.
                        DGrdLst.Height = Me.Height - BtnNew.Height - 5
                        DGrdLst.Width = Me.Width - 5
                        DGrdLst.Top = 3
                        DGrdLst.Left = 3

                        BtnNew.Top = DGrdLst.Top + DGrdLst.Height + 3
                        BtnMod.Top = BtnNew.Top
                        BtnRem.Top = BtnNew.Top
                        BtnQry.Top = BtnNew.Top
                        BtnPrnt.Top = BtnNew.Top
                        BtnExit.Top = BtnNew.Top

                        ' Buttons are packed right to left from the grid's right edge with 2-pixel
                        ' gaps. With Right = 398: Exit 342, Print 284, Query 226, Remove 162,
                        ' Modify 104, New 46.
                        BtnExit.Left = DGrdLst.Right - BtnExit.Width
                        BtnPrnt.Left = BtnExit.Left - BtnPrnt.Width - 2
                        BtnQry.Left = BtnPrnt.Left - BtnQry.Width - 2
                        BtnRem.Left = BtnQry.Left - BtnRem.Width - 2
                        BtnMod.Left = BtnRem.Left - BtnMod.Width - 2
                        BtnNew.Left = BtnMod.Left - BtnNew.Width - 2

                        ' Setting Parent adds the grid to this panel's Controls, and Container.Add
                        ' registers it with the component container under that name.
                        DGrdLst.Parent = Me
                        Me.Container.Add(DGrdLst, "DGrdLst")

                        Dim Label1 As New Label
                        Label1.AutoSize = True
                        Label1.Text = "Search"
                        Label1.Left = 5
                        Label1.Top = BtnNew.Top
                        Label1.Parent = Me
                        Me.Container.Add(Label1)
                        ' The box sits 3 pixels above the buttons' bottom edge; it shares Left 5
                        ' with the label, so BringToFront keeps it on top.
                        TxtSearch.Left = 5
                        TxtSearch.Top = BtnNew.Bottom - TxtSearch.Height - 3
                        TxtSearch.Parent = Me
                        TxtSearch.BringToFront()
                        Me.Container.Add(TxtSearch, "TxtSearch")

                        BtnNew.Parent = Me
                        BtnMod.Parent = Me
                        BtnRem.Parent = Me
                        BtnQry.Parent = Me
                        BtnPrnt.Parent = Me
                        BtnExit.Parent = Me

                        Me.Container.Add(BtnNew, "BtnNew")
                        Me.Container.Add(BtnMod, "BtnMod")
                        Me.Container.Add(BtnRem, "BtnRem")
                        Me.Container.Add(BtnQry, "BtnQry")
                        Me.Container.Add(BtnPrnt, "BtnPrnt")
                        Me.Container.Add(BtnExit, "BtnExit")

                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "VALRILIO")
                    End Try
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "VALRILIO")
                Finally
                    ' The connection is disposed whether or not the queries succeed.
                    If Not IsNothing(OleLoaCnn) Then
                        OleLoaCnn.Dispose()
                    End If
                End Try
            End If

            ' Reset even when the file was missing or a query failed, so another rebuild needs the
            ' flag set again.
            DesignChngOn = False
        End If

    End Sub

    Private Sub DGrdLst_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGrdLst.CellEnter
        ' Every cell entry passes the event args and the search box to ClearSearchTB.
        ClearSearchTB(e, TxtSearch, Nothing)
        If e.ColumnIndex <> colindex Then
        End If
    End Sub

    Private Sub DGrdLst_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DGrdLst.ColumnHeaderMouseClick
        SortGridDateColumn(sender, e)
    End Sub
    Dim SortDtColAssd As Boolean = False
    ''' <summary>
    ''' The clicked column's name minus its first character names a companion column. Clicking
    ''' "VDate" formatted "dd/MM/yyyy" sorts by "Date" when that column exists. One flag, shared by
    ''' all columns, alternates ascending and descending, and any error is swallowed. The parameter
    ''' shadows the DGrdLst field.
    ''' </summary>
    Sub SortGridDateColumn(ByRef DGrdLst As DataGridView, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        If DGrdLst.Rows.Count > 0 Then
            Try
                ' Selects the first row's cell in the clicked column before sorting.
                DGrdLst.Item(e.ColumnIndex, 0).Selected = True
                Dim VDtColName As String = DGrdLst.Columns(e.ColumnIndex).Name
                Dim ColName As String = VDtColName.Substring(1)
                If Not IsNothing(DGrdLst.Columns(ColName)) Then
                    If DGrdLst.Columns(VDtColName).DefaultCellStyle.Format = "dd/MM/yyyy" Then
                        Try
                            If Not SortDtColAssd Then
                                DGrdLst.Sort(DGrdLst.Columns(ColName), System.ComponentModel.ListSortDirection.Ascending)
                            Else
                                DGrdLst.Sort(DGrdLst.Columns(ColName), System.ComponentModel.ListSortDirection.Descending)

                            End If
                        Catch
                        End Try
                        SortDtColAssd = Not SortDtColAssd
                    End If
                End If
            Catch
            End Try
        End If

    End Sub


    Private Sub DGrdLst_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGrdLst.KeyDown
        Select Case e.KeyCode
            ' Keys.Next and Keys.Prior are Page Down and Page Up; moving around restarts the typed
            ' search.
            Case Keys.Up, Keys.Down, Keys.Right, Keys.Left, Keys.Next, Keys.Prior
                TxtSearch.Text = ""
        End Select

    End Sub

    Private Sub DGrdLst_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DGrdLst.KeyPress
        ' Each typed character goes to DGrdForSearch along with the search box.
        DGrdForSearch(e.KeyChar, TxtSearch)
    End Sub

    Private Sub TxtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtSearch.KeyDown
        ' Unlike the grid handler, Left and Right are not listed here, so caret moves inside the
        ' box keep its text.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Prior Then
            TxtSearch.Text = ""
        End If
    End Sub

    Private Sub TxtSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSearch.TextChanged
        ' Each text change runs check4Search on the grid for column colindex.
        check4Search(DGrdLst, colindex, TxtSearch, False, False)
    End Sub

    Private Sub BtnQry_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnQry.Click
        ' FrmQuery receives the owning form and this panel before it is shown modally, and is
        ' closed after it returns.
        FrmQuery.Qfrm = Me.FindForm
        FrmQuery.QPnl = Me
        FrmQuery.ShowDialog()
        FrmQuery.Close()
    End Sub

    Private Sub MyPnlDGrdLst_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Runs on every enabled change; the grid reload happens only when becoming enabled while
        ' FrmQuery.SetQryFlg is set.
        If Me.Enabled And FrmQuery.SetQryFlg Then
            SetDllGridFld(sender, DbSourcePath, RetQueryStr, DbPassword)
        End If
    End Sub

    Private Sub BtnPrnt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPrnt.Click
        Dim ctlno As Int32
        Dim DGridExists As Boolean = False
        For ctlno = 0 To Me.Controls.Count - 1
            Dim mydg As Object = Me.Controls(ctlno)
            ' Matches the exact runtime type name, ignoring case, so a subclass of DataGridView
            ' would not be found.
            If UCase(mydg.GetType.ToString) = UCase("system.Windows.Forms.DataGridView") Then
                PrintColSet.DGrdCom = mydg
                DGridExists = True
                Exit For
            End If
        Next

        If DGridExists Then
            Dim FormExists As Form = Nothing
            Try
                ' If the parent is not a Form, the assignment throws and the grandparent is tried
                ' with TryCast; with neither a form, nothing opens.
                FormExists = Me.Parent
            Catch
                FormExists = TryCast(Me.Parent.Parent, Form)
            End Try
            If Not IsNothing(FormExists) Then
                PrintColSet.EnblFrm = FormExists
                ' The report folder is the path up to "\DATA" plus "\UserRep", so
                ' "D:\APP\DATA\X.MDB" gives "D:\APP\UserRep"; without "\DATA" the startup folder
                ' is used.
                Dim mymstpth As String = UCase(DbSourcePath)
                If mymstpth.IndexOf("\DATA") <> -1 Then
                    mymstpth = mymstpth.Substring(0, mymstpth.IndexOf("\DATA"))
                Else
                    mymstpth = Application.StartupPath
                End If
                PrintColSet.FilePath = mymstpth & "\UserRep"
                PrintColSet.Show()
            End If
        End If
    End Sub

End Class
End Namespace
