' Restores the main window's second toolbar when the form closes, maps Escape and F6 to the close
' button's handler, and maps F8 to the print handler.
Imports mySWTOOL.melraRel.MyTextBox
Imports iTextSharp.text
Imports iT = iTextSharp.text
Imports iTextSharp.text.pdf
Imports Newtonsoft.Json
Imports myGTOOL
Imports myGTOOL.mySettings
Imports mySWTOOL.melraRel
Imports ValriLio.CONSTANTS

Namespace ValriLio
Partial Public Class GSTR2B
    Inherits System.Windows.Forms.Form

    Private Sub GSTR2B_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Shows ToolStrip2 again on every close, whichever way the close was started.
        MDISAcc.ToolStrip2.Visible = True
    End Sub

    Private Sub GSTR2B_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If (e.KeyCode = Keys.Escape) Or (e.KeyCode = Keys.F6) Then
            e.Handled = True
            btnClose_Click(sender, e)
        ElseIf (e.KeyCode = Keys.F8) Then
            e.Handled = True
            ' F8 does nothing until the grid panel is visible.
            If pnlGrid.Visible Then
                BtnPrint_Click(sender, e)
            End If
        End If
    End Sub
End Class
End Namespace
