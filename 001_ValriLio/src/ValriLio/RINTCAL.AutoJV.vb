' Posts automatic interest journal vouchers for the parties listed in the grid, and lets the user
' view or clear them. BtnAutoJV_Click totals each row's interest received and paid. It reverses
' the voucher linked to each previous setup account through AutoJVReverse, then calls
' AutoJVAccount once for received and once for paid. AutoJVAccount writes or extends a Jour header
' row, writes one Jourm detail row per party plus balance and ledger postings, and stores the
' header id in the setup account's PARTY.DEPRAC, where the next run or BtnClrJV finds it. SetupArr
' and the PARA table keep the chosen accounts between runs.
Namespace ValriLio
Partial Public Class RINTCAL
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the Jour header id it wrote to, or the passed xJVid unchanged when both accounts are
    ''' non-positive or the amount is zero. The sign of JVAmt picks which side the detail rows fill;
    ''' each detail entry is {party name, amount, account SRNO}.
    ''' </summary>
    Private Function AutoJVAccount(ByVal AcId1 As Integer, ByVal AcId2 As Integer, ByVal JVAmt As Double, Optional ByVal JVDetArr As ArrayList = Nothing, Optional ByVal xJVid As Integer = -1) As Integer
        If (AcId1 > 0 Or AcId2 > 0) And JVAmt <> 0 Then
            Try
                Dim ACC, CRACC As Integer
                Dim I As Integer = 0
                Dim LNo As Integer = 0
                ' Every entry is dated at year end: the year after CurrYear followed by 0331.
                Dim DDate As String = CStr(CurrYear + 1) & "0331"
                If JVDetArr.Count = 1 Then
                    If JVAmt <= 0 Then AcId1 = JVDetArr(0)(2) Else AcId2 = JVDetArr(0)(2)
                ElseIf JVDetArr.Count > 1 Then
                    I = 1 : LNo = 1
                End If
                ' Example: received rows of 100 and 50 give JVAmt 150, so I=1 and LNo=0, the
                ' header has CRACC=AcId1 and ACC=0, and each detail row supplies the debit
                ' account. Paid rows give JVAmt -150, so LNo stays 1 and detail rows supply the
                ' credit account.
                If JVAmt > 0 Then LNo = 0
                ACC = AcId2 : CRACC = AcId1
                ' The display voucher number is one more than the highest numeric DJVNO in Jour.
                ' It is computed even when an existing header is reused, so new detail and ledger
                ' rows get a fresh number.
                Dim DJVNO As Integer = Val(GetValue(structY.Con, "SELECT MAX(VAL(DJVNO)) FROM Jour", True)) + 1
                Dim DPARTYNM As String = GetValue(structY.Con, "SELECT PARTYNM FROM BALANCE WHERE SRNO = " & ACC, True)
                Dim DPARTYTY As String = GetValue(structY.Con, "SELECT PARTYPTY FROM BALANCE WHERE SRNO = " & ACC, True)
                Dim AccType As Integer = GetValue(structY.Con, "SELECT TYPE FROM BALANCE WHERE SRNO = " & ACC, True)
                Dim CPARTYNM As String = GetValue(structY.Con, "SELECT PARTYNM FROM BALANCE WHERE SRNO = " & CRACC, True)
                Dim CPARTYTY As String = GetValue(structY.Con, "SELECT PARTYPTY FROM BALANCE WHERE SRNO = " & CRACC, True)
                Dim CRAcType As Integer = GetValue(structY.Con, "SELECT TYPE FROM BALANCE WHERE SRNO = " & CRACC, True)
                Dim PPARr As Object = Nothing : Dim FF As Boolean = True
                ' A non-positive id means no earlier header is reused: a row is inserted by id
                ' first and then filled by UPDATE. Its AMOUNT is the unsigned total.
                If xJVid <= 0 Then
                    xJVid = GetNextId(structY.Con, "Jour", -1)
                    DBQuery(structY.Con, "INSERT INTO Jour (SRNO) VALUES (" & xJVid & ")", True, True, "")
                    DBQuery(structY.Con, "UPDATE Jour SET [LINK] = " & xJVid & ",[JVNO] = '" & xJVid & "',[DATE] = '" & DDate & "',[DJVNO] = '" & DJVNO & "',[CRACC] = " & CRACC & ",[ACC] = " & ACC & ",[ACCTYPE] = " & AccType & " ,[CRACCTYPE] = " & CRAcType & ",[AMOUNT] = " & Math.Abs(JVAmt) & ",[DPARTYNM] = '" & Replace(DPARTYNM, "'", "''") & "',[DPARTYTY] = '" & Replace(DPARTYTY, "'", "''") & "',[CPARTYNM] = '" & Replace(CPARTYNM, "'", "''") & "',[CPARTYTY] = '" & Replace(CPARTYTY, "'", "''") & "',[REMARK] = '' WHERE [SRNO] = " & xJVid, True, True, "")
                    DBQuery(structY.Con, "UPDATE Jour SET [JOPT1] = " & I & ", [JOPT2] = " & LNo & " WHERE [SRNO] = " & xJVid, True, True, "")
                Else
                    FF = False
                    ' Reusing a header only adds the new amount to its stored AMOUNT, rounded to 2
                    ' places; for example, 200 stored plus JVAmt -45.5 gives 245.5. Accounts and
                    ' party names on the header are left as they were.
                    Dim TotAmt As Double = Math.Round(Math.Abs(JVAmt) + GetValue(structY.Con, "SELECT SUM(AMOUNT) FROM Jour WHERE [SRNO] = " & xJVid, False), 2, MidpointRounding.AwayFromZero)
                    DBQuery(structY.Con, "UPDATE Jour SET [AMOUNT] = " & TotAmt & " WHERE [SRNO] = " & xJVid, True, True, "")
                End If
                If JVDetArr.Count > 1 Then
                    Dim JREFNo As Integer = 0 : Dim JVAMT1 As Double = 0 : Dim FAMT As Double = 0
                    ' Each row is posted on its own: its account replaces one side while the other
                    ' side keeps the header's account. A balance debit and credit, a Jourm row
                    ' linked to the header through JLINK, and a ledger entry are written per row.
                    For I1 As Integer = 0 To JVDetArr.Count - 1
                        ' The row amount is rounded to 2 places and made positive, because the
                        ' debit/credit direction is already fixed by which side the row fills.
                        JVAMT1 = Math.Abs(Math.Round(JVDetArr(I1)(1), 2))
                        If LNo = 1 Then
                            CRACC = JVDetArr(I1)(2)
                            CPARTYNM = GetValue(structY.Con, "SELECT PARTYNM FROM BALANCE WHERE SRNO = " & CRACC, True)
                            CPARTYTY = GetValue(structY.Con, "SELECT PARTYPTY FROM BALANCE WHERE SRNO = " & CRACC, True)
                            CRAcType = GetValue(structY.Con, "SELECT TYPE FROM BALANCE WHERE SRNO = " & CRACC, True)
                        Else
                            ACC = JVDetArr(I1)(2)
                            DPARTYNM = GetValue(structY.Con, "SELECT PARTYNM FROM BALANCE WHERE SRNO = " & ACC, True)
                            DPARTYTY = GetValue(structY.Con, "SELECT PARTYPTY FROM BALANCE WHERE SRNO = " & ACC, True)
                            AccType = GetValue(structY.Con, "SELECT TYPE FROM BALANCE WHERE SRNO = " & ACC, True)
                        End If
                        PostEntToBal(ACC, DEBIT, ADDITION, JVAMT1)
                        PostEntToBal(CRACC, CREDIT, ADDITION, JVAMT1)
                        JREFNo = GetNextId(structY.Con, "Jourm", -1)
                        DBQuery(structY.Con, "INSERT INTO Jourm (SRNO,JLINK) VALUES (" & JREFNo & "," & xJVid & ")", True, True, "")
                        DBQuery(structY.Con, "UPDATE Jourm SET [LINK] = " & JREFNo & ",[JVNO] = '" & JREFNo & "',[DATE] = '" & DDate & "',[DJVNO] = '" & DJVNO & "',[CRACC] = " & CRACC & ",[ACC] = " & ACC & ",[ACCTYPE] = " & AccType & " ,[CRACCTYPE] = " & CRAcType & ",[AMOUNT] = " & JVAMT1 & ",[DPARTYNM] = '" & Replace(DPARTYNM, "'", "''") & "',[DPARTYTY] = '" & Replace(DPARTYTY, "'", "''") & "',[CPARTYNM] = '" & Replace(CPARTYNM, "'", "''") & "',[CPARTYTY] = '" & Replace(CPARTYTY, "'", "''") & "',[REMARK] = '' WHERE [SRNO] = " & JREFNo, True, True, "")

                        PPARr = New Object(9) {}
                        PPARr(LDATE) = DDate : PPARr(LADATE) = "" : PPARr(LDBACC) = ACC : PPARr(LAMNT) = JVAMT1 : PPARr(LREFNO) = DJVNO
                        PPARr(LCRACC) = CRACC : PPARr(LREMARK) = "" : PPARr(LLINK) = xJVid : PostToLedg(PPARr, False, L_JOUR)
                    Next
                Else
                    ' With zero or one detail row, the whole unsigned amount is posted once
                    ' between ACC and CRACC, and no Jourm row is written.
                    PostEntToBal(ACC, DEBIT, ADDITION, Math.Abs(JVAmt))
                    PostEntToBal(CRACC, CREDIT, ADDITION, Math.Abs(JVAmt))
                    PPARr = New Object(9) {}
                    PPARr(LDATE) = DDate : PPARr(LADATE) = "" : PPARr(LDBACC) = ACC : PPARr(LAMNT) = Math.Abs(JVAmt) : PPARr(LREFNO) = DJVNO
                    PPARr(LCRACC) = CRACC : PPARr(LREMARK) = "" : PPARr(LLINK) = xJVid : PostToLedg(PPARr, False, L_JOUR)
                End If
                ' The header id is stored on the setup account's PARTY row. AcId1 is chosen when
                ' it equals the received or paid setup account, otherwise AcId2. This link is what
                ' later reversals read.
                DBQuery(structC.Con, "UPDATE PARTY SET DEPRAC = " & xJVid & " WHERE SRNO = " & IIf(AcId1 = SetupArr(IRCVDAC) Or AcId1 = SetupArr(IPAIDAC), AcId1, AcId2), False, True, "")
            Catch ex As Exception
                ' The caller shows the error and stops; statements that already ran stay written.
                Throw
            End Try
        End If
        Return xJVid
    End Function

    Private Sub BtnAutoJV_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnAutoJV.Click
        Try
            If TxtIRAcc.Text.Trim = "" Then
                MsgBox("Please select Interest received account from the list !", MsgBoxStyle.Information)
                TxtIRAcc.Focus()
                Exit Sub
            ElseIf TxtIPAcc.Text.Trim = "" Then
                MsgBox("Please select Interest paid account from the list !", MsgBoxStyle.Information)
                TxtIPAcc.Focus()
                Exit Sub
            End If
            ' The progress bar advances once per grid row while the interest amounts are
            ' collected.
            PrgBar.ShowPrgsForm("") : PrgBar.ProgressBar1.Step = 1 : PrgBar.ProgressBar1.Maximum = DGrdLst.RowCount
            Dim IPCRAC As Integer = 0 : Dim IRDEBAC As Integer = 0 : Dim TIRCV As Double = 0.0 : Dim TIPAID As Double = 0.0
            Dim IPArr As New ArrayList : Dim IRArr As New ArrayList

            ' The account type from the radio buttons is passed to AutoJVReverse for both received
            ' and paid.
            Dim TACType As Integer = IIf(RdShroff.Checked, T_SHROFF, IIf(RdSupplier.Checked, T_SUPPLIER, T_CUSTOMER))
            For I As Integer = 0 To DGrdLst.RowCount - 1
                ' Only rows with a non-zero amount are collected; each entry is {party name,
                ' amount, SRNO} and its amount is added to the running total.
                If DGrdLst.Item(DgIPAmt.Name, I).Value <> 0 Then
                    IPArr.Add(New Object() {DGrdLst.Item(DgPARTYNM.Name, I).Value, Val(DGrdLst.Item(DgIPAmt.Name, I).Value), DGrdLst.Item(DgSRNO.Name, I).Value})
                    TIPAID += Val(DGrdLst.Item(DgIPAmt.Name, I).Value)
                End If
                If DGrdLst.Item(DgIRAmt.Name, I).Value <> 0 Then
                    IRArr.Add(New Object() {DGrdLst.Item(DgPARTYNM.Name, I).Value, Val(DGrdLst.Item(DgIRAmt.Name, I).Value), DGrdLst.Item(DgSRNO.Name, I).Value})
                    TIRCV += Val(DGrdLst.Item(DgIRAmt.Name, I).Value)
                End If
                PrgBar.ShowProgress()
            Next
            ' The earlier voucher is found through DEPRAC on the previous received account, so it
            ' must be read before SetupArr is overwritten below. AutoJVReverse's result becomes
            ' the header id, so a positive value makes AutoJVAccount extend that header instead of
            ' inserting one.
            If SetupArr(IRCVDAC) > 0 Then
                IRDEBAC = GetValue(structC.Con, "SELECT DEPRAC FROM PARTY WHERE SRNO=" & SetupArr(IRCVDAC), True)
                IRDEBAC = AutoJVReverse(IRDEBAC, TACType)
            End If
            ' The selected account is the last element of the text box's help values.
            SetupArr(IRCVDAC) = TxtIRAcc.HelpValues(TxtIRAcc.HelpValues.Length - 1)
            AutoJVAccount(SetupArr(IRCVDAC), 0, TIRCV, IRArr, IRDEBAC)
            If SetupArr(IPAIDAC) > 0 Then
                IPCRAC = GetValue(structC.Con, "SELECT DEPRAC FROM PARTY WHERE SRNO=" & SetupArr(IPAIDAC), True)
                IPCRAC = AutoJVReverse(IPCRAC, TACType)
            End If
            SetupArr(IPAIDAC) = TxtIPAcc.HelpValues(TxtIPAcc.HelpValues.Length - 1)
            ' The paid total is negated so AutoJVAccount treats the paid account as the debit side
            ' and each party as the credit side.
            AutoJVAccount(0, SetupArr(IPAIDAC), -TIPAID, IPArr, IPCRAC)
            ' Both chosen accounts are saved to PARA only after both postings finish; an exception
            ' skips this save and shows the error instead.
            DBQuery(structY.Con, "UPDATE PARA SET IRCVDAC= " & SetupArr(IRCVDAC) & ",IPAIDAC= " & SetupArr(IPAIDAC), False, True, "")
            PrgBar.Close() : MsgBox("Auto JV Record Saved successfully ...", MsgBoxStyle.Information)
        Catch ex As Exception
            PrgBar.Close() : MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
    End Sub

    Private Sub BtnViewJV_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnViewJV.Click
        ' The flag is set before Show so the journal form opens with it in effect.
        JVBook.PnlJVFlag = True : JVBook.Show()
    End Sub

    ''' <summary>
    ''' Reverses the vouchers linked to the current paid and received accounts without posting new
    ''' ones. The setup accounts and their DEPRAC links are left unchanged, and AutoJVReverse's
    ''' return values are discarded.
    ''' </summary>
    Private Sub BtnClrJV_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnClrJV.Click
        Dim IPCRAC As Integer = 0 : Dim IRDEBAC As Integer = 0
        Dim TACType As Integer = IIf(RdShroff.Checked, T_SHROFF, IIf(RdSupplier.Checked, T_SUPPLIER, T_CUSTOMER))
        If SetupArr(IPAIDAC) > 0 Then
            IPCRAC = GetValue(structC.Con, "SELECT DEPRAC FROM PARTY WHERE SRNO=" & SetupArr(IPAIDAC), True)
            AutoJVReverse(IPCRAC, TACType)
        End If
        If SetupArr(IRCVDAC) > 0 Then
            IRDEBAC = GetValue(structC.Con, "SELECT DEPRAC FROM PARTY WHERE SRNO=" & SetupArr(IRCVDAC), True)
            AutoJVReverse(IRDEBAC, TACType)
        End If
        MsgBox("Auto JV entry cleared successfully ...", MsgBoxStyle.Information)
    End Sub

End Class
End Namespace
