' Loads one saved import layout from the IMPFORMAT table into the form whenever a grid cell gains
' focus. The selected row's serial number picks the record. The form's iOptFlag then decides which
' group of check boxes and text boxes the same generic columns are written into, so a column such
' as CHK5 feeds a different control in each mode. Every mode also fills the import start and end
' boxes, and some modes fill date-layout arrays or pass the serial number to GImport. Errors are
' caught and shown in a message box instead of being raised to the grid.
Imports System.Data.OleDb
Imports System.Runtime.InteropServices.Marshal
Namespace ValriLio
Partial Public Class ImpFormat
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every cell entry, including moves between cells of the same row, so the record is
    ''' read again each time the focus moves.
    ''' </summary>
    Private Sub DgForm_CellEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DgForm.CellEnter
        ' With no current row there is no serial number to look up, so the handler leaves every
        ' control as it was.
        If IsNothing(DgForm.CurrentRow) = True Then Exit Sub
        Try
            ' Val reads the leading numeric part of the serial cell. A value of "12" gives WHERE
            ' SRNO = 12, while a blank or non-numeric cell gives 0, which matches only a record
            ' stored with serial 0.
            Dim CmBal As New OleDb.OleDbCommand("SELECT * FROM IMPFORMAT WHERE SRNO = " & Val(DgForm.CurrentRow.Cells(DgSrno.Name).Value) & "", Tool.structM.Con)
            Dim Rs As OleDbDataReader = CmBal.ExecuteReader
            ' Read moves to the first row, so if several records share the serial only that first
            ' one is loaded. When nothing matches, HasRows is False and the controls keep whatever
            ' the previous row put in them.
            Rs.Read()
            If Rs.HasRows = True Then
                ' A missing column or an unconvertible value raises here and stops the copy
                ' part-way. Controls set before the failure keep their new values and later ones
                ' keep their old values.
                Try
                    ' The name is trimmed for display only; the default-name tests below compare
                    ' the untrimmed column.
                    TxtFormNm.Text = Rs("FORMNM").ToString.Trim
                    ' Every field is stored as a pair: a C-prefixed column holding a flag and an
                    ' N-prefixed column holding its value. A box is ticked only when the flag is
                    ' exactly "Y", so "y", " Y" or a null column (whose ToString is empty) leave
                    ' it clear.
                    If iOptFlag = "G" Then
                        ChkGSrno.Checked = IIf(Rs("CSRNO").ToString = "Y", True, False)
                        TxtGSrno.Text = Rs("NSRNO").ToString
                        ' Columns have no fixed meaning outside a mode: here CHK5 drives the type
                        ' box, while the C/S branch maps it to TxtcsSTD and the PI/SI branch to
                        ' TxtIGS.
                        ChkGType.Checked = IIf(Rs("CHK5").ToString = "Y", True, False)
                        TxtGType.Text = Rs("NCHK5").ToString
                        ChkGName.Checked = IIf(Rs("CPARTY").ToString = "Y", True, False)
                        TxtGName.Text = Rs("NPARTY").ToString
                        ChkGhsn.Checked = IIf(Rs("CDATE1").ToString = "Y", True, False)
                        TxtGhsn.Text = Rs("NDATE1").ToString
                        ChkgGSTRate.Checked = IIf(Rs("CDATE2").ToString = "Y", True, False)
                        TxtgGSTRate.Text = Rs("NDATE2").ToString
                        ChkGMRP.Checked = IIf(Rs("CAMT").ToString = "Y", True, False)
                        TxtgMRP.Text = Rs("NAMT").ToString
                        ChkGPurcRt.Checked = IIf(Rs("CTYPE").ToString = "Y", True, False)
                        TxtgPurcRt.Text = Rs("NTYPE").ToString
                        ChkGSALERT.Checked = IIf(Rs("CREM").ToString = "Y", True, False)
                        TxtgSaleRt.Text = Rs("NREM").ToString
                        ChkgUnit.Checked = IIf(Rs("CHK1").ToString = "Y", True, False)
                        TxtgUnit.Text = Rs("NCHK1").ToString
                        ChkgICode.Checked = IIf(Rs("CHK2").ToString = "Y", True, False)
                        TxtgICode.Text = Rs("NCHK2").ToString
                        ChkgDet.Checked = IIf(Rs("CHK3").ToString = "Y", True, False)
                        TxtgDet.Text = Rs("NCHK3").ToString
                        ChkgRem.Checked = IIf(Rs("CHK4").ToString = "Y", True, False)
                        TxtgRem.Text = Rs("NCHK4").ToString
                        chkgGroup.Checked = IIf(Rs("CHK6").ToString = "Y", True, False)
                        txtgGroup.Text = Rs("NCHK6").ToString
                        chkgOpStock.Checked = IIf(Rs("CHK7").ToString = "Y", True, False)
                        txtgOpStock.Text = Rs("NCHK7").ToString

                        ' Start and end are copied as raw text, with no numeric check at this
                        ' point.
                        TxtImpStart.Text = Rs("ISTART").ToString
                        TxtImpEnd.Text = Rs("IEND").ToString
                        ' Only a record whose stored name is exactly DEFAULT GST GOODS shows the
                        ' copy button and disables delete. Every other G layout gets the reverse,
                        ' so under G the buttons follow the last loaded row.
                        If Rs("FORMNM").ToString = "DEFAULT GST GOODS" Then
                            BtnCopyDefXL.Visible = True
                            BtnDel.Enabled = False
                        Else
                            BtnCopyDefXL.Visible = False
                            BtnDel.Enabled = True
                        End If
                    ElseIf iOptFlag = "C" Or iOptFlag = "S" Then
                        ChkcsSrno.Checked = IIf(Rs("CSRNO").ToString = "Y", True, False)
                        TxtcssrNo.Text = Rs("NSRNO").ToString
                        ChkcsName.Checked = IIf(Rs("CPARTY").ToString = "Y", True, False)
                        TxtcsName.Text = Rs("NPARTY").ToString
                        ChkcsGSTNo.Checked = IIf(Rs("CDATE1").ToString = "Y", True, False)
                        TxtcsGSTNo.Text = Rs("NDATE1").ToString
                        ChkcsPAN.Checked = IIf(Rs("CDATE2").ToString = "Y", True, False)
                        TxtcsPAN.Text = Rs("NDATE2").ToString
                        ChkcsMobno.Checked = IIf(Rs("CAMT").ToString = "Y", True, False)
                        TxtcsMobno.Text = Rs("NAMT").ToString
                        ChkcsAdd1.Checked = IIf(Rs("CTYPE").ToString = "Y", True, False)
                        TxtcsAdd1.Text = Rs("NTYPE").ToString
                        ChkcsAdd2.Checked = IIf(Rs("CREM").ToString = "Y", True, False)
                        TxtcsAdd2.Text = Rs("NREM").ToString
                        ChkcsArea.Checked = IIf(Rs("CHK1").ToString = "Y", True, False)
                        TxtcsArea.Text = Rs("NCHK1").ToString
                        ChkcsCity.Checked = IIf(Rs("CHK2").ToString = "Y", True, False)
                        TxtcsCity.Text = Rs("NCHK2").ToString
                        ChkcsState.Checked = IIf(Rs("CHK3").ToString = "Y", True, False)
                        txtcsState.Text = Rs("NCHK3").ToString
                        ChkcsPIn.Checked = IIf(Rs("CHK4").ToString = "Y", True, False)
                        TxtcsPIN.Text = Rs("NCHK4").ToString
                        ChkcsSTD.Checked = IIf(Rs("CHK5").ToString = "Y", True, False)
                        TxtcsSTD.Text = Rs("NCHK5").ToString
                        ChkcsPhone.Checked = IIf(Rs("CHK6").ToString = "Y", True, False)
                        TxtcsPhone.Text = Rs("NCHK6").ToString
                        ChkcsCPer.Checked = IIf(Rs("CHK7").ToString = "Y", True, False)
                        TxtcsCPer.Text = Rs("NCHK7").ToString
                        ChkcsVendorid.Checked = IIf(Rs("CHK8").ToString = "Y", True, False)
                        TxtcsVendorid.Text = Rs("NCHK8").ToString
                        ChkcsEmail.Checked = IIf(Rs("CHK9").ToString = "Y", True, False)
                        TxtcsEmail.Text = Rs("NCHK9").ToString
                        ChkPGType.Checked = IIf(Rs("CHK10").ToString = "Y", True, False)
                        TxtPGType.Text = Rs("NCHK10").ToString
                        chkPOpBal.Checked = IIf(Rs("CHK11").ToString = "Y", True, False)
                        txtPOpBal.Text = Rs("NCHK11").ToString

                        TxtImpStart.Text = Rs("ISTART").ToString
                        TxtImpEnd.Text = Rs("IEND").ToString
                        ' Either default name switches the buttons whether iOptFlag is C or S. For
                        ' example, a DEFAULT SUPPLIER record loaded under C shows the copy button
                        ' and disables delete.
                        If Rs("FORMNM").ToString = "DEFAULT CUSTOMER" Or Rs("FORMNM").ToString = "DEFAULT SUPPLIER" Then
                            BtnCopyDefXL.Visible = True
                            BtnDel.Enabled = False
                        Else
                            BtnCopyDefXL.Visible = False
                            BtnDel.Enabled = True
                        End If
                    ElseIf iOptFlag = "PI" Or iOptFlag = "SI" Then
                        ChkINo.Checked = IIf(Rs("CSRNO").ToString = "Y", True, False)
                        TxtINo.Text = Rs("NSRNO").ToString
                        ChkIDate.Checked = IIf(Rs("CDATE1").ToString = "Y", True, False)
                        TxtIDate.Text = Rs("NDATE1").ToString
                        ChkIInvType.Checked = IIf(Rs("CDATE2").ToString = "Y", True, False)
                        TxtIInvType.Text = Rs("NDATE2").ToString
                        ChkIParty.Checked = IIf(Rs("CPARTY").ToString = "Y", True, False)
                        TxtIParty.Text = Rs("NPARTY").ToString
                        ChkIPTYpe.Checked = IIf(Rs("CTYPE").ToString = "Y", True, False)
                        TxtIPTYpe.Text = Rs("NTYPE").ToString
                        ChkIPGstno.Checked = IIf(Rs("CHK1").ToString = "Y", True, False)
                        TxtIPGstno.Text = Rs("NCHK1").ToString
                        ChkIPState.Checked = IIf(Rs("CHK2").ToString = "Y", True, False)
                        TxtIPState.Text = Rs("NCHK2").ToString
                        ChkIRevChrg.Checked = IIf(Rs("CHK3").ToString = "Y", True, False)
                        TxtIRevChrg.Text = Rs("NCHK3").ToString
                        ChkIAmt.Checked = IIf(Rs("CAMT").ToString = "Y", True, False)
                        TxtIAmt.Text = Rs("NAMT").ToString
                        ChkIrem.Checked = IIf(Rs("CREM").ToString = "Y", True, False)
                        TxtIrem.Text = Rs("NREM").ToString
                        ChkIGoods.Checked = IIf(Rs("CHK4").ToString = "Y", True, False)
                        TxtIGoods.Text = Rs("NCHK4").ToString
                        ChkIGS.Checked = IIf(Rs("CHK5").ToString = "Y", True, False)
                        TxtIGS.Text = Rs("NCHK5").ToString
                        ChkIUnit.Checked = IIf(Rs("CHK6").ToString = "Y", True, False)
                        TxtIUnit.Text = Rs("NCHK6").ToString
                        ChkIQty.Checked = IIf(Rs("CHK7").ToString = "Y", True, False)
                        TxtIQty.Text = Rs("NCHK7").ToString
                        ChkIGdRate.Checked = IIf(Rs("CHK8").ToString = "Y", True, False)
                        TxtIGdRate.Text = Rs("NCHK8").ToString
                        ChkIGSTRt.Checked = IIf(Rs("CHK9").ToString = "Y", True, False)
                        TxtIGSTRt.Text = Rs("NCHK9").ToString
                        ChkIDiscRt.Checked = IIf(Rs("CHK10").ToString = "Y", True, False)
                        TxtIDiscRt.Text = Rs("NCHK10").ToString
                        ChkIDisc.Checked = IIf(Rs("CHK11").ToString = "Y", True, False)
                        TxtIDisc.Text = Rs("NCHK11").ToString
                        ChkICess.Checked = IIf(Rs("CHK12").ToString = "Y", True, False)
                        TxtICess.Text = Rs("NCHK12").ToString
                        ChkICessRt.Checked = IIf(Rs("CHK13").ToString = "Y", True, False)
                        TxtICessRt.Text = Rs("NCHK13").ToString
                        ChkIHSN.Checked = IIf(Rs("CHK14").ToString = "Y", True, False)
                        TxtIHSN.Text = Rs("NCHK14").ToString
                        ChkIApplRt.Checked = IIf(Rs("CHK15").ToString = "Y", True, False)
                        TxtIApplRt.Text = Rs("NCHK15").ToString
                        ChkIPartyCT.Checked = IIf(Rs("CHK16").ToString = "Y", True, False)
                        TxtIPartyCT.Text = Rs("NCHK16").ToString
                        ChkISGSTRt.Checked = IIf(Rs("CHK17").ToString = "Y", True, False)
                        TxtISGSTRt.Text = Rs("NCHK17").ToString
                        ChkICGSTRt.Checked = IIf(Rs("CHK18").ToString = "Y", True, False)
                        TxtICGSTRt.Text = Rs("NCHK18").ToString
                        ChkIIGSTRt.Checked = IIf(Rs("CHK19").ToString = "Y", True, False)
                        TxtIIGSTRt.Text = Rs("NCHK19").ToString
                        TxtImpStart.Text = Rs("ISTART").ToString
                        TxtImpEnd.Text = Rs("IEND").ToString
                        ' Slots 1 to 7 receive the first date's layout columns in a fixed order:
                        ' DT1YN, then D1ST/D1LN, M1ST/M1LN and Y1ST/Y1LN. Slot 0 is not written
                        ' here, and anything reading the array by index depends on this order.
                        Date1SetupArr(1) = Rs("DT1YN").ToString
                        Date1SetupArr(2) = Rs("D1ST").ToString
                        Date1SetupArr(3) = Rs("D1LN").ToString
                        Date1SetupArr(4) = Rs("M1ST").ToString
                        Date1SetupArr(5) = Rs("M1LN").ToString
                        Date1SetupArr(6) = Rs("Y1ST").ToString
                        Date1SetupArr(7) = Rs("Y1LN").ToString

                        ' The record's serial number is passed to GImport. CInt throws if SRNO is
                        ' null or not numeric; that lands in the inner Catch after every control
                        ' above has been filled.
                        GImport.SetPIMapFileNmArr(CInt(Rs("SRNO")))
                    Else
                        ' Any other flag value, including an empty one, falls into this branch. It
                        ' is the only branch that also loads a second date layout into
                        ' Date2SetupArr.
                        ChkSrNo.Checked = IIf(Rs("CSRNO").ToString = "Y", True, False)
                        ChkTransDate.Checked = IIf(Rs("CDATE1").ToString = "Y", True, False)
                        ChkValueDate.Checked = IIf(Rs("CDATE2").ToString = "Y", True, False)
                        ChkParty.Checked = IIf(Rs("CPARTY").ToString = "Y", True, False)
                        ChkAmt.Checked = IIf(Rs("CAMT").ToString = "Y", True, False)
                        ChkType.Checked = IIf(Rs("CTYPE").ToString = "Y", True, False)
                        ChkRem.Checked = IIf(Rs("CREM").ToString = "Y", True, False)
                        chkTransID.Checked = IIf(Rs("CHK1").ToString = "Y", True, False)
                        ChkChQNo.Checked = IIf(Rs("CHK2").ToString = "Y", True, False)
                        ChkCRDB.Checked = IIf(Rs("CHK3").ToString = "Y", True, False)
                        TxtSrNo.Text = Rs("NSRNO").ToString
                        TxtTransDate1.Text = Rs("NDATE1").ToString
                        TxtValueDate2.Text = Rs("NDATE2").ToString
                        TxtParty.Text = Rs("NPARTY").ToString
                        TxtAmt.Text = Rs("NAMT").ToString
                        TxtType.Text = Rs("NTYPE").ToString
                        TxtRem.Text = Rs("NREM").ToString
                        TxtTransID.Text = Rs("NCHK1").ToString
                        TxtChqNo.Text = Rs("NCHK2").ToString
                        TxtCRDB.Text = Rs("NCHK3").ToString

                        TxtImpStart.Text = Rs("ISTART").ToString
                        TxtImpEnd.Text = Rs("IEND").ToString
                        Date1SetupArr(1) = Rs("DT1YN").ToString
                        Date1SetupArr(2) = Rs("D1ST").ToString
                        Date1SetupArr(3) = Rs("D1LN").ToString
                        Date1SetupArr(4) = Rs("M1ST").ToString
                        Date1SetupArr(5) = Rs("M1LN").ToString
                        Date1SetupArr(6) = Rs("Y1ST").ToString
                        Date1SetupArr(7) = Rs("Y1LN").ToString
                        ' Date2SetupArr mirrors Date1SetupArr slot for slot, reading the
                        ' 2-numbered columns instead of the 1-numbered ones.
                        Date2SetupArr(1) = Rs("DT2YN").ToString
                        Date2SetupArr(2) = Rs("D2ST").ToString
                        Date2SetupArr(3) = Rs("D2LN").ToString
                        Date2SetupArr(4) = Rs("M2ST").ToString
                        Date2SetupArr(5) = Rs("M2LN").ToString
                        Date2SetupArr(6) = Rs("Y2ST").ToString
                        Date2SetupArr(7) = Rs("Y2LN").ToString

                        ' CHK4 and CHK5 come after the date arrays. Each assignment is
                        ' independent, so the order only decides how far the copy gets before an
                        ' error.
                        chkBalance.Checked = IIf(Rs("CHK4").ToString = "Y", True, False)
                        txtBalance.Text = Rs("NCHK4").ToString
                        chkCrAmt.Checked = IIf(Rs("CHK5").ToString = "Y", True, False)
                        txtCredit.Text = Rs("NCHK5").ToString
                    End If
                Catch
                    ' The message box uses Err.Source as its title and Err.Description as its
                    ' text.
                    MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
                End Try
            End If
            ' Reached both after a successful copy and after an error caught by the inner Try,
            ' because that Try closes before this call.
            Tool.DisposeCmd(CmBal, Rs, Nothing)
        Catch
            ' Catches failures in building or running the query, such as ExecuteReader on a
            ' connection that is not open, so the grid event never throws to its caller.
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub
End Class
End Namespace
