' A form whose load handler scales and centers it, and whose footer label and contact link each
' pass a string-table entry to DataHelpers.LaunchFile, minimized and without focus.
Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace DataEntry
Public Class BankScreen
    Private Sub BankScreen_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Centering comes after scaling, so it uses the size ScaleForm leaves the form at.
        ScreenScaler.ScaleForm(Me, True) : Me.CenterToScreen()

    End Sub

    Private Sub FooterLabel_Click(sender As Object, e As EventArgs) Handles FooterLabel.Click

        Call DataHelpers.LaunchFile(StringTable.GetString23866(), DataHelpers.WhatOperation, AppWinStyle.MinimizedNoFocus)

    End Sub

    Private Sub ContactLink_Click(sender As Object, e As EventArgs) Handles ContactLink.Click

        ' Differs from the footer handler only in the string-table entry passed.
        Call DataHelpers.LaunchFile(StringTable.GetString23867(), DataHelpers.WhatOperation, AppWinStyle.MinimizedNoFocus)

    End Sub
End Class
End Namespace
