' Imports a grid of expense documents into the GEXPENDITURE table and posts each new one to
' account balances and ledger lines. The click handler walks DGrdLst row by row and resolves the
' expense account and supplier. It skips rows already stored under the same document number and
' date, inserts a keyed record and fills it with an update. It then posts balances through
' PostEntToBal and ledger lines through PostToLedg, shaped by the GDEFSLPOST setup flag, the
' reverse-charge column and the bill type (2 uses the IGST columns, any other value SGST and
' CGST).
Imports Microsoft.Office.Interop
Imports mySWTOOL.melraRel
Imports myGTOOL.IMSGSTTOOL

Namespace ValriLio
Partial Public Class G2AIMPORT
    Inherits Form


    ''' <summary>
    ''' Any failure stops the whole import at the failing row. Rows handled before it keep their
    ''' inserts and postings, because each statement is sent on its own.
    ''' </summary>
    Private Sub BtnImportDg_Click(sender As Object, e As EventArgs) Handles BtnImportDg.Click
        Try
            ' Despite its name, RCCount holds the supplier's party id from GetXLPartyId. That id
            ' is written to PARTY and used as the credit account in every posting.
            Dim RCCount As Integer = 0
            Dim Result As Integer = 0
            Dim DocCat As Integer = 1
            Dim DbExpId As Integer = 0
            Dim DbExpNm As String = ""
            Dim PartyArea As String = ""
            Dim PartyCity As String = ""
            ' The bar's maximum is the row count and its step is 1, so it advances once per row,
            ' whether the row was imported or skipped.
            PrgBar.ShowPrgsForm("PLEASE WAIT - B2B")
            PrgBar.ProgressBar1.Step = 1
            PrgBar.ProgressBar1.Value = 0
            PrgBar.ProgressBar1.Maximum = DGrdLst.RowCount
            For cnt As Integer = 0 To DGrdLst.RowCount - 1
                Try
                    Dim RcDt() As Object = New Object(9) {}
                    ' DgExpAc may carry the account name padded to 100 characters with the account
                    ' id appended. For example, a 102-character value ending in "57" gives id 57
                    ' and the trimmed first 100 characters as the name.
                    DbExpNm = DGrdLst.Item("DgExpAc", cnt).Value
                    If DbExpNm.Length > 100 Then
                        DbExpId = Val(Mid(DbExpNm, 101))
                        DbExpNm = Mid(DbExpNm, 1, 100).Trim
                    Else
                        ' With no id packed in the cell, the account picked in TxtTradAcNm applies
                        ' to the row, its id taken from the last entry of HelpValues. If that box
                        ' is blank, the row is stored with expense id 0 and an empty name.
                        If TxtTradAcNm.Text.Trim <> "" Then
                            DbExpId = TxtTradAcNm.HelpValues(TxtTradAcNm.HelpValues.Length - 1)
                            DbExpNm = TxtTradAcNm.Text
                        Else
                            DbExpId = 0
                            DbExpNm = ""
                        End If
                    End If

                    ' Category 2 marks a reverse-charge document (DgREVCHRG = "Y"). Every other
                    ' value, including blank, gives category 1. The category picks the posting
                    ' pattern below.
                    DocCat = IIf(DGrdLst.Item("DgREVCHRG", cnt).Value = "Y", 2, 1)
                    ' Rows whose invoice amount is zero or negative are passed over entirely:
                    ' nothing is inserted or posted.
                    If DGrdLst.Item("DgIAmount", cnt).Value > 0 Then
                        ' This is the duplicate check. A nonzero SRNO means a record with OPTFLAG
                        ' 1 and the same document number and date string already exists, so the
                        ' row is skipped. Quotes are doubled so that names containing an
                        ' apostrophe don't break the SQL, and appending "" turns an empty cell
                        ' into an empty string.
                        Result = GetValue(structY.Con, "SELECT SRNO FROM GEXPENDITURE WHERE OPTFLAG=1 AND DOCNO = '" & Replace(DGrdLst.Item("DgDocNo", cnt).Value & "", "'", "''") & "' AND DOCDATE ='" & Replace(DGrdLst.Item("DgDocDtS", cnt).Value & "", "'", "''") & "'", True)
                        If Result = 0 Then
                            ' PartyArea and PartyCity are handed to GetXLPartyId with the party
                            ' name and GST number. Whatever they hold after the call is written to
                            ' PARTYAREA and PARTYCT.
                            RCCount = GetXLPartyId(DGrdLst.Item("DgPARTYNM", cnt).Value, DGrdLst.Item("DgGSTNO", cnt).Value, T_SUPPLIER, PartyArea, PartyCity)
                            ' The update text is built before the record is inserted with only its
                            ' key, and the update then fills every field, keyed by the same SRNO.
                            Result = GetNextId(structY.Con, "GEXPENDITURE", -1)
                            ' AMOUNT and GROSSWOTAX both take the taxable value, while TOTAL takes
                            ' the invoice amount. CMONTH is derived from DgDocDt, whereas DOCDATE
                            ' stores the DgDocDtS text that the duplicate check compares against.
                            Dim UpdSql As String = "UPDATE GEXPENDITURE SET [DOCDATE] = '" & Replace(DGrdLst.Item("DgDocDtS", cnt).Value & "", "'", "''") & "',[DOCNO] = '" & Replace(DGrdLst.Item("DgDocNo", cnt).Value & "", "'", "''") & "',[BTYPE] = " & CDbl(DGrdLst.Item("DgBType", cnt).Value) & ",[BTYPESTR] = '" & Replace(DGrdLst.Item("DgBTypeStr", cnt).Value & "", "'", "''") & "'," _
                                   & "[EXPENDID] = " & DbExpId & ",[EXPENDNM] = '" & Replace(DbExpNm, "'", "''") & "',EXTYPE = 0,[TAXES] = 0,ITCVAL = 3," _
                                   & "[PARTY] = " & RCCount & ",[PARTYNM] = '" & Replace(DGrdLst.Item("DgPARTYNM", cnt).Value & "", "'", "''") & "',[PGSTNO] = '" & Replace(DGrdLst.Item("DgGSTNO", cnt).Value & "", "'", "''") & "'," _
                                   & "[PARTYAREA] = '" & Replace(PartyArea, "'", "''") & "'," _
                                   & "[PARTYCT] = '" & Replace(PartyCity, "'", "''") & "',[PSTATE] = '" & Replace(DGrdLst.Item("DgPSTATE", cnt).Value & "", "'", "''") & "',[CATEGORY] = " & DocCat & "," _
                                   & "[GSTRATE] = " & CDbl(DGrdLst.Item("DgGSTRt", cnt).Value) & ",CMONTH = " & GetMon(DGrdLst.Item("DgDocDt", cnt).Value, False) & "," _
                                   & "AMOUNT = " & CDbl(DGrdLst.Item("DgTaxable", cnt).Value) & ",GROSSWOTAX = " & CDbl(DGrdLst.Item("DgTaxable", cnt).Value) & "," _
                                   & "CAMT =" & CDbl(DGrdLst.Item("DgCGSTVl", cnt).Value) & ",SAMT =" & CDbl(DGrdLst.Item("DgSGSTVl", cnt).Value) & "," _
                                   & "IAMT = " & CDbl(DGrdLst.Item("DgIGSTVl", cnt).Value) & ",CSAMT =" & CDbl(DGrdLst.Item("DgCESSVl", cnt).Value) & "," _
                                   & "RNDTYPE=3,TOTAL =" & CDbl(DGrdLst.Item("DgIAmount", cnt).Value) & "" _
                                   & " WHERE [SRNO] = " & Result & ""
                            DBQuery(structY.Con, "INSERT INTO GEXPENDITURE (SRNO,OPTFLAG,BCLINK) VALUES (" & Result & ",1,0)", True, True, " SRNO=" & Result)
                            DBQuery(structY.Con, UpdSql, False, True, "")
                            ' MONTH2A is copied in a separate statement after the main update, so
                            ' it picks up the CMONTH value that update has just written.
                            DBQuery(structY.Con, "UPDATE GEXPENDITURE SET MONTH2A=CMONTH where [SRNO] = " & Result, False, True, "")

                            ' RcDt is the ledger row handed to PostToLedg. Its date, reference and
                            ' link to the new SRNO stay fixed, while the amount and the debit and
                            ' credit accounts are rewritten before each further PostToLedg call.
                            RcDt(LDATE) = DGrdLst.Item("DgDocDtS", cnt).Value
                            RcDt(LADATE) = RcDt(LDATE)
                            RcDt(LREFNO) = DGrdLst.Item("DgDocNo", cnt).Value
                            RcDt(LREMARK) = ""
                            RcDt(LLINK) = Result
                            RcDt(LDBACC) = DbExpId
                            RcDt(LCRACC) = RCCount
                            ' When GDEFSLPOST is "Y", the expense account is debited with the full
                            ' invoice amount and no input-tax accounts are touched. Otherwise the
                            ' expense gets only the taxable value, and the taxes go to the
                            ' input-tax accounts.
                            If GSetupArr(GDEFSLPOST) = "Y" Then
                                If DocCat = 2 Then
                                    ' In reverse charge under this setting, the expense carries
                                    ' the tax: it is debited with the invoice amount, while the
                                    ' party is credited only the taxable value and the
                                    ' reverse-charge output accounts take each tax. Taxable 1000
                                    ' and IGST 180 give an expense debit of 1180, a party credit
                                    ' of 1000 and a credit of 180 to RC_OUTPUTIGSTAC.
                                    PostEntToBal(DbExpId, DEBIT, ADDITION, DGrdLst.Item("DgIAmount", cnt).Value)
                                    PostEntToBal(RCCount, CREDIT, ADDITION, DGrdLst.Item("DgTaxable", cnt).Value)
                                    If DGrdLst.Item("DgBType", cnt).Value = 2 Then
                                        PostEntToBal(RC_OUTPUTIGSTAC, CREDIT, ADDITION, DGrdLst.Item("DgIGSTVl", cnt).Value)
                                    Else
                                        PostEntToBal(RC_OUTPUTSGSTAC, CREDIT, ADDITION, DGrdLst.Item("DgSGSTVl", cnt).Value)
                                        PostEntToBal(RC_OUTPUTCGSTAC, CREDIT, ADDITION, DGrdLst.Item("DgCGSTVl", cnt).Value)
                                    End If
                                    PostEntToBal(RC_OUTPUTCESSAC, CREDIT, ADDITION, DGrdLst.Item("DgCESSVl", cnt).Value)
                                    ' The ledger splits what the balances post as one debit. One
                                    ' line carries the taxable value from expense to party, and
                                    ' then one line per nonzero tax moves it from the expense
                                    ' account to its output account, since LDBACC is left as
                                    ' DbExpId.
                                    RcDt(LAMNT) = DGrdLst.Item("DgTaxable", cnt).Value
                                    PostToLedg(RcDt, False, L_GEXPENDITURE)
                                    If DGrdLst.Item("DgBType", cnt).Value = 2 Then
                                        If DGrdLst.Item("DgIGSTVl", cnt).Value > 0 Then
                                            RcDt(LAMNT) = DGrdLst.Item("DgIGSTVl", cnt).Value
                                            RcDt(LCRACC) = RC_OUTPUTIGSTAC
                                            PostToLedg(RcDt, False, L_GEXPENDITURE)
                                        End If
                                    Else
                                        If DGrdLst.Item("DgSGSTVl", cnt).Value > 0 Then
                                            RcDt(LAMNT) = DGrdLst.Item("DgSGSTVl", cnt).Value
                                            RcDt(LCRACC) = RC_OUTPUTSGSTAC
                                            PostToLedg(RcDt, False, L_GEXPENDITURE)
                                        End If
                                        If DGrdLst.Item("DgCGSTVl", cnt).Value > 0 Then
                                            RcDt(LAMNT) = DGrdLst.Item("DgCGSTVl", cnt).Value
                                            RcDt(LCRACC) = RC_OUTPUTCGSTAC
                                            PostToLedg(RcDt, False, L_GEXPENDITURE)
                                        End If
                                    End If
                                    If DGrdLst.Item("DgCESSVl", cnt).Value > 0 Then
                                        RcDt(LAMNT) = DGrdLst.Item("DgCESSVl", cnt).Value
                                        RcDt(LCRACC) = RC_OUTPUTCESSAC
                                        PostToLedg(RcDt, False, L_GEXPENDITURE)
                                    End If
                                Else
                                    ' For a normal document under this setting, balances and
                                    ' ledger each take a single entry of the invoice amount from
                                    ' expense to party.
                                    PostEntToBal(DbExpId, DEBIT, ADDITION, DGrdLst.Item("DgIAmount", cnt).Value)
                                    PostEntToBal(RCCount, CREDIT, ADDITION, DGrdLst.Item("DgIAmount", cnt).Value)
                                    RcDt(LAMNT) = DGrdLst.Item("DgIAmount", cnt).Value
                                    PostToLedg(RcDt, False, L_GEXPENDITURE)
                                End If
                            Else
                                If DocCat = 2 Then
                                    ' Under the other setting, reverse charge posts the taxable
                                    ' value between expense and party. Each tax is both debited to
                                    ' its input account and credited to its reverse-charge output
                                    ' account, so the party owes only the taxable value.
                                    PostEntToBal(DbExpId, DEBIT, ADDITION, DGrdLst.Item("DgTaxable", cnt).Value)
                                    PostEntToBal(RCCount, CREDIT, ADDITION, DGrdLst.Item("DgTaxable", cnt).Value)
                                    If DGrdLst.Item("DgBType", cnt).Value = 2 Then
                                        ' Balance entries for tax are posted even when the tax
                                        ' value is zero. Ledger lines for tax are written only
                                        ' when the value is above zero.
                                        PostEntToBal(INPUTIGSTAC, DEBIT, ADDITION, DGrdLst.Item("DgIGSTVl", cnt).Value)
                                        PostEntToBal(RC_OUTPUTIGSTAC, CREDIT, ADDITION, DGrdLst.Item("DgIGSTVl", cnt).Value)
                                    Else
                                        PostEntToBal(INPUTSGSTAC, DEBIT, ADDITION, DGrdLst.Item("DgSGSTVl", cnt).Value)
                                        PostEntToBal(RC_OUTPUTSGSTAC, CREDIT, ADDITION, DGrdLst.Item("DgSGSTVl", cnt).Value)
                                        PostEntToBal(INPUTCGSTAC, DEBIT, ADDITION, DGrdLst.Item("DgCGSTVl", cnt).Value)
                                        PostEntToBal(RC_OUTPUTCGSTAC, CREDIT, ADDITION, DGrdLst.Item("DgCGSTVl", cnt).Value)
                                    End If
                                    PostEntToBal(INPUTCESSAC, DEBIT, ADDITION, DGrdLst.Item("DgCESSVl", cnt).Value)
                                    PostEntToBal(RC_OUTPUTCESSAC, CREDIT, ADDITION, DGrdLst.Item("DgCESSVl", cnt).Value)
                                    RcDt(LAMNT) = DGrdLst.Item("DgTaxable", cnt).Value
                                    PostToLedg(RcDt, False, L_GEXPENDITURE)
                                    If DGrdLst.Item("DgBType", cnt).Value = 2 Then
                                        If DGrdLst.Item("DgIGSTVl", cnt).Value > 0 Then
                                            RcDt(LAMNT) = DGrdLst.Item("DgIGSTVl", cnt).Value
                                            ' Both accounts are replaced here, so each tax line
                                            ' runs from an input-tax account to its output account
                                            ' and never touches expense or party.
                                            RcDt(LDBACC) = INPUTIGSTAC
                                            RcDt(LCRACC) = RC_OUTPUTIGSTAC
                                            PostToLedg(RcDt, False, L_GEXPENDITURE)
                                        End If
                                    Else
                                        If DGrdLst.Item("DgSGSTVl", cnt).Value > 0 Then
                                            RcDt(LAMNT) = DGrdLst.Item("DgSGSTVl", cnt).Value
                                            RcDt(LDBACC) = INPUTSGSTAC
                                            RcDt(LCRACC) = RC_OUTPUTSGSTAC
                                            PostToLedg(RcDt, False, L_GEXPENDITURE)
                                        End If
                                        If DGrdLst.Item("DgCGSTVl", cnt).Value > 0 Then
                                            RcDt(LAMNT) = DGrdLst.Item("DgCGSTVl", cnt).Value
                                            RcDt(LDBACC) = INPUTCGSTAC
                                            RcDt(LCRACC) = RC_OUTPUTCGSTAC
                                            PostToLedg(RcDt, False, L_GEXPENDITURE)
                                        End If
                                    End If
                                    If DGrdLst.Item("DgCESSVl", cnt).Value > 0 Then
                                        RcDt(LAMNT) = DGrdLst.Item("DgCESSVl", cnt).Value
                                        RcDt(LDBACC) = INPUTCESSAC
                                        RcDt(LCRACC) = RC_OUTPUTCESSAC
                                        PostToLedg(RcDt, False, L_GEXPENDITURE)
                                    End If
                                Else
                                    ' For a normal document under this setting, the expense and
                                    ' input-tax debits together equal the party credit of the
                                    ' invoice amount. For example, taxable 1000, SGST 90 and CGST
                                    ' 90 give debits of 1000, 90 and 90 against a credit of 1180.
                                    PostEntToBal(DbExpId, DEBIT, ADDITION, DGrdLst.Item("DgTaxable", cnt).Value)
                                    If DGrdLst.Item("DgBType", cnt).Value = 2 Then
                                        PostEntToBal(INPUTIGSTAC, DEBIT, ADDITION, DGrdLst.Item("DgIGSTVl", cnt).Value)
                                    Else
                                        PostEntToBal(INPUTSGSTAC, DEBIT, ADDITION, DGrdLst.Item("DgSGSTVl", cnt).Value)
                                        PostEntToBal(INPUTCGSTAC, DEBIT, ADDITION, DGrdLst.Item("DgCGSTVl", cnt).Value)
                                    End If
                                    PostEntToBal(INPUTCESSAC, DEBIT, ADDITION, DGrdLst.Item("DgCESSVl", cnt).Value)
                                    PostEntToBal(RCCount, CREDIT, ADDITION, DGrdLst.Item("DgIAmount", cnt).Value)
                                    RcDt(LAMNT) = DGrdLst.Item("DgTaxable", cnt).Value
                                    PostToLedg(RcDt, False, L_GEXPENDITURE)
                                    If DGrdLst.Item("DgBType", cnt).Value = 2 Then
                                        If DGrdLst.Item("DgIGSTVl", cnt).Value > 0 Then
                                            ' Only the debit account changes, so each tax ledger
                                            ' line stays credited to the party, matching the
                                            ' party's single invoice-amount credit in the
                                            ' balances.
                                            RcDt(LDBACC) = INPUTIGSTAC
                                            RcDt(LAMNT) = DGrdLst.Item("DgIGSTVl", cnt).Value
                                            PostToLedg(RcDt, False, L_GEXPENDITURE)
                                        End If
                                    Else
                                        If DGrdLst.Item("DgSGSTVl", cnt).Value > 0 Then
                                            RcDt(LDBACC) = INPUTSGSTAC
                                            RcDt(LAMNT) = DGrdLst.Item("DgSGSTVl", cnt).Value
                                            PostToLedg(RcDt, False, L_GEXPENDITURE)
                                        End If
                                        If DGrdLst.Item("DgCGSTVl", cnt).Value > 0 Then
                                            RcDt(LDBACC) = INPUTCGSTAC
                                            RcDt(LAMNT) = DGrdLst.Item("DgCGSTVl", cnt).Value
                                            PostToLedg(RcDt, False, L_GEXPENDITURE)
                                        End If
                                    End If
                                    If DGrdLst.Item("DgCESSVl", cnt).Value > 0 Then
                                        RcDt(LDBACC) = INPUTCESSAC
                                        RcDt(LAMNT) = DGrdLst.Item("DgCESSVl", cnt).Value
                                        PostToLedg(RcDt, False, L_GEXPENDITURE)
                                    End If
                                End If
                            End If
                        End If
                    End If
                Catch ex As Exception
                    ' The progress form is closed before rethrowing so it doesn't stay open. The
                    ' rethrow ends the loop and reaches the outer handler, which shows the
                    ' message.
                    PrgBar.Close()
                    Throw
                End Try
                ' This runs for every row that didn't throw, including rows skipped as duplicates
                ' or as non-positive amounts.
                PrgBar.ShowProgress()
            Next
            PrgBar.Close()
            ' The success message appears after every row has been processed, whether or not any
            ' row was actually inserted.
            MsgBox("DATA IMPORTED SUCCESSFULLY ...!")
        Catch
            ' This handler catches both the rethrown row failure and any error raised before the
            ' loop. It reports only the error description, not which row failed.
            MsgBox(Err.Description)
        End Try
    End Sub


End Class
End Namespace
