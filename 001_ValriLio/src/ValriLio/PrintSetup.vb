Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' Printer setup (MDISAcc, Tools): the control codes of the text (DOS) printer that the text
''' reports send - initialise, bold, compressed, underline and double width, on and off - kept as
''' decimal codes in MASTERS' PRINTER table and read into the print codes by Tool.SetDefDosPrintSetup.
''' </summary>
Public Class PrintSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>Each row's column prefix in PRINTER (INIT1-8, BON1-4, ...) and its caption.</summary>
    Private Shared ReadOnly CodeRows As String(,) = {{"INIT", "Initialise"}, {"BON", "Bold on"}, {"BOFF", "Bold off"}, {"CON", "Compressed on"}, {"COFF", "Compressed off"},
        {"UON", "Underline on"}, {"UOFF", "Underline off"}, {"DON", "Double width on"}, {"DOFF", "Double width off"}}
    Friend WithEvents DgCodes As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False}
    Friend WithEvents PnlButtons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34}
    Friend WithEvents BtnSave As New Button With {.Text = "F10. &Save", .Width = 90}
    Friend WithEvents BtnExit As New Button With {.Text = "E&xit", .Width = 90}

    Public Sub New()
        Text = "PRINTER SETUP" : KeyPreview = True : ClientSize = New Size(600, 290) : StartPosition = FormStartPosition.CenterScreen
        DgCodes.Columns.Add("DgCode", "Printer code") : DgCodes.Columns("DgCode").ReadOnly = True : DgCodes.Columns("DgCode").Width = 150
        For i As Integer = 1 To 8
            DgCodes.Columns.Add("DgC" & i, CStr(i)) : DgCodes.Columns("DgC" & i).Width = 50
        Next
        PnlButtons.Controls.AddRange({BtnSave, BtnExit})
        Controls.Add(DgCodes) : Controls.Add(PnlButtons)
    End Sub

    ''' <summary>The codes of the first PRINTER row (blank where none is kept); only Initialise has eight.</summary>
    Private Sub PrintSetup_Load(sender As Object, e As EventArgs) Handles Me.Load
        DgCodes.Rows.Clear()
        Dim Cmd As New OleDbCommand("SELECT * FROM PRINTER", structM.Con)
        Dim Dr As OleDbDataReader = Cmd.ExecuteReader
        Dim HasRow As Boolean = Dr.Read
        For r As Integer = 0 To CodeRows.GetUpperBound(0)
            Dim Row As Integer = DgCodes.Rows.Add(CodeRows(r, 1))
            For i As Integer = 1 To 8
                If i > 4 And r > 0 Then
                    DgCodes.Item("DgC" & i, Row).ReadOnly = True
                ElseIf HasRow Then
                    DgCodes.Item("DgC" & i, Row).Value = IIf(Val(Dr(CodeRows(r, 0) & i) & "") > 0, Dr(CodeRows(r, 0) & i) & "", "")
                End If
            Next
        Next
        DisposeCmd(Cmd, Dr, Nothing)
    End Sub

    Private Sub PrintSetup_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        MDISAcc.ToolStrip2.Visible = True
    End Sub

    Private Sub PrintSetup_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 Then BtnSave.PerformClick()
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    ''' <summary>
    ''' Each code must be a character code (0 to 255, blank for none); the codes are saved in the
    ''' PRINTER row (made when there is none) and become the print codes at once.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        DgCodes.EndEdit()
        Dim Fields As New List(Of String), Values As New List(Of Object)
        For r As Integer = 0 To CodeRows.GetUpperBound(0)
            For i As Integer = 1 To IIf(r = 0, 8, 4)
                Dim xCode As String = DgCodes.Item("DgC" & i, r).Value & ""
                If xCode.Trim <> "" AndAlso (Not IsNumeric(xCode) OrElse Val(xCode) < 0 OrElse Val(xCode) > 255 OrElse Val(xCode) <> Int(Val(xCode))) Then
                    MsgBox("PRINTER CODE SHOULD BE A NUMBER FROM 0 TO 255 !", MsgBoxStyle.Critical)
                    DgCodes.CurrentCell = DgCodes.Item("DgC" & i, r) : DgCodes.Focus()
                    Exit Sub
                End If
                Fields.Add(CodeRows(r, 0) & i & " = ?") : Values.Add(CStr(Val(xCode)))
            Next
        Next
        If Val(GetValue(structM.Con, "SELECT COUNT(*) FROM PRINTER") & "") = 0 Then DBQuery(structM.Con, "INSERT INTO PRINTER (INIT1) VALUES ('0')", True, False)
        DBQueryP(structM.Con, "UPDATE PRINTER SET " & String.Join(", ", Fields), Values.ToArray)
        SetDefDosPrintSetup()
        MsgBox("PRINTER SETUP SAVED", MsgBoxStyle.Information)
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
End Class
End Namespace
