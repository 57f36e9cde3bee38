' Rebuilds the columns of the DGrdLst grid for the import screen, choosing one of three fixed
' column sets from the value of iOptFlag. Each column's sixth argument to Tool.GrdColAdd comes
' from the form's iSetupArr table: it is True only when the first element of the matching setup
' entry is "Y", so the setup data decides that flag per column. After the columns are added,
' FormSkin.DGridSkin styles the grid. iOptFlag and iSetupArr must both be filled before AddCol
' runs, because it reads them directly.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop.Excel
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Imports System.Security.Cryptography

Namespace ValriLio
Partial Public Class GImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the column set for the current import mode. The first branch adds 18 columns, the
    ''' second 26 and the fallback 14. Each column gets an internal name, a header text and a width,
    ''' followed by the same flag pattern. The only flag that differs between columns is the sixth
    ''' argument, which is read from setup.
    ''' </summary>
    Private Sub AddCol()
        ' If any step throws, the handler shows the error text and returns. Because the grid is
        ' cleared first, any columns added before the failure stay in the grid, and no skin is
        ' applied.
        Try
            'Grid Column Add
            DGrdLst.Columns.Clear()
            ' "S" and "C" both take the party layout, from Sr.no through Opening balance. Or
            ' evaluates both comparisons, which has no side effect here.
            If iOptFlag = "S" Or iOptFlag = "C" Then
                ' The pattern IIf(iSetupArr(X)(0) = "Y", True, False) reduces to the Boolean
                ' result of the comparison. For example, if the ISRNO entry starts with "Y", the
                ' sixth argument is True; for "N" or any other value it is False. The entry must
                ' exist and have a first element, or indexing throws and the catch block runs.
                Tool.GrdColAdd(DGrdLst, "PSRNO", "Sr.no", 50, True, IIf(iSetupArr(ISRNO)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "PNAME", "Party Name", 150, True, IIf(iSetupArr(INAME)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "PGSTIN", "GSTIN", 100, True, IIf(iSetupArr(IGSTIN)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "PPAN", "PAN", 80, True, IIf(iSetupArr(IPAN)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "PMOB", "Mobile", 100, True, IIf(iSetupArr(IMOBILENO)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "PEMAIL", "Email", 100, True, IIf(iSetupArr(IEMAILID)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "PADD1", "Address1", 100, True, IIf(iSetupArr(IADDR1)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "PADD2", "Address2", 100, True, IIf(iSetupArr(IADDR2)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "PAREA", "Area", 100, True, IIf(iSetupArr(IAREA)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "PCITY", "City", 100, True, IIf(iSetupArr(ICITY)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "PSTATE", "State", 100, True, IIf(iSetupArr(ISTATE)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "PPIN", "Pincode", 50, True, IIf(iSetupArr(IPINCODE)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "PSTD", "STD", 50, True, IIf(iSetupArr(ISTD)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "PPHONE", "Phone", 100, True, IIf(iSetupArr(IPHONE)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "PCPERSON", "Contact person", 100, True, IIf(iSetupArr(ICONTACTPERSON)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "PVID", "Vendor id.", 100, True, IIf(iSetupArr(IVENDORID)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "PGSTRTYPE", "GST Ret. Type", 100, True, IIf(iSetupArr(IGSTRETTYPE)(0) = "Y", True, False), False, False, True, False, -1, True)
                ' The opening balance column is the last one in the party layout, so it appears at
                ' the far right.
                Tool.GrdColAdd(DGrdLst, "POPBALANCE", "Opening balance", 100, True, IIf(iSetupArr(IPOPBALANCE)(0) = "Y", True, False), False, False, True, False, -1, True)
            ElseIf iOptFlag = "SI" Or iOptFlag = "PI" Then
                ' "SI" and "PI" share one invoice layout. The party fields come first, then the
                ' invoice header fields, then the per-item goods and tax-rate fields. Each row of
                ' this grid therefore carries both invoice-level values and item-level values.
                Tool.GrdColAdd(DGrdLst, "IPARTYNM", "Party Name", 150, True, IIf(iSetupArr(IIPARTYNM)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "IPGSTIN", "GSTIN", 100, True, IIf(iSetupArr(IIPGSTIN)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "IPARTYCT", "Party City", 100, True, IIf(iSetupArr(IIPARTYCT)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "IPREGTYPE", "Type of Party", 80, True, IIf(iSetupArr(IIPREGTYPE)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "INVNO", "Invoice no.", 50, True, IIf(iSetupArr(ISRNO)(0) = "Y", True, False), False, False, True, False, -1, True)
                ' The "Invoice no." and "Invoice Date" columns here, and "Invoice Type" on the
                ' next line, have a width of 50. That is narrower than the other invoice header
                ' columns.
                Tool.GrdColAdd(DGrdLst, "INVDATE", "Invoice Date", 50, True, IIf(iSetupArr(IINVDATE)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "INVTYPE", "Invoice Type", 50, True, IIf(iSetupArr(IINVTYPE)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "IPSTATE", "Place of supply", 80, True, IIf(iSetupArr(IIPSTATE)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "IAMOUNT", "Invoice Value", 80, True, IIf(iSetupArr(IIAMOUNT)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "IREVCHRG", "Category", 80, True, IIf(iSetupArr(IIREVCHRG)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "IAPRATE", "Appl.% Rate", 80, True, IIf(iSetupArr(IIAPRATE)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "IREMARK", "Remark", 80, True, IIf(iSetupArr(IIREMARK)(0) = "Y", True, False), False, False, True, False, -1, True)
                ' GNAME and GHSNCD use the same column names as in the fallback goods layout. They
                ' take their setup flags from different entries, IIGNAME and IIGHSNCD instead of
                ' IGNAME and IGHSNCD.
                Tool.GrdColAdd(DGrdLst, "GNAME", "Goods Name", 100, True, IIf(iSetupArr(IIGNAME)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "GS", "G/S", 100, True, IIf(iSetupArr(IIGSTYPE)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "GUNIT", "Unit", 100, True, IIf(iSetupArr(IIGUNIT)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "GHSNCD", "HSN Code", 100, True, IIf(iSetupArr(IIGHSNCD)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "GQTY", "Quantity", 100, True, IIf(iSetupArr(IIGQTY)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "GRATE", "Rate", 100, True, IIf(iSetupArr(IIGRATE)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "GSTRATE", "GST %", 100, True, IIf(iSetupArr(IIGSTRATE)(0) = "Y", True, False), False, False, True, False, -1, True)
                ' The discount and cess amounts sit next to their percentage columns (GDISC and
                ' GDISCRT, GCESS and GCESSRT). Each column of a pair is controlled by its own
                ' setup entry.
                Tool.GrdColAdd(DGrdLst, "GDISC", "Discount", 100, True, IIf(iSetupArr(IIGDISCAMT)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "GDISCRT", "Discount %", 50, True, IIf(iSetupArr(IIGDISCRATE)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "GCESS", "Cess", 50, True, IIf(iSetupArr(IIGCESSAMT)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "GCESSRT", "Cess %", 100, True, IIf(iSetupArr(IIGCESSRATE)(0) = "Y", True, False), False, False, True, False, -1, True)
                ' SGST, CGST and IGST rates get three separate columns, each flagged from its own
                ' setup entry, after the combined "GST %" column.
                Tool.GrdColAdd(DGrdLst, "GSGSTRATE", "SGST %", 80, True, IIf(iSetupArr(IIGSGSTRATE)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "GCGSTRATE", "CGST %", 80, True, IIf(iSetupArr(IIGCGSTRATE)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "GIGSTRATE", "IGST %", 80, True, IIf(iSetupArr(IIGIGSTRATE)(0) = "Y", True, False), False, False, True, False, -1, True)
            Else
                ' Any other iOptFlag value, including an empty one, falls through to the goods
                ' master layout. An unexpected mode therefore shows goods columns rather than an
                ' empty grid.
                Tool.GrdColAdd(DGrdLst, "GSRNO", "Sr.no", 50, True, IIf(iSetupArr(ISRNO)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "GTYPE", "G/S", 50, True, IIf(iSetupArr(IGTYPE)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "GNAME", "Goods Name", 150, True, IIf(iSetupArr(IGNAME)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "GHSNCD", "HSN Code", 70, True, IIf(iSetupArr(IGHSNCD)(0) = "Y", True, False), False, False, True, False, -1, True)
                ' The column name is "GSTRate" in mixed case. In the invoice layout, the matching
                ' name is "GSTRATE".
                Tool.GrdColAdd(DGrdLst, "GSTRate", "GST Rate", 50, True, IIf(iSetupArr(IGSTRATE)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "GMARP", "MRP", 50, True, IIf(iSetupArr(IGMRP)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "GPURCRT", "Purchase Rate", 50, True, IIf(iSetupArr(IGPURCHRT)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "GSALERT", "Sales Rate", 50, True, IIf(iSetupArr(IGSALERT)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "GUNIT", "Unit", 100, True, IIf(iSetupArr(IGUNIT)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "GICODE", "Internal Code", 80, True, IIf(iSetupArr(IGICODE)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "GGOODSDET", "Goods detail", 100, True, IIf(iSetupArr(IGGOODSDET)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "GGOODSREM", "Goods Remarks", 100, True, IIf(iSetupArr(IGGOODSREM)(0) = "Y", True, False), False, False, True, False, -1, True)
                Tool.GrdColAdd(DGrdLst, "GGDGROUPNM", "Group Name", 100, True, IIf(iSetupArr(IGGDGROUPNM)(0) = "Y", True, False), False, False, True, False, -1, True)
                ' Opening Stock is the last goods column. It is added before the skin is applied
                ' on the next step.
                Tool.GrdColAdd(DGrdLst, "GGDOPSTOCK", "Opening Stock", 100, True, IIf(iSetupArr(IGGDOPSTOCK)(0) = "Y", True, False), False, False, True, False, -1, True)
            End If

            ' Styling runs only after every column exists, so it covers the whole column set. It
            ' is skipped if any column add threw.
            FormSkin.DGridSkin(DGrdLst, -1)

        Catch ex As Exception
            ' The error is reported through Err.Description rather than ex.Message, and the method
            ' then returns normally to its caller.
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
End Namespace
