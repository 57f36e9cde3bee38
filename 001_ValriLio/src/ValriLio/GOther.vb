' Lists goods inward/outward records from table GGOODDET in a grid and loads a chosen record into
' an entry panel. On load it sets up the party, goods and group lookups, then fills the grid with
' rows whose FLAG is OTH_IN or OTH_OUT, ordered by date. ShowGoodsDetail reads one record by SRNO
' into the entry controls. UpdtDgGoodRow refreshes a single grid row after an add or edit, and
' BackToGrid returns to the list. Shared state ties these steps together: GDetTabID, GModifyFlag,
' GarmFlag and the open Structy.Con connection, and Gcmdstr must be set before any query runs.
Imports System.ComponentModel
Imports System.Data.OleDb
Namespace ValriLio
Partial Public Class GOther
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtQ3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblGQ10 As System.Windows.Forms.Label
    Friend WithEvents LblGQ9 As System.Windows.Forms.Label
    Friend WithEvents LblGQ8 As System.Windows.Forms.Label
    Friend WithEvents LblGQ7 As System.Windows.Forms.Label
    Friend WithEvents LblGQ6 As System.Windows.Forms.Label
    Friend WithEvents LblGQ5 As System.Windows.Forms.Label
    Friend WithEvents LblGQ4 As System.Windows.Forms.Label
    Friend WithEvents LblGQ3 As System.Windows.Forms.Label
    Friend WithEvents LblGQ2 As System.Windows.Forms.Label
    Friend WithEvents LblGQ1 As System.Windows.Forms.Label
    Friend WithEvents TxtGroup As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents LblGroup As System.Windows.Forms.Label
    Friend WithEvents btnExcel As System.Windows.Forms.Button
    ''' <summary>
    ''' Base SELECT on GGOODDET; each query in this form appends its own WHERE clause to it, so it
    ''' is assigned in Load before the first FillGoodsGrid call.
    ''' </summary>
    Private Gcmdstr As String

    ''' <summary>
    ''' On close, shows the MDI toolstrip again and reopens either the garment menu or the GST menu,
    ''' depending on GarmFlag, with its inward/outward item selected.
    ''' </summary>
    Private Sub GOther_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        MDISAcc.ToolStrip2.Visible = True
        If GarmFlag = True Then
            MDISAcc.tGarment.ShowDropDown()
            MDISAcc.GOODSINWARDOUTWARDToolStripMenuItem.Select()
        Else
            MDISAcc.ToolStripGST.ShowDropDown()
            MDISAcc.OHTERINWARDOUTWARDToolStripMenuItem.Select()
        End If
    End Sub

    ''' <summary>
    ''' F2 to F5 act only while the grid panel is visible. F10 saves only from the entry panel.
    ''' Modify and remove also need at least one grid row.
    ''' </summary>
    Private Sub GOther_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            If PnlGoodGrid.Visible Then
                If BtnGNew.Enabled = True Then BtnGNew_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F3 Then
            If PnlGoodGrid.Visible Then
                If CBool(DgGoodsDet.Rows.Count > 0) And BtnGMod.Enabled = True Then BtnGMod_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F4 And Not e.Alt Then
            If PnlGoodGrid.Visible Then
                If CBool(DgGoodsDet.Rows.Count > 0) And BtnGRem.Enabled = True Then BtnGRem_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F5 Then
            If PnlGoodGrid.Visible And Btnsave.Enabled Then BtnSave_Click(sender, e)
        ElseIf e.KeyCode = Keys.F10 Then
            If PnlGoodsEnt.Visible Then BtnSave_Click(sender, e)
        ElseIf e.KeyCode = Keys.Escape Or (e.Alt = True And e.KeyCode = Keys.F4) Then
            ' Marking the key as handled before calling the exit routine stops Alt+F4 or Escape
            ' from also being processed by the default form handling.
            e.Handled = True
            btn_exit_Click(sender, e)
        ElseIf e.Control = True And e.KeyCode = Keys.R And PnlGoodsEnt.Visible And TxtREMARK1.Enabled Then
            TxtREMARK1.Focus()
        End If
    End Sub

    Private Sub GOther_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Switches the total amount column to two-decimal display when the setup flag is "Y".
            ' Any failure here, such as a missing setup entry, is ignored and the column keeps its
            ' designer format.
            If GSetupArr(GAMT2DEC) = "Y" Then
                DgGoodsDet.Columns("DgTOTAMT").DefaultCellStyle.Format = "N2"
            End If
        Catch
        End Try
        Try
            ' The form stays hidden while its lookups and grid are set up, and is shown only after
            ' FillGoodsGrid finishes.
            Me.Hide()
            SetFrmLocation(Me, -1, -1, -1, True)
            LblQTY.Text = GSetupArr(GTIQUANTITY)
            DgQTY.HeaderText = GSetupArr(GTIQUANTITY)
            MDISAcc.tStripNeMo.Text = LblTitle.Text
            Gcmdstr = "SELECT * FROM GGOODDET"
            PnlGoodGrid.DbSourceFile = YEARPATH & "\ACCYEAR.MDB"

            TxtPartyNm.DbSourcePath = YEARPATH
            ' Field order matters: ShowGoodsDetail reads HelpValues(2) as the party's GST number,
            ' which is GSTNO, the third field here. The width of 1 keeps TYPEID and SRNO
            ' practically invisible in the lookup grid.
            TxtPartyNm.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "GSTNO", "CLBAL", "PAREA", "TYPE", "SRNO"}
            TxtPartyNm.DbFieldWidth = New Integer() {150 * DGCELLWIDTHRATIO, 80 * DGCELLWIDTHRATIO, 60 * DGCELLWIDTHRATIO, 80 * DGCELLWIDTHRATIO, 100 * DGCELLWIDTHRATIO, 1, 1}
            TxtPartyNm.DbGridHeadText = New String() {"A/C NAME", "A/C TYPE", "GST NO.", "BALANCE", "AREA", "TYPEID", "SRNO"}

            TxtGoodsNm.DbSourcePath = COMPPATH
            TxtGoodsNm.DbFieldNames = New String() {"NAME", "GCODE", "GSTRT", "CESSRT", "GTYPESTR", "DETAIL", "TYPE", "UTYPE", "SRNO"}
            TxtGoodsNm.DbFieldWidth = New Integer() {200 * DGCELLWIDTHRATIO, 60 * DGCELLWIDTHRATIO, 50 * DGCELLWIDTHRATIO, 50 * DGCELLWIDTHRATIO, 50 * DGCELLWIDTHRATIO, 100 * DGCELLWIDTHRATIO, 1, 1, 15 * DGCELLWIDTHRATIO}
            TxtGoodsNm.DbGridHeadText = New String() {"GOODS", "CODE", "GST %", "CESS %", "TYPE", "DETAIL", "TYPE", "UTYPE", "SRNO"}

            TxtGroup.DbSourcePath = COMPPATH
            ' The group lookup is only used for garment entries. ShowGoodsDetail reads GGROUP and
            ' the GQ fields under the same flag.
            If GarmFlag = True Then
                LblGroup.Visible = True
                TxtGroup.Visible = True
            Else
                LblGroup.Visible = False
                TxtGroup.Visible = False
            End If
            FormSkin.DGridSkin(DgGoodsDet, -1)
            FillGoodsGrid()

            Me.Show()

            DgGoodsDet.Focus()
            PnlGoodsEnt.Enabled = True
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the current record, party and goods IDs and resets GModifyFlag. A later UpdtDgGoodRow
    ''' call without a reader then treats the entry as a new row.
    ''' </summary>
    Private Sub BackToGrid()
        GDetTabID = Nothing
        GoodsID = Nothing
        PartyID = Nothing
        PnlGoodsEnt.Visible = False
        PnlGoodGrid.Visible = True
        PnlGoodGrid.BringToFront()
        GModifyFlag = False
        DgGoodsDet.Focus()
    End Sub

    Private Sub ShowGoodsDetail()
        Try
            ' The record to show is taken from the hidden SRNO cell of the current grid row, and
            ' that value is kept in GDetTabID for later saving.
            GDetTabID = CInt(DgGoodsDet.CurrentRow.Cells(DgGSRNO.Name).Value)
            Structy.Cmd = New OleDbCommand(Gcmdstr & " WHERE SRNO = " & GDetTabID, Structy.Con)
            Structy.Dr = Structy.Cmd.ExecuteReader()
            Structy.Dr.Read()
            If Structy.Dr.HasRows Then
                PartyID = Structy.Dr("PARTY")
                GoodsID = Structy.Dr("GOODS")
                cboType.Text = Structy.Dr("TAXESTR")
                Try
                    DtDATE.SetDateInShowFormat(Structy.Dr("DATE"), False)
                Catch
                End Try
                ' The party text is cleared first, so a record with PartyID 0 leaves the name
                ' blank and the GST label below is emptied.
                TxtPartyNm.Text = ""
                If PartyID > 0 Then TxtPartyNm.SetHelpValue(PartyID)
                If TxtPartyNm.Text.Trim <> "" Then
                    LblPGstNo.Text = TxtPartyNm.HelpValues(2)
                Else
                    LblPGstNo.Text = ""
                End If
                TxtGoodsNm.SetHelpValue(GoodsID)
                ' TAXES equal to 1 selects the value option; any other value selects the rate
                ' option, so exactly one radio button ends up checked.
                RdValue.Checked = IIf(Structy.Dr("TAXES") = 1, True, False)
                RdRate.Checked = IIf(Structy.Dr("TAXES") <> 1, True, False)
                TxtQTY.Text = Structy.Dr("QTY")
                TxtRATE.Text = Structy.Dr("RATE")
                TxtGTOTAL.Text = Structy.Dr("GTOT1")
                ' The unit is looked up in the goods table through structC.Con, a separate
                ' connection from the Structy.Con used for the entry itself.
                LblUnit.Text = Tool.GetValue(structC.Con, "SELECT [UTYPESTR] FROM GGOODS WHERE SRNO = " & GoodsID, True)
                TxtREMARK1.Text = Structy.Dr("REMARK")
                Try
                    If GarmFlag = True Then
                        Try
                            ' Val turns a blank or null group into 0, which clears the group text.
                            ' For example, "7" loads group 7 through the lookup. The inner and
                            ' outer Catch blocks let records without these columns load without
                            ' the garment fields.
                            GroupId = Val(Structy.Dr("GGROUP").ToString())
                            If GroupId > 0 Then
                                TxtGroup.SetHelpValue(GroupId)
                            Else
                                TxtGroup.Text = ""
                            End If
                        Catch ex As Exception

                        End Try

                        TxtQ1.Text = Structy.Dr("GQ1").ToString.Trim
                        TxtQ2.Text = Structy.Dr("GQ2").ToString.Trim
                        TxtQ3.Text = Structy.Dr("GQ3").ToString.Trim
                        TxtQ4.Text = Structy.Dr("GQ4").ToString.Trim
                        TxtQ5.Text = Structy.Dr("GQ5").ToString.Trim
                        TxtQ6.Text = Structy.Dr("GQ6").ToString.Trim
                        TxtQ7.Text = Structy.Dr("GQ7").ToString.Trim
                        TxtQ8.Text = Structy.Dr("GQ8").ToString.Trim
                        TxtQ9.Text = Structy.Dr("GQ9").ToString.Trim
                        TxtQ10.Text = Structy.Dr("GQ10").ToString.Trim
                    End If
                Catch

                End Try
                ' Called whether or not the garment fields were loaded.
                GGroupEntry()

            End If
            ' The command and reader are disposed on both the success path and the error path, so
            ' the shared connection is left free for the next query.
            DisposeCmd(Structy.Cmd, Structy.Dr, Nothing)
            DisableCtrlG()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information)
            DisposeCmd(Structy.Cmd, Structy.Dr, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' When pDr is supplied, the caller owns the reader and its position, and i must already be a
    ''' valid row index. When pDr is Nothing, the routine either appends a row for GDetTabID (add)
    ''' or uses the current row (edit), then reads that record itself.
    ''' </summary>
    Private Sub UpdtDgGoodRow(Optional ByVal i As Integer = 0, Optional ByVal pDr As OleDbDataReader = Nothing)
        Dim Cmd As OleDbCommand = Nothing
        Dim GDID As Integer = GDetTabID
        Try
            If IsNothing(pDr) Then
                If GModifyFlag = False Then
                    '** ADD
                    DgGoodsDet.Rows.Add(1)
                    i = DgGoodsDet.RowCount - 1
                    ' The new row gets its SRNO first, because the query just below looks the
                    ' record up by that cell's value.
                    DgGoodsDet.Item("DgGSRNO", i).Value = GDID
                Else
                    '** EDIT
                    i = DgGoodsDet.CurrentCell.RowIndex
                End If
                Cmd = New OleDbCommand(Gcmdstr & " WHERE SRNO = " & DgGoodsDet.Item("DgGSRNO", i).Value, Structy.Con)

                pDr = Cmd.ExecuteReader()
                pDr.Read()
            End If
            If pDr.HasRows Then
                DgGoodsDet.Rows(i).Cells("DgGSRNO").Value = pDr("SRNO")
                DgGoodsDet.Rows(i).Cells("DgType").Value = pDr("TAXESTR")
                DgGoodsDet.Rows(i).Cells("DgDate").Value = pDr("DATE")
                ' DgDate keeps the raw stored date while DDgDate holds the display-formatted text
                ' of the same date.
                DgGoodsDet.Rows(i).Cells("DDgDate").Value = DtDATE.SetDateInShowFormat(pDr("DATE"), True)
                DgGoodsDet.Rows(i).Cells("DgPARTY").Value = pDr("PARTY")
                DgGoodsDet.Rows(i).Cells("DgPNAME").Value = pDr("PARTYNM")
                DgGoodsDet.Rows(i).Cells("DgGGOODS").Value = pDr("Goods")
                DgGoodsDet.Rows(i).Cells("DgGNAME").Value = pDr("GNAME")
                DgGoodsDet.Rows(i).Cells("DgQTY").Value = pDr("QTY")
                DgGoodsDet.Rows(i).Cells("DgRATE").Value = pDr("RATE")
                DgGoodsDet.Rows(i).Cells("DgTOTAMT").Value = pDr("GTOT1")
                DgGoodsDet.Rows(i).Cells("DgRemarks").Value = pDr("REMARK")
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, "ERR#GOODS")
        End Try
        ' Cmd is set only when this routine opened its own reader. During FillGoodsGrid's loop,
        ' the caller's reader is therefore not disposed, and DisableCtrlG is not run for every
        ' row.
        If Not IsNothing(Cmd) Then
            DisposeCmd(Cmd, pDr, Nothing)
            DisableCtrlG()
        End If
    End Sub

    Sub FillGoodsGrid()
        Try
            Dim Cmd As OleDbCommand = Nothing
            Dim DTS As New BindingSource
            Dim Dr As OleDbDataReader
            Dim i As Integer = 0
            ' Only entries whose FLAG is OTH_IN or OTH_OUT are listed, in date order.
            Cmd = New OleDbCommand(Gcmdstr & " WHERE (FLAG=" & OTH_IN & " OR FLAG=" & OTH_OUT & ") ORDER BY DATE", Structy.Con)
            Dr = Cmd.ExecuteReader()
            ' Rows are cleared before reading, so the counter i always matches the row just added.
            ' For example, the third record read goes to row index 2.
            DgGoodsDet.Rows.Clear()
            Do While Dr.Read()
                DgGoodsDet.Rows.Add(1)
                UpdtDgGoodRow(i, Dr)
                i = i + 1
            Loop

            Dr.Close()
            Cmd.Dispose()
            DisableCtrlG()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, "ERR#GOODS")
        End Try
    End Sub

    ''' <summary>
    ''' With no rows, modify, remove and Excel export are disabled while BtnGNew is left unchanged.
    ''' With rows, all four are enabled. Either way the totals are recalculated afterwards.
    ''' </summary>
    Private Sub DisableCtrlG()
        If DgGoodsDet.Rows.Count <= 0 Then
            BtnGMod.Enabled = False
            BtnGRem.Enabled = False
            btnExcel.Enabled = False
        Else
            btnExcel.Enabled = True
            BtnGNew.Enabled = True
            BtnGMod.Enabled = True
            BtnGRem.Enabled = True
            ' The saved cell is reselected only if its row still exists and its column is visible.
            ' For example, Growid 5 with only 3 rows skips the selection.
            If Growid < DgGoodsDet.RowCount And DgGoodsDet.Columns(Gcolid).Visible Then
                DgGoodsDet.Item(Gcolid, Growid).Selected = True
            End If
        End If
        CalcTotal()
    End Sub
End Class
End Namespace
