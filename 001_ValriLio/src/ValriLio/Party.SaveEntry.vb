' Handles the exit, back and save buttons of the party ledger entry screen. Save checks the form
' fields in a fixed order, then looks for an existing PARTY row with the same GSTIN or name. For a
' new entry it can reopen a closed ledger that has the same GSTIN, in place of saving a new
' record. Otherwise it writes the record through SavePartyRecord and then updates the mark,
' balance, help lists and grid. Back closes an open detail panel first, or else returns from the
' entry panel to the grid. ModifyFlag and PartyID, shared by these handlers, decide whether a save
' inserts or updates.
Imports mySWTOOL.Tool
Imports myGTOOL.GstTool
Imports mySWTOOL.melraRel.GridClass
Imports System.ComponentModel
Imports myGTOOL.Rule

Imports itextsharp.text
Imports System.Runtime.InteropServices
Imports mySWTOOL.melraRel
Imports myGTOOL
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json.Schema
Imports System.Security.Cryptography
Imports System.Drawing.Printing
Imports MessagingToolkit.QRCode.Codec
Imports Microsoft.Office.Interop
Imports myGTOOL.EInvoiceUtils
Imports System.Net.Mail
Imports MessagingToolkit.Barcode
Imports OpenQA.Selenium
Imports OpenQA.Selenium.PhantomJS
Imports OpenQA.Selenium.Chrome

Imports OpenQA.Selenium.[Interactions]

Namespace ValriLio
Partial Public Class Party
    Inherits System.Windows.Forms.Form

    Private Sub BTN_EXIT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_exit.Click, BtnExit.Click
        Me.Close()
    End Sub
    Private Sub BTNBACK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        ' In opening-balance mode, or when InvFlag is set, back closes the whole form. Otherwise
        ' the first visible panel among ship, EA and EG details handles back through its own
        ' handler, and the grid is not restored.
        If OptionFlag = OBALANCEENTRY Or InvFlag Then
            BTN_EXIT_Click(sender, e)
            Exit Sub
        ElseIf PnlShipDet.Visible Then
            BtnShipBack_Click(sender, e)
            Exit Sub
        ElseIf PnlEADet.Visible Then
            BtnEADetBack_Click(sender, e)
            Exit Sub
        ElseIf PnlEGDet.Visible Then
            BtnEGDetBack_Click(sender, e)
            Exit Sub
        End If

        Pnlgrid.Visible = True
        If OptionFlag <> COMMONMASTER Then btnULed1.Visible = True
        PnlUpdt.Visible = False

        pnlEntry.Visible = False
        BtnBack.Visible = False
        Btnsave.Visible = False
        ' Clearing ModifyFlag means the next save is treated as a new record unless modify mode is
        ' set again.
        ModifyFlag = False

        DgLedger.Refresh()
        DgLedger.Focus()

        Pnlgrid.Visible = True
        If OptionFlag <> COMMONMASTER Then btnULed1.Visible = True
        PnlUpdt.Visible = False
        pnlEntry.Visible = False
        BtnBack.Visible = False
        Btnsave.Visible = False
        ModifyFlag = False

        DgLedger.Refresh()
        DgLedger.Focus()
    End Sub
    Private Sub BTNSAVE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btnsave.Click
        ' A locked ledger stops the save before any validation or database work.
        If LockPartyLedg Then MsgBox("You can not modify record !", MsgBoxStyle.Information) : Exit Sub
        Try

            Dim UPISTR As String = ""
            ' Checks run in order, and the first failure shows its message, focuses the field and
            ' exits without writing anything.
            If TxtAccNAME.Text.Trim = "" Then
                MsgBox("PLEASE FILL UP ACCOUNT NAME ! ", MsgBoxStyle.Information, "ERROR")
                TxtAccNAME.Focus() : Exit Sub
            ElseIf CboPType.SelectedIndex = -1 Then
                MsgBox("PLEASE SELECT ACCOUNT TYPE ! ", MsgBoxStyle.Information, "ERROR")
                CboPType.Focus() : Exit Sub
            ElseIf TxtDbSch.HelpValues(2) <= 0 Then
                MsgBox("PLEASE SELECT DEBIT SIDE SCHEDULE ! ", MsgBoxStyle.Information, "ERROR")
                TxtDbSch.Focus() : Exit Sub
            ElseIf TxtCrSch.HelpValues(2) <= 0 Then
                MsgBox("PLEASE SELECT CREDIT SIDE SCHEDULE ! ", MsgBoxStyle.Information, "ERROR")
                TxtCrSch.Focus() : Exit Sub
            ElseIf TxtDbSch.HelpValues(2) = TxtCrSch.HelpValues(2) Then
                MsgBox("DEBIT SIDE & CREDIT SIDE SCHEDULE SHOULD NOT BE SAME !", MsgBoxStyle.Information, "ERROR")
                TxtDbSch.Focus() : Exit Sub
            ElseIf CboState.Text.Trim = "" And (CboPType.SelectedIndex = T_CUSTOMER - 1 Or CboPType.SelectedIndex = T_SUPPLIER - 1) _
                And (cboCountry.Text.Trim = "" Or cboCountry.Text.ToUpper.Trim = "INDIA") Then
                MsgBox("PLEASE SELECT STATE FROM THE LIST !", MsgBoxStyle.Information, "ERROR")
                CboState.Focus() : Exit Sub
            ElseIf Not CheckForUDYAMRegNo(TxtUdymRegNo.Text.Trim) Then
                pnlDetail.Visible = True : PnlMain.Visible = False : pnlDetail.BringToFront() : TxtUdymRegNo.Focus()
                Exit Sub
            Else
                If ModifyFlag Then
                    ' When modifying a row stored as T_BANK whose type combo has moved off index
                    ' 1, BBOOK is searched for entries with this PartyID, but only outside
                    ' COMMONMASTER. If any exist, the combo goes back to index 1 and the save
                    ' stops. Errors in this check are swallowed, so the save carries on.
                    If DgLedger.CurrentRow.Cells(DgTYPE.Name).Value = T_BANK And CboPType.SelectedIndex <> 1 Then
                        Try
                            Dim isBBExist As Boolean = False
                            If OptionFlag <> COMMONMASTER Then
                                '-------------------------------------Check in Bank Statement (New)
                                If Not isBBExist Then
                                    If GetValue(structY.Con, "SELECT COUNT(*) FROM BBOOK WHERE BANK = " & PartyID, True) > 0 Then isBBExist = True
                                End If
                            End If

                            If isBBExist Then
                                MsgBox("RECORDS ARE AVAILABLE IN BANK ENTRY ! CHANGES OF LEDGER ACCOUNT TYPE IS NOT ALLOWED !", MsgBoxStyle.Information)
                                CboPType.SelectedIndex = 1 : CboPType.Focus() : Exit Sub
                            End If
                        Catch : End Try
                    End If
                End If

                ' Runs the GSTIN leave handler so its processing is applied before the GST checks
                ' below.
                TxtGSTIN_Leave(sender, e)

                Dim Verified As Boolean = False
                Try
                    ' Applies only to new records with no registration type chosen (index -1 or 0)
                    ' and a visible combo. Answering No lets the save continue.
                    If CboGRegType.SelectedIndex < 1 And Not ModifyFlag Then
                        If CboGRegType.Visible Then
                            If MsgBox("You have not selected GST Registration type of Party !" & vbNewLine & "Would you like to select ?",
                                      MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then CboGRegType.Focus() : Exit Sub
                        End If
                    End If
                Catch : End Try

                '----------------GST NO DUPLICATE CHECK

                Try
                    ' The duplicate search leaves out the record being modified, and single quotes
                    ' in the GSTIN are doubled for the SQL literal.
                    If TxtGSTIN.Text.Trim <> "" Then
                        If Val(GetValue(structC.Con, "SELECT COUNT(GSTNO) FROM PARTY WHERE GSTNO = '" & TxtGSTIN.Text.Trim.Replace("'", "''") & "'" _
                                        & IIf(ModifyFlag, " AND SRNO <> " & PartyID, ""), True)) > 0 Then
                            Dim PNM As String = GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE GSTNO = '" & TxtGSTIN.Text.Trim.Replace("'", "''") & "'" _
                                        & IIf(ModifyFlag, " AND SRNO <> " & PartyID, ""), False)

                            ' ExSRNO finds a closed ledger with the same GSTIN, and GetValue gives
                            ' the value used as 0 when there is none.
                            Dim ExSRNO As Integer = GetValue(structC.Con, "SELECT SRNO FROM PARTY WHERE GSTNO = '" & TxtGSTIN.Text.Trim.Replace("'", "''") & "' AND ISCLOSE='Y' " _
                                                             & IIf(ModifyFlag, " AND SRNO <> " & PartyID, ""), False)
                            ' Reopening is offered only for new entries.
                            If Not ModifyFlag Then
                                If ExSRNO > 0 Then
                                    If MsgBox("'" & TxtAccNAME.Text & "' is already available with status closed !" & vbNewLine _
                                        & "Do you wish to re-open this ledger account !", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then


                                        structC.Cmd = New OleDb.OleDbCommand("SELECT * FROM PARTY WHERE SRNO = " & ExSRNO, StructParty.Con)
                                        structC.Dr = structC.Cmd.ExecuteReader
                                        structC.Dr.Read()
                                        If structC.Dr.HasRows = True Then
                                            ' The copy into Balance and the reopening of PARTY run
                                            ' only when this insert returns True.
                                            If DBQuery(structY.Con, "INSERT INTO Balance (SRNO) VALUES (" & ExSRNO & ")", True, True, " SRNO=" & ExSRNO) = True Then
                                                ' Copies the PARTY row's fields into the year
                                                ' database's Balance row, quoting text through
                                                ' SqlText.
                                                DBQuery(structY.Con, "UPDATE Balance SET [TYPE] = " & structC.Dr!TYPE & ",[PARTYNM] = '" & SqlText(structC.Dr!NAME) &
                                                        "',[PARTYPTY] = '" & SqlText(structC.Dr!PTYPE) & "'," &
                                                        "PAREA = '" & SqlText(structC.Dr!AREA) & "',PCITY = '" & SqlText(structC.Dr!CITY) & "'," &
                                                        "DBNAME = '" & SqlText(structC.Dr!DBGROUP) & "', CRNAME = '" & SqlText(structC.Dr!CRGROUP) & "',DBID = " & structC.Dr!DBSIDE & ", CRID = " & structC.Dr!CRSIDE & "," &
                                                        "GSTNO = '" & SqlText(structC.Dr!GSTNO) & "',GREGTYPE='" & SqlText(structC.Dr!GREGTYPE) & "',GREGID = " & structC.Dr!GREGID & "," &
                                                        "viewcs = '" & SqlText(structC.Dr!viewcs) & "' WHERE SRNO = " & ExSRNO, False, True, "")

                                                ' Clearing ISCLOSE and CLOSEYR makes the ledger
                                                ' active again under its old SRNO.
                                                DBQuery(structC.Con, "UPDATE PARTY SET ISCLOSE = 'N',CLOSEYR='' WHERE SRNO = " & ExSRNO, False, True, "")
                                            End If
                                        End If
                                        ' The reader is released before going back. The exit means
                                        ' the data typed on screen is not saved once the user
                                        ' chooses to reopen.
                                        DisposeCmd(structC.Cmd, structC.Dr, Nothing)
                                        BTNBACK_Click(sender, e)
                                        Exit Sub
                                    End If
                                End If
                            End If
                            ' Also reached when the user declines to reopen. Answering Yes lets
                            ' the duplicate GSTIN through.
                            If MsgBox("GSTIN No. '" & TxtGSTIN.Text.Trim & "' is already Exist in '" & PNM & "' !" & vbNewLine & vbNewLine _
                                & "Do you wish to allow duplicate GSTIN ?", MsgBoxStyle.YesNo, "DUPLICATE GSTIN WARNING") = MsgBoxResult.No Then
                                TxtGSTIN.Focus()
                                Exit Sub
                            End If
                        End If
                        Dim strMsg As String = ""
                        Dim Msg As New ArrayList
                        ' Problems found by ValidateGSTIN are only reported, and the save
                        ' continues. An error anywhere in this GST block is swallowed by the
                        ' Catch, which skips the remaining GST checks.
                        Msg = ValidateGSTIN(TxtGSTIN.Text.Trim)
                        If Msg.Count > 0 Then WriteErrText(strMsg, TxtAccNAME.Text, "GSTIN", TxtGSTIN.Text, Msg) : MsgBox(strMsg.Replace(",", vbNewLine), MsgBoxStyle.Information)
                    End If
                Catch : End Try
                Dim appID As Integer = 0

                ' Looks for another ledger with the same name. Under COMMONMASTER the search is
                ' limited to the current FLAG.
                appID = GetValue(StructParty.Con, "SELECT SRNO FROM PARTY WHERE " & IIf(ModifyFlag, " SRNO <> " & PartyID & " AND ", "") & " NAME ='" & TxtAccNAME.Text.Trim.Replace("'", "''") & "'" _
                                        & IIf(OptionFlag = COMMONMASTER, " AND FLAG=" & SchFormat.Frmid, ""), True)

                If appID > 0 Then
                    ' A duplicate name is allowed only for a customer or supplier whose setup flag
                    ' is "Y", and only if the user confirms. Setting appID to 0 then passes the
                    ' check below.
                    If ((CboPType.SelectedIndex = T_CUSTOMER - 1 And GstTool.GSetupArr(GDUPLICATECUST) = "Y") Or
                        (CboPType.SelectedIndex = T_SUPPLIER - 1 And GstTool.GSetupArr(GDUPLICATESUPP) = "Y")) Then

                        If MsgBox("Account '" & TxtAccNAME.Text.Trim & "' is already exist !" & vbNewLine & vbNewLine _
                        & "Do you wish to allow duplicate party ?", MsgBoxStyle.YesNo, "DUPLICATE PARTY WARNING") _
                            = MsgBoxResult.Yes Then appID = 0 Else TxtAccNAME.Focus() : Exit Sub
                    End If
                    If appID > 0 Then
                        MsgBox("ACCOUNT '" & TxtAccNAME.Text & "' IS ALREADY AVAILABLE ! ", MsgBoxStyle.Information, "ERROR")
                        TxtAccNAME.Focus() : Exit Sub
                    End If
                End If


                ' On modify, Verified takes the grid row's MARK value; new records keep False.
                If ModifyFlag Then Verified = DgLedger.CurrentRow.Cells(DgMARK.Name).Value


                ' New records pass 0, and the id returned becomes PartyID for the updates that
                ' follow and for later saves.
                PartyID = SavePartyRecord(StructParty.Con, structY.Con, IIf(ModifyFlag, PartyID, 0))
                ' Writes the Verified value into MARK for the saved record.
                DBQuery(StructParty.Con, "UPDATE Party SET MARK=" & Verified & " WHERE SRNO=" & PartyID, True, True, "")
                If OptionFlag <> COMMONMASTER Then
                    UpDtClBal(PartyID)
                End If
                AddNewHelpValue(TxtADD1, BUILDINGLIST) : AddNewHelpValue(cbocity, CITYLIST) : AddNewHelpValue(TxtAREA, AREALIST)

                If Not IsGARROLINFlag And Not IsGARROLINAccountant And Not IsGARROLINCall And Not IsVelvetiaCall Then
                    ' UpdtCmpGrpYearDet runs only when the name, type index or GSTIN differs from
                    ' the Old values, and none of the listed call flags is set.
                    If OldAccNAME <> TxtAccNAME.Text.Trim Or OldPType <> CboPType.SelectedIndex.ToString Or OldGSTNo <> TxtGSTIN.Text.Trim Then UpdtCmpGrpYearDet(0, PartyID)
                End If

                ' In opening-balance mode the grid is not touched; only the NewParty counter on
                ' OpBalance is raised.
                If OptionFlag = OBALANCEENTRY Then
                    OpBalance.NewParty += 1
                Else
                    UpdtDgRow(0, Nothing)
                    ' If the grid was showing "Show All", the button text is reset and the verify
                    ' handler runs again to rebuild that view.
                    If btnVerifyGroup.Text = "Show All" Then
                        btnVerifyGroup.Text = "VERIFY SCHEDULE" : btnVerifyGroup_Click(sender, e)
                    End If
                End If
                ' After a modification the screen returns to the grid; after an insert it is
                ' prepared for the next entry.
                If ModifyFlag Then BTNBACK_Click(sender, e) Else BTNNEW_Click(sender, e)
            End If

        Catch ex As Exception
            ' Exceptions not caught by the inner blocks end the save with Err.Description.
            MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
        End Try

    End Sub

    ''' <summary>
    ''' Convert.ToString returns an empty string for Nothing and DBNull, and each single quote is
    ''' doubled so the value can sit inside a quoted SQL literal; for example ab'c becomes ab''c.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

End Class
End Namespace
