' Loads rate records from a fixed-width text file in the data folder into a grid when the form
' loads. The form closes on Escape, Alt+F4 or the exit button, and re-enables the entry form as it
' closes if that form is visible.
Imports System.IO
Imports App.Forms

Namespace DataEntry
Public Class RateGridForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region "**Form Close**"

    Private Sub Form_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Global.App.Forms2.MainForm.EntryForm.Visible Then Global.App.Forms2.MainForm.EntryForm.Enabled = True
    End Sub
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Or (e.Alt And e.KeyCode = Keys.F4) Then
            ' Marking the key handled stops it from being processed further before the form
            ' closes.
            e.Handled = True
            ExitButton_Click(sender, e)
        End If
    End Sub


#End Region

    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
        ScreenScaler.ScaleGridColumns(Me.RateGrid, -1.0)
        DisplayEmpRateMaster()

    End Sub

    Private Sub DisplayEmpRateMaster()

        Dim strdisplay() As String
        Try
            ' Any failure, such as a missing file, is swallowed by the empty Catch, and the grid
            ' keeps whatever rows were added before it.
            strdisplay = File.ReadAllLines(DataHelpers.DataFolder & Global.Localization.StringTable.LazyString26034())
            Dim i As Integer
            For i = 0 To strdisplay.Length - 1
                ' Only lines longer than 60 characters are read. Mid is 1-based, so the fields
                ' start at 1, 12, 23, 32, 41, 50 and 59, each followed by one separator character.
                ' A 61-character line gives a three-character last field.
                If strdisplay(i).Length > 60 Then
                    Dim r As Integer = RateGrid.Rows.Add(1)
                    RateGrid.Item(FromDateColumn.Index, r).Value = Mid(strdisplay(i), 1, 10).Trim
                    RateGrid.Item(ToDateColumn.Index, r).Value = Mid(strdisplay(i), 12, 10).Trim
                    RateGrid.Item(RtValueColumn.Index, r).Value = Mid(strdisplay(i), 23, 8).Trim
                    RateGrid.Item(EcColumn.Index, r).Value = Mid(strdisplay(i), 32, 8).Trim
                    RateGrid.Item(SheColumn.Index, r).Value = Mid(strdisplay(i), 41, 8).Trim
                    RateGrid.Item(SbcColumn.Index, r).Value = Mid(strdisplay(i), 50, 8).Trim
                    RateGrid.Item(KkcColumn.Index, r).Value = Mid(strdisplay(i), 59, 8).Trim
                End If
            Next

        Catch ex As Exception
        End Try
    End Sub


    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub
End Class
End Namespace
