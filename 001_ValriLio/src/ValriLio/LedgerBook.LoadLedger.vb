' Builds the ledger view for one account: totals land in a three-slot array, entries are loaded
' into RkArr, and in group mode entries from other COMPANY rows sharing this company's NGLINK are
' merged in. RdBal then chooses between a two-grid debit/credit layout with a balance carried
' forward and a single date-sorted grid with opening and closing balances. FClub remembers which
' layout was last applied, so the position arithmetic runs once per switch. ProcLedgOk returns
' False and clears both grids when the account has no positive debit or credit total.
Imports System.Data.OleDb

Namespace ValriLio
Partial Public Class LedgerBook
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds 0 until the first call, 1 after the two-grid layout and 2 after the single-grid
    ''' layout. The layout code compares against it, so moves computed from current positions are
    ''' not applied twice.
    ''' </summary>
    Dim FClub As Int32

    Friend WithEvents CboFYr As System.Windows.Forms.ComboBox
    Friend WithEvents lblGroupLedger As System.Windows.Forms.Label

    Public Function ProcLedgOk(ByVal AccNo As Int32, ByVal AccType As Int32, Optional GroupFlag As Boolean = False) As Boolean
        Dim ClubArr As Object = Nothing
        ' Only slots 1 to 3 are used. Later code reads 1 as the debit total, 2 as the credit total
        ' and 3 as the signed opening balance, positive for debit and negative for credit.
        Dim TranArr(3)

        TranArr(1) = 0.0
        TranArr(2) = 0.0
        TranArr(3) = 0.0
        SelAcId = AccNo
        DgDbNickNm.Visible = False
        DgCrNickNm.Visible = False
        ' GetLVertAcc receives the zeroed array. The emptiness test below depends on what it, and
        ' ClubLedgerArr in group mode, leave in slots 1 and 2.
        Call GetLVertAcc(AccNo, AccType, TranArr)
        If GroupFlag Then
            lblGroupLedger.Visible = True
            btnGroupLedger.Text = "Company" & vbCrLf & "Ledger"
            DgDbNickNm.Visible = True
            DgCrNickNm.Visible = True
            Call InitRKArrArray(ClubArr)
            ' Selects each company linked through the same NGLINK value, excluding the current
            ' CompanyID, so every linked company is clubbed in once.
            structM.Cmd = New OleDbCommand("Select * FROM COMPANY WHERE NGLINK = " & CompArr(CNGLINK) & " And SRNO <> " & CompanyID, structM.Con)
            structM.Dr = structM.Cmd.ExecuteReader
            While structM.Dr.Read
                ' A year chosen in CboFYr other than CurrYear is passed as a number, while the
                ' current year is passed as -1.
                If CboFYr.Text <> CurrYear.ToString Then
                    Call ClubLedgerArr(SelAcId, structM.Dr("SRNO"), TranArr, ClubArr, Val(CboFYr.Text))  'Fetch Vertual In Current
                Else
                    Call ClubLedgerArr(SelAcId, structM.Dr("SRNO"), TranArr, ClubArr, -1)  'Fetch Vertual In Current
                End If
            End While
            Call DisposeCmd(structM.Cmd, structM.Dr, Nothing)
        Else
            lblGroupLedger.Visible = False
            btnGroupLedger.Text = "Group" & vbCrLf & "Ledger"
        End If
        ' The defaults assume the year starts on 1 April. TempYear is the dd/MM/yyyy display form
        ' and ShowDate the yyyyMMdd form that sorts as text, e.g. CurrYear 2023 gives "01/04/2023"
        ' and "20230401".
        Dim TempYear As String = "01/04/" & CurrYear
        Dim ShowDate As String = CurrYear & "0401"
        Try
            ' Setup values replace the defaults only when both day and month are positive, e.g.
            ' day 1, month 10 gives "01/10/2023" and "20231001". Any exception keeps the April
            ' defaults.
            If SetupArr(SSTYRDAY) > 0 And SetupArr(SSTYRMNTH) > 0 Then
                TempYear = AutoRunK.padleft(SetupArr(SSTYRDAY), 2, "0") & "/" & AutoRunK.padleft(SetupArr(SSTYRMNTH), 2, "0") & "/" & CurrYear
                ShowDate = CurrYear & AutoRunK.padleft(SetupArr(SSTYRMNTH), 2, "0") & AutoRunK.padleft(SetupArr(SSTYRDAY), 2, "0")
            End If
        Catch ex As Exception

        End Try
        ' Only the debit and credit totals are tested, so an account carrying just an opening
        ' balance also gets the message and returns False.
        If TranArr(1) > 0 Or TranArr(2) > 0 Then
            Call FillLedgerArr()
            Try
                If GroupFlag = True Then
                    If Not IsNothing(ClubArr) Then
                        ' Clubbed entries are appended after FillLedgerArr has filled RkArr, and
                        ' slots 3 and 4 are added as absolute values. Errors here are swallowed,
                        ' so the ledger still shows without the clubbed part.
                        For bl1 As Int32 = 0 To ClubArr(Transactions.DEBIT).Count - 1
                            RkArr(Transactions.DEBIT).Add(ClubArr(Transactions.DEBIT)(bl1))
                        Next
                        For bl1 As Int32 = 0 To ClubArr(Transactions.CREDIT).Count - 1
                            RkArr(Transactions.CREDIT).Add(ClubArr(Transactions.CREDIT)(bl1))
                        Next
                        RkArr(3) = RkArr(3) + Math.Abs(ClubArr(3)) 'Current Year Opening...
                        RkArr(4) = RkArr(4) + Math.Abs(ClubArr(4))
                    End If
                End If
            Catch ex As Exception

            End Try
            If RdBal.Checked = True Then
                ' This block runs only when switching into this mode. It copies DgCredit's size so
                ' the two grids sit side by side under their labels.
                If FClub <> 1 Then
                    FClub = 1
                    PnlButtons.Visible = True
                    DgDbRefNo.Visible = False
                    DgDbRemark.Visible = False
                    DgCredit.Visible = True
                    DgDebit.Width = DgCredit.Width
                    DgDebit.Height = DgCredit.Height
                    LblDebit.Top = 0 : LblCredit.Top = 0
                    DgDebit.Top = LblDebit.Bottom : DgCredit.Top = LblCredit.Bottom
                    LblDebit.Text = "DEBIT" : LblCredit.Text = "CREDIT"
                    LblCredit.TextAlign = ContentAlignment.BottomRight
                End If
                Call FillAccGrid(DgDebit, RkArr(Transactions.DEBIT))
                Call FillAccGrid(DgCredit, RkArr(Transactions.CREDIT))
                ' The account's stored opening date, when present, is shown in place of TempYear.
                Dim OpDate As String = GetValue(xYrCon, "SELECT " & "OPDATE" &
                   " FROM BALANCE WHERE SRNO=" & SelAcId, False)
                ' The opening balance becomes row 0 on the side matching its sign, and a zero
                ' balance adds no row. The display-date column gets the formatted date, while the
                ' sort column gets ShowDate.
                If TranArr(3) > 0 Then
                    DgDebit.Rows.Insert(0, 1)
                    If OpDate.Trim <> "" Then
                        OpDate = SetDateInShowFormat(OpDate)
                        DgDebit.Rows(0).Cells(DDgDbAcDt.Name).Value = OpDate
                    Else
                        DgDebit.Rows(0).Cells(DDgDbAcDt.Name).Value = TempYear
                    End If

                    DgDebit.Rows(0).Cells(DgDbAcDt.Name).Value = ShowDate
                    DgDebit.Rows(0).Cells(DgDbAcNm.Name).Value = "Opening Balance"
                    DgDebit.Rows(0).Cells(DgDbAcAmt.Name).Value = Transform(TranArr(3), "99999999999.99").Trim
                    DgDebit.Rows(0).Cells(DgDbAcId.Name).Value = 0
                ElseIf TranArr(3) < 0 Then
                    DgCredit.Rows.Insert(0, 1)
                    If OpDate.Trim <> "" Then
                        OpDate = SetDateInShowFormat(OpDate)
                        DgCredit.Rows(0).Cells(DDgCrAcDt.Name).Value = OpDate
                    Else
                        DgCredit.Rows(0).Cells(DDgCrAcDt.Name).Value = TempYear
                    End If
                    DgCredit.Rows(0).Cells(DgCrAcDt.Name).Value = ShowDate
                    DgCredit.Rows(0).Cells(DgCrAcNm.Name).Value = "Opening Balance"
                    DgCredit.Rows(0).Cells(DgCrAcAmt.Name).Value = Transform(Math.Abs(TranArr(3)), "99999999999.99").Trim
                    DgCredit.Rows(0).Cells(DgCrAcId.Name).Value = 0
                End If
                LblBalCF.Visible = True
                ' The gap between the totals is placed under the smaller side. For debit 500 and
                ' credit 800, 300 shows under the debit total and both totals read 800. Equal
                ' totals hide the label.
                LblBalCF.Text = "Balance C/F" & mySWTOOL.melraRel.ToolModule.Padleft(Math.Round(Math.Abs(TranArr(1) - TranArr(2)), 2), 15, " ")
                If TranArr(2) > TranArr(1) Then
                    LblBalCF.Left = LblTotDB.Left
                ElseIf TranArr(2) < TranArr(1) Then
                    LblBalCF.Left = LblTotCr.Left
                Else
                    LblBalCF.Visible = False
                End If
                LblTotDB.Text = "Total      " & mySWTOOL.melraRel.ToolModule.Padleft(Math.Round(Math.Max(TranArr(1), TranArr(2)), 2), 15, " ")
                LblTotCr.Text = LblTotDB.Text
            Else
                ' In single-grid mode DgDebit is stretched over DgCredit's area and the button
                ' panel. The labels move below it to show the opening and closing balances.
                If FClub <> 2 Then
                    FClub = 2
                    PnlButtons.Visible = False
                    DgDbRefNo.Visible = True
                    DgDbRemark.Visible = True
                    DgCredit.Visible = False
                    DgDebit.Width = DgCredit.Right - DgDebit.Left
                    DgDebit.Height = DgCredit.Height + PnlButtons.Height - (LblDebit.Height * 2)
                    DgDebit.Top = LblDebit.Top
                    LblDebit.Top = DgDebit.Bottom
                    LblCredit.Top = DgDebit.Bottom
                    LblCredit.TextAlign = ContentAlignment.MiddleLeft
                End If
                LblDebit.Text = "Opening Balance : " & Math.Abs(TranArr(3)) & IIf(TranArr(3) > 0, "db", "cr")
                ' The sign follows debit minus credit: debit 1000 and credit 400 give "600db", and
                ' a zero result reads "cr".
                LblCredit.Text = "Closing Balance : " & Math.Abs(TranArr(1) - TranArr(2)) & IIf(TranArr(1) - TranArr(2) > 0, "db", "cr")
                ' The combined list starts from the debit list's Clone with each credit entry's
                ' Clone appended. It is then sorted on the yyyyMMdd date column.
                Dim mDb As Object = RkArr(Transactions.DEBIT).Clone
                For d1 As Int32 = 0 To RkArr(Transactions.CREDIT).Count - 1
                    mDb.Add(RkArr(Transactions.CREDIT)(d1).Clone)
                Next
                Call FillAccGrid(DgDebit, mDb)
                DgDebit.Sort(DgDbAcDt, System.ComponentModel.ListSortDirection.Ascending)
                If TranArr(3) <> 0 Then
                    ' The opening row is inserted after sorting so it stays first. Its amount
                    ' carries a " Db" or " Cr" suffix instead of sitting on a separate side.
                    DgDebit.Rows.Insert(0, 1)
                    DgDebit.Rows(0).Cells(DDgDbAcDt.Name).Value = TempYear
                    DgDebit.Rows(0).Cells(DgDbAcDt.Name).Value = ShowDate
                    DgDebit.Rows(0).Cells(DgDbAcNm.Name).Value = "Opening Balance"
                    DgDebit.Rows(0).Cells(DgDbAcAmt.Name).Value = Math.Abs(TranArr(3)) & IIf(TranArr(3) > 0, " Db", " Cr")
                    DgDebit.Rows(0).Cells(DgDbAcId.Name).Value = 0
                End If
            End If
        Else
            MsgBox("No Transactions have made through this Account !")
            DgDebit.Rows.Clear()
            DgCredit.Rows.Clear()
            Return False
        End If
        ' Reached after either layout has been filled.
        Return True
    End Function

End Class
End Namespace
