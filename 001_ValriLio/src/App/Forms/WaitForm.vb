Namespace App.Forms
Public Class WaitForm

    Public PositionX As Integer
    Public PositionY As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub FinishAndClose(ByVal ba As System.Object, ByVal bb As System.EventArgs)
        ' The bar is filled before closing so its last paint shows it complete.
        Me.ProgressBar1.Value = Me.ProgressBar1.Maximum
        Me.Close()
    End Sub

    Private Sub WaitForm_KeyDown(ByVal ba As System.Object, ByVal bb As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' KeyPreview lets the form see these keys first. Handled stops further processing of the
        ' key.
        If bb.KeyCode = Keys.Escape Or (bb.Alt And bb.KeyCode = Keys.F4) Then
            bb.Handled = True
            Call FinishAndClose(ba, bb)
        End If
    End Sub

    Private Sub WaitForm_Load(ByVal ba As System.Object, ByVal bb As System.EventArgs) Handles MyBase.Load
        Try
            Me.TopMost = True
            Call ScreenScaler.ScaleForm(Me, True)
        Catch
            ' A scaling failure is reported, but loading goes on.
            MsgBox(Err.Description, vbCritical, Err.Source)
        End Try

        ' A position of (0,0) counts as unset. A window can't be placed at exactly that point.
        If Me.PositionX = 0 And Me.PositionY = 0 Then
            Me.CenterToScreen()
        Else
            Me.Location = New System.Drawing.Point(Me.PositionX, Me.PositionY)
        End If

        Me.Refresh()
        Me.lblWait.Refresh()
        Me.ProgressBar1.Refresh()
    End Sub

    Public Sub AdvanceProgress()
        With Me.ProgressBar1

            ' Value may not exceed Maximum, so Maximum grows instead. For example, with Value 95,
            ' Step 10 and Maximum 100, Maximum becomes 110 and Value becomes 105.
            If (.Value + .Step) > .Maximum Then
                .Maximum += .Step
            End If

            .Value += .Step
        End With
    End Sub

    Public Sub ShowWithStatus(Optional ByVal c As String = "")
        MyBase.Show()
        ' An empty text falls back to the designer's default wait message.
        Me.lblWait.Text = IIf(c = Localization.StringTable.GetEmptyText, Localization.StringTable.GetText3512, c)
        Me.lblWait.Refresh()
        Me.ProgressBar1.Refresh()
    End Sub
End Class
End Namespace
