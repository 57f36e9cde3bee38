' Shows stock figures split over up to ten quantity slots for one goods item and controls which
' stock columns the list grid shows. SetStockDetail reads the slot captions of the item's group
' and shows only the named slots and the movement buttons; each button passes a movement code to
' ViewStockDetail, which fills the slot boxes from the item's GSUBGOODS row on structY.Con and
' opens PnlGarm. The option controls refill the grid through FillGrid. TxtGroup_Leave sets the DgQ
' column headers and the shared HideFlag array, which the check box handlers then read to decide
' column visibility.
Imports System.Data.OleDb
Imports ValriLio.Tool

Namespace ValriLio
Partial Public Class GSubGoods
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' xSType is appended to each column name, so "S" reads GQ1S through GQ10S. For the title, any
    ''' code not in the chain falls to "PRODUCTION". If no row matches, the boxes keep whatever they
    ''' held before, but the panel still opens. An error raised before the panel lines shows its
    ''' message and leaves the panel hidden.
    ''' </summary>
    Private Sub ViewStockDetail(ByVal xSType As String)
        Dim cmd As OleDbCommand = Nothing
        Dim dr As OleDbDataReader = Nothing
        Try
            LblSTitle.Text = IIf(xSType = "OP", "OPENING STOCK", IIf(xSType = "CL", "CLOSING STOCK", IIf(xSType = "S", "SALES", IIf(xSType = "P", "PURCHASE", IIf(xSType = "CN", "CONSUMPTION", IIf(xSType = "OI", "OTHER IN", IIf(xSType = "OO", "OTHER OUT", IIf(xSType = "SR", "SALES RETURN", IIf(xSType = "PR", "PURCHASE RETURN", "PRODUCTION")))))))))
            ' The row is matched on SRNO using the current GoodsId, so GoodsId must be set before
            ' any movement button is used.
            cmd = New OleDbCommand("SELECT * FROM GSUBGOODS WHERE SRNO = " & GoodsId, structY.Con)
            dr = cmd.ExecuteReader
            ' Read is called once, so only the first matching row is used; HasRows is then false
            ' only when the query returned nothing.
            dr.Read()
            If dr.HasRows Then
                TxtQ1.Text = dr("GQ1" & xSType).ToString.Trim
                TxtQ2.Text = dr("GQ2" & xSType).ToString.Trim
                TxtQ3.Text = dr("GQ3" & xSType).ToString.Trim
                TxtQ4.Text = dr("GQ4" & xSType).ToString.Trim
                TxtQ5.Text = dr("GQ5" & xSType).ToString.Trim
                TxtQ6.Text = dr("GQ6" & xSType).ToString.Trim
                TxtQ7.Text = dr("GQ7" & xSType).ToString.Trim
                TxtQ8.Text = dr("GQ8" & xSType).ToString.Trim
                TxtQ9.Text = dr("GQ9" & xSType).ToString.Trim
                TxtQ10.Text = dr("GQ10" & xSType).ToString.Trim


            End If
            ' The reader is closed before the panel is shown, so the shared connection is free for
            ' the next query.
            DisposeCmd(cmd, dr)
            PnlGarm.Visible = True
            PnlGarm.BringToFront()

            Exit Sub
        Catch
            DisposeCmd(cmd, dr)
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' All work depends on GarmFlag. When it is false, xVis stays False and the movement buttons
    ''' are hidden, while the labels and boxes keep their earlier text and visibility.
    ''' </summary>
    Private Sub SetStockDetail()
        Dim xVis As Boolean = False
        If GarmFlag = True Then
            Try

                ' Clearing first means that a missing group, an empty result or a swallowed error
                ' leaves every label blank, and therefore hidden by the visibility steps below.
                LblGQ1.Text = ""
                LblGQ2.Text = ""
                LblGQ3.Text = ""
                LblGQ4.Text = ""
                LblGQ5.Text = ""
                LblGQ6.Text = ""
                LblGQ7.Text = ""
                LblGQ8.Text = ""
                LblGQ9.Text = ""
                LblGQ10.Text = ""
                ' The group number comes from GGOODS on structC.Con. A value of 0 or less is
                ' treated as no group and the caption lookup is skipped.
                Dim varGGRP As Integer = Tool.GetValue(structC.Con, "SELECT GGROUP FROM GGOODS WHERE SRNO = " & GoodsId, True)
                If varGGRP > 0 Then
                    ' The filter needs at least one non-empty caption, so a group whose ten
                    ' captions are all empty returns no row and the buttons stay hidden.
                    Dim cmd As OleDbCommand = New OleDbCommand("SELECT * FROM GGROUP WHERE (GQ1 <> '' OR GQ2 <> '' OR GQ3 <> '' OR GQ4 <> '' OR GQ5 <> '' OR GQ6 <> '' OR GQ7 <> '' OR GQ8 <> '' OR GQ9 <> '' OR GQ10 <> '') AND SRNO = " & varGGRP, structC.Con)
                    Dim dr As OleDbDataReader
                    dr = cmd.ExecuteReader
                    dr.Read()
                    If dr.HasRows Then
                        LblGQ1.Text = dr("GQ1").ToString.Trim
                        LblGQ2.Text = dr("GQ2").ToString.Trim
                        LblGQ3.Text = dr("GQ3").ToString.Trim
                        LblGQ4.Text = dr("GQ4").ToString.Trim
                        LblGQ5.Text = dr("GQ5").ToString.Trim
                        LblGQ6.Text = dr("GQ6").ToString.Trim
                        LblGQ7.Text = dr("GQ7").ToString.Trim
                        LblGQ8.Text = dr("GQ8").ToString.Trim
                        LblGQ9.Text = dr("GQ9").ToString.Trim
                        LblGQ10.Text = dr("GQ10").ToString.Trim
                        ' The buttons are shown only when a caption row was actually read.
                        xVis = True

                    End If
                    DisposeCmd(cmd, dr)

                End If


            Catch

            End Try

            ' A label shows only when its caption is not blank. For example, a group with GQ1 "S",
            ' GQ2 "M" and the rest empty shows two labels.
            LblGQ1.Visible = IIf(LblGQ1.Text <> "", True, False)
            LblGQ2.Visible = IIf(LblGQ2.Text <> "", True, False)
            LblGQ3.Visible = IIf(LblGQ3.Text <> "", True, False)
            LblGQ4.Visible = IIf(LblGQ4.Text <> "", True, False)
            LblGQ5.Visible = IIf(LblGQ5.Text <> "", True, False)
            LblGQ6.Visible = IIf(LblGQ6.Text <> "", True, False)
            LblGQ7.Visible = IIf(LblGQ7.Text <> "", True, False)
            LblGQ8.Visible = IIf(LblGQ8.Text <> "", True, False)
            LblGQ9.Visible = IIf(LblGQ9.Text <> "", True, False)
            LblGQ10.Visible = IIf(LblGQ10.Text <> "", True, False)

            ' Each box follows the caption of the same slot, so figures appear only next to named
            ' slots.
            TxtQ1.Visible = IIf(LblGQ1.Text <> "", True, False)
            TxtQ2.Visible = IIf(LblGQ2.Text <> "", True, False)
            TxtQ3.Visible = IIf(LblGQ3.Text <> "", True, False)
            TxtQ4.Visible = IIf(LblGQ4.Text <> "", True, False)
            TxtQ5.Visible = IIf(LblGQ5.Text <> "", True, False)
            TxtQ6.Visible = IIf(LblGQ6.Text <> "", True, False)
            TxtQ7.Visible = IIf(LblGQ7.Text <> "", True, False)
            TxtQ8.Visible = IIf(LblGQ8.Text <> "", True, False)
            TxtQ9.Visible = IIf(LblGQ9.Text <> "", True, False)
            TxtQ10.Visible = IIf(LblGQ10.Text <> "", True, False)




        End If
        ' This runs whether or not GarmFlag is set, so the buttons are always brought in line with
        ' the last caption lookup.
        BtnGarmOP.Visible = xVis
        BtnGarmP.Visible = xVis
        BtnGarmS.Visible = xVis
        btnGarmCL.Visible = xVis
        BtnGarmCN.Visible = xVis
        BtnGarmPD.Visible = xVis
        BtnGarmPR.Visible = xVis
        BtnGarmSR.Visible = xVis
        BtnGarmOI.Visible = xVis
        BtnGarmOO.Visible = xVis

    End Sub

    Private Sub BtnGarmOP_Click(sender As Object, e As EventArgs) Handles BtnGarmOP.Click
        ViewStockDetail("OP")
    End Sub

    Private Sub BtnGarmP_Click(sender As Object, e As EventArgs) Handles BtnGarmP.Click
        ViewStockDetail("P")
    End Sub

    Private Sub btnBackGarm_Click(sender As Object, e As EventArgs) Handles btnBackGarm.Click
        PnlGarm.Visible = False
    End Sub

    Private Sub btnGarmCL_Click(sender As Object, e As EventArgs) Handles btnGarmCL.Click
        ViewStockDetail("CL")
    End Sub

    Private Sub BtnGarmS_Click(sender As Object, e As EventArgs) Handles BtnGarmS.Click
        ViewStockDetail("S")
    End Sub

    ''' <summary>
    ''' Both radio buttons are wired here. CheckedChanged fires on the one being cleared as well as
    ''' the one being set, so a single switch runs FillGrid twice. The group box is enabled only
    ''' when selecting a group.
    ''' </summary>
    Private Sub RdGAll_CheckedChanged(sender As Object, e As EventArgs) Handles RdGAll.CheckedChanged, RdGSel.CheckedChanged
        TxtGroup.Enabled = RdGSel.Checked
        FillGrid()
    End Sub

    Private Sub RdGoods_CheckedChanged(sender As Object, e As EventArgs) Handles RdAll.CheckedChanged, RdServ.CheckedChanged, RdGoods.CheckedChanged
        FillGrid()
    End Sub

    Private Sub CboGSTRate_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboGSTRate.SelectedIndexChanged
        FillGrid()
    End Sub

    Private Sub TxtGroup_TextChanged(sender As Object, e As EventArgs) Handles TxtGroup.TextChanged

    End Sub

    ''' <summary>
    ''' The presence of DgCUROPVAL is taken as a sign that the grid columns exist. Value columns
    ''' follow Value or All, and quantity columns follow Qty or All. Any failure, such as a missing
    ''' column, is ignored.
    ''' </summary>
    Private Sub RdQVAll_CheckedChanged(sender As Object, e As EventArgs) Handles RdQVAll.CheckedChanged, RdValue.CheckedChanged, RdQty.CheckedChanged
        Try

            If Not IsNothing(DGrdLst.Columns("DgCUROPVAL")) Then

                DGrdLst.Columns("DgCUROPVAL").Visible = RdValue.Checked Or RdQVAll.Checked
                DGrdLst.Columns("DgCURBALVAL").Visible = RdValue.Checked Or RdQVAll.Checked
                DGrdLst.Columns("DgCURSAVAL").Visible = RdValue.Checked Or RdQVAll.Checked
                DGrdLst.Columns("DgOPBAL").Visible = RdQty.Checked Or RdQVAll.Checked
                DGrdLst.Columns("DgPURCHASE").Visible = RdQty.Checked Or RdQVAll.Checked
                DGrdLst.Columns("DgSALE").Visible = RdQty.Checked Or RdQVAll.Checked
                DGrdLst.Columns("DgPRET").Visible = RdQty.Checked Or RdQVAll.Checked
                DGrdLst.Columns("DgSRET").Visible = RdQty.Checked Or RdQVAll.Checked
                DGrdLst.Columns("DgCURBALQTY").Visible = RdQty.Checked Or RdQVAll.Checked
                DGrdLst.Columns("DgJWIN").Visible = RdQty.Checked Or RdQVAll.Checked
                DGrdLst.Columns("DgJWOUT").Visible = RdQty.Checked Or RdQVAll.Checked
                DGrdLst.Columns("DgCHIN").Visible = RdQty.Checked Or RdQVAll.Checked
                DGrdLst.Columns("DgCHOUT").Visible = RdQty.Checked Or RdQVAll.Checked
                DGrdLst.Columns("DgCONS").Visible = RdQty.Checked Or RdQVAll.Checked
                DGrdLst.Columns("DgPROD").Visible = RdQty.Checked Or RdQVAll.Checked
                DGrdLst.Columns("DgOTIN").Visible = RdQty.Checked Or RdQVAll.Checked
                DGrdLst.Columns("DgOTout").Visible = RdQty.Checked Or RdQVAll.Checked
            End If
        Catch
        End Try


    End Sub

    ''' <summary>
    ''' A closing slot column shows only if its slot is not flagged in HideFlag, the box is ticked
    ''' and a quantity mode is chosen. For example, a blank third caption sets HideFlag(3), so
    ''' DgQ3CL stays hidden.
    ''' </summary>
    Private Sub ChkCCl_CheckedChanged(sender As Object, e As EventArgs) Handles ChkCCl.CheckedChanged
        Dim i As Integer
        For i = 1 To 10
            DGrdLst.Columns("DgQ" & i & "CL").Visible = (Not HideFlag(i) And ChkCCl.Checked) And (RdQty.Checked Or RdQVAll.Checked)
        Next
    End Sub

    ''' <summary>
    ''' Same rule as the closing columns, applied to the opening DgQ columns.
    ''' </summary>
    Private Sub ChkCOp_CheckedChanged(sender As Object, e As EventArgs) Handles ChkCOp.CheckedChanged
        Dim i As Integer
        For i = 1 To 10
            DGrdLst.Columns("DgQ" & i & "OP").Visible = (Not HideFlag(i) And ChkCOp.Checked) And (RdQty.Checked Or RdQVAll.Checked)
        Next
    End Sub

    ''' <summary>
    ''' Same rule, applied to the purchase DgQ columns.
    ''' </summary>
    Private Sub ChkCPs_CheckedChanged(sender As Object, e As EventArgs) Handles ChkCPs.CheckedChanged
        Dim i As Integer
        For i = 1 To 10
            DGrdLst.Columns("DgQ" & i & "P").Visible = (Not HideFlag(i) And ChkCPs.Checked) And (RdQty.Checked Or RdQVAll.Checked)
        Next
    End Sub

    ''' <summary>
    ''' Same rule, applied to the sales DgQ columns.
    ''' </summary>
    Private Sub ChkCSl_CheckedChanged(sender As Object, e As EventArgs) Handles ChkCSl.CheckedChanged
        Dim i As Integer
        For i = 1 To 10
            DGrdLst.Columns("DgQ" & i & "S").Visible = (Not HideFlag(i) And ChkCSl.Checked) And (RdQty.Checked Or RdQVAll.Checked)
        Next
    End Sub

    ''' <summary>
    ''' The option controls listed here share one key routine, ContKyDwn, which receives the sender
    ''' and key code.
    ''' </summary>
    Private Sub CboGSTRate_KeyDown(sender As Object, e As KeyEventArgs) Handles RdAll.KeyDown, RdServ.KeyDown, RdGoods.KeyDown, RdQVAll.KeyDown, RdValue.KeyDown, RdQty.KeyDown, CboGSTRate.KeyDown, ChkCSl.KeyDown, ChkCPs.KeyDown, ChkCOp.KeyDown, ChkCCl.KeyDown, RdGAll.KeyDown, RdGSel.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    Private Sub BtnGarmCN_Click(sender As Object, e As EventArgs) Handles BtnGarmCN.Click
        ViewStockDetail("CN")
    End Sub

    Private Sub BtnGarmPR_Click(sender As Object, e As EventArgs) Handles BtnGarmPR.Click
        ViewStockDetail("PR")
    End Sub

    Private Sub BtnGarmSR_Click(sender As Object, e As EventArgs) Handles BtnGarmSR.Click
        ViewStockDetail("SR")
    End Sub

    Private Sub BtnGarmOI_Click(sender As Object, e As EventArgs) Handles BtnGarmOI.Click
        ViewStockDetail("OI")
    End Sub

    Private Sub BtnGarmOO_Click(sender As Object, e As EventArgs) Handles BtnGarmOO.Click
        ViewStockDetail("OO")
    End Sub

    Private Sub BtnGarmPD_Click(sender As Object, e As EventArgs) Handles BtnGarmPD.Click
        ' "PD" is not in ViewStockDetail's title chain, so it gets the default "PRODUCTION" title
        ' and reads GQ1PD through GQ10PD.
        ViewStockDetail("PD")
    End Sub

    ''' <summary>
    ''' The grid is refilled first, and then its slot headers and visibility are set. Headers are
    ''' reset to generic names and HideFlag is cleared on each visit, so blanks from an earlier
    ''' group do not carry over. With an empty group box, every slot stays unflagged.
    ''' </summary>
    Private Sub TxtGroup_Leave(sender As Object, e As EventArgs) Handles TxtGroup.Leave
        FillGrid()
        If GarmFlag = True Then
            Dim i As Integer
            i = 1
            For i = 1 To 10
                DGrdLst.Columns("DgQ" & i & "CL").HeaderText = "Cl-Q" & i
                DGrdLst.Columns("DgQ" & i & "OP").HeaderText = "Op-Q" & i
                DGrdLst.Columns("DgQ" & i & "P").HeaderText = "Pur-Q" & i
                DGrdLst.Columns("DgQ" & i & "S").HeaderText = "Sal-Q" & i
                HideFlag(i) = False
            Next
            If TxtGroup.Text.Trim <> "" Then
                Dim cmd As OleDbCommand = New OleDbCommand("SELECT * FROM GGROUP WHERE (GQ1 <> '' OR GQ2 <> '' OR GQ3 <> '' OR GQ4 <> '' OR GQ5 <> '' OR GQ6 <> '' OR GQ7 <> '' OR GQ8 <> '' OR GQ9 <> '' OR GQ10 <> '') AND SRNO = ?", structC.Con)
                ' The last entry of HelpValues is used as the group's SRNO and passed as a
                ' parameter.
                cmd.Parameters.AddWithValue("@SRNO", TxtGroup.HelpValues(TxtGroup.HelpValues.Length - 1))
                Dim dr As OleDbDataReader
                dr = cmd.ExecuteReader
                dr.Read()
                If dr.HasRows Then
                    For i = 1 To 10
                        DGrdLst.Columns("DgQ" & i & "CL").HeaderText = "Cl-" & dr("GQ" & i).ToString.Trim
                        DGrdLst.Columns("DgQ" & i & "OP").HeaderText = "Op-" & dr("GQ" & i).ToString.Trim
                        DGrdLst.Columns("DgQ" & i & "P").HeaderText = "Pur-" & dr("GQ" & i).ToString.Trim
                        DGrdLst.Columns("DgQ" & i & "S").HeaderText = "Sal-" & dr("GQ" & i).ToString.Trim
                        ' A blank caption gives a header such as "Cl-" and marks the slot hidden
                        ' for this handler and the check box handlers.
                        If dr("GQ" & i).ToString.Trim = "" Then HideFlag(i) = True
                    Next

                End If

                ' The reader is closed before the visibility loop, which needs no further queries.
                DisposeCmd(cmd, dr)
            End If

            ' As in the check box handlers, these columns show only when a quantity mode is
            ' chosen.
            For i = 1 To 10
                If ChkCCl.Checked And (RdQty.Checked Or RdQVAll.Checked) Then
                    DGrdLst.Columns("DgQ" & i & "CL").Visible = Not HideFlag(i)
                Else
                    DGrdLst.Columns("DgQ" & i & "CL").Visible = False
                End If
                If ChkCOp.Checked And (RdQty.Checked Or RdQVAll.Checked) Then
                    DGrdLst.Columns("DgQ" & i & "OP").Visible = Not HideFlag(i)
                Else
                    DGrdLst.Columns("DgQ" & i & "OP").Visible = False
                End If
                If ChkCPs.Checked And (RdQty.Checked Or RdQVAll.Checked) Then
                    DGrdLst.Columns("DgQ" & i & "P").Visible = Not HideFlag(i)
                Else
                    DGrdLst.Columns("DgQ" & i & "P").Visible = False
                End If
                If ChkCSl.Checked And (RdQty.Checked Or RdQVAll.Checked) Then
                    DGrdLst.Columns("DgQ" & i & "S").Visible = Not HideFlag(i)
                Else
                    DGrdLst.Columns("DgQ" & i & "S").Visible = False
                End If


            Next

        End If


    End Sub

End Class
End Namespace
