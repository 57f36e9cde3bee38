Imports Mono.Data.Sqlite

' The controls are WinForms windows, so the tests run one after another on one thread.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A small master database for the tests: an SQLite file under a .mdb name, which is what the
''' OleDb replacement opens. HELPLIST holds three cities with their code and key.
''' </summary>
Public Module TestDb
    Public Function MakeMasters() As String
        Dim Dir As String = Path.Combine(Path.GetTempPath(), "mySWTOOL" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Dir)
        Using Con As New SqliteConnection("Data Source=" & Path.Combine(Dir, "MASTERS.MDB"))
            Con.Open()
            Using Cmd As New SqliteCommand("CREATE TABLE HELPLIST (NAME TEXT, CODE TEXT, SRNO NUMBER);" &
                "INSERT INTO HELPLIST VALUES ('SURAT', 'S1', 1);" &
                "INSERT INTO HELPLIST VALUES ('AHMEDABAD', 'A1', 2);" &
                "INSERT INTO HELPLIST VALUES ('BARODA', 'B1', 3);", Con)
                Cmd.ExecuteNonQuery()
            End Using
        End Using
        Return Dir
    End Function
End Module
