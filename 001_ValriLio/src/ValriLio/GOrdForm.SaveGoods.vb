' Moves goods lines for an order or quotation from the goods editor into the DgGoodsDet grid, and
' from there into the GOrdGoods and GORDQTYDET tables. BtnGSave_Click validates the editor, copies
' its values into a new or the current grid row, and packs the quantity-detail list into a
' "value^qty,value^qty" string in a hidden cell. SaveGoodsDetail later walks every grid row,
' inserts one GOrdGoods row per goods line linked by DTabid, and splits that string back into
' GORDQTYDET rows. Both methods read and overwrite the form-level GoodsID, and SaveGoodsDetail
' expects DTabid and PartyID to be set before it runs.
Imports System.Data.OleDb
Imports MessagingToolkit.QRCode.Codec
Imports mySWTOOL.melraRel
Imports System.Math

Namespace ValriLio
Partial Public Class GOrdForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns a cell or text value into text for a quoted SQL literal by doubling each single quote,
    ''' so O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SqlStr(ByVal value As Object) As String
        ' Nothing and DBNull both become an empty string, so blank grid cells save as '' instead
        ' of raising on CStr.
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Rebuilds all detail rows for the current order from the grid. The outer empty Catch stops
    ''' the loop silently at the first unhandled failure, so rows after it are not saved.
    ''' </summary>
    Private Sub SaveGoodsDetail()
        Try
            ' When editing, every detail row linked to DTabid is deleted first, and then the whole
            ' grid is inserted again, so removed grid lines leave no stale rows behind.
            If ModifyFlag = True Then
                DBQuery(structY.Con, "DELETE FROM GOrdGoods WHERE SLINK = " & DTabid, True, True, "")
                If BtnQtyDet.Visible = True Then
                    ' Quantity-detail rows are cleared only while BtnQtyDet is shown, which ties
                    ' this delete to the order types that use quantity details.
                    DBQuery(structY.Con, "DELETE FROM GOrdQTYDET WHERE SLINK = " & DTabid, False, True, "")
                End If
            End If
            ' The order date and number are the defaults. A quotation uses its own date and number
            ' instead, and these are stamped onto every detail row.
            Dim DbInvDate As String = DtORDDATE.SetDateInSaveFormat
            Dim InvNo = TxtOrdNo.Text
            If EntType = OPTQUOTATION Then
                DbInvDate = DtQDATE.SetDateInSaveFormat
                InvNo = TxtQno.Text
            End If
            Dim Gstrate As Double
            ' GoodsID is the form-level field, so after this loop it holds the goods id of the
            ' last saved row.
            For I = 0 To DgGoodsDet.RowCount - 1
                GoodsID = Val(DgGoodsDet.Item(DgGGOODS.Name, I).Value)
                ' Rows whose goods cell is blank give Val = 0 and are skipped, such as the grid's
                ' empty trailing row.
                If GoodsID > 0 Then

                    ' The GST rate is looked up by goods and document date rather than taken from
                    ' the grid's DgGSTRT cell.
                    Gstrate = GetGSTRate(GoodsID, DbInvDate)
                    ' The row is first inserted with only its key and link, then filled in by the
                    ' UPDATE statements below. The key is also stored in GORDQTYDET as GSRNO.
                    GDetTabID = GetNextId(structY.Con, "GOrdGoods", -1)
                    'Save To Goods Detail
                    DBQuery(structY.Con, "INSERT INTO GOrdGoods (SRNO,SLINK) VALUES (" & GDetTabID & "," & DTabid & ")", True, True, " SRNO=" & GDetTabID)
                    ' GCODE and UNITSTR are read from GGOODS through structC.Con, a different
                    ' connection from the one that saves. IGST and CESS pass through Val, so blank
                    ' cells save as 0. QTY, RATE, GTOT1, CGST, SGST and TOTAL are written exactly
                    ' as the cell values are formatted.
                    DBQuery(structY.Con, "UPDATE GOrdGoods SET [ORDDATE] = '" & DbInvDate & "',[ORDNO] = '" & SqlStr(InvNo) & "',[PARTY] = " & PartyID & _
                            ",[GOODS] = " & GoodsID & ",[GNAME] = '" & SqlStr(DgGoodsDet.Item(DgGNAME.Name, I).Value) & "'," &
                            "[GCODE] = '" & SqlStr(GetValue(structC.Con, "SELECT [GCODE] FROM GGOODS WHERE SRNO = " & GoodsID, True)) & "'," & _
                           "[UNITSTR] = '" & SqlStr(GetValue(structC.Con, "SELECT [UTYPESTR] FROM GGOODS WHERE SRNO = " & GoodsID, True)) & "',[GSTRATE] = " & Gstrate & "," &
                           "[PARTYNM] = '" & SqlStr(TxtPartyNm.Text) & "',[QTY] = " & DgGoodsDet.Item(DgQTY.Name, I).Value & _
                           ",[RATE] = " & DgGoodsDet.Item(DgRATE.Name, I).Value & ",GTOT1 = " & DgGoodsDet.Item(DgTOTAMT.Name, I).Value & "," & _
                           "[IGST] = " & Val(DgGoodsDet.Item(DgIGST.Name, I).Value) & ",[CGST] = " & DgGoodsDet.Item(DgCGST.Name, I).Value & _
                           ",[SGST] = " & DgGoodsDet.Item(DgSGST.Name, I).Value & ",CESS = " & Val(DgGoodsDet.Item(DgCess.Name, I).Value) & "," & _
                           "[TOTAL] = " & DgGoodsDet.Item(DgTOTAL.Name, I).Value & " WHERE [SRNO] = " & GDetTabID, True, True, "")

                    ' The delivery date cell holds "" when no date was picked in the editor, and
                    ' SetDateInSaveFormat receives that value as it is.
                    DBQuery(structY.Con, "UPDATE GOrdGoods SET DELDATE = '" & _
                            SetDateInSaveFormat(DgGoodsDet.Item(DgGDelDate.Name, I).Value) & "', REMARK = '" & SqlStr(DgGoodsDet.Item(DgGRem.Name, I).Value) & "' WHERE [SRNO] = " & GDetTabID, False, True, "")

                    ' The custom text, number and date columns are written in their own Try with
                    ' an empty Catch. If this update fails, the row stays saved without these
                    ' fields and the loop goes on.
                    Try
                        DBQuery(structY.Con, "UPDATE GOrdGoods SET GTEXT1 = '" & SqlStr(DgGoodsDet.Item(DgGTEXT1.Name, I).Value) & _
                                "',GTEXT2 = '" & SqlStr(DgGoodsDet.Item(DgGTEXT2.Name, I).Value) & _
                                "',GTEXT3 = '" & SqlStr(DgGoodsDet.Item(DgGTEXT3.Name, I).Value) & _
                                "',GTEXT4 = '" & SqlStr(DgGoodsDet.Item(DgGTEXT4.Name, I).Value) & _
                                "',GTEXT5 = '" & SqlStr(DgGoodsDet.Item(DgGTEXT5.Name, I).Value) & _
                                "',GTEXT6 = '" & SqlStr(DgGoodsDet.Item(DgGTEXT6.Name, I).Value) & _
                                "',GTEXT7 = '" & SqlStr(DgGoodsDet.Item(DgGTEXT7.Name, I).Value) & _
                                "',GTEXT8 = '" & SqlStr(DgGoodsDet.Item(DgGTEXT8.Name, I).Value) & _
                                "',GNUMBER1 = " & Val(DgGoodsDet.Item(DgGNUMBER1.Name, I).Value) & _
                                ",GNUMBER2 = " & Val(DgGoodsDet.Item(DgGNUMBER2.Name, I).Value) & _
                                ",GNUMBER3 = " & Val(DgGoodsDet.Item(DgGNUMBER3.Name, I).Value) & _
                                ",GNUMBER4 = " & Val(DgGoodsDet.Item(DgGNUMBER4.Name, I).Value) & _
                                ",GDATE1 = '" & SetDateInSaveFormat(DgGoodsDet.Item(DgGDATE1.Name, I).Value) & _
                                "',GDATE2= '" & SetDateInSaveFormat(DgGoodsDet.Item(DgGDATE2.Name, I).Value) & "' WHERE SRNO=" & GDetTabID, False, True, "")

                    Catch ex As Exception
                    End Try

                    ' Quantity details apply only to purchase and sale orders. A failure here
                    ' shows its message and moves on to the next grid row.
                    Try
                        If EntType = OPTPURCHASEORDER OrElse EntType = OPTSALEORDER Then
                            If Len(DgGoodsDet.Item(DgGQTYDET.Name, I).Value) > 0 Then
                                Dim DtlTabID As Integer = 0
                                Dim QDet() As String
                                ' The cell holds entries joined by commas, each shaped value^qty,
                                ' as built in BtnGSave_Click.
                                Dim QDetVals() As String = Split(DgGoodsDet.Item(DgGQTYDET.Name, I).Value, ",")
                                For j = 0 To QDetVals.Length - 1
                                    QDet = Split(QDetVals(j), "^")
                                    ' An entry like X^5 is saved, but X^0 or an entry with an
                                    ' empty first part is skipped. An entry without "^" makes
                                    ' QDet(1) out of range, and the Catch below reports it and
                                    ' drops the rest of that row's entries.
                                    If Len(QDet(0)) > 0 And Val(QDet(1)) <> 0 Then
                                        ' Each kept entry gets its own key and is linked to the
                                        ' order (DTabid), the goods row (GDetTabID), the party and
                                        ' the goods.
                                        DtlTabID = GetNextId(structY.Con, "GORDQTYDET", -1)
                                        DBQuery(structY.Con, "INSERT INTO GORDQTYDET (SRNO,SLINK,GSRNO,PARTY,GOODS) VALUES (" & DtlTabID & "," & DTabid & "," & GDetTabID & "," & PartyID & "," & GoodsID & ")", False, True, "")
                                        ' The first part is saved twice: once converted as QDATE
                                        ' and once as the raw text QDATESTR.
                                        DBQuery(structY.Con, "UPDATE GORDQTYDET SET QDATE='" & SetDateInSaveFormat(QDet(0)) & _
                                                "',QDATESTR='" & SqlStr(QDet(0)) & _
                                                "',QTY=" & QDet(1) & ",ORDDATE='" & DbInvDate & _
                                                "',ORDNO='" & SqlStr(InvNo) & _
                                                "',GNAME='" & SqlStr(DgGoodsDet.Item(DgGNAME.Name, I).Value) & _
                                                "',PARTYNM='" & SqlStr(TxtPartyNm.Text.Trim) & "' WHERE SRNO = " & DtlTabID, False, True, "")
                                    End If
                                Next
                            End If
                        End If
                    Catch ex As Exception
                        MsgBox(Err.Description)
                    End Try
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Copies the goods editor into the grid. It appends a row when GModifyFlag is False and
    ''' overwrites the selected row otherwise. Nothing reaches the database until SaveGoodsDetail
    ''' runs.
    ''' </summary>
    Private Sub BtnGSave_Click(sender As Object, e As EventArgs) Handles BtnGSave.Click
        Try
            ' Save is refused without a goods name or with a zero quantity. Focus goes back to the
            ' field that needs input.
            If TxtGoodsNm.Text.Trim = "" Then
                MsgBox("PLEASE SELECT GOODS NAME FROM THE LIST !", MsgBoxStyle.Information)
                TxtGoodsNm.Focus()
                Exit Sub
            End If
            If TxtQTY.Value = 0 Then
                MsgBox("PLEASE ENTER QUANTITY OF GOODS !", MsgBoxStyle.Information, "ERROR")
                TxtQTY.Focus()
                Exit Sub
            End If
            Dim Index As Integer = 0
            ' The goods cell takes the form-level GoodsID as it stands at click time, and
            ' SaveGoodsDetail reads it back with Val.
            Dim InvTabId As Integer = GoodsID
            Dim Goods As String = TxtGoodsNm.Text
            Dim Qty As Double = TxtQTY.Value
            Dim Rate As Double = TxtRATE.Value
            Dim Total As Double = TxtGTOTAL.Value
            Dim IGST As Double = TxtIGST.Value
            Dim SGST As Double = TxtSGST.Value
            Dim CGST As Double = TxtCGST.Value
            Dim Cess As Double = TxtRCESS.Value
            Dim GTotal As Double = TxtAMOUNT.Value
            Dim [Rem] As String = txtGRemark.Text.Trim
            Dim GSTRT As Double = Val(LblGSTRate.Text)
            Dim DelDate As String = ""
            Dim Txt1 As String = TxtGText1.Text.Trim
            Dim Txt2 As String = TxtGText2.Text.Trim
            Dim Txt3 As String = TxtGText3.Text.Trim
            Dim Txt4 As String = TxtGText4.Text.Trim
            Dim Txt5 As String = TxtGText5.Text.Trim
            Dim Txt6 As String = TxtGText6.Text.Trim
            Dim Txt7 As String = TxtGText7.Text.Trim
            Dim Txt8 As String = TxtGText8.Text.Trim

            Dim Num1 As Double = TxtGNum1.Value
            Dim Num2 As Double = TxtGNum2.Value
            Dim Num3 As Double = TxtGNum3.Value
            Dim Num4 As Double = TxtGNum4.Value
            ' Blank date pickers are stored as "" rather than their display text, so the grid cell
            ' shows empty.
            Dim DT1 As String = IIf(DtGDate1.IsBlankDate("", False), "", DtGDate1.Text)
            Dim DT2 As String = IIf(DtGDate2.IsBlankDate("", False), "", DtGDate2.Text)
            Dim QDetStr As String = ""
            Try
                If EntType = OPTPURCHASEORDER OrElse EntType = OPTSALEORDER Then
                    For k = 0 To QDetArr.Count - 1
                        ' A comma is added only once QDetStr already holds text, so the items A^5
                        ' and B^2 join as A^5,B^2, matching the split in SaveGoodsDetail.
                        QDetStr += IIf(QDetStr.Trim <> "", ",", "") & QDetArr.Item(k)
                    Next
                End If
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try
            If Not DtGDeldate.IsBlankDate("", False) Then
                DelDate = DtGDeldate.Text
            End If
            'Add Grid Elements
            If GModifyFlag = False Then
                DgGoodsDet.Rows.Add(1)
                Index = DgGoodsDet.Rows.Count - 1
            Else
                ' In modify mode the target is the grid's current row, so that row must still be
                ' selected when Save is clicked.
                Index = DgGoodsDet.CurrentRow.Index
            End If
            DgGoodsDet.Item(DgGGOODS.Name, Index).Value = InvTabId
            DgGoodsDet.Item(DgGNAME.Name, Index).Value = Goods
            DgGoodsDet.Item(DgQTY.Name, Index).Value = Qty
            DgGoodsDet.Item(DgRATE.Name, Index).Value = Rate
            DgGoodsDet.Item(DgTOTAMT.Name, Index).Value = Total
            DgGoodsDet.Item(DgIGST.Name, Index).Value = IGST
            DgGoodsDet.Item(DgCGST.Name, Index).Value = CGST
            DgGoodsDet.Item(DgSGST.Name, Index).Value = SGST
            DgGoodsDet.Item(DgCess.Name, Index).Value = Cess
            DgGoodsDet.Item(DgTOTAL.Name, Index).Value = GTotal
            DgGoodsDet.Item(DgGDelDate.Name, Index).Value = DelDate
            DgGoodsDet.Item(DgGRem.Name, Index).Value = [Rem]
            DgGoodsDet.Item(DgGSTRT.Name, Index).Value = GSTRT
            ' The custom-field cells are filled inside their own Try with an empty Catch. A
            ' failure partway through leaves the later cells unset and does not stop the totals
            ' step.
            Try
                DgGoodsDet.Item(DgGTEXT1.Name, Index).Value = Txt1
                DgGoodsDet.Item(DgGTEXT2.Name, Index).Value = Txt2
                DgGoodsDet.Item(DgGTEXT3.Name, Index).Value = Txt3
                DgGoodsDet.Item(DgGTEXT4.Name, Index).Value = Txt4
                DgGoodsDet.Item(DgGTEXT5.Name, Index).Value = Txt5
                DgGoodsDet.Item(DgGTEXT6.Name, Index).Value = Txt6
                DgGoodsDet.Item(DgGTEXT7.Name, Index).Value = Txt7
                DgGoodsDet.Item(DgGTEXT8.Name, Index).Value = Txt8
                DgGoodsDet.Item(DgGNUMBER1.Name, Index).Value = Num1
                DgGoodsDet.Item(DgGNUMBER2.Name, Index).Value = Num2
                DgGoodsDet.Item(DgGNUMBER3.Name, Index).Value = Num3
                DgGoodsDet.Item(DgGNUMBER4.Name, Index).Value = Num4
                DgGoodsDet.Item(DgGDATE1.Name, Index).Value = DT1
                DgGoodsDet.Item(DgGDATE2.Name, Index).Value = DT2
                DgGoodsDet.Item(DgGQTYDET.Name, Index).Value = QDetStr
            Catch ex As Exception
            End Try

            ' Totals are recomputed after the row changes. Then edit mode hands off to
            ' btn_exit_Click, and new-entry mode hands off to BtnGNew_Click for the next line.
            CalcTotal()
            If GModifyFlag = True Then
                btn_exit_Click(sender, e)
            Else
                BtnGNew_Click(sender, e)
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
        End Try
    End Sub
End Class
End Namespace
