' Imports one invoice row from ValueArr into the sales book (GSALE) or the purchase book (GPURCH),
' chosen by iOptFlag, and adds one goods detail line to it. The party's state is worked out first,
' then the invoice type, the reverse-charge category and intra- or interstate billing. The party
' and goods masters are looked up and are created through ImportPartyMaster and ImportGoodsMaster
' when missing. The bill header is found or inserted, and then a GGOODDET row is linked to it
' through SLINK. Tax amounts are computed from the rates and written to that row. Errors are shown
' in a message box, and the function returns True in every case.
Imports System.IO.File
Imports Newtonsoft.Json
Imports mySWTOOL.melraRel.ToolModule
Imports System.IO.Directory
Namespace ValriLio
Partial Public Class GImport
    Inherits System.Windows.Forms.Form

    Public Function ImportInvoice(ValueArr As Object, MInvTypeArr As ArrayList, MPartyRegTypeArr As ArrayList, MRevChrgArr As ArrayList) As Boolean

        Try
            ' Doubles single quotes so a value can sit inside a quoted SQL literal, and appending
            ' "" turns Nothing into an empty string.
            Dim SqlText As Func(Of Object, String) = Function(v) Strings.Replace(v & "", "'", "''")
            ' Val takes only the leading number, so text that is not numeric gives 0. A Double is
            ' used as is. Invariant culture keeps '.' as the decimal point whatever the Windows locale.
            Dim SqlNum As Func(Of Object, String) = Function(v) If(TypeOf v Is Double, CDbl(v), Val(v & "")).ToString(System.Globalization.CultureInfo.InvariantCulture)
            Dim BKSRNO As Integer = 0
            Dim PARTY As Integer = 0
            ' Only "PI" picks the purchase account, so any other flag uses the sale account.
            ' Likewise only "SI" picks GSALE, and any other flag writes to GPURCH.
            Dim TRADACC As Integer = IIf(iOptFlag = "PI", GSetupArr(GPURCHAC), GSetupArr(GSALEAC))
            Dim BKTABLE As String = IIf(iOptFlag = "SI", "GSALE", "GPURCH")
            Dim SANAME As String = ""
            ' Defaults to intrastate and invoice type 1; the steps below may replace them.
            Dim BTYPE As Integer = 1
            Dim BTYPESTR As String = "IntraState"
            Dim INVCTYPE As Integer = 1
            Dim INVCTYPESTR As String = "Tax Invoice"

            If TRADACC > 0 Then
                SANAME = GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO=" & TRADACC, False)
            End If

            Dim RSTATE As String = UCase(ValueArr(IIPSTATE))
            Dim CATEGORY As Integer = 1

            Dim AGENT As Integer = SetupArr(SACC5)
            Dim AGENTNM As String = ""

            If AGENT > 0 Then
                AGENTNM = GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO=" & AGENT, False)
            End If

            ' Keeps the text after the first hyphen. IndexOf is zero-based and Mid is one-based,
            ' hence +2: for "AB-STATE", IndexOf gives 2, so Mid starts at character 4 and yields
            ' "STATE".
            If RSTATE.IndexOf("-") > -1 Then
                RSTATE = Mid(RSTATE, (RSTATE.ToString.IndexOf("-")) + 2)

            Else
                ' A sale with no state but a nonzero SGST or CGST rate is taken to be in the
                ' company's own state.
                If RSTATE.Trim = "" And iOptFlag = "SI" Then
                    If ValueArr(IIGSGSTRATE) <> 0 Or ValueArr(IIGCGSTRATE) <> 0 Then
                        RSTATE = CompArr(CSTATE)
                    End If
                End If
            End If

            ' When a GSTIN is present, its first two characters decide the state and override
            ' everything above.
            If ValueArr(IIPGSTIN) <> "" Then
                RSTATE = UCase(GetStateFromCode(Mid(ValueArr(IIPGSTIN), 1, 2)))
            End If

            SetMapValue(ValueArr(IINVTYPE), MInvTypeArr, INVCTYPE, INVCTYPESTR)
            SetMapValue(ValueArr(IIREVCHRG), MRevChrgArr, CATEGORY, "")

            Dim T_SALE, T_PURCH As Integer
            ' These values are stored as FLAG and TYPE of the detail row.
            If iOptFlag = "SI" Then
                T_SALE = Transactions.BILL_OUT
                T_PURCH = Transactions.G_OUT
            Else
                T_SALE = Transactions.BILL_IN
                T_PURCH = Transactions.G_IN
            End If

            ' Billing is interstate when the state is known and differs from the company's state,
            ' or when the invoice type is 8.
            If (RSTATE <> "" And CompArr(CSTATE) <> RSTATE) Or (INVCTYPE = 8) Then
                BTYPE = 2
                BTYPESTR = "InterState"
            End If

            ' The party is matched by GSTIN when one is given, otherwise by name, and only among
            ' customers for sales or suppliers for purchases. A missing party is created. Errors
            ' here are swallowed, so the invoice is still saved with whatever PARTY holds.
            Try
                If ValueArr(IIPARTYNM) <> "" Then
                    PARTY = GetValue(structC.Con, "SELECT SRNO FROM PARTY WHERE " & IIf(ValueArr(IIPGSTIN) <> "", "GSTNO = '" & SqlText(ValueArr(IIPGSTIN)) & "'", "NAME = '" & SqlText(ValueArr(IIPARTYNM)) & "'") & " AND TYPE=" & IIf(iOptFlag = "SI", Transactions.T_CUSTOMER, Transactions.T_SUPPLIER), True)
                    If PARTY = 0 Then
                        Dim bArr(IPOPBALANCE) As Object
                        PrintModule.afill(bArr, "", 0)
                        bArr(INAME) = ValueArr(IIPARTYNM)
                        bArr(IGSTIN) = ValueArr(IIPGSTIN)
                        bArr(ICITY) = ValueArr(IIPARTYCT)
                        bArr(ISTATE) = RSTATE
                        bArr(IGSTRETTYPE) = ValueArr(IIPREGTYPE)
                        PARTY = ImportPartyMaster(bArr, MPartyRegTypeArr)
                    End If
                End If
            Catch
            End Try

            ' The header is keyed by bill number with ENTFLAG = 1. An existing header is left
            ' untouched, so several rows with the same bill number add several detail lines under
            ' one header.
            BKSRNO = GetValue(structY.Con, "SELECT SRNO FROM " & BKTABLE & " WHERE ENTFLAG = 1 AND BILL='" & SqlText(ValueArr(ISRNO)) & "'", False)
            If BKSRNO = 0 Then
                BKSRNO = GetNextId(structY.Con, BKTABLE, -1)
                ' A minimal row is inserted first to reserve SRNO, and the UPDATE below fills in
                ' the remaining columns.
                DBQuery(structY.Con, "INSERT INTO " & BKTABLE & " (SRNO,STATUS,ENTFLAG,BILL) VALUES (" & BKSRNO & ",0,1,'" & SqlText(ValueArr(ISRNO)) & "')", False, True, " SRNO=" & BKSRNO)
                Dim sQry As String = "UPDATE " & BKTABLE & " SET "
                sQry += "[DATE] = '" & SetDateInSaveFormat(ValueArr(IINVDATE)) & "'" & ",[BILL] = '" & SqlText(ValueArr(ISRNO)) & "',"
                sQry += "[TRADACC] = " & TRADACC & ",[PARTY] = " & PARTY & ",[CATEGORY] = " & CATEGORY & ",[AGENT]=" & AGENT & ",[AGENTNM]='" & SqlText(AGENTNM) & "',"
                sQry += "[TRADENM] = '" & SqlText(SANAME) & "',[PARTYNM] = '" & SqlText(ValueArr(IIPARTYNM)) & "',[PGSTNo] = '" & SqlText(ValueArr(IIPGSTIN)) & "'," & "[PARTYCT] = '" & SqlText(ValueArr(IIPARTYCT)) & "',"
                sQry += "[PSTATE] = '" & SqlText(RSTATE) & "',[BTYPE] = " & BTYPE & ",[BTYPESTR] = '" & BTYPESTR & "',"
                sQry += "[INVCTYPE] = " & INVCTYPE & ", [INVCTYPESTR] = '" & SqlText(INVCTYPESTR) & "',[GSTRATE] = " & SqlNum(ValueArr(IIGSTRATE)) & ","
                ' EXFORMAT is B2B when a GSTIN exists. Without one it is B2BUR for purchases and
                ' B2C otherwise.
                sQry += "[EXFORMAT]='" & IIf(ValueArr(IIPGSTIN) <> "", "B2B", IIf(iOptFlag = "PI", "B2BUR", "B2C")) & "',[REMARK] = '" & SqlText(ValueArr(IIREMARK)) & "',"
                ' Amount, TDS amount and pending amount all start equal to the invoice amount.
                sQry += "[AMOUNT] = " & SqlNum(ValueArr(IIAMOUNT)) & ",TAMTTDS=" & SqlNum(ValueArr(IIAMOUNT)) & ",PENDAMT=" & SqlNum(ValueArr(IIAMOUNT)) & ",APRATE=" & SqlNum(ValueArr(IIAPRATE))
                sQry += " WHERE SRNO=" & BKSRNO
                DBQuery(structY.Con, sQry, True, True, "")
            End If

            ' Spaces are stripped before Val, so "1 250.50" becomes 1250.5 instead of stopping at
            ' 1.
            ValueArr(IIGRATE) = Val(ValueArr(IIGRATE).ToString.Replace(" ", ""))

            ' The slots are 0 for total tax, 1 and 2 for the CGSTRT rate and amount, 3 and 4 for
            ' SGSTRT, 5 and 6 for IGSTRT, and 7 and 8 for cess. Unused slots stay 0.
            Dim CalCGSTrate(8) As Double
            ' For intrastate billing, a zero total rate is rebuilt from its two halves. Otherwise
            ' the total is split evenly, rounded to 3 decimals: 18 gives 9 and 9, and 5 gives 2.5
            ' and 2.5.
            If BTYPE = 1 Then
                If ValueArr(IIGSTRATE) = 0 Then
                    ValueArr(IIGSTRATE) = ValueArr(IIGSGSTRATE) + ValueArr(IIGCGSTRATE)
                Else
                    ValueArr(IIGSGSTRATE) = Math.Round(ValueArr(IIGSTRATE) / 2, 3)
                    ValueArr(IIGCGSTRATE) = Math.Round(ValueArr(IIGSTRATE) / 2, 3)
                End If
                CalCGSTrate(1) = ValueArr(IIGSGSTRATE)
                CalCGSTrate(3) = ValueArr(IIGCGSTRATE)
            Else
                ' For interstate billing, the total GST rate and the IGST rate are made equal,
                ' with whichever is nonzero winning.
                If ValueArr(IIGSTRATE) = 0 Then
                    ValueArr(IIGSTRATE) = ValueArr(IIGIGSTRATE)
                Else
                    ValueArr(IIGIGSTRATE) = ValueArr(IIGSTRATE)
                End If
                CalCGSTrate(5) = ValueArr(IIGIGSTRATE)
            End If

            ' A row with no goods name uses the GST rate text as the goods name, for example "18".
            If Trim(ValueArr(IIGNAME)) = "" Then ValueArr(IIGNAME) = ValueArr(IIGSTRATE).ToString
            If ValueArr(IIGNAME) <> "" Then
                Dim GOODS As Integer = 0
                Dim GOODDETSRNO As Integer = 0
                Dim bQty, bGross, bTaxable As Double

                ' Goods are matched by name and created when missing. The rethrow sends any
                ' failure to the outer handler, so no detail values are written.
                Try
                    GOODS = GetValue(structC.Con, "SELECT SRNO FROM GGOODS WHERE NAME = '" & SqlText(ValueArr(IIGNAME)) & "'", True)
                    If GOODS = 0 Then
                        Dim arrExp(IGGDOPSTOCK) As Object
                        PrintModule.afill(arrExp, "", 0)
                        arrExp(ISRNO) = 1
                        arrExp(IGTYPE) = IIf(Mid(ValueArr(IIGSTYPE), 1, 1) = "S", "Service", "Goods")
                        arrExp(IGNAME) = ValueArr(IIGNAME)
                        arrExp(IGHSNCD) = ValueArr(IIGHSNCD)
                        arrExp(IGSTRATE) = ValueArr(IIGSTRATE)
                        arrExp(IGMRP) = 0
                        arrExp(IGPURCHRT) = 0
                        arrExp(IGSALERT) = 0
                        arrExp(IGUNIT) = ValueArr(IIGUNIT)
                        GOODS = ImportGoodsMaster(arrExp)
                    End If
                Catch
                    Throw
                End Try
                ' The detail row points to the header through SLINK = BKSRNO.
                GOODDETSRNO = GetNextId(structY.Con, "GGOODDET", -1)
                DBQuery(structY.Con, "INSERT INTO GGOODDET (SRNO,FLAG,TYPE,SLINK) VALUES (" & GOODDETSRNO & "," & T_SALE & "," & T_PURCH & "," & BKSRNO & ")", False, True, " SRNO=" & GOODDETSRNO)
                ' A zero or negative quantity or rate is forced to 1 so the line still carries a
                ' value.
                If ValueArr(IIGQTY) <= 0 Then ValueArr(IIGQTY) = 1
                If ValueArr(IIGRATE) <= 0 Then ValueArr(IIGRATE) = 1

                ' bQty holds the gross value and bGross holds the discount. For qty 10 at rate
                ' 25.5, bQty is 255. A 10% discount gives 25.5 and a taxable value of 229.5. With
                ' no discount rate, the given discount amount is used.
                bQty = Math.Round(ValueArr(IIGQTY) * ValueArr(IIGRATE), 2)
                bGross = IIf(ValueArr(IIGDISCRATE) > 0, Math.Round(bQty * ValueArr(IIGDISCRATE) / 100, 2), ValueArr(IIGDISCAMT))
                bTaxable = Math.Round(bQty - bGross, 2)
                ' APRATE is a percentage applied to the computed tax. At APRATE 65, 9% of a
                ' taxable 1000 is 90, times 0.65 gives 58.5. Zero or non-numeric text leaves the
                ' full tax.
                Dim GSTFACTOR As Double = (Val(ValueArr(IIAPRATE)) / 100)
                If GSTFACTOR <> 0 Then
                    If BTYPE = 1 Then
                        CalCGSTrate(2) = Math.Round((bTaxable * CalCGSTrate(1) / 100) * GSTFACTOR, 2)
                        CalCGSTrate(4) = Math.Round((bTaxable * CalCGSTrate(3) / 100) * GSTFACTOR, 2)
                    Else
                        CalCGSTrate(6) = Math.Round((bTaxable * CalCGSTrate(5) / 100) * GSTFACTOR, 2)
                    End If

                Else
                    If BTYPE = 1 Then
                        CalCGSTrate(2) = Math.Round((bTaxable * CalCGSTrate(1) / 100), 2)
                        CalCGSTrate(4) = Math.Round((bTaxable * CalCGSTrate(3) / 100), 2)
                    Else
                        CalCGSTrate(6) = Math.Round((bTaxable * CalCGSTrate(5) / 100), 2)
                    End If

                End If

                ' A given cess amount is kept as is. Only when it is 0 and a cess rate exists is
                ' the amount computed from the taxable value.
                CalCGSTrate(7) = ValueArr(IIGCESSRATE)
                CalCGSTrate(8) = ValueArr(IIGCESSAMT)
                If CalCGSTrate(8) = 0 And CalCGSTrate(7) <> 0 Then
                    CalCGSTrate(8) = Math.Round((bTaxable * CalCGSTrate(7) / 100), 2)
                End If

                ' Total tax is the sum of the amount slots. Slots for the unused tax kind are
                ' still 0.
                CalCGSTrate(0) = Math.Round(CalCGSTrate(2) + CalCGSTrate(4) + CalCGSTrate(6) + CalCGSTrate(8), 2)

                Dim sQry As String = "UPDATE GGOODDET SET "
                sQry += "[DATE] = '" & SetDateInSaveFormat(ValueArr(IINVDATE)) & "'" & ",[REFNO] = '" & SqlText(ValueArr(ISRNO)) & "',"
                sQry += "[GOODS] = " & GOODS & ",[GNAME] = '" & SqlText(ValueArr(IIGNAME)) & "',[GCODE] = '" & SqlText(ValueArr(IIGHSNCD)) & "',[PARTY] = " & PARTY & ",[AGENT] = " & AGENT & ","
                sQry += "[UNITSTR] = '" & SqlText(ValueArr(IIGUNIT)) & "',[PARTYNM] = '" & SqlText(ValueArr(IIPARTYNM)) & "',[QTY] = " & SqlNum(ValueArr(IIGQTY)) & ","
                sQry += "[RATE] = " & SqlNum(ValueArr(IIGRATE)) & ",[GTOT1] = " & SqlNum(bQty) & ",[GDISC] = " & SqlNum(ValueArr(IIGDISCRATE)) & ",ROPT = 'R',"
                sQry += "[DISCAMT] = " & SqlNum(ValueArr(IIGDISCAMT)) & ", [GTAXABLE] = '" & SqlNum(bTaxable) & "',TAXES = 2,TAXESTR = 'External',[GSTRATE] = " & SqlNum(ValueArr(IIGSTRATE)) & ","

                sQry += "[CGSTRT]=" & SqlNum(CalCGSTrate(1)) & ",[CGST]=" & SqlNum(CalCGSTrate(2)) & ",[SGSTRT]=" & SqlNum(CalCGSTrate(3)) & ",[SGST]=" & SqlNum(CalCGSTrate(4)) & ",[IGSTRT]=" & SqlNum(CalCGSTrate(5)) & ",[IGST]=" & SqlNum(CalCGSTrate(6)) & ",[CESSRT]=" & SqlNum(CalCGSTrate(7)) & ",[CESS]=" & SqlNum(CalCGSTrate(8)) & ","
                ' The tax-exclusive columns all use the taxable value. The amount with tax is
                ' taxable plus total tax, and PROFITLS is set to the taxable value as well.
                sQry += "[RATEWOTAX] = " & SqlNum(ValueArr(IIGRATE)) & ",[GROSSWOTAX] = " & SqlNum(bTaxable) & ",[AMTWITHTAX] = " & SqlNum(bTaxable + CalCGSTrate(0)) & ",IRATEWOTAX = " & SqlNum(ValueArr(IIGRATE)) & ","
                sQry += "IGROSSWOTAX = " & SqlNum(bTaxable) & ",IAMTWITHTAX = " & SqlNum(bTaxable + CalCGSTrate(0)) & ",IDISCAMT=0,IGTAXABLE = " & SqlNum(bTaxable) & ",[PROFITLS]=" & SqlNum(bTaxable)

                sQry += " WHERE SRNO=" & GOODDETSRNO
                DBQuery(structY.Con, sQry, True, True, "")
            End If
        Catch ex As Exception
            ' Only the message is shown. Rows already inserted stay in place, and the caller still
            ' receives True.
            MsgBox(Err.Description)
        End Try

        Return True

    End Function
End Class
End Namespace
