Imports mySWTOOL.melraRel

''' <summary>
''' Column choice of a grid report: lists the columns of DGrdCom with their heading and width in
''' characters, then builds the report with PrnGridReg into FilePath\GenTblRep.Html and opens it in
''' SpcPrntView. EnblFrm is the calling form, disabled while this one is open. The three shared
''' fields and Show can be used from other projects as well.
''' </summary>
Public Class PrintColSet
    Inherits Form

    Public Shared EnblFrm As Form
    Public Shared DGrdCom As DataGridView
    Public Shared FilePath As String = Application.StartupPath & "\UserRep"

    Public WithEvents GrdCols As New DataGridView
    Public LblStrLen As New Label
    Public ChkLandscap As New CheckBox
    Public TxtHead1 As New TextBox
    Public TxtHead2 As New TextBox
    Public TxtHead3 As New TextBox
    Public WithEvents BtnPrint As New Button
    Public WithEvents BtnCancel As New Button

    Public Shared Shadows Sub Show()
        Dim Frm As Form = My.Forms.PrintColSet
        Frm.Show()
    End Sub

    Public Sub New()
        Me.Text = "Report Columns"
        Me.Size = New Size(460, 420)
        Me.KeyPreview = True
        GrdCols.SetBounds(5, 5, 435, 250)
        GrdCols.AllowUserToAddRows = False
        GrdCols.RowHeadersWidth = 10
        GrdCols.Columns.Add(New DataGridViewCheckBoxColumn With {.Name = "Sel", .HeaderText = "Print", .Width = 40})
        GrdCols.Columns.Add("ColName", "Column")
        GrdCols.Columns.Add("Heading", "Heading")
        GrdCols.Columns.Add("ColWidth", "Width")
        GrdCols.Columns("ColName").Visible = False
        GrdCols.Columns("Heading").Width = 280
        GrdCols.Columns("ColWidth").Width = 60
        LblStrLen.SetBounds(360, 262, 80, 20)
        ChkLandscap.SetBounds(5, 262, 120, 20)
        ChkLandscap.Text = "Landscape"
        TxtHead1.SetBounds(5, 288, 435, 20)
        TxtHead2.SetBounds(5, 312, 435, 20)
        TxtHead3.SetBounds(5, 336, 435, 20)
        BtnPrint.SetBounds(280, 360, 75, 25)
        BtnPrint.Text = "&Print"
        BtnCancel.SetBounds(365, 360, 75, 25)
        BtnCancel.Text = "E&xit"
        Me.Controls.AddRange(New Control() {GrdCols, LblStrLen, ChkLandscap, TxtHead1, TxtHead2, TxtHead3, BtnPrint, BtnCancel})
    End Sub

    Private Sub PrintColSet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        GrdCols.Rows.Clear()
        If IsNothing(DGrdCom) Then Exit Sub
        For Each Col As DataGridViewColumn In DGrdCom.Columns
            ' Widths are in characters, about 8 pixels each.
            GrdCols.Rows.Add(Col.Visible, Col.Name, Col.HeaderText, Math.Max(Col.Width \ 8, 1))
        Next
        If Not IsNothing(EnblFrm) Then
            TxtHead1.Text = EnblFrm.Text
            EnblFrm.Enabled = False
        End If
        SetStrLen()
    End Sub

    ''' <summary>
    ''' Report width: the widths of the chosen columns added up.
    ''' </summary>
    Private Sub SetStrLen()
        Dim Tot As Integer = 0
        For Each Rw As DataGridViewRow In GrdCols.Rows
            If Rw.Cells("Sel").Value = True Then Tot += Val(Rw.Cells("ColWidth").Value & "")
        Next
        LblStrLen.Text = Tot
    End Sub

    Private Sub GrdCols_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles GrdCols.CellValueChanged
        SetStrLen()
    End Sub

    Private Sub GrdCols_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles GrdCols.CurrentCellDirtyStateChanged
        If GrdCols.IsCurrentCellDirty Then GrdCols.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

    ''' <summary>
    ''' One ColSelArr element per grid column, in the grid's order: name, chosen, heading (Nothing
    ''' when not chosen) and width.
    ''' </summary>
    Public Function GetColSelArr() As Object()
        Dim ColSelArr(GrdCols.Rows.Count - 1) As Object
        For I As Integer = 0 To GrdCols.Rows.Count - 1
            Dim Rw As DataGridViewRow = GrdCols.Rows(I)
            Dim Sel As Boolean = Rw.Cells("Sel").Value = True And DGrdCom.Columns(I).Visible
            ColSelArr(I) = New Object() {Rw.Cells("ColName").Value, Sel, IIf(Sel, Rw.Cells("Heading").Value & "", Nothing), CInt(Val(Rw.Cells("ColWidth").Value & ""))}
        Next
        Return ColSelArr
    End Function

    Private Sub BtnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        GrdCols.EndEdit()
        Dim GridChk As Boolean = DGrdCom.Columns.Count > 0 AndAlso TypeOf DGrdCom.Columns(0) Is DataGridViewCheckBoxColumn
        PrnGridReg(False, DGrdCom, GetColSelArr(), Val(LblStrLen.Text), TxtHead1.Text, TxtHead2.Text, TxtHead3.Text, GridChk)
        PrnGridReg(True)
        Me.Close()
        SpcPrntView.Show()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub

    Private Sub PrintColSet_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub PrintColSet_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        If Not IsNothing(EnblFrm) Then EnblFrm.Enabled = True
    End Sub
End Class
