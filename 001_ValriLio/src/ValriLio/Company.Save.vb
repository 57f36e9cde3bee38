Imports mySWTOOL.melraRel
Imports mySWTOOL
Imports System.Text.RegularExpressions
Imports System.IO
Imports System.Data.OleDb
Namespace ValriLio
Partial Public Class Company
    Inherits System.Windows.Forms.Form

    Private Sub BTNSAVE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btnsave.Click
        Try
            If CheckCompany() = True Then
                If ModifyFlag = False Then
                    CompanyID = GetNextId(structM.Con, "Company", -1)
                    DBQuery(structM.Con, "INSERT INTO Company (SRNO,NAME) VALUES (" & CompanyID & ",'" & TXTCNAME.Text.Trim.Replace("'", "''") & "')", True, True, "")
                End If
                Dim SQL As String = ""
                SQL = "UPDATE Company SET NAME='" & TXTCNAME.Text.Trim.Replace("'", "''") & "',TYPESTR = '" & CBOCTYPE.Text.Replace("'", "''") & "',CTYPE = " & CBOCTYPE.SelectedIndex + 1
                SQL = SQL & ",CATEGORYSTR = '" & CBOCATEGORY.Text.Replace("'", "''") & "',CATEGORY = " & CBOCATEGORY.SelectedIndex + 1
                SQL = SQL & ",ADD1='" & TXTADD1.Text.Trim.Replace("'", "''") & "',ADD2='" & TXTADD2.Text.Trim.Replace("'", "''") & "'"
                SQL = SQL & ",AREA='" & txtArea.Text.Trim.Replace("'", "''") & "',CITY='" & cbocity.Text.Trim.Replace("'", "''") & "'"
                SQL = SQL & ",PIN = '" & TXTPIN.Text.Replace("'", "''") & "'"
                SQL = SQL & ",PHONE='" & txtPhone.Text.Replace("'", "''") & "'"
                SQL = SQL & ",FAX='" & TXTFAX.Text.Replace("'", "''") & "',TELEX='" & txtTelex.Text.Replace("'", "''") & "'"
                SQL = SQL & ",PAGER='" & TXTMOB.Text.Replace("'", "''") & "'"
                SQL = SQL & ",PANO='" & TXTGROUP.Text.Replace("'", "''") & "'"
                SQL = SQL & ",STDT = '" & DtSTax.SetDateInSaveFormat() & "',STNO = '" & TxtSTaxNo.Text.Replace("'", "''") & "'"
                SQL = SQL & ",CSTDT = '" & DtCST.SetDateInSaveFormat() & "',CSTNO = '" & TxtCST.Text.Replace("'", "''") & "'"
                SQL = SQL & ",EXCISEDT = '" & DtExcise.SetDateInSaveFormat() & "',EXCISENO = '" & TxtExciseNo.Text.Replace("'", "''") & "'"
                SQL = SQL & ",SERVTAXDT = '" & DtServTax.SetDateInSaveFormat() & "',SERVTAXNO = '" & TxtServTaxNo.Text.Replace("'", "''") & "'"
                SQL = SQL & ",PROFRDT = '" & DtProfR.SetDateInSaveFormat() & "',PROFRNO = '" & TxtProfRNo.Text.Replace("'", "''") & "'"
                SQL = SQL & ",PROFEDT = '" & DtProfE.SetDateInSaveFormat() & "',PROFENO = '" & TxtProfENo.Text.Replace("'", "''") & "'"
                SQL = SQL & ",IEDT = '" & DtIEDate.SetDateInSaveFormat() & "',IENO = '" & TxtIENo.Text.Replace("'", "''") & "'"
                SQL = SQL & ",ITCA='" & txtPAN.Text.Replace("'", "''") & "',TAN = '" & TXTTAN.Text.Replace("'", "''") & "'"
                SQL = SQL & ",STCA='" & TxtPropPart.Text.Replace("'", "''") & "',EMAIL = '" & TXTEMAIL.Text.Trim().Replace("'", "''") & "'"
                SQL = SQL & " WHERE SRNO=" & CompanyID
                DBQuery(structM.Con, SQL, True, True, "")
                DBQuery(structM.Con, "UPDATE Company SET ITSTATUS='" & CBOITS.Text.Replace("'", "''") & "',NRI = '" & IIf(CHKNRI.Checked = True, "Y", "N") & "' WHERE SRNO = " & CompanyID, False, True, "")
                DBQuery(structM.Con, "UPDATE Company SET PANDT = '" & DtPAN.SetDateInSaveFormat() & "',TANDT = '" & DtTAN.SetDateInSaveFormat() & "',GSTDT = '" & DtGST.SetDateInSaveFormat() & "',GSTNO = '" & txtGSTNo.Text.Replace("'", "''") & "' WHERE SRNO = " & CompanyID, False, True, "")
                DBQuery(structM.Con, "UPDATE Company SET GSTNO = '" & txtGSTNo.Text.Replace("'", "''") & "' WHERE SRNO = " & CompanyID, False, True, "")
                DBQuery(structM.Con, "UPDATE Company SET GSTDT = '" & DtGST.SetDateInSaveFormat() & "' WHERE SRNO = " & CompanyID, False, True, "")

                Try
                    DBQuery(structM.Con, "UPDATE Company SET ASID=" & TxtASFormat.HelpValues(TxtASFormat.HelpValues.Length - 1) & " WHERE SRNO = " & CompanyID, False, True, "")
                Catch
                End Try
                Try
                    DBQuery(structM.Con, "UPDATE Company SET STATE='" & CboState.Text.Replace("'", "''") & "' WHERE SRNO = " & CompanyID, False, True, "")
                Catch
                End Try
                Try
                    DBQuery(structM.Con, "UPDATE Company SET DOBT='" & IIf(DTDOB.IsBlankDate("", False), "", DTDOB.Text.Replace("'", "''")) & "',NAMEP='" & txtNameP.Text.Trim.Replace("'", "''") & "',NAMET='" & txtNameT.Text.Trim.Replace("'", "''") & "' WHERE SRNO = " & CompanyID, True, True, "")
                Catch
                End Try
                DBQuery(structM.Con, "UPDATE Company SET GTYPE = '" & IIf(RDGSTNA.Checked = True, "X", IIf(RDComposite.Checked = True, "Y", "N")) & "',CSTATUS=" & CBOCSTATUS.SelectedIndex & ",CSTATUSSTR='" & CBOCSTATUS.Text.Replace("'", "''") & "' WHERE SRNO = " & CompanyID, False, True, "")
                DBQuery(structM.Con, "UPDATE Company SET GGROUP = " & GgroupId & " WHERE SRNO = " & CompanyID, False, True, "")
                DBQuery(structM.Con, "UPDATE Company SET MADDHD='" & TXTADDRHEAD.Text.Trim.Replace("'", "''") & "',NADDHD1 = '" & Replace(OAddr1Arr(1), "'", "''") & "',NADD11 = '" & Replace(OAddr1Arr(2), "'", "''") & "',NADD21 = '" & Replace(OAddr1Arr(3), "'", "''") & "',NAREA1 = '" & Replace(OAddr1Arr(4), "'", "''") & "',NCITY1 = '" & Replace(OAddr1Arr(5), "'", "''") & "',NPIN1 = '" & Replace(OAddr1Arr(6), "'", "''") & "',NPHONE1 = '" & Replace(OAddr1Arr(7), "'", "''") & "',NFAX1 = '" & Replace(OAddr1Arr(8), "'", "''") & "',NMOBILE1 = '" & Replace(OAddr1Arr(9), "'", "''") & "',NSTATE1 = '" & Replace(OAddr1Arr(10), "'", "''") & "', NADDHD2 = '" & Replace(OAddr2Arr(1), "'", "''") & "',NADD12 = '" & Replace(OAddr2Arr(2), "'", "''") & "',NADD22 = '" & Replace(OAddr2Arr(3), "'", "''") & "',NAREA2 = '" & Replace(OAddr2Arr(4), "'", "''") & "',NCITY2 = '" & Replace(OAddr2Arr(5), "'", "''") & "',NPIN2 = '" & Replace(OAddr2Arr(6), "'", "''") & "',NPHONE2 = '" & Replace(OAddr2Arr(7), "'", "''") & "',NFAX2 = '" & Replace(OAddr2Arr(8), "'", "''") & "',NMOBILE2 = '" & Replace(OAddr2Arr(9), "'", "''") & "',NSTATE2 = '" & Replace(OAddr2Arr(10), "'", "''") & "' WHERE SRNO = " & CompanyID, False, True, "")
                DBQuery(structM.Con, "UPDATE Company SET SALEMAIL = '" & TXTSALEEMAIL.Text.Trim.Replace("'", "''") & "',SUPPEMAIL = '" & TXTSUPPORTEMAIL.Text.Trim.Replace("'", "''") & "',SUPPPHNO = '" & TXTSUPPORTPHNO.Text.Trim.Replace("'", "''") & "',TIMING = '" & TXTTIMING.Text.Trim.Replace("'", "''") & "' WHERE SRNO = " & CompanyID, False, True, "")
                DBQuery(structM.Con, "UPDATE Company SET ITUNM = '" & TXTITUNM.Text.Trim.Replace("'", "''") & "',ITPASS = '" & TXTITPASS.Text.Trim.Replace("'", "''") & "',TDSUNM = '" & TXTTDSUNM.Text.Trim.Replace("'", "''") & "',TDSPASS= '" & TXTTDSPASS.Text.Trim.Replace("'", "''") & "',GSTUNM = '" & TXTGSTUNM.Text.Trim.Replace("'", "''") & "',GSTPASS = '" & TXTGSTPASS.Text.Trim.Replace("'", "''") & "',EUNM = '" & TXTEUNM.Text.Trim.Replace("'", "''") & "',EPASS= '" & TXTEPASS.Text.Trim.Replace("'", "''") & "' WHERE SRNO = " & CompanyID, False, True, "")
                DBQuery(structM.Con, "UPDATE Company SET VENDORPM = '" & TXTVENDORNM.Text.Trim.Replace("'", "''") & "',VENDORID = '" & TXTVENDORID.Text.Trim.Replace("'", "''") & "' WHERE SRNO = " & CompanyID, False, True, "")
                DBQuery(structM.Con, "UPDATE Company SET NICKNM= '" & TXTNICKNM.Text.Trim.Replace("'", "''") & "' WHERE SRNO = " & CompanyID, False, True, "")
                DBQuery(structM.Con, "UPDATE Company SET EIUSRNM='" & TxtEIUSRNM.Text.Trim.Replace("'", "''") & "',EIUSRPSW='" & TxtEIUSRPSWD.Text.Trim.Replace("'", "''") & "' WHERE SRNO = " & CompanyID, False, True, "")
                DBQuery(structM.Con, "UPDATE Company SET APIUSRNM='" & txtAPIUsrNm.Text.Trim.Replace("'", "''") & "', APIUSRPSW='" & txtAPIPassword.Text.Trim.Replace("'", "''") & "' WHERE SRNO = " & CompanyID, False, True, "")
                DBQuery(structM.Con, "UPDATE Company SET [UDYMREGNO] = '" & TxtUdymRegNo.Text.Trim.Replace("'", "''") & "' WHERE SRNO = " & CompanyID, False, True, "")
                DBQuery(structM.Con, "UPDATE Company SET STARTYR=" & Val(txtStartYr.Text) & ",CLOSEYR=" & Val(txtCloseYr.Text) & " WHERE SRNO = " & CompanyID, False, True, "")
                DBQuery(structM.Con, "UPDATE Company SET GSTDTCLOSE = '" & DtGSTClosed.SetDateInSaveFormat() & "' WHERE SRNO = " & CompanyID, False, True, "")
                Try
                    Select Case cboNewCType.SelectedIndex
                        Case 1
                            DBQuery(structM.Con, "UPDATE Company SET NGRPTYPE= " & 1 & ",NGLINK=0,NGRPTSTR='Group' WHERE SRNO = " & CompanyID, False, True, "")
                        Case 2
                            DBQuery(structM.Con, "UPDATE Company SET NGRPTYPE= 2,NGLINK=" & TxtGroupName.HelpValues(TxtGroupName.HelpValues.Length - 1) & ",NGRPTSTR='GROUP' WHERE SRNO = " & CompanyID, False, True, "")
                        Case Else
                            If OldGrpType = 2 Then
                                If My.Computer.FileSystem.DirectoryExists(DATAPATH & "\G" & DgCmpList.CurrentRow.Cells(DgNGLINK.Name).Value & "\" & CompanyID) = True Then
                                    If My.Computer.FileSystem.DirectoryExists(DATAPATH & "\" & CompanyID) = False Then
                                        My.Computer.FileSystem.CreateDirectory(DATAPATH & "\" & CompanyID)
                                        My.Computer.FileSystem.CopyDirectory(DATAPATH & "\G" & DgCmpList.CurrentRow.Cells(DgNGLINK.Name).Value & "\" & CompanyID, DATAPATH & "\" & CompanyID)
                                        My.Computer.FileSystem.CopyFile(DATAPATH & "\G" & DgCmpList.CurrentRow.Cells(DgNGLINK.Name).Value & "\ACCDATA.mdb", DATAPATH & "\" & CompanyID & "\ACCDATA.mdb", True)
                                        Try
                                            Dim Tcon As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DATAPATH & "\" & CompanyID & "\ACCDATA.MDB;Jet OLEDB:Database Password=" & MstrPswd)
                                            Tcon.Open()
                                            DBQuery(Tcon, "DELETE FROM COMPANY WHERE SRNO<>" & CompanyID, False, True, "")
                                            DBQuery(Tcon, "UPDATE COMPANY SET NGRPTYPE=0,NGLINK=0,NGRPTSTR='Direct Company' WHERE SRNO=" & CompanyID, False, True, "")
                                            Tcon.Close()
                                        Catch
                                            Throw
                                        End Try
                                        Try
                                            Dim TGcon As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DATAPATH & "\G" & DgCmpList.CurrentRow.Cells(DgNGLINK.Name).Value & "\ACCDATA.MDB;Jet OLEDB:Database Password=" & MstrPswd)
                                            TGcon.Open()
                                            DBQuery(TGcon, "DELETE FROM COMPANY WHERE SRNO=" & CompanyID, False, True, "")
                                            TGcon.Close()
                                        Catch
                                        End Try
                                        Try
                                            My.Computer.FileSystem.DeleteDirectory(DATAPATH & "\G" & DgCmpList.CurrentRow.Cells(DgNGLINK.Name).Value & "\" & CompanyID, FileIO.DeleteDirectoryOption.DeleteAllContents)
                                        Catch
                                        End Try
                                    End If
                                End If
                            End If

                    End Select
                Catch
                    Throw
                End Try
                AddNewHelpValue(cbocity, CITYLIST)
                AddNewHelpValue(txtArea, AREALIST)
                CmpFillGrid()
                PnlGrid.Visible = True
                pnlEntry.Visible = False
                DgCmpList.Focus()
            Else
                TXTCNAME.Focus()
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
        End Try
    End Sub

End Class
End Namespace
