Imports System.Data.OleDb
Imports mySWTOOL.melraRel

Imports MessagingToolkit.Barcode
Imports MessagingToolkit.Pdf417.Encoder

Namespace ValriLio
Partial Public Class GCPDet
    Inherits System.Windows.Forms.Form

    Private Sub UpdtPurchaseLotBalance(ByVal xFlag As Integer, ByVal xQty As Double, ByVal xSrno As Integer)
        If xFlag = SUBTRACT Then xQty = -xQty

        DBQuery(structY.Con, "UPDATE GQTYDET SET QCLR = QCLR + " & xQty.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",QBAL = QBAL - " & xQty.ToString(System.Globalization.CultureInfo.InvariantCulture) & " WHERE SRNO=" & xSrno, False, True, "")
    End Sub
    Private Sub BtnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExcel.Click
        Dim myx As Microsoft.Office.Interop.Excel.Application = Nothing
        Dim myb As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Try
            myx = New Microsoft.Office.Interop.Excel.Application
            Dim mys As Microsoft.Office.Interop.Excel.Worksheet
            Dim I As Integer = 5, J As Integer = 0, mVATPER As Double = 0, mVATAMT As Double = 0, xItemNo As Integer = 1

            myx.Workbooks.Open(BLANKXLSPATH & "\PRODCONS.XLS")
            myb = myx.Workbooks.Item(1)
            mys = myb.Worksheets(1)

            mys.Cells(2, "C").VALUE = CompArr(CNAME)
            mys.Cells(3, "F").VALUE = CurrYear & "-" & Val(Mid(CurrYear, 3, 2) + 1)

            If GSetupArr(GTIQUANTITY) <> "" Then mys.Cells(4, "D").VALUE = GSetupArr(GTIQUANTITY)

            For J = 0 To DgNGrid.RowCount - 1
                Try
                    If DgNGrid("DgPC", J).Value = "P" Then
                        mys.Cells(3, "A").VALUE = DgNGrid("DgNGoods", J).Value
                        mys.Cells(3, "D").VALUE = DgNGrid("DgNQTY", J).Value


                        mVATPER += Val(DgNGrid("DgNMARGINRT", J).Value)
                        mVATAMT += Val(DgNGrid("DgNTOTVALM", J).Value)
                    Else
                        mys.Cells(I, "A").VALUE = xItemNo
                        mys.Cells(I, "B").VALUE = DgNGrid("DgNGoods", J).Value
                        mys.Cells(I, "C").VALUE = DgNGrid("DgNUnit", J).Value
                        mys.Cells(I, "D").VALUE = DgNGrid("DgNQTY", J).Value
                        mys.Cells(I, "E").VALUE = DgNGrid("DgNRate", J).Value
                        mys.Cells(I, "F").VALUE = DgNGrid("DgNAmt", J).Value

                        I += 1
                        xItemNo += 1
                    End If
                Catch
                End Try
            Next

            If xItemNo > 2 Then
                I += 1
                mys.Cells(I, "C").VALUE = "Total Value"
                mys.Cells(I, "D").VALUE = DGrdLst.CurrentRow.Cells("DgTCQty").Value
                mys.Cells(I, "F").VALUE = DGrdLst.CurrentRow.Cells("DgTCValue").Value
            End If

            If mVATPER > 0 Or mVATAMT > 0 Then
                I += 1
                mys.Cells(I, "C").VALUE = "Margin @" & mVATPER & "%"
                mys.Cells(I, "F").VALUE = mVATAMT - Val(DGrdLst.CurrentRow.Cells("DgTCValue").Value)

                I += 1
                mys.Cells(I, "C").VALUE = "Sales Value"
                mys.Cells(I, "F").VALUE = mVATAMT
            End If

            If My.Computer.FileSystem.FileExists(REPORTPATH & "\PRODCONS.XLS") Then My.Computer.FileSystem.DeleteFile(REPORTPATH & "\PRODCONS.XLS")
            mys.SaveAs(REPORTPATH & "\PRODCONS.XLS")
            myb.Close()
            myb = Nothing
            myx.Quit()
            myx = Nothing

            If ExcelPath.Trim = "" Then SetExcelPath()
            If ExcelPath.Trim <> "" Then Shell(ExcelPath & " """ & REPORTPATH & "\PRODCONS.XLS""", AppWinStyle.NormalFocus)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        Finally
            If myb IsNot Nothing Then myb.Close(False)
            If myx IsNot Nothing Then myx.Quit()
        End Try
    End Sub
    Private Function SaveLotDetail() As Boolean
        Dim xSaveFlag As Boolean = False

        Try
            Dim xSrno As Integer = 0

            For I As Integer = 0 To DgLotDet.RowCount - 1
                Try
                    xSrno = DgLotDet(DgLSrno.Name, I).Value
                    If xSrno = 0 Then xSrno = GetNextId(structY.Con, "GQTYDET", -1)

                    If LotSaleFlag = True Then
                        DBQuery(structY.Con, "INSERT INTO GQTYDET (SRNO,GSRNO,SGSRNO,PLINK) VALUES (" & xSrno & "," & DgLotDet(DgLGSrno.Name, I).Value & "," & GDetTabID & "," & DgLotDet(DgLPLINK.Name, I).Value & ")", False, True, "")
                        UpdtPurchaseLotBalance(ADDITION, DgLotDet(DgLQty.Name, I).Value, DgLotDet(DgLPLINK.Name, I).Value)
                    Else
                        DBQuery(structY.Con, "INSERT INTO GQTYDET (SRNO,GSRNO,SGSRNO,PLINK) VALUES (" & xSrno & "," & GDetTabID & ",0,0)", False, True, "")
                    End If
                    DBQuery(structY.Con, "UPDATE GQTYDET SET INVNO='" & SqlText(TxtNDocNo.Text.Trim) & "',INVDATE='" & DtNDoc.SetDateInSaveFormat & "',PARTY=0,PARTYNM=''," & _
                                         "GOODS=" & GoodsID & ",GOODSNM='" & SqlText(TxtNGoods.Text.Trim) & "',QDESC = '" & SqlText(DgLotDet(DgLDesc.Name, I).Value) & "',QVAL = " & DgLotDet(DgLQty.Name, I).Value & "," & _
                                         "QCLR = " & DgLotDet(DgLQClr.Name, I).Value & ",QBAL=" & DgLotDet(DgLQBal.Name, I).Value & ",N1 = " & DgLotDet(DgLNum1.Name, I).Value & ",T1 = '" & SqlText(DgLotDet(dgLText1.Name, I).Value) & "'," & _
                                         "T2 = '" & SqlText(DgLotDet(DgLText2.Name, I).Value) & "',T3 = '" & SqlText(DgLotDet(DgLText3.Name, I).Value) & "' WHERE SRNO = " & xSrno, False, True, "")
                    DBQuery(structY.Con, "UPDATE GQTYDET SET LDATE = '" & SetDateInSaveFormat(DgLotDet(DgLDate.Name, I).Value) & "' WHERE SRNO = " & xSrno, False, True, "")
                Catch
                    MsgBox(Err.Description, MsgBoxStyle.OkOnly)
                End Try
            Next
        Catch
            MsgBox(Err.Description, MsgBoxStyle.OkOnly)
        End Try

        Return xSaveFlag
    End Function
    Private Function SqlText(ByVal xValue As Object) As String
        Return Convert.ToString(xValue).Replace("'", "''")
    End Function
    Private Sub CalTotalLotQty()
        Try
            Dim J As Integer = 0, THours As Double = 0
            For J = 0 To DgLotDet.RowCount - 1
                THours += Val(DgLotDet(DgLQty.Name, J).Value)
            Next
            TxtTotLQty.Text = THours
        Catch

        End Try
    End Sub
    Private Sub DgLotDet_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgLotDet.CellEnter
        Try
            If IsNothing(DgLotDet.CurrentRow) = False Then
                TxtLDesc.Text = DgLotDet.CurrentRow.Cells(DgLDesc.Name).Value
                TxtLQty.Text = DgLotDet.CurrentRow.Cells(DgLQty.Name).Value
                TxtLText1.Text = DgLotDet.CurrentRow.Cells(dgLText1.Name).Value
                TxtLText2.Text = DgLotDet.CurrentRow.Cells(DgLText2.Name).Value
                TxtLText3.Text = DgLotDet.CurrentRow.Cells(DgLText3.Name).Value
                TxtLNum1.Text = DgLotDet.CurrentRow.Cells(DgLNum1.Name).Value
                DtLDate.Text = DgLotDet.CurrentRow.Cells(DgLDate.Name).Value
                If DgLotDet.CurrentRow.Cells(DgLPLINK.Name).Value > 0 Then
                    TxtLPurcDet.SetHelpValue(DgLotDet.CurrentRow.Cells(DgLPLINK.Name).Value)
                Else
                    TxtLPurcDet.Text = ""
                End If
            End If
        Catch

        End Try
    End Sub
    Private Function GetLotBalance(ByVal xPLink As Integer) As Double
        GetLotBalance = 0

        If TxtLPurcDet.Text.Trim <> "" Then
            Dim I As Integer = 0

            GetLotBalance = TxtLPurcDet.HelpValues(1)
            GetLotBalance -= Val(GetValue(structY.Con, "SELECT SUM(QCLR) FROM GQTYDET WHERE PLINK=" & xPLink & IIf(GDetTabID > 0, " AND SGSRNO <> " & GDetTabID, ""), True))

            For I = 0 To DgLotDet.RowCount - 1
                If DgLotDet(DgLPLINK.Name, I).Value = xPLink Then
                    GetLotBalance -= DgLotDet(DgLQty.Name, I).Value
                End If
            Next
        End If
    End Function
    Private Sub TxtLPurcDet_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtLPurcDet.Leave
        If TxtLPurcDet.Text.Trim <> "" Then
            Dim mBQty As Double = GetLotBalance(TxtLPurcDet.HelpValues(TxtLPurcDet.HelpValues.Length - 1))

            If LModifyFlag = False Then
                If TxtLQty.Value = 0 Then TxtLQty.Text = mBQty
                TxtLText1.Text = TxtLPurcDet.HelpValues(2)
                TxtLText2.Text = TxtLPurcDet.HelpValues(3)
                TxtLText3.Text = TxtLPurcDet.HelpValues(4)
                TxtLNum1.Text = TxtLPurcDet.HelpValues(5)
                DtLDate.Text = SetDateInShowFormat(TxtLPurcDet.HelpValues(6))
            End If
        End If
    End Sub
    Private Sub DgLotDet_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DgLotDet.KeyDown
        If e.KeyCode = Keys.F2 Then
            Call BtnLNew_Click(sender, e)
        ElseIf e.KeyCode = Keys.F3 Then
            Call BtnLMod_Click(sender, e)
        ElseIf e.KeyCode = Keys.F4 Then
            Call BtnQRem_Click(sender, e)
        End If
    End Sub
    Private Sub BtnQdetBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQdetBack.Click
        If PnlLEntry.Enabled = True Then
            Call LotEntryBack()
        Else
            If TxtNQty.Value > 0 And TxtTotLQty.Value = 0 Then
                If MsgBox("Do you wish to clear quantity ?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then TxtNQty.Text = TxtTotLQty.Value
            Else
                TxtNQty.Text = TxtTotLQty.Value
            End If

            PnlQDet.Visible = False : PnlNEntry.Enabled = True

            TxtNRate.Focus()
        End If
    End Sub
    Private Sub TxtLDesc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtLDesc.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub
    Public Sub CalcTotProdGoodsAmt()
        If ChkAutoP.Checked Then
            TxtPFMTot.Text = Math.Round(TxtPFMRate.Value * TxtPFMQty.Value, 2)
        Else
            TxtPTot.Text = Math.Round(TxtPRate.Value * TxtPQTY.Value, 2)
        End If
    End Sub
    Private Sub TxtPQTY_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPFMQty.Leave, TxtPFMRate.Leave, TxtPFMTot.Leave, TxtPRate.Leave, TxtPTot.Leave, TxtPQTY.Leave
        CalcTotProdGoodsAmt()
    End Sub
    Private Sub TxtMedBatch_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtMedBatch.Leave
        Try
            If TxtMedBatch.Text.Trim <> "" Then
                If GModifyFlag = False Then
                    TxtCh2.Text = TxtMedBatch.HelpValues(0)
                    If GSetupArr(GLBL2DATE) = "Y" Then
                        DtDateCol.Text = TxtMedBatch.HelpValues(2)
                    Else
                        TxtCh3.Text = TxtMedBatch.HelpValues(2)
                    End If
                End If
            End If
        Catch xErr As Exception
        End Try
    End Sub
    Private Sub TxtGroup_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtGroup.Leave
        If TxtGroup.Text.Trim = "" Then
            TxtNGoods.DbCondition = ""
        Else
            TxtNGoods.DbCondition = "GGROUP=" & TxtGroup.HelpValues(TxtGroup.HelpValues.Length - 1)
        End If
    End Sub
End Class
End Namespace
