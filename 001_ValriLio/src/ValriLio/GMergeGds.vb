Namespace ValriLio
''' <summary>
''' Merge goods (MDISAcc, Tools): the GST goods lines, orders, formulas and lots of the goods picked
''' first move to the second goods of the master (GGOODS), and its stock of the year (GSUBGOODS) is
''' added to the second one's, so that one goods holds both goods' entries and stock.
''' </summary>
Public Class GMergeGds
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtFromGds As New MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtToGds As New MyHelpTextBox.MyHelpBox
    Friend WithEvents BtnMerge As New Button With {.Text = "F10. &Merge", .Location = New Point(340, 90), .Size = New Size(95, 28)}
    Friend WithEvents BtnExit As New Button With {.Text = "E&xit", .Location = New Point(445, 90), .Size = New Size(95, 28)}
    ''' <summary>The year's tables that name goods by GOODS, each with its goods name column and code column ("" for none).</summary>
    Private Shared ReadOnly GoodsTables As String(,) = {{"GGOODDET", "GNAME", "GCODE"}, {"GNGOODDET", "GNAME", "GCODE"}, {"GORDGOODS", "GNAME", "GCODE"},
        {"GADVNDET", "GNAME", "GCODE"}, {"GFMMAST", "GNAME", "GCODE"}, {"GFMDET", "GNAME", ""}, {"GORDQTYDET", "GNAME", ""}, {"GOPORDER", "GNAME", ""}, {"GQTYDET", "GOODSNM", ""}}
    ''' <summary>The quantity columns of GSUBGOODS that UpdtGSubGoodsBalVal makes the balance of.</summary>
    Private Shared ReadOnly StockColumns As String() = {"OPBAL", "PURCHASE", "SALE", "PRET", "SRET", "JWIN", "JWOUT", "CHIN", "CHOUT", "PROD", "CONS", "OTIN", "OTOUT"}

    Public Sub New()
        Text = "MERGE GOODS" : KeyPreview = True : ClientSize = New Size(560, 130)
        FormBorderStyle = FormBorderStyle.FixedDialog : StartPosition = FormStartPosition.CenterScreen
        Dim Y As Integer = 15
        For Each Box As MyHelpTextBox.MyHelpBox In {TxtFromGds, TxtToGds}
            Box.Location = New Point(150, Y) : Box.Size = New Size(330, 22)
            Box.DbSourceType = DbSrcTy.COMPPATH : Box.DbSourceFile = "ACCDATA.mdb" : Box.DbTableName = "GGOODS"
            Box.DbFieldNames = New String() {"NAME", "GCODE", "SRNO"}
            Box.DbFieldWidth = New Integer() {280, 100, 1}
            Box.DbGridHeadText = New String() {"Goods", "Code", "Srno"}
            Y += 32
        Next
        Controls.AddRange(New Control() {New Label With {.Text = "Merge goods", .Location = New Point(12, 18), .AutoSize = True}, TxtFromGds,
                          New Label With {.Text = "Into goods", .Location = New Point(12, 50), .AutoSize = True}, TxtToGds, BtnMerge, BtnExit})
    End Sub

    Private Sub GMergeGds_Load(sender As Object, e As EventArgs) Handles Me.Load
        TxtFromGds.DbSourcePath = COMPPATH : TxtToGds.DbSourcePath = COMPPATH
    End Sub

    Private Sub GMergeGds_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        MDISAcc.ToolStrip2.Visible = True
    End Sub

    Private Sub GMergeGds_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 Then BtnMerge.PerformClick()
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Shared Function PickedId(ByVal xBox As MyHelpTextBox.MyHelpBox) As Integer
        If xBox.Text.Trim = "" OrElse IsNothing(xBox.HelpValues) Then Return 0
        Return Val(xBox.HelpValues(xBox.HelpValues.Length - 1) & "")
    End Function

    Private Sub BtnMerge_Click(sender As Object, e As EventArgs) Handles BtnMerge.Click
        Dim FromId As Integer = PickedId(TxtFromGds), ToId As Integer = PickedId(TxtToGds)
        If FromId = 0 Or ToId = 0 Then
            MsgBox("SELECT BOTH GOODS !", MsgBoxStyle.Critical) : TxtFromGds.Focus() : Exit Sub
        ElseIf FromId = ToId Then
            MsgBox("MERGE GOODS AND INTO GOODS SHOULD NOT BE SAME !", MsgBoxStyle.Critical) : TxtToGds.Focus() : Exit Sub
        End If
        If MsgBox("Do you wish to merge " & TxtFromGds.Text & " into " & TxtToGds.Text & " ?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        Dim ToName As String = GetValueP(structC.Con, "SELECT NAME FROM GGOODS WHERE SRNO = ?", ToId) & ""
        Dim ToCode As String = GetValueP(structC.Con, "SELECT GCODE FROM GGOODS WHERE SRNO = ?", ToId) & ""
        For i As Integer = 0 To GoodsTables.GetUpperBound(0)
            If GoodsTables(i, 2) = "" Then
                DBQueryP(structY.Con, "UPDATE " & GoodsTables(i, 0) & " SET GOODS = ?, " & GoodsTables(i, 1) & " = ? WHERE GOODS = ?", ToId, ToName, FromId)
            Else
                DBQueryP(structY.Con, "UPDATE " & GoodsTables(i, 0) & " SET GOODS = ?, " & GoodsTables(i, 1) & " = ?, " & GoodsTables(i, 2) & " = ? WHERE GOODS = ?", ToId, ToName, ToCode, FromId)
            End If
        Next
        For Each xCol As String In StockColumns
            Dim xQty As Double = Val(GetValueP(structY.Con, "SELECT " & xCol & " FROM GSUBGOODS WHERE SRNO = ?", FromId) & "")
            DBQueryP(structY.Con, "UPDATE GSUBGOODS SET " & xCol & " = " & xCol & " + ? WHERE SRNO = ?", xQty, ToId)
            DBQueryP(structY.Con, "UPDATE GSUBGOODS SET " & xCol & " = 0 WHERE SRNO = ?", FromId)
        Next
        UpdtGSubGoodsBalVal(ToId) : UpdtGSubGoodsBalVal(FromId)
        MsgBox("GOODS MERGED INTO " & ToName, MsgBoxStyle.Information)
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
End Class
End Namespace
