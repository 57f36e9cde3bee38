Namespace melraRel
    ''' <summary>
    ''' Numbering starts at 1, so the default value 0 names no member.
    ''' </summary>
    Public Enum DbSrcTy As Integer
        EXEPATH = 1
        DATAPATH = 2
        COMPPATH = 3
        YEARPATH = 4
    End Enum
End Namespace
