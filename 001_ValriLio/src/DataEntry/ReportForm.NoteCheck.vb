' Enables the help box only while the note checkbox is checked.
Imports mySWTOOL
Imports MessagingToolkit.QRCode.Codec
Imports System.Drawing.Printing
Imports Newtonsoft.Json.Linq

Namespace DataEntry
Partial Public Class ReportForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents HelpBox As MyHelpBox
    Friend WithEvents NoteCheckBox As CheckBox

    Private Sub HandleCheckedChanged(sender As Object, e As EventArgs)
        ' Casting to Control sets the base Enabled property, even if MyHelpBox hides it with its
        ' own member.
        DirectCast(HelpBox, Control).Enabled = NoteCheckBox.Checked
    End Sub
End Class
End Namespace
