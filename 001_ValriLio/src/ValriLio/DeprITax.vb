' Builds a depreciation statement for fixed-asset accounts and fills it into an HTML report
' template. GetDeprDetail reads each fixed-asset party and its ledger lines. It groups them by
' asset block and by name and rate into 15-slot records, then works out full-rate and half-rate
' depreciation in a final pass. RepDeprStatement calls it, adds a bold totals row and passes the
' rows with their column placeholders to PrintReportArr. GetBlockofAsset turns the block number
' that indexes those groups into a block name.
Imports mySWTOOL.melraRel

Namespace ValriLio
Module DeprITax
    ''' <summary>
    ''' Loop counter shared by the For loops in both report functions instead of a local variable.
    ''' </summary>
    Dim i As Integer = 0
    ''' <summary>
    ''' Any id other than 1 to 4, including 0, falls through to the default Buildings. The ids match
    ''' the BLOASST values that index the five groups in GetDeprDetail.
    ''' </summary>
    Public Function GetBlockofAsset(ByVal Basstid As Integer) As String
        GetBlockofAsset = "Buildings"
        Select Case Basstid
            Case 1 : GetBlockofAsset = "Furniture and Fittings"
            Case 2 : GetBlockofAsset = "Machinery and Plants"
            Case 3 : GetBlockofAsset = "Intangible assets"
            Case 4 : GetBlockofAsset = "Ships"
        End Select
    End Function
    Public Function RepDeprStatement() As String
        Try
            ' Without the template nothing is read or filled and no message is shown.
            If My.Computer.FileSystem.FileExists(BLANKREPORTPATH & "\GSTREPORT\DEPSTATE.HTML") = True Then
                Dim recarr As New ArrayList
                Dim recarr1 As New ArrayList
                ' TOTArr has 11 slots (0 to 10), one per printed column. ColDepth has 12, so slot
                ' 0 can hold the rows and slots 1 to 11 the placeholders.
                Dim TOTArr(10) As Object, ColDepth(TOTArr.Length) As Object
                Dim AsstSrno As Integer = 0, opnamt As Integer = 0
                filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\GSTREPORT\DEPSTATE.HTML")
                ' Placeholders 1 to 11 follow the order of record slots 0 to 10 built by
                ' GetDeprDetail: name, rate, opening, the two addition groups, deductions, total,
                ' the two depreciation parts, total depreciation and net balance.
                ColDepth(1) = "?asstnm?"
                ColDepth(2) = "?deprrate?"
                ColDepth(3) = "?opnbal?"
                ColDepth(4) = "?up0310?"
                ColDepth(5) = "?Af0310?"
                ColDepth(6) = "?ded?"
                ColDepth(7) = "?totamt?"
                ColDepth(8) = "?DepUpt?"
                ColDepth(9) = "?DepAft?"
                ColDepth(10) = "?totdepr?"
                ColDepth(11) = "?netbal?"
                RPSREG.SetReportHead(recarr, "DEPRECIATION STATEMENT", False, "", False, False)
                ' Passing -1 reports every fixed asset. TOTArr comes back with slots 2 to 10
                ' summed, and recarr1 with one row per asset plus transaction rows when the detail
                ' box is checked.
                GetDeprDetail(-1, recarr1, TOTArr, FrmHavala.ChkDetail.Checked)
                If recarr1.Count = 0 Then
                    ' With no assets, TOTArr is reallocated at the same 11-slot size, which clears
                    ' it, and is filled as one blank row so the table still renders.
                    ReDim TOTArr(TOTArr.Length - 1)
                    afill(TOTArr, HtmlSpace(0), 0)
                    recarr1.Add(TOTArr)
                ElseIf recarr1.Count > 1 Then
                    ' A totals row is added only for two or more rows. Slot 1 has no meaningful
                    ' rate total, so it is blanked before every cell is wrapped in bold.
                    TOTArr(0) = "<B>Total</B>" : TOTArr(1) = ""
                    For i = 0 To TOTArr.Length - 1
                        TOTArr(i) = "<b>" & TOTArr(i) & "</b>"
                    Next
                    recarr1.Add(TOTArr)
                End If
                ' Slot 0 carries the row list, which PrintReportArr receives under the DEPREC1 key
                ' together with the placeholders.
                ColDepth(0) = recarr1
                recarr.Add(New Object() {"DEPREC1", ColDepth})
                filestr = PrintReportArr(recarr, filestr)
            End If
        Catch ex As Exception
            ' Errors are shown in a message box and the function still returns normally.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Returns the sum of total depreciation (slot 9) over all asset records. An xFxAcc above 0
    ''' limits the work to that one party, and TransArr and TotArr are filled only when supplied.
    ''' </summary>
    Public Function GetDeprDetail(Optional ByVal xFxAcc As Integer = -1, Optional ByRef TransArr As ArrayList = Nothing, Optional ByRef TotArr() As Object = Nothing, Optional ByVal PrintDet As Boolean = False) As Double
        ' One list per asset block 0 to 4, indexed by the party's BLOASST value.
        Dim tarr(4) As ArrayList, totdepr As Double = 0, bsar As Integer = 0, j As Integer = 0
        Dim cmd As OleDb.OleDbCommand = Nothing, dr As OleDb.OleDbDataReader = Nothing
        Try
            tarr(0) = New ArrayList
            tarr(1) = New ArrayList
            tarr(2) = New ArrayList
            tarr(3) = New ArrayList
            tarr(4) = New ArrayList
            Dim reco As Boolean = False, partynm As String = ""
            Dim deprate As Double = 0, partyno As Integer = 0, Amount As Double = 0, dt As String = "", ppartynm As String = "", rowtype As String = ""
            ' Each asset record has 15 slots: 0 name, 1 rate, 2 opening, 3 and 4 additions split
            ' by the day cut-off, 5 deductions, 6 total, 7 and 8 full and half-rate depreciation,
            ' 9 their sum, 10 net, 11 to 13 sales matched to slots 2 to 4, and 14 the list of
            ' detail rows.
            Dim recarr(14) As String, newr As Boolean = True
            ' Journal ledger lines whose LINK equals this value are not treated as movements
            ' below.
            Dim opnamt As Integer = GetValue(structC.Con, "SELECT DEPRAC FROM PARTY WHERE SRNO=" & SetupArr(DEPRAC), True)
            If xFxAcc > 0 Then
                cmd = New OleDb.OleDbCommand("SELECT * FROM PARTY WHERE SRNO = " & xFxAcc & " ORDER BY NAME", structC.Con)
            Else
                cmd = New OleDb.OleDbCommand("SELECT * FROM PARTY WHERE PTYPE = 'Fixed Asset' ORDER BY NAME", structC.Con)
            End If
            dr = cmd.ExecuteReader
            While dr.Read
                deprate = dr.Item("DEPRATE") : bsar = dr.Item("BLOASST")
                ' Reads only ledger lines where this asset is the debit account, oldest first.
                structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM LEDGER WHERE DBACC = " & dr.Item("SRNO") & " ORDER BY DATE", structY.Con)
                structY.Dr = structY.Cmd.ExecuteReader
                ' The first Read positions on the first line so the Do loop can process it before
                ' advancing. HasRows separates assets that have no ledger lines.
                structY.Dr.Read()
                If structY.Dr.HasRows() Then
                    Do
                        newr = True
                        ' Matching journal lines go to the opening-balance branch instead of being
                        ' added as movements.
                        If (structY.Dr!ENTTYPE = Transactions.L_JOUR And opnamt = structY.Dr!LINK) Then newr = False
                        If newr = True Then
                            ReDim recarr(14)
                            afill(recarr, "", 0)
                            ' Whichever side is the fixed asset supplies the asset name and
                            ' account. The other side's name labels the detail row.
                            If structY.Dr!DPARTYTY.ToString = "Fixed Asset" Then
                                partyno = structY.Dr!DBACC : ppartynm = structY.Dr!DPARTYNM.ToString : recarr(0) = structY.Dr!CPARTYNM.ToString
                            Else
                                partyno = structY.Dr!CRACC : ppartynm = structY.Dr!CPARTYNM.ToString : recarr(0) = structY.Dr!DPARTYNM.ToString
                            End If
                            Amount = Math.Abs(structY.Dr!Amount) : dt = structY.Dr!DATE.ToString : recarr(6) = SetDateInShowFormat(dt)
                            partynm = ppartynm : reco = False
                            'check in array and put the data here..................
                            For j = 0 To tarr(bsar).Count - 1
                                If tarr(bsar)(j)(0) = partynm And tarr(bsar)(j)(1) = deprate Then reco = True : Exit For
                            Next
                            If reco = False Then
                                Dim asstrec(14) As Object
                                afill(asstrec, 0, 0)
                                asstrec(0) = partynm : asstrec(1) = deprate
                                asstrec(14) = New ArrayList()
                                ' The opening balance is fetched only when the record is first
                                ' created, and it appears only on that record's first detail row.
                                asstrec(2) = GetValue(structY.Con, "SELECT OPBAL FROM BALANCE WHERE SRNO = " & partyno, True)
                                recarr(2) = asstrec(2)
                                tarr(bsar).Add(asstrec)
                            End If
                            If structY.Dr!Amount > 0 Then
                                ' Counts days from the entry to 31 March after CurrYear. Additions
                                ' 179 or more days before it go to slot 3, later ones to slot 4,
                                ' which the final pass charges at half the rate.
                                Dim Days As Integer = GetDateDifference(dt, CurrYear + 1 & "0331", True)
                                If Days >= 179 Then
                                    tarr(bsar)(j)(3) += Amount : recarr(3) = Amount
                                Else
                                    tarr(bsar)(j)(4) += Amount : recarr(4) = Amount
                                End If
                            Else
                                ' Negative amounts are deductions, stored as positive values.
                                tarr(bsar)(j)(5) += Amount : recarr(5) = Amount
                            End If
                            Try
                                Dim zerored As Boolean = False
                                If structY.Dr!Amount < 0 Then
                                    Dim srno As Integer = 0
                                    Select Case structY.Dr!EntType
                                        Case Transactions.L_CASH
                                            ' A positive FXSALE value n on the linked cash, bank
                                            ' or journal entry sends the deduction to slot 10 + n.
                                            ' So 1, 2 and 3 select the sale slots for opening,
                                            ' early and late additions, and any error here is
                                            ' ignored by the empty Catch.
                                            srno = GetValue(structY.Con, "SELECT FXSALE FROM CBOOK WHERE SRNO=" & structY.Dr!LINK, False)
                                            If srno > 0 Then
                                                srno -= 1 : tarr(bsar)(j)(11 + srno) += Amount : zerored = True
                                            End If
                                        Case Transactions.L_BANK
                                            srno = GetValue(structY.Con, "SELECT FXSALE FROM BBOOK WHERE SRNO=" & structY.Dr!LINK, False)
                                            If srno > 0 Then
                                                srno -= 1 : tarr(bsar)(j)(11 + srno) += Amount : zerored = True
                                            End If
                                        Case Transactions.L_JOUR
                                            srno = GetValue(structY.Con, "SELECT FXSALE FROM JOUR WHERE SRNO=" & structY.Dr!LINK, False)
                                            If srno > 0 Then
                                                srno -= 1 : tarr(bsar)(j)(11 + srno) += Amount : zerored = True
                                            End If
                                    End Select
                                    ' Without an FXSALE link, the deduction goes to the first pool
                                    ' (opening, early additions, late additions) that covers it,
                                    ' and to none if none does. For example, opening 5000, early
                                    ' additions 10000 and a deduction of 8000 put 8000 in slot 12.
                                    If zerored = False Then
                                        If tarr(bsar)(j)(2) >= Amount Then
                                            tarr(bsar)(j)(11) += Amount
                                        ElseIf tarr(bsar)(j)(3) >= Amount Then
                                            tarr(bsar)(j)(12) += Amount
                                        ElseIf tarr(bsar)(j)(4) >= Amount Then
                                            tarr(bsar)(j)(13) += Amount
                                        End If
                                    End If
                                End If
                            Catch
                            End Try
                            ' The running total is recomputed after every line: opening plus both
                            ' addition groups minus deductions.
                            tarr(bsar)(j)(6) = tarr(bsar)(j)(2) + tarr(bsar)(j)(3) + tarr(bsar)(j)(4) - tarr(bsar)(j)(5)
                            tarr(bsar)(j)(14).Add(recarr)
                        Else
                            ' Uses the party's own trimmed name, so records created here are
                            ' matched by PARTY name and rate.
                            partynm = dr!NAME.ToString.Trim
                            Dim opnbal As Double = GetValue(structY.Con, "SELECT OPBAL FROM BALANCE WHERE SRNO = " & dr!SRNO, True)
                            If opnbal <> 0 Then
                                reco = False
                                For j = 0 To tarr(bsar).Count - 1
                                    If tarr(bsar)(j)(0) = partynm And tarr(bsar)(j)(1) = deprate Then reco = True : Exit For
                                Next
                                If reco = False Then
                                    Dim asstrec(14) As Object
                                    afill(asstrec, 0, 0)
                                    asstrec(0) = partynm : asstrec(1) = deprate : asstrec(2) = opnbal : asstrec(6) = opnbal
                                    asstrec(14) = New ArrayList()
                                    ' Only a positive opening gets a provisional full-rate
                                    ' depreciation. The final pass recalculates slots 7, 9 and 10
                                    ' for every record.
                                    If asstrec(2) > 0 Then
                                        asstrec(7) = Math.Round(asstrec(2) * asstrec(1) / 100, 2, MidpointRounding.AwayFromZero)
                                    End If
                                    asstrec(9) = asstrec(7) + asstrec(8)
                                    tarr(bsar).Add(asstrec)
                                Else
                                    ' This value is replaced in the final pass.
                                    If tarr(bsar)(j)(3) > 0 Then
                                        tarr(bsar)(j)(7) = Math.Round(opnbal * tarr(bsar)(j)(1) / 100, 2, MidpointRounding.AwayFromZero)
                                    End If
                                End If
                            End If
                        End If
                    Loop While structY.Dr.Read
                Else
                    ' An asset with no ledger lines is listed only when its opening balance is
                    ' nonzero, following the same rules as the branch above.
                    partynm = dr!NAME.ToString.Trim
                    Dim opnbal As Double = GetValue(structY.Con, "SELECT OPBAL FROM BALANCE WHERE SRNO = " & dr!SRNO, True)
                    If opnbal <> 0 Then
                        reco = False
                        For j = 0 To tarr(bsar).Count - 1
                            If tarr(bsar)(j)(0) = partynm And tarr(bsar)(j)(1) = deprate Then reco = True : Exit For
                        Next
                        If reco = False Then
                            Dim asstrec(14) As Object
                            afill(asstrec, 0, 0)
                            asstrec(0) = partynm : asstrec(1) = deprate : asstrec(2) = opnbal : asstrec(6) = opnbal
                            asstrec(14) = New ArrayList()
                            If asstrec(2) > 0 Then
                                asstrec(7) = Math.Round(asstrec(2) * asstrec(1) / 100, 2, MidpointRounding.AwayFromZero)
                            End If
                            asstrec(9) = asstrec(7) + asstrec(8)
                            tarr(bsar).Add(asstrec)
                        Else
                            If tarr(bsar)(j)(3) > 0 Then
                                tarr(bsar)(j)(7) = Math.Round(opnbal * tarr(bsar)(j)(1) / 100, 2, MidpointRounding.AwayFromZero)
                            End If
                        End If
                    End If
                End If
                DisposeCmd(structY.Cmd, structY.Dr, Nothing)
            End While
            DisposeCmd(cmd, dr, Nothing)
        Catch
            ' Both readers are closed before the message, and the second pass still runs on
            ' whatever was collected.
            DisposeCmd(structY.Cmd, structY.Dr, Nothing) : DisposeCmd(cmd, dr, Nothing)
            MsgBox("ERR1/" & Err.Description)
        End Try
        Try
            ' TotArr is zeroed before accumulation.
            If Not IsNothing(TotArr) Then afill(TotArr, 0, 0)
            Dim Varns As Double = 0
            For bsar = 0 To tarr.Length - 1
                For j = 0 To tarr(bsar).Count - 1
                    ' The full-rate base is opening plus early additions, less the sales matched
                    ' to them. For example, opening 100000 and early additions 20000 at rate 15
                    ' give 120000 * 15 / 100 = 18000.
                    Varns = tarr(bsar)(j)(2) + tarr(bsar)(j)(3) - tarr(bsar)(j)(11) - tarr(bsar)(j)(12)
                    If Varns > 0 Then tarr(bsar)(j)(7) = Math.Round(Varns * tarr(bsar)(j)(1) / 100, 2, MidpointRounding.AwayFromZero) Else tarr(bsar)(j)(7) = 0
                    If tarr(bsar)(j)(7) < 0 Then tarr(bsar)(j)(7) = 0
                    Varns = tarr(bsar)(j)(4) - tarr(bsar)(j)(13)
                    ' Late additions net of their sales get half the rate, so 10000 at rate 15
                    ' gives 10000 * 15 / 200 = 750. When this base is not positive, slot 8 keeps
                    ' its earlier value.
                    If Varns > 0 Then tarr(bsar)(j)(8) = Math.Round(Varns * tarr(bsar)(j)(1) / 200, 2, MidpointRounding.AwayFromZero)
                    If tarr(bsar)(j)(8) < 0 Then tarr(bsar)(j)(8) = 0
                    tarr(bsar)(j)(9) = tarr(bsar)(j)(7) + tarr(bsar)(j)(8)
                    ' The net balance is taken from the unclamped total. In the example, with no
                    ' deductions, 130000 - 18750 = 111250. Only after that are negative totals and
                    ' nets set to 0.
                    tarr(bsar)(j)(10) = tarr(bsar)(j)(6) - tarr(bsar)(j)(9)
                    If tarr(bsar)(j)(6) < 0 Then tarr(bsar)(j)(6) = 0
                    If tarr(bsar)(j)(10) < 0 Then tarr(bsar)(j)(10) = 0
                    If Not IsNothing(TotArr) Then
                        ' Slots 2 up to the last index of TotArr are summed while slot 1 is still
                        ' numeric. For the 11-slot array from RepDeprStatement that means slots 2
                        ' to 10.
                        For i = 2 To TotArr.Length - 1
                            TotArr(i) += tarr(bsar)(j)(i)
                        Next
                    End If
                    ' The rate becomes text for display only after all arithmetic on it is done.
                    tarr(bsar)(j)(1) = tarr(bsar)(j)(1) & " %"
                    If Not IsNothing(TransArr) Then
                        Dim rec(14) As Object
                        afill(rec, "", 0)
                        ' Detail output applies only to assets with more than one detail row. It
                        ' adds a header with the underlined name and a Date label in the date
                        ' column, then each row, then the record itself relabelled as the total,
                        ' then a spacer row.
                        If PrintDet = True And tarr(bsar)(j)(14).Count > 1 Then
                            rec(0) = "<b> <u>" & tarr(bsar)(j)(0) & "</u></b>" : rec(6) = "<u> Date </u>" : TransArr.Add(rec)
                            For i = 0 To tarr(bsar)(j)(14).Count - 1
                                TransArr.Add(tarr(bsar)(j)(14)(i))
                            Next
                            TransArr.Add(tarr(bsar)(j))
                            ' This overwrites the name in the asset record itself, because the
                            ' list holds that same array.
                            TransArr(TransArr.Count - 1)(0) = "<b> Total :</b>"
                            ReDim rec(14)
                            afill(rec, HtmlSpace(0), 0) : TransArr.Add(rec)
                        Else
                            TransArr.Add(tarr(bsar)(j))
                        End If
                    End If
                    ' Accumulated for every record, whether or not TransArr was supplied.
                    totdepr += tarr(bsar)(j)(9)
                Next
            Next
        Catch
            MsgBox("ERR2/" & Err.Description)
        End Try
        Return totdepr
    End Function
End Module
End Namespace
