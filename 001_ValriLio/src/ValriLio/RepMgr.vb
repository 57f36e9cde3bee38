Namespace ValriLio
''' <summary>
''' Report manager (MDISAcc, Tools): the reports written in the report folder (REPORTPATH, else
''' DATAPATH, as PrintOpt writes them), newest first, each shown as its text or removed.
''' </summary>
Public Class RepMgr
    Inherits System.Windows.Forms.Form

    Friend WithEvents DgFiles As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False,
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
    Friend WithEvents TxtView As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .WordWrap = False, .Visible = False, .Font = New Font("Courier New", 9.0!)}
    Friend WithEvents PnlButtons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34}
    Friend WithEvents BtnView As New Button With {.Text = "&View", .Width = 90}
    Friend WithEvents BtnDelete As New Button With {.Text = "&Delete", .Width = 90}
    Friend WithEvents BtnExit As New Button With {.Text = "E&xit", .Width = 90}

    Public Sub New()
        Text = "REPORT MANAGER" : KeyPreview = True : ClientSize = New Size(640, 420) : StartPosition = FormStartPosition.CenterScreen
        DgFiles.Columns.Add("DgFile", "Report") : DgFiles.Columns.Add("DgDate", "Written") : DgFiles.Columns.Add("DgSize", "Bytes")
        DgFiles.Columns("DgFile").Width = 330 : DgFiles.Columns("DgDate").Width = 150
        DgFiles.Columns("DgSize").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        PnlButtons.Controls.AddRange({BtnView, BtnDelete, BtnExit})
        Controls.Add(TxtView) : Controls.Add(DgFiles) : Controls.Add(PnlButtons)
    End Sub

    ''' <summary>The report folder, as PrintOpt writes the reports into it.</summary>
    Private Shared Function ReportFolder() As String
        Return IIf(REPORTPATH.Trim = "", DATAPATH, REPORTPATH)
    End Function

    ''' <summary>The reports of the report folder (PrintOpt's Generate names them .rep, .html, .doc or .pdf), newest first.</summary>
    Public Sub FillGrid()
        DgFiles.Rows.Clear()
        If Not IO.Directory.Exists(ReportFolder) Then Exit Sub
        For Each xFile In New IO.DirectoryInfo(ReportFolder).GetFiles().Where(Function(F) {".REP", ".HTML", ".DOC", ".PDF"}.Contains(F.Extension.ToUpper)).OrderByDescending(Function(F) F.LastWriteTime)
            DgFiles.Rows.Add(xFile.Name, xFile.LastWriteTime.ToString("dd/MM/yyyy HH:mm"), xFile.Length)
        Next
    End Sub

    Private Sub RepMgr_Load(sender As Object, e As EventArgs) Handles Me.Load
        FillGrid()
    End Sub

    Private Sub RepMgr_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        MDISAcc.ToolStrip2.Visible = True
    End Sub

    Private Sub RepMgr_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            If TxtView.Visible Then TxtView.Visible = False : DgFiles.Focus() Else Me.Close()
        End If
    End Sub

    ''' <summary>The full name of the report on the current row; "" when the list is empty.</summary>
    Private Function CurrentFile() As String
        If IsNothing(DgFiles.CurrentRow) Then Return ""
        Return IO.Path.Combine(ReportFolder, DgFiles.CurrentRow.Cells("DgFile").Value & "")
    End Function

    Private Sub BtnView_Click(sender As Object, e As EventArgs) Handles BtnView.Click, DgFiles.CellDoubleClick
        If CurrentFile() = "" Then Exit Sub
        TxtView.Text = IO.File.ReadAllText(CurrentFile)
        TxtView.Visible = True : TxtView.BringToFront()
    End Sub

    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        If CurrentFile() = "" Then Exit Sub
        If MsgBox("Do you wish to delete " & DgFiles.CurrentRow.Cells("DgFile").Value & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
            IO.File.Delete(CurrentFile)
            TxtView.Visible = False
            FillGrid()
        End If
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
End Class
End Namespace
