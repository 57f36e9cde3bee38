Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' Start, list buttons and saving of the import layouts (IMPFORMAT): bank statements (no option), goods
''' ("G"), customers / suppliers ("C" / "S") and purchase / sales invoices ("PI" / "SI"). A layout is
''' saved into the same columns that DgForm_CellEnter reads back for the option.
''' </summary>
Partial Public Class ImpFormat
    Inherits System.Windows.Forms.Form

    Dim ModFlag As Boolean

    Private Sub ImpFormat_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ReDim Date1SetupArr(7) : ReDim Date2SetupArr(7)
        PnlGoods.Visible = (iOptFlag = "G")
        PnlCustSup.Visible = (iOptFlag = "C" Or iOptFlag = "S")
        PnlInvoice.Visible = (iOptFlag = "PI" Or iOptFlag = "SI")
        FillGrid()
    End Sub

    Private Sub DisableControl()
        BtnMod.Enabled = DgForm.RowCount > 0
        BtnDel.Enabled = DgForm.RowCount > 0
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        ModFlag = False
        TxtFormNm.Text = ""
        ReDim Date1SetupArr(7) : ReDim Date2SetupArr(7)
        For Each xCtl As Control In GetAllControls(PnlEnt)
            If TypeOf xCtl Is CheckBox Then CType(xCtl, CheckBox).Checked = False
            If TypeOf xCtl Is mySWTOOL.melraRel.myTextbox1.MyTextbox AndAlso xCtl IsNot TxtFormNm Then xCtl.Text = ""
        Next
        OpenEntry()
    End Sub

    Private Sub BtnMod_Click(sender As Object, e As EventArgs) Handles BtnMod.Click
        If IsNothing(DgForm.CurrentRow) Then Exit Sub
        ModFlag = True
        OpenEntry()
    End Sub

    Private Sub OpenEntry()
        PnlGrd.Enabled = False
        PnlEnt.Enabled = True
        BtnBack.Visible = True : BtnSave.Visible = True
        TxtFormNm.Focus()
    End Sub

    Private Sub BtnDel_Click(sender As Object, e As EventArgs) Handles BtnDel.Click
        If IsNothing(DgForm.CurrentRow) Then Exit Sub
        If MsgBox("Do you wish to remove format '" & DgForm.CurrentRow.Cells(DgFormNm.Name).Value & "' ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) <> MsgBoxResult.Yes Then Exit Sub
        Dim Cmd As New OleDbCommand("DELETE FROM IMPFORMAT WHERE SRNO = ?", structM.Con)
        Cmd.Parameters.AddWithValue("?", Val(DgForm.CurrentRow.Cells(DgSrno.Name).Value & ""))
        Cmd.ExecuteNonQuery()
        Cmd.Dispose()
        FillGrid()
    End Sub

    ''' <summary>Saves the layout shown (a new row, or the row chosen in the list) and lists it again.</summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        If TxtFormNm.Text.Trim = "" Then
            MsgBox("Please enter Format Name !", MsgBoxStyle.Information) : TxtFormNm.Focus() : Exit Sub
        End If
        Dim xSrNo As Integer
        If ModFlag Then
            xSrNo = Val(DgForm.CurrentRow.Cells(DgSrno.Name).Value & "")
        Else
            xSrNo = GetNextId(structM.Con, "IMPFORMAT", -1)
            Dim InsCmd As New OleDbCommand("INSERT INTO IMPFORMAT (SRNO,IOPT) VALUES (?,?)", structM.Con)
            InsCmd.Parameters.AddWithValue("?", xSrNo) : InsCmd.Parameters.AddWithValue("?", If(iOptFlag, ""))
            InsCmd.ExecuteNonQuery() : InsCmd.Dispose()
        End If
        Dim xFlds() As Object
        If iOptFlag = "G" Then
            xFlds = New Object() {"CSRNO", IIf(ChkGSrno.Checked, "Y", "N"), "NSRNO", Val(TxtGSrno.Text), _
                "CHK5", IIf(ChkGType.Checked, "Y", "N"), "NCHK5", Val(TxtGType.Text), _
                "CPARTY", IIf(ChkGName.Checked, "Y", "N"), "NPARTY", Val(TxtGName.Text), _
                "CDATE1", IIf(ChkGhsn.Checked, "Y", "N"), "NDATE1", Val(TxtGhsn.Text), _
                "CDATE2", IIf(ChkgGSTRate.Checked, "Y", "N"), "NDATE2", Val(TxtgGSTRate.Text), _
                "CAMT", IIf(ChkGMRP.Checked, "Y", "N"), "NAMT", Val(TxtgMRP.Text), _
                "CTYPE", IIf(ChkGPurcRt.Checked, "Y", "N"), "NTYPE", Val(TxtgPurcRt.Text), _
                "CREM", IIf(ChkGSALERT.Checked, "Y", "N"), "NREM", Val(TxtgSaleRt.Text), _
                "CHK1", IIf(ChkgUnit.Checked, "Y", "N"), "NCHK1", Val(TxtgUnit.Text), _
                "CHK2", IIf(ChkgICode.Checked, "Y", "N"), "NCHK2", Val(TxtgICode.Text), _
                "CHK3", IIf(ChkgDet.Checked, "Y", "N"), "NCHK3", Val(TxtgDet.Text), "CHK4", IIf(ChkgRem.Checked, "Y", "N"), "NCHK4", Val(TxtgRem.Text), _
                "CHK6", IIf(chkgGroup.Checked, "Y", "N"), "NCHK6", Val(txtgGroup.Text), _
                "CHK7", IIf(chkgOpStock.Checked, "Y", "N"), "NCHK7", Val(txtgOpStock.Text), _
                "ISTART", Val(TxtImpStart.Text), "IEND", Val(TxtImpEnd.Text)}
        ElseIf iOptFlag = "C" Or iOptFlag = "S" Then
            xFlds = New Object() {"CSRNO", IIf(ChkcsSrno.Checked, "Y", "N"), "NSRNO", Val(TxtcssrNo.Text), _
                "CPARTY", IIf(ChkcsName.Checked, "Y", "N"), "NPARTY", Val(TxtcsName.Text), _
                "CDATE1", IIf(ChkcsGSTNo.Checked, "Y", "N"), "NDATE1", Val(TxtcsGSTNo.Text), _
                "CDATE2", IIf(ChkcsPAN.Checked, "Y", "N"), "NDATE2", Val(TxtcsPAN.Text), _
                "CAMT", IIf(ChkcsMobno.Checked, "Y", "N"), "NAMT", Val(TxtcsMobno.Text), _
                "CTYPE", IIf(ChkcsAdd1.Checked, "Y", "N"), "NTYPE", Val(TxtcsAdd1.Text), _
                "CREM", IIf(ChkcsAdd2.Checked, "Y", "N"), "NREM", Val(TxtcsAdd2.Text), _
                "CHK1", IIf(ChkcsArea.Checked, "Y", "N"), "NCHK1", Val(TxtcsArea.Text), _
                "CHK2", IIf(ChkcsCity.Checked, "Y", "N"), "NCHK2", Val(TxtcsCity.Text), _
                "CHK3", IIf(ChkcsState.Checked, "Y", "N"), "NCHK3", Val(txtcsState.Text), _
                "CHK4", IIf(ChkcsPIn.Checked, "Y", "N"), "NCHK4", Val(TxtcsPIN.Text), _
                "CHK5", IIf(ChkcsSTD.Checked, "Y", "N"), "NCHK5", Val(TxtcsSTD.Text), _
                "CHK6", IIf(ChkcsPhone.Checked, "Y", "N"), "NCHK6", Val(TxtcsPhone.Text), _
                "CHK7", IIf(ChkcsCPer.Checked, "Y", "N"), "NCHK7", Val(TxtcsCPer.Text), _
                "CHK8", IIf(ChkcsVendorid.Checked, "Y", "N"), "NCHK8", Val(TxtcsVendorid.Text), _
                "CHK9", IIf(ChkcsEmail.Checked, "Y", "N"), "NCHK9", Val(TxtcsEmail.Text), _
                "CHK10", IIf(ChkPGType.Checked, "Y", "N"), "NCHK10", Val(TxtPGType.Text), _
                "CHK11", IIf(chkPOpBal.Checked, "Y", "N"), "NCHK11", Val(txtPOpBal.Text), "ISTART", Val(TxtImpStart.Text), "IEND", Val(TxtImpEnd.Text)}
        ElseIf iOptFlag = "PI" Or iOptFlag = "SI" Then
            xFlds = New Object() {"CSRNO", IIf(ChkINo.Checked, "Y", "N"), "NSRNO", Val(TxtINo.Text), _
                "CDATE1", IIf(ChkIDate.Checked, "Y", "N"), "NDATE1", Val(TxtIDate.Text), _
                "CDATE2", IIf(ChkIInvType.Checked, "Y", "N"), "NDATE2", Val(TxtIInvType.Text), _
                "CPARTY", IIf(ChkIParty.Checked, "Y", "N"), "NPARTY", Val(TxtIParty.Text), _
                "CTYPE", IIf(ChkIPTYpe.Checked, "Y", "N"), "NTYPE", Val(TxtIPTYpe.Text), _
                "CHK1", IIf(ChkIPGstno.Checked, "Y", "N"), "NCHK1", Val(TxtIPGstno.Text), _
                "CHK2", IIf(ChkIPState.Checked, "Y", "N"), "NCHK2", Val(TxtIPState.Text), _
                "CHK3", IIf(ChkIRevChrg.Checked, "Y", "N"), "NCHK3", Val(TxtIRevChrg.Text), _
                "CAMT", IIf(ChkIAmt.Checked, "Y", "N"), "NAMT", Val(TxtIAmt.Text), "CREM", IIf(ChkIrem.Checked, "Y", "N"), "NREM", Val(TxtIrem.Text), _
                "CHK4", IIf(ChkIGoods.Checked, "Y", "N"), "NCHK4", Val(TxtIGoods.Text), _
                "CHK5", IIf(ChkIGS.Checked, "Y", "N"), "NCHK5", Val(TxtIGS.Text), "CHK6", IIf(ChkIUnit.Checked, "Y", "N"), "NCHK6", Val(TxtIUnit.Text), _
                "CHK7", IIf(ChkIQty.Checked, "Y", "N"), "NCHK7", Val(TxtIQty.Text), _
                "CHK8", IIf(ChkIGdRate.Checked, "Y", "N"), "NCHK8", Val(TxtIGdRate.Text), _
                "CHK9", IIf(ChkIGSTRt.Checked, "Y", "N"), "NCHK9", Val(TxtIGSTRt.Text), _
                "CHK10", IIf(ChkIDiscRt.Checked, "Y", "N"), "NCHK10", Val(TxtIDiscRt.Text), _
                "CHK11", IIf(ChkIDisc.Checked, "Y", "N"), "NCHK11", Val(TxtIDisc.Text), _
                "CHK12", IIf(ChkICess.Checked, "Y", "N"), "NCHK12", Val(TxtICess.Text), _
                "CHK13", IIf(ChkICessRt.Checked, "Y", "N"), "NCHK13", Val(TxtICessRt.Text), _
                "CHK14", IIf(ChkIHSN.Checked, "Y", "N"), "NCHK14", Val(TxtIHSN.Text), _
                "CHK15", IIf(ChkIApplRt.Checked, "Y", "N"), "NCHK15", Val(TxtIApplRt.Text), _
                "CHK16", IIf(ChkIPartyCT.Checked, "Y", "N"), "NCHK16", Val(TxtIPartyCT.Text), _
                "CHK17", IIf(ChkISGSTRt.Checked, "Y", "N"), "NCHK17", Val(TxtISGSTRt.Text), _
                "CHK18", IIf(ChkICGSTRt.Checked, "Y", "N"), "NCHK18", Val(TxtICGSTRt.Text), _
                "CHK19", IIf(ChkIIGSTRt.Checked, "Y", "N"), "NCHK19", Val(TxtIIGSTRt.Text), _
                "ISTART", Val(TxtImpStart.Text), "IEND", Val(TxtImpEnd.Text), "DT1YN", Date1SetupArr(1) & "", "D1ST", Val(Date1SetupArr(2) & ""), _
                "D1LN", Val(Date1SetupArr(3) & ""), "M1ST", Val(Date1SetupArr(4) & ""), _
                "M1LN", Val(Date1SetupArr(5) & ""), "Y1ST", Val(Date1SetupArr(6) & ""), "Y1LN", Val(Date1SetupArr(7) & "")}
        Else
            xFlds = New Object() {"CSRNO", IIf(ChkSrNo.Checked, "Y", "N"), "NSRNO", Val(TxtSrNo.Text), _
                "CDATE1", IIf(ChkTransDate.Checked, "Y", "N"), "NDATE1", Val(TxtTransDate1.Text), _
                "CDATE2", IIf(ChkValueDate.Checked, "Y", "N"), "NDATE2", Val(TxtValueDate2.Text), _
                "CPARTY", IIf(ChkParty.Checked, "Y", "N"), "NPARTY", Val(TxtParty.Text), _
                "CAMT", IIf(ChkAmt.Checked, "Y", "N"), "NAMT", Val(TxtAmt.Text), "CTYPE", IIf(ChkType.Checked, "Y", "N"), "NTYPE", Val(TxtType.Text), _
                "CREM", IIf(ChkRem.Checked, "Y", "N"), "NREM", Val(TxtRem.Text), _
                "CHK1", IIf(chkTransID.Checked, "Y", "N"), "NCHK1", Val(TxtTransID.Text), _
                "CHK2", IIf(ChkChQNo.Checked, "Y", "N"), "NCHK2", Val(TxtChqNo.Text), _
                "CHK3", IIf(ChkCRDB.Checked, "Y", "N"), "NCHK3", Val(TxtCRDB.Text), _
                "CHK4", IIf(chkBalance.Checked, "Y", "N"), "NCHK4", Val(txtBalance.Text), _
                "CHK5", IIf(chkCrAmt.Checked, "Y", "N"), "NCHK5", Val(txtCredit.Text), "ISTART", Val(TxtImpStart.Text), "IEND", Val(TxtImpEnd.Text), _
                "DT1YN", Date1SetupArr(1) & "", "D1ST", Val(Date1SetupArr(2) & ""), _
                "D1LN", Val(Date1SetupArr(3) & ""), "M1ST", Val(Date1SetupArr(4) & ""), _
                "M1LN", Val(Date1SetupArr(5) & ""), "Y1ST", Val(Date1SetupArr(6) & ""), _
                "Y1LN", Val(Date1SetupArr(7) & ""), "DT2YN", Date2SetupArr(1) & "", _
                "D2ST", Val(Date2SetupArr(2) & ""), "D2LN", Val(Date2SetupArr(3) & ""), _
                "M2ST", Val(Date2SetupArr(4) & ""), "M2LN", Val(Date2SetupArr(5) & ""), _
                "Y2ST", Val(Date2SetupArr(6) & ""), "Y2LN", Val(Date2SetupArr(7) & "")}
        End If
        Dim SetStr As String = "FORMNM = ?"
        For i As Integer = 0 To xFlds.Length - 1 Step 2
            SetStr &= "," & xFlds(i) & " = ?"
        Next
        Dim Cmd As New OleDbCommand("UPDATE IMPFORMAT SET " & SetStr & " WHERE SRNO = ?", structM.Con)
        Cmd.Parameters.AddWithValue("?", TxtFormNm.Text.Trim)
        For i As Integer = 1 To xFlds.Length - 1 Step 2
            Cmd.Parameters.AddWithValue("?", xFlds(i))
        Next
        Cmd.Parameters.AddWithValue("?", xSrNo)
        Cmd.ExecuteNonQuery()
        Cmd.Dispose()
        BtnBack_Click(sender, e)
        FillGrid()
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        If PnlEnt.Enabled Then
            BtnBack_Click(sender, e)
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' GImport's Format button disables it while the layouts are edited: it is enabled again with its layout
    ''' list read anew (as GImport_Load lists them).
    ''' </summary>
    Private Sub ImpFormat_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Dim xImp As GImport = Global.My.MyProject.Forms.m_GImport
        If xImp Is Nothing OrElse xImp.IsDisposed OrElse xImp.Enabled Then Exit Sub
        xImp.Enabled = True
        FillMultiList(structM.Con, "SELECT FORMNM,ISTART,SRNO FROM IMPFORMAT WHERE IOPT = '" & Replace(xImp.iOptFlag, "'", "''") & "' ORDER BY FORMNM", xImp.CboFormat, {200, 5, 2}, False)
    End Sub

    Private Function GetAllControls(ByVal xParent As Control) As List(Of Control)
        Dim xList As New List(Of Control)
        For Each xCtl As Control In xParent.Controls
            xList.Add(xCtl)
            xList.AddRange(GetAllControls(xCtl))
        Next
        Return xList
    End Function
End Class
End Namespace
