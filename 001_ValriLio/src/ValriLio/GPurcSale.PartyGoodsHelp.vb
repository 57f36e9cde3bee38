' Backs the purchase/sale entry form with party-linked goods help and with reactions to control
' changes. SetPartyGoodsHelp writes PLINK flags into GGOODS, and into GGROUP when groups are
' required, through the shared structC connection. It then narrows a help box's DbCondition to the
' flagged rows. The event handlers toggle the TDS/TCS, GST and agent inputs, fill the shipping
' address from the PARTY table and look up a goods row by GST rate. They read shared form state
' such as GdNameFlag, ModifyFlag, CourierFlag and CurrYear.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Namespace ValriLio
Partial Public Class GPurcSale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does nothing unless xPartyId is positive and both the GPARTYGDS and GALLGDSHLP setups are
    ''' "Y". It marks every goods row, and with groups its group, listed in GPGOODS for the party,
    ''' then filters the help box to marked rows. It returns True on every path, including when it
    ''' skips the work.
    ''' </summary>
    Public Function SetPartyGoodsHelp(ByVal xPartyId As Integer, ByRef xTxtGoodsNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox, Optional ByVal xChkTable As String = "GGOODS", Optional ByVal xOldCond As String = "") As Boolean
        If xPartyId > 0 Then
            If GSetupArr(GPARTYGDS) = "Y" And GSetupArr(GALLGDSHLP) = "Y" Then
                ' Clearing every flag first stops goods marked for a previously chosen party from
                ' staying in the filtered help.
                DBQuery(structC.Con, "UPDATE GGOODS SET PLINK=0", False, True, "")
                If GSetupArr(GGROUPREQ) = "Y" Then DBQuery(structC.Con, "UPDATE GGROUP SET PLINK=0", False, True, "")
                structC.Cmd = New OleDbCommand("SELECT * FROM GPGOODS WHERE PLINK=" & xPartyId & " ORDER BY SRNO", structC.Con)
                structC.Dr = structC.Cmd.ExecuteReader
                Try
                Do While structC.Dr.Read
                    DBQuery(structC.Con, "UPDATE GGOODS SET PLINK=1 WHERE SRNO=" & structC.Dr("GLINK"), False, True, "")
                    If GSetupArr(GGROUPREQ) = "Y" Then
                        ' A GROUPID of zero or less marks no group.
                        If structC.Dr("GROUPID") > 0 Then
                            DBQuery(structC.Con, "UPDATE GGROUP SET PLINK=1 WHERE SRNO=" & structC.Dr("GROUPID"), False, True, "")
                        End If
                    End If
                Loop
                Finally
                    ' The Finally block disposes the reader and command even when one of the
                    ' updates inside the loop throws.
                    DisposeCmd(structC.Cmd, structC.Dr, Nothing)
                End Try

                ' Resetting to xOldCond on each call keeps repeated calls from piling up PLINK
                ' conditions.
                xTxtGoodsNm.DbCondition = xOldCond
                ' The filter is added only when xChkTable has at least one marked row, so a party
                ' with no linked goods still sees the full list. With xOldCond "ACTIVE=1" the
                ' result is "ACTIVE=1 AND  PLINK=1". With an empty xOldCond it is " PLINK=1".
                If GetValue(structC.Con, "SELECT COUNT(SRNO) FROM " & xChkTable & " WHERE PLINK=1", False) > 0 Then
                    xTxtGoodsNm.DbCondition &= IIf(xTxtGoodsNm.DbCondition = "", "", " AND ") & " PLINK=1"
                End If
            End If
        End If
        Return True
    End Function
    Private Sub ChkShipAddr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkShipAddr.CheckedChanged
        ' The ship-details button shows only while the separate shipping address is unchecked.
        BtnShipDet.Visible = IIf(ChkShipAddr.Checked, False, True)
        ViewPartyDetail()
    End Sub
    ''' <summary>
    ''' Hides every TDS/TCS control first, then shows them again only when ChkVar allows and the
    ''' category index calls for them. Indexes 1–4 show the TDS block, 3 and 4 add the section list,
    ''' and 4 also shows the TCS block. Index 2 relabels the TDS block as TCS.
    ''' </summary>
    Private Sub CboCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboCategory.SelectedIndexChanged
        LbleOpName.Visible = IIf(CboCategory.SelectedIndex = 2, True, False)

        TxteOpName.Visible = IIf(CboCategory.SelectedIndex = 2, True, False)
        LblTDS.Text = IIf(CboCategory.SelectedIndex = 2, "TCS", "TDS")
        LblTDS.Visible = False
        LblTDSAmt.Visible = False
        TxtTDSRt.Visible = False
        TxtTDS.Visible = False
        lblTDSAc.Visible = False
        TxtTDSAc.Visible = False
        CboTDSSect.Visible = False
        lblTDSRound.Visible = False
        cboRoundTDS.Visible = False
        lblTCS.Visible = False
        lblTCSAmt.Visible = False
        txtTCSRt.Visible = False
        txtTCS.Visible = False
        lblTCSAc.Visible = False
        TxtTCSAc.Visible = False
        CboTCSSect.Visible = False
        Dim ChkVar As Boolean = False

        Try
            ' And binds tighter than Or, so this reads as (EntType 1 and purchase option) or
            ' (EntType 2 and purchase invoice checked). Any other entry depends on the company TAN
            ' being non-blank. If anything throws, the empty Catch leaves ChkVar False and
            ' everything stays hidden.
            If EntType = 1 And OptionFlag = OPTPURCHASE Or EntType = 2 And RdPurcInv.Checked = True Then
                ChkVar = True
            Else
                ChkVar = IIf(CompArr(CTAN) <> "", True, False)
            End If
        Catch
        End Try
        If ChkVar = True Then
            LblTDS.Text = IIf(CboCategory.SelectedIndex = 2, "TCS", "TDS")
            LblTDS.Visible = IIf(CboCategory.SelectedIndex = 1 Or CboCategory.SelectedIndex = 2 Or CboCategory.SelectedIndex = 3 Or CboCategory.SelectedIndex = 4, True, False)
            LblTDSAmt.Visible = IIf(CboCategory.SelectedIndex = 1 Or CboCategory.SelectedIndex = 2 Or CboCategory.SelectedIndex = 3 Or CboCategory.SelectedIndex = 4, True, False)
            TxtTDSRt.Visible = IIf(CboCategory.SelectedIndex = 1 Or CboCategory.SelectedIndex = 2 Or CboCategory.SelectedIndex = 3 Or CboCategory.SelectedIndex = 4, True, False)
            TxtTDS.Visible = IIf(CboCategory.SelectedIndex = 1 Or CboCategory.SelectedIndex = 2 Or CboCategory.SelectedIndex = 3 Or CboCategory.SelectedIndex = 4, True, False)
            lblTDSAc.Visible = IIf(CboCategory.SelectedIndex = 1 Or CboCategory.SelectedIndex = 2 Or CboCategory.SelectedIndex = 3 Or CboCategory.SelectedIndex = 4, True, False)
            TxtTDSAc.Visible = IIf(CboCategory.SelectedIndex = 1 Or CboCategory.SelectedIndex = 2 Or CboCategory.SelectedIndex = 3 Or CboCategory.SelectedIndex = 4, True, False)
            CboTDSSect.Visible = IIf(CboCategory.SelectedIndex = 3 Or CboCategory.SelectedIndex = 4, True, False)
            If CboCategory.SelectedIndex = 4 Then
                lblTCS.Visible = True
                lblTCSAmt.Visible = True
                txtTCSRt.Visible = True
                txtTCS.Visible = True
                lblTCSAc.Visible = True
                TxtTCSAc.Visible = True
                CboTCSSect.Visible = True
            End If
            ' The rounding choice appears whenever either the TDS or the TCS amount box is
            ' visible.
            lblTDSRound.Visible = TxtTDS.Visible Or txtTCS.Visible
            cboRoundTDS.Visible = TxtTDS.Visible Or txtTCS.Visible
            Try
                ' From year 2020, new entries get default accounts. Category 2 puts the TCS
                ' default into the TDS account box, and category 4 fills both boxes. Entries being
                ' modified keep the accounts they already have.
                If CurrYear >= 2020 Then
                    CboTCSSect.Visible = IIf(CboCategory.SelectedIndex = 4, True, False)
                    If ModifyFlag = False Then
                        TxtTDSAc.SetHelpValue(SetupArr(IIf(CboCategory.SelectedIndex = 2, SDEFTCSAC, SDEFTDSAC)))
                        If CboCategory.SelectedIndex = 4 Then
                            TxtTDSAc.SetHelpValue(SetupArr(SDEFTDSAC))
                            TxtTCSAc.SetHelpValue(SetupArr(SDEFTCSAC))
                        End If
                    End If
                End If
            Catch
            End Try
        End If
    End Sub

    Private Sub TxtPartyNm_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPartyNm.Leave
        ' Clears the help prompt when focus leaves the party name.
        lblHelpPrompt.Text = ".."
        lblHelpPrompt.Visible = False
    End Sub

    Private Sub TxtSPartyNm_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSPartyNm.Leave
        Try
            If TxtSPartyNm.Text.Trim = "" Then Exit Sub
            ' The last element of HelpValues is taken as the party SRNO.
            Dim GCode As Integer = TxtSPartyNm.HelpValues(TxtSPartyNm.HelpValues.Length - 1)

            Dim Cmd As New OleDbCommand("SELECT * FROM PARTY WHERE SRNO = " & GCode, structC.Con)
            Dim Dr As OleDbDataReader = Cmd.ExecuteReader
            ' Only the first row returned is read.
            Dr.Read()

            If Dr.HasRows Then
                Try
                    ' The shipping columns win when either the building number or the state is
                    ' filled. If reading them throws, the empty Catch falls through to the billing
                    ' address below.
                    If Dr("SBUILDNO").ToString.Trim <> "" Or Dr("SSTATE").ToString.Trim <> "" Then
                        txtSbuildno.Text = Dr("SBUILDNO").ToString.Trim
                        TxtSADD1.Text = Dr("SBUILDNM").ToString.Trim
                        TxtSADD2.Text = Dr("SROAD").ToString.Trim
                        TxtSAREA.Text = Dr("SAREA").ToString.Trim
                        cboScity.Text = Dr("SCITY").ToString.Trim
                        TxtSPIN.Text = Dr("SPIN").ToString.Trim
                        CboSState.Text = Dr("SSTATE").ToString.Trim
                        TxtSGSTIN.Text = Dr("SGSTNO").ToString.Trim
                        ' Disposal must happen here because Exit Sub skips the DisposeCmd call
                        ' further down.
                        DisposeCmd(Cmd, Dr, Nothing)
                        Exit Sub
                    End If
                Catch
                End Try
                txtSbuildno.Text = Dr("BUILDNO").ToString
                TxtSADD1.Text = Dr("ADD1").ToString.Trim
                TxtSADD2.Text = Dr("ADD2").ToString.Trim
                TxtSAREA.Text = Dr("AREA").ToString.Trim
                cboScity.Text = Dr("CITY").ToString.Trim
                TxtSPIN.Text = Dr("PIN").ToString.Trim
                CboSState.Text = Dr("STATE").ToString.Trim
                ' Place of supply is overwritten only when it is blank or the year is before 2021.
                If cboPplace.Text.Trim = "" Or CurrYear < 2021 Then cboPplace.Text = Dr("STATE").ToString.Trim
                TxtSGSTIN.Text = Dr("GSTNO").ToString.Trim
            End If

            DisposeCmd(Cmd, Dr, Nothing)
        Catch
            ' Any failure, including an empty HelpValues array, is reported in a message box
            ' instead of being raised.
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Index 0 sets FlgSrv False. When GdNameFlag is False, index 0 shows the goods name and stock
    ''' controls and places the rate box to their right. Other indexes show the GST rate inputs and
    ''' move the rate box to the goods name's position. When GdNameFlag is True, the choice instead
    ''' enables or disables the goods grid, discount and tax inputs.
    ''' </summary>
    Private Sub CboGoodsYN_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboGoodsYN.SelectedIndexChanged
        If GdNameFlag = False Then
            Dim FlgSrv As Boolean = True
            If CboGoodsYN.SelectedIndex = 0 Then FlgSrv = False

            LblGSTRate1.Visible = FlgSrv
            TxtGSTRate1.Visible = FlgSrv
            LblGstPrc1.Visible = FlgSrv
            TxtGSTRt.Enabled = FlgSrv

            LblClStock.Visible = Not FlgSrv
            Label19.Visible = Not FlgSrv
            TxtGoodsNm.Visible = Not FlgSrv


            If CboGoodsYN.SelectedIndex = 0 Then
                Label7.Left = TxtGoodsNm.Right
                Label7.Top = TxtGoodsNm.Top - Label7.Height
                TxtGSTRt.Left = TxtGoodsNm.Right
                Label12.Left = TxtGSTRt.Right
            Else
                Label7.Location = Label19.Location
                TxtGSTRt.Location = TxtGoodsNm.Location
                Label12.Left = TxtGSTRt.Right
            End If
        Else
            PnlGoodGrid.Enabled = IIf(CboGoodsYN.SelectedIndex = 1, False, True)
            If CboGoodsYN.SelectedIndex = 0 Then
                TxtDISCV.Enabled = False
                TxtDISCA.Enabled = False
                TxtIGST.Enabled = False
                TxtSGST.Enabled = False
                TxtCGST.Enabled = False
                TxtRCESS.Enabled = False

                ' With index 0 the GST rate is forced to 0 unless CourierFlag is set. In that case
                ' it stays editable and new entries default it to 18.
                If CourierFlag = False Then
                    TxtGSTRate1.Enabled = False
                    TxtGSTRate1.Text = 0
                Else
                    TxtGSTRate1.Enabled = True
                    If ModifyFlag = False Then
                        TxtGSTRate1.Text = 18
                    End If
                End If
            Else
                TxtDISCV.Enabled = True
                TxtDISCA.Enabled = True
                ' BTYPE index 2 enables IGST alone, and any other index enables the SGST/CGST pair
                ' instead.
                If CboBTYPE.SelectedIndex = 2 Then
                    TxtIGST.Enabled = True
                    TxtSGST.Enabled = False
                    TxtCGST.Enabled = False
                Else
                    TxtIGST.Enabled = False
                    TxtSGST.Enabled = True
                    TxtCGST.Enabled = True
                End If
                TxtRCESS.Enabled = True
                TxtGSTRate1.Enabled = True
            End If
        End If
    End Sub

    Private Sub TxtGSTRt_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtGSTRt.Leave
        Try
            If GdNameFlag = False Then
                ' Finds the goods row named "GOODS @" followed by the rate and "%", so a rate of
                ' 18 looks for 'GOODS @18%'. Doubling any quote keeps the SQL literal intact.
                GoodsID = GetValue(structC.Con, "SELECT SRNO FROM GGOODS WHERE NAME='GOODS @" & Replace(CStr(TxtGSTRt.Value), "'", "''") & "%'", False)
                ViewGoodsDet()
            End If
        Catch
        End Try
        ' Totals are recalculated even when the lookup above fails, because its errors are
        ' swallowed.
        CalcTotGoodsAmt()
    End Sub
    Private Sub ChkEditTrdAgt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkEditTrdAgt.CheckedChanged
        TxtTradAcNm.Enabled = ChkEditTrdAgt.Checked
        TxtAgentNm.Enabled = ChkEditTrdAgt.Checked
        ' The commission fields follow the agent name box, so all five inputs are enabled or
        ' disabled together with the checkbox.
        TxtAComm.Enabled = TxtAgentNm.Enabled
        TxtACommRt.Enabled = TxtAgentNm.Enabled
        TxtAgCommAc.Enabled = TxtAgentNm.Enabled
    End Sub

End Class
End Namespace
