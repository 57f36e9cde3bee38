' Reverses the stock effect of a saved purchase, sale or note entry by walking its GGOODDET detail
' rows and undoing each row's quantity on the goods master through UpDtGGOODMast or
' UpDtGGOODMastGarment. GoodsReverseEff drives the work. GetGoodsFldType supplies the field
' selector passed with every master update, and depends on EntType, OptionFlag and PSTabID already
' being set on the form. Lot details and medical batch balances are reversed in the same pass. The
' detail reader is held in the shared structY.Cmd and structY.Dr, which the Finally block
' disposes.
Imports System.Data.OleDb
Imports myGTOOL
Namespace ValriLio
Partial Public Class GPurcSale
    Inherits System.Windows.Forms.Form

#Disable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' When True, each row's stock is reversed per size through the ten GQ columns, and the
    ''' quantity-formula conversion and free-quantity handling are skipped.
    ''' </summary>
    Public GarmFlag As Boolean
#Enable Warning IDE1006 ' Naming Styles

#Disable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' SRNO of the current entry; it is matched against SLINK of its detail rows and used to read
    ''' the stored invoice type in GetGoodsFldType.
    ''' </summary>
    Public PSTabID As Integer



#Enable Warning IDE1006 ' Naming Styles

    ''' <summary>
    ''' Flag value the entry's detail rows carry in GGOODDET; it also chooses SR or PR for note
    ''' returns and P or S for other garment updates.
    ''' </summary>
    Private GFlag As Integer

    ''' <summary>
    ''' When False and the row is being removed, the row's GQTYDET lot lines are deleted after
    ''' LotReverse.
    ''' </summary>
    Private LotSaleFlag As Boolean
    ''' <summary>
    ''' When True, each reversed row's QTY is added back to BQTY of the batch row named by its
    ''' BATCHID.
    ''' </summary>
    Private MedBSaleFlag As Boolean


    ''' <summary>
    ''' Returns 4 when the note's source type is S and 5 when it is P or E. A debit note with any
    ''' other type also gets 5, while a credit note with another type, or any entry whose EntType is
    ''' not 2, gets Nothing. It runs a query on every call, so each master update issues one.
    ''' </summary>
    Private Function GetGoodsFldType() As Object
        'this function returns the GGOODS's field name(number) which in incremented
        'according to action and inv. type.
        Dim xGFldType, SQLString As String

        GetGoodsFldType = Nothing

        If EntType = 2 Then 'for NOTE ENTRY

            SQLString = GetValue(structY.Con, "SELECT INVCTYPESTR FROM " & PSTbName & " WHERE SRNO = " & PSTabID, True)
            xGFldType = SQLString
            ' A blank stored type falls back to the radio buttons: P for purchase invoice, E for
            ' expenditure, otherwise S.
            If xGFldType.Trim = "" Then
                'it may be note against the purchase invoice entered in previous version
                xGFldType = IIf(RdPurcInv.Checked, "P", IIf(RdExpenditure.Checked, "E", "S"))   'for debit / credit note(not discounted)
            End If


            If OptionFlag = OPTDEBITNOTE Then
                GetGoodsFldType = 5

                If xGFldType = "S" Then
                    GetGoodsFldType = 4
                ElseIf xGFldType = "P" Or xGFldType = "E" Then
                    GetGoodsFldType = 5
                End If

            ElseIf OptionFlag = OPTCREDITNOTE Then
                If xGFldType = "S" Then
                    GetGoodsFldType = 4
                ElseIf xGFldType = "P" Or xGFldType = "E" Then
                    GetGoodsFldType = 5
                End If

            End If
        End If

    End Function


    ''' <summary>
    ''' With xGDetTabid left at -1, every detail row of the entry is reversed; any other value
    ''' reverses just that one row. FromRem marks a removal, which also deletes the row's lot lines.
    ''' </summary>
    Private Sub GoodsReverseEff(Optional xGDetTabid As Integer = -1, Optional FromRem As Boolean = False)
        Dim xvarx As String

        Dim xDGSQTY As Integer = 0
        Dim cmdt As OleDbCommand = Nothing
        Dim drt As OleDbDataReader = Nothing


        Try

            xvarx = "SELECT * FROM GGOODDET WHERE " & IIf(xGDetTabid = -1, " Flag = " & GFlag & " AND SLINK = " & PSTabID, " SRNO = " & xGDetTabid)

            structY.Cmd = New OleDbCommand(xvarx, structY.Con)
            structY.Dr = structY.Cmd.ExecuteReader

            While structY.Dr.Read

                ' xDGSQTY doubles as a handled marker: any nonzero value after the formula block
                ' skips the plain quantity subtraction below.
                xDGSQTY = 0
                Try
                    If Not GarmFlag And EntType = 1 Then
                        If GSetupArr(GQTYFORMULA) = "Y" Then
                            ' CONVSALE Y means the conversion applies on sales, otherwise on
                            ' purchase; only rows with STKFORM 1 whose goods have DIFPUUQC set to
                            ' Y are converted.
                            If OptionFlag = IIf(structY.Dr("CONVSALE").ToString = "Y", OPTSALES, OPTPURCHASE) And structY.Dr("STKFORM") = 1 Then
                                If GetValue(structC.Con, "SELECT DIFPUUQC FROM GGOODS WHERE SRNO = " & structY.Dr("Goods"), False) = "Y" Then
                                    Dim XAlQty As Double
                                    XAlQty = Val(structY.Dr("PSQty").ToString)
                                    If XAlQty > 0 Then
                                        ' PSQty is the unit factor: for Qty 12 and PSQty 6, a
                                        ' sales conversion subtracts 2 while a purchase conversion
                                        ' subtracts 72.
                                        If structY.Dr("CONVSALE").ToString = "Y" Then
                                            UpDtGGOODMast(structY.Dr("GOODS"), Math.Round(structY.Dr("Qty") / XAlQty, TxtQTY.DecimalsPlaces), SUBTRACT, structY.Dr("Type"), GetGoodsFldType())
                                        Else
                                            UpDtGGOODMast(structY.Dr("GOODS"), structY.Dr("Qty") * XAlQty, SUBTRACT, structY.Dr("Type"), GetGoodsFldType())
                                        End If
                                        xDGSQTY = 1
                                    End If
                                End If
                            End If

                            'If the sales Invoice is for BOM then Parent and child should be increase/decrease
                            'for Goods stock position and not the stock against the Formula
                            ' That means normal route for Goods Updation should occur
                            If xDGSQTY = 0 And structY.Dr("STKFORM") = 2 Then
                                ' Holds the SRNO of the goods' quantity-stock formula for the
                                ' current sales or purchase side, or 0 when none exists.
                                xDGSQTY = GetValue(structY.Con, "SELECT SRNO FROM GFMMAST WHERE ENTTYPE = " & GFormula.QTYSTOCK & " AND PSTYPE ='" & IIf(OptionFlag = OPTSALES, "S", "P") & "' AND GOODS = " & structY.Dr("Goods"), False)
                                If xDGSQTY > 0 Then
                                    Dim xFmlQty, xChildQty, xFmlChildQty As Double
                                    xFmlQty = GetValue(structY.Con, "SELECT QTY FROM GFMMAST WHERE SRNO = " & xDGSQTY, False)
                                    ' Guards the division below; a formula quantity of 0 is
                                    ' treated as 1.
                                    If xFmlQty = 0 Then xFmlQty = 1
                                    xFmlChildQty = 0
                                    cmdt = New OleDbCommand("SELECT * FROM GFMDET WHERE FMLINK = " & xDGSQTY, structY.Con)
                                    drt = cmdt.ExecuteReader()
                                    While drt.Read

                                        ' Child stock scales with the line: Qty 10, formula
                                        ' quantity 5 and child quantity 2 subtracts 4 of that
                                        ' child.
                                        xChildQty = Math.Round(structY.Dr("Qty") * (drt("QTY") / xFmlQty), TxtQTY.DecimalsPlaces)
                                        xFmlChildQty = xChildQty

                                        UpDtGGOODMast(drt("GOODS"), CDbl(xFmlChildQty), SUBTRACT, structY.Dr("Type"), GetGoodsFldType())
                                    End While
                                    drt.Close()
                                    cmdt.Dispose()
                                End If
                            End If
                        End If
                    End If
                Catch
                    ' A failure here leaves xDGSQTY as it was, which decides whether the plain
                    ' subtraction still runs.
                    DisposeCmd(cmdt, drt, Nothing)
                    MsgBox(Err.Description)
                End Try


                If xDGSQTY = 0 Then
                    ' Purchase rows skip the master update when GDCSTOCKIN is Y; rows under any
                    ' other option are updated.
                    If OptionFlag <> OPTPURCHASE Or (GSetupArr(GDCSTOCKIN) <> "Y" And OptionFlag = OPTPURCHASE) Then
                        If Not GarmFlag And GSetupArr(GMEDBATCH) = "Y" And Val(structY.Dr("FREEQTY").ToString) > 0 Then  'If MediBMS Includes Free Qty then deduct Qty + Freeqty
                            UpDtGGOODMast(structY.Dr("Goods"), (structY.Dr("Qty") + structY.Dr("FREEQTY")), SUBTRACT, structY.Dr("Type"), GetGoodsFldType())
                        Else
                            UpDtGGOODMast(structY.Dr("Goods"), structY.Dr("Qty"), SUBTRACT, structY.Dr("Type"), GetGoodsFldType())
                        End If
                    End If

                    Try
                        If GarmFlag Then
                            Dim xQTY(9) As Double
                            xQTY(0) = structY.Dr("GQ1")
                            xQTY(1) = structY.Dr("GQ2")
                            xQTY(2) = structY.Dr("GQ3")
                            xQTY(3) = structY.Dr("GQ4")
                            xQTY(4) = structY.Dr("GQ5")
                            xQTY(5) = structY.Dr("GQ6")
                            xQTY(6) = structY.Dr("GQ7")
                            xQTY(7) = structY.Dr("GQ8")
                            xQTY(8) = structY.Dr("GQ9")
                            xQTY(9) = structY.Dr("GQ10")
                            ' Debit notes add the size quantities back and credit notes subtract
                            ' them, with type SR for sale returns and PR otherwise; plain invoices
                            ' subtract with P for BILL_IN and S otherwise.
                            If OptionFlag = OPTDEBITNOTE Then
                                UpDtGGOODMastGarment(structY.Dr("Goods"), xQTY, ADDITION, IIf(GFlag = RET_SALE, "SR", "PR"))
                            ElseIf OptionFlag = OPTCREDITNOTE Then
                                UpDtGGOODMastGarment(structY.Dr("Goods"), xQTY, SUBTRACT, IIf(GFlag = RET_SALE, "SR", "PR"))
                            Else
                                UpDtGGOODMastGarment(structY.Dr("Goods"), xQTY, SUBTRACT, IIf(GFlag = BILL_IN, "P", "S"))
                            End If
                        End If
                    Catch
                        MsgBox(Err.Description)
                    End Try
                End If
                ' Lot reversal runs for every purchase or sale row, including rows already handled
                ' by the formula block.
                If GSetupArr(GQTYLOTDET) = "Y" And (OptionFlag = OPTPURCHASE Or OptionFlag = OPTSALES) Then
                    LotReverse(structY.Dr("SRNO"))
                    If Not LotSaleFlag And FromRem Then DBQuery(structY.Con, "DELETE FROM GQTYDET WHERE GSRNO = " & structY.Dr("SRNO"), False, True, "")
                End If

                ' Errors in the batch restore are swallowed so the remaining rows are still
                ' reversed.
                Try
                    If MedBSaleFlag Then
                        If structY.Dr("BATCHID") > 0 Then
                            DBQuery(structY.Con, "UPDATE GGOODDET SET BQTY=BQTY+" & structY.Dr("QTY") & " WHERE SRNO=" & structY.Dr("BATCHID"), False, True, "")
                        End If
                    End If
                Catch
                End Try

            End While

        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, "GoodsReverseEff")
        Finally
            ' Closes the shared command and reader whether the loop finished or failed.
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        End Try


    End Sub


End Class
End Namespace
