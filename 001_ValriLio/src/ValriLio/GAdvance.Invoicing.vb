Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' The members of GAdvance (GST advance received / paid) that its other pieces call and no file
''' holds: opening the list, the entry check, the tax vouchers an advance posts (one journal voucher
''' per tax, AutoJVAccount) and their reversal.
''' </summary>
Partial Public Class GAdvance
    Inherits System.Windows.Forms.Form

    Private Sub GAdvance_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Me.Hide()
            SetFrmLocation(Me)
            If EntFlag = 0 Then EntFlag = ENTADVANCE_RECEIVED
            LblTitle.Text = IIf(EntFlag = ENTADVANCE_PAID, "GST ADVANCE PAID", IIf(EntFlag = ENTADVANCE_RECREFUND, "GST ADVANCE REFUND", "GST ADVANCE RECEIVED"))
            MDISAcc.tStripNeMo.Text = LblTitle.Text
            cmdstr = "SELECT * FROM GADVANCE WHERE ENTFLAG = " & EntFlag
            AdvAcID = Val("" & GstTool.GSetupArr(GstTool.GADVANCEADJSALESAC))
            If AdvAcID <= 0 Then AdvAcID = GstTool.ADVANCERECEIVEDSALESAC
            Pnlgrid.DbSourceFile = YEARPATH & "\ACCYEAR.MDB"
            SetHelpPaths(Me)
            FormSkin.DGridSkin(DGrdLst)
            FillGrid()
            Me.Show()
            DGrdLst.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub

    Private Sub BackToGrid()
        TabId = 0
        ModifyFlag = False
        PnlEntry.Visible = False
        Pnlgrid.Visible = True
        Pnlgrid.Enabled = True
        DGrdLst.Focus()
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        If PnlEntry.Visible Then BackToGrid() Else Close()
    End Sub

    Private Function CheckAdvance() As Boolean
        If DtDATE.IsBlankDate("", False) Then
            MsgBox("PLEASE ENTER DOCUMENT DATE !", MsgBoxStyle.Information) : DtDATE.Focus() : Return False
        ElseIf TxtDocNo.Text.Trim = "" Then
            MsgBox("PLEASE GIVE DOCUMENT NO. !", MsgBoxStyle.Information) : TxtDocNo.Focus() : Return False
        ElseIf TxtPartyNm.Text.Trim = "" Then
            MsgBox("PLEASE SELECT PARTY FROM THE LIST !", MsgBoxStyle.Information) : TxtPartyNm.Focus() : Return False
        ElseIf TxtAdvanceAc.Text.Trim = "" Then
            MsgBox("PLEASE SELECT ADVANCE A/C FROM THE LIST !", MsgBoxStyle.Information) : TxtAdvanceAc.Focus() : Return False
        ElseIf (RdGd.Checked Or RdServ.Checked) And TxtGoodsNm.Text.Trim = "" Then
            MsgBox("PLEASE SELECT GOODS/ITEM NAME FROM THE LIST !", MsgBoxStyle.Information) : TxtGoodsNm.Focus() : Return False
        ElseIf TxtAMOUNT.Value <= 0 Then
            MsgBox("INVALID AMOUNT !", MsgBoxStyle.Information) : TxtAMOUNT.Focus() : Return False
        End If
        If Not DateModule.IsValidDate(DtDATE.Text, "01/04/" & CurrYear, "31/03/" & (CurrYear + 1)) Then DtDATE.Focus() : Return False
        PartyID = Val(TxtPartyNm.HelpValues(TxtPartyNm.HelpValues.Length - 1))
        AdvAcID = Val(TxtAdvanceAc.HelpValues(TxtAdvanceAc.HelpValues.Length - 1))
        Return True
    End Function

    ''' <summary>
    ''' Posts one tax of the advance as a journal voucher (JOUR) dated as the advance: the debit
    ''' account against the credit account, with its balances and ledger lines. Returns the
    ''' voucher's SRNO, or 0 when there is nothing to post.
    ''' </summary>
    Private Function AutoJVAccount(ByVal DbAcId As Integer, ByVal CrAcId As Integer, ByVal Amt As Double) As Integer
        If DbAcId <= 0 Or CrAcId <= 0 Or Amt = 0 Then Return 0
        Dim JVId As Integer = GetNextId(structY.Con, "JOUR", -1)
        DBQuery(structY.Con, "INSERT INTO JOUR (SRNO) VALUES (" & JVId & ")", True, True, " SRNO=" & JVId)
        Dim Cmd As New OleDbCommand("UPDATE JOUR SET [LINK]=?,[JVNO]=?,[DJVNO]=?,[DATE]=?,[ACC]=?,[CRACC]=?,[AMOUNT]=?,[DPARTYNM]=?,[CPARTYNM]=?,[REMARK]=? WHERE SRNO=?", structY.Con)
        For Each V As Object In New Object() {JVId, CStr(JVId), CStr(JVId), DtDATE.SetDateInSaveFormat, DbAcId, CrAcId, Math.Round(Amt, 2),
                "" & GetValue(structY.Con, "SELECT PARTYNM FROM BALANCE WHERE SRNO = " & DbAcId, True), "" & GetValue(structY.Con, "SELECT PARTYNM FROM BALANCE WHERE SRNO = " & CrAcId, True),
                "Advance " & TxtDocNo.Text.Trim, JVId}
            Cmd.Parameters.AddWithValue("?", V)
        Next
        Cmd.ExecuteNonQuery()
        Cmd.Dispose()
        PostEntToBal(DbAcId, DEBIT, ADDITION, Math.Round(Amt, 2))
        PostEntToBal(CrAcId, CREDIT, ADDITION, Math.Round(Amt, 2))
        Dim UpVal As Object = New Object(9) {}
        UpVal(LDATE) = DtDATE.SetDateInSaveFormat : UpVal(LADATE) = UpVal(LDATE)
        UpVal(LREFNO) = TxtDocNo.Text.Trim : UpVal(LREMARK) = "Advance " & TxtDocNo.Text.Trim
        UpVal(LLINK) = JVId : UpVal(LDBACC) = DbAcId : UpVal(LCRACC) = CrAcId : UpVal(LAMNT) = Math.Round(Amt, 2)
        PostToLedg(UpVal, False, L_JOUR)
        Return JVId
    End Function

    ''' <summary>Takes back the tax vouchers the advance posted (its balances, ledger lines and JOUR rows).</summary>
    Private Sub AdvanceReverseEff()
        Try
            For Each Fld As String In New String() {"IJVID", "SJVID", "CJVID", "CESSJVID"}
                Dim JVId As Integer = Val("" & GetValue(structY.Con, "SELECT " & Fld & " FROM GADVANCE WHERE SRNO = " & TabId, False))
                If JVId <= 0 Then Continue For
                Dim Cmd As New OleDbCommand("SELECT ACC, CRACC, AMOUNT FROM JOUR WHERE SRNO = " & JVId, structY.Con)
                Dim Dr As OleDbDataReader = Cmd.ExecuteReader
                If Dr.Read Then
                    PostEntToBal(Dr("ACC"), DEBIT, SUBTRACT, Math.Abs(Val("" & Dr("AMOUNT"))))
                    PostEntToBal(Dr("CRACC"), CREDIT, SUBTRACT, Math.Abs(Val("" & Dr("AMOUNT"))))
                End If
                DisposeCmd(Cmd, Dr, Nothing)
                LedgBackEff(L_JOUR, JVId)
                DBQuery(structY.Con, "DELETE FROM JOUR WHERE SRNO = " & JVId, True, True, "")
            Next
            DBQuery(structY.Con, "UPDATE GADVANCE SET IJVID = 0, SJVID = 0, CJVID = 0, CESSJVID = 0 WHERE SRNO = " & TabId, True, True, "")
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "AdvanceReverseEff")
        End Try
    End Sub
End Class

''' <summary>
''' Adjustment window of an advance against invoices. The program does not hold it; these are the
''' members GAdvance hands it. Closing it gives GAdvance back, which disabled itself to open it.
''' </summary>
Public Class GClrINVOICE
    Inherits System.Windows.Forms.Form

    Public IGSTFlag As Boolean
    Public PartyName As String = "", DocNo As String = "", DocDate As String = ""
    Public AdvAmount, AdvIGST, AdvSGST, AdvCGST, AdvCESS As Double
    Public PartyID, AlinkId As Integer

    Private Sub GClrINVOICE_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        My.Forms.GAdvance.Enabled = True
    End Sub
End Class
End Namespace
