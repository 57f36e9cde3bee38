' Validates a purchase, sales, debit-note or credit-note entry on this form before it is saved,
' and returns True only when saving may go ahead. CheckBill first runs a chain of required-field
' and amount checks, and stops at the first one that fails. If those pass, it checks the date
' against the financial year, warns about the party's credit limit, and stores the trade, agent
' and second-party IDs in the form's fields. It then rejects duplicate bill numbers. Later checks
' run only while Result is still True, except the new-entry prompts and the final tax and B2B
' warnings, which can change combo selections whatever the result.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel

Namespace ValriLio
Partial Public Class GPurcSale
    Inherits System.Windows.Forms.Form

    Public A5Format As Boolean
    ''' <summary>
    ''' Used directly in the SQL for the credit-limit, balance and duplicate-bill lookups, so it
    ''' must be set before CheckBill runs.
    ''' </summary>
    Public PartyID As Integer                                ' SRNO FROM PARTY TABLE
    Dim TradAccId As Integer                              ' SRNO FROM GDEALERS TABLE USED FOR TRADING A/C
    Dim SPartyID As Integer
    Dim AgentID As Integer
    ''' <summary>
    ''' When either this or InsertFlag is set, the duplicate-bill query leaves out the row whose
    ''' SRNO is PSTabID.
    ''' </summary>
    Dim ModifyFlag As Boolean
    Public InsertFlag As Boolean

    Private Function CheckBill() As Boolean
        Dim Result As Boolean = False
        ' Each failing branch shows a message, focuses the control and leaves Result False, which
        ' skips every Result-guarded block further down.
        If DtDATE.IsBlankDate("", False) Then
            MsgBox("PLEASE ENTER TRANSACTION DATE !", MsgBoxStyle.Information, "ERROR")
            DtDATE.Focus()
        ElseIf TxtBILL.Text.Trim = "" Then
            MsgBox("PLEASE GIVE INVOICE NO. !", MsgBoxStyle.Critical)
            TxtBILL.Focus()
        ElseIf TxtTradAcNm.Text.Trim = "" Then
            MsgBox("PLEASE SELECT " & IIf(OptionFlag = OPTPURCHASE Or OptionFlag = OPTSALES, "TRADE", "NOTE FOR") & " A/C FROM THE LIST !", MsgBoxStyle.Information)
            ChkEditTrdAgt.Checked = True
            TxtTradAcNm.Focus()
        ElseIf TxtPartyNm.Text.Trim = "" Then
            MsgBox("PLEASE SELECT PARTY FROM THE LIST !", MsgBoxStyle.Information, "ERROR")
            TxtPartyNm.Focus()
        ElseIf Not CboBTYPE.SelectedIndex > 0 Then
            MsgBox("PLEASE SELECT INTERSTATE / INTRASTATE FROM THE LIST !", MsgBoxStyle.Information, "ERROR")
            CboBTYPE.Focus()
        ElseIf cboPplace.Text.Trim = "" And CboInvType.SelectedIndex = 0 Then
            MsgBox("PLEASE SELECT PLACE OF SUPPLY FROM THE LIST !", MsgBoxStyle.Information, "ERROR")
            cboPplace.Focus()
        ElseIf (OptionFlag = OPTDEBITNOTE Or OptionFlag = OPTCREDITNOTE) And TxtInvHelp.Text.Trim = "" And Not A5Format And Not chkDBManual.Checked Then
            MsgBox("PLEASE SELECT INVOICE FROM THE LIST !", MsgBoxStyle.Information, "ERROR")
            TxtInvHelp.Focus()
        ElseIf TxtDISCV.Value <= 0 Then
            MsgBox("INVALID INVOICE AMOUNT !", MsgBoxStyle.Information, "ERROR")
            TxtDISCV.Focus()
        ElseIf TxtAMOUNT.Value < TxtTDS.Value And (CboCategory.SelectedIndex = 2 Or CboCategory.SelectedIndex = 3) Then
            MsgBox(IIf(CboCategory.SelectedIndex = 3, "TDS", "TCS") & " AMOUNT MUST NOT BE GREATER THAN INVOICE AMOUNT !", MsgBoxStyle.Information, "ERROR")
            TxtTDS.Focus()
        ElseIf TxtAMOUNT.Value < txtTCS.Value And CboCategory.SelectedIndex = 4 Then
            MsgBox("TCS AMOUNT MUST NOT BE GREATER THAN INVOICE AMOUNT !", MsgBoxStyle.Information, "ERROR")
            txtTCS.Focus()
        Else
            ' The date window is the financial year. For 2017 without any of the three flags it
            ' runs from 1 July, and for later years from 1 April. For example, CurrYear 2018 gives
            ' 01/04/2018 to 31/03/2019. Years before 2017, or 2017 with a flag set, get no range
            ' check.
            If Tool.CurrYear = 2017 And Not Tool.IsGARROLINAccountant And Not Tool.IsGARROLINFlag And Not Tool.IsVelvetiaCall Then
                If Not DateModule.IsValidDate(DtDATE.Text, "01/07/" & Tool.CurrYear, "31/03/" & (Tool.CurrYear + 1)) Then
                    DtDATE.Focus()
                    Return False
                End If
            ElseIf Tool.CurrYear > 2017 Then
                If Not DateModule.IsValidDate(DtDATE.Text, "01/04/" & Tool.CurrYear, "31/03/" & (Tool.CurrYear + 1)) Then
                    DtDATE.Focus()
                    Return False
                End If
            End If
            ' A credit limit of 0 means no limit. An overrun only warns and never blocks the save.
            ' For example, a limit of 50000 with 45000 due and an amount of 6000 gives 51000, so
            ' the warning shows. Any lookup error is ignored.
            Try
                Dim CreditLimit As Double = CDbl(Tool.GetValue(Tool.structC.Con, "SELECT CVLIMIT FROM PARTY WHERE SRNO = " & PartyID, True))
                If Not CreditLimit = 0 Then
                    Dim DueBalance As Double = CDbl(Tool.GetValue(Tool.structY.Con, "SELECT CLBAL FROM BALANCE WHERE SRNO = " & PartyID, True))
                    If DueBalance + TxtAMOUNT.Value > CreditLimit Then MsgBox("'" & TxtPartyNm.Text & "' CREDIT LIMIT (" & CreditLimit & ") IS OVER !" & vbCrLf & "(Already due amount is " & DueBalance & ")", MsgBoxStyle.OkOnly)
                End If
            Catch ex As Exception
            End Try
            ' The record ID is taken from the last element of the help box's HelpValues.
            TradAccId = CInt(TxtTradAcNm.HelpValues(TxtTradAcNm.HelpValues.Length - 1))
            If TxtAgentNm.Text.Trim <> "" Then
                AgentID = CInt(TxtAgentNm.HelpValues(TxtAgentNm.HelpValues.Length - 1))
            Else
                AgentID = 0
            End If
            If TxtSPartyNm.Text.Trim <> "" Then
                SPartyID = CInt(TxtSPartyNm.HelpValues(TxtSPartyNm.HelpValues.Length - 1))
            Else
                SPartyID = 0
            End If
            ' Result becomes True only when no other row with this entry type and bill number
            ' exists. Quotes are doubled for the SQL. For anything other than sales, the match is
            ' limited to the same party, so different suppliers may reuse a bill number.
            Result = CBool(IIf(Tool.GetValue(Tool.structY.Con, "SELECT SRNO FROM " & PSTbName & " WHERE ENTFLAG = " & EntType & " AND BILL = '" & TxtBILL.Text.Trim.Replace("'", "''") & "'" & IIf(ModifyFlag Or InsertFlag, " AND SRNO <> " & PSTabID, "") & IIf(OptionFlag = OPTSALES, "", " AND PARTY = " & PartyID), True) > 0, False, True))
            If Not Result Then
                If MsgBox("Duplicate Invoice number is not allowed !" & vbCrLf & vbCrLf & "Do you wish to take next Invoice Number ?", MsgBoxStyle.YesNo, "ERROR") = MsgBoxResult.Yes Then
                    ' The next number is the highest VAL(BILL) plus one, so a top bill of "125"
                    ' gives 126. The new number is accepted without being checked again.
                    TxtBILL.Text = Val(Tool.GetValue(Tool.structY.Con, "SELECT TRIM(BILL) FROM " & PSTbName & " WHERE ENTFLAG = " & EntType & " ORDER BY VAL(BILL) DESC", True)) + 1
                    Result = True
                Else
                    TxtBILL.Focus()
                End If
            End If
        End If
        Try
            If Result Then
                If OptionFlag = OPTPURCHASE Or OptionFlag = OPTSALES Then
                    ' Applies when the party is the configured cash purchase or cash sales account
                    ' but the Cash box is unticked. Answering No stops the save.
                    If PartyID = GstTool.GSetupArr(CInt(IIf(OptionFlag = OPTPURCHASE, GstTool.GCASHPURCAC, GstTool.GCASHSALESAC))) And Not ChkPCash.Checked Then
                        If MsgBox("for Cash invoice, please tick mark on 'Cash' to make auto-cash entrty in cash book otherwise Press 'Yes' to continue Save Invoice !", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                            Result = True
                        Else
                            Result = False
                            ChkPCash.Focus()
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
        Try
            If Result Then
                ' For entry type 2, the date must fall between the linked invoice's date
                ' (HelpValues(1), converted first if it has 8 characters) and year end. An
                ' exception leaves Result unchanged.
                If EntType = 2 Then
                    Dim InvDate As String = TxtInvHelp.HelpValues(1)
                    If InvDate.Length = 8 Then InvDate = ToolModule.SetDateInShowFormat(InvDate)
                    If Not DateModule.IsValidDate(DtDATE.Text, InvDate, "31/03/" & (Tool.CurrYear + 1)) Then
                        Result = False
                        DtDATE.Focus()
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
        ' These prompts run only for new entries, even when earlier checks failed. They may change
        ' combo selections but leave Result alone, except in the job-work case.
        If Not ModifyFlag Then
            If OptionFlag = OPTPURCHASE Then
                ' The party's GSTIN comes from TxtCGSTNo for cash bills and from LblPGstNo
                ' otherwise.
                If IIf(ChkPCash.Checked, TxtCGSTNo.Text.Trim, LblPGstNo.Text.Trim) = "" And Not CboCategory.SelectedIndex = 1 Then
                    If MsgBox("Party is not registered under GST !" & vbCrLf & vbCrLf & "Do you wish to select this invoice under 'REVERSE CHARGE' category ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then CboCategory.SelectedIndex = 1
                End If
            End If
            If (CboInvType.SelectedIndex = 7 Or CboInvType.SelectedIndex = 9) And CboBTYPE.SelectedIndex = 1 Then
                If MsgBox("IN CASE OF 'SEZ' PLEASE SELECT 'INTERSTATE'" & vbCrLf & vbCrLf & "DO YOU WISH TO SELECT INTERSTATE ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    CboBTYPE.SelectedIndex = 2
                End If
            End If
            If CboInvType.SelectedIndex = 2 And CboBTYPE.SelectedIndex = 1 Then
                If MsgBox("IN CASE OF 'EXPORT OR IMPORT' PLEASE SELECT 'INTERSTATE'" & vbCrLf & vbCrLf & "DO YOU WISH TO SELECT INTERSTATE ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    CboBTYPE.SelectedIndex = 2
                End If
            End If
            ' Answering Yes cancels the save and moves focus to the outward challan button.
            ' Answering No continues without those details.
            If JobExpFlag Then
                If TxtOWDetail.Text.Trim = "" And (DateModule.IsBlankDate(DtJWOrgCh.Text) Or TxtJWOrgCh.Text.Trim = "") Then
                    If MsgBox("Please select jobwork outward challan detail required in ITR-04 !" & vbCrLf & "Otherwise Press 'No' (if not required to file ITC-04)", MsgBoxStyle.YesNo, "ERROR") = MsgBoxResult.Yes Then
                        BtnOJWDet.Focus()
                        Result = False
                    End If
                End If
            End If
        End If
        ' And binds tighter than Or, so this warns on intrastate with IGST, or on interstate with
        ' SGST+CGST. It never changes Result.
        If CboBTYPE.SelectedIndex = 1 And Not TxtIGST.Value = 0 Or CboBTYPE.SelectedIndex = 2 And Not TxtSGST.Value + TxtCGST.Value = 0 Then MsgBox("Mismatch between 'TYPE (Inter-state/Intra-state)' AND 'Tax Value (IGST/SGST+CGST)'" & vbCrLf & vbCrLf & "Please re-check this invoice detail !", MsgBoxStyle.Information)
        ' Answering Yes switches the export format to index 0.
        If IIf(ChkPCash.Checked, TxtCGSTNo.Text.Trim, LblPGstNo.Text.Trim) <> "" And (CboExpFormat.Text = "B2C" Or CboExpFormat.Text = "B2CUR") Then
            If MsgBox("Party 'GSTIN' is entered, Type should be 'B2B' !" & vbCrLf & vbCrLf & "Do you wish to select 'B2B' type ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then CboExpFormat.SelectedIndex = 0
        End If
        Return Result
    End Function

End Class
End Namespace
