Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' The party and goods lists of GOpOrder (opening sale / purchase orders) that its other pieces
''' call and no file holds; they work as the same lists of GOrdForm do.
''' </summary>
Partial Public Class GOpOrder
    Inherits System.Windows.Forms.Form

    Private Sub FillPartyHelp()
        Try
            FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,SRNO FROM BALANCE WHERE TYPE = " &
                         IIf(EntType = OPTOPPURCHASEORDER, Transactions.T_SUPPLIER, Transactions.T_CUSTOMER) & " OR VIEWCS = 'Y' ORDER BY PARTYNM", DgPartyH)
        Catch
        End Try
    End Sub

    Private Sub FillGoodsHelp()
        Try
            FillGridData(structC.Con, "SELECT NAME,CCODE,GCODE,GSTRT,CESSRT,GTYPESTR,DETAIL,TYPE,UTYPE,SRNO FROM GGOODS WHERE " &
                         "(STYEAR=0 OR STYEAR<=" & CurrYear & ") AND (NDYEAR=0 OR NDYEAR>" & CurrYear & ") ORDER BY NAME", DgGoodsH)
        Catch
        End Try
    End Sub

    Private Sub BtnPartyHelp_Click(sender As Object, e As EventArgs) Handles BtnPartyHelp.Click
        HlpOpenFlag = True
        If PartyID > 0 Then
            DgRowFocus(DgPartyH, DgPartyH.Columns(DgPName.Name).Index, DgPartyH.Columns(DgPSrNo.Name).Index, PartyID)
        ElseIf DgPartyH.RowCount > 0 Then
            DgPartyH.CurrentCell = DgPartyH.Item(DgPName.Name, 0)
        End If
        PnlParty.Visible = True
        PnlParty.BringToFront()
        TxtMSearch.Text = ""
        PnlEntry.Enabled = False
        DgPartyH.Focus()
    End Sub

    Private Sub BtnPartyBack_Click(sender As Object, e As EventArgs) Handles BtnPartyBack.Click
        PnlParty.Visible = False
        PnlEntry.Enabled = True
        TxtPartyNm.Focus()
    End Sub

    Private Sub DgPartyH_KeyDown(sender As Object, e As KeyEventArgs) Handles DgPartyH.KeyDown
        If e.KeyCode = Keys.Enter And Not IsNothing(DgPartyH.CurrentRow) Then
            e.Handled = True
            PartyID = DgPartyH.CurrentRow.Cells(DgPSrNo.Name).Value
            TxtPartyNm.Text = DgPartyH.CurrentRow.Cells(DgPName.Name).Value
            LblPGstNo.Text = "" & DgPartyH.CurrentRow.Cells(DgPGstNoH.Name).Value
            BtnPartyBack_Click(sender, e)
        ElseIf e.KeyCode = Keys.Escape Then
            e.Handled = True : BtnPartyBack_Click(sender, e)
        End If
    End Sub

    Private Sub TxtPartyNm_GotFocus(sender As Object, e As EventArgs) Handles TxtPartyNm.GotFocus
        If TxtPartyNm.Text.Trim <> "" Then Exit Sub
        If HlpOpenFlag = False Then
            HlpOpenFlag = True
            BtnPartyHelp_Click(sender, e)
        Else
            HlpOpenFlag = False
        End If
    End Sub

    Private Sub TxtPartyNm_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtPartyNm.KeyDown
        If e.KeyCode = Keys.Space Then e.Handled = True : BtnPartyHelp_Click(sender, e)
    End Sub

    ''' <summary>Shows the rows whose current column holds the search text.</summary>
    Private Shared Sub FilterGrid(ByVal Dg As DataGridView, ByVal Txt As String)
        If IsNothing(Dg.CurrentCell) Then Exit Sub
        If Txt.Trim = "" Then MsgBox("Enter Text for Query !") : Exit Sub
        For i As Integer = 0 To Dg.RowCount - 1
            Dg.Rows(i).Visible = ("" & Dg.Rows(i).Cells(Dg.CurrentCell.ColumnIndex).Value).ToUpper.IndexOf(Txt.ToUpper) > -1
        Next
    End Sub

    Private Shared Sub ShowAllRows(ByVal Dg As DataGridView)
        For i As Integer = 0 To Dg.RowCount - 1
            Dg.Rows(i).Visible = True
        Next
    End Sub

    Private Sub BtnFilter_Click(sender As Object, e As EventArgs) Handles BtnFilter.Click
        FilterGrid(DgPartyH, TxtMSearch.Text)
    End Sub

    Private Sub btnAll_Click(sender As Object, e As EventArgs) Handles btnAll.Click
        ShowAllRows(DgPartyH)
    End Sub

    Private Sub CmbPCate_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbPCate.SelectedIndexChanged
        FillPartyHelp()
    End Sub

    Private Sub BtnPNew_Click(sender As Object, e As EventArgs) Handles BtnPNew.Click
        Party.CloseMe = False
        Party.InvFlag = True
        Party.PartyTypeID = IIf(EntType = OPTOPPURCHASEORDER, Transactions.T_SUPPLIER, Transactions.T_CUSTOMER)
        Party.Show()
    End Sub

    Private Sub BtnPMod_Click(sender As Object, e As EventArgs) Handles BtnPMod.Click
        If IsNothing(DgPartyH.CurrentRow) Then Exit Sub
        Party.CloseMe = False
        Party.InvFlag = True
        Party.PartyID = DgPartyH.CurrentRow.Cells(DgPSrNo.Name).Value
        Party.Show()
    End Sub

    ''' <summary>An order for a party not in the master takes the name typed in TxtCParty.</summary>
    Private Sub ChkDirectParty_CheckedChanged(sender As Object, e As EventArgs) Handles ChkDirectParty.CheckedChanged
        PnlDirectParty.Visible = ChkDirectParty.Checked
        TxtPartyNm.Enabled = Not ChkDirectParty.Checked
        BtnPartyHelp.Enabled = Not ChkDirectParty.Checked
    End Sub

    Private Sub BtnGoodsHelp_Click(sender As Object, e As EventArgs) Handles BtnGoodsHelp.Click
        HlpOpenFlag = True
        If GoodsID > 0 Then
            DgRowFocus(DgGoodsH, DgGoodsH.Columns(DgHGName.Name).Index, DgGoodsH.Columns(DgHGSrNo.Name).Index, GoodsID)
        ElseIf DgGoodsH.RowCount > 0 Then
            DgGoodsH.CurrentCell = DgGoodsH.Item(DgHGName.Name, 0)
        End If
        PnlGoodsH.Visible = True
        PnlGoodsH.BringToFront()
        PnlEntry.Enabled = False
        DgGoodsH.Focus()
    End Sub

    Private Sub BtnGoodsBack_Click(sender As Object, e As EventArgs) Handles BtnGoodsBack.Click
        PnlGoodsH.Visible = False
        PnlEntry.Enabled = True
        TxtGoodsNm.Focus()
    End Sub

    Private Sub DgGoodsH_KeyDown(sender As Object, e As KeyEventArgs) Handles DgGoodsH.KeyDown
        If e.KeyCode = Keys.Enter And Not IsNothing(DgGoodsH.CurrentRow) Then
            e.Handled = True
            GoodsID = DgGoodsH.CurrentRow.Cells(DgHGSrNo.Name).Value
            TxtGoodsNm.Text = DgGoodsH.CurrentRow.Cells(DgHGName.Name).Value
            BtnGoodsBack_Click(sender, e)
        ElseIf e.KeyCode = Keys.Escape Then
            e.Handled = True : BtnGoodsBack_Click(sender, e)
        End If
    End Sub

    Private Sub TxtGoodsNm_GotFocus(sender As Object, e As EventArgs) Handles TxtGoodsNm.GotFocus
        If TxtGoodsNm.Text.Trim <> "" Then Exit Sub
        If HlpOpenFlag = False Then
            HlpOpenFlag = True
            BtnGoodsHelp_Click(sender, e)
        Else
            HlpOpenFlag = False
        End If
    End Sub

    Private Sub TxtGoodsNm_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtGoodsNm.KeyDown
        If e.KeyCode = Keys.Space Then e.Handled = True : BtnGoodsHelp_Click(sender, e)
    End Sub

    Private Sub BtnGfilter_Click(sender As Object, e As EventArgs) Handles BtnGfilter.Click
        FilterGrid(DgGoodsH, TextBox1.Text)
    End Sub

    Private Sub BtnGAll_Click(sender As Object, e As EventArgs) Handles BtnGAll.Click
        ShowAllRows(DgGoodsH)
    End Sub

    Private Sub BtnGoodsNew_Click(sender As Object, e As EventArgs) Handles BtnGoodsNew.Click
        GGoods.CloseMe = False
        GGoods.InvFlag = True
        GGoods.GoodsId = 0
        GGoods.Show()
    End Sub

    Private Sub BtnGoodsModify_Click(sender As Object, e As EventArgs) Handles BtnGoodsModify.Click
        If IsNothing(DgGoodsH.CurrentRow) Then Exit Sub
        GGoods.CloseMe = False
        GGoods.InvFlag = True
        GGoods.GoodsId = DgGoodsH.CurrentRow.Cells(DgHGSrNo.Name).Value
        GGoods.Show()
    End Sub
End Class
End Namespace
