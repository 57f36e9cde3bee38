' Handles the lot-detail panel of the goods entry form, plus a few other panel buttons and GSTIN
' verification. Lot rows are edited in the DgLotDet grid and stored in GQTYDET. LotSaleFlag picks
' the mode: purchase lots have SGSRNO=0 and PLINK=0 and carry QVAL, cleared QCLR and balance QBAL;
' sale lots point to a purchase lot by PLINK and to the sale line by SGSRNO. FillLotDetail loads
' the grid, the lot buttons edit only the grid, LotReverse removes stored rows and SaveLotDetail
' writes the grid back. In sale mode UpdtPurchaseLotBalance keeps the purchase lot's cleared and
' balance figures in step, and DisableCtrlL runs after each grid change.
#Region "Imports NameSpace"
Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Imports myGTOOL.imsTools
#End Region

Namespace ValriLio
Partial Class GPurcSale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With GdMFactorFlag set the panel closes without checking the deduction. Otherwise a
    ''' deduction greater than the quantity keeps the panel open, while an equal one is accepted.
    ''' </summary>
    Private Sub BtnQDedBack_Click(sender As Object, e As EventArgs) Handles BtnQDedBack.Click
        If GdMFactorFlag Then
            PnlQtyDed.Visible = False
            TxtGDISC.Focus()
        Else
            If TxtQty1.Value < TxtDedVal1.Value Then
                MsgBox("Deduction must be less than quantity value !", MsgBoxStyle.Information)
                TxtQty1.Focus()
                Exit Sub
            End If
            PnlQtyDed.Visible = False
            ' Focus goes to the rate box only when it is both enabled and visible; otherwise it
            ' goes to the total.
            If TxtRATE.Enabled = True And TxtRATE.Visible = True Then
                TxtRATE.Focus()
            Else
                TxtGTOTAL.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Re-enables the entry panel and hides the export panel.
    ''' </summary>
    Private Sub BtnBackExp_Click(sender As Object, e As EventArgs) Handles BtnBackExp.Click
        PnlEntry.Enabled = True
        PnlExport.Visible = False
        BtnGNew.Focus()
    End Sub

    Private Sub btnVerifyGSTIN_Click(sender As Object, e As EventArgs) Handles btnVerifyGSTIN.Click
        ' Both GST login values from the company master must be non-blank before any online call
        ' is made.
        If GSTUserId.Trim = "" Then
            MsgBox("GSTIN Verification faild !" & vbCrLf & "GST Login user id is not entered in master ! Go to Company master and enter user id", MsgBoxStyle.Information)
            Exit Sub
        ElseIf GSTUserPass.Trim = "" Then
            MsgBox("GSTIN Verification faild !" & vbCrLf & "GST Login password is not entered in master ! Go to Company master and enter user password", MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim flLst

        ' The list string is cleared first so that only the rows picked below feed the list passed
        ' to GetGSTINDetailsGST.
        OnlineModule.GSTNListStr = ""

        lblGSTINVerify.Visible = True
        lblGSTINVerify.BringToFront()

        ' A row is sent only if it is visible and either rdAllV is checked or its DgMARK box is
        ' ticked. Its GSTIN goes in upper-cased and trimmed.
        For i As Integer = 0 To DGrdLst.RowCount - 1
            If (DGrdLst.Rows(i).Visible = True) And (rdAllV.Checked = True Or DGrdLst(DgMARK.Name, i).Value = True) Then
                OnlineModule.UpdtGSTINList(DGrdLst(DgPGSTNo.Index, i).Value.ToString.ToUpper.Trim)
            End If
        Next
        flLst = OnlineModule.GetGSTINDetailsGST(GSTUserId, GSTUserPass, OnlineModule.GSTNListStr, lblGSTINVerify, Nothing, 3, True, False, True)

        lblGSTINVerify.Visible = False

        ' The first item of the result is used as a success flag and the second as a file path.
        ' The result form opens only when the flag is true and the file exists.
        If flLst(0) Then

            If My.Computer.FileSystem.FileExists(flLst(1)) Then

                CommanForm.CallFrmFlag = 0
                CommanForm.VerifyGSTNFilePath = flLst(1)

                ' SrcReturnFlag tells CommanForm which voucher kind the list came from: 0 sales, 1
                ' purchase, 2 credit note, 3 debit note. Any other option leaves the earlier
                ' value.
                Select Case OptionFlag
                    Case OPTSALES
                        CommanForm.SrcReturnFlag = 0
                    Case OPTPURCHASE
                        CommanForm.SrcReturnFlag = 1
                    Case OPTCREDITNOTE
                        CommanForm.SrcReturnFlag = 2
                    Case OPTDEBITNOTE
                        CommanForm.SrcReturnFlag = 3
                End Select

                CommanForm.Show()
                CommanForm.WindowState = FormWindowState.Normal
                CommanForm.BringToFront()

            End If
        End If
    End Sub

    ''' <summary>
    ''' The lot quantity boxes take the main quantity's decimal places. Goods entry stays disabled
    ''' while the lot panel is open. For a new goods line the panel starts straight in a new lot
    ''' entry; otherwise it opens on the existing rows.
    ''' </summary>
    Private Sub BtnLotDet_Click(sender As Object, e As EventArgs) Handles BtnLotDet.Click
        TxtLQty.DecimalsPlaces = TxtQTY.DecimalsPlaces
        TxtTotLQty.DecimalsPlaces = TxtQTY.DecimalsPlaces
        PnlGoodEntry.Enabled = False
        PnlQDet.Visible = True
        PnlQDet.BringToFront()
        If GModifyFlag = False Then
            BtnLNew_Click(sender, e)
        Else
            DgLotDet.Focus()
        End If
    End Sub

    Private Sub BtnLNew_Click(sender As Object, e As EventArgs) Handles BtnLNew.Click

        ' A lot can be added only after a goods item is chosen, because the purchase lot lookup is
        ' filtered by that item.
        If GoodsID > 0 Then
            LModifyFlag = False
            TxtLDesc.Text = ""
            TxtLPurcDet.Text = ""
            TxtLQty.Text = ""
            TxtLText1.Text = ""
            TxtLText2.Text = ""
            TxtLText3.Text = ""
            TxtLNum1.Text = ""
            DtLDate.Text = ""
            LblLotRem.Text = ""
            ' The lookup lists only purchase lots of this item (SGSRNO=0, PLINK=0) that still have
            ' balance left.
            TxtLPurcDet.DbCondition = "GOODS=" & GoodsID & " AND SGSRNO=0 AND PLINK=0 AND QBAL>0"
            PnlLotGrid.Enabled = False
            PnlLEntry.Enabled = True
            ' Sale lots are picked from existing purchase lots, so focus goes to the lookup.
            ' Purchase lots start with a typed description.
            If LotSaleFlag = True Then
                TxtLPurcDet.Focus()
            Else
                TxtLDesc.Focus()
            End If
        Else
            MsgBox("Select Goods Name !", MsgBoxStyle.Information)
            TxtGoodsNm.Focus()
        End If

    End Sub

    Private Sub BtnLMod_Click(sender As Object, e As EventArgs) Handles BtnLMod.Click
        LModifyFlag = True
        PnlLotGrid.Enabled = False
        PnlLEntry.Enabled = True

        ' Uses the same filter as a new lot, but a lot whose SRNO equals the current grid row's
        ' number is also listed even when its balance is zero.
        TxtLPurcDet.DbCondition = "GOODS=" & GoodsID & " AND SGSRNO=0 AND PLINK=0 AND (QBAL>0 OR SRNO=" & DgLotDet.CurrentRow.Cells(DgLSrno.Name).Value & ")"

        If LotSaleFlag = True Then
            TxtLPurcDet.Focus()
        Else
            TxtLDesc.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Removal affects only the grid; the database changes only when the lots are saved. Any error
    ''' raised here is swallowed.
    ''' </summary>
    Private Sub BtnQRem_Click(sender As Object, e As EventArgs) Handles BtnQRem.Click
        Try
            If MsgBox("Do you wish to remove this entry ? ", MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Delete Confirmation") = MsgBoxResult.Yes Then
                Dim xOk As Boolean = True
                If LotSaleFlag = False Then
                    ' A stored purchase lot (SRNO > 0) cannot be removed once any GQTYDET row
                    ' links to it through PLINK.
                    If DgLotDet.CurrentRow.Cells(DgLSrno.Name).Value > 0 Then
                        If GetValue(structY.Con, "SELECT SRNO FROM GQTYDET WHERE PLINK = " & DgLotDet.CurrentRow.Cells(DgLSrno.Name).Value, False) > 0 Then
                            xOk = False
                            MsgBox("Purchase Lot detail already used in sales Lot detail !" & vbCrLf & vbCrLf & "You can not remove this purchase Lot detail !", MsgBoxStyle.Critical)
                        End If
                    End If
                End If
                If xOk Then
                    If MsgBox("Are you sure to remove this entry ? ", MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Delete Confirmation") = MsgBoxResult.Yes Then
                        DgLotDet.Rows.RemoveAt(DgLotDet.CurrentRow.Index)
                        Call DisableCtrlL()
                    End If
                End If

            End If
        Catch
        End Try
    End Sub

    Private Sub LotEntryBack()
        PnlLotGrid.Enabled = True
        PnlLEntry.Enabled = False
        DgLotDet.Focus()
    End Sub

    Private Sub BtnGdExcel_Click(sender As Object, e As EventArgs) Handles BtnGdExcel.Click

        PrintColSet.EnblFrm = Me
        PrintColSet.DGrdCom = DgGoodsDet
        PrintColSet.Show()
    End Sub

    Private Sub BtnLSave_Click(sender As Object, e As EventArgs) Handles BtnLSave.Click
        ' Purchase lots need a description and sale lots need a chosen purchase lot. Every lot
        ' needs a non-zero quantity.
        If TxtLDesc.Text.Trim = "" And LotSaleFlag = False Then
            MsgBox("Please enter Lot description !", MsgBoxStyle.Information)
            TxtLDesc.Focus()
            Exit Sub
        End If

        If TxtLPurcDet.Text.Trim = "" And LotSaleFlag = True Then
            MsgBox("Please select Purchase Lot !", MsgBoxStyle.Information)
            TxtLPurcDet.Focus()
            Exit Sub
        End If
        If TxtLQty.Value = 0 Then
            MsgBox("Please enter Lot Quantity !", MsgBoxStyle.Information)
            TxtLQty.Focus()
            Exit Sub
        End If

        Dim xRow As Integer = 0
        ' This defaults to the current goods line. In sale mode it is replaced with the purchase
        ' lot's own goods-detail id, so the saved row's GSRNO points at the purchase line.
        Dim xGDetTabid As Integer = GDetTabID
        Dim xQDesc As String, xQty, xQNum1 As Double, xT1 As String, xT2 As String, xT3 As String, xDT As String, xQPlink As Integer
        xQDesc = TxtLDesc.Text.Trim
        xQty = TxtLQty.Value
        xQNum1 = TxtLNum1.Value
        xT1 = TxtLText1.Text.Trim
        xT2 = TxtLText2.Text.Trim
        xT3 = TxtLText3.Text.Trim
        xDT = ""
        ' A blank date is kept as an empty string.
        If DtLDate.IsBlankDate("", False) = False Then xDT = DtLDate.Text
        xQPlink = 0

        If LotSaleFlag = True Then
            xQDesc = TxtLPurcDet.Text.Trim
            ' The lookup's last two help values are read as the purchase lot's SRNO, stored as
            ' PLINK, and its goods-detail id.
            xQPlink = TxtLPurcDet.HelpValues(TxtLPurcDet.HelpValues.Length - 1)
            xGDetTabid = TxtLPurcDet.HelpValues(TxtLPurcDet.HelpValues.Length - 2)
            Dim xBalQty As Double = GetLotBalance(xQPlink)
            ' The row's current quantity is added back, when the row keeps this lot, before the new
            ' one is taken off. With a balance of 10, a row holding 4 and a new entry of 6, the
            ' result is 10 + 4 - 6 = 8, which is allowed.
            If LModifyFlag = True AndAlso DgLotDet.CurrentRow.Cells(DgLPLINK.Name).Value = xQPlink Then xBalQty += Val(DgLotDet.CurrentRow.Cells(DgLQty.Name).Value.ToString)
            xBalQty -= TxtLQty.Value
            If xBalQty < 0 Then
                MsgBox("'" & TxtLPurcDet.Text & "'" & " stock not available !", MsgBoxStyle.Information)
                TxtLQty.Focus()
                Exit Sub
            End If
        Else
            If LModifyFlag = True Then
                ' A modified purchase lot may not drop below the summed QVAL of the sale lots
                ' linked to it. With 7 already sold, 5 is refused and 7 or more is accepted.
                Dim xPSoldQty As Double = Val(GetValue(structY.Con, "SELECT SUM(QVAL) FROM GQTYDET WHERE PLINK=" & DgLotDet.CurrentRow.Cells(DgLSrno.Name).Value, False))
                If (TxtLQty.Value < xPSoldQty) Then
                    MsgBox("Purchase Lot detail already used in sales Lot detail !" & vbCrLf & vbCrLf & "You can not decrease this purchase Lot Quantity !", MsgBoxStyle.Critical)
                    TxtLQty.Focus()
                    Exit Sub
                End If
            End If
        End If

        ' A new row gets SRNO 0 so that SaveLotDetail fetches a fresh id for it. A sale lot is
        ' fully cleared at once (QCLR = qty, QBAL = 0), while a new purchase lot starts with
        ' everything in balance.
        If LModifyFlag = False Then
            DgLotDet.Rows.Add(1)
            xRow = DgLotDet.Rows.Count - 1
            DgLotDet(DgLSrno.Name, xRow).Value = 0
            If LotSaleFlag = True Then
                DgLotDet(DgLQClr.Name, xRow).Value = xQty
                DgLotDet(DgLQBal.Name, xRow).Value = 0
            Else
                DgLotDet(DgLQClr.Name, xRow).Value = 0
                DgLotDet(DgLQBal.Name, xRow).Value = xQty
            End If
        Else
            xRow = DgLotDet.CurrentRow.Index
            If LotSaleFlag = True Then
                DgLotDet(DgLQClr.Name, xRow).Value = xQty
                DgLotDet(DgLQBal.Name, xRow).Value = 0
            Else
                ' For a modified purchase lot the balance is the new quantity less what is already
                ' cleared. A quantity of 10 with 4 cleared gives a balance of 6.
                DgLotDet(DgLQBal.Name, xRow).Value = xQty - Val(DgLotDet(DgLQClr.Name, xRow).Value.ToString)
            End If
        End If
        DgLotDet(DgLPLINK.Name, xRow).Value = xQPlink
        DgLotDet(DgLGSrno.Name, xRow).Value = xGDetTabid
        DgLotDet(DgLDesc.Name, xRow).Value = xQDesc
        DgLotDet(DgLQty.Name, xRow).Value = xQty
        DgLotDet(DgLNum1.Name, xRow).Value = xQNum1
        DgLotDet(dgLText1.Name, xRow).Value = xT1
        DgLotDet(DgLText2.Name, xRow).Value = xT2
        DgLotDet(DgLText3.Name, xRow).Value = xT3
        DgLotDet(DgLDate.Name, xRow).Value = xDT
        Call DisableCtrlL()
        ' After a modify the panel goes back to the grid. After an add it opens another blank
        ' entry, so several lots can be typed one after another.
        If LModifyFlag = True Then
            Call LotEntryBack()
        Else
            BtnLNew_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Sale lots are loaded by SGSRNO and purchase lots by GSRNO with SGSRNO=0, both ordered by
    ''' description. Read errors are swallowed, and DisableCtrlL runs afterwards either way.
    ''' </summary>
    Private Sub FillLotDetail()
        Try
            DgLotDet.Rows.Clear()
            If GDetTabID > 0 Then
                Dim xCmd As OleDbCommand
                If LotSaleFlag = True Then
                    xCmd = New OleDbCommand("SELECT * FROM GQTYDET WHERE SGSRNO=" & GDetTabID & " ORDER BY QDESC", structY.Con)
                Else
                    xCmd = New OleDbCommand("SELECT * FROM GQTYDET WHERE  GSRNO=" & GDetTabID & " AND SGSRNO=0 ORDER BY QDESC", structY.Con)
                End If
                Dim xRd As OleDbDataReader = xCmd.ExecuteReader
                Do While xRd.Read
                    DgLotDet.Rows.Add(1)
                    DgLotDet(DgLGSrno.Name, DgLotDet.RowCount - 1).Value = xRd("GSRNO")
                    DgLotDet(DgLPLINK.Name, DgLotDet.RowCount - 1).Value = xRd("PLINK")
                    DgLotDet(DgLSrno.Name, DgLotDet.RowCount - 1).Value = xRd("SRNO")
                    DgLotDet(DgLDesc.Name, DgLotDet.RowCount - 1).Value = xRd("QDESC").ToString.Trim
                    DgLotDet(DgLQty.Name, DgLotDet.RowCount - 1).Value = xRd("QVAL")
                    DgLotDet(DgLQClr.Name, DgLotDet.RowCount - 1).Value = xRd("QCLR")
                    DgLotDet(DgLQBal.Name, DgLotDet.RowCount - 1).Value = xRd("QBAL")
                    DgLotDet(DgLNum1.Name, DgLotDet.RowCount - 1).Value = xRd("N1")
                    DgLotDet(dgLText1.Name, DgLotDet.RowCount - 1).Value = xRd("T1").ToString.Trim
                    DgLotDet(DgLText2.Name, DgLotDet.RowCount - 1).Value = xRd("T2").ToString.Trim
                    DgLotDet(DgLText3.Name, DgLotDet.RowCount - 1).Value = xRd("T3").ToString.Trim
                    ' Stored dates are turned into the display form here; SaveLotDetail converts
                    ' them back with SetDateInSaveFormat.
                    DgLotDet(DgLDate.Name, DgLotDet.RowCount - 1).Value = SetDateInShowFormat(xRd("LDATE").ToString)
                Loop
                Call DisposeCmd(xCmd, xRd, Nothing)
            End If
        Catch
        End Try
        Call DisableCtrlL()
    End Sub

    ''' <summary>
    ''' Recomputes the lot total and sets the buttons for an empty or a filled grid. While any lot
    ''' row exists, the main quantity box is locked.
    ''' </summary>
    Private Sub DisableCtrlL()
        Call CalTotalLotQty()
        If DgLotDet.RowCount = 0 Then
            BtnLMod.Enabled = False
            BtnQRem.Enabled = False
            TxtQTY.Enabled = True
            BtnLNew.Focus()
        Else
            BtnLMod.Enabled = True
            BtnQRem.Enabled = True
            TxtQTY.Enabled = False
            DgLotDet.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Removes the stored lot rows of one goods-detail line. In sale mode each sale lot first gives
    ''' its quantity back to the purchase lot named by its PLINK, then is deleted. Purchase lots are
    ''' deleted outright, and errors in either branch are swallowed.
    ''' </summary>
    Private Function LotReverse(ByVal xGDetTabid As Integer) As Boolean
        LotReverse = False
        Try
            If LotSaleFlag = True Then
                'For Sale Lot
                Try
                    Dim xCmd As New OleDbCommand("SELECT * FROM GQTYDET WHERE SGSRNO = " & xGDetTabid, structY.Con)
                    Dim xRd As OleDbDataReader = xCmd.ExecuteReader
                    Do While xRd.Read
                        UpdtPurchaseLotBalance(SUBTRACT, xRd("QVAL"), xRd("PLINK"))
                        DBQuery(structY.Con, "DELETE FROM GQTYDET WHERE SRNO=" & xRd("SRNO"), True, True, "")
                    Loop
                    Call DisposeCmd(xCmd, xRd, Nothing)
                Catch
                End Try
            Else
                'Not for sale Lot
                Try
                    Dim xCmd As New OleDbCommand("SELECT * FROM GQTYDET WHERE GSRNO = " & xGDetTabid & " AND SGSRNO=0", structY.Con)
                    Dim xRd As OleDbDataReader = xCmd.ExecuteReader
                    Do While xRd.Read
                        DBQuery(structY.Con, "DELETE FROM GQTYDET WHERE SRNO=" & xRd("SRNO"), True, True, "")
                    Loop
                    Call DisposeCmd(xCmd, xRd, Nothing)
                Catch
                End Try
            End If
        Catch
        End Try
        Return LotReverse
    End Function

    ''' <summary>
    ''' ADDITION moves xQty from a lot's balance to its cleared amount, and SUBTRACT negates xQty to
    ''' move it back. Taking 3 from a lot with QCLR 4 and QBAL 6 gives 7 and 3; giving it back
    ''' restores 4 and 6.
    ''' </summary>
    Private Sub UpdtPurchaseLotBalance(ByVal xFlag As Integer, ByVal xQty As Double, ByVal xSrno As Integer)
        If xFlag = SUBTRACT Then xQty = -xQty
        DBQuery(structY.Con, "UPDATE GQTYDET SET QCLR = QCLR + " & xQty & ",QBAL = QBAL - " & xQty & " WHERE SRNO=" & xSrno, True, True, "")
    End Sub

    ''' <summary>
    ''' Each grid row is inserted with its key columns and then updated with the rest. Rows loaded
    ''' from the database keep their SRNO, which sale lots refer to through PLINK, and new rows get
    ''' the next id. In sale mode each saved row also clears its quantity from its purchase lot.
    ''' </summary>
    Private Function SaveLotDetail() As Boolean
        SaveLotDetail = False
        Try
            Dim xRow As Integer = 0
            Dim Sno As Integer = 0
            For xRow = 0 To DgLotDet.RowCount - 1
                Try
                    Sno = DgLotDet(DgLSrno.Name, xRow).Value
                    If Sno = 0 Then
                        Sno = GetNextId(structY.Con, "GQTYDET", -1)
                    End If
                    If LotSaleFlag = True Then
                        DBQuery(structY.Con, "INSERT INTO GQTYDET (SRNO,GSRNO,SGSRNO,PLINK) VALUES (" & Sno & "," & DgLotDet(DgLGSrno.Name, xRow).Value & "," & GDetTabID & "," & DgLotDet(DgLPLINK.Name, xRow).Value & ")", False, True, " SRNO=" & Sno)
                        UpdtPurchaseLotBalance(ADDITION, DgLotDet(DgLQty.Name, xRow).Value, DgLotDet(DgLPLINK.Name, xRow).Value)
                    Else
                        DBQuery(structY.Con, "INSERT INTO GQTYDET (SRNO,GSRNO,SGSRNO,PLINK) VALUES (" & Sno & "," & GDetTabID & ",0,0)", False, True, " SRNO=" & Sno)
                    End If
                    ' Single quotes in text values are doubled before they go into the SQL. The
                    ' invoice, party and goods fields are copied onto every lot row.
                    DBQuery(structY.Con, "UPDATE GQTYDET SET INVNO='" & Replace(TxtBILL.Text.Trim, "'", "''") & "',INVDATE='" & DtDATE.SetDateInSaveFormat & "',PARTY=" & PartyID & ",PARTYNM='" & Replace(TxtPartyNm.Text.Trim, "'", "''") & "',GOODS=" & GoodsID & ",GOODSNM='" & Replace(TxtGoodsNm.Text.Trim, "'", "''") & "',QDESC = '" & Replace(CStr(DgLotDet(DgLDesc.Name, xRow).Value), "'", "''") & "',QVAL = " & DgLotDet(DgLQty.Name, xRow).Value & ",QCLR = " & DgLotDet(DgLQClr.Name, xRow).Value & ",QBAL=" & DgLotDet(DgLQBal.Name, xRow).Value & ",N1 = " & DgLotDet(DgLNum1.Name, xRow).Value & ",T1 = '" & Replace(CStr(DgLotDet(dgLText1.Name, xRow).Value), "'", "''") & "',T2 = '" & Replace(CStr(DgLotDet(DgLText2.Name, xRow).Value), "'", "''") & "',T3 = '" & Replace(CStr(DgLotDet(DgLText3.Name, xRow).Value), "'", "''") & "' WHERE SRNO = " & Sno, False, True, "")
                    DBQuery(structY.Con, "UPDATE GQTYDET SET LDATE = '" & SetDateInSaveFormat(DgLotDet(DgLDate.Name, xRow).Value) & "' WHERE SRNO = " & Sno, False, True, "")
                Catch
                    MsgBox(Err.Description)
                End Try
            Next

        Catch
            MsgBox(Err.Description)
        End Try
        Return SaveLotDetail
    End Function

End Class
End Namespace
