Imports System.Data.OleDb
Imports ValriLio.Transactions

Namespace ValriLio
''' <summary>
''' Move account detail (MDISAcc): the entries of one account of this year - bank and cash book,
''' journal vouchers, purchases and sales with their goods lines - copied into the same year of
''' another company, and taken off this one when ChkRem is ticked. The layout (lost with its
''' designer) and the routines BtnProceed calls: InsertParty, InsertJVRecord, InsertGoodsDet.
''' </summary>
Partial Public Class FrmMoveDet
    Inherits System.Windows.Forms.Form

    Friend WithEvents CboAcc As New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents CboCmpList As New ComboBox
    Friend WithEvents ChkRem As New CheckBox
    Friend WithEvents BtnProceed As New Button
    Friend WithEvents BtnExit As New Button
    ''' <summary>The other company's ACCDATA (its accounts); StructYD is its year.</summary>
    Private structCD As MyDatabase

    Public Sub New()
        Text = "MOVE ACCOUNT DETAIL" : Name = "FrmMoveDet" : KeyPreview = True
        ClientSize = New Size(560, 170) : FormBorderStyle = FormBorderStyle.FixedDialog : StartPosition = FormStartPosition.CenterScreen
        Dim xLbl1 As New Label With {.Text = "Account", .Location = New Point(12, 18), .AutoSize = True}
        Dim xLbl2 As New Label With {.Text = "Move to company", .Location = New Point(12, 52), .AutoSize = True}
        CboAcc.Location = New Point(130, 15) : CboAcc.Size = New Size(410, 22)
        CboAcc.DbSourceFile = "ACCYEAR.mdb" : CboAcc.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccYear : CboAcc.DbTableName = "BALANCE"
        CboAcc.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "SRNO"}
        CboAcc.DbFieldWidth = New Integer() {300, 150, 120, 50}
        CboAcc.DbGridHeadText = New String() {"ACCOUNT", "A/C TYPE", "BALANCE", "SRNO"}
        CboCmpList.Location = New Point(130, 49) : CboCmpList.Size = New Size(410, 22) : CboCmpList.DropDownStyle = ComboBoxStyle.DropDownList
        CboCmpList.Font = New Font("Courier New", 9.0!)
        ChkRem.Text = "Remove the moved entries from this company" : ChkRem.Location = New Point(130, 82) : ChkRem.AutoSize = True
        BtnProceed.Text = "&Proceed" : BtnProceed.Location = New Point(350, 125) : BtnProceed.Size = New Size(90, 28)
        BtnExit.Text = "E&xit" : BtnExit.Location = New Point(450, 125) : BtnExit.Size = New Size(90, 28)
        Controls.AddRange(New Control() {xLbl1, CboAcc, xLbl2, CboCmpList, ChkRem, BtnProceed, BtnExit})
        AddHandler BtnProceed.Click, AddressOf BtnProceed_Click
    End Sub

    ''' <summary>
    ''' The accounts of this year, and the other companies (name, then " | " and the company's
    ''' number, which BtnProceed reads from column 83).
    ''' </summary>
    Private Sub FrmMoveDet_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CboAcc.DbSourcePath = YEARPATH
        FillMultiList(structM.Con, "SELECT NAME,SRNO FROM COMPANY WHERE SRNO <> " & CompanyID & " ORDER BY NAME", CboCmpList, New Integer() {80, 10}, False)
    End Sub

    Private Sub FrmMoveDet_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Account xAccId of this company as it stands in the other one: found there by its name, else
    ''' its PARTY row copied (its schedules found by name); its BALANCE row of the year is added,
    ''' with no amounts, when missing. 0 for no account.
    ''' </summary>
    Private Function InsertParty(ByVal xAccId As Object) As Integer
        If Val(xAccId & "") <= 0 Then Return 0
        Dim xName As String = GetValueP(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = ?", Val(xAccId)) & ""
        If xName = "" Then Return 0
        Dim xNewId As Integer = Val(GetValueP(structCD.Con, "SELECT SRNO FROM PARTY WHERE NAME = ?", xName) & "")
        If xNewId = 0 Then
            xNewId = GetNextId(structCD.Con, "PARTY", -1)
            Dim xCmd As New OleDbCommand("SELECT * FROM PARTY WHERE SRNO = ?", structC.Con)
            xCmd.Parameters.AddWithValue("?", Val(xAccId))
            Dim xDr As OleDbDataReader = xCmd.ExecuteReader
            If xDr.Read Then
                CopyRowTo(structCD.Con, "PARTY", xDr, New Dictionary(Of String, Object) From {{"SRNO", xNewId},
                          {"DBSIDE", OtherSchedule(xDr("DBSIDE"))}, {"CRSIDE", OtherSchedule(xDr("CRSIDE"))}})
            End If
            DisposeCmd(xCmd, xDr, Nothing)
        End If
        If Val(GetValueP(StructYD.Con, "SELECT COUNT(*) FROM BALANCE WHERE SRNO = ?", xNewId) & "") = 0 Then
            Dim xCmd As New OleDbCommand("SELECT * FROM BALANCE WHERE SRNO = ?", structY.Con)
            xCmd.Parameters.AddWithValue("?", Val(xAccId))
            Dim xDr As OleDbDataReader = xCmd.ExecuteReader
            If xDr.Read Then
                CopyRowTo(StructYD.Con, "BALANCE", xDr, New Dictionary(Of String, Object) From {{"SRNO", xNewId}, {"OPBAL", 0}, {"DBBAL", 0}, {"CRBAL", 0}, {"CLBAL", 0},
                          {"DBID", GetValueP(structCD.Con, "SELECT DBSIDE FROM PARTY WHERE SRNO = ?", xNewId)}, {"CRID", GetValueP(structCD.Con, "SELECT CRSIDE FROM PARTY WHERE SRNO = ?", xNewId)}})
            End If
            DisposeCmd(xCmd, xDr, Nothing)
        End If
        Return xNewId
    End Function

    ''' <summary>The other company's schedule (ACCOUNT) of the same name as schedule xId here; 0 when it has none.</summary>
    Private Function OtherSchedule(ByVal xId As Object) As Integer
        Dim xName As String = GetValueP(structC.Con, "SELECT NAME FROM ACCOUNT WHERE SRNO = ?", Val(xId & "")) & ""
        Return IIf(xName = "", 0, Val(GetValueP(structCD.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME = ?", xName) & ""))
    End Function

    ''' <summary>
    ''' The journal vouchers of this year matching xCondStr (" WHERE ...") copied into the other
    ''' company's year with their accounts there and xLink as their bank / cash book entry, posted to
    ''' its BALANCE and LEDGER; with ChkRem they are taken off this year. The last new SRNO, 0 for none.
    ''' </summary>
    Private Function InsertJVRecord(ByVal xCondStr As String, ByVal xLink As Integer) As Integer
        Dim xNewId As Integer = 0
        Dim xCmd As New OleDbCommand("SELECT * FROM JOUR" & xCondStr, structY.Con)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        Try
        While xDr.Read
            Dim xDb As Integer = InsertParty(xDr("ACC")), xCr As Integer = InsertParty(xDr("CRACC")), xAmt As Double = Val(xDr("AMOUNT") & "")
            xNewId = GetNextId(StructYD.Con, "JOUR", -1)
            CopyRowTo(StructYD.Con, "JOUR", xDr, New Dictionary(Of String, Object) From {{"SRNO", xNewId}, {"ACC", xDb}, {"CRACC", xCr}, {"BCSRNO", xLink}})
            NPostEntToBal(xDb, DEBIT, ADDITION, xAmt)
            NPostEntToBal(xCr, CREDIT, ADDITION, xAmt)
            Dim LEDG As Object = New Object(9) {}
            LEDG(LDATE) = xDr("DATE") : LEDG(LADATE) = xDr("DATE") : LEDG(LDBACC) = xDb : LEDG(LAMNT) = xAmt
            LEDG(LREFNO) = xDr("DJVNO") : LEDG(LCRACC) = xCr : LEDG(LREMARK) = xDr("REMARK") : LEDG(LLINK) = xNewId
            NPostToLedg(LEDG, False, L_JOUR)
            If ChkRem.Checked Then
                PostEntToBal(xDr("ACC"), DEBIT, SUBTRACT, xAmt)
                PostEntToBal(xDr("CRACC"), CREDIT, SUBTRACT, xAmt)
                LedgBackEff(L_JOUR, xDr("SRNO"))
                DBQueryP(structY.Con, "DELETE FROM JOUR WHERE SRNO = ?", xDr("SRNO"))
            End If
        End While
        Finally
        DisposeCmd(xCmd, xDr, Nothing)
        End Try
        Return xNewId
    End Function

    ''' <summary>
    ''' The goods lines (GOODDET, xFlag BILL_IN / BILL_OUT) of bill xSrNo copied to bill xNewLink of the
    ''' other company's year for party xParty, each on the item of the same name there, whose stock
    ''' they move; with ChkRem they are taken off this year's stock and removed.
    ''' </summary>
    Private Sub InsertGoodsDet(ByVal xSrNo As Object, ByVal xFlag As Integer, ByVal xNewLink As Integer, ByVal xParty As Integer, ByVal xAgent As Integer)
        Dim xCmd As New OleDbCommand("SELECT * FROM GOODDET WHERE SLINK = ? AND FLAG = ?", structY.Con)
        xCmd.Parameters.AddWithValue("?", xSrNo) : xCmd.Parameters.AddWithValue("?", xFlag)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        While xDr.Read
            Dim xGoods As Integer = Val(GetValueP(StructYD.Con, "SELECT SRNO FROM SUBGOODS WHERE GNAME = ?", xDr("GNAME") & "") & "")
            CopyRowTo(StructYD.Con, "GOODDET", xDr, New Dictionary(Of String, Object) From {{"SRNO", GetNextId(StructYD.Con, "GOODDET", -1)}, {"SLINK", xNewLink}, {"PARTY", xParty}, {"GOODS", xGoods}})
            If xGoods > 0 Then NUpDtGOODMast(xGoods, Val(xDr("QTY") & ""), ADDITION, xDr("TYPE"))
            If ChkRem.Checked Then
                UpDtGOODMast(xDr("GOODS"), Val(xDr("QTY") & ""), SUBTRACT, xDr("TYPE"))
                DBQueryP(structY.Con, "DELETE FROM GOODDET WHERE SRNO = ?", xDr("SRNO"))
            End If
        End While
        DisposeCmd(xCmd, xDr, Nothing)
    End Sub

    ''' <summary>The row xDr stands on, added to table xTable of xCon with the values of xSet (by column name) in place of its own.</summary>
    Private Sub CopyRowTo(ByVal xCon As OleDbConnection, ByVal xTable As String, ByVal xDr As OleDbDataReader, ByVal xSet As Dictionary(Of String, Object))
        Dim xNames As New List(Of String), xMarks As New List(Of String), xCmd As New OleDbCommand("", xCon)
        For I As Integer = 0 To xDr.FieldCount - 1
            Dim xName As String = xDr.GetName(I).ToUpper
            xNames.Add("[" & xName & "]") : xMarks.Add("?")
            xCmd.Parameters.AddWithValue("?", If(xSet.ContainsKey(xName), xSet(xName), xDr(I)))
        Next
        xCmd.CommandText = "INSERT INTO " & xTable & " (" & String.Join(",", xNames) & ") VALUES (" & String.Join(",", xMarks) & ")"
        xCmd.ExecuteNonQuery()
    End Sub

End Class
End Namespace
