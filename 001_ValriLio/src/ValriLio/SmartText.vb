Namespace ValriLio
''' <summary>
''' The smart text list of Tool.SetHlp: texts kept for a kind of field (HlpFlg: work descriptions,
''' courier parties, names, destinations). Picking one, or typing a new one that is then kept,
''' puts it into the field that opened the list (TxtNm, or the combo box CmbNm). The lists are
''' kept one text a line in the company folder, STEXT&lt;HlpFlg&gt;.TXT.
''' </summary>
Public Class SmartText
    Inherits System.Windows.Forms.Form

    Public Const JOBWORKLIST As Integer = 1
    Public Const COURIERPARTY As Integer = 2
    Public Const COURIERNAME As Integer = 3
    Public Const COURIERDESTINATION As Integer = 4

    Public CmbNm As ComboBox
    Public TxtNm As Object
    Public TxtNm1 As TextBox
    Public HlpFlg As Integer
    Public HeadTxt As String = ""
    Public ColHeadTxt As String = ""
    Public FrmNm As Form

    Friend WithEvents LblHead As New System.Windows.Forms.Label
    Friend WithEvents LstText As New System.Windows.Forms.ListBox
    Friend WithEvents TxtNew As New System.Windows.Forms.TextBox
    Friend WithEvents BtnOk As New System.Windows.Forms.Button

    Public Sub New()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ClientSize = New System.Drawing.Size(360, 300)
        LblHead.Dock = System.Windows.Forms.DockStyle.Top
        LstText.Dock = System.Windows.Forms.DockStyle.Fill
        TxtNew.Dock = System.Windows.Forms.DockStyle.Bottom
        BtnOk.Dock = System.Windows.Forms.DockStyle.Bottom
        BtnOk.Text = "OK"
        Me.AcceptButton = BtnOk
        Me.Controls.AddRange(New System.Windows.Forms.Control() {LstText, TxtNew, BtnOk, LblHead})
    End Sub

    Public ReadOnly Property ListFile() As String
        Get
            Return IIf(COMPPATH = "", Application.StartupPath, COMPPATH) & "\STEXT" & HlpFlg & ".TXT"
        End Get
    End Property

    Private Sub SmartText_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = HeadTxt
        LblHead.Text = ColHeadTxt
        LstText.Items.Clear()
        If My.Computer.FileSystem.FileExists(ListFile) Then LstText.Items.AddRange(IO.File.ReadAllLines(ListFile))
        TxtNew.Text = ""
    End Sub

    Private Sub LstText_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstText.DoubleClick
        BtnOk_Click(sender, e)
    End Sub

    Private Sub BtnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Dim xText As String = TxtNew.Text.Trim
        If xText <> "" Then
            If Not LstText.Items.Contains(xText) Then
                LstText.Items.Add(xText)
                My.Computer.FileSystem.WriteAllText(ListFile, xText & vbCrLf, True)
            End If
        ElseIf LstText.SelectedIndex >= 0 Then
            xText = LstText.SelectedItem.ToString
        End If
        If xText <> "" Then
            If Not IsNothing(CmbNm) Then CmbNm.Text = xText
            If Not IsNothing(TxtNm) Then TxtNm.Text = xText
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' The list as the smart-text report: one line a text, in plbs.filestr.
    ''' </summary>
    Public Sub R_SText()
        plbs.filestr = "<html><body><h3>" & HeadTxt & "</h3>"
        If My.Computer.FileSystem.FileExists(ListFile) Then
            For Each xLine As String In IO.File.ReadAllLines(ListFile)
                plbs.filestr &= System.Net.WebUtility.HtmlEncode(xLine) & "<br>"
            Next
        End If
        plbs.filestr &= "</body></html>"
    End Sub
End Class
End Namespace
