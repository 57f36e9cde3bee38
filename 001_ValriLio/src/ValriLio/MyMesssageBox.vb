Namespace ValriLio
''' <summary>
''' A message dialog. With IsInputBox set it also takes a line of text, which OK leaves in
''' Tool.MsgInputValue for the caller to read (Cancel leaves the value the caller set).
''' </summary>
Public Class MyMesssageBox
    Inherits System.Windows.Forms.Form

    Public MyMessage As String = ""
    Public IsInputBox As Boolean = False

    Friend WithEvents LblMessage As New System.Windows.Forms.Label
    Friend WithEvents TxtInput As New System.Windows.Forms.TextBox
    Friend WithEvents BtnOk As New System.Windows.Forms.Button
    Friend WithEvents BtnCancel As New System.Windows.Forms.Button

    Public Sub New()
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ClientSize = New System.Drawing.Size(420, 150)
        LblMessage.SetBounds(10, 10, 400, 70)
        TxtInput.SetBounds(10, 85, 400, 20)
        BtnOk.SetBounds(250, 115, 75, 25)
        BtnOk.Text = "OK"
        BtnCancel.SetBounds(335, 115, 75, 25)
        BtnCancel.Text = "Cancel"
        BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.AcceptButton = BtnOk
        Me.CancelButton = BtnCancel
        Me.Controls.AddRange(New System.Windows.Forms.Control() {LblMessage, TxtInput, BtnOk, BtnCancel})
    End Sub

    Private Sub MyMesssageBox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        LblMessage.Text = MyMessage
        TxtInput.Visible = IsInputBox
        TxtInput.Text = ""
    End Sub

    Private Sub BtnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        If IsInputBox Then Tool.MsgInputValue = TxtInput.Text.Trim
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
End Namespace
