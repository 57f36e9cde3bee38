' Sets up one form for four GST entry modes (purchase, sales, debit note, credit note) and, on
' close, returns focus to whatever opened it. SetEntry reads OptionFlag and the Courier, Logistic
' and GGridEnt flags. It opens the TDS section database, then sets controls, labels, the backing
' table name and the transaction flags for the mode, then loads the goods help grid. FormClosing
' disposes that section connection and then takes one exit path: it reshows GSTR2B, rewrites the
' discount on the current row of GBClrINVOICE, or reselects the menu item that matches the mode
' and launch flags.
Imports System.Data.OleDb
Imports excel = Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop
Imports Newtonsoft.Json
Imports System.Security.Cryptography
Imports Newtonsoft.Json.Linq
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO.FileSystem
Namespace ValriLio
Partial Public Class GPurcSale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' EntType starts at 1 and only the note modes change it to 2. OptionFlag and the mode flags
    ''' must be set before this runs, since every branch below reads them.
    ''' </summary>
    Private Sub SetEntry()
        EntType = 1
        Try
            ' Failure to open is shown, and the section list below is then left empty.
            StructNPAY.Con = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.eSUPPORTPATH & "\TSECTION.mdb;Jet OLEDB:Database Password=" & RegTool.MstrPswd & ";")
            StructNPAY.Con.Open()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        ' The section list is filled only when the open succeeded, so a failed open leaves
        ' CboTDSSect empty rather than raising a second error.
        If Not IsNothing(StructNPAY.Con) AndAlso StructNPAY.Con.State = ConnectionState.Open Then Tool.FillList(StructNPAY.Con, "SELECT DISTINCT SECNAME FROM NPAY WHERE TTYPE=0 ORDER BY SECNAME", CboTDSSect, False)

        ' BtnOrdDet is a tab stop only when the GORDFOCUS setting is exactly "N". ChkPCash is
        ' disabled first and re-enabled only when GCASHAUTO equals 1.
        PnlClearance.Enabled = True : PnlClrMain.Enabled = False : txtInvoicevalue.Enabled = False : TxtDISCOUNT.Enabled = False : TxtCLRAMT.Enabled = False : txtPendingAmt.Enabled = False : TxtINTEREST.Enabled = False : BtnOrdDet.TabStop = IIf(GstTool.GSetupArr(GstTool.GORDFOCUS) <> "N", False, True) : ChkPCash.Enabled = False : If GstTool.GSetupArr(GstTool.GCASHAUTO) = 1 Then ChkPCash.Enabled = True
        If Logisticflag Then BtnOrdDet.Text = "Other Detail"
        Select Case OptionFlag
            Case OPTPURCHASE, OPTSALES
                EntType = 1
                ' The IIf pattern here and below hides the control for purchases and shows it for
                ' sales.
                DgBOPT.Visible = IIf(OptionFlag = OPTPURCHASE, False, True)
                ' Courier mode hides the rate and shipping controls for both purchases and sales.
                If CourierFlag Then
                    LblAPRate.Visible = False : CboAPRate.Visible = False : ChkShipAddr.Visible = False : BtnShipDet.Visible = False
                Else
                    ChkShipAddr.Visible = IIf(OptionFlag = OPTPURCHASE, False, True) : BtnShipDet.Visible = IIf(OptionFlag = OPTPURCHASE, False, True)
                End If
                LblCH_BILL.Visible = False : CboGoodsYN.Visible = False : btnPrntChallan.Visible = IIf(OptionFlag = OPTPURCHASE, False, True)
                GdNameFlag = True
                Try
                    ' GGDINVOPT is searched for letters: "P" turns on the goods-name/challan
                    ' choice for purchases and "S" for sales, so "PS" turns it on for both. A
                    ' match clears GdNameFlag and gives TxtGSTRt the goods-name box's tab index.
                    ' If the setting is Nothing, ToString throws, and the empty Catch leaves
                    ' GdNameFlag True and the challan controls hidden.
                    If (OptionFlag = OPTPURCHASE And GstTool.GSetupArr(GstTool.GGDINVOPT).ToString().IndexOf("P") > -1) Or (OptionFlag = OPTSALES And GstTool.GSetupArr(GstTool.GGDINVOPT).ToString().IndexOf("S") > -1) Then
                        GdNameFlag = False : LblCH_BILL.Visible = True : CboGoodsYN.Visible = True : TxtGSTRt.TabIndex = TxtGoodsNm.TabIndex
                    End If
                Catch
                End Try
            Case OPTDEBITNOTE, OPTCREDITNOTE
                ' Note modes switch EntType to 2, hide invoice-only panels and grid columns, and
                ' relabel the shared columns for note numbers and types.
                EntType = 2 : ChkPCash.Visible = False : PnlInvDet.Visible = False : BtnPrintInv.Visible = True : BtnPrintInv.Text = "Print Note" : CboGoodsYN.Visible = True
                LblGSTRate1.Visible = True : TxtGSTRate1.Visible = True : LblGstPrc1.Visible = True : PnlDbCrNote.Visible = True : DgBILL.HeaderText = "Number" : DgAMOUNT.HeaderText = "Amount" : LblDISCV.Text = "Difference Amount" : DgBTYPESTR.HeaderText = "Type" : LblBTYPE.Text = "Type" : LblTRADACC.Text = "Note For" : DgBOPT.Visible = False : DgTermsDays.Visible = False : DgNDueDays.Visible = False : DgDUE.Visible = False : DgCHDATE.Visible = False : DgCHNO.Visible = False : DgORDDT.Visible = False : DgORDNO.Visible = False : DgINVCTYPE.Visible = False : DgINVCTYPESTR.Visible = False : DgOINVCTYPE.Visible = False : LblFInvType.Visible = False : CboFInvType.Visible = False : TxtInvHelp.DbSourcePath = Tool.YEARPATH : btnPrntChallan.Visible = False : BtnChallanA5.Visible = False
                DgIBill.Visible = True : DgIDate1.Visible = True
        End Select
        ' Sales and debit notes are kept in GSALE, purchases and credit notes in GPURCH.
        Select Case OptionFlag
            Case OPTSALES
                ' Each mode pairs a table with flags: sales use BILL_OUT/G_OUT, purchases
                ' BILL_IN/G_IN, debit notes RET_PURC/G_OUT and credit notes RET_SALE/G_IN.
                PSTbName = "GSALE" : LblTitle.Text = "GST SALES INVOICE" : DgTRADACC.HeaderText = "Sales A/c" : DgTRADENM.HeaderText = "Sales A/c" : DgPARTYNM.HeaderText = "Customer" : GFlag = Transactions.BILL_OUT : GType = Transactions.G_OUT : BtnPrintInv.Visible = True
            Case OPTPURCHASE
                ' Renaming Items.Item(2) needs at least three entries already in CboInvType, or it
                ' throws. The export-format list is rebuilt with purchase-specific choices.
                PSTbName = "GPURCH" : LblTitle.Text = "GST PURCHASE INVOICE" : CboInvType.Items.Item(2) = "Import" : CboInvType.Items.Add("IMPSEZ") : GFlag = Transactions.BILL_IN : GType = Transactions.G_IN : CboFExFormat.Items.Clear() : CboFExFormat.Items.Add("All") : CboFExFormat.Items.Add("B2B") : CboFExFormat.Items.Add("B2BUR") : CboFExFormat.Items.Add("WPAY") : CboFExFormat.Items.Add("WOPAY") : BtnPrintInv.Visible = True
            Case OPTDEBITNOTE
                PSTbName = "GSALE" : LblTitle.Text = "GST DEBIT NOTE" : DgTRADACC.HeaderText = "Notes for" : DgPARTYNM.HeaderText = "Party"
                GFlag = Transactions.RET_PURC : GType = Transactions.G_OUT
            Case OPTCREDITNOTE
                PSTbName = "GPURCH" : LblTitle.Text = "GST CREDIT NOTE" : DgTRADACC.HeaderText = "Notes for" : DgPARTYNM.HeaderText = "Party" : GFlag = Transactions.RET_SALE : GType = Transactions.G_IN
        End Select

        PnlGoods.DbSourceFile = COMPPATH & "\ACCDATA.MDB"
        Try
            ' When GGDHELPCOL is "Y", each visible goods column is hidden and shown again only if
            ' a GoodsHelpColArr entry has a True flag at index 2 and, at index 0, the column's
            ' upper-cased DataPropertyName. That entry's index 1 then sets the display order.
            ' Columns that were already hidden stay hidden. An exception stops the loop part-way,
            ' and the columns reached so far keep their new state.
            If GstTool.GSetupArr(GstTool.GGDHELPCOL) = "Y" Then
                For i As Integer = 0 To DgGoods.ColumnCount - 1
                    If DgGoods.Columns(i).Visible = True Then
                        DgGoods.Columns(i).Visible = False
                        For k As Integer = 0 To GstTool.GoodsHelpColArr.Count - 1
                            If GstTool.GoodsHelpColArr(k)(2) = True Then
                                If GstTool.GoodsHelpColArr(k)(0) = UCase(DgGoods.Columns(i).DataPropertyName) Then
                                    DgGoods.Columns(i).DisplayIndex = GstTool.GoodsHelpColArr(k)(1)
                                    DgGoods.Columns(i).Visible = True
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                Next i
            End If
        Catch
        End Try
        Tool.FillGridData(structC.Con, "SELECT NAME,CCODE,GCODE,GSTRT,CESSRT,GTYPESTR,DETAIL,TYPE,UTYPE,SRNO FROM GGOODS ORDER BY NAME", DgGoods)
        ' This query keeps only goods valid in CurrYear: STYEAR must be 0 or not after it, and
        ' NDYEAR must be 0 or not before it. For example, STYEAR 0 with NDYEAR equal to CurrYear
        ' passes, while an STYEAR greater than CurrYear is excluded.
        Tool.FillGridData(structC.Con, "SELECT NAME,CCODE,GCODE,GSTRT,CESSRT,GTYPESTR,DETAIL,TYPE,UTYPE,SRNO FROM GGOODS WHERE (STYEAR=0 OR STYEAR<=" & CurrYear & ") AND (NDYEAR=0 OR NDYEAR>=" & CurrYear & ") ORDER BY NAME", DgGoods)
        FormSkin.DGridSkin(DgGoods, -1)
        ' With GGridEnt the goods detail grid is edited in place. Rows can be added, quantity,
        ' rate, discount and remark are editable, the GST and cess rates are read-only, and the
        ' single rate columns take the CGST column's position while the three split-rate columns
        ' are hidden.
        If GGridEnt Then
            DgGoodsDet.AllowUserToAddRows = True : DgQTY.ReadOnly = False : DgRATEWOTAX.ReadOnly = False : DgRATE.ReadOnly = False : DgGDisc.ReadOnly = False : DgGstRate.ReadOnly = True : DgGCessRt.ReadOnly = True : DgDISCAMT.ReadOnly = False : DgGRem.ReadOnly = False : DgGoodsDet.RowHeadersWidth += 20 : DgGoodsDet.TabIndex = 0 : DgGDisc.DisplayIndex = DgDISCAMT.DisplayIndex
            DgGUnit.DisplayIndex = DgCGSTRT.DisplayIndex : DgGCessRt.DisplayIndex = DgCGSTRT.DisplayIndex : DgGstRate.DisplayIndex = DgCGSTRT.DisplayIndex : DgCGSTRT.Visible = False : DgSGSTRT.Visible = False : DgIGSTRT.Visible = False : BtnGNew.Visible = False : BtnGMod.Visible = False
            Try
                Tool.FillList(structM.Con, "SELECT DISTINCT SECNAME FROM NPAY WHERE TTYPE=0 ORDER BY SECNAME", CboTDSSect, False)
                ' The blank first entry lets the user choose no TDS section. Any failure here is
                ' ignored and leaves the list as it was.
                CboTDSSect.Items.Insert(0, "")
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The section connection is released before any return below, so every exit path frees it.
    ''' </summary>
    Private Sub GPurcSale_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            StructNPAY.DisposeConnection(StructNPAY)
        Catch
        End Try

        ' When the form was opened from GSTR2B, control goes back there, and the CloseMe reset and
        ' menu navigation are skipped.
        If GSTR2BFlag Then
            GSTR2B.Show()
            Exit Sub
        End If
        If BCPSTabID > 0 Then
            Try
                ' Each of four sums covers ENTFLAG 2 rows for the same party and INVCTYPE: (1)
                ' GSALE with 'S', (2) GPURCH with 'S', (3) GPURCH with 'P', (4) GSALE with 'P'.
                ' Val turns an empty sum into 0.
                Dim MSDCl(4) As Double : MSDCl(1) = Val(Tool.GetValue(structY.Con, "SELECT SUM(AMOUNT) FROM GSALE WHERE ENTFLAG = 2 AND INVCTYPESTR='S' AND PARTY=" & GBClrINVOICE.PartyID & " AND INVCTYPE = " & BCPSTabID, True)) : MSDCl(2) = Val(Tool.GetValue(structY.Con, "SELECT SUM(AMOUNT) FROM GPURCH WHERE ENTFLAG = 2 AND INVCTYPESTR='S' AND PARTY=" & GBClrINVOICE.PartyID & " AND INVCTYPE = " & BCPSTabID, True)) : MSDCl(3) = Val(Tool.GetValue(structY.Con, "SELECT SUM(AMOUNT) FROM GPURCH WHERE ENTFLAG = 2 AND INVCTYPESTR='P' AND PARTY=" & GBClrINVOICE.PartyID & " AND INVCTYPE = " & BCPSTabID, True)) : MSDCl(4) = Val(Tool.GetValue(structY.Con, "SELECT SUM(AMOUNT) FROM GSALE WHERE ENTFLAG = 2 AND INVCTYPESTR='P' AND PARTY=" & GBClrINVOICE.PartyID & " AND INVCTYPE = " & BCPSTabID, True))
                ' The net is (2 − 1) + (4 − 3). For example, 500 in GPURCH 'S' and 200 in GSALE
                ' 'S', with nothing else, gives 300.
                Dim OldDisc As Double, OldRem As Double, NewDisc As Double, NewRem As Double : MSDCl(0) = MSDCl(2) - MSDCl(1) + MSDCl(4) - MSDCl(3)
                ' A zero net leaves the row untouched. Otherwise the old discount is added back to
                ' the remaining amount, and the net then becomes the new discount. For example,
                ' remaining 700 with discount 100 gives 800, and a new discount of 300 leaves 500.
                ' A missing current row or a non-numeric cell throws, and the error is swallowed.
                If MSDCl(0) <> 0 Then
                    OldDisc = GBClrINVOICE.DgSInv.CurrentRow.Cells(GBClrINVOICE.DgDisc.Name).Value : OldRem = GBClrINVOICE.DgSInv.CurrentRow.Cells(GBClrINVOICE.DgRemAmt.Name).Value + OldDisc
                    GBClrINVOICE.DgSInv.CurrentRow.Cells(GBClrINVOICE.DgDisc.Name).Value = MSDCl(0) : GBClrINVOICE.DgSInv.CurrentRow.Cells(GBClrINVOICE.DgRemAmt.Name).Value = OldRem - GBClrINVOICE.DgSInv.CurrentRow.Cells(GBClrINVOICE.DgDisc.Name).Value
                End If
            Catch
            End Try
            Exit Sub
        End If
        ' CloseMe is cleared and the toolbar restored before the eInvoice return, so both still
        ' happen for e-invoice closes.
        If CloseMe Then CloseMe = False : MDISAcc.ToolStrip2.Visible = True
        If eInvoiceFlag Then Exit Sub
        If IsButtFlag Then
            ' Tour mode selects the tour item for the mode and skips the ordinary button menus.
            If Tourflag Then
                MDISAcc.toolstripMaintenance.ShowDropDown()
                If OptionFlag = OPTPURCHASE Then
                    MDISAcc.TourPurchaseInvoice.Select()
                ElseIf OptionFlag = OPTSALES Then
                    MDISAcc.TourSalesInvoice.Select()
                ElseIf OptionFlag = OPTDEBITNOTE Then
                    MDISAcc.TourDebitNote.Select()
                ElseIf OptionFlag = OPTCREDITNOTE Then
                    MDISAcc.TourCreditNote.Select()
                End If
                Exit Sub
            End If
            Select Case OptionFlag
                Case OPTPURCHASE
                    ' Job-expense purchases go to the garment or jobwork expense item, depending
                    ' on GarmFlag.
                    If JobExpFlag Then
                        If GarmFlag Then
                            MDISAcc.tGarment.ShowDropDown() : MDISAcc.JOBEXPENSEENTRYToolStripMenuItem.Select()
                        Else
                            MDISAcc.tJobwork.ShowDropDown() : MDISAcc.JOBINWARDEXPENSEENTRYToolStripMenuItem.Select()
                        End If
                    Else
                        MDISAcc.tGarment.ShowDropDown() : MDISAcc.garmentPURCHASEINVOICEToolStripMenuItem2.Select()
                    End If
                Case OPTSALES
                    MDISAcc.tGarment.ShowDropDown() : MDISAcc.garmentSALESINVOICEToolStripMenuItem2.Select()
                Case OPTDEBITNOTE
                    MDISAcc.tGarment.ShowDropDown() : MDISAcc.DEBITNOTEToolStripMenuItem2.Select()
                Case OPTCREDITNOTE
                    MDISAcc.tGarment.ShowDropDown() : MDISAcc.CREDITNOTEToolStripMenuItem2.Select()
            End Select
        ElseIf AnalysisFlag = 0 Then
            If Not ShButton Then
                If QuickEntry Then : QuickEntry = False : Exit Sub : End If
                MDISAcc.ToolStripGST.ShowDropDown()
                Select Case OptionFlag
                    Case OPTPURCHASE
                        If JobExpFlag Then
                            MDISAcc.JOBINWARDEXPENSEToolStripMenuItem.Select()
                        Else
                            MDISAcc.PURCHASEINVOICEToolStripMenuItem1.Select()
                        End If
                    Case OPTSALES
                        ' Courier is checked before Logistic, so a form with both flags returns to
                        ' the courier item.
                        If CourierFlag Then
                            MDISAcc.COURIERSALESINVOICEToolStripMenuItem.Select()
                        ElseIf Logisticflag Then
                            MDISAcc.SALESINVOICELOGISTICToolStripMenuItem.ShowDropDown() : MDISAcc.SALESINVOICEToolStripMenuItem2.Select()
                        Else
                            MDISAcc.SALESINVOICEToolStripMenuItem1.Select()
                        End If
                    Case OPTDEBITNOTE
                        If Logisticflag Then
                            MDISAcc.SALESINVOICELOGISTICToolStripMenuItem.ShowDropDown() : MDISAcc.DEBITNOTEToolStripMenuItem3.Select()
                        Else
                            MDISAcc.DEBITNOTEToolStripMenuItem1.Select()
                        End If
                    Case OPTCREDITNOTE
                        If Logisticflag Then
                            MDISAcc.SALESINVOICELOGISTICToolStripMenuItem.ShowDropDown() : MDISAcc.CREDITNOTEToolStripMenuItem3.Select()
                        Else
                            MDISAcc.CREDITNOTEToolStripMenuItem1.Select()
                        End If
                End Select
            End If
        Else
            If Not ShButton Then
                MDISAcc.ToolStripAnalysis.ShowDropDown()
                ' Only purchase and sales have analysis items. A_AMTPAYREC goes to the outstanding
                ' report and any other analysis value goes to invoice data, while note modes
                ' select nothing.
                Select Case OptionFlag
                    Case OPTPURCHASE
                        If AnalysisFlag = A_AMTPAYREC Then
                            MDISAcc.GSTOUTSTANDINGPURCHASEToolStripMenuItem.Select()
                        Else
                            MDISAcc.GSTINVOICEDATAPURCHASEToolStripMenuItem.Select()
                        End If
                    Case OPTSALES
                        If AnalysisFlag = A_AMTPAYREC Then
                            MDISAcc.GSTOUTSTANDINGSALESToolStripMenuItem.Select()
                        Else
                            MDISAcc.GSTINVOICEDATASALEToolStripMenuItem.Select()
                        End If
                End Select
            End If
        End If
    End Sub

End Class
End Namespace
