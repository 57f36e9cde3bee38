Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' The company's ledger accounts in one grid, which no file of the program holds. POptType 0
''' (LEDGER A/C SCHEDULE): the accounts of a schedule (or all) with their debit and credit
''' schedules, changed in the grid; POptType 1 (GST SETUP - LEDGER A/C): their GST registration
''' type, GSTIN and state. Save writes the changed rows to PARTY and to the year's BALANCE, as
''' Party saves an account.
''' </summary>
Public Class FrmParty
    Inherits System.Windows.Forms.Form

    Public POptType As Integer

    Friend WithEvents CboSchedule As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(80, 8), .Width = 250}
    Friend WithEvents DgLedger As New DataGridView With {.Location = New Point(8, 40), .Size = New Size(784, 330), .AllowUserToAddRows = False, .RowHeadersVisible = False}
    Friend WithEvents BtnSave As New Button With {.Text = "F10. Save", .Location = New Point(560, 376)}
    Friend WithEvents BtnExit As New Button With {.Text = "Exit", .Location = New Point(650, 376)}
    Private ReadOnly Schedules As New DataTable
    Private ReadOnly RegTypes() As String = {"Unknown", "Regular", "Consumer", "Unregistered", "Composite", "ISD", "UIN Holder"}

    Public Sub New()
        ClientSize = New Size(800, 410) : KeyPreview = True
        Controls.AddRange({New Label With {.Text = "Schedule", .Location = New Point(8, 11), .AutoSize = True, .Name = "LblSchedule"}, CboSchedule, DgLedger, BtnSave, BtnExit})
    End Sub

    Private Sub FrmParty_Load(sender As Object, e As EventArgs) Handles Me.Load
        DgLedger.Columns.Clear()
        DgLedger.Columns.Add("DgNAME", "Account") : DgLedger.Columns("DgNAME").Width = 220 : DgLedger.Columns("DgNAME").ReadOnly = True
        DgLedger.Columns.Add("DgPTYPE", "Type") : DgLedger.Columns("DgPTYPE").ReadOnly = True
        If POptType = 0 Then
            Text = "LEDGER A/C SCHEDULE"
            Schedules.Columns.Add("SRNO", GetType(Integer)) : Schedules.Columns.Add("NAME")
            Schedules.Rows.Add(0, "")
            Dim Cmd As New OleDbCommand("SELECT SRNO, NAME FROM ACCOUNT ORDER BY NAME", structC.Con)
            Dim Dr As OleDbDataReader = Cmd.ExecuteReader
            While Dr.Read
                Schedules.Rows.Add(CInt(Dr("SRNO")), Dr("NAME") & "")
            End While
            DisposeCmd(Cmd, Dr, Nothing)
            For Each C As String() In {New String() {"DgDBSIDE", "Debit Schedule"}, New String() {"DgCRSIDE", "Credit Schedule"}}
                DgLedger.Columns.Add(New DataGridViewComboBoxColumn With {.Name = C(0), .HeaderText = C(1), .Width = 200, .DataSource = Schedules, .ValueMember = "SRNO", .DisplayMember = "NAME"})
            Next
            CboSchedule.Items.Add("ALL")
            For Each R As DataRow In Schedules.Rows
                If R("NAME") <> "" Then CboSchedule.Items.Add(R("NAME"))
            Next
        Else
            Text = "GST SETUP - LEDGER A/C"
            Controls("LblSchedule").Visible = False : CboSchedule.Visible = False
            Dim Reg As New DataGridViewComboBoxColumn With {.Name = "DgGREGTYPE", .HeaderText = "GST Reg. Type", .Width = 120}
            Reg.Items.AddRange(RegTypes)
            DgLedger.Columns.Add(Reg)
            DgLedger.Columns.Add("DgGSTNO", "GSTIN") : DgLedger.Columns("DgGSTNO").Width = 140
            DgLedger.Columns.Add("DgSTATE", "State") : DgLedger.Columns("DgSTATE").Width = 160
            CboSchedule.Items.Add("ALL")
        End If
        DgLedger.Columns.Add("DgSRNO", "Srno") : DgLedger.Columns("DgSRNO").Visible = False
        CboSchedule.SelectedIndex = 0
    End Sub

    Private Sub FrmParty_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        MDISAcc.ToolStrip2.Visible = True
    End Sub

    Private Sub FrmParty_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 Then BtnSave.PerformClick()
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    Private Sub CboSchedule_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboSchedule.SelectedIndexChanged
        FillGrid()
    End Sub

    ''' <summary>The accounts (of the chosen schedule, debit or credit side, with POptType 0) by name.</summary>
    Public Sub FillGrid()
        DgLedger.Rows.Clear()
        Dim xSch As Integer = 0
        If POptType = 0 And CboSchedule.SelectedIndex > 0 Then xSch = Val(GetValueP(structC.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME = ?", CboSchedule.Text) & "")
        Dim Cmd As New OleDbCommand("SELECT * FROM PARTY" & IIf(xSch > 0, " WHERE DBSIDE = ? OR CRSIDE = ?", "") & " ORDER BY NAME", structC.Con)
        If xSch > 0 Then Cmd.Parameters.AddWithValue("?", xSch) : Cmd.Parameters.AddWithValue("?", xSch)
        Dim Dr As OleDbDataReader = Cmd.ExecuteReader
        While Dr.Read
            If POptType = 0 Then
                DgLedger.Rows.Add(Dr("NAME") & "", Dr("PTYPE") & "", ListedSchedule(Dr("DBSIDE")), ListedSchedule(Dr("CRSIDE")), Dr("SRNO"))
            Else
                DgLedger.Rows.Add(Dr("NAME") & "", Dr("PTYPE") & "", IIf(Array.IndexOf(RegTypes, Dr("GREGTYPE") & "") >= 0, Dr("GREGTYPE") & "", RegTypes(0)), Dr("GSTNO") & "", Dr("STATE") & "", Dr("SRNO"))
            End If
        End While
        DisposeCmd(Cmd, Dr, Nothing)
    End Sub

    ''' <summary>The schedule's number when the list holds it, else none.</summary>
    Private Function ListedSchedule(ByVal xId As Object) As Integer
        Return IIf(Schedules.Select("SRNO = " & Val(xId & "")).Length > 0, Val(xId & ""), 0)
    End Function

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        DgLedger.EndEdit()
        For Each R As DataGridViewRow In DgLedger.Rows
            Dim xId As Integer = R.Cells("DgSRNO").Value
            If POptType = 0 Then
                Dim xDb As Integer = Val(R.Cells("DgDBSIDE").Value & ""), xCr As Integer = Val(R.Cells("DgCRSIDE").Value & "")
                Dim xDbNm As String = Schedules.Select("SRNO = " & xDb)(0)("NAME"), xCrNm As String = Schedules.Select("SRNO = " & xCr)(0)("NAME")
                DBQueryP(structC.Con, "UPDATE PARTY SET DBSIDE = ?, DBGROUP = ?, CRSIDE = ?, CRGROUP = ? WHERE SRNO = ?", xDb, xDbNm, xCr, xCrNm, xId)
                DBQueryP(structY.Con, "UPDATE BALANCE SET DBID = ?, DBNAME = ?, CRID = ?, CRNAME = ? WHERE SRNO = ?", xDb, xDbNm, xCr, xCrNm, xId)
            Else
                Dim xReg As String = R.Cells("DgGREGTYPE").Value & "", xGST As String = UCase(("" & R.Cells("DgGSTNO").Value).Trim)
                Dim xRegId As Integer = Math.Max(Array.IndexOf(RegTypes, xReg), 0)
                DBQueryP(structC.Con, "UPDATE PARTY SET GREGTYPE = ?, GREGID = ?, GSTNO = ?, STATE = ? WHERE SRNO = ?", xReg, xRegId, xGST, ("" & R.Cells("DgSTATE").Value).Trim, xId)
                DBQueryP(structY.Con, "UPDATE BALANCE SET GREGTYPE = ?, GREGID = ?, GSTNO = ? WHERE SRNO = ?", xReg, xRegId, xGST, xId)
            End If
        Next
        FillGrid()
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Close()
    End Sub
End Class
End Namespace
