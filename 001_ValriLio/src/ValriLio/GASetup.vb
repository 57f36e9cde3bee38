Namespace ValriLio
''' <summary>
''' The agency setup, which no file of the program holds: the agency invoice's title, the titles
''' of its customer and supplier, its terms and conditions and whether it shows the value summary
''' (ATool's settings, kept in the year's ASETUP row and read again by ATool.SetASetup). Opened
''' from the GST agency menu, or with IsButtFlag from the agency toolbar menu, which opens again
''' when it closes.
''' </summary>
Public Class GASetup
    Inherits System.Windows.Forms.Form

    Public IsButtFlag As Boolean

    Friend WithEvents TxtInvTitle As New TextBox, TxtCustTitle As New TextBox, TxtSuppTitle As New TextBox
    Friend WithEvents TxtTC As New TextBox With {.Multiline = True, .ScrollBars = ScrollBars.Vertical}
    Friend WithEvents ChkSummary As New CheckBox With {.Text = "Show the value summary on the invoice", .AutoSize = True}
    Friend WithEvents BtnSave As New Button With {.Text = "F10. Save"}
    Friend WithEvents BtnExit As New Button With {.Text = "Exit"}

    Public Sub New()
        Text = "AGENCY SETUP" : ClientSize = New Size(480, 300) : KeyPreview = True
        Dim Y As Integer = 10
        For Each P As Object() In {New Object() {"Invoice Title", TxtInvTitle}, New Object() {"Customer Title", TxtCustTitle}, New Object() {"Supplier Title", TxtSuppTitle}}
            Controls.Add(New Label With {.Text = P(0), .Location = New Point(10, Y + 3), .AutoSize = True})
            CType(P(1), Control).SetBounds(130, Y, 330, 22) : Controls.Add(P(1)) : Y += 30
        Next
        Controls.Add(New Label With {.Text = "Terms & Conditions", .Location = New Point(10, Y + 3), .AutoSize = True})
        TxtTC.SetBounds(130, Y, 330, 100) : Y += 108
        ChkSummary.Location = New Point(130, Y) : Y += 32
        BtnSave.Location = New Point(130, Y) : BtnExit.Location = New Point(220, Y)
        Controls.AddRange({TxtTC, ChkSummary, BtnSave, BtnExit})
    End Sub

    Private Sub GASetup_Load(sender As Object, e As EventArgs) Handles Me.Load
        SetASetup()
        TxtInvTitle.Text = ASetupArr(AINVTITLE) : TxtCustTitle.Text = ASetupArr(ACUSTTITLE) : TxtSuppTitle.Text = ASetupArr(ASUPPTITLE)
        TxtTC.Text = ASetupArr(AINVTC)
        ChkSummary.Checked = ASetupArr(ANEWINVSUMMARY) = "Y"
    End Sub

    Private Sub GASetup_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        MDISAcc.ToolStrip2.Visible = True
        If IsButtFlag Then MDISAcc.tAGENCY.ShowDropDown()
    End Sub

    Private Sub GASetup_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 Then BtnSave.PerformClick()
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        If Val(GetValue(structY.Con, "SELECT COUNT(*) FROM ASETUP", False) & "") = 0 Then DBQuery(structY.Con, "INSERT INTO ASETUP (SRNO) VALUES (1)", True, True, " SRNO=1")
        DBQueryP(structY.Con, "UPDATE ASETUP SET INVTITLE = ?, CUSTTITLE = ?, SUPPTITLE = ?, INVTC = ?, NEWINVSUMMARY = ?",
                 TxtInvTitle.Text.Trim, TxtCustTitle.Text.Trim, TxtSuppTitle.Text.Trim, TxtTC.Text.Trim, IIf(ChkSummary.Checked, "Y", "N"))
        SetASetup()
        Close()
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Close()
    End Sub
End Class
End Namespace
