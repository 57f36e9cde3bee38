' Sets up and drives the optional goods detail fields on this form, and works out a net quantity
' from a gross quantity and a deduction. Setup reads caption strings from GSetupArr. A non-empty
' caption labels a field and shows it, and an empty one hides it. The GTAXINV2 setting can move
' date and text fields onto PnlCS26det instead. A button opens PnlGOtherDet and a back button
' closes it. Enter and double-click in DgGPurcInv both run the select button's handler, and
' leaving the quantity or deduction boxes recalculates the quantity and calls CalcTotGoodsAmt.
Imports mySWTOOL.ScreenTools
Imports ValriLio.GRANITE
Namespace ValriLio
Partial Public Class GPurcSale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When GarmFlag is set, only the detail button is hidden and every other control keeps its
    ''' state. The whole body sits in a Try with an empty Catch, so a failure part way through stops
    ''' setup silently and leaves some controls already changed.
    ''' </summary>
    Private Sub SetGOtherDetEntry()
        Try
            If GarmFlag Then
                BtnGOtherDet.Visible = False
            Else
                ' Only the first text, number and date captions decide the button. For example, a
                ' setup with only GGTEXT5 filled leaves the button hidden even though TxtGText5 is
                ' made visible below.
                BtnGOtherDet.Visible = IIf(Trim(GSetupArr(GGTEXT1)) <> "" Or GSetupArr(GGNUMBER1) <> "" Or GSetupArr(GGDATE1) <> "", True, False)

                LblGText1.Text = GSetupArr(GGTEXT1)
                LblGText2.Text = GSetupArr(GGTEXT2)
                LblGText3.Text = GSetupArr(GGTEXT3)
                LblGText4.Text = GSetupArr(GGTEXT4)
                LblGText5.Text = GSetupArr(GGTEXT5)
                LblGText6.Text = GSetupArr(GGTEXT6)
                LblGText7.Text = GSetupArr(GGTEXT7)
                LblGText8.Text = GSetupArr(GGTEXT8)
                LblGNum1.Text = GSetupArr(GGNUMBER1)
                LblGNum2.Text = GSetupArr(GGNUMBER2)
                LblGNum3.Text = GSetupArr(GGNUMBER3)
                LblGNum4.Text = GSetupArr(GGNUMBER4)
                LblGDate1.Text = GSetupArr(GGDATE1)
                LblGDate2.Text = GSetupArr(GGDATE2)

                LblGText1.Visible = IIf(GSetupArr(GGTEXT1) <> "", True, False)
                LblGText2.Visible = IIf(GSetupArr(GGTEXT2) <> "", True, False)
                LblGText3.Visible = IIf(GSetupArr(GGTEXT3) <> "", True, False)
                LblGText4.Visible = IIf(GSetupArr(GGTEXT4) <> "", True, False)
                LblGText5.Visible = IIf(GSetupArr(GGTEXT5) <> "", True, False)
                LblGText6.Visible = IIf(GSetupArr(GGTEXT6) <> "", True, False)
                LblGText7.Visible = IIf(GSetupArr(GGTEXT7) <> "", True, False)
                LblGText8.Visible = IIf(GSetupArr(GGTEXT8) <> "", True, False)

                LblGNum1.Visible = IIf(GSetupArr(GGNUMBER1) <> "", True, False)
                LblGNum2.Visible = IIf(GSetupArr(GGNUMBER2) <> "", True, False)
                LblGNum3.Visible = IIf(GSetupArr(GGNUMBER3) <> "", True, False)
                LblGNum4.Visible = IIf(GSetupArr(GGNUMBER4) <> "", True, False)

                LblGDate1.Visible = IIf(GSetupArr(GGDATE1) <> "", True, False)
                LblGDate2.Visible = IIf(GSetupArr(GGDATE2) <> "", True, False)

                TxtGText1.Visible = IIf(GSetupArr(GGTEXT1) <> "", True, False)
                TxtGText2.Visible = IIf(GSetupArr(GGTEXT2) <> "", True, False)
                TxtGText3.Visible = IIf(GSetupArr(GGTEXT3) <> "", True, False)
                TxtGText4.Visible = IIf(GSetupArr(GGTEXT4) <> "", True, False)
                TxtGText5.Visible = IIf(GSetupArr(GGTEXT5) <> "", True, False)
                TxtGText6.Visible = IIf(GSetupArr(GGTEXT6) <> "", True, False)
                TxtGText7.Visible = IIf(GSetupArr(GGTEXT7) <> "", True, False)
                TxtGText8.Visible = IIf(GSetupArr(GGTEXT8) <> "", True, False)

                TxtGNum1.Visible = IIf(GSetupArr(GGNUMBER1) <> "", True, False)
                TxtGNum2.Visible = IIf(GSetupArr(GGNUMBER2) <> "", True, False)
                TxtGNum3.Visible = IIf(GSetupArr(GGNUMBER3) <> "", True, False)
                TxtGNum4.Visible = IIf(GSetupArr(GGNUMBER4) <> "", True, False)
                ' When the GTAXINV2 setting equals 38, the first date and first text field move
                ' onto PnlCS26det. The button then depends on the second text caption or the first
                ' number caption.
                If GSetupArr(GTAXINV2) = 38 Then
                    BtnGOtherDet.Visible = IIf(Trim(GSetupArr(GGTEXT2)) <> "" Or GSetupArr(GGNUMBER1) <> "", True, False)
                    PnlCS26det.Visible = True
                    PnlCS26det.BringToFront()
                    LblGDate1cs26.Text = GSetupArr(GGDATE1)
                    ' The panel's second label takes the first text caption, not the second
                    ' date's, so this slot pairs with TxtGText1cs27 rather than DtGDate2cs26.
                    LblGDate2cs26.Text = GSetupArr(GGTEXT1)
                    LblGDate1.Visible = False
                    LblGText1.Visible = False

                    DtGDate1.Visible = False
                    TxtGText1.Visible = False
                    TxtGText1cs27.Visible = False

                    LblGDate1cs26.Visible = IIf(GSetupArr(GGDATE1) <> "", True, False)
                    LblGDate2cs26.Visible = IIf(GSetupArr(GGTEXT1) <> "", True, False)
                    DtGDate1cs26.Visible = IIf(GSetupArr(GGDATE1) <> "", True, False)
                    TxtGText1cs27.Visible = IIf(GSetupArr(GGTEXT1) <> "", True, False)

                    ' The grid column changes have their own empty Catch, so a missing column in
                    ' DgBatch skips only these lines. DgHBGDATE2 is rebound to GTEXT1 so that the
                    ' column shows the text value under the text caption.
                    Try
                        DgBatch.Columns("DgHBGDATE1").HeaderText = GSetupArr(GGDATE1)
                        DgBatch.Columns("DgHBGDATE2").HeaderText = GSetupArr(GGTEXT1)

                        DgBatch.Columns("DgHBGDATE2").DataPropertyName = "GTEXT1"
                    Catch ex As Exception
                    End Try
                ElseIf GSetupArr(GTAXINV2) = 37 Then
                    ' When the setting equals 37, both dates move to the panel and only the first
                    ' text or first number caption decides the button.
                    BtnGOtherDet.Visible = IIf(Trim(GSetupArr(GGTEXT1)) <> "" Or GSetupArr(GGNUMBER1) <> "", True, False)
                    PnlCS26det.Visible = True
                    PnlCS26det.BringToFront()
                    LblGDate1cs26.Text = GSetupArr(GGDATE1)
                    LblGDate2cs26.Text = GSetupArr(GGDATE2)
                    LblGDate1.Visible = False
                    LblGDate2.Visible = False

                    DtGDate1.Visible = False
                    DtGDate2.Visible = False

                    LblGDate1cs26.Visible = IIf(GSetupArr(GGDATE1) <> "", True, False)
                    LblGDate2cs26.Visible = IIf(GSetupArr(GGDATE2) <> "", True, False)
                    DtGDate1cs26.Visible = IIf(GSetupArr(GGDATE1) <> "", True, False)
                    DtGDate2cs26.Visible = IIf(GSetupArr(GGDATE2) <> "", True, False)

                    Try
                        DgBatch.Columns("DgHBGDATE1").HeaderText = GSetupArr(GGDATE1)
                        DgBatch.Columns("DgHBGDATE2").HeaderText = GSetupArr(GGDATE2)
                    Catch ex As Exception
                    End Try
                Else
                    ' In every other case the date pickers and the first text box stay on the main
                    ' layout and are shown by their own captions.
                    DtGDate1.Visible = IIf(GSetupArr(GGDATE1) <> "", True, False)
                    DtGDate2.Visible = IIf(GSetupArr(GGDATE2) <> "", True, False)
                    TxtGText1.Visible = IIf(GSetupArr(GGTEXT1) <> "", True, False)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows the detail panel above other controls and puts the cursor in the first text box.
    ''' </summary>
    Private Sub BtnGOtherDet_Click(sender As Object, e As EventArgs) Handles BtnGOtherDet.Click
        PnlGOtherDet.Visible = True
        PnlGOtherDet.BringToFront()
        TxtGText1.Focus()
    End Sub

    ''' <summary>
    ''' Hides the panel and sends focus to the save button, so the user can carry on to saving.
    ''' </summary>
    Private Sub BtnGOtherDetBack_Click(sender As Object, e As EventArgs) Handles BtnGOtherDetBack.Click
        PnlGOtherDet.Visible = False
        BtnGSave.Focus()
    End Sub

    Private Sub DgGPurcInv_KeyDown(sender As Object, e As KeyEventArgs) Handles DgGPurcInv.KeyDown
        If DgGPurcInv.Rows.Count > 0 Then
            ' Enter is treated as a select click only when rows exist and the select button is
            ' enabled. Setting e.Handled keeps the grid from also doing its default Enter move.
            If e.KeyCode = Keys.Enter Then
                If BtnGPurcInvSelect.Enabled = True Then
                    e.Handled = True
                    BtnGPurcInvSelect_Click(sender, e)
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Uses the same guards as the Enter key so that both ways of selecting behave alike.
    ''' </summary>
    Private Sub DgGPurcInv_DoubleClick(sender As Object, e As EventArgs) Handles DgGPurcInv.DoubleClick
        If DgGPurcInv.Rows.Count > 0 Then
            If BtnGPurcInvSelect.Enabled Then
                BtnGPurcInvSelect_Click(sender, e)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Runs on leaving any of the three boxes, so editing the quantity, rate or value all
    ''' recalculate. GdMFactorFlag chooses between two modes, a multiplier and a percentage.
    ''' </summary>
    Private Sub TxtQty1_Leave(sender As Object, e As EventArgs) Handles TxtQty1.Leave, TxtDedVal1.Leave, TxtDedRt1.Leave
        If GdMFactorFlag Then
            ' In multiplier mode the value is quantity times rate, rounded to 2 places, e.g. 12.5
            ' × 4 = 50. That value becomes TxtRATE, and TxtQTY stays editable.
            TxtDedVal1.Text = Math.Round((TxtQty1.Value() * TxtDedRt1.Value()), 2)
            TxtQTY.Enabled = True
            TxtRATE.Text = TxtDedVal1.Value()
            CalcTotGoodsAmt()
        Else
            If TxtQty1.Value > 0 Then
                TxtDedRt1.Enabled = True
                TxtDedVal1.Enabled = True
                If TxtDedRt1.Value <> 0 Then
                    ' In percentage mode a non-zero rate gives quantity × rate / 100, e.g. 200 ×
                    ' 1.25 / 100 = 2.5, rounded to the quantity's decimals. The value box is
                    ' locked because the rate now drives it.
                    TxtDedVal1.Text = Math.Round((TxtQty1.Value() * TxtDedRt1.Value() / 100), TxtQty1.DecimalsPlaces)
                    TxtDedVal1.Enabled = False
                Else
                    ' A zero rate unlocks the value box so the deduction can be typed directly.
                    TxtDedVal1.Enabled = True
                End If

                ' Net quantity, e.g. 100 − 2.5 = 97.5. A deduction at or above the gross makes it 0.
                If TxtQty1.Value() >= TxtDedVal1.Value() Then
                    TxtQTY.Text = Math.Round((TxtQty1.Value() - TxtDedVal1.Value()), TxtQty1.DecimalsPlaces)
                    CalcTotGoodsAmt()
                Else
                    TxtQTY.Text = 0
                    CalcTotGoodsAmt()
                End If
                ' The net quantity is locked because it is derived from the gross quantity and the
                ' deduction.
                TxtQTY.Enabled = False
            Else
                ' A zero or negative gross quantity clears and disables the deduction boxes and
                ' unlocks TxtQTY for direct entry. CalcTotGoodsAmt is not called on this path.
                TxtDedRt1.Text = 0
                TxtDedVal1.Text = 0
                TxtDedRt1.Enabled = False
                TxtDedVal1.Enabled = False
                TxtQTY.Enabled = True
            End If
        End If
    End Sub
End Class
End Namespace
