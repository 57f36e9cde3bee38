' Fills a company grid from the database and loads one company's full record into the entry form.
' CmpFillGrid runs either the default query cmdstr or the RetQueryStr query, adds one grid row per
' accepted record and passes the open reader to UpdtDgRow to fill it. It then calls DisableCtrl
' once to set button states and colour rows, and sorts the grid by name. ShowRecord takes the SRNO
' of the current grid row into CompanyID and reads that Company row into the form fields and two
' address arrays. Called without a reader, UpdtDgRow queries one company by SRNO itself and,
' depending on ModifyFlag, either appends a row or refreshes the current one.
Imports System.Data.OleDb
Imports ValriLio
Imports Newtonsoft.Json
Imports ExcelObj = Microsoft.Office.Interop.Excel

Namespace ValriLio
Partial Public Class Company
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the SRNO from the current grid row into CompanyID. If that row is missing or any
    ''' unguarded step fails, the outer Catch releases the command and reader and shows the error.
    ''' </summary>
    Private Sub ShowRecord()
        Dim Dcmd As OleDbCommand = Nothing
        Dim Dr As OleDbDataReader = Nothing
        Try
            Dim strSQL As String = ""
            CompanyID = DgCmpList.CurrentRow.Cells(DgSRNO.Name).Value
            ' A CompanyID of zero or less skips the query, but the Back and Save buttons are still
            ' hidden below.
            If CompanyID > 0 Then
                strSQL = "SELECT * FROM Company WHERE SRNO=?"
                Dcmd = New OleDbCommand(strSQL, structM.Con)
                Dcmd.Parameters.AddWithValue("?", CompanyID)
                Dr = Dcmd.ExecuteReader()
                ' Read is called once, so only the first matching row is shown. HasRows decides
                ' between filling the form and clearing it.
                Dr.Read()
                If Dr.HasRows Then
                    TxtCName.Text = Dr.Item("NAME")
                    ' The stored CTYPE and CATEGORY codes start at 1 and combo indexes start at 0.
                    ' A CTYPE of 2 selects index 1, and a code of 0 gives index -1.
                    CboCType.SelectedIndex = Dr.Item("CTYPE") - 1
                    CboCategory.SelectedIndex = Dr.Item("CATEGORY") - 1
                    TxtAdd1.Text = Dr.Item("ADD1").ToString
                    TxtAdd2.Text = Dr.Item("ADD2").ToString
                    txtArea.Text = Dr.Item("AREA").ToString
                    cbocity.Text = Dr.Item("CITY").ToString
                    TxtPin.Text = Dr.Item("PIN").ToString
                    txtPhone.Text = Dr.Item("PHONE").ToString
                    TxtFax.Text = Dr.Item("FAX").ToString
                    txtTelex.Text = Dr.Item("TELEX").ToString
                    TxtMob.Text = Dr.Item("PAGER").ToString
                    TxtGroup.Text = Dr.Item("PANO").ToString
                    ' Here the result of SetDateInShowFormat is ignored and False is passed.
                    ' UpdtDgRow passes True and stores the returned value in a grid cell.
                    DtSTax.SetDateInShowFormat(Dr.Item("STDT"), False)
                    TxtSTaxNo.Text = Dr.Item("STNO").ToString
                    DtCST.SetDateInShowFormat(Dr.Item("CSTDT"), False)
                    TxtCST.Text = Dr.Item("CSTNO").ToString
                    DtExcise.SetDateInShowFormat(Dr.Item("EXCISEDT"), False)
                    TxtExciseNo.Text = Dr.Item("EXCISENO").ToString
                    DtServTax.SetDateInShowFormat(Dr.Item("SERVTAXDT"), False)
                    TxtServTaxNo.Text = Dr.Item("SERVTAXNO").ToString
                    DtProfR.SetDateInShowFormat(Dr.Item("PROFRDT"), False)
                    TxtProfRNo.Text = Dr.Item("PROFRNO").ToString
                    DtProfE.SetDateInShowFormat(Dr.Item("PROFEDT"), False)
                    TxtProfENo.Text = Dr.Item("PROFENO").ToString
                    DtIEDate.SetDateInShowFormat(Dr.Item("IEDT"), False)
                    TxtIENo.Text = Dr.Item("IENO").ToString
                    TxtEMAIL.Text = Dr.Item("EMAIL").ToString

                    TxtTAN.Text = Dr.Item("TAN").ToString
                    txtPAN.Text = Dr.Item("ITCA").ToString
                    TxtPropPart.Text = Dr.Item("STCA").ToString
                    ' Each group of optional columns has its own Try with an empty Catch. A
                    ' missing column or bad value stops only the rest of that group: fields set
                    ' earlier keep the new values, later lines of the group keep whatever the form
                    ' held before, and later groups still run.
                    Try
                        CboITS.Text = Dr.Item("ITSTATUS").ToString
                        ' Only the exact text "Y" ticks the NRI box; any other value, including
                        ' empty, clears it.
                        chkNRI.Checked = IIf(Dr.Item("NRI").ToString = "Y", True, False)
                    Catch
                    End Try

                    Try
                        txtGSTNo.Text = Dr.Item("GSTNO").ToString
                        DtPAN.SetDateInShowFormat(Dr.Item("PANDT"), False)
                        Me.DtTAN.SetDateInShowFormat(Dr.Item("TANDT"), False)
                        DtGST.SetDateInShowFormat(Dr.Item("GSTDT"), False)
                    Catch
                    End Try

                    Try
                        TxtASFormat.Enabled = False
                        ' Val turns empty or non-numeric ASID text into 0 before it is handed to
                        ' SetHelpValue.
                        TxtASFormat.SetHelpValue(Val(Dr.Item("ASID").ToString))
                    Catch
                    End Try

                    Try
                        CboState.Text = Dr.Item("STATE").ToString
                    Catch
                    End Try

                    Try
                        ' GTYPE "Y" selects composite and "X" selects GST not applicable. Any
                        ' other value, including empty, selects regular, so exactly one of the
                        ' three radios ends up checked.
                        RdComposite.Checked = IIf(Dr.Item("GTYPE").ToString = "Y", True, False)
                        RdGSTNA.Checked = IIf(Dr.Item("GTYPE").ToString = "X", True, False)
                        RdRegular.Checked = IIf(Dr.Item("GTYPE").ToString <> "Y" And Dr.Item("GTYPE").ToString <> "X", True, False)
                        ' The CSTATUS text is converted implicitly to an index, so "2" selects the
                        ' third item. Non-numeric text raises an error, which is swallowed.
                        CboCStatus.SelectedIndex = Dr.Item("CSTATUS").ToString
                    Catch
                    End Try

                    Try
                        ' GgroupId falls back to 0 when the column is absent or its value cannot
                        ' be converted, for example a DBNull.
                        GgroupId = Dr.Item("Ggroup")
                    Catch
                        GgroupId = 0
                    End Try
                    '******Address information
                    PrintModule.afill(OAddr1Arr, "", 0)
                    PrintModule.afill(OAddr2Arr, "", 0)
                    Try
                        TxtAddrHead.Text = (Dr.Item("MADDHD").ToString).Trim
                        ' Slots 1 to 10 hold heading, two address lines, area, city, pin, phone,
                        ' fax, mobile and state. OAddr2Arr uses the same layout with the columns
                        ' ending in 2, and slot 0 is never written here.
                        OAddr1Arr(1) = (Dr.Item("NADDHD1").ToString).Trim
                        OAddr1Arr(2) = (Dr.Item("NADD11").ToString).Trim
                        OAddr1Arr(3) = (Dr.Item("NADD21").ToString).Trim
                        OAddr1Arr(4) = (Dr.Item("NAREA1").ToString).Trim
                        OAddr1Arr(5) = (Dr.Item("NCITY1").ToString).Trim
                        OAddr1Arr(6) = (Dr.Item("NPIN1").ToString).Trim
                        OAddr1Arr(7) = (Dr.Item("NPHONE1").ToString).Trim
                        OAddr1Arr(8) = (Dr.Item("NFAX1").ToString).Trim
                        OAddr1Arr(9) = (Dr.Item("NMOBILE1").ToString).Trim
                        OAddr1Arr(10) = (Dr.Item("NSTATE1").ToString).Trim
                        OAddr2Arr(1) = (Dr.Item("NADDHD2").ToString).Trim
                        OAddr2Arr(2) = (Dr.Item("NADD12").ToString).Trim
                        OAddr2Arr(3) = (Dr.Item("NADD22").ToString).Trim
                        OAddr2Arr(4) = (Dr.Item("NAREA2").ToString).Trim
                        OAddr2Arr(5) = (Dr.Item("NCITY2").ToString).Trim
                        OAddr2Arr(6) = (Dr.Item("NPIN2").ToString).Trim
                        OAddr2Arr(7) = (Dr.Item("NPHONE2").ToString).Trim
                        OAddr2Arr(8) = (Dr.Item("NFAX2").ToString).Trim
                        OAddr2Arr(9) = (Dr.Item("NMOBILE2").ToString).Trim
                        OAddr2Arr(10) = (Dr.Item("NSTATE2").ToString).Trim
                    Catch
                    End Try

                    Try
                        TxtSaleEmail.Text = (Dr.Item("SALEMAIL").ToString).Trim
                        TxtSupportEmail.Text = (Dr.Item("SUPPEMAIL").ToString).Trim
                        TxtSupportPhno.Text = (Dr.Item("SUPPPHNO").ToString).Trim
                        TxtTiming.Text = (Dr.Item("TIMING").ToString).Trim
                    Catch
                    End Try

                    Try
                        TxtITUNm.Text = (Dr.Item("ITUNM").ToString).Trim
                        TxtITPass.Text = (Dr.Item("ITPASS").ToString).Trim
                        TxtTdsUNm.Text = (Dr.Item("TDSUNM").ToString).Trim
                        TxtTDSPass.Text = (Dr.Item("TDSPASS").ToString).Trim
                        TxtGSTUNm.Text = (Dr.Item("GSTUNM").ToString).Trim
                        TxtGSTPass.Text = (Dr.Item("GSTPASS").ToString).Trim
                        TxtEUNm.Text = (Dr.Item("EUNM").ToString).Trim
                        TxtEPass.Text = (Dr.Item("EPASS").ToString).Trim
                    Catch
                    End Try
                    Try
                        TxtEIUSRNM.Text = (Dr.Item("EIUSRNM").ToString).Trim
                        TxtEIUSRPSWD.Text = (Dr.Item("EIUSRPSW").ToString).Trim
                    Catch

                    End Try
                    Try
                        txtAPIUsrNm.Text = (Dr.Item("APIUSRNM").ToString).Trim
                        txtAPIPassword.Text = (Dr.Item("APIUSRPSW").ToString).Trim
                    Catch

                    End Try

                    Try
                        TxtUdymRegNo.Text = (Dr.Item("UDYMREGNO").ToString).Trim
                    Catch
                    End Try

                    '---- ITC Vendor Login id,Pswd
                    Try
                        TxtVendorNm.Text = (Dr.Item("VENDORPM").ToString).Trim
                        TxtVendorid.Text = (Dr.Item("VENDORID").ToString).Trim
                    Catch
                    End Try
                    Try
                        TxtNickNm.Text = (Dr.Item("NICKNM").ToString).Trim
                    Catch
                    End Try

                    Try
                        ' NGRPTYPE is kept in OldGrpType and used directly as the combo index,
                        ' unlike CTYPE it has no minus one. An NGLINK above 0 loads the linked
                        ' group; otherwise the name is blanked, and the field is disabled either
                        ' way.
                        OldGrpType = Dr.Item("NGRPTYPE")
                        cboNewCType.SelectedIndex = OldGrpType
                        If Dr.Item("NGLINK") > 0 Then
                            TxtGroupName.SetHelpValue(Dr.Item("NGLINK"))
                        Else
                            TxtGroupName.Text = ""
                        End If
                        TxtGroupName.Enabled = False
                    Catch
                    End Try

                    Try
                        txtStartYr.Text = (Dr.Item("STARTYR").ToString).Trim
                        txtCloseYr.Text = (Dr.Item("CLOSEYR").ToString).Trim
                    Catch
                    End Try
                    Try
                        DtGSTClosed.SetDateInShowFormat(Dr.Item("GSTDTCLOSE"), False)
                    Catch
                    End Try

                    Try
                        Try
                            Dtdob.Text = (Dr.Item("DOBT").ToString).Trim
                            txtNameP.Text = (Dr.Item("NAMEP").ToString).Trim
                            txtNameT.Text = (Dr.Item("NAMET").ToString).Trim
                        Catch
                        End Try
                    Catch
                    End Try
                Else
                    ' No matching row: the entry, password and address panels and both address
                    ' arrays are cleared.
                    Call ClearText(Me, pnlEntry)
                    Call ClearText(Me, PnlPasswd)
                    Call ClearText(Me, PnlAddr)
                    PrintModule.afill(OAddr1Arr, "", 0)
                    PrintModule.afill(OAddr2Arr, "", 0)
                End If

                ' The reader and command are released here only on the success path. The Catch
                ' below releases them when an error escapes.
                Dim disposeLink As OleDbConnection = Nothing
                DisposeCmd(Dcmd, Dr, disposeLink)
            End If
            ' Runs for any CompanyID, so viewing a record always leaves the form without Back and
            ' Save.
            BtnBack.Visible = False
            Btnsave.Visible = False
        Catch
            DisposeCmd(Dcmd, Dr)
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Has two modes. CmpFillGrid passes a row index and an already-read reader, while a call with
    ''' no reader makes the method look up CompanyID itself.
    ''' </summary>
    Private Sub UpdtDgRow(Optional ByVal i As Integer = 0,
                          Optional ByVal pDr As OleDbDataReader = Nothing)
        Dim Dcmd As OleDbCommand = Nothing
        Dim Cmpnid As Integer = CompanyID
        Try

            If IsNothing(pDr) Then
                ' For a new company a row is appended and given CompanyID as its SRNO so the query
                ' below can find it. When modifying, the row under the current cell is refreshed,
                ' so that cell must be on the edited company.
                If Not ModifyFlag Then
                    DgCmpList.Rows.Add(1)
                    i = DgCmpList.RowCount - 1
                    DgCmpList.Item("DgSRNO", i).Value = Cmpnid
                Else
                    i = DgCmpList.CurrentCell.RowIndex
                End If
                ' The SRNO filter is appended to cmdstr as text, so cmdstr must end where a WHERE
                ' clause can follow.
                Dcmd = New OleDbCommand(cmdstr & " Where SRNO = ?", structM.Con)
                Dcmd.Parameters.AddWithValue("?", DgCmpList.Item("DgSRNO", i).Value)
                pDr = Dcmd.ExecuteReader
                pDr.Read()
            End If

            ' If no row comes back, an appended row keeps only its SRNO. Any error is swallowed by
            ' the Catch below, leaving the row partly filled.
            If pDr.HasRows Then
                DgCmpList.Rows(i).Cells(DgSRNO.Name).Value = pDr.Item("SRNO")
                DgCmpList.Rows(i).Cells(DgNAME.Name).Value = pDr.Item("NAME")
                DgCmpList.Rows(i).Cells(DgTypeStr.Name).Value = pDr.Item("TYPESTR")
                DgCmpList.Rows(i).Cells(DgCategoryStr.Name).Value = pDr.Item("CATEGORYSTR")
                DgCmpList.Rows(i).Cells(DgCTYPE.Name).Value = pDr.Item("CTYPE")
                DgCmpList.Rows(i).Cells(DgCategory.Name).Value = pDr.Item("CATEGORY")
                DgCmpList.Rows(i).Cells(DgADD1.Name).Value = pDr.Item("ADD1")
                DgCmpList.Rows(i).Cells(DgADD2.Name).Value = pDr.Item("ADD2")
                DgCmpList.Rows(i).Cells(DgCITY.Name).Value = pDr.Item("CITY")
                DgCmpList.Rows(i).Cells(DgAREA.Name).Value = pDr.Item("AREA")
                DgCmpList.Rows(i).Cells(DgPIN.Name).Value = pDr.Item("PIN")
                DgCmpList.Rows(i).Cells(DgPHONE.Name).Value = pDr.Item("PHONE")
                DgCmpList.Rows(i).Cells(DgFAX.Name).Value = pDr.Item("FAX")
                DgCmpList.Rows(i).Cells(DgTELEX.Name).Value = pDr.Item("TELEX")
                DgCmpList.Rows(i).Cells(DgPAGER.Name).Value = pDr.Item("PAGER")
                DgCmpList.Rows(i).Cells(DgPANO.Name).Value = pDr.Item("PANO")
                DgCmpList.Rows(i).Cells(DgTAN.Name).Value = pDr.Item("TAN")
                DgCmpList.Rows(i).Cells(DgEmail.Name).Value = pDr.Item("EMAIL")
                ' DDgSTDT keeps the raw stored date and DgSTDT the display text; the CST date pair
                ' below follows the same split.
                DgCmpList.Rows(i).Cells(DDgSTDT.Name).Value = pDr.Item("STDT")
                DgCmpList.Rows(i).Cells(DgSTDT.Name).Value = DtSTax.SetDateInShowFormat(pDr.Item("STDT"), True)
                DgCmpList.Rows(i).Cells(DgSTNO.Name).Value = pDr.Item("STNO")
                DgCmpList.Rows(i).Cells(DDgCSTDT.Name).Value = pDr.Item("CSTDT")
                DgCmpList.Rows(i).Cells(DgCSTDT.Name).Value = DtCST.SetDateInShowFormat(pDr.Item("CSTDT"), True)
                DgCmpList.Rows(i).Cells(DgCSTNO.Name).Value = pDr.Item("CSTNO")
                DgCmpList.Rows(i).Cells(DgITCA.Name).Value = pDr.Item("ITCA")
                DgCmpList.Rows(i).Cells(DgSTCA.Name).Value = pDr.Item("STCA")
                DgCmpList.Rows(i).Cells(DgGSTNo.Name).Value = pDr.Item("GSTNO")
                DgCmpList.Rows(i).Cells(DgNGLINK.Name).Value = pDr.Item("NGLINK")
                DgCmpList.Rows(i).Cells(DgNGRPTYPE.Name).Value = pDr.Item("NGRPTYPE")
                DgCmpList.Rows(i).Cells(DgStartYr.Name).Value = pDr.Item("STARTYR")
                DgCmpList.Rows(i).Cells(DgEndYr.Name).Value = pDr.Item("CLOSEYR")
                ' The header shows SRNO for now; DisableCtrl rewrites headers and may replace this
                ' with "X".
                DgCmpList.Rows(i).HeaderCell.Value = pDr.Item("SRNO")
            End If
        Catch
        End Try
        ' Dcmd is set only in the self-query mode. The reader lent by CmpFillGrid therefore stays
        ' open for its loop, and DisableCtrl runs here only for single-row updates.
        If Not IsNothing(Dcmd) Then
            Dim DisposCmd As OleDbConnection = Nothing
            DisposeCmd(Dcmd, pDr, DisposCmd)
            DisableCtrl()
        End If
    End Sub

    ''' <summary>
    ''' With an empty grid every record-level button is disabled and BtnNew is left as it is. With
    ''' rows, all buttons including New are enabled.
    ''' </summary>
    Private Sub DisableCtrl()
        If DgCmpList.Rows.Count <= 0 Then
            BtnMod.Enabled = False
            BtnRem.Enabled = False
            BtnPrnt.Enabled = False
            BtnProceed.Enabled = False
            btnSetPasswd.Enabled = False
            BtnBackup.Enabled = False
            BtnQry.Enabled = False
        Else
            BtnNew.Enabled = True
            BtnMod.Enabled = True
            BtnRem.Enabled = True
            BtnPrnt.Enabled = True
            BtnProceed.Enabled = True
            btnSetPasswd.Enabled = True
            BtnBackup.Enabled = True
            BtnQry.Enabled = True
            ' Reselects the remembered cell only while rowid is below the row count and column
            ' colid is visible. Both conditions are evaluated because And does not short-circuit.
            If rowid < DgCmpList.RowCount And DgCmpList.Columns(colid).Visible Then DgCmpList.Item(colid, rowid).Selected = True
        End If
        Try
            ' Each row gets its own Try, so a bad value in one row does not stop colouring the
            ' rest.
            For Rw As Integer = 0 To DgCmpList.RowCount - 1
                Try
                    DgCmpList.Rows(Rw).HeaderCell.Value = DgCmpList.Rows(Rw).Cells(DgSRNO.Name).Value
                    ' An NGRPTYPE of 1 shades the name cell light yellow and 2 shades it lavender;
                    ' other values keep the default.
                    If DgCmpList("DgNGRPTYPE", Rw).Value = 1 Then
                        DgCmpList.Item(DgNAME.Name, Rw).Style.BackColor = Color.LightYellow
                    ElseIf DgCmpList("DgNGRPTYPE", Rw).Value = 2 Then
                        DgCmpList.Item(DgNAME.Name, Rw).Style.BackColor = Color.Lavender
                    End If
                    ' Val turns empty years into 0, and 0 means no limit on that side. With
                    ' CurrYear 2024, a start of 2025 or a close of 2022 marks the row: dark red
                    ' text on white and "X" in the header.
                    Dim stryr As Integer = Val(DgCmpList("DgStartYr", Rw).Value)
                    Dim clyr As Integer = Val(DgCmpList("DgEndYr", Rw).Value)
                    If (stryr <> 0 And stryr > CurrYear) _
                            Or (clyr <> 0 And clyr < CurrYear) Then
                        DgCmpList.Item(DgNAME.Name, Rw).Style.ForeColor = Color.DarkRed
                        DgCmpList.Item(DgNAME.Name, Rw).Style.BackColor = Color.White
                        DgCmpList.Rows(Rw).HeaderCell.Value = "X"
                    End If
                Catch
                End Try
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The grid is cleared before loading, so each call replaces all rows. Errors show a message
    ''' and leave whatever rows were already added.
    ''' </summary>
    Public Sub CmpFillGrid()
        Try
            Dim Dcmd As OleDbCommand = Nothing
            Dim dr As OleDbDataReader
            Dim bsData As New BindingSource()
            Dim i As Integer = 0
            If RetQueryStr = "" Then
                Dcmd = New OleDbCommand(cmdstr, structM.Con)
            Else
                Dcmd = New OleDbCommand(RetQueryStr, structM.Con)
            End If
            dr = Dcmd.ExecuteReader
            DgCmpList.Rows.Clear()
            While dr.Read
                ' With DscCashFlag set, only SRNO 1, 2, 3 and 6 are listed, so SRNO 4 is skipped.
                If DscCashFlag Then
                    If dr.Item("SRNO") <= 3 Or dr.Item("SRNO") = 6 Then
                        ' The row is added before UpdtDgRow fills it. i counts only added rows, so
                        ' it always names the newest one.
                        DgCmpList.Rows.Add(1)
                        UpdtDgRow(i, dr)
                        i += 1
                    End If
                Else
                    DgCmpList.Rows.Add(1)
                    UpdtDgRow(i, dr)
                    i += 1
                End If
            End While
            ' The reader and command are closed only when the loop finishes without error.
            dr.Close()
            Dcmd.Dispose()
            DisableCtrl()
            ' Sorting comes after DisableCtrl, so the headers and name-cell styles it set move
            ' with their rows.
            DgCmpList.Sort(DgCmpList.Columns(DgNAME.Name), System.ComponentModel.ListSortDirection.Ascending)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        ' Runs even after an error, recording however many rows were loaded.
        xGridRowCnt = DgCmpList.RowCount
    End Sub

    ''' <summary>
    ''' Paints whichever of city, PAN or area holds focus yellow, checked in that order.
    ''' </summary>
    Private Sub cbocity_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbocity.GotFocus
        If cbocity.Focused Then
            cbocity.BackColor = Color.Yellow
        ElseIf txtPAN.Focused Then
            txtPAN.BackColor = Color.Yellow
        ElseIf txtArea.Focused Then
            txtArea.BackColor = Color.Yellow
        End If
    End Sub

    ''' <summary>
    ''' Resets all three controls to white, whichever of them had the highlight.
    ''' </summary>
    Private Sub cbocity_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbocity.LostFocus
        cbocity.BackColor = Color.White
        txtPAN.BackColor = Color.White
        txtArea.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Keypresses in the area and city boxes pass through unchanged.
    ''' </summary>
    Private Sub cbocity_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtArea.KeyPress, cbocity.KeyPress
    End Sub

End Class
End Namespace
