' Runs the job-work form's lifecycle and keyboard handling, for both the outward challan and the
' inward entry, with OutwardFlag choosing between them. OutwardFlag must be set before Load,
' because Load derives the transaction codes, SQL conditions, title and visible panels from it.
' Load also reads GstTool.GSetupArr settings that decide optional columns, labels and lookups.
' KeyDown then sends function keys to the button handlers of whichever panel is active.
' FormClosing restores the MDI toolbar and reselects the launching menu item. BackToGrid returns
' from the entry panel to the list.
Namespace ValriLio
Partial Public Class GJobwork
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' IsButtFlag picks the menu to reopen: the tJobwork drop-down or the GST drop-down.
    ''' OutwardFlag then picks the item selected in it, so closing lands the user back on the entry
    ''' that opened this form.
    ''' </summary>
    Private Sub GJobwork_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        MDISAcc.ToolStrip2.Visible = True
        If IsButtFlag Then
            MDISAcc.tJobwork.ShowDropDown()
            If OutwardFlag Then
                MDISAcc.JOBOUTWARDENTRYToolStripMenuItem.Select()
            Else

                MDISAcc.JOBINWARDEXPENSEENTRYToolStripMenuItem.Select()
            End If

        Else
            MDISAcc.ToolStripGST.ShowDropDown()
            If OutwardFlag Then
                MDISAcc.JOBWORKDETAILToolStripMenuItem.Select()
            Else

                MDISAcc.JOBDONEINWARDToolStripMenuItem.Select()
            End If

        End If
    End Sub
    ''' <summary>
    ''' Each key tests panels in a fixed order and the first match wins. For example, F2 with the
    ''' goods help panel visible starts a new goods entry even when the list grid is also enabled.
    ''' </summary>
    Private Sub GJobwork_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            If PnlJwEnt.Visible And PnlJwEnt.Enabled Then BtnJWF1_Click(sender, e)
        ElseIf e.KeyCode = Keys.F2 Then
            If PnlGoodsH.Visible Then
                BtnGoodsNew_Click(sender, e)
            ElseIf Pnlgrid.Enabled Then
                If BtnNew.Enabled Then BtnNew_Click(sender, e)
            ElseIf PnlJWDet.Visible Then
                If BtnJWNew.Enabled Then BtnJWNew_Click(sender, e)
            ElseIf PnlEntry.Visible Then
                If BtnGNew.Enabled Then BtnGNew_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F3 Then
            If PnlGoodsH.Visible Then
                BtnGoodsModify_Click(sender, e)
            ElseIf Pnlgrid.Enabled Then
                ' The row-count test keeps modify and remove from running against an empty list.
                If DGrdLst.Rows.Count > 0 And BtnMod.Enabled Then BtnMod_Click(sender, e)
            ElseIf PnlJWDet.Visible Then
                If BtnJWMod.Enabled Then BtnJWMod_Click(sender, e)
            ElseIf PnlEntry.Visible Then
                If DgGoodsDet.Rows.Count > 0 And BtnGMod.Enabled Then BtnGMod_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F4 And Not e.Alt Then
            If Pnlgrid.Enabled Then
                If DGrdLst.Rows.Count > 0 And BtnRem.Enabled Then BtnRem_Click(sender, e)
            ElseIf PnlJWDet.Visible Then
                If BtnJWRem.Enabled Then BtnJWRem_Click(sender, e)
            ElseIf PnlEntry.Visible Then
                If DgGoodsDet.Rows.Count > 0 And BtnGRem.Enabled Then BtnGRem_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F5 Then
            If PnlEntry.Visible And BtnGSave.Enabled Then
                BtnGSave_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F8 Then
            If Pnlgrid.Enabled Then
                If DGrdLst.Rows.Count > 0 And BtnPrnt.Enabled Then
                    BtnPrnt.PerformClick()
                End If
            End If

        ElseIf e.KeyCode = Keys.F9 Then
            If Pnlgrid.Enabled Then
                If Pnlgrid.Enabled Then
                    BtnQry.PerformClick()
                End If

            End If
        ElseIf e.KeyCode = Keys.F10 Then
            If PnlJWDet.Visible Then
                If BtnJWAdd.Enabled Then BtnJWAdd_Click(sender, e)
            ElseIf PnlEntry.Visible Then
                ' In the entry panel, F10 calls Btnsave_Click directly, with no check on a
                ' button's Enabled state.
                Btnsave_Click(sender, e)

            End If


        ElseIf e.KeyCode = Keys.Escape Or (e.Alt = True And e.KeyCode = Keys.F4) Then
            e.Handled = True
            btn_exit_Click(sender, e)
        ElseIf e.Control = True And e.KeyCode = Keys.R Then
            If PnlGoodsEnt.Visible = True Then
                If TxtREMARK1.Enabled Then
                    TxtREMARK1.Focus()
                End If
            End If
        End If

    End Sub
    Private Sub GJobwork_Load(sender As Object, e As EventArgs) Handles Me.Load
        FillGoodsHelp() : FormSkin.DGridSkin(DgGoodsH)
        Try
            ' With the two-decimal setting at "Y", amounts use format N2, so 1234.5 shows as
            ' 1,234.50.
            If GstTool.GSetupArr(GstTool.GAMT2DEC) = "Y" Then
                DGrdLst.Columns("DgAMOUNT").DefaultCellStyle.Format = "N2"
            End If
        Catch : End Try
        Try
            ' The form stays hidden while it is configured and filled, and is shown only after
            ' FillGrid has run.
            Me.Hide()
            Call SetFrmLocation(Me)
            ' Outward entries get the JOB_OUT and G_OUT codes, and inward entries get JOB_IN and
            ' G_IN.
            GFlag = IIf(OutwardFlag, Transactions.JOB_OUT, Transactions.JOB_IN)
            GType = IIf(OutwardFlag, Transactions.G_OUT, Transactions.G_IN)
            Pnlgrid.DbTableName = "GJOBWORK"
            LblTitle.Text = IIf(OutwardFlag = True, "JOBWORK - OUTWARD CHALLAN", "JOBWORK - INWARD ENTRY")
            MDISAcc.tStripNeMo.Text = LblTitle.Text
            ' ENTFLAG is 0 for outward and 1 for inward. cmdstr and queryStr carry the same
            ' condition, and Gcmdstr picks the goods-detail rows by GFlag.
            cmdstr = "SELECT * FROM GJOBWORK WHERE ENTFLAG = " & IIf(OutwardFlag = False, 1, 0)
            Gcmdstr = "SELECT * FROM GGOODDET WHERE FLAG = " & GFlag
            queryStr = " WHERE ENTFLAG = " & IIf(OutwardFlag = False, 1, 0)
            ' The list grid and the goods grid both read the ACCYEAR.MDB database in the current
            ' year folder.
            Pnlgrid.DbSourceFile = YEARPATH & "\ACCYEAR.MDB" : PnlGoodGrid.DbSourceFile = YEARPATH & "\ACCYEAR.MDB"

            TxtAParty.DbSourcePath = YEARPATH
            ' The party lookup lists customer accounts plus any account marked VIEWCS = 'Y'.
            TxtAParty.DbCondition = " TYPE = " & T_CUSTOMER & " OR VIEWCS = 'Y'"
            TxtAParty.DbFieldNames = {"PARTYNM", "PARTYPTY", "GSTNO", "CLBAL", "PAREA", "TYPE", "SRNO"}
            ' The widths are scaled by DGCELLWIDTHRATIO; for example, the name column is 150 times
            ' the ratio. TYPE and SRNO get width 1, so they stay in the lookup result but are
            ' effectively hidden.
            TxtAParty.DbFieldWidth = {150 * DGCELLWIDTHRATIO, 80 * DGCELLWIDTHRATIO, 60 * DGCELLWIDTHRATIO, 80 * DGCELLWIDTHRATIO, 100 * DGCELLWIDTHRATIO, 1, 1}
            TxtAParty.DbGridHeadText = {"A/C NAME", "A/C TYPE", "GST NO.", "BALANCE", "AREA", "TYPEID", "SRNO"}
            If OutwardFlag = True Then
                PnlOWDet.Visible = True
                PnlIWDet.Visible = False
                TxtPartyNm.DbSourcePath = YEARPATH
                TxtPartyNm.DbCondition = " TYPE = " & T_CUSTOMER & " OR VIEWCS = 'Y'"
                TxtPartyNm.DbFieldNames = {"PARTYNM", "PARTYPTY", "GSTNO", "CLBAL", "PAREA", "TYPE", "SRNO"}
                TxtPartyNm.DbFieldWidth = {150 * DGCELLWIDTHRATIO, 80 * DGCELLWIDTHRATIO, 60 * DGCELLWIDTHRATIO, 80 * DGCELLWIDTHRATIO, 100 * DGCELLWIDTHRATIO, 1, 1}
                TxtPartyNm.DbGridHeadText = {"A/C NAME", "A/C TYPE", "GST NO.", "BALANCE", "AREA", "TYPEID", "SRNO"}
                ' When the job-work-detail setting is on, the job-work party lookup is used.
                ' Otherwise the medicine-batch lookup replaces TxtCh2, but only when the batch
                ' setting is "Y".
                JINWorkDetFlag = IIf(GstTool.GSetupArr(GstTool.GJWWORKDET) = "Y", True, False)
                If JINWorkDetFlag Then
                    TxtJWParty.DbSourcePath = YEARPATH
                    TxtCh2.Visible = True : TxtCh2.BringToFront()
                Else
                    If GstTool.GSetupArr(GstTool.GMEDBATCH) = "Y" Then
                        TxtMedBatch.Visible = True : TxtMedBatch.BlankRowAdd = True
                        TxtMedBatch.DbSourcePath = YEARPATH
                        ' Only batches with a positive balance quantity are offered; the blank row
                        ' allows choosing none.
                        TxtMedBatch.DbCondition = " BQTY > 0"
                        TxtMedBatch.DbFieldNames = {"BALNO", "BQTY", "DESNO", "GOODS", "SRNO"}
                        TxtMedBatch.DbFieldWidth = {70 * DGCELLWIDTHRATIO, 100 * DGCELLWIDTHRATIO, 75 * DGCELLWIDTHRATIO, 1, 1}
                        ' The first and third headers come from the configured tile labels rather
                        ' than fixed text.
                        TxtMedBatch.DbGridHeadText = {GstTool.GSetupArr(GstTool.GTILEBEL1), "Balance", GstTool.GSetupArr(GstTool.GTILEBEL2), "Goodsid", "SrNo"}
                        TxtCh2.Visible = False : TxtMedBatch.Visible = True : TxtMedBatch.BringToFront()
                    End If
                End If
                FillStateList(cboPplace)
            Else
                PnlOWDet.Visible = False : PnlIWDet.Visible = True : BtnChallan.Visible = False
                TxtOWDetail.DbSourcePath = YEARPATH
                ' The inward entry looks up outward entries (ENTFLAG 0), showing their party,
                ' quantity and value.
                TxtOWDetail.DbCondition = " ENTFLAG = 0"
                TxtOWDetail.DbFieldNames = {"DATE", "DOCNO", "PARTYNM", "PGSTNO", "PARTYAREA", "PARTYCT", "TQTY", "AMOUNT", "PARTY", "SRNO"}
                TxtOWDetail.DbFieldWidth = {60 * DGCELLWIDTHRATIO, 60 * DGCELLWIDTHRATIO, 150 * DGCELLWIDTHRATIO, 100 * DGCELLWIDTHRATIO, 60 * DGCELLWIDTHRATIO, 80 * DGCELLWIDTHRATIO, 50 * DGCELLWIDTHRATIO, 90 * DGCELLWIDTHRATIO, 1, 1}
                TxtOWDetail.DbGridHeadText = {"Date", "Document No.", "Party Name", "GST No.", "Area", "City", "Quantity", "Value", "Partyid", "SrNo"}
                TxtMedBatch.Visible = False : TxtCh2.BringToFront()
            End If

            LblCh2.Text = GstTool.GSetupArr(GstTool.GJTILEBEL1) : LblCh3.Text = GstTool.GSetupArr(GstTool.GJTILEBEL2)
            Dim GJWCh2Lbl As Boolean, GJWCh3Lbl As Boolean
            ' Each extra field appears only when its setting is "Y". The same flag drives the
            ' label, the text box's visibility and enabled state, and the matching grid column.
            GJWCh2Lbl = IIf(GstTool.GSetupArr(GstTool.GJTILLBL1) = "Y", True, False)
            GJWCh3Lbl = IIf(GstTool.GSetupArr(GstTool.GJTILLBL2) = "Y", True, False)
            LblCh2.Visible = GJWCh2Lbl : TxtCh2.Visible = GJWCh2Lbl : TxtCh2.Enabled = GJWCh2Lbl
            LblCh3.Visible = GJWCh3Lbl : TxtCh3.Visible = GJWCh3Lbl : TxtCh3.Enabled = GJWCh3Lbl
            DgJCol1.Visible = GJWCh2Lbl : DgJCol2.Visible = GJWCh3Lbl
            DgJCol1.HeaderText = GstTool.GSetupArr(GstTool.GJTILEBEL1) : DgJCol2.HeaderText = GstTool.GSetupArr(GstTool.GJTILEBEL2)

            ' The transport caption is replaced only when a non-empty title is configured.
            If GstTool.GSetupArr(GstTool.GTRANSTITLE) <> "" Then Label36.Text = GstTool.GSetupArr(GstTool.GTRANSTITLE)

            FormSkin.DGridSkin(DGrdLst)
            FormSkin.DGridSkin(DgGoodsDet)
            Call FillGrid()

            Dim qrystr As String
            qrystr = SetQryFld4Grid(DGrdLst)
            ' The month filter starts on its first entry before the form is shown.
            CboMonth.SelectedIndex = 0
            Me.Show()
            DGrdLst.Focus()

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the entry, goods-detail and party IDs and the modify flag, and re-enables both
    ''' panels. It then hides the entry panel and returns focus to the list.
    ''' </summary>
    Private Sub BackToGrid()
        JWTabID = 0 : GDetTabID = 0 : PartyID = 0
        HlpOpenFlag = True

        PnlEntry.Enabled = True : Pnlgrid.Enabled = True

        PnlEntry.Visible = False : ModifyFlag = False : DGrdLst.Focus()
    End Sub
End Class
End Namespace
