Namespace ValriLio
''' <summary>
''' The "please wait" window of long jobs: ShowPrgsForm opens it with a caption, each ShowProgress
''' moves ProgressBar1 one Step towards its Maximum, and the caller closes it.
''' </summary>
Public Class PrgBar
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblWait As New System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As New System.Windows.Forms.ProgressBar

    Public Sub New()
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ClientSize = New System.Drawing.Size(400, 60)
        Me.ControlBox = False
        Me.ShowInTaskbar = False
        Me.TopMost = True
        lblWait.Dock = System.Windows.Forms.DockStyle.Top
        lblWait.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblWait.Text = "PLEASE WAIT"
        ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        ProgressBar1.Step = 1
        Me.Controls.Add(ProgressBar1)
        Me.Controls.Add(lblWait)
    End Sub

    Public Property Minimum() As Integer
        Get
            Return ProgressBar1.Minimum
        End Get
        Set(ByVal value As Integer)
            ProgressBar1.Minimum = value
        End Set
    End Property

    Public Property Maximum() As Integer
        Get
            Return ProgressBar1.Maximum
        End Get
        Set(ByVal value As Integer)
            ProgressBar1.Maximum = value
        End Set
    End Property

    Public Property Value() As Integer
        Get
            Return ProgressBar1.Value
        End Get
        Set(ByVal value As Integer)
            ProgressBar1.Value = Math.Min(Math.Max(value, ProgressBar1.Minimum), ProgressBar1.Maximum)
        End Set
    End Property

    Public Sub ShowPrgsForm(ByVal xCaption As String)
        lblWait.Text = IIf(xCaption = "", "PLEASE WAIT", xCaption)
        ProgressBar1.Value = ProgressBar1.Minimum
        Me.Show()
        Me.BringToFront()
        Me.Refresh()
    End Sub

    Public Sub ShowProgress()
        If ProgressBar1.Value + ProgressBar1.Step <= ProgressBar1.Maximum Then ProgressBar1.PerformStep()
        ProgressBar1.Refresh()
    End Sub
End Class
End Namespace
