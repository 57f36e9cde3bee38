' A Windows form that shows a summary by filling pairs of labels from a JSON file in the
' DataHelpers.excPath folder. On load it applies DataHelpers.SWTControls, reads the file if it
' exists, and centers itself. The collect button runs ReportExporter.ExportRecord, then rereads a
' file from the same folder. The info buttons share one tooltip field, replacing it on each click.
' Closing the form, by button or Escape, shows mdever again.
Imports Localization
Imports App.Forms

Namespace App
Public Class SummaryForm
    ''' <summary>
    ''' Shared by all info buttons; each click disposes the current tooltip and makes a fresh one,
    ''' so an earlier message is cleared before the new one appears.
    ''' </summary>
    Private tst As New ToolTip
    Sub New()
        InitializeComponent()
    End Sub

    Private Sub SummaryForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close path, including Escape and btnClose, so mdever always reappears.
        mdever.Show()
    End Sub
    Private Sub SummaryForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' Escape is marked handled and then sent through btnClose_Click, so it closes the form
            ' the same way the button does.
            e.Handled = True
            btnClose_Click(sender, e)
        End If
    End Sub
    Private Sub SummaryForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        DataHelpers.SWTControls(Me, True, 0.2)

        ' When the file is absent, no read happens and the labels keep their designer text.
        If FileIO.FileSystem.FileExists(DataHelpers.excPath & StringTable.GetCachedString11425()) Then
            Call ReadJsON(DataHelpers.excPath & StringTable.GetCachedString11425())
        End If

        CenterToScreen()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Private Sub btnMini_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMini.Click
        WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Reads the file, applies text replacements, and deserializes the result into a Hashtable. It
    ''' then takes the item list from that table and writes two fields of each item into the next
    ''' free pair of labels in one of two arrays.
    ''' </summary>
    Private Sub ReadJSON(ByVal JfileName As String)

        Dim RItems As Collections.ArrayList
        Dim objItem As Collections.Hashtable = Nothing
        Dim TData As Collections.Hashtable = Nothing
        Dim rHashValue As Boolean = False
        Try
            Dim GetReadText As String
            GetReadText = FileIO.FileSystem.ReadAllText(JfileName)

            ' The three replacements are chained, so each one works on the output of the previous
            ' one.
            GetReadText = GetReadText.ToString.Trim.Replace(StringTable.GetCachedString11426(), StringTable.GetStringSlot2350()).Replace(StringTable.GetCachedString11427(), StringTable.GetStringSlot2359()).Replace(StringTable.GetCachedString11428(), StringTable.LazyString1976())
            Try
                ' If reading or parsing fails, TData stays Nothing. The lookup below then throws,
                ' and the outer handler shows a critical message.
                TData = Reports.ReportExporter.JsonDeserializer.modeDeserialize(GetReadText, 0)
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
        Try
            RItems = TData(StringTable.GetCachedString2885())

            If IsNothing(RItems) = False Then

                ' Each array holds six label pairs. Items whose field equals MatchValue fill
                ' getText, and all other items fill getLabel. For example, items A (match), B
                ' (other), C (match) go to LblGSTR3BmP/LblGSTR3Bm, LblGSTR5P/LblGSTR5, and
                ' LblGSTR3BqP/LblGSTR3Bq.
                Dim getText() As Label = {LblGSTR3BmP, LblGSTR3Bm, LblGSTR3BqP, LblGSTR3Bq, LblGSTR1mP, LblGSTR1m, LblGSTR1qP, LblGSTR1q, LblIFFmP, LblIFFm, LblCmp08P, LblCmp08}
                Dim getLabel() As Label = {LblGSTR5P, LblGSTR5, LblGSTR5AP, LblGSTR5A, LblGSTR6P, LblGSTR6, LblGSTR7P, LblGSTR7, LblGSTR8P, LblGSTR8, LblRFD10P, LblRFD10}
                Dim cI As Integer = 0
                Dim lI As Integer = 0

                For i As Integer = 0 To RItems.Count - 1

                    ' A failed cast here is outside the per-item handler, so it ends the whole
                    ' loop through the outer catch.
                    objItem = CType(RItems.Item(i), Collections.Hashtable)

                    Try
                        If objItem(StringTable.GetCachedString11429()) = StringTable.MatchValue() Then
                            getText(cI).Text = objItem(StringTable.GetCachedString11378()) : getText(cI + 1).Text = objItem(StringTable.GetString4838()) : cI = cI + 2
                        Else
                            getLabel(lI).Text = objItem(StringTable.GetCachedString11378()) : getLabel(lI + 1).Text = objItem(StringTable.GetString4838()) : lI = lI + 2
                        End If
                    Catch
                        ' A seventh item of either kind runs past its array. It lands here, and
                        ' the message names the item by its field value.
                        MsgBox(StringTable.GetCachedString11431() & objItem(StringTable.GetCachedString11378()) & StringTable.GetString1043() & Err.Description, MsgBoxStyle.Information)
                    End Try

                Next

            End If

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub btnGSTR3BmI_Click(sender As Object, e As EventArgs) Handles BtnGSTR3BmI.Click
        tst.Dispose()
        tst = New ToolTip()
        tst.Show(StringTable.GetCachedString11432(), LblGSTR3BmP, 5000)
    End Sub
    Private Sub btnGSTR3BqI_Click(sender As Object, e As EventArgs) Handles BtnGSTR3BqI.Click
        tst.Dispose()
        tst = New ToolTip()
        tst.Show(StringTable.GetCachedString11433(), LblGSTR3BqP, 5000)
    End Sub
    Private Sub btnGSTR1qI_Click(sender As Object, e As EventArgs) Handles BtnGSTR1qI.Click
        tst.Dispose()
        tst = New ToolTip()
        tst.Show(StringTable.GetCachedString11433(), LblGSTR1qP, 5000)
    End Sub
    Private Sub btnGSTR1mI_Click(sender As Object, e As EventArgs) Handles BtnGSTR1mI.Click
        tst.Dispose()
        tst = New ToolTip()
        tst.Show(StringTable.GetCachedString11432(), LblGSTR1mP, 5000)
    End Sub
    Private Sub btnIFFmI_Click(sender As Object, e As EventArgs) Handles BtnIFFmI.Click
        tst.Dispose()
        tst = New ToolTip()
        tst.Show(StringTable.GetCachedString11433(), LblIFFmP, 5000)
    End Sub
    ''' <summary>
    ''' Exports a record with fixed arguments and confirms with a message box. It then reloads the
    ''' labels from a file, but only if that file exists.
    ''' </summary>
    Private Sub btnCollect_Click(sender As Object, e As EventArgs) Handles btnCollect.Click
        Dim ExTime As String = StringTable.DefaultValue()
        ReportExporter.ExportRecord(StringTable.CachedString9713(), ExTime, StringTable.DefaultValue(), StringTable.DefaultValue(), True, Nothing, 1000, StringTable.DefaultValue(), StringTable.DefaultValue(), StringTable.DefaultValue(), StringTable.DefaultValue(), StringTable.DefaultValue(), StringTable.DefaultValue(), StringTable.MatchValue(), StringTable.DefaultValue(), StringTable.DefaultValue(), False)
        MsgBox(StringTable.GetCachedString11434(), MsgBoxStyle.Information, StringTable.GetCachedString11435())
        If FileIO.FileSystem.FileExists(DataHelpers.excPath & StringTable.GetCachedString11436()) Then
            Call ReadJsON(DataHelpers.excPath & StringTable.GetCachedString11436())
        End If
    End Sub
End Class
End Namespace
