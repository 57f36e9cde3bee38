' Event handlers for the export form: one forwards a key press to InputKeyDown as an integer key
' code, the other disables FilterCheck10 and FilterCheck11 while FilterCheck9 is checked.
Imports System.Globalization.CultureInfo
Imports App.Forms.DataHelpers
Imports System.Threading.Thread
Imports mySwTool

Namespace Reports
Partial Public Class ExportForm
    Inherits Form

    Private Sub HandleKeyDown2(sender As Object, e As KeyEventArgs)
        InputKeyDown(sender, CInt(e.KeyCode))
    End Sub

    Private Sub ToggleDependentControls(sender As Object, e As EventArgs)
        FilterCheck10.Enabled = CBool(IIf(FilterCheck9.Checked, False, True))
        FilterCheck11.Enabled = CBool(IIf(FilterCheck9.Checked, False, True))
        ' Clearing them means a disabled box never stays checked.
        If FilterCheck9.Checked Then
            FilterCheck10.Checked = False
            FilterCheck11.Checked = False
        End If
    End Sub

End Class
End Namespace
