' Event handlers for an order and quotation entry form, whose behaviour is switched by EntType
' between sale orders, quotations and other orders. Side panels for remarks, other details,
' consignee, extra fields and quantity detail follow one pattern: the open button disables
' PnlEntry and brings a panel to the front, and the matching back button hides it and re-enables
' PnlEntry. Leaving the party or goods box uses the PartyID or GoodsID chosen from help to look up
' the database. The lookups fill the bill type, GST rate, unit, decimal places and default rate,
' then recompute totals through CalcTotGoodsAmt. The month and party filters rebuild the list
' through FillGrid.
Imports System.Data.OleDb
Namespace ValriLio
Partial Public Class GOrdForm
    Inherits System.Windows.Forms.Form

    Private Sub BtnChallan_Click(sender As Object, e As EventArgs) Handles BtnChallan.Click
        ViewReport(PRN_GSTORDERFORM, Me, True, False, False)
    End Sub

    ''' <summary>
    ''' Sets up the Party form the same way btnEditParty does, but passes no PartyID. IIf picks
    ''' T_CUSTOMER for sale orders and quotations and T_SUPPLIER for every other EntType.
    ''' </summary>
    Private Sub BtnAddParty_Click(sender As Object, e As EventArgs) Handles btnAddParty.Click
        Party.CloseMe = False
        Party.InvFlag = True
        Party.PartyTypeID = IIf(EntType = OPTSALEORDER Or EntType = OPTQUOTATION, T_CUSTOMER, T_SUPPLIER)     'CUSTOMER
        Party.Show()
    End Sub

    ''' <summary>
    ''' Any change of month filter rebuilds the list grid.
    ''' </summary>
    Private Sub CboMonth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboMonth.SelectedIndexChanged
        FillGrid()
    End Sub

    Private Sub BtnViewRem_Click(sender As Object, e As EventArgs) Handles BtnViewRem.Click
        ' PnlEntry stays disabled until BtnRemBack re-enables it, so only the remark editor takes
        ' input.
        PnlViewRem.Visible = True : PnlViewRem.BringToFront()
        PnlEntry.Enabled = False
        ' Reverses the storage format written in BtnRemBack: each "<\n>" token becomes a real line
        ' break, so the multi-line editor shows the remark as separate lines.
        TxtGRemarkE.Text = txtGRemark.Text.Trim.Replace("<\n>", vbCrLf)
        TxtGRemarkE.Focus()
    End Sub

    Private Sub BtnRemBack_Click(sender As Object, e As EventArgs) Handles BtnRemBack.Click
        PnlViewRem.Visible = False
        PnlEntry.Enabled = True
        ' Blank lines are dropped first, then each remaining line break is stored as the "<\n>"
        ' token, so the remark stays on one line in txtGRemark. For example, "A" CRLF CRLF "B"
        ' and "A" CRLF "B" both become "A<\n>B".
        txtGRemark.Text = TxtGRemarkE.Text.Replace(vbCrLf & vbCrLf, vbCrLf).Replace(vbCrLf, "<\n>")
        txtGRemark.Focus()
    End Sub

    Private Sub TxtPartyNm_Leave(sender As Object, e As EventArgs) Handles TxtPartyNm.Leave
        ' Runs only for a new entry, so editing a saved order keeps its stored bill type.
        If ModifyFlag = False And TxtPartyNm.Text.Trim <> "" Then
            LblPGstNo.Text = PGSTNo
            ' The party's state comes from the PARTY row whose SRNO is the PartyID picked from
            ' help. It is then compared with the company state in CompArr(CSTATE).
            Dim StateCD As String = GetValue(structC.Con, "SELECT state FROM PARTY WHERE SRNO = " & PartyID, True)
            ' Setting SelectedIndex raises CboBTYPE_SelectedIndexChanged, so the goods totals are
            ' recalculated for the chosen bill type.
            If StateCD <> CompArr(CSTATE) Then CboBTYPE.SelectedIndex = 2 Else CboBTYPE.SelectedIndex = 1       'Out of State 
        End If
    End Sub

    Private Sub TxtGoodsNm_Leave(sender As Object, e As EventArgs) Handles TxtGoodsNm.Leave
        If TxtGoodsNm.Text.Trim <> "" Then
            ' Reads the GGOODS row for the GoodsID picked from help.
            Dim Cmd As New OleDbCommand("SELECT * FROM GGOODS WHERE SRNO = " & GoodsID, structC.Con)
            Dim DR As OleDbDataReader = Nothing
            Try
                ' Read advances to the first row, and HasRows tells whether the query returned any
                ' row at all.
                DR = Cmd.ExecuteReader : DR.Read()
                If DR.HasRows Then
                    ' Quantity and rate boxes take the decimal places set for this goods item, and
                    ' the unit label shows its unit text.
                    TxtQTY.DecimalsPlaces = DR.Item("QTYDEC") : TxtRATE.DecimalsPlaces = DR.Item("RATEDEC") : LblUnit.Text = DR.Item("UTYPESTR").ToString
                    ' Any failure in the GST lookup or in the default-rate assignment is swallowed
                    ' here, so CalcTotGoodsAmt below still runs.
                    Try
                        ' The GST rate depends on the date, so quotations use the quotation date
                        ' and all other entry types use the order date.
                        If EntType = OPTQUOTATION Then
                            LblGSTRate.Text = GetGSTRate(DR.Item("SRNO"), DtQDATE.SetDateInSaveFormat)
                            If ModifyFlag = False Then TxtRATE.Text = DR.Item("SALERATE")
                        Else
                            LblGSTRate.Text = GetGSTRate(DR.Item("SRNO"), DtORDDATE.SetDateInSaveFormat)
                            ' The default rate is filled only for new entries, so a rate edited on
                            ' a saved order is not overwritten. Sale orders take SALERATE and
                            ' other orders take PURCRATE.
                            If ModifyFlag = False Then
                                If EntType = OPTSALEORDER Then TxtRATE.Text = DR.Item("SALERATE") Else TxtRATE.Text = DR.Item("PURCRATE")
                            End If
                        End If
                    Catch
                    End Try
                    CalcTotGoodsAmt()
                End If
            Finally
                ' Runs even when ExecuteReader throws, in which case DR is still Nothing.
                DisposeCmd(Cmd, DR, Nothing)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Both radio buttons share this handler, so one switch raises it twice, once for the unchecked
    ''' button and once for the checked one.
    ''' </summary>
    Private Sub RdAAllParty_CheckedChanged(sender As Object, e As EventArgs) Handles RdASelParty.CheckedChanged, RdAAllParty.CheckedChanged
        ' While cmdstr is empty, the handler leaves the controls and grid untouched.
        If cmdstr.Trim <> "" Then
            TxtAParty.Enabled = RdASelParty.Checked : btnAParty.Enabled = RdASelParty.Checked
            FillGrid()
        End If
    End Sub

    ''' <summary>
    ''' Each keystroke in the party filter re-runs FillGrid.
    ''' </summary>
    Private Sub TxtAParty_TextChanged(sender As Object, e As EventArgs) Handles TxtAParty.TextChanged
        FillGrid()
    End Sub

    Private Sub CboBTYPE_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboBTYPE.SelectedIndexChanged        'Bill Type 
        CalcTotGoodsAmt()
    End Sub

    Private Sub chkSameOfComp_CheckedChanged(sender As Object, e As EventArgs) Handles chkSameOfComp.CheckedChanged
        ' The consignee button is shown only when chkSameOfComp is unchecked. For quotations its
        ' visibility is never changed here.
        If EntType <> OPTQUOTATION Then BtnConsDet.Visible = IIf(chkSameOfComp.Checked = False, True, False)
    End Sub

    ''' <summary>
    ''' Same setup as BtnAddParty_Click, plus the current PartyID so the Party form opens that
    ''' record. It needs a party name already filled in.
    ''' </summary>
    Private Sub btnEditParty_Click(sender As Object, e As EventArgs) Handles btnEditParty.Click
        If TxtPartyNm.Text.Trim <> "" Then
            Party.CloseMe = False
            Party.InvFlag = True
            Party.PartyID = PartyID
            Party.PartyTypeID = IIf(EntType = OPTSALEORDER Or EntType = OPTQUOTATION, T_CUSTOMER, T_SUPPLIER)
            Party.Show()
        Else
            MsgBox("Please select party from help for Editing !", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub BtnOthDet_Click(sender As Object, e As EventArgs) Handles BtnOthDet.Click
        PnlEntry.Enabled = False
        PnlOthDet.Visible = True : PnlOthDet.BringToFront()
        TxtDearTxt.Focus()
    End Sub

    Private Sub BtnOthBack_Click(sender As Object, e As EventArgs) Handles BtnOthBack.Click
        PnlEntry.Enabled = True
        PnlOthDet.Visible = False : TxtDearTxt.Focus()
    End Sub

    Private Sub btnPerforma_Click(sender As Object, e As EventArgs) Handles btnPerforma.Click
        ViewReport(PRN_GSTPERFORMA, Me, False, False, False)
    End Sub

    Private Sub BtnConBack_Click(sender As Object, e As EventArgs) Handles BtnConBack.Click
        ' Closes the consignee panel opened by BtnConsDet and moves focus to the save button.
        PnlConDet.Visible = False : PnlEntry.Enabled = True : Btnsave.Focus()
    End Sub

    Private Sub btnMoreDetail_Click(sender As Object, e As EventArgs) Handles btnMoreDetail.Click
        PnlEntry.Enabled = False
        PnlGOtherDet.Visible = True : PnlGOtherDet.BringToFront()
        TxtGText1.Focus()
    End Sub

    Private Sub BtnGOtherDetBack_Click(sender As Object, e As EventArgs) Handles BtnGOtherDetBack.Click
        PnlEntry.Enabled = True
        PnlGOtherDet.Visible = False : BtnGSave.Focus()
    End Sub

    Private Sub BtnConsDet_Click(sender As Object, e As EventArgs) Handles BtnConsDet.Click
        PnlConDet.Visible = True : PnlConDet.BringToFront()
        PnlEntry.Enabled = False
        TxtConNm.Focus()
    End Sub

    'Key Down EVENT
    Private Sub cboCONcity_KeyDown(sender As Object, e As KeyEventArgs) Handles CboCONState.KeyDown, TxtCONADD1.KeyDown, TxtCONAREA.KeyDown, cboCONcity.KeyDown
        ' All four consignee address controls send their key code, with the sending control, to
        ' ContKyDwn.
        ContKyDwn(sender, e.KeyCode)
    End Sub

    Private Sub DGrdLst_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DGrdLst.CellEnter
        Dim Flag As Boolean = True
        If IsNothing(DGrdLst.CurrentRow) = False Then
            ' For a quotation, the remove button is disabled when a GSALE row refers to it through
            ' QTABID. For example, a matching GSALE row gives an SRNO above 0, so Flag becomes
            ' False. For other entry types, Flag stays True whenever a row is current. The lookup
            ' uses structY.Con, while the other lookups here use structC.Con.
            If EntType = OPTQUOTATION Then Flag = IIf(Val(GetValue(structY.Con, "SELECT SRNO FROM GSALE WHERE QTABID=" & DGrdLst.CurrentRow.Cells("DgSRNO").Value, False)) > 0, False, True)
            BtnRem.Enabled = Flag
        End If
    End Sub

#Region "Goods Args"

    Private Sub BtnAddGoods_Click(sender As Object, e As EventArgs) Handles btnAddGoods.Click
        GGoods.CloseMe = False
        GGoods.InvFlag = True
        GGoods.SourceFlag = 7
        GGoods.Show()
    End Sub

    ''' <summary>
    ''' Does nothing unless a goods name is filled in. Otherwise it opens GGoods on the current
    ''' GoodsID.
    ''' </summary>
    Private Sub btnEditGoods_Click(sender As Object, e As EventArgs) Handles btnEditGoods.Click
        If TxtGoodsNm.Text.Trim <> "" Then
            GGoods.CloseMe = False
            GGoods.InvFlag = True
            GGoods.SourceFlag = 7
            GGoods.GoodsId = GoodsID
            GGoods.Show()
        End If
    End Sub

    ''' <summary>
    ''' Each label takes its caption from the matching GSetupArr slot. The label and its input
    ''' control are shown only when that caption is not empty, so extra fields without a setup
    ''' caption stay hidden. If anything throws, the empty Catch leaves the rest of the controls in
    ''' their earlier state.
    ''' </summary>
    Private Sub SetGOtherDetEntry()
        Try
            LblGText1.Text = GstTool.GSetupArr(GstTool.GGTEXT1) : LblGText2.Text = GstTool.GSetupArr(GGTEXT2) : LblGText3.Text = GSetupArr(GGTEXT3) : LblGText4.Text = GSetupArr(GGTEXT4)
            LblGText5.Text = GSetupArr(GGTEXT5) : LblGText6.Text = GSetupArr(GGTEXT6) : LblGText7.Text = GSetupArr(GGTEXT7) : LblGText8.Text = GSetupArr(GGTEXT8)
            LblGNum1.Text = GSetupArr(GGNUMBER1) : LblGNum2.Text = GSetupArr(GGNUMBER2) : LblGNum3.Text = GSetupArr(GGNUMBER3) : LblGNum4.Text = GSetupArr(GGNUMBER4)
            LblGDate1.Text = GSetupArr(GGDATE1) : LblGDate2.Text = GSetupArr(GGDATE2)
            LblGText1.Visible = IIf(GSetupArr(GGTEXT1) <> "", True, False) : LblGText2.Visible = IIf(GSetupArr(GGTEXT2) <> "", True, False) : LblGText3.Visible = IIf(GSetupArr(GGTEXT3) <> "", True, False) : LblGText4.Visible = IIf(GSetupArr(GGTEXT4) <> "", True, False)
            LblGText5.Visible = IIf(GSetupArr(GGTEXT5) <> "", True, False) : LblGText6.Visible = IIf(GSetupArr(GGTEXT6) <> "", True, False) : LblGText7.Visible = IIf(GSetupArr(GGTEXT7) <> "", True, False) : LblGText8.Visible = IIf(GSetupArr(GGTEXT8) <> "", True, False)
            LblGNum1.Visible = IIf(GSetupArr(GGNUMBER1) <> "", True, False) : LblGNum2.Visible = IIf(GSetupArr(GGNUMBER2) <> "", True, False) : LblGNum3.Visible = IIf(GSetupArr(GGNUMBER3) <> "", True, False)
            LblGNum4.Visible = IIf(GSetupArr(GGNUMBER4) <> "", True, False)
            LblGDate1.Visible = IIf(GSetupArr(GGDATE1) <> "", True, False) : LblGDate2.Visible = IIf(GSetupArr(GGDATE2) <> "", True, False)
            TxtGText1.Visible = IIf(GSetupArr(GGTEXT1) <> "", True, False) : TxtGText2.Visible = IIf(GSetupArr(GGTEXT2) <> "", True, False) : TxtGText3.Visible = IIf(GSetupArr(GGTEXT3) <> "", True, False) : TxtGText4.Visible = IIf(GSetupArr(GGTEXT4) <> "", True, False)
            TxtGText5.Visible = IIf(GSetupArr(GGTEXT5) <> "", True, False) : TxtGText6.Visible = IIf(GSetupArr(GGTEXT6) <> "", True, False) : TxtGText7.Visible = IIf(GSetupArr(GGTEXT7) <> "", True, False) : TxtGText8.Visible = IIf(GSetupArr(GGTEXT8) <> "", True, False)
            TxtGNum1.Visible = IIf(GSetupArr(GGNUMBER1) <> "", True, False) : TxtGNum2.Visible = IIf(GSetupArr(GGNUMBER2) <> "", True, False) : TxtGNum3.Visible = IIf(GSetupArr(GGNUMBER3) <> "", True, False) : TxtGNum4.Visible = IIf(GSetupArr(GGNUMBER4) <> "", True, False)
            DtGDate1.Visible = IIf(GSetupArr(GGDATE1) <> "", True, False) : DtGDate2.Visible = IIf(GSetupArr(GGDATE2) <> "", True, False)
        Catch
        End Try
    End Sub

    Private Sub ChkDirectParty_CheckedChanged(sender As Object, e As EventArgs) Handles ChkDirectParty.CheckedChanged
        ' Direct-party mode shows its own panel and disables the party lookup box and its add and
        ' edit buttons.
        PnlDirectParty.Visible = ChkDirectParty.Checked : TxtPartyNm.Enabled = Not (ChkDirectParty.Checked) : btnAddParty.Enabled = Not (ChkDirectParty.Checked) : btnEditParty.Enabled = Not (ChkDirectParty.Checked)
        ' PartyID is cleared when the box is checked but not restored when it is unchecked, so the
        ' party has to be picked again.
        If ChkDirectParty.Checked Then PartyID = 0
    End Sub

    Private Sub BtnQtyDet_Click(sender As Object, e As EventArgs) Handles BtnQtyDet.Click
        PnlEntry.Enabled = False
        PnlQtyDet.Visible = True
        PnlQtyDet.BringToFront()
        ' With no quantity rows yet, focus goes straight to the entry box; otherwise it goes to
        ' the grid.
        If DgQtyDet.RowCount = 0 Then
            TxtQDQty.Focus()
        Else
            DgQtyDet.Focus()
        End If
    End Sub

    Private Sub BtnQdetExit_Click(sender As Object, e As EventArgs) Handles BtnQdetExit.Click
        Try
            ' Exit works in two steps. If the entry sub-panel is active, the first press only
            ' returns to the grid. The next press saves the grid rows and closes the panel.
            If PnlQtyEntry.Enabled Then
                PnlQtyGrid.Enabled = True
                PnlQtyEntry.Enabled = False : DgQtyDet.Focus()
            Else
                ' QDetArr is rebuilt from scratch from the grid. Each row is stored as its date
                ' text, "^", then its quantity, so a row with date text X and quantity 5 becomes
                ' "X^5".
                QDetArr = New ArrayList
                For i As Integer = 0 To DgQtyDet.RowCount - 1 Step 1
                    QDetArr.Add(DgQtyDet.Item("DgCQDATESTR", i).Value & "^" & DgQtyDet.Item("DgCQty", i).Value)
                Next
                PnlQtyDet.Visible = False
                PnlEntry.Enabled = True
                TxtQTY.Focus()
            End If
        Catch ex As Exception
            ' Err.Description holds the message of the exception just caught.
            MsgBox(Err.Description)
        End Try
    End Sub

#End Region

End Class
End Namespace
