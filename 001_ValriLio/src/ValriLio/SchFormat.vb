Namespace ValriLio
''' <summary>
''' The schedule format of the common master accounts (MASTERS.MDB): the FLAG of their ACCOUNT
''' and PARTY rows. No form of this program chooses another format, so it stays 0.
''' </summary>
Public Module SchFormat
    Public Frmid As Integer = 0
End Module
End Namespace
