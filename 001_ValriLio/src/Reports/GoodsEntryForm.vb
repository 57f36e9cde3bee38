' Lists the goods entries for one code (ggcode) in a grid and lets the user add, modify and delete
' them through a separate entry panel. Load builds a base select from ggcode and fills the grid
' through ReloadGoodsGrid, which hands each reader record to rdrsel; rdrsel also re-reads a single
' entry by serial number after a save. Saving writes a header record for a new entry, then an
' update keyed by gggjnl, and passes the quantity to BalanceTools.UpdateBalance. Modify and delete
' first run RefreshGoodsStock on the stored entry, so its saved rows reach UpdateBalance before
' they change. gggjnl, gg_gcd, addrec and the remembered grid cell are shared state: the New and
' Modify handlers set them and BtnGBack_Click clears them, so Save relies on one of those handlers
' having run.
Imports System.Data.OleDb
Imports App.Forms
Imports Localization
Imports mySWTOOL.melraRel

Namespace Reports
Public Class GoodsEntryForm
    ''' <summary>
    ''' Base select built in Load from ggcode; rdrsel and ReloadGoodsGrid append their own suffix to
    ''' it.
    ''' </summary>
    Private ggquery As String = StringTable.DefaultText
    ''' <summary>
    ''' Serial number of the entry being edited, 0 when none; comes from GetNextNumber for a new
    ''' entry or from the grid for modify and delete.
    ''' </summary>
    Dim gggjnl As Integer = 0
    ''' <summary>
    ''' True means modify mode (refresh the current grid row), False means a new entry (append a
    ''' row); rdrsel branches on this.
    ''' </summary>
    Dim addrec As Boolean = False
    ''' <summary>
    ''' Fixed at construction; ggcode filters every query and is written with ggcr into new header
    ''' records, and ggcr is passed to UpdateBalance on save.
    ''' </summary>
    Dim ggcode As Integer = CInt(BalanceTools.Choice87)
    Dim ggcr As Integer = CInt(BalanceTools.Choice09)
    ''' <summary>
    ''' Goods code of the entry being saved, taken from the last help value of TxtGoods.
    ''' </summary>
    Dim gg_gcd As Integer = 0
    Dim gggcd As Integer = 0
    Dim gggqty As Integer
    ''' <summary>
    ''' Remembered grid cell, reselected by calNetTotal after the grid changes.
    ''' </summary>
    Dim DgGoodsDetCrntRowNo As Integer = 0
    Dim DgGoodsDetCrntColNo As Integer = 0

    ''' <summary>
    ''' Restores the main menu bar and, unless in sub-menu mode, reopens the report dropdown.
    ''' </summary>
    Private Sub GoodsEntryForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        App.Forms2.MainForm.Instance.MenuBar.Visible = True
        If Not DataHelpers.SubMenuMode Then
            App.Forms2.MainForm.Instance.ReportMenuItem.ShowDropDown()
            App.Forms2.MainForm.Instance.EntryMenuItem.Select()
        End If
    End Sub

    Private Sub GoodsEntryForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' Each shortcut fires only when its button is enabled; F3, F4 and F8 also need at least
        ' one grid row.
        If e.KeyCode = Keys.F2 Then
            If BtnGNew.Enabled Then
                BtnGNew_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F3 Then
            If DgGoodsDet.Rows.Count > 0 And BtnGMod.Enabled Then
                BtnGMod_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F4 And Not e.Alt Then
            If DgGoodsDet.Rows.Count > 0 And BtnGRem.Enabled Then
                BtnGRem_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F8 Then
            If DgGoodsDet.Rows.Count > 0 And BtnGPrnt.Enabled Then
                BtnGPrnt.PerformClick()
            End If
        ElseIf e.KeyCode = Keys.F9 Then
            If PnlGoodGrid.Visible Then
                BtnGQry.PerformClick()
            End If
        ElseIf e.KeyCode = Keys.F10 Then
            ' F10 saves while the entry panel is open and exits otherwise.
            If PnlGoodEntry.Visible Then
                BtnGSave_Click(sender, e)
            Else
                btn_exit_Click(sender, e)
            End If
        ElseIf (e.KeyCode = Keys.Escape Or e.Alt And e.KeyCode = Keys.F4) Then
            e.Handled = True
            btn_exit_Click(sender, e)
        End If
    End Sub

    Private Sub GoodsEntryForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Kept hidden while it is arranged and scaled, then shown at the end of Load.
            Me.Hide()
            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
            ScreenScaler.ScaleGridColumns(DgGoodsDet, -1)
            App.Forms2.MainForm.Instance.CaptionLabel.Text = Me.LblTitle.Text
            PnlGoodGrid.DbSourceFile = DataHelpers.CurrentPath & StringTable.GetString1020
            PnlGoodGrid.DbPassword = StatusFiles.TitleText
            TxtGoods.DbSourcePath = DataHelpers.BasePath
            TxtGoods.DbFieldNames = {StringTable.HelpField1, StringTable.HelpField2, StringTable.HelpField3, StringTable.HelpField4, StringTable.TypeText, StringTable.HelpField5, StringTable.SerialText}
            ' Widths follow the screen scale; at ScaleFactor 1.25 the first is CInt(437.5) = 438
            ' by round-half-to-even, and the last three columns are only 1 wide.
            TxtGoods.DbFieldWidth = {CInt(350 * DataHelpers.ScaleFactor), CInt(75 * DataHelpers.ScaleFactor), CInt(80 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor), 1, 1, 1}
            TxtGoods.DbGridHeadText = {StringTable.CachedString15135, StringTable.HelpHeader2, StringTable.TypeText, StringTable.HelpField4, StringTable.TypeText, StringTable.HelpField5, StringTable.SerialText}

            ' Must be set before ReloadGoodsGrid, which builds its query from it.
            ggquery = StringTable.CachedString15136 & ggcode

            ReloadGoodsGrid()
            queryStr = StringTable.GetString14524 & ggcode
            Dim qryFields As String = SetQryFld4Grid(DgGoodsDet)
            MyBase.Show()
            DgGoodsDet.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        ' With the entry panel open this backs out to the grid, so a first Escape closes the panel
        ' and a second closes the form.
        If PnlGoodEntry.Visible Then
            BtnGBack_Click(sender, e)
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' With a reader given, fills row rowno from the reader's current record and leaves the reader
    ''' to the caller. Without one, it appends a row (new entry) or uses the current row (modify),
    ''' then queries that row's serial number and fills it from a single record.
    ''' </summary>
    Private Sub rdrsel(Optional ByVal rowno As Integer = 0, Optional ByVal rs As OleDbDataReader = Nothing)
        Dim rsser As OleDbCommand = Nothing
        Dim SlnoV As Integer = gggjnl
        Try
            If IsNothing(rs) Then
                If Not addrec Then
                    DgGoodsDet.Rows.Add(1)
                    rowno = DgGoodsDet.RowCount - 1
                    ' Seeds the new row's serial cell so the query below can find the record.
                    DgGoodsDet.Item(DgGSRNO.Name, rowno).Value = SlnoV
                Else
                    rowno = DgGoodsDet.CurrentCell.RowIndex
                End If
                rsser = New OleDbCommand(ggquery & StringTable.GetString1079 & DgGoodsDet.Item(DgGSRNO.Name, rowno).Value, DataHelpers.ConnectionHolder2.connectionString)
                rs = rsser.ExecuteReader
                rs.Read()
            End If

            ' If a field fails, the inner Catch stops filling at that cell and leaves the later
            ' cells as they were.
            If rs.HasRows Then
                Try
                    DgGoodsDet.Rows(rowno).Cells(DgGSRNO.Name).Value = rs(StringTable.SerialText)
                    DgGoodsDet.Rows(rowno).Cells(DgGSLINK.Name).Value = rs(StringTable.CachedText1273)
                    DgGoodsDet.Rows(rowno).Cells(DgGGOODS.Name).Value = rs(StringTable.GetStringSlot2440)
                    DgGoodsDet.Rows(rowno).Cells(DgGNAME.Name).Value = rs(StringTable.CachedText6064)
                    DgGoodsDet.Rows(rowno).Cells(DgQTY.Name).Value = rs(StringTable.GetStringSlot2452)
                    DgGoodsDet.Rows(rowno).Cells(DgRATE.Name).Value = rs(StringTable.CachedText6073)
                    DgGoodsDet.Rows(rowno).Cells(DgGREMARK.Name).Value = rs(StringTable.RemarkText)
                    DgGoodsDet.Rows(rowno).Cells(DgGDATE.Name).Value = DtGDate.SetDateInShowFormat(rs(StringTable.DateText), True)
                    ' Row total is quantity times rate, rounded to 2 places; 2.5 × 10.333 =
                    ' 25.8325 shows as 25.83.
                    DgGoodsDet.Rows(rowno).Cells(DgGTOTAL.Name).Value = Math.Round(rs(StringTable.GetStringSlot2452) * rs(StringTable.CachedText6073), 2)
                    DgGoodsDet.Rows(rowno).Cells(DgCol1.Name).Value = rs(StringTable.GetStringSlot2480).ToString.Trim
                    DgGoodsDet.Rows(rowno).Cells(DgCol2.Name).Value = rs(StringTable.StringAt7100).ToString.Trim
                Catch
                End Try
            End If
        Catch
        End Try
        ' Only true when rdrsel opened its own command, so a reader owned by ReloadGoodsGrid stays
        ' open for its loop.
        If Not IsNothing(rsser) Then
            DataHelpers.CloseDbObjects(rsser, rs, Nothing)
            calNetTotal()
        End If

    End Sub

    ''' <summary>
    ''' Clears the grid and rebuilds it from the base query; Sno tracks the appended row so rdrsel
    ''' fills the right index.
    ''' </summary>
    Public Sub ReloadGoodsGrid()
        Try
            Dim rsser As OleDbCommand = Nothing
            Dim bindsource1 As New BindingSource
            Dim rs As OleDbDataReader
            Dim Sno As Integer = 0
            rsser = New OleDbCommand(ggquery & StringTable.GetStringSlot2341, DataHelpers.ConnectionHolder2.connectionString)
            rs = rsser.ExecuteReader
            DgGoodsDet.Rows.Clear()
            While rs.Read()
                ' The row is added here because rdrsel adds none when it is given a reader.
                DgGoodsDet.Rows.Add(1)
                rdrsel(Sno, rs)
                Sno = Sno + 1
            End While
            rs.Close()
            rsser.Dispose()
            calNetTotal()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.LocalizedText7687)
        End Try
    End Sub

    ''' <summary>
    ''' Computes no totals: it disables modify, remove and print on an empty grid, enables them
    ''' otherwise, and reselects the remembered cell.
    ''' </summary>
    Private Sub calNetTotal()

        If DgGoodsDet.Rows.Count <= 0 Then
            BtnGMod.Enabled = False
            BtnGRem.Enabled = False
            BtnGPrnt.Enabled = False
        Else
            BtnGNew.Enabled = True
            BtnGMod.Enabled = True
            BtnGRem.Enabled = True
            BtnGPrnt.Enabled = True
            ' Reselects only if the remembered row still exists and its column is visible. With 5
            ' rows, New remembers 5; after the save appends row 5, RowCount is 6 and the new row
            ' is selected.
            If DgGoodsDetCrntRowNo < DgGoodsDet.RowCount And DgGoodsDet.Columns(DgGoodsDetCrntColNo).Visible Then DgGoodsDet.Item(DgGoodsDetCrntColNo, DgGoodsDetCrntRowNo).Selected = True
        End If

    End Sub

    ''' <summary>
    ''' Hides the panel, re-enables the grid and zeroes the edit state so the next New or Modify
    ''' starts clean.
    ''' </summary>
    Private Sub BtnGBack_Click(sender As Object, e As EventArgs) Handles BtnGBack.Click
        Dim gtotal As Double = 0
        For Ani As Integer = 0 To DgGoodsDet.RowCount - 1
            gtotal = gtotal + DgGoodsDet.Item(DgGTOTAL.Name, Ani).Value
        Next
        gggjnl = 0
        gg_gcd = 0
        gggcd = 0
        gggqty = 0
        PnlGoodEntry.Visible = False
        PnlGoodGrid.Enabled = True
        addrec = False
        DgGoodsDet.Focus()
    End Sub

    ''' <summary>
    ''' With frm = -1 it selects every stored row for ggcode, otherwise the rows of entry frm. Each
    ''' record goes to UpdateBalance with Choice12 and its own type field, which differs from the
    ''' Choice11 that Save passes.
    ''' </summary>
    Public Sub RefreshGoodsStock(Optional ByVal frm As Integer = -1, Optional ByVal tow As Integer = -1)
        Try
            If tow = -1 Then tow = ggcode
            DataHelpers.ConnectionHolder2.GoodsCommand = New OleDbCommand(StringTable.CachedString15137 & IIf(frm = -1, StringTable.StringAt7279 & ggcode, StringTable.StringAt7280 & frm), DataHelpers.ConnectionHolder2.connectionString)
            DataHelpers.ConnectionHolder2.GoodsReader = DataHelpers.ConnectionHolder2.GoodsCommand.ExecuteReader
            While DataHelpers.ConnectionHolder2.GoodsReader.Read()
                BalanceTools.UpdateBalance(CType(DataHelpers.ConnectionHolder2.GoodsReader(StringTable.GetStringSlot2440), Integer), CType(DataHelpers.ConnectionHolder2.GoodsReader(StringTable.GetStringSlot2452), Double), CType(BalanceTools.Choice12, Integer), CType(DataHelpers.ConnectionHolder2.GoodsReader(StringTable.TypeHeader), Integer), 3)
            End While
            ' The shared command and reader on ConnectionHolder2 are closed on both the success
            ' and the error path.
            DataHelpers.CloseDbObjects(DataHelpers.ConnectionHolder2.GoodsCommand, DataHelpers.ConnectionHolder2.GoodsReader, Nothing)
        Catch
            DataHelpers.CloseDbObjects(DataHelpers.ConnectionHolder2.GoodsCommand, DataHelpers.ConnectionHolder2.GoodsReader, Nothing)
            MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.StringAt7305)
        End Try
    End Sub

    Private Sub BtnGNew_Click(sender As Object, e As EventArgs) Handles BtnGNew.Click
        Try
            LblNewMod.Text = StringTable.CachedText1221
            addrec = False
            PnlGoodGrid.Enabled = False
            PnlGoodEntry.Visible = True
            PnlGoodEntry.BringToFront()
            DataHelpers.PlaceEntryPanel(Me, PnlGoodEntry)
            ' Remembers the current row count, which is the index the saved row will get when
            ' rdrsel appends it.
            DgGoodsDetCrntRowNo = DgGoodsDet.RowCount
            DgGoodsDetCrntColNo = DgGoodsDet.Columns(DgGDATE.Name).Index
            gggjnl = 0
            gggcd = 0
            gggqty = 0
            DtGDate.Focus()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    Private Sub BtnGMod_Click(sender As Object, e As EventArgs) Handles BtnGMod.Click
        Try
            LblNewMod.Text = StringTable.CachedText1231
            addrec = True
            ' With no current cell the previously remembered position is kept.
            If Not IsNothing(DgGoodsDet.CurrentCell) Then
                DgGoodsDetCrntRowNo = DgGoodsDet.CurrentCell.RowIndex
                DgGoodsDetCrntColNo = DgGoodsDet.CurrentCell.ColumnIndex
            End If
            PnlGoodGrid.Enabled = False
            PnlGoodEntry.Visible = True
            PnlGoodEntry.BringToFront()
            loadgrdrowToEntryPnl()
            DtGDate.Focus()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    Private Sub BtnGRem_Click(sender As Object, e As EventArgs) Handles BtnGRem.Click
        Try
            DgGoodsDet.Focus()
            ' Two confirmations, both defaulting to No, guard the delete.
            If MsgBox(StringTable.LocalizedText7586, MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, StringTable.CachedText1255) = vbYes Then
                If MsgBox(StringTable.CachedText1256, MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, StringTable.CachedText1255) = vbYes Then

                    gggjnl = DgGoodsDet.CurrentRow.Cells(DgGSRNO.Name).Value()

                    ' Runs before the delete so the entry's stored rows can still be read.
                    RefreshGoodsStock(gggjnl, -1)

                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString14965 & gggjnl, True, True, StringTable.DefaultText)
                    DgGoodsDetCrntRowNo = DgGoodsDet.CurrentRow.Index
                    ' The row is removed locally instead of reloading the grid.
                    DgGoodsDet.Rows.RemoveAt(DgGoodsDetCrntRowNo)
                    calNetTotal()
                End If
            End If
        Catch
        End Try
        DgGoodsDet.Focus()
    End Sub

    ''' <summary>
    ''' Copies the current row into the entry panel and into gggjnl and gg_gcd, so Save updates the
    ''' same record.
    ''' </summary>
    Private Sub loadgrdrowToEntryPnl()
        Try
            gggjnl = DgGoodsDet.CurrentRow.Cells(DgGSRNO.Name).Value
            gg_gcd = DgGoodsDet.CurrentRow.Cells(DgGGOODS.Name).Value
            DtGDate.Text = DgGoodsDet.CurrentRow.Cells(DgGDATE.Name).Value
            TxtGoods.SetHelpValue(DgGoodsDet.CurrentRow.Cells(DgGGOODS.Name).Value)
            TxtQTY.Text = DgGoodsDet.CurrentRow.Cells(DgQTY.Name).Value
            TxtRATE.Text = DgGoodsDet.CurrentRow.Cells(DgRATE.Name).Value
            TxtGRemark.Text = DgGoodsDet.CurrentRow.Cells(DgGREMARK.Name).Value
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    Private Sub DgGoodsDet_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DgGoodsDet.CellEnter
        ' The query button is disabled in one column, looked up by name.
        If e.ColumnIndex = DgGoodsDet.Columns(StringTable.CachedString15117).Index Then
            BtnGQry.Enabled = False
        Else
            BtnGQry.Enabled = True
        End If
    End Sub

    Private Sub DgGoodsDet_KeyDown(sender As Object, e As KeyEventArgs) Handles DgGoodsDet.KeyDown
        If DgGoodsDet.Rows.Count > 0 Then
            If e.KeyCode = Keys.Enter Then
                If BtnGMod.Enabled Then
                    ' Handled keeps Enter from moving to the next row before the entry opens for
                    ' modification.
                    e.Handled = True
                    BtnGMod_Click(sender, e)
                End If
            End If
        End If
    End Sub

    Private Sub BtnGSave_Click(sender As Object, e As EventArgs) Handles BtnGSave.Click
        Try
            ' Read before validation; an empty HelpValues array throws here and ends in the Catch
            ' below.
            gg_gcd = CInt(TxtGoods.HelpValues(TxtGoods.HelpValues.Length - 1))
            ' Checks goods, quantity and rate in that order; the first failure focuses its field
            ' and nothing is written.
            If TxtGoods.Text.Trim = StringTable.DefaultText Then
                MsgBox(StringTable.LocalizedText7690, MsgBoxStyle.Information)
                TxtGoods.Focus()
            ElseIf TxtQTY.Value = 0 Then
                MsgBox(StringTable.LocalizedText7691, MsgBoxStyle.Information, StringTable.GetString1067)
                TxtQTY.Focus()
            ElseIf TxtRATE.Value = 0 Then
                MsgBox(StringTable.LocalizedText7693, MsgBoxStyle.Information, StringTable.GetString1067)
                TxtRATE.Focus()
            Else
                If Not addrec Then
                    ' A new entry gets the next serial number and a header record with ggcode and
                    ' ggcr; the update below then fills in its details.
                    gggjnl = DataHelpers.GetNextNumber(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText6159, -1)
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString14913 & gggjnl & StringTable.GetString1076 & ggcode & StringTable.GetString1076 & ggcr & StringTable.StringEntry10977, True, True, StringTable.DefaultText)
                Else
                    ' For a modify, the stored values go through RefreshGoodsStock before the
                    ' update below overwrites them.
                    RefreshGoodsStock(gggjnl, -1)
                End If
                ' Single quotes are doubled inside the SQL literals, so a remark of 5' pipe is
                ' stored as 5'' pipe in the statement.
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString15138 & gg_gcd & StringTable.SqlPart1 & Replace(TxtGoods.Text, "'", "''") & StringTable.SqlPart2 & Replace(TxtGoods.HelpValues(1), "'", "''") & StringTable.SqlPart3 & TxtQTY.Value & StringTable.SqlPart4 & TxtRATE.Value & StringTable.SqlPart5 & Replace(TxtGRemark.Text.Trim, "'", "''") & StringTable.SqlPart6 & DtGDate.SetDateInSaveFormat & StringTable.GetString1107 & gggjnl, True, True, StringTable.DefaultText)
                BalanceTools.UpdateBalance(gg_gcd, TxtQTY.Value, CInt(BalanceTools.Choice11), ggcr, 3)
                ' Relies on addrec and gggjnl to append or refresh the right row, so it must run
                ' before BtnGBack_Click resets them.
                rdrsel(0, Nothing)
                calNetTotal()
                BtnGBack_Click(sender, e)
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156)
        End Try
    End Sub

End Class
End Namespace
