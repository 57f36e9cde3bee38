Imports System.Data.OleDb

Namespace ValriLio
''' <summary>The list members of GDelChal that its other pieces call and no file holds.</summary>
Partial Public Class GDelChal
    Inherits System.Windows.Forms.Form

    ''' <summary>Fills row i of the challan list from pDr; without a reader, the row of challan DTabid (added when not listed).</summary>
    Private Sub UpdtDgRow(Optional ByVal i As Integer = 0, Optional ByVal pDr As OleDbDataReader = Nothing)
        ' The new list row's CellEnter sets DTabid from that empty row: the saved challan's id is kept first.
        Dim Cmd As OleDbCommand = Nothing : Dim tabid = DTabid
        Try
            If IsNothing(pDr) Then
                i = GridRowOf(DGrdLst, DgSRNO.Name, tabid)
                rowid = i
                Cmd = New OleDbCommand("SELECT * FROM GDELCHAL WHERE SRNO = " & tabid, structY.Con)
                pDr = Cmd.ExecuteReader
                pDr.Read()
            End If
            If pDr.HasRows Then
                FillDgRowFromRecord(DGrdLst, i, pDr)
                DGrdLst.Item(DgCHNO.Name, i).Value = pDr("CHNO")
            End If
        Catch
        End Try
        If Not IsNothing(Cmd) Then DisposeCmd(Cmd, pDr, Nothing)
    End Sub

    ''' <summary>Sets the form up for outward (ENTFLAG 0) or inward (ENTFLAG 1) challans and lists them.</summary>
    Private Sub GDelChal_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Me.Hide()
            SetFrmLocation(Me)
            GFlag = IIf(OutwardFlag, Transactions.CHALL_OUT, Transactions.CHALL_IN)
            GType = IIf(OutwardFlag, Transactions.G_OUT, Transactions.G_IN)
            LblTitle.Text = IIf(OutwardFlag, "DELIVERY CHALLAN - OUTWARD", "DELIVERY CHALLAN - INWARD")
            MDISAcc.tStripNeMo.Text = LblTitle.Text
            cmdstr = "SELECT * FROM GDELCHAL WHERE ENTFLAG = " & IIf(OutwardFlag, 0, 1)
            Gcmdstr = "SELECT * FROM GGOODDET WHERE FLAG = " & GFlag
            queryStr = " WHERE ENTFLAG = " & IIf(OutwardFlag, 0, 1)
            Pnlgrid.DbTableName = "GDELCHAL"
            Pnlgrid.DbSourceFile = YEARPATH & "\ACCYEAR.MDB" : PnlGoodGrid.DbSourceFile = YEARPATH & "\ACCYEAR.MDB"
            For Each H As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox In New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox() {TxtPartyNm, TxtTradAcNm, TxtAgentNm, TxtAParty, txtFBook}
                H.DbSourcePath = YEARPATH
            Next
            TxtGoodsNm.DbSourcePath = COMPPATH
            FillStateList(cboPplace)
            FillStateList(CboCONState)
            SetGOtherDetEntry()
            FormSkin.DGridSkin(DGrdLst)
            FormSkin.DGridSkin(DgGoodsDet)
            FillGrid()
            CboMonth.SelectedIndex = 0
            Me.Show()
            DGrdLst.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub

    Private Sub BackToGrid()
        DTabid = 0
        ModifyFlag = False
        GModifyFlag = False
        PnlEntry.Visible = False
        Pnlgrid.Enabled = True
        DGrdLst.Focus()
    End Sub
End Class
End Namespace
