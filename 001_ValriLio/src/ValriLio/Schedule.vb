Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' The account schedules (groups, ACCOUNT), which no file of the program holds: each schedule
''' stands under a head schedule, from which it takes its type (asset, liability, trading,
''' expense, income), its side (DEBIT / CREDIT) and its code (the head's code and two digits);
''' accounts take their debit and credit schedules from this list (Party, OpBalance). With
''' OptionFlag TRANSACTION (MDISAcc, Party) the company's own schedules (ACCDATA) are kept; with
''' COMMONMASTER (Company, the common master accounts) those of the account format SchFormat.Frmid
''' in MASTERS.MDB. A renamed schedule is renamed in its accounts and sub-schedules too; one that
''' holds accounts or sub-schedules is not removed.
''' </summary>
Public Class Schedule
    Inherits System.Windows.Forms.Form

    Public OptionFlag As Integer
    Public ReadOnly COMMONMASTER As Object = 1
    Public ReadOnly TRANSACTION As Object = 2

    Friend WithEvents DGrdLst As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .RowHeadersVisible = False}
    Friend WithEvents PnlButtons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34}
    Friend WithEvents BtnNew As New Button With {.Text = "F2. New"}
    Friend WithEvents BtnMod As New Button With {.Text = "F3. Modify"}
    Friend WithEvents BtnRem As New Button With {.Text = "F4. Remove"}
    Friend WithEvents BtnExit As New Button With {.Text = "Exit"}
    Friend WithEvents PnlEntry As New Panel With {.Dock = DockStyle.Fill, .Visible = False}
    Friend WithEvents TxtName As New TextBox With {.Location = New Point(110, 10), .Width = 300}
    Friend WithEvents CboHead As New ComboBox With {.Location = New Point(110, 40), .Width = 300, .DropDownStyle = ComboBoxStyle.DropDownList}
    Friend WithEvents BtnSave As New Button With {.Text = "F10. Save", .Location = New Point(110, 75)}
    Friend WithEvents BtnBack As New Button With {.Text = "Back", .Location = New Point(200, 75)}
    Private SchId As Integer

    Public Sub New()
        Text = "SCHEDULE / GROUP" : ClientSize = New Size(640, 420) : KeyPreview = True
        PnlButtons.Controls.AddRange({BtnNew, BtnMod, BtnRem, BtnExit})
        PnlEntry.Controls.AddRange({New Label With {.Text = "Schedule", .Location = New Point(10, 13), .AutoSize = True}, TxtName,
                                    New Label With {.Text = "Under", .Location = New Point(10, 43), .AutoSize = True}, CboHead, BtnSave, BtnBack})
        DGrdLst.Columns.Add("DgNAME", "Schedule") : DGrdLst.Columns("DgNAME").Width = 220
        DGrdLst.Columns.Add("DgCODE", "Code") : DGrdLst.Columns.Add("DgHEADNM", "Under") : DGrdLst.Columns("DgHEADNM").Width = 160
        DGrdLst.Columns.Add("DgSIDE", "Side")
        DGrdLst.Columns.Add("DgSRNO", "Srno") : DGrdLst.Columns("DgSRNO").Visible = False
        Controls.Add(PnlEntry) : Controls.Add(DGrdLst) : Controls.Add(PnlButtons)
    End Sub

    ''' <summary>MASTERS.MDB for the common master, else the company's ACCDATA.</summary>
    Private Function Con() As OleDbConnection
        Return IIf(OptionFlag = COMMONMASTER, structM.Con, structC.Con)
    End Function

    ''' <summary>The format's rows only, in MASTERS.MDB.</summary>
    Private Function FormatCond(ByVal xAnd As String) As String
        Return IIf(OptionFlag = COMMONMASTER, xAnd & " FLAG = " & Val(SchFormat.Frmid), "")
    End Function

    Private Sub Schedule_Load(sender As Object, e As EventArgs) Handles Me.Load
        If OptionFlag <> COMMONMASTER Then OptionFlag = TRANSACTION
        FillGrid()
    End Sub

    Private Sub Schedule_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Opened from MDISAcc's menu or toolbar (not from another window): the menu bar comes back.
        If OptionFlag = TRANSACTION And Owner Is Nothing Then MDISAcc.ToolStrip2.Visible = True
    End Sub

    Private Sub Schedule_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2 : If Not PnlEntry.Visible Then BtnNew.PerformClick()
            Case Keys.F3 : If Not PnlEntry.Visible Then BtnMod.PerformClick()
            Case Keys.F4 : If Not PnlEntry.Visible Then BtnRem.PerformClick()
            Case Keys.F10 : If PnlEntry.Visible Then BtnSave.PerformClick()
            Case Keys.Escape : If PnlEntry.Visible Then BtnBack.PerformClick() Else Close()
        End Select
    End Sub

    Public Sub FillGrid()
        DGrdLst.Rows.Clear()
        Dim Cmd As New OleDbCommand("SELECT NAME, CODE, HEADNM, SIDE, SRNO FROM ACCOUNT" & FormatCond(" WHERE") & " ORDER BY CODE", Con)
        Dim Dr As OleDbDataReader = Cmd.ExecuteReader
        While Dr.Read
            DGrdLst.Rows.Add(Dr("NAME") & "", Dr("CODE") & "", Dr("HEADNM") & "", IIf(Val(Dr("SIDE") & "") = Transactions.CREDIT, "Credit", "Debit"), Dr("SRNO"))
        End While
        DisposeCmd(Cmd, Dr, Nothing)
    End Sub

    Private Sub ShowEntry(ByVal Id As Integer)
        SchId = Id
        FillList(Con, "SELECT NAME FROM ACCOUNT WHERE SRNO <> " & Id & FormatCond(" AND") & " ORDER BY NAME", CboHead, False)
        TxtName.Text = ""
        If Id > 0 Then
            TxtName.Text = GetValueP(Con, "SELECT NAME FROM ACCOUNT WHERE SRNO = ?", Id) & ""
            CboHead.Text = GetValueP(Con, "SELECT HEADNM FROM ACCOUNT WHERE SRNO = ?", Id) & ""
        End If
        ' A head schedule (Asset, Liabilities, ...) stands under none.
        CboHead.Enabled = Not (Id > 0 And CboHead.Text = "")
        PnlEntry.Visible = True : PnlEntry.BringToFront() : PnlButtons.Enabled = False
        TxtName.Focus()
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        ShowEntry(0)
    End Sub

    Private Sub BtnMod_Click(sender As Object, e As EventArgs) Handles BtnMod.Click
        If Not IsNothing(DGrdLst.CurrentRow) Then ShowEntry(Val(DGrdLst.CurrentRow.Cells("DgSRNO").Value & ""))
    End Sub

    Private Sub BtnRem_Click(sender As Object, e As EventArgs) Handles BtnRem.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        Dim Id As Integer = Val(DGrdLst.CurrentRow.Cells("DgSRNO").Value & "")
        If Val(GetValueP(Con, "SELECT COUNT(SRNO) FROM ACCOUNT WHERE HEAD = ?", Id) & "") > 0 Or
           Val(GetValueP(Con, "SELECT COUNT(SRNO) FROM PARTY WHERE DBSIDE = ? OR CRSIDE = ?", Id, Id) & "") > 0 Then
            MsgBox("ACCOUNTS OR SCHEDULES ARE UNDER THIS SCHEDULE ! YOU CAN NOT REMOVE IT !", MsgBoxStyle.Information) : Exit Sub
        End If
        If MsgBox("ARE YOU SURE TO REMOVE THIS SCHEDULE ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) <> MsgBoxResult.Yes Then Exit Sub
        DBQueryP(Con, "DELETE FROM ACCOUNT WHERE SRNO = ?", Id)
        FillGrid()
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Dim xName As String = TxtName.Text.Trim
        If xName = "" Then
            MsgBox("PLEASE ENTER SCHEDULE NAME !", MsgBoxStyle.Information) : TxtName.Focus() : Exit Sub
        End If
        If Val(GetValueP(Con, "SELECT COUNT(SRNO) FROM ACCOUNT WHERE NAME = ? AND SRNO <> ?" & FormatCond(" AND"), xName, SchId) & "") > 0 Then
            MsgBox("SCHEDULE ALREADY EXISTS !", MsgBoxStyle.Information) : TxtName.Focus() : Exit Sub
        End If
        Dim xHead As Integer = Val(GetValueP(Con, "SELECT SRNO FROM ACCOUNT WHERE NAME = ?" & FormatCond(" AND"), CboHead.Text) & "")
        If CboHead.Enabled And xHead = 0 Then
            MsgBox("PLEASE SELECT THE HEAD SCHEDULE !", MsgBoxStyle.Information) : CboHead.Focus() : Exit Sub
        End If
        Dim xOldName As String = GetValueP(Con, "SELECT NAME FROM ACCOUNT WHERE SRNO = ?", SchId) & ""
        Dim xOldHead As Integer = Val(GetValueP(Con, "SELECT HEAD FROM ACCOUNT WHERE SRNO = ?", SchId) & "")
        If SchId = 0 Then
            SchId = GetNextId(Con, "ACCOUNT", -1)
            DBQuery(Con, "INSERT INTO ACCOUNT (SRNO) VALUES (" & SchId & ")", True, True, " SRNO=" & SchId)
        End If
        DBQueryP(Con, "UPDATE ACCOUNT SET NAME = ? WHERE SRNO = ?", xName, SchId)
        If CboHead.Enabled And xHead <> xOldHead Then
            ' The head's type, side and format; the code is the head's and the next two digits.
            Dim xHeadCode As String = GetValueP(Con, "SELECT CODE FROM ACCOUNT WHERE SRNO = ?", xHead) & ""
            Dim xNo As Integer = Val(GetValueP(Con, "SELECT COUNT(SRNO) FROM ACCOUNT WHERE HEAD = ? AND SRNO <> ?", xHead, SchId) & "") + 1
            While Val(GetValueP(Con, "SELECT COUNT(SRNO) FROM ACCOUNT WHERE CODE = ?" & FormatCond(" AND"), xHeadCode & Format(xNo, "00")) & "") > 0
                xNo += 1
            End While
            DBQueryP(Con, "UPDATE ACCOUNT SET HEAD = ?, HEADNM = ?, CODE = ?, [TYPE] = ?, SIDE = ?, FLAG = ? WHERE SRNO = ?", xHead, CboHead.Text, xHeadCode & Format(xNo, "00"),
                     Val(GetValueP(Con, "SELECT [TYPE] FROM ACCOUNT WHERE SRNO = ?", xHead) & ""), Val(GetValueP(Con, "SELECT SIDE FROM ACCOUNT WHERE SRNO = ?", xHead) & ""),
                     Val(GetValueP(Con, "SELECT FLAG FROM ACCOUNT WHERE SRNO = ?", xHead) & ""), SchId)
        End If
        If xOldName <> "" And xOldName <> xName Then
            ' Sub-schedules and accounts keep the schedule's name beside its number.
            DBQueryP(Con, "UPDATE ACCOUNT SET HEADNM = ? WHERE HEAD = ?", xName, SchId)
            DBQueryP(Con, "UPDATE PARTY SET DBGROUP = ? WHERE DBSIDE = ?", xName, SchId)
            DBQueryP(Con, "UPDATE PARTY SET CRGROUP = ? WHERE CRSIDE = ?", xName, SchId)
            If OptionFlag = TRANSACTION Then
                DBQueryP(structY.Con, "UPDATE BALANCE SET DBNAME = ? WHERE DBID = ?", xName, SchId)
                DBQueryP(structY.Con, "UPDATE BALANCE SET CRNAME = ? WHERE CRID = ?", xName, SchId)
            End If
        End If
        BtnBack.PerformClick()
    End Sub

    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        PnlEntry.Visible = False : PnlButtons.Enabled = True
        FillGrid()
        DGrdLst.Focus()
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Close()
    End Sub
End Class
End Namespace
