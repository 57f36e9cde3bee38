' Lets the user pick a source and a target account and hands their numeric ids to
' BalanceTools.ConfirmAndRebuild. Loading sets up two identical account lookup boxes, and the
' merge step runs from the button or from F10. The merge step stores the two ids in form fields
' and stops with a message when either id is zero or both ids are equal. Closing the form shows
' the main menu panel again.
Imports App.Forms
Imports Localization
Imports mySWTOOL.MySWTool

Namespace Reports
Public Class MergeForm
    Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Old_Party and New_Party are set only in BtnMerge_Click, from the last entry of each lookup's
    ''' HelpValues.
    ''' </summary>
    Dim Old_Party As Integer
    Dim New_Party As Integer
    ''' <summary>
    ''' When DataHelpers.SuppressMenu is True, the menu panel is shown, but the main menu drop-down
    ''' is not reopened and focus does not return to the menu bar.
    ''' </summary>
    Private Sub StocksTransfer_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        App.Forms2.MainForm.Instance.MenuPanel.Visible = True
        If DataHelpers.SuppressMenu = False Then
            App.Forms2.MainForm.Instance.MainMenuItem.ShowDropDown()
            App.Forms2.MainForm.Instance.MenuBar.Select()
        End If
    End Sub
    Private Sub StocksTransfer_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F10 does the same as the merge button, while Escape or Alt+F4 is marked handled and then
        ' closes the form.
        If e.KeyCode = Keys.F10 Then
            BtnMerge_Click(sender, e)
        ElseIf e.KeyCode = Keys.Escape Or (e.Alt = True And e.KeyCode = Keys.F4) Then
            e.Handled = True
            BtnExit_Click(sender, e)
        End If
    End Sub
    Private Sub StocksTransfer_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Hide() : DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
        App.Forms2.MainForm.Instance.LblHeader.Text = LblTitle.Text
        TxtFromAc.DbSourcePath = DataHelpers.CurrentPath
        TxtFromAc.DbFieldNames = {"A_C", "CITY", "LED_NAME", StringTable.FieldName4(), "PRE_FIX", "LRANGE"}
        ' The first four widths are scaled, so at ScaleFactor 1.5 the first column is 375 wide,
        ' while the last two stay at 1.
        TxtFromAc.DbFieldWidth = {CInt(250 * DataHelpers.ScaleFactor), CInt(75 * DataHelpers.ScaleFactor), CInt(80 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor), 1, 1}
        TxtFromAc.DbGridHeadText = {StringTable.StringAt7197(), "CITY", "ACCOUNT", StringTable.HeaderText4(), StringTable.GetString1035(), "LRANGE"}
        ' Both lookups are set up the same way, so either box can choose any account.
        TxtToAc.DbSourcePath = DataHelpers.CurrentPath
        TxtToAc.DbFieldNames = {"A_C", "CITY", "LED_NAME", StringTable.FieldName4(), "PRE_FIX", "LRANGE"}
        TxtToAc.DbFieldWidth = {CInt(250 * DataHelpers.ScaleFactor), CInt(75 * DataHelpers.ScaleFactor), CInt(80 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor), 1, 1}
        TxtToAc.DbGridHeadText = {StringTable.StringAt7197(), "CITY", "ACCOUNT", StringTable.HeaderText4(), StringTable.GetString1035(), "LRANGE"}
        TxtFromAc.Focus()
    End Sub
    Private Sub BtnMerge_Click(sender As Object, e As EventArgs) Handles BtnMerge.Click
        Old_Party = CInt(TxtFromAc.HelpValues(TxtFromAc.HelpValues.Length - 1))
        New_Party = CInt(TxtToAc.HelpValues(TxtToAc.HelpValues.Length - 1))
        ' A zero id counts as no account chosen, and both failed checks return focus to the source
        ' field before anything is changed.
        If Old_Party = 0 Or New_Party = 0 Then
            MsgBox("PLS. SELECT ACCOUNTS PERFECTELY", MsgBoxStyle.Critical)
            TxtFromAc.Focus()
            Exit Sub
        ElseIf Old_Party = New_Party Then
            MsgBox("FROM A/c AND TO A/c SHOULD NOT SAME", MsgBoxStyle.Critical)
            TxtFromAc.Focus()
            Exit Sub
        End If
        ' This is reached only with two distinct, nonzero ids, passed source first and target
        ' second.
        BalanceTools.ConfirmAndRebuild(Old_Party, New_Party)
    End Sub
    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Close()
    End Sub
End Class
End Namespace
