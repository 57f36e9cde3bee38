Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' The TDS details of the year (TDSDET: the deductee, PAN, section, amount paid and TDS of each
''' deduction that the bank and cash books, purchases and expenditure write, with the challan it
''' was paid by), which no file of the program holds. They are listed by quarter for the TDS
''' return (MDISAcc's TDS DETAILS). With LinkId, the bank book entry of a TDS challan whose
''' "Mapping with TDS entry" button opens it (TDSDET.LINK, whose challan the book copies onto its
''' linked rows), the deductions not yet paid and those of that challan are listed
''' with a tick, and Save links the ticked ones to it (with the entry's challan) and frees the others.
''' </summary>
Public Class MapDet
    Inherits System.Windows.Forms.Form

    Public LinkId As Integer

    Friend WithEvents CboQtr As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(70, 8), .Width = 180}
    Friend WithEvents DGrdLst As New DataGridView With {.Location = New Point(8, 40), .Size = New Size(784, 330), .AllowUserToAddRows = False, .RowHeadersVisible = False}
    Friend WithEvents LblTotal As New Label With {.Location = New Point(8, 378), .AutoSize = True}
    Friend WithEvents BtnSave As New Button With {.Text = "F10. Save", .Location = New Point(560, 374)}
    Friend WithEvents BtnExit As New Button With {.Text = "Exit", .Location = New Point(650, 374)}

    Public Sub New()
        Text = "TDS DETAILS" : ClientSize = New Size(800, 410) : KeyPreview = True
        CboQtr.Items.AddRange({"ALL", "APR - JUN", "JUL - SEP", "OCT - DEC", "JAN - MAR"})
        DGrdLst.Columns.Add(New DataGridViewCheckBoxColumn With {.Name = "DgMARK", .HeaderText = "Link", .Width = 40})
        For Each C As String() In {New String() {"DgPAYDATE", "Date"}, New String() {"DgPNAME", "Deductee"}, New String() {"DgPPAN", "PAN"}, New String() {"DgSECT", "Section"},
                                   New String() {"DgPAYAMT", "Amount Paid"}, New String() {"DgTDSAMT", "TDS"}, New String() {"DgCHNO", "Challan No."}, New String() {"DgCHDATE", "Challan Date"}, New String() {"DgSRNO", "Srno"}}
            DGrdLst.Columns.Add(C(0), C(1)) : DGrdLst.Columns(C(0)).ReadOnly = True
        Next
        DGrdLst.Columns("DgPNAME").Width = 180 : DGrdLst.Columns("DgSRNO").Visible = False
        Controls.AddRange({New Label With {.Text = "Quarter", .Location = New Point(8, 11), .AutoSize = True}, CboQtr, DGrdLst, LblTotal, BtnSave, BtnExit})
    End Sub

    Private Sub MapDet_Load(sender As Object, e As EventArgs) Handles Me.Load
        DGrdLst.Columns("DgMARK").Visible = LinkId > 0 : BtnSave.Visible = LinkId > 0
        If LinkId > 0 Then Text = "TDS DETAILS OF CHALLAN " & GetValueP(structY.Con, "SELECT CHNO FROM BBOOK WHERE SRNO = ?", LinkId)
        CboQtr.SelectedIndex = 0
    End Sub

    Private Sub MapDet_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If LinkId = 0 Then MDISAcc.ToolStrip2.Visible = True
    End Sub

    Private Sub MapDet_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 And BtnSave.Visible Then BtnSave.PerformClick()
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    Private Sub CboQtr_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboQtr.SelectedIndexChanged
        FillGrid()
    End Sub

    ''' <summary>The quarter's rows (PAYDATE is yyyyMMdd); with LinkId, only the unpaid and that challan's.</summary>
    Public Sub FillGrid()
        DGrdLst.Rows.Clear()
        Dim xTot As Double = 0
        Dim Cmd As New OleDbCommand("SELECT * FROM TDSDET" & IIf(LinkId > 0, " WHERE LINK = ? OR LINK = 0 OR ISNULL(LINK)", "") & " ORDER BY PAYDATE, SRNO", structY.Con)
        If LinkId > 0 Then Cmd.Parameters.AddWithValue("?", LinkId)
        Dim Dr As OleDbDataReader = Cmd.ExecuteReader
        While Dr.Read
            Dim xDate As String = Dr("PAYDATE") & ""
            Dim xMon As Integer = Val(Mid(xDate, 5, 2))
            If CboQtr.SelectedIndex > 0 And (xMon = 0 Or ((xMon + 8) Mod 12) \ 3 + 1 <> CboQtr.SelectedIndex) Then Continue While
            DGrdLst.Rows.Add(Val(Dr("LINK") & "") = LinkId And LinkId > 0, IIf(xDate.Length = 8, Mid(xDate, 7, 2) & "/" & Mid(xDate, 5, 2) & "/" & Mid(xDate, 1, 4), xDate),
                             Dr("PNAME") & "", Dr("PPAN") & "", Dr("SECT") & "", Val(Dr("PAYAMT") & ""), Val(Dr("TDSAMT") & ""), Dr("CHNO") & "", Dr("CHDATE") & "", Dr("SRNO"))
            xTot += Val(Dr("TDSAMT") & "")
        End While
        DisposeCmd(Cmd, Dr, Nothing)
        LblTotal.Text = "Total TDS : " & Format(xTot, "0.00")
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        DGrdLst.EndEdit()
        Dim xChNo As String = GetValueP(structY.Con, "SELECT CHNO FROM BBOOK WHERE SRNO = ?", LinkId) & ""
        Dim xChDate As String = GetValueP(structY.Con, "SELECT CHDATE FROM BBOOK WHERE SRNO = ?", LinkId) & ""
        Dim xBsrCd As String = GetValueP(structY.Con, "SELECT BSRCD FROM BBOOK WHERE SRNO = ?", LinkId) & ""
        For Each R As DataGridViewRow In DGrdLst.Rows
            If CBool(R.Cells("DgMARK").Value) Then
                DBQueryP(structY.Con, "UPDATE TDSDET SET LINK = ?, CHNO = ?, CHDATE = ?, BSRCD = ? WHERE SRNO = ?", LinkId, xChNo, xChDate, xBsrCd, R.Cells("DgSRNO").Value)
            Else
                DBQueryP(structY.Con, "UPDATE TDSDET SET LINK = 0, CHNO = '', CHDATE = '', BSRCD = '' WHERE SRNO = ? AND LINK = ?", R.Cells("DgSRNO").Value, LinkId)
            End If
        Next
        Close()
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Close()
    End Sub
End Class
End Namespace
