' Manages a five-row entry panel, shown over PnlEntry, where each row has a description box, a GST
' rate, an amount, IGST, SGST and CGST boxes and a rounding-type combo. Opening the panel scans
' the goods grid for its highest rate and stores it in the shared field MaxGRate. The checkbox
' handler and the row Leave handlers then copy that rate into filled rows whose HelpValues(1) is
' "Y" while chkGSTMax is ticked, and set other filled rows to 0. Rate, amount, rounding and
' checkbox changes rerun CalcTotal, and closing the panel reruns it once more.
Imports MessagingToolkit.QRCode.Codec
Imports MessagingToolkit.QRCode.Codec.Data
Imports mySWTOOL.melraRel

Imports myGTOOL.MR

Namespace ValriLio
Partial Public Class GOrdForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' MaxGRate must be rebuilt here before ChkGSTMax_CheckedChanged runs, because that handler and
    ''' the Leave handlers read the field, not the grid; rows rated 5, 12 and 18 give 18 and the
    ''' label "Maximum GST Rate @ 18 %".
    ''' </summary>
    Private Sub BtnAddLs_Click(sender As Object, e As EventArgs) Handles BtnAddLs.Click
        Dim i As Integer = 0
        ' Resetting to 0 means a grid with no rows skips the loop and leaves the maximum at 0, not
        ' at a value from an earlier opening.
        MaxGRate = 0
        For i = 0 To DgGoodsDet.RowCount - 1
            If DgGoodsDet.Item(DgGSTRT.Name, i).Value > MaxGRate Then MaxGRate = DgGoodsDet.Item(DgGSTRT.Name, i).Value
        Next
        LblMaxGSTRt.Text = "Maximum GST Rate @ " & MaxGRate & " %"
        ' Called directly, not through the event, so rows already filled take the new maximum even
        ' though the checkbox state has not changed.
        ChkGSTMax_CheckedChanged(sender, e)
        ' These panel changes are reversed in BtnALBack_Click, so PnlEntry cannot be used while
        ' this panel is open.
        PnlEntry.Enabled = False
        PnlAddLs.Visible = True
        PnlAddLs.BringToFront()
        TxtAL1.Focus()
    End Sub

    Private Sub BtnALBack_Click(sender As Object, e As EventArgs) Handles BtnALBack.Click
        ' CalcTotal runs once more on closing, before PnlEntry is enabled again.
        CalcTotal()
        PnlEntry.Enabled = True
        PnlAddLs.Visible = False
        Btnsave.Focus()
    End Sub

    ''' <summary>
    ''' When ticked, each filled row whose HelpValues(1) is "Y" gets MaxGRate in a locked rate box,
    ''' and each other filled row gets 0, also locked. Blank rows are skipped. When unticked, only
    ''' the "Y" rows are unlocked, and they keep their last rate.
    ''' </summary>
    Private Sub ChkGSTMax_CheckedChanged(sender As Object, e As EventArgs) Handles chkGSTMax.CheckedChanged
        If chkGSTMax.Checked = True Then
            If TxtAL1.Text.Trim <> "" Then
                If TxtAL1.HelpValues(1) = "Y" Then
                    TxtALGSTRt1.Text = MaxGRate
                    TxtALGSTRt1.Enabled = False
                ElseIf TxtAL1.HelpValues(1) = "Y" Then
                    TxtALGSTRt1.Enabled = True
                Else
                    ' The integer 0 is stored as the text "0".
                    TxtALGSTRt1.Text = 0
                    TxtALGSTRt1.Enabled = False
                End If
            End If
            If TxtAL2.Text.Trim <> "" Then
                If TxtAL2.HelpValues(1) = "Y" Then
                    TxtALGSTRt2.Text = MaxGRate
                    TxtALGSTRt2.Enabled = False
                ElseIf TxtAL2.HelpValues(1) = "Y" Then
                    TxtALGSTRt2.Enabled = True
                Else
                    TxtALGSTRt2.Text = 0
                    TxtALGSTRt2.Enabled = False
                End If
            End If
            If TxtAL3.Text.Trim <> "" Then
                If TxtAL3.HelpValues(1) = "Y" Then
                    TxtALGSTRt3.Text = MaxGRate
                    TxtALGSTRt3.Enabled = False
                ElseIf TxtAL3.HelpValues(1) = "Y" Then
                    TxtALGSTRt3.Enabled = True
                Else
                    TxtALGSTRt3.Text = 0
                    TxtALGSTRt3.Enabled = False
                End If
            End If
            If TxtAL4.Text.Trim <> "" Then
                If TxtAL4.HelpValues(1) = "Y" Then
                    TxtALGSTRt4.Text = MaxGRate
                    TxtALGSTRt4.Enabled = False
                ElseIf TxtAL4.HelpValues(1) = "Y" Then
                    TxtALGSTRt4.Enabled = True
                Else
                    TxtALGSTRt4.Text = 0
                    TxtALGSTRt4.Enabled = False
                End If
            End If
            If TxtAL5.Text.Trim <> "" Then
                If TxtAL5.HelpValues(1) = "Y" Then
                    TxtALGSTRt5.Text = MaxGRate
                    TxtALGSTRt5.Enabled = False
                ElseIf TxtAL5.HelpValues(1) = "Y" Then
                    TxtALGSTRt5.Enabled = True
                Else
                    TxtALGSTRt5.Text = 0
                    TxtALGSTRt5.Enabled = False
                End If
            End If
        Else
            If TxtAL1.Text.Trim <> "" Then
                If TxtAL1.HelpValues(1) = "Y" Then
                    TxtALGSTRt1.Enabled = True
                End If
            End If
            If TxtAL2.Text.Trim <> "" Then
                If TxtAL2.HelpValues(1) = "Y" Then
                    TxtALGSTRt2.Enabled = True
                End If
            End If
            If TxtAL3.Text.Trim <> "" Then
                If TxtAL3.HelpValues(1) = "Y" Then
                    TxtALGSTRt3.Enabled = True
                End If
            End If
            If TxtAL4.Text.Trim <> "" Then
                If TxtAL4.HelpValues(1) = "Y" Then
                    TxtALGSTRt4.Enabled = True
                End If
            End If
            If TxtAL5.Text.Trim <> "" Then
                If TxtAL5.HelpValues(1) = "Y" Then
                    TxtALGSTRt5.Enabled = True
                End If
            End If
        End If
        ' Runs in both branches and on the direct call from BtnAddLs_Click. A rate written by code
        ' fires no Leave event, so totals would otherwise not follow it.
        CalcTotal()
    End Sub

    ''' <summary>
    ''' Runs when focus leaves the first description box and applies the checkbox rule to this row
    ''' only; the other four Leave handlers repeat it for their own rows.
    ''' </summary>
    Private Sub TxtAL1_Leave(sender As Object, e As EventArgs) Handles TxtAL1.Leave
        If TxtAL1.Text.Trim <> "" Then
            ' If chkGSTMax is unticked and HelpValues(1) is "Y", the rate box is unlocked and its
            ' text is left unchanged, so a rate typed earlier is kept.
            If TxtAL1.HelpValues(1) = "Y" And chkGSTMax.Checked = True Then
                TxtALGSTRt1.Text = MaxGRate
                TxtALGSTRt1.Enabled = False
            ElseIf TxtAL1.HelpValues(1) = "Y" Then
                TxtALGSTRt1.Enabled = True
            Else
                TxtALGSTRt1.Text = 0
                TxtALGSTRt1.Enabled = False
            End If
        Else
            ' Blanking the description clears the row's rate, amount and three tax boxes, so no
            ' values from a removed entry remain in the row.
            TxtALGSTRt1.Text = ""
            TxtALAmt1.Text = ""
            TxtALigst1.Text = ""
            TxtALsgst1.Text = ""
            TxtALcgst1.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Same rule as TxtAL1_Leave, applied to the second row's boxes.
    ''' </summary>
    Private Sub TxtAL2_Leave(sender As Object, e As EventArgs) Handles TxtAL2.Leave
        If TxtAL2.Text.Trim <> "" Then
            If TxtAL2.HelpValues(1) = "Y" And chkGSTMax.Checked = True Then
                TxtALGSTRt2.Text = MaxGRate
                TxtALGSTRt2.Enabled = False
            ElseIf TxtAL2.HelpValues(1) = "Y" Then
                TxtALGSTRt2.Enabled = True
            Else
                TxtALGSTRt2.Text = 0
                TxtALGSTRt2.Enabled = False
            End If
        Else
            TxtALGSTRt2.Text = ""
            TxtALAmt2.Text = ""
            TxtALigst2.Text = ""
            TxtALsgst2.Text = ""
            TxtALcgst2.Text = ""
        End If
    End Sub

    Private Sub TxtAL3_Leave(sender As Object, e As EventArgs) Handles TxtAL3.Leave
        If TxtAL3.Text.Trim <> "" Then
            If TxtAL3.HelpValues(1) = "Y" And chkGSTMax.Checked = True Then
                TxtALGSTRt3.Text = MaxGRate
                TxtALGSTRt3.Enabled = False
            ElseIf TxtAL3.HelpValues(1) = "Y" Then
                TxtALGSTRt3.Enabled = True
            Else
                TxtALGSTRt3.Text = 0
                TxtALGSTRt3.Enabled = False
            End If
        Else
            TxtALGSTRt3.Text = ""
            TxtALAmt3.Text = ""
            TxtALigst3.Text = ""
            TxtALsgst3.Text = ""
            TxtALcgst3.Text = ""
        End If
    End Sub

    Private Sub TxtAL4_Leave(sender As Object, e As EventArgs) Handles TxtAL4.Leave
        If TxtAL4.Text.Trim <> "" Then
            If TxtAL4.HelpValues(1) = "Y" And chkGSTMax.Checked = True Then
                TxtALGSTRt4.Text = MaxGRate
                TxtALGSTRt4.Enabled = False
            ElseIf TxtAL4.HelpValues(1) = "Y" Then
                TxtALGSTRt4.Enabled = True
            Else
                TxtALGSTRt4.Text = 0
                TxtALGSTRt4.Enabled = False
            End If
        Else
            TxtALGSTRt4.Text = ""
            TxtALAmt4.Text = ""
            TxtALigst4.Text = ""
            TxtALsgst4.Text = ""
            TxtALcgst4.Text = ""
        End If
    End Sub

    Private Sub TxtAL5_Leave(sender As Object, e As EventArgs) Handles TxtAL5.Leave
        If TxtAL5.Text.Trim <> "" Then
            If TxtAL5.HelpValues(1) = "Y" And chkGSTMax.Checked = True Then
                TxtALGSTRt5.Text = MaxGRate
                TxtALGSTRt5.Enabled = False
            ElseIf TxtAL5.HelpValues(1) = "Y" Then
                TxtALGSTRt5.Enabled = True
            Else
                TxtALGSTRt5.Text = 0
                TxtALGSTRt5.Enabled = False
            End If
        Else
            TxtALGSTRt5.Text = ""
            TxtALAmt5.Text = ""
            TxtALigst5.Text = ""
            TxtALsgst5.Text = ""
            TxtALcgst5.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' A single handler serves all five rows' rounding-type combos, and any selection change reruns
    ''' CalcTotal.
    ''' </summary>
    Private Sub CboALTaxRndType1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboALTaxRndType1.SelectedIndexChanged, CboALTaxRndType2.SelectedIndexChanged, CboALTaxRndType3.SelectedIndexChanged, CboALTaxRndType4.SelectedIndexChanged, CboALTaxRndType5.SelectedIndexChanged
        CalcTotal()
    End Sub

    ''' <summary>
    ''' Shared by all five amount boxes and all five rate boxes, so editing either value in any row
    ''' reruns CalcTotal when focus leaves that box.
    ''' </summary>
    Private Sub TxtALAmt1_Leave(sender As Object, e As EventArgs) Handles TxtALAmt5.Leave, TxtALAmt4.Leave, TxtALAmt3.Leave, TxtALAmt2.Leave, TxtALAmt1.Leave, TxtALGSTRt5.Leave, TxtALGSTRt4.Leave, TxtALGSTRt3.Leave, TxtALGSTRt2.Leave, TxtALGSTRt1.Leave
        CalcTotal()
    End Sub
End Class
End Namespace
