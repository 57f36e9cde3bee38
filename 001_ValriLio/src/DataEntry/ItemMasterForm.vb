' A two-panel maintenance form: a grid lists the stored records, and an entry panel creates or
' edits one record at a time. Load positions the form, scales the grid and fills it through
' F_Refresh. Buttons or F2/F3/F4 then switch to the entry panel through F_New or F_Edit, and
' F_Save (or F10) writes the panel back with several DataHelpers.ExecuteNonQuery commands keyed by
' one code. IsNewEntry, set by F_New and F_Edit, tells F_Save whether to issue a fresh code and
' where to go afterwards. Copy duplicates the current row under a new code, and closing hands
' focus back to a caller chosen by the public flags.
Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class ItemMasterForm

    ''' <summary>
    ''' Public flags are meant to be set by the caller before the form is shown. UsePrimaryMode only
    ''' matters when ReturnToMain is set, where it picks which main-window dropdown and text box
    ''' receive focus on close.
    ''' </summary>
    Public UsePrimaryMode As Boolean = False
    Public ReturnToMain As Boolean = False
    Public ReturnToApp As Boolean = False
    Public ShowFilterPanel As Boolean = False
    ''' <summary>
    ''' True after F_New and False after F_Edit. F_Save reads it to choose between generating a code
    ''' and taking the grid row's code.
    ''' </summary>
    Dim IsNewEntry As Boolean = False

#Region "Form Events"

    ''' <summary>
    ''' The form stays hidden while it is arranged and its grid columns scaled. It is shown just
    ''' before F_Refresh loads the rows.
    ''' </summary>
    Private Sub F_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MyBase.Load

        Me.Hide()
        DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)


        App.Forms2.MainForm.MainWindow.LblTitle.Text = Me.LblTitle.Text
        PnlGrid.DbSourceFile = DataHelpers.BasePath & StringTable.StringAt7164

        ' The grid goes through a local variable and is assigned back, so DGrdLst refers to
        ' whatever reference ScaleGridColumns leaves in the local.
        Dim mDGrdLst As System.Windows.Forms.DataGridView = Me.DGrdLst

        ScreenScaler.ScaleGridColumns(mDGrdLst, -1)
        DGrdLst = mDGrdLst

        PnlGarm.Visible = IIf(ShowFilterPanel, True, False)
        MyBase.Show()
        F_Refresh()

    End Sub


    ''' <summary>
    ''' Shortcuts depend on which panel is visible, and each one fires only while its button is
    ''' enabled. F_Refresh disables Modify and Remove on an empty grid, so F3 and F4 then do
    ''' nothing.
    ''' </summary>
    Private Sub F_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
           Handles MyBase.KeyDown

        If e.KeyCode = Keys.Escape Then
            e.Handled = True
            F_Escape_Key(sender, e)

        Else

            If PnlGrid.Visible Then

                If e.KeyCode = Keys.F2 And BtnNew.Enabled = True Then
                    F_New(sender, e)

                ElseIf e.KeyCode = Keys.F3 And BtnMod.Enabled = True Then
                    F_Edit(sender, e)

                ElseIf e.KeyCode = Keys.F4 And BtnRem.Enabled = True Then
                    F_Delete(sender, e)

                End If

            ElseIf PnlEntry.Visible Then

                If e.KeyCode = Keys.F10 And BtnSave.Enabled = True Then
                    F_Save(sender, e)

                End If

            End If

        End If


    End Sub

    ''' <summary>
    ''' Escape and the Exit button share this path. From the grid it closes the form, and from the
    ''' entry panel it returns to the grid without saving.
    ''' </summary>
    Private Sub F_Escape_Key(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click


        If PnlGrid.Visible = True Then

            Me.Close()

        ElseIf PnlEntry.Visible = True Then

            F_Close(sender, e)

        End If

    End Sub

    ''' <summary>
    ''' ReturnToMain is checked before ReturnToApp, so it wins when both are set. With neither set,
    ''' closing restores nothing.
    ''' </summary>
    Private Sub F_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If ReturnToMain Then
            App.Forms2.MainForm.MainWindow.toolstrp.Visible = True
            If UsePrimaryMode Then

                App.Forms2.MainForm.MainWindow.TxtReceiptKind.ShowDropDown()
                App.Forms2.MainForm.MainWindow.TxtCusName.Select()

            Else

                App.Forms2.MainForm.MainWindow.TxtTCSRepCode.ShowDropDown()
                App.Forms2.MainForm.MainWindow.TxtPartyName.Select()

            End If

        ElseIf ReturnToApp Then

            App.Forms2.MainForm.StartWindow.Show()

        End If

    End Sub

#End Region


#Region "Save Button'sCode"

    ''' <summary>
    ''' A trimmed name is required. For a name of "   ", the check fails, a message appears, focus
    ''' returns to the name box and nothing is written.
    ''' </summary>
    Private Sub F_Save(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSave.Click

        If TxtGName.Text.Trim = StringTable.EmptyText() Then

            MsgBox(StringTable.NameRequiredMessage, MsgBoxStyle.Information)
            TxtGName.Focus()
            Exit Sub

        End If

        Dim gCode As Integer = 0

        If IsNewEntry Then

            ' For a new entry a code is generated and a first command built around it runs before
            ' the field updates. The four later commands all end with this same gCode.
            gCode = DataHelpers.GenerateNextCode(DataHelpers.DataConnection.Connection, StringTable.CachedText6226, -1)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.Connection, StringTable.StringEntry10970 & gCode & StringTable.NewCodeSqlSuffix, True, True, StringTable.EmptyText)

        Else

            ' When editing, the code comes from the DgSrNo cell of the current grid row, which is
            ' the row F_Edit loaded as long as the selection has not moved.
            gCode = DGrdLst.CurrentRow.Cells(DgSrNo.Name).Value

        End If

        ' Text values are trimmed, and single quotes are doubled so they stay inside the SQL
        ' literals. Val turns the rate text into a number, so "18" gives 18 and "abc" gives 0. The
        ' checkbox picks GetString1018 or GetString1102, and F_Entr_TextBoxes compares against
        ' GetString1018 to restore it.
        DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.Connection, StringTable.StringEntry10971 & TxtGName.Text.Trim.Replace("'", "''") & StringTable.StringEntry10972 & TxtGCode.Text.Trim.Replace("'", "''") & StringTable.StringEntry10973 & TxtICode.Text.Trim.Replace("'", "''") & StringTable.StringEntry10974 & Val(CboGstRate.Text) & StringTable.SqlTaxCreditPart & IIf(ChkTaxCredNA.Checked = True, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1135 & gCode, True, True, StringTable.EmptyText)

        ' The unit is stored as SelectedIndex + 1 together with its text. With no item selected
        ' the index is -1, so 0 is written.
        DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.Connection, StringTable.SqlUnitUpdatePrefix & CboUnit.SelectedIndex + 1 & StringTable.SqlUnitNamePart & CboUnit.Text.Replace("'", "''") & StringTable.GetString1135 & gCode, True, True, StringTable.EmptyText)

        ' All ten quantity fields are written in one command, each trimmed and quote-escaped like
        ' the name.
        DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.Connection, StringTable.SqlSizesUpdatePrefix & QuantityField1.Text.Trim.Replace("'", "''") & StringTable.SqlSize2Part & QuantityField2.Text.Trim.Replace("'", "''") & StringTable.SqlSize3Part & QuantityField3.Text.Trim.Replace("'", "''") & StringTable.SqlSize4Part & QuantityField4.Text.Trim.Replace("'", "''") & StringTable.SqlSize5Part & QuantityField5.Text.Trim.Replace("'", "''") & StringTable.SqlSize6Part & QuantityField6.Text.Trim.Replace("'", "''") & StringTable.SqlSize7Part & QuantityField7.Text.Trim.Replace("'", "''") & StringTable.SqlSize8Part & QuantityField8.Text.Trim.Replace("'", "''") & StringTable.SqlSize9Part & QuantityField9.Text.Trim.Replace("'", "''") & StringTable.SqlSize10Part & QuantityField10.Text.Trim.Replace("'", "''") & StringTable.GetString1135 & gCode, False, True, StringTable.EmptyText)

        ' The UQC index is stored plus one, and F_Entr_TextBoxes subtracts one when reading it
        ' back. For example, a stored 3 selects item 2.
        DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.Connection, StringTable.SqlOptionsUpdatePrefix & CboUqc.Text & StringTable.SqlUqcIndexPart & CboUqc.SelectedIndex + 1 & StringTable.SqlQtyDecPart & TxtQtyDec.Value & StringTable.SqlRateDecPart & TxtRateDec.Value & StringTable.GetString1121 & gCode, False, True, StringTable.EmptyText)

        ' The grid is reloaded before the panel changes. A new entry goes straight to another
        ' blank entry, while an edit returns to the grid.
        F_Refresh()

        If IsNewEntry Then

            F_New(sender, e)

        Else

            F_Close(sender, e)

        End If

    End Sub

    ''' <summary>
    ''' Quantity fields take their defaults from ImportModule.RecordValues at Slot1 through Slot10
    ''' instead of being cleared.
    ''' </summary>
    Private Sub F_New(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click

        IsNewEntry = True
        PnlEntry.Visible = True
        PnlGrid.Visible = False

        CboGstRate.Text = StringTable.EmptyText()
        TxtGName.Text = StringTable.EmptyText()
        TxtGCode.Text = StringTable.EmptyText()
        TxtICode.Text = StringTable.EmptyText()
        QuantityField1.Text = CStr(ImportModule.RecordValues(CInt(ImportModule.Slot1)))
        QuantityField2.Text = CStr(ImportModule.RecordValues(CInt(ImportModule.Slot2)))
        QuantityField3.Text = CStr(ImportModule.RecordValues(CInt(ImportModule.Slot3)))
        QuantityField4.Text = CStr(ImportModule.RecordValues(CInt(ImportModule.Slot4)))
        QuantityField5.Text = CStr(ImportModule.RecordValues(CInt(ImportModule.Slot5)))
        QuantityField6.Text = CStr(ImportModule.RecordValues(CInt(ImportModule.Slot6)))
        QuantityField7.Text = CStr(ImportModule.RecordValues(CInt(ImportModule.Slot7)))
        QuantityField8.Text = CStr(ImportModule.RecordValues(CInt(ImportModule.Slot8)))
        QuantityField9.Text = CStr(ImportModule.RecordValues(CInt(ImportModule.Slot9)))
        QuantityField10.Text = CStr(ImportModule.RecordValues(CInt(ImportModule.Slot10)))

        CboUqc.SelectedIndex = 0

        ' Unchecking these boxes disables the decimal inputs through their CheckedChanged
        ' handlers. If ChkRateDec was checked, its handler sets TxtRateDec to 2, and the line
        ' below then overwrites it with 0.
        ChkQtyDec.Checked = False
        ChkRateDec.Checked = False

        TxtQtyDec.Text = CStr(0)
        TxtRateDec.Text = CStr(0)

        ChkTaxCredNA.Checked = False

        TxtGName.Focus()

    End Sub

    ''' <summary>
    ''' Does nothing when the grid has no current row, so the grid panel stays in view.
    ''' </summary>
    Private Sub F_Edit(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMod.Click

        If IsNothing(DGrdLst.CurrentRow) = False Then

            IsNewEntry = False
            PnlEntry.Visible = True
            PnlGrid.Visible = False

            F_Entr_TextBoxes()

            TxtGName.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Deletion needs two confirmations, each defaulting to No.
    ''' </summary>
    Private Sub F_Delete(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRem.Click

        Try

            DGrdLst.Focus()

            If MsgBox(StringTable.StringAt19973, MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255) = MsgBoxResult.Yes Then

                If MsgBox(StringTable.CachedText1256, MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255) = MsgBoxResult.Yes Then

                    ' A scalar query built with the row's code must return 0 before the delete may
                    ' run. Any other count shows the StringAt19981 message and keeps the record.
                    Dim IsRecordEffected As Boolean = IIf(Val(DataHelpers.ExecuteScalar(DataHelpers.DataConnection.Connection, StringTable.SqlUsageCountPrefix & DGrdLst.CurrentRow.Cells(DgSrNo.Name).Value, True)) = 0, True, False)

                    If IsRecordEffected Then

                        DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.Connection, StringTable.SqlDeletePrefix & DGrdLst.CurrentRow.Cells(DgSrNo.Name).Value, True, True, StringTable.EmptyText)
                        ' Only the grid row is removed. The grid is not reloaded, so the button
                        ' states set by the last F_Refresh remain as they were.
                        DGrdLst.Rows.RemoveAt(DGrdLst.CurrentRow.Index)

                    Else

                        MsgBox(StringTable.StringAt19981, MsgBoxStyle.Information)

                    End If

                End If

            End If

        Catch ex As Exception
            ' Any exception from the queries or row access is shown as a message, and focus still
            ' returns to the grid.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly)
        End Try

        DGrdLst.Focus()

    End Sub

    ''' <summary>
    ''' Only switches panels. Entry fields keep their values until F_New or F_Edit overwrites them.
    ''' </summary>
    Private Sub F_Close(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click

        PnlEntry.Visible = False
        PnlGrid.Visible = True
        DGrdLst.Focus()

    End Sub

    ''' <summary>
    ''' After the grid fills, Modify and Remove are enabled only when at least one row exists. This
    ''' also gates the F3 and F4 shortcuts.
    ''' </summary>
    Private Sub F_Refresh()

        DataHelpers.FillGrid(DataHelpers.DataConnection.Connection, StringTable.SqlListQuery, DGrdLst)

        If DGrdLst.RowCount = 0 Then

            BtnMod.Enabled = False

            BtnRem.Enabled = False

        Else

            BtnMod.Enabled = True

            BtnRem.Enabled = True

        End If
        DGrdLst.Focus()

    End Sub

#End Region


#Region "Entry &GridPanel's CodeStart"

    ''' <summary>
    ''' Despite its name, this handles KeyDown. It lets DataHelpers.SetTabOnKey move focus based on
    ''' the pressed key.
    ''' </summary>
    Private Sub F_IsKyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ChkTaxCredNA.KeyDown, CboGstRate.KeyDown, CboUnit.KeyDown

        DataHelpers.SetTabOnKey(sender, e.KeyCode)

    End Sub

    ''' <summary>
    ''' The first fields come from the current grid row's cells. The quantities, UQC and decimal
    ''' settings come from a separate query keyed by the row's DgSrNo code.
    ''' </summary>
    Private Sub F_Entr_TextBoxes()

        Try

            TxtGName.Text = CStr(DGrdLst.CurrentRow.Cells(DgGName.Name).Value)

            TxtGCode.Text = CStr(DGrdLst.CurrentRow.Cells(DgGHsn.Name).Value)

            TxtICode.Text = CStr(DGrdLst.CurrentRow.Cells(DgIcode.Name).Value)

            CboGstRate.Text = CStr(DGrdLst.CurrentRow.Cells(DgGStRate.Name).Value)

            ChkTaxCredNA.Checked = IIf(DGrdLst.CurrentRow.Cells(DgTaxCrApli.Name).Value = StringTable.GetString1018, True, False)

            CboUnit.Text = CStr(DGrdLst.CurrentRow.Cells(DgUnitType.Name).Value)

            Try

                Dim cmDGets As New OleDbCommand(StringTable.SqlItemQueryPrefix & DGrdLst.CurrentRow.Cells(DgSrNo.Name).Value, DataHelpers.DataConnection.Connection)

                Dim rdDGets As OleDbDataReader = cmDGets.ExecuteReader()

                ' If the query returns no row, every field in the block below keeps its previous
                ' value.
                rdDGets.Read()

                If rdDGets.HasRows Then

                    QuantityField1.Text = rdDGets(StringTable.StringAt7291).ToString.Trim

                    QuantityField2.Text = rdDGets(StringTable.StringAt7292).ToString.Trim

                    QuantityField3.Text = rdDGets(StringTable.StringAt7293).ToString.Trim

                    QuantityField4.Text = rdDGets(StringTable.StringAt7294).ToString.Trim

                    QuantityField5.Text = rdDGets(StringTable.StringAt7295).ToString.Trim

                    QuantityField6.Text = rdDGets(StringTable.StringAt7296).ToString.Trim

                    QuantityField7.Text = rdDGets(StringTable.StringAt7297).ToString.Trim

                    QuantityField8.Text = rdDGets(StringTable.StringAt7298).ToString.Trim

                    QuantityField9.Text = rdDGets(StringTable.StringAt7299).ToString.Trim

                    QuantityField10.Text = rdDGets(StringTable.StringAt7300).ToString.Trim

                    ' A failure while reading the UQC or decimal columns is swallowed. Those
                    ' controls then keep what they held before, and the quantities already read
                    ' stay loaded.
                    Try
                        CboUqc.SelectedIndex = rdDGets(StringTable.UqcIndexField) - 1

                        ' Any decimal count above zero checks the box, which enables the input
                        ' through its handler. For example, 2 checks it and 0 leaves it unchecked.
                        ChkQtyDec.Checked = IIf(rdDGets(StringTable.GetString8843) > 0, True, False)
                        TxtQtyDec.Text = rdDGets(StringTable.GetString8843).ToString

                        ChkRateDec.Checked = IIf(rdDGets(StringTable.GetString8848) > 0, True, False)
                        TxtRateDec.Text = rdDGets(StringTable.GetString8848).ToString
                    Catch
                    End Try

                End If

                DataHelpers.CloseDatabase(cmDGets, rdDGets, Nothing)

            Catch
                ' Rethrowing passes query errors to the outer handler, which shows the message and
                ' returns to the grid.
                Throw
            End Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly)
            F_Close(Nothing, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' The source record is read through the shared Command and Reader of
    ''' DataHelpers.DataConnection. That reader stays open while the new record is written, so every
    ''' copied value comes straight from it.
    ''' </summary>
    Private Sub F_CpyDGets(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCopy.Click

        Try

            If DGrdLst.RowCount > 0 Then

                If IsNothing(DGrdLst.CurrentRow) = False Then

                    DataHelpers.DataConnection.Command = New OleDbCommand(StringTable.SqlItemQueryPrefix & DGrdLst.CurrentRow.Cells(DgSrNo.Name).Value, DataHelpers.DataConnection.Connection)
                    DataHelpers.DataConnection.Reader = DataHelpers.DataConnection.Command.ExecuteReader()

                    DataHelpers.DataConnection.Reader.Read()

                    If DataHelpers.DataConnection.Reader.HasRows Then

                        ' Same two steps as a new save in F_Save: generate a code, then run the
                        ' first command built around it. All later updates end with this gCode.
                        Dim gCode As Integer = DataHelpers.GenerateNextCode(DataHelpers.DataConnection.Connection, StringTable.CachedText6226, -1)


                        DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.Connection, StringTable.StringEntry10970 & gCode & StringTable.NewCodeSqlSuffix, True, True, StringTable.EmptyText)

                        ' The tax-credit column is copied as its stored text rather than chosen
                        ' from a checkbox. The rate is inserted without quote escaping, as the
                        ' numeric value is in F_Save.
                        DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.Connection, StringTable.StringEntry10971 & DataHelpers.DataConnection.Reader(StringTable.CachedText6064).ToString.Replace("'", "''") & StringTable.SqlCopyHsnPart & DataHelpers.DataConnection.Reader(StringTable.HsnFieldName).ToString.Replace("'", "''") & StringTable.StringEntry10973 & DataHelpers.DataConnection.Reader(StringTable.StringAt7210).ToString.Replace("'", "''") & StringTable.StringEntry10974 & DataHelpers.DataConnection.Reader(StringTable.GetStringSlot2502) & StringTable.SqlTaxCreditPart & DataHelpers.DataConnection.Reader(StringTable.GetString9064).ToString & StringTable.GetString1135 & gCode, True, True, StringTable.EmptyText)

                        DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.Connection, StringTable.SqlSizesUpdatePrefix & DataHelpers.DataConnection.Reader(StringTable.StringAt7291).ToString.Replace("'", "''") & StringTable.SqlSize2Part & DataHelpers.DataConnection.Reader(StringTable.StringAt7292).ToString.Replace("'", "''") & StringTable.SqlSize3Part & DataHelpers.DataConnection.Reader(StringTable.StringAt7293).ToString.Replace("'", "''") & StringTable.SqlSize4Part & DataHelpers.DataConnection.Reader(StringTable.StringAt7294).ToString.Replace("'", "''") & StringTable.SqlSize5Part & DataHelpers.DataConnection.Reader(StringTable.StringAt7295).ToString.Replace("'", "''") & StringTable.SqlSize6Part & DataHelpers.DataConnection.Reader(StringTable.StringAt7296).ToString.Replace("'", "''") & StringTable.SqlSize7Part & DataHelpers.DataConnection.Reader(StringTable.StringAt7297).ToString.Replace("'", "''") & StringTable.SqlSize8Part & DataHelpers.DataConnection.Reader(StringTable.StringAt7298).ToString.Replace("'", "''") & StringTable.SqlSize9Part & DataHelpers.DataConnection.Reader(StringTable.StringAt7299).ToString.Replace("'", "''") & StringTable.SqlSize10Part & DataHelpers.DataConnection.Reader(StringTable.StringAt7300).ToString.Replace("'", "''") & StringTable.GetString1135 & gCode, False, True, StringTable.EmptyText)

                        ' A failure copying the UQC and decimal columns is ignored, so the copy is
                        ' still reported as done.
                        Try

                            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.Connection, StringTable.SqlOptionsUpdatePrefix & DataHelpers.DataConnection.Reader(StringTable.GetString4096).ToString & StringTable.SqlUqcIndexPart & DataHelpers.DataConnection.Reader(StringTable.UqcIndexField) & StringTable.SqlQtyDecPart & DataHelpers.DataConnection.Reader(StringTable.GetString8843) & StringTable.SqlRateDecPart & DataHelpers.DataConnection.Reader(StringTable.GetString8848) & StringTable.GetString1121 & gCode, False, True, StringTable.EmptyText)

                        Catch
                        End Try

                    End If

                    DataHelpers.DataConnection.Command.Dispose()
                    DataHelpers.DataConnection.Reader.Close()

                    ' The refresh and the completion message also run when the source query
                    ' returned no row.
                    F_Refresh()
                    MsgBox(StringTable.CopyDoneMessage, MsgBoxStyle.OkOnly)

                End If


            End If

        Catch ex As Exception
            ' The message comes from Err.Description, the VB error object, rather than ex.
            MsgBox(Err.Description, MsgBoxStyle.OkOnly)
        End Try

    End Sub

    ''' <summary>
    ''' The quantity-decimal input is editable only while its box is checked. Unchecking does not
    ''' reset its value.
    ''' </summary>
    Private Sub ShowQtyDecCheckboxChkChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkQtyDec.CheckedChanged

        TxtQtyDec.Enabled = ChkQtyDec.Checked

    End Sub

    ''' <summary>
    ''' Unchecking rate decimals disables the input and resets it to 2. F_New and F_Entr_TextBoxes
    ''' may overwrite this right after.
    ''' </summary>
    Private Sub CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkRateDec.CheckedChanged
        TxtRateDec.Enabled = ChkRateDec.Checked
        If Not ChkRateDec.Checked Then
            TxtRateDec.Text = 2
        End If
    End Sub

    ''' <summary>
    ''' Shares SetTabOnKey key navigation with F_IsKyUp for the decimal checkboxes and the UQC list.
    ''' </summary>
    Private Sub F_ChkKyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ChkRateDec.KeyDown, ChkQtyDec.KeyDown, CboUqc.KeyDown

        DataHelpers.SetTabOnKey(sender, e.KeyCode)

    End Sub

#End Region

End Class
End Namespace
