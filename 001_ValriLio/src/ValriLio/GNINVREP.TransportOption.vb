' Lets the transport name box be edited only while a specific transport is chosen.
Namespace ValriLio
Partial Public Class GNINVREP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both radio buttons raise this handler, so switching either one updates the box.
    ''' </summary>
    Private Sub RdAAllTran_CheckedChanged(sender As Object, e As EventArgs) Handles RdASelTran.CheckedChanged, RdAAllTran.CheckedChanged
        txtTransNm.Enabled = RdASelTran.Checked
    End Sub
End Class
End Namespace
