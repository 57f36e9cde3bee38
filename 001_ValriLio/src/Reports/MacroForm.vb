' Shows stored macros from a fixed-width record file in a grid and splices the chosen macro into a
' text value on the late-bound MacroSource object. Load fills the grid and clears
' IsClosing.BLportraitmode. Closing sets the flag again and asks MacroSource to refresh its macro
' list. OK, double-click, Enter and F5 all insert and then close the form. Escape only closes it.
Imports App.Forms
Imports Localization
Namespace Reports
Public Class MacroForm
    ''' <summary>
    ''' Both fields must be set before the form loads, because every member used on them is resolved
    ''' at run time.
    ''' </summary>
    Public IsClosing, MacroSource As Object
    Private Sub Form_Custom_Macro_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        IsClosing.BLportraitmode = True
        MacroSource.pub_get_macro_list()
    End Sub
    Private Sub loadgrid()
        Dim i As Integer
        Try
            Call DataHelpers.AddColumn(DGrdMacro, StringTable.GetText15592(), StringTable.GetText15593(), 200, True, True, False, False, True, False, -1, True)
            Call DataHelpers.AddColumn(DGrdMacro, StringTable.GetText15594(), StringTable.Text6943(), 300, True, True, False, False, True, False, -1, True)
            Call DataHelpers.AddColumn(DGrdMacro, StringTable.GetText15595(), StringTable.GetText15596(), 10, True, False, False, False, True, False, -1, True)
            Call DataHelpers.AddColumn(DGrdMacro, StringTable.GetText15597(), StringTable.GetText15598(), 10, True, False, False, False, True, False, -1, True)
            Call DataHelpers.AddColumn(DGrdMacro, StringTable.GetText15599(), StringTable.GetText15600(), 10, True, False, False, False, True, False, -1, True)
            ' Fields in each line sit at characters 1–100, 101–250, 251–275, 276–300 and 301–325.
            ' Mid returns an empty string past the end of a line, so short lines give blank cells.
            MailModule.RecordLines = IO.File.ReadAllLines(DataHelpers.ArchiveRoot & StringTable.LookupString15477())
            For i = 0 To MailModule.RecordLines.Length - 1
                DGrdMacro.Rows.Add(1)
                DGrdMacro.Item(StringTable.GetText15592(), i).Value = Mid(MailModule.RecordLines(i), 1, 100)
                DGrdMacro.Item(StringTable.GetText15594(), i).Value = Mid(MailModule.RecordLines(i), 101, 150)
                DGrdMacro.Item(StringTable.GetText15595(), i).Value = Mid(MailModule.RecordLines(i), 251, 25)
                DGrdMacro.Item(StringTable.GetText15597(), i).Value = Mid(MailModule.RecordLines(i), 276, 25)
                DGrdMacro.Item(StringTable.GetText15599(), i).Value = Mid(MailModule.RecordLines(i), 301, 25)
            Next
        Catch ex As Exception
            ' A missing file or any failure leaves the grid partly filled, but the form still
            ' opens.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            Exit Sub
        End Try
    End Sub
    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        Dim J As String
        Try
            ' Nothing is inserted when the current row is the grid's last row.
            If DGrdMacro.CurrentRow.Index < DGrdMacro.RowCount - 1 Then
                J = DGrdMacro.Item(0, DGrdMacro.CurrentRow.Index).Value.ToString.Trim
                Dim strtemp As String
                strtemp = StringTable.GetInitialText()
                strtemp = Mid(CallByName(MacroSource, StringTable.GetSourceTextName(), CallType.Get), 1, MacroSource.cnt_macro)
                ' Inserts J after character cnt_macro. With text "abcdef", cnt_macro 2 and J "XY",
                ' the first Mid gives "ab", the second gives "cdef", and the property becomes
                ' "abXYcdef".
                CallByName(MacroSource, StringTable.GetSourceTextName(), CallType.Let, strtemp & J & Mid(CallByName(MacroSource, StringTable.GetSourceTextName(), CallType.Get), MacroSource.cnt_macro + 1, Len(CallByName(MacroSource, StringTable.GetSourceTextName(), CallType.Get))))
                ' Passes J's length and the result of calling a method by name on the new text
                ' with J.
                CallByName(MacroSource, StringTable.GetString868(), CallType.Method, CallByName(CallByName(MacroSource, StringTable.GetSourceTextName(), CallType.Get), StringTable.GetString4769(), CallType.Method, J), J.Length)

                My.Computer.Keyboard.SendKeys(StringTable.GetText15602())
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        ' Runs even after an error, so the form always closes and FormClosing still triggers the
        ' refresh.
        Call BtnMacBack_Click(sender, e)
    End Sub
    Private Sub Grid_DoubleClick(sender As Object, e As EventArgs) Handles DGrdMacro.DoubleClick
        Call BtnOk_Click(sender, e)
    End Sub
    Private Sub Grid_KeyDown(sender As Object, e As KeyEventArgs) Handles DGrdMacro.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.F5 Then
            e.Handled = True
            Call BtnOk_Click(sender, e)
        ElseIf e.KeyCode = Keys.Escape Then
            Call BtnMacBack_Click(sender, e)
        End If
    End Sub
    Private Sub BtnMacBack_Click(sender As Object, e As EventArgs) Handles BtnMacBack.Click
        Me.Close()
    End Sub
    Private Sub Form_Custom_Macro_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form stays hidden while it is scaled and filled, then is shown centred with focus on
        ' the grid.
        Me.Hide()
        Call ScreenScaler.ScaleForm(Me, True)
        Call MailModule.EnsureRecordFile()
        Call loadgrid()
        IsClosing.BLportraitmode = False
        Me.Show()
        Me.CenterToScreen()
        DGrdMacro.Focus()
    End Sub
End Class
End Namespace
