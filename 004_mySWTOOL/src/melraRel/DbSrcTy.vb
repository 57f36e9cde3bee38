' Declares one Integer enum with four base members valued 1 to 4; every other member is an alias
' that reuses one of those four values.
Namespace melraRel
    ''' <summary>
    ''' Numbering starts at 1, so the default value 0 names no member.
    ''' </summary>
    Public Enum DbSrcTy As Integer
        ''' <summary>
        ''' The base values are set explicitly, and the aliases below refer to them by name, so
        ''' renumbering a base member also moves every alias that names it.
        ''' </summary>
        EXEPATH = 1
        DATAPATH = 2
        COMPPATH = 3
        YEARPATH = 4
        ' Other names the forms' designers give these values.
        [Acc] = YEARPATH
        [AccData] = COMPPATH
        [AccDb] = YEARPATH
        [Acces] = YEARPATH
        [Access] = YEARPATH
        [Access2000] = COMPPATH
        [AccessDatabase] = DATAPATH
        [AccessDataDb] = COMPPATH
        [AccessDB] = YEARPATH
        [AccessMDb] = YEARPATH
        [AccessSrc] = YEARPATH
        [AccessTy] = YEARPATH
        [AccessYear] = YEARPATH
        [ACCYEAR] = YEARPATH
        [ADODB] = DATAPATH
        [ADODB_JET_DATA] = COMPPATH
        [ADODB_JET_PWD] = DATAPATH
        [ADODB_JET_YEAR] = YEARPATH
        [BALANCE] = YEARPATH
        [BalanceTy] = YEARPATH
        [Cloud] = DATAPATH
        [CSV] = DATAPATH
        [DataMDB] = COMPPATH
        [DBACC] = YEARPATH
        [DbFox] = DATAPATH
        [DBGOOD] = COMPPATH
        [DBMDB] = YEARPATH
        [DbSrcMDB] = YEARPATH
        [DbStandard] = YEARPATH
        [FoxPro] = DATAPATH
        [FromMsAccess] = YEARPATH
        [gtld] = COMPPATH
        [LOCALCMPDB] = COMPPATH
        [LOCALDB] = YEARPATH
        [Mdb] = YEARPATH
        [Mdb2000] = COMPPATH
        [Mdb_file] = YEARPATH
        [Microsoft_Access] = COMPPATH
        [Microsoft_Jet_OLEDB_4_0] = COMPPATH
        [mMdb] = YEARPATH
        [mMdb_Bd] = COMPPATH
        [MS_ACCESS] = YEARPATH
        [Ms_Acess] = YEARPATH
        [Ms_Acess2] = COMPPATH
        [MSAcc_Accdb] = YEARPATH
        [MSAcc_Mdb] = COMPPATH
        [MsAccess] = YEARPATH
        [MsAccess2007] = COMPPATH
        [MSAccess_] = COMPPATH
        [MsAccessFile] = YEARPATH
        [MsFoxPro] = DATAPATH
        [myAccess] = YEARPATH
        [myMSACCESS] = COMPPATH
        [ODBC] = YEARPATH
        [Office] = YEARPATH
        [OleDb] = DATAPATH
        [OleDbAccess2000] = YEARPATH
        [OleDbAccess97] = COMPPATH
        [OleSrc] = COMPPATH
        [SMDB] = YEARPATH
        [SourceMsAccess] = YEARPATH
        [SQL] = DATAPATH
        [SQLce] = DATAPATH
        [SqlServer] = YEARPATH
        [SRCMDB] = DATAPATH
        ''' <summary>
        ''' Several names share each value, so turning a value back into text with ToString or
        ''' Enum.GetName may return any of its names.
        ''' </summary>
        [XML] = DATAPATH
    End Enum
End Namespace
