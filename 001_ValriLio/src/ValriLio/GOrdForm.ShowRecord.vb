' Loads one order record, chosen in the list grid, into the form's controls, and handles keys on
' that grid and two combo boxes. ShowRecord takes the SRNO from the current grid row and queries
' the GOrdForm table through the shared structY connection. It copies the header, tax totals,
' add/less lines, letter texts and consignee details into controls, then releases the command and
' reader before refreshing the goods grid and goods detail. The class-level DTabid, PartyID and
' PGSTNo are set here for the rest of the class to use.
Imports mySWTOOL.melraRel.ToolModule

Namespace ValriLio
Partial Public Class GOrdForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Compared with EntType to decide whether the record is shown in quotation mode.
    ''' </summary>
    Public ReadOnly OPTQUOTATION As Integer = 3
    Private Sub ShowRecord()
        Try
            ' If the grid has no current row this throws, and the outer Catch reports it in a
            ' message box.
            DTabid = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value

            ' The key is appended without quotes, so SRNO is compared as a number.
            structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM GOrdForm WHERE SRNO = " & DTabid, structY.Con)

            structY.DR = structY.Cmd.ExecuteReader

            ' Read is called before HasRows is checked. When no row matches, no control changes,
            ' but the goods grid is still refreshed after the Try.
            structY.DR.Read()
            If (structY.DR.HasRows) Then
                DTabid = structY.DR("SRNO")

                PartyID = structY.DR("PARTY")

                DtORDDATE.Text = SetDateInShowFormat(structY.DR("ORDDATE"))

                ' The stored BTYPE integer is used directly as the list position. A value outside
                ' the list throws and skips every later field through the outer Catch.
                CboBTYPE.SelectedIndex = structY.DR("BTYPE")

                TxtOrdNo.Text = structY.DR("ORDNO").ToString

                DtQDATE.Text = SetDateInShowFormat(structY.DR("QDATE"))

                TxtQno.Text = structY.DR("QNO").ToString

                DtDeldate.Text = SetDateInShowFormat(structY.DR("DELDATE"))

                DtValid.Text = SetDateInShowFormat(structY.DR("VALIDTO"))

                TxtPartyNm.Text = structY.DR("PARTYNM").ToString.Trim

                PGSTNo = structY.DR("PGSTNo").ToString.Trim

                LblPGstNo.Text = PGSTNo

                TxtREMARK1.Text = structY.DR("REMARK").ToString

                TxtTotQty.Text = structY.DR("TQTY")

                TxtTOTGVAL.Text = structY.DR("AMOUNT")

                TxtTC.Text = structY.DR("TCTEXT").ToString

                TxtTIGST.Text = structY.DR("IGST")

                TxtTSGST.Text = structY.DR("SGST")

                TxtTCGST.Text = structY.DR("CGST")

                TxtTCESS.Text = structY.DR("CESS")

                TxtTTotal.Text = structY.DR("TOTAL")

                ' An error here, such as a missing column or a DBNull cast, silently stops this
                ' block. Controls already filled keep their values and the rest of the record
                ' still loads.
                Try
                    TxtAL1.SetHelpValue(CType(structY.DR("AL1"), Integer))
                    TxtAL2.SetHelpValue(CType(structY.DR("AL2"), Integer))
                    TxtAL3.SetHelpValue(CType(structY.DR("AL3"), Integer))
                    TxtAL4.SetHelpValue(CType(structY.DR("AL4"), Integer))
                    TxtAL5.SetHelpValue(CType(structY.DR("AL5"), Integer))
                    TxtALGSTRt1.Text = CType(structY.DR("ALGRT1"), String)
                    TxtALGSTRt2.Text = CType(structY.DR("ALGRT2"), String)
                    TxtALGSTRt3.Text = CType(structY.DR("ALGRT3"), String)
                    TxtALGSTRt4.Text = CType(structY.DR("ALGRT4"), String)
                    TxtALGSTRt5.Text = CType(structY.DR("ALGRT5"), String)
                    TxtALAmt1.Text = CType(structY.DR("ALAMT1"), String)
                    TxtALAmt2.Text = CType(structY.DR("ALAMT2"), String)
                    TxtALAmt3.Text = CType(structY.DR("ALAMT3"), String)
                    TxtALAmt4.Text = CType(structY.DR("ALAMT4"), String)
                    TxtALAmt5.Text = CType(structY.DR("ALAMT5"), String)
                    ' The five raw column values are added directly. For numeric columns, 10, 5,
                    ' 0, 0 and 0 give 15.
                    txtAddLess.Text = structY.DR("ALAMT1") + structY.DR("ALAMT2") + structY.DR("ALAMT3") + structY.DR("ALAMT4") + structY.DR("ALAMT5")
                    TxtALigst1.Text = CType(structY.DR("ALIGST1"), String)
                    TxtALigst2.Text = CType(structY.DR("ALIGST2"), String)
                    TxtALigst3.Text = CType(structY.DR("ALIGST3"), String)
                    TxtALigst4.Text = CType(structY.DR("ALIGST4"), String)
                    TxtALigst5.Text = CType(structY.DR("ALIGST5"), String)
                    TxtALsgst1.Text = CType(structY.DR("ALSGST1"), String)
                    TxtALsgst2.Text = CType(structY.DR("ALSGST2"), String)
                    TxtALsgst3.Text = CType(structY.DR("ALSGST3"), String)
                    TxtALsgst4.Text = CType(structY.DR("ALSGST4"), String)
                    TxtALsgst5.Text = CType(structY.DR("ALSGST5"), String)
                    TxtALcgst1.Text = CType(structY.DR("ALCGST1"), String)
                    TxtALcgst2.Text = CType(structY.DR("ALCGST2"), String)
                    TxtALcgst3.Text = CType(structY.DR("ALCGST3"), String)
                    TxtALcgst4.Text = CType(structY.DR("ALCGST4"), String)
                    TxtALcgst5.Text = CType(structY.DR("ALCGST5"), String)
                    CboALTaxRndType1.SelectedIndex = structY.DR("ALRNDTYPE1")
                    CboALTaxRndType2.SelectedIndex = structY.DR("ALRNDTYPE2")
                    CboALTaxRndType3.SelectedIndex = structY.DR("ALRNDTYPE3")
                    CboALTaxRndType4.SelectedIndex = structY.DR("ALRNDTYPE4")
                    CboALTaxRndType5.SelectedIndex = structY.DR("ALRNDTYPE5")

                Catch

                End Try

                ' The letter title and subject texts load on their own, so a failure here leaves
                ' the consignee block unaffected.
                Try
                    TxtDearTxt.Text = structY.DR("TITLE1").ToString
                    TxtSubject.Text = structY.DR("SUBJECT").ToString
                    TxtTitle2.Text = structY.DR("TITLE2").ToString
                Catch
                End Try

                Try
                    TxtConNm.Text = structY.DR("CPARTYNM").ToString.Trim
                    TxtConGSTNO.Text = structY.DR("CGSTNO").ToString.Trim
                    txtCONbuildno.Text = structY.DR("CBUILDNO").ToString.Trim
                    TxtCONADD1.Text = structY.DR("CBUILDNM").ToString.Trim
                    TxtCONADD2.Text = structY.DR("CROAD").ToString.Trim
                    TxtCONAREA.Text = structY.DR("CAREA").ToString.Trim
                    cboCONcity.Text = structY.DR("CCITY").ToString.Trim
                    TxtCONPIN.Text = structY.DR("CPIN").ToString.Trim
                    CboCONState.Text = structY.DR("CSTATE").ToString.Trim
                    TxtConEMAIL.Text = structY.DR("CEMAIL").ToString.Trim
                    ' The box is checked only when the trimmed value is exactly "Y". An empty or
                    ' any other value unchecks it.
                    chkSameOfComp.Checked = IIf(structY.DR("CONSSAME").ToString.Trim = "Y", True, False)
                Catch
                End Try

                ' This line is outside the inner Try blocks. A missing F3TEXT column jumps to the
                ' outer Catch and skips the quotation-party fields.
                TxtForm3Text.Text = structY.DR("F3TEXT").ToString.Trim

                ' In quotation mode a stored party id of 0 marks a direct party. The party name
                ' and GST number are then shown in their own controls.
                If EntType = OPTQUOTATION Then
                    ChkDirectParty.Checked = IIf(structY.DR("PARTY") = 0, True, False)
                    TxtCParty.Text = structY.DR("PARTYNM").ToString.Trim
                    TxtCGSTNo.Text = structY.DR("PGSTNo").ToString.Trim
                Else
                    ChkDirectParty.Checked = False
                End If

            End If

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        Finally
            ' Runs in Finally, so the command and reader are released even when a read fails,
            ' before the goods grid is filled.
            DisposeCmd(structY.Cmd, structY.DR, Nothing)
        End Try

        ' Called after the Try whatever its outcome, so the goods lines load even when the header
        ' failed.
        FillGoodsGrid()

        ShowGoodsDetail()

    End Sub

    Private Sub DGrdLst_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DGrdLst.KeyDown
        ' Keys are ignored on an empty grid, where CurrentRow would be unusable.
        If DGrdLst.Rows.Count > 0 Then
            If e.KeyCode = Keys.Enter Then
                ' Enter opens the record for modification only when modifying is enabled. Setting
                ' Handled stops the grid from moving to the next row.
                If BtnMod.Enabled = True Then
                    e.Handled = True
                    Call Me.BtnMod_Click(sender, e)
                End If
            ElseIf e.KeyCode = Keys.Tab Then
                ' Tab flips the mark cell of the current row instead of moving focus. Setting
                ' Handled suppresses the grid's default Tab behaviour.
                DGrdLst.CurrentRow.Cells(DgMARK.Name).Value = Not DGrdLst.CurrentRow.Cells(DgMARK.Name).Value
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both combo boxes share this handler, which passes only the key code to ContKyDwn.
    ''' </summary>
    Private Sub CboMonth_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles CboMonth.KeyDown, CboBTYPE.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

End Class
End Namespace
