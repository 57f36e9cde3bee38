' Runs the Part-B, modify and Excel export actions of an e-way bill entry form, and keeps the
' consignor and consignee fields in line with the chosen supply type. Part-B generation takes the
' invoice selected in dgBGrid and asks EWayModule for an array and then a JSON file built from it.
' It passes that file's path and its flags to JSONCreate and disables this form while JSONCreate
' is shown. Export first marks rows through the CHK column of MasterTable, then asks EWayModule
' for a file and opens it with ExcelPath. Form-level fields such as TabId, BTabId, BModifyFlg and
' FrmFlag are set here before the calls that use them.
Namespace ValriLio
Partial Public Class EBILLEntry
    Inherits System.Windows.Forms.Form

#Region "WEB UPDATE--:)"
    Private Sub btnBJsonGenerate_Click(sender As Object, e As EventArgs) Handles btnBJsonGenerate.Click
        If dgBGrid.RowCount > 0 Then
            If IsNothing(dgBGrid.CurrentRow) = False Then
                Dim Status As String = ""
                Status = dgBGrid.CurrentRow.Cells("STATUS").Value
                ' Status is compared in upper case, so any casing matches. A "Generated" or
                ' "Cancel" row stops here, and any other status goes on to build the file.
                If Status.ToUpper = "Generated".ToUpper Then
                    MsgBox("PART-B already update on website successfully...", MsgBoxStyle.Information)
                    dgBGrid.Focus()
                    Exit Sub
                ElseIf Status.ToUpper = "Cancel".ToUpper Then
                    MsgBox("Selected invoice is in Active on Website ! ", MsgBoxStyle.Information)
                    dgBGrid.Focus()
                    Exit Sub
                End If
                ' The id comes from the INVOICEID column, not TABID, and is what GetEWPARTBArr
                ' receives.
                TabId = dgBGrid.CurrentRow.Cells("INVOICEID").Value

                Dim JsonFilePath As String = ""
                Dim AL As ArrayList = Nothing
                Try
                    AL = EWayModule.GetEWPARTBArr(TabId, False)
                    JsonFilePath = EWayModule.EWBPARTBJSONFile(AL)
                    ' JSONCreate opens only when the returned path names an existing file. Its
                    ' properties are set before Show, and this form is left disabled; nothing in
                    ' this handler enables it again on success.
                    If My.Computer.FileSystem.FileExists(JsonFilePath) = True Then
                        Me.Enabled = False
                        FrmFlag = 1000
                        JSONCreate.CallFrmFlag = 1002
                        JSONCreate.JsonFilePath = JsonFilePath
                        JSONCreate.IsEWBWebFlag = True
                        JSONCreate.SRCFLAG = 53
                        JSONCreate.Show()
                        JSONCreate.BringToFront()
                    Else
                        MsgBox("Json file not Generated !", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                Catch ex As Exception
                    ' A failure while building the array or the file, or while opening JSONCreate,
                    ' enables the form again and shows the error.
                    Me.Enabled = True
                    MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
                    Exit Sub
                End Try
            End If
        End If
    End Sub
    Private Sub btnBModify_Click(sender As Object, e As EventArgs) Handles btnBModify.Click
        If dgBGrid.RowCount > 0 Then
            If IsNothing(dgBGrid.CurrentRow) = False Then
                ' The cell position is saved before the shared modify handler runs. The row id
                ' comes from TABID here, unlike the INVOICEID used for generation.
                Dg0RowIndex = dgBGrid.CurrentCell.RowIndex
                Dg0ColIndex = dgBGrid.CurrentCell.ColumnIndex
                BTabId = dgBGrid.CurrentRow.Cells("TABID").Value
                ' The general modify handler runs first, and the panel and flag changes after it
                ' override its layout. pnlMEntry is hidden, both Part-B panels are brought on top,
                ' and focus moves to cmbReason.
                btnModify_Click(sender, e)
                BModifyFlg = False
                btnJsonGenerate1.Visible = True
                pnlMEntry.Visible = False
                pnlPartBEntry.Visible = True : pnlPartBEntry.BringToFront()
                pnlBEntry.Visible = True : pnlBEntry.BringToFront()
                cmbReason.Focus()
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Both radio buttons share this handler. While BModifyFlg is True the button's visibility is
    ''' left as it is; otherwise it shows only for Pending.
    ''' </summary>
    Private Sub rdBPending_CheckedChanged(sender As Object, e As EventArgs) Handles rdBPending.CheckedChanged, rdBGenerated.CheckedChanged
        If BModifyFlg = True Then
        ElseIf rdBPending.Checked = True Then
            btnJsonGenerate1.Visible = True
        Else
            btnJsonGenerate1.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Shared by the sub supply type and document type combos. Index 1 unlocks the consignee fields
    ''' and index 2 unlocks the consignor fields; any other index only toggles the "Others" text box
    ''' at the end.
    ''' </summary>
    Private Sub cmbSubSupplyType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSubSupplyType.SelectedIndexChanged, cmbDocType.SelectedIndexChanged
        If cmbSupplyType.SelectedIndex = 1 Then
            txtCGSTIN.Enabled = True
            txtCName.Enabled = True
            txtCAdd1.Enabled = True
            txtCAdd2.Enabled = True
            txtCPlace.Enabled = True
            cmbCState.Enabled = True
            txtCPin.Enabled = True

            ' The document type is forced only when the sub supply type itself changed. If setting
            ' cmbDocType.Text raises its own event, that re-entry skips this block because the
            ' sender differs.
            If sender.Name = cmbSubSupplyType.Name Then
                cmbDocType.Enabled = True
                Select Case cmbSubSupplyType.Text.ToUpper.Trim
                    Case "Job Work".ToUpper, "For Own Use".ToUpper, "Exhibition or Fairs".ToUpper, "Line Sales".ToUpper
                        cmbDocType.Text = "Delivery Challan"
                        cmbDocType.Enabled = False
                End Select
            End If

            ' For Delivery Challan or Others documents, the listed sub types copy the consignor
            ' details into the consignee side, including dispatch state into ship state. Example:
            ' index 1 with "Line Sales" forces Delivery Challan above, so the copy runs in the
            ' same call.
            If cmbDocType.Text.ToUpper.Trim = "Delivery Challan".ToUpper.Trim Or cmbDocType.Text.ToUpper.Trim = "Others".ToUpper.Trim Then
                Select Case cmbSubSupplyType.Text.ToUpper.Trim
                    Case "Recipient Not Known".ToUpper, "For Own Use".ToUpper, "Exhibition or Fairs".ToUpper, "Line Sales".ToUpper, "Others".ToUpper
                        txtCGSTIN.Text = txtPGSTIN.Text
                        txtCName.Text = txtPName.Text
                        txtCAdd1.Text = txtPAdd1.Text
                        txtCAdd2.Text = txtPAdd2.Text
                        txtCPlace.Text = txtPPlace.Text
                        cmbCState.Text = cmbPState.Text
                        txtCPin.Text = txtPPin.Text
                        cmbShipState.Text = cmbDispatchState.Text
                End Select
            End If

        ElseIf cmbSupplyType.SelectedIndex = 2 Then
            txtPGSTIN.Enabled = True
            txtPName.Enabled = True
            txtPAdd1.Enabled = True
            txtPAdd2.Enabled = True
            txtPPlace.Enabled = True
            cmbPState.Enabled = True
            txtPPin.Enabled = True

            If sender.Name = cmbSubSupplyType.Name Then
                cmbDocType.Enabled = True
                Select Case cmbSubSupplyType.Text.ToUpper.Trim
                    ' These sub types force "Bill of Entry", so the copy block below does not run
                    ' for them in this call. "Exhibition or Fairs", for instance, is forced here
                    ' and then skips the copy.
                    Case "Import".ToUpper, "Job work Returns".ToUpper, "For Own Use".ToUpper, "Exhibition or Fairs".ToUpper, "Sales Return".ToUpper
                        cmbDocType.Text = "Bill of Entry"
                        cmbDocType.Enabled = False
                End Select
            End If

            ' Mirror of the index 1 case: consignee details, with ship state, are copied into the
            ' consignor side.
            If cmbDocType.Text.ToUpper.Trim = "Delivery Challan".ToUpper.Trim Or cmbDocType.Text.ToUpper.Trim = "Others".ToUpper.Trim Then
                Select Case cmbSubSupplyType.Text.ToUpper.Trim
                    Case "Exhibition or Fairs".ToUpper, "For Own Use".ToUpper, "Others".ToUpper
                        txtPGSTIN.Text = txtCGSTIN.Text
                        txtPName.Text = txtCName.Text
                        txtPAdd1.Text = txtCAdd1.Text
                        txtPAdd2.Text = txtCAdd2.Text
                        txtPPlace.Text = txtCPlace.Text
                        cmbPState.Text = cmbCState.Text
                        txtPPin.Text = txtCPin.Text
                        cmbDispatchState.Text = cmbShipState.Text
                End Select
            End If
        End If
        ' This comparison is exact and case-sensitive, unlike the upper-cased matches above.
        If cmbSubSupplyType.Text = "Others" Then
            lblSubsupplyTypeOther.Visible = True
            txtSubSupplyTypeOther.Visible = True
        Else
            lblSubsupplyTypeOther.Visible = False
            txtSubSupplyTypeOther.Visible = False
        End If
    End Sub
    Private Sub txtTransName_LostFocus(sender As Object, e As EventArgs) Handles txtTransName.LostFocus
        Try
            If txtTransName.Text.Trim <> "" Then
                ' The GSTIN is taken from the third-from-last help value. Any exception, such as
                ' when there are fewer than three values, is swallowed and leaves the GSTIN
                ' unchanged.
                txtTransGSTIN.Text = txtTransName.HelpValues(txtTransName.HelpValues.Length - 3)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnEWBXlsExport_Click(sender As Object, e As EventArgs) Handles btnEWBXlsExport.Click
        Dim TxtFilter As String = "" : Dim ChkFlag As Boolean = False : Dim ChkVal As Integer = 0 : Dim ChkTabid As Integer = 0
        Try
            If dgMGrid.RowCount > 0 Then
                Dim s As String = ""
                Try
                    Try
                        ' Every CHK is cleared first, so only rows ticked now end up flagged. Rows
                        ' with an empty CHK1 cell or TABID 0 are skipped.
                        DBQuery(structY.Con, "UPDATE " & _
                                MasterTable & " SET CHK=0", True, True, "")
                        For i As Integer = 0 To dgMGrid.RowCount - 1
                            ChkTabid = dgMGrid.Item("TABID", i).Value
                            If IsNothing(dgMGrid.Item("CHK1", i).Value) = True Then
                            Else
                                ChkVal = IIf(dgMGrid.Item("CHK1", i).Value = True, 1, 0)
                                If ChkTabid > 0 And ChkVal = 1 Then
                                    ChkFlag = True
                                    DBQuery(structY.Con, "UPDATE " & _
                                    MasterTable & " SET CHK=" & ChkVal & " WHERE TABID=" & ChkTabid, False, True, "")
                                End If
                            End If
                        Next
                    Catch EX As Exception
                        ' A failure while clearing or flagging stops the export before any file is
                        ' made.
                        MsgBox("Selection could not be saved, export cancelled ! " & EX.Message, MsgBoxStyle.Information)
                        Exit Sub
                    End Try
                    ' With no row ticked, the current row is flagged alone; ChkVal is 1, so only
                    ' TABID > 0 decides. Example: current TABID 57 gives CHK=1 for 57 and ChkFlag
                    ' True, while TABID 0 leaves ChkFlag False.
                    If ChkFlag = False Then
                        ChkTabid = dgMGrid.CurrentRow.Cells("TABID").Value
                        ChkVal = 1
                        If ChkTabid > 0 And ChkVal = 1 Then
                            ChkFlag = True
                            DBQuery(structY.Con, "UPDATE " & _
                            MasterTable & " SET CHK=" & ChkVal & " WHERE TABID=" & ChkTabid, False, True, "")
                        End If
                    End If
                    ' The same flag is stored on EWayModule and also passed to the export together
                    ' with the selected bill type index.
                    EWayModule.EWaySelectJsonFlag = ChkFlag
                Catch ex As Exception
                End Try
                ' The export runs even if flagging the current row failed. An empty returned path means nothing is
                ' opened.
                s = EWayModule.EWBXlsExportDLL(ChkFlag, cmbQEBillType.SelectedIndex)
                ' Both the program path and the file path are wrapped in quotes, so paths with
                ' spaces stay single arguments.
                If s.Trim <> "" Then Shell("""" + ExcelPath + """ """ + s + """", AppWinStyle.NormalFocus)
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
End Namespace
