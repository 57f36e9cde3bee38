Namespace ValriLio
Module LanUpdt
    ''' <summary>
    ''' Copies a file of the server's program folder (xServerPath) into this computer's program
    ''' folder, replacing the older copy, so that a LAN computer can run the server's updater.
    ''' </summary>
    Public Sub CopyFilesToLan(ByVal xFileName As String, ByVal xServerPath As String)
        If My.Computer.FileSystem.FileExists(xServerPath & "\" & xFileName) Then
            My.Computer.FileSystem.CopyFile(xServerPath & "\" & xFileName, Application.StartupPath & "\" & xFileName, True)
        End If
    End Sub
End Module
End Namespace
