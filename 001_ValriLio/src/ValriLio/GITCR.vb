Namespace ValriLio
''' <summary>
''' ITC reversal and reclaim entries (GST menu "ITC REVERSAL / RECLAIM"), which no file of the
''' program holds. For each month (IMONID 1 April ... 12 March, the month list's position plus one,
''' as the GSTR-2 export reads them) the integrated, central, state and cess tax of each of the
''' seven kinds of the return's ITC reversal table (ITYPE 1 to 7, in the return's order; (f) is the
''' ITC reclaimed on an amount paid after its reversal) is kept as a GITCR row.
''' </summary>
Public Class GITCR
    Inherits System.Windows.Forms.Form

    Private Shared ReadOnly Kinds() As String = {"(a) Amount in terms of rule 37 (2)", "(b) Amount in terms of rule 42 (1) (m)", "(c) Amount in terms of rule 43(1) (h)",
        "(d) Amount in terms of rule 42 (2)(a)", "(e) Amount in terms of rule 42(2)(b)", "(f) On account of amount paid subsequent to reversal of ITC",
        "(g) Any other liability (Specify)"}
    Private Shared ReadOnly Amounts() As String = {"IAMT", "CAMT", "SAMT", "CSAMT"}

    Friend WithEvents CboMonth As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(70, 8), .Width = 140}
    Friend WithEvents DgITC As New DataGridView With {.Location = New Point(8, 40), .Size = New Size(744, 210), .AllowUserToAddRows = False, .RowHeadersVisible = False}
    Friend WithEvents BtnSave As New Button With {.Text = "F10. Save", .Location = New Point(590, 258), .Width = 80}
    Friend WithEvents BtnExit As New Button With {.Text = "Exit", .Location = New Point(676, 258), .Width = 76}

    Public Sub New()
        Text = "ITC REVERSAL / RECLAIM" : ClientSize = New Size(760, 292) : KeyPreview = True
        CboMonth.Items.AddRange(New Object() {"April", "May", "June", "July", "August", "September", "October", "November", "December", "January", "February", "March"})
        DgITC.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "DgKind", .HeaderText = "Description", .ReadOnly = True, .Width = 360})
        For Each H In {"Integrated Tax", "Central Tax", "State/UT Tax", "Cess"}
            DgITC.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "Dg" & Amounts(DgITC.ColumnCount - 1), .HeaderText = H, .Width = 95})
        Next
        For Each K In Kinds : DgITC.Rows.Add(K, 0, 0, 0, 0) : Next
        Controls.AddRange(New Control() {New Label With {.Text = "Month", .Location = New Point(8, 11), .Width = 60}, CboMonth, DgITC, BtnSave, BtnExit})
    End Sub

    Private Sub GITCR_Load(sender As Object, e As EventArgs) Handles Me.Load
        CboMonth.SelectedIndex = 0
    End Sub

    ''' <summary>The chosen month's amounts of each kind.</summary>
    Private Sub CboMonth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboMonth.SelectedIndexChanged
        For r As Integer = 0 To Kinds.Length - 1
            For Each Fld In Amounts
                DgITC.Rows(r).Cells("Dg" & Fld).Value = Val("" & GetValueP(structY.Con, "SELECT SUM(" & Fld & ") FROM GITCR WHERE IMONID = ? AND ITYPE = ?", CboMonth.SelectedIndex + 1, r + 1))
            Next
        Next
    End Sub

    ''' <summary>The month's rows are written again: one for each kind with an amount.</summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        DgITC.EndEdit()
        Dim MonId As Integer = CboMonth.SelectedIndex + 1
        DBQueryP(structY.Con, "DELETE FROM GITCR WHERE IMONID = ?", MonId)
        For r As Integer = 0 To Kinds.Length - 1
            Dim V() As Double = Amounts.Select(Function(Fld) Math.Round(Val("" & DgITC.Rows(r).Cells("Dg" & Fld).Value), 2)).ToArray
            If V.All(Function(x) x = 0) Then Continue For
            DBQueryP(structY.Con, "INSERT INTO GITCR (SRNO, IMONID, ITYPE, IAMT, CAMT, SAMT, CSAMT) VALUES (?, ?, ?, ?, ?, ?, ?)",
                     GetNextId(structY.Con, "GITCR", -1), MonId, r + 1, V(0), V(1), V(2), V(3))
        Next
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Close()
    End Sub

    Private Sub GITCR_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 Then BtnSave.PerformClick()
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    Private Sub GITCR_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        MDISAcc.ToolStrip2.Visible = True
    End Sub
End Class
End Namespace
