Namespace ValriLio
''' <summary>
''' Job entry and job analysis (MDISAcc's JOB ENTRY / JOB ANALYSIS).
''' </summary>
Public Class GJobCard
    Inherits System.Windows.Forms.Form

    Public DetGridFlag As Boolean

    Public Sub PrintJobCard()
    End Sub
End Class
End Namespace
