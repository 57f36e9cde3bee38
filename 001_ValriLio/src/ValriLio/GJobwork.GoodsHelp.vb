' Runs the goods lookup panel on the job-work form. It fills a grid with goods valid for the
' current year, shows it over the disabled entry panel, and filters the grid by text. A chosen row
' writes the goods id and name back to the form. The help button, the Space key, or focus on an
' empty goods-name box opens the panel; Enter in the grid or the back button closes it.
' HlpOpenFlag is shared with the focus handler so that focus returning to the name box does not
' reopen the panel straight away.
Imports System.Data.OleDb
Imports Excel = Microsoft.Office.Interop.Excel

Namespace ValriLio
Partial Public Class GJobwork
    Inherits System.Windows.Forms.Form

    Private Sub BtnGoodsHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGoodsHelp.Click

        ' When a goods is already chosen, its column indexes and GoodsID go to Tool.DgRowFocus to
        ' land on that row; otherwise the first row is used, or the new-goods button when the grid
        ' is empty.
        If GoodsID > 0 Then
            Tool.DgRowFocus(DgGoodsH, DgGoodsH.Columns(DgHGName.Name).Index, DgGoodsH.Columns(DgHGSrNo.Name).Index, GoodsID)
        Else
            If DgGoodsH.RowCount > 0 Then
                DgGoodsH.CurrentCell = DgGoodsH.Item(DgHGName.Name, 0)
                DgGoodsH.Focus()
            Else
                BtnGoodsNew.Focus()
            End If
        End If
        ' Marks the panel as opened so the focus handler treats the next focus on the name box,
        ' after closing, as a return and not a fresh request.
        HlpOpenFlag = True
        PnlGoodsH.Visible = True
        PnlGoodsH.BringToFront()
        ' Disabling the entry panel keeps input in the lookup until Back or Enter re-enables it.
        PnlEntry.Enabled = False
        DgGoodsH.Focus()
    End Sub
    Private Sub BtnGoodsBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGoodsBack.Click
        PnlGoodsH.Visible = False
        PnlEntry.Enabled = True
        TxtGoodsNm.Focus()
    End Sub


    Private Sub TxtGoodsNm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtGoodsNm.KeyDown
        If e.KeyCode = Keys.Space Then
            BtnGoodsHelp_Click(sender, e)
        End If
    End Sub

    Private Sub TxtGoodsNm_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtGoodsNm.GotFocus
        Try
            If TxtGoodsNm.Text.Trim = "" Then
                ' The flag toggles: the first focus on an empty box opens help, and the focus
                ' returning after Back clears the flag instead, so the following focus opens help
                ' again.
                If HlpOpenFlag = False Then
                    HlpOpenFlag = True
                    BtnGoodsHelp_Click(sender, e)
                Else
                    HlpOpenFlag = False
                End If
            End If
        Catch
        End Try
    End Sub
    Private Sub FillGoodsHelp()
        Try

            ' A year of 0 means no limit; otherwise a goods shows from STYEAR through NDYEAR minus
            ' one, so with CurrYear 5 a row with STYEAR 3 and NDYEAR 5 is left out.
            Tool.FillGridData(structC.Con, "SELECT NAME,CCODE,GCODE,GSTRT,CESSRT,GTYPESTR,DETAIL,TYPE,UTYPE,SRNO FROM GGOODS WHERE (STYEAR=0 OR STYEAR<=" & CurrYear & ") AND (NDYEAR=0 OR NDYEAR>" & CurrYear & ") ORDER BY NAME", DgGoodsH)
            ' Each GoodsHelpColArr entry holds an upper-case column name, a display index and a
            ' shown flag; a visible column stays visible only if a shown entry matches its data
            ' property name.
            If GstTool.GSetupArr(GGDHELPCOL) = "Y" Then
                For cnt As Integer = 0 To DgGoodsH.ColumnCount - 1
                    If DgGoodsH.Columns(cnt).Visible = True Then
                        DgGoodsH.Columns(cnt).Visible = False
                        For M As Integer = 0 To GoodsHelpColArr.Count - 1
                            If GoodsHelpColArr.Item(M)(2) = True Then
                                If GoodsHelpColArr.Item(M)(0) = UCase(DgGoodsH.Columns(cnt).DataPropertyName) Then
                                    DgGoodsH.Columns(cnt).DisplayIndex = GoodsHelpColArr.Item(M)(1)
                                    DgGoodsH.Columns(cnt).Visible = True
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub BtnGfilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGfilter.Click
        If IsNothing(DgGoodsH.CurrentCell) = False Then
            If TxtGSearch.Text.Trim <> "" Then
                For cntr As Integer = 0 To DgGoodsH.RowCount - 1
                    Try
                        ' A row stays visible only if the current column's cell contains the
                        ' search text, ignoring case; a cell whose value throws leaves that row
                        ' unchanged.
                        DgGoodsH.Rows(cntr).Visible = IIf(DgGoodsH.Rows(cntr).Cells(DgGoodsH.CurrentCell.ColumnIndex).Value.ToString.ToUpper.IndexOf(TxtGSearch.Text.ToUpper) > -1, True, False)
                    Catch : End Try
                Next
            Else
                MsgBox("Enter Text for Query !")
            End If
        End If
    End Sub
    Private Sub BtnGAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGAll.Click
        For cntr As Integer = 0 To DgGoodsH.RowCount - 1
            Try
                DgGoodsH.Rows(cntr).Visible = True
            Catch : End Try
        Next
    End Sub

    Private Sub BtnGoodsNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGoodsNew.Click
        GGoods.CloseMe = False
        GGoods.InvFlag = True
        GGoods.Show()
    End Sub
    Private Sub BtnGoodsModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGoodsModify.Click
        If IsNothing(DgGoodsH.CurrentRow) = False Then
            GGoods.CloseMe = False
            GGoods.InvFlag = True
            ' The selected row's serial number is passed to GGoods before Show, so the goods form
            ' opens on that record.
            GGoods.GoodsId = DgGoodsH.CurrentRow.Cells(DgHGSrNo.Name).Value
            GGoods.Show()
        End If
    End Sub

    Private Sub DgGoodsH_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DgGoodsH.KeyDown
        If e.KeyCode = Keys.Enter AndAlso IsNothing(DgGoodsH.CurrentRow) = False Then
            ' Enter copies the row's serial number and name to the form, then reuses the Back
            ' handler to close the panel.
            GoodsID = DgGoodsH.CurrentRow.Cells(DgHGSrNo.Name).Value
            TxtGoodsNm.Text = DgGoodsH.CurrentRow.Cells(DgHGName.Name).Value
            BtnGoodsBack_Click(sender, e)
        End If
    End Sub

End Class
End Namespace
