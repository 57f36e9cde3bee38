Namespace ValriLio
''' <summary>
''' The GSTR-3B window: the month or quarter (CboMonth: April..March, then the four quarters) and
''' the outputs the form's code writes (GST3B_Return, GST3B_NReturn, GST3B_GovtReturn, PrintGST3B).
''' Written plain: the repository holds no layout of this form.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GST3B
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblTitle As Label
    Friend WithEvents BtnExcel As Button
    Friend WithEvents BtnNExcel As Button
    Friend WithEvents BtnGovt As Button
    Friend WithEvents BtnPrint As Button
    Friend WithEvents btn_exit As Button

    Private Sub InitializeComponent()
        Me.LblTitle = New Label()
        Me.CboMonth = New ComboBox()
        Me.BtnExcel = New Button()
        Me.BtnNExcel = New Button()
        Me.BtnGovt = New Button()
        Me.BtnPrint = New Button()
        Me.btn_exit = New Button()
        Me.SuspendLayout()
        Me.LblTitle.Text = "GSTR-3B" : Me.LblTitle.Location = New Point(12, 12) : Me.LblTitle.AutoSize = True
        Me.CboMonth.DropDownStyle = ComboBoxStyle.DropDownList : Me.CboMonth.Location = New Point(12, 40) : Me.CboMonth.Size = New Size(200, 21)
        Me.CboMonth.Items.AddRange(New Object() {"April", "May", "June", "July", "August", "September", "October", "November", "December", "January", "February", "March", "April-June", "July-September", "October-December", "January-March"})
        Me.BtnExcel.Text = "GSTR-3B Excel" : Me.BtnExcel.Location = New Point(12, 75) : Me.BtnExcel.Size = New Size(200, 25)
        Me.BtnNExcel.Text = "GSTR-3B Statement" : Me.BtnNExcel.Location = New Point(12, 105) : Me.BtnNExcel.Size = New Size(200, 25)
        Me.BtnGovt.Text = "GSTR-3B Offline Utility" : Me.BtnGovt.Location = New Point(12, 135) : Me.BtnGovt.Size = New Size(200, 25)
        Me.BtnPrint.Text = "Print" : Me.BtnPrint.Location = New Point(12, 165) : Me.BtnPrint.Size = New Size(200, 25)
        Me.btn_exit.Text = "Exit" : Me.btn_exit.Location = New Point(12, 195) : Me.btn_exit.Size = New Size(200, 25)
        Me.ClientSize = New Size(230, 235)
        Me.Controls.AddRange(New Control() {Me.LblTitle, Me.CboMonth, Me.BtnExcel, Me.BtnNExcel, Me.BtnGovt, Me.BtnPrint, Me.btn_exit})
        Me.KeyPreview = True
        Me.Name = "GST3B"
        Me.Text = "GSTR-3B"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
End Namespace
