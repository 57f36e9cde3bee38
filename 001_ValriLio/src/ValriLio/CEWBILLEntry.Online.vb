Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' Consolidated e-way bill (CEBILLMAST; its e-way bills are the EBILLMAST rows whose CEWBILLID is its
''' TABID): the list's state, the e-way bill help list from which bills are added, and the export / print.
''' </summary>
Partial Public Class CEWBILLEntry
    Inherits System.Windows.Forms.Form

    Dim cmdMstr As String
    Dim RetMQuery As String = ""
    Public TransTypeStr As String = ""
    Public StateTypeStr As String = ""
    Public EBillTypeStr As String = ""
    Dim MasterGridCol As Boolean
    Dim DataGridCol As Boolean
    Dim GridDtAscFlag As Boolean
    Dim Dg0ColIndex As Integer

    ''' <summary>Column heads of the e-way bill help list (ticks only when bills are chosen to add).</summary>
    Private Sub HelpGridHeader()
        For Each xCol As DataGridViewColumn In dgHelp.Columns
            xCol.ReadOnly = (xCol.Name <> "CHK")
            xCol.Visible = Not (xCol.Name = "EBILLDATE" Or xCol.Name = "DOCDATE" Or xCol.Name = "CMONTH" Or xCol.Name = "TABID")
        Next
        For Each xHead As String() In {New String() {"CHK", "TICK"}, New String() {"EBILLNO", "E-WAY BILL NO"}, New String() {"EBILLDATESTR", "E-WAY BILL DATE"},
                                       New String() {"PSTATE", "STATE"}, New String() {"DOCNO", "DOC NO"}, New String() {"DOCDATESTR", "DOC DATE"}, New String() {"TOTALVAL", "VALUE"}}
            If dgHelp.Columns.Contains(xHead(0)) Then dgHelp.Columns(xHead(0)).HeaderText = xHead(1)
        Next
        HelpGridCol = True
    End Sub

    Private Sub btnEWBSelect_Click(sender As Object, e As EventArgs) Handles btnEWBSelect.Click
        HelpBtn(2)
    End Sub

    ''' <summary>Adds the ticked bills of the help list (or the current one) to this consolidated bill.</summary>
    Private Sub btnHSelect_Click(sender As Object, e As EventArgs) Handles btnHSelect.Click, btnHelpAddMore.Click
        If dgHelp.RowCount = 0 Then Exit Sub
        dgHelp.EndEdit()
        If Not ModifyFlg Then SaveRecord()
        Dim xIds As New List(Of Integer)
        If dgHelp.Columns.Contains("CHK") Then
            For Each xRow As DataGridViewRow In dgHelp.Rows
                If Val(xRow.Cells("CHK").Value & "") <> 0 Or xRow.Cells("CHK").Value & "" = "True" Then xIds.Add(Val(xRow.Cells("TABID").Value & ""))
            Next
        End If
        If xIds.Count = 0 AndAlso dgHelp.CurrentRow IsNot Nothing Then xIds.Add(Val(dgHelp.CurrentRow.Cells("TABID").Value & ""))
        For Each xId As Integer In xIds
            DBQuery(structY.Con, "UPDATE " & DataTable & " SET CEWBILLID=" & TabId & ",CHK=0 WHERE TABID=" & xId, True, True, "")
        Next
        FillGridData(structY.Con, cmdDstr & " WHERE CEWBILLID=" & TabId, dgItem)
        If sender Is btnHelpAddMore Then
            FillGridData(structY.Con, cmdHelpStr & RetHelpQueryStr & " ORDER BY TABID", dgHelp)
            HelpGridHeader()
        Else
            BtnHclose_Click(sender, e)
        End If
    End Sub

    ''' <summary>Takes the bill of the current help row out of the consolidated bill it belongs to.</summary>
    Private Sub btnHelpModifyMore_Click(sender As Object, e As EventArgs) Handles btnHelpModifyMore.Click
        If IsNothing(dgItem.CurrentRow) Then Exit Sub
        DBQuery(structY.Con, "UPDATE " & DataTable & " SET CEWBILLID=0 WHERE TABID=" & Val(dgItem.CurrentRow.Cells("TABID").Value & ""), True, True, "")
        FillGridData(structY.Con, cmdDstr & " WHERE CEWBILLID=" & TabId, dgItem)
        FillGridData(structY.Con, cmdHelpStr & RetHelpQueryStr & " ORDER BY TABID", dgHelp)
        HelpGridHeader()
    End Sub

    Private Sub BtnHclose_Click(sender As Object, e As EventArgs) Handles BtnHclose.Click
        pnlHelp.Visible = False
        pnlMEntry.Enabled = True
        txtEwayBillEntry.Focus()
    End Sub

    Private Sub HelpFilter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbHState.SelectedIndexChanged, CmbHType.SelectedIndexChanged
        Dim xCond As String = RetHelpQueryStr
        If CmbHState.SelectedIndex > 0 Then xCond &= " AND PSTATE='" & CmbHState.Text.Replace("'", "''") & "'"
        If CmbHType.SelectedIndex > 0 Then xCond &= " AND TRANSTYPEID=" & CmbHType.SelectedIndex
        FillGridData(structY.Con, cmdHelpStr & xCond & " ORDER BY TABID", dgHelp)
        HelpGridHeader()
        LblHcnt.Text = dgHelp.RowCount
    End Sub

    Private Sub dgHelp_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgHelp.CellEnter
        ClearSearchTB(e, txtHSearch, Nothing)
    End Sub

    Private Sub dgHelp_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgHelp.CellMouseDoubleClick
        If e.RowIndex >= 0 Then btnHSelect_Click(btnHSelect, e)
    End Sub

    Private Sub dgHelp_KeyDown(sender As Object, e As KeyEventArgs) Handles dgHelp.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True : btnHSelect_Click(btnHSelect, e)
        ElseIf e.KeyCode = Keys.Escape Then
            BtnHclose_Click(sender, e)
        ElseIf e.KeyCode = Keys.Space And dgHelp.Columns.Contains("CHK") AndAlso dgHelp.CurrentRow IsNot Nothing Then
            dgHelp.CurrentRow.Cells("CHK").Value = IIf(Val(dgHelp.CurrentRow.Cells("CHK").Value & "") <> 0, 0, 1)
        End If
    End Sub

    Private Sub dgHelp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles dgHelp.KeyPress
        DGrdForSearch(e.KeyChar, txtHSearch)
    End Sub

    Private Sub txtHSearch_TextChanged(sender As Object, e As EventArgs) Handles txtHSearch.TextChanged
        If dgHelp.RowCount > 0 Then Check4Search(dgHelp, colindex, txtHSearch)
    End Sub

    Private Sub txtHSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtHSearch.KeyDown
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then dgHelp.Focus()
    End Sub

    ''' <summary>While the help list is open the entry behind it stays locked; it is unlocked when the list closes.</summary>
    Private Sub pnlHelp_EnabledChanged(sender As Object, e As EventArgs) Handles pnlHelp.EnabledChanged
        If Not pnlHelp.Enabled Then pnlMEntry.Enabled = True
    End Sub

    Private Sub chkTickAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkTickAll.CheckedChanged
        For Each xRow As DataGridViewRow In dgMGrid.Rows
            xRow.Cells("CHK").Value = IIf(chkTickAll.Checked, 1, 0)
        Next
    End Sub

    Private Sub btnCEWBXlsExport_Click(sender As Object, e As EventArgs) Handles btnCEWBXlsExport.Click
        dgMGrid.EndEdit()
        For Each xRow As DataGridViewRow In dgMGrid.Rows
            DBQuery(structY.Con, "UPDATE " & MasterTable & " SET CHK=" & IIf(Val(xRow.Cells("CHK").Value & "") <> 0 Or xRow.Cells("CHK").Value & "" = "True", 1, 0) & " WHERE TABID=" & Val(xRow.Cells("TABID").Value & ""), True, True, "")
        Next
        MsgBox("Consolidated E-Way bill file created :" & vbCrLf & CEWBXlsExportDLL(True), MsgBoxStyle.Information)
    End Sub

    ''' <summary>The consolidated bill's JSON, for the portal's print / upload.</summary>
    Private Sub btnCEWBOnlinePrint_Click(sender As Object, e As EventArgs) Handles btnCEWBOnlinePrint.Click
        btnCEWBJson_Click(sender, e)
    End Sub
End Class
End Namespace
