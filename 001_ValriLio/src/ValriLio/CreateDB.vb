' Builds or upgrades the Jet (.mdb) databases of one level from a schema kept in a definition
' database in eSUPPORTPATH. In that schema, table db lists databases per level, table1 lists
' tables per database, and field1 lists fields per table. CheckDatabase writes a marker file for
' the level, or stops if the marker already exists, and then runs CreateUpdateDB. CreateUpdateDB
' opens the schema into the shared connection con and walks the listed databases. For each one,
' selectDb creates or opens the target file in myDBcon; each listed table is then created or given
' its missing columns. mapDbType must run before DTYPE is read, and getCount and selectDb need con
' to be open.
Imports System.Data.OleDb
Imports System.IO

Namespace ValriLio
Module CreateDB
    ''' <summary>
    ''' Connection to the schema database. CreateUpdateDB opens it and sets it to Nothing at the
    ''' end, and getCount and selectDb read through it.
    ''' </summary>
    Dim con As OleDbConnection
    Dim cmd As OleDbCommand
    ''' <summary>
    ''' Reader used only by selectDb for the dbname lookup.
    ''' </summary>
    Dim dr As OleDbDataReader
    ''' <summary>
    ''' Target database currently being built. selectDb disposes the previous one before opening the
    ''' next, so only one target is held at a time.
    ''' </summary>
    Dim myDBcon As OleDbConnection
    ''' <summary>
    ''' Output of mapDbType. If a type name matches none of its cases, this keeps the value left by
    ''' the previous field.
    ''' </summary>
    Dim DTYPE As String = ""
    ''' <summary>
    ''' Marker file that CheckDatabase looks for in each level's folder. Changing the name makes
    ''' every level run the upgrade again the next time it is checked.
    ''' </summary>
    Public UpDtFileNm As String = "SAUpdt15.txt"   ''' As on date
    Public IsSoftUpdateCheck As Boolean = True
    ''' <summary>
    ''' First parameter should be 'TRUE' on main PC & 'FALSE' on LAN systems. So, Only one PC should have 'TRUE' value.
    ''' This parameter is used to updated Database Structure. So, Only one PC (MainPC) should update DB structure.
    ''' All other PCs should update Refrence data from MainPC. This is to avoid dead-lock in Sql-server
    ''' </summary>
    ''' <remarks></remarks>
    Public MainPC As Boolean = True
    Public SoftSrNo As String = ""

#Region "Version Control"
    Public eNetVerNumber As String = "" ''' As on date
    Public SoftVerPatch As String = 1
    Public SoftVerNumber As String = "24.A.01"
    Public SoftVerDate As String = "20240404"
    Public SWAutoUpdate As Boolean = True ''' As on date
#End Region


    ''' <summary>
    ''' Converts a field1 dtype into a Jet DDL type name. For example, "integer" becomes "INTEGER"
    ''' after UCase and maps to "NUMBER", while "Boolean" maps to "YESNO".
    ''' </summary>
    Public Sub mapDbType(ByVal dbtype As String)
        dbtype = UCase(dbtype)
        If dbtype = "INTEGER" Or dbtype = "DOUBLE" Then
            DTYPE = "NUMBER"
        ElseIf dbtype = "TEXT" Then
            DTYPE = "TEXT"
        ElseIf dbtype = "DATETIME" Then
            DTYPE = "DATETIME"
        ElseIf dbtype = "BOOLEAN" Then
            DTYPE = "YESNO"
        End If
    End Sub

    ''' <summary>
    ''' Runs a scalar query on con and returns the first column of the first row. If the query fails
    ''' or returns no row, the exception is swallowed and the function ends with the Integer default
    ''' of 0. Callers treat that 0 as an empty count.
    ''' </summary>
    Public Function getCount(ByVal str As String) As Integer
        Dim count As Integer
        ' This local cmd hides the module-level cmd, so a count query never replaces the command
        ' that CreateUpdateDB holds.
        Dim cmd As New OleDbCommand(str, con)
        Try
            Using dr As OleDbDataReader = cmd.ExecuteReader()
                dr.Read()
                count = dr(0)
                Return count
            End Using
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Finds the file name for one database of a level, makes sure that file exists, and opens
    ''' myDBcon on it. Level 1 uses LanFilePath, level 2 DATAPATH, level 3 COMPPATH and level 4
    ''' YEARPATH.
    ''' </summary>
    Private Sub selectDb(ByVal levelid As Integer, ByVal DbId As Integer)
        ' Releasing the previous target first stops each pass of the CreateUpdateDB loop from
        ' leaving the earlier file open.
        If myDBcon IsNot Nothing Then myDBcon.Dispose() : myDBcon = Nothing
        ' levelid and DbId are joined into the SQL as numbers. The reader opens outside the Try,
        ' so a failing lookup is handled by the caller's catch.
        cmd = New OleDbCommand(" SELECT d.dbname FROM level1 l1,db d WHERE l1.lid = d.lid and l1.lid=" & levelid & " and d.dbid=" & DbId, con)
        dr = cmd.ExecuteReader()
        dr.Read()
        Try
            ' The template's attributes are reset to Normal because File.Copy carries attributes
            ' over to the new file.
            If My.Computer.FileSystem.FileExists(eSUPPORTPATH & "\blank.mdb") = True Then
                Dim objBlankFile As FileInfo
                objBlankFile = My.Computer.FileSystem.GetFileInfo(eSUPPORTPATH & "\blank.mdb")
                objBlankFile.Attributes = FileAttributes.Normal
            End If

            ' When dbname is null, or levelid is outside 1 to 4, no connection is built, so the
            ' Open below fails and the catch shows the message box.
            If Not IsDBNull(dr(0)) Then
                If levelid = 1 Then
                    ' Level 1 copies the template only when the file is missing and does not
                    ' create the folder first.
                    If Not File.Exists(Tool.LanFilePath & "\" & dr(0).ToString) Then
                        File.Copy(eSUPPORTPATH & "\blank.mdb", LanFilePath & "\" & dr(0).ToString)
                    End If
                    myDBcon = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & LanFilePath & "\" & dr(0).ToString & ";Jet OLEDB:Database Password=" & RegTool.MstrPswd & ";")
                ElseIf levelid = 2 Then
                    ' For levels 2 to 4, a missing folder is created. The template is copied only
                    ' when no file of that name exists, so an existing database file is never
                    ' overwritten.
                    If Not Directory.Exists(DATAPATH) Then
                        Directory.CreateDirectory(DATAPATH)
                        File.Copy(eSUPPORTPATH & "\blank.mdb", DATAPATH & "\" & dr(0).ToString)
                    Else
                        If Not File.Exists(DATAPATH & "\" & dr(0).ToString) Then
                            File.Copy(eSUPPORTPATH & "\blank.mdb", DATAPATH & "\" & dr(0).ToString)
                        End If
                    End If
                    myDBcon = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DATAPATH & "\" & dr(0).ToString & ";Jet OLEDB:Database Password=" & RegTool.MstrPswd & ";")
                ElseIf levelid = 3 Then
                    If Not Directory.Exists(COMPPATH) Then
                        Directory.CreateDirectory(COMPPATH)
                        File.Copy(eSUPPORTPATH & "\blank.mdb", COMPPATH & "\" & dr(0).ToString)
                    Else
                        If Not File.Exists(COMPPATH & "\" & dr(0).ToString) Then
                            File.Copy(eSUPPORTPATH & "\blank.mdb", COMPPATH & "\" & dr(0).ToString)
                        End If
                    End If
                    myDBcon = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & COMPPATH & "\" & dr(0).ToString & ";Jet OLEDB:Database Password=" & RegTool.MstrPswd & ";")
                ElseIf levelid = 4 Then
                    If Not Directory.Exists(YEARPATH) Then
                        Directory.CreateDirectory(YEARPATH)
                        File.Copy(eSUPPORTPATH & "\blank.mdb", YEARPATH & "\" & dr(0).ToString)
                    Else
                        If Not File.Exists(YEARPATH & "\" & dr(0).ToString) Then
                            File.Copy(eSUPPORTPATH & "\blank.mdb", YEARPATH & "\" & dr(0).ToString)
                        End If
                    End If
                    myDBcon = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & YEARPATH & "\" & dr(0).ToString & ";Jet OLEDB:Database Password=" & RegTool.MstrPswd & ";")
                End If
            End If
            ' If this fails, a message box is shown and CreateUpdateDB goes on with an unopened
            ' myDBcon.
            myDBcon.Open()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
        ' Close sits outside the Try so that the reader is closed on the error path too.
        dr.Close()
    End Sub
    ''' <summary>
    ''' Runs the upgrade for one level only while its marker file is absent. Level 1 keeps the
    ''' marker in EXEPATH. The marker is written before the upgrade, so a failed upgrade is not
    ''' retried while the file exists.
    ''' </summary>
    Public Sub CheckDatabase(ByVal Levelid As Integer)
        Dim objWriter As StreamWriter = Nothing
        Try
            If Levelid = 1 Then
                If My.Computer.FileSystem.FileExists(EXEPATH & "\" & UpDtFileNm) Then Exit Sub
                objWriter = File.CreateText(EXEPATH & "\" & UpDtFileNm)
            ElseIf Levelid = 2 Then
                ' Levels 2 to 4 create their folder first so the marker can be written into it.
                If Not My.Computer.FileSystem.DirectoryExists(DATAPATH) Then My.Computer.FileSystem.CreateDirectory(DATAPATH)
                If My.Computer.FileSystem.FileExists(DATAPATH & "\" & UpDtFileNm) Then Exit Sub
                objWriter = File.CreateText(DATAPATH & "\" & UpDtFileNm)
            ElseIf Levelid = 3 Then
                If Not My.Computer.FileSystem.DirectoryExists(COMPPATH) Then My.Computer.FileSystem.CreateDirectory(COMPPATH)
                If My.Computer.FileSystem.FileExists(COMPPATH & "\" & UpDtFileNm) Then Exit Sub
                objWriter = File.CreateText(COMPPATH & "\" & UpDtFileNm)
            ElseIf Levelid = 4 Then
                If Not My.Computer.FileSystem.DirectoryExists(YEARPATH) Then My.Computer.FileSystem.CreateDirectory(YEARPATH)
                If My.Computer.FileSystem.FileExists(YEARPATH & "\" & UpDtFileNm) Then Exit Sub
                objWriter = File.CreateText(YEARPATH & "\" & UpDtFileNm)
            End If
            ' For a Levelid outside 1 to 4, objWriter is Nothing and Close throws. The catch
            ' swallows that, and the upgrade below still runs, as it does after any failure to
            ' write the marker.
            objWriter.Close()
        Catch ex As Exception
        End Try
        ' Show and Refresh paint the progress form before the long synchronous work blocks the UI
        ' thread.
        PrgBar.Show()
        PrgBar.lblWait.Refresh()
        PrgBar.ProgressBar1.Refresh()

        CreateUpdateDB("SADATADEF.Mdb", Levelid)

        PrgBar.Close()
    End Sub
    ''' <summary>
    ''' Opens the schema file, lists the databases of Levelid, and for each table either creates it
    ''' or adds columns that field1 lists but the table lacks. New columns get a DEFAULT clause and
    ''' existing rows are filled with a default value. Any uncaught error stops the whole run and
    ''' shows the level, database, table and field reached.
    ''' </summary>
    Public Sub CreateUpdateDB(ByVal FileNm As String, ByVal Levelid As Integer)
        Dim tName As String = ""
        Dim fName As String = ""
        Dim DBName As String = ""
        Try
            ' The schema connection is opened without a password, while selectDb passes one for
            ' the targets.
            con = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & eSUPPORTPATH & "\" & FileNm & ";Persist Security Info=True")
            con.Open()
            Dim strval As String = ""
            Dim dataAdapter As New OleDbDataAdapter
            Dim commandbuilder As New OleDbCommand
            Dim ret As OleDbDataReader
            Dim dTable As New DataTable
            Dim iRow As Integer = 0
            Dim iCol As Integer = 0
            Dim iTable As Integer = 0
            Dim iField As Integer = 0
            Dim jCol As Integer = 0
            Dim bfield As String = ""
            Dim bdeficit As String = ""
            ' Counts the level's databases to size the arrays. FieldCnt is reused later for each
            ' table's field count.
            Dim FieldCnt As Integer = getCount("select count(d.dbid) from db d where d.lid=" & Levelid)
            ' With no databases, the method releases con and closes the progress form, which
            ' CheckDatabase then closes again.
            If FieldCnt = 0 Then
                con.Close()
                con.Dispose()
                con = Nothing
                PrgBar.Close()

                Exit Sub
            End If
            Dim TableCount As Integer = 0
            Dim Dbcount As Integer = 0
            Dim FldNo() As Integer = New Integer(FieldCnt - 1) {}
            Dim TableName() As String = New String(FieldCnt - 1) {}
            iTable = 0

            ' dbid/dbname pairs are read into arrays and the reader is closed before the loop
            ' issues further commands on con.
            cmd = New OleDbCommand("select dbid,dbname from db where lid=" & Levelid, con)
            ret = cmd.ExecuteReader()
            While (ret.Read())
                FldNo(iTable) = ret(0)
                TableName(iTable) = ret(1)
                iTable = iTable + 1
            End While
            ret.Close()
            ' The maximum is reset for each table further down, so this value holds only until the
            ' first table's fields are processed.
            PrgBar.ProgressBar1.Maximum = FieldCnt
            For Dbcount = 0 To FieldCnt - 1
                DBName = TableName(Dbcount).ToString
                ' Replaces myDBcon with the database being processed, creating its file from the
                ' template if needed.
                selectDb(Levelid, FldNo(Dbcount))
                TableCount = getCount("select count(t.tid) from table1 t where t.dbid=" & FldNo(Dbcount))
                ' With a TableCount of 0 these arrays are empty and the table loop below does not
                ' run.
                Dim tblIdNo() As Integer = New Integer(TableCount - 1) {}
                Dim tblNames() As String = New String(TableCount - 1) {}
                iTable = 0
                cmd = New OleDbCommand("select tid,tname from table1 where dbid=" & FldNo(Dbcount), con)
                ret = cmd.ExecuteReader()
                While (ret.Read())
                    tblIdNo(iTable) = ret(0)
                    tblNames(iTable) = ret(1)
                    iTable = iTable + 1
                End While
                ret.Close()
                For iTable = 0 To TableCount - 1
                    tName = "[" & tblNames(iTable).ToString & "]"
                    iField = 0
                    ' FieldCnt now holds this table's field count. The CREATE TABLE last-field
                    ' test and the progress maximum both read this value.
                    FieldCnt = getCount("select count(f.fid) from field1 f where f.tid =" & tblIdNo(iTable))
                    Dim fldname() As String = New String(FieldCnt - 1) {}
                    cmd = New OleDbCommand("select fname from field1 where tid=" & tblIdNo(iTable) & " order by srno,keyfield ", con)
                    ret = cmd.ExecuteReader()
                    ' Reads exactly FieldCnt rows in srno, keyfield order.
                    For iField = 0 To FieldCnt - 1
                        ret.Read()
                        fldname(iField) = ret(0)
                    Next
                    ret.Close()
                    Try
                        dTable = New DataTable
                        ' SELECT * loads every row, though only dTable.Columns is read below, to
                        ' find which fields already exist.
                        dataAdapter = New OleDbDataAdapter("SELECT * FROM [" & Trim(tblNames(iTable)) & "]", myDBcon)
                        dataAdapter.Fill(dTable)
                    Catch ex As System.Exception
                        ' Only error number 5 leads to building and running CREATE TABLE. Any
                        ' other error is swallowed here, and processing continues with the column
                        ' comparison below.
                        If (Err.Number = 5) Then
                            ' Example: a key TEXT field Code of size 10 followed by a DOUBLE field
                            ' Amt with default 0 gives "CREATE TABLE [T] ([Code] TEXT (10)
                            ' PRIMARY KEY,[Amt] NUMBER  DEFAULT 0);".
                            strval = "CREATE TABLE [" & Trim(tblNames(iTable)) & "] ("

                            FieldCnt = getCount("select count(f.fid) from field1 f where f.tid =" & tblIdNo(iTable))
                            ' The query itself wraps fname in brackets with Jet's & operator, so
                            ' ret(0) arrives already bracketed.
                            cmd = New OleDbCommand("select '[' & fname & ']',dtype,dsize,defaultval,keyfield from field1 where tid=" & tblIdNo(iTable) & " order by srno,keyfield ", con)
                            ret = cmd.ExecuteReader()
                            iField = 0
                            While (ret.Read())
                                fName = ret(0).ToString
                                mapDbType(UCase(ret(1).ToString))
                                bdeficit = 0
                                ' Val turns dsize into a number, so an empty or non-numeric size
                                ' gives 0 and bfield becomes "". A size of "50" gives "(50) ".
                                bdeficit = Val(ret(2).ToString)
                                bfield = IIf(bdeficit > 0, "(" & ret(2).ToString & ") ", "")
                                If UCase(ret(1).ToString) = "TEXT" Then
                                    ' The first field is written without a leading comma and every
                                    ' later one with a comma. The first TEXT field gets
                                    ' "(dsize)" only when dsize is above 0.
                                    If iField = 0 Then
                                        ' keyfield is read through CBool on its text. A key field
                                        ' gets PRIMARY KEY, and its default is not written.
                                        If CBool(ret(4).ToString) Then
                                            strval = strval & ret(0).ToString & " " & DTYPE & " " & bfield & " PRIMARY KEY"
                                        ElseIf ret(3).ToString = " " Or ret(3).ToString = "" Then
                                            strval = strval & ret(0).ToString & " " & DTYPE & " " & bfield
                                        Else
                                            strval = strval & ret(0).ToString & " " & DTYPE & " " & bfield & " DEFAULT " & ret(3).ToString
                                        End If
                                    ElseIf iField = FieldCnt - 1 Then
                                        If CBool(ret(4).ToString) Then
                                            strval = strval & "," & ret(0).ToString & " " & DTYPE & " " & bfield & " PRIMARY KEY"
                                        ElseIf ret(3).ToString = " " Or ret(3).ToString = "" Then
                                            strval = strval & "," & ret(0).ToString & " " & DTYPE & " " & bfield
                                        Else
                                            strval = strval & "," & ret(0).ToString & " " & DTYPE & " " & bfield & " DEFAULT " & ret(3).ToString
                                        End If
                                    Else
                                        If CBool(ret(4).ToString) Then
                                            strval = strval & "," & ret(0).ToString & " " & DTYPE & " " & bfield & " PRIMARY KEY"
                                        ElseIf ret(3).ToString.ToString = " " Or ret(3).ToString = "" Then
                                            strval = strval & "," & ret(0).ToString & " " & DTYPE & " " & bfield
                                        Else
                                            strval = strval & "," & ret(0).ToString & " " & DTYPE & " " & bfield & " DEFAULT " & ret(3).ToString
                                        End If
                                    End If
                                ElseIf UCase(ret(1).ToString) = "BOOLEAN" Then
                                    ' BOOLEAN fields are written with no key, size or default.
                                    If iField = 0 Then
                                        strval = strval & ret(0).ToString & " " & DTYPE
                                    ElseIf iField = FieldCnt - 1 Then
                                        strval = strval & "," & ret(0).ToString & " " & DTYPE
                                    Else
                                        strval = strval & "," & ret(0).ToString & " " & DTYPE
                                    End If
                                Else
                                    ' All other types get no size. If dtype matched no mapDbType
                                    ' case, DTYPE still holds the previous field's type.
                                    If iField = 0 Then
                                        If CBool(ret(4).ToString) Then
                                            strval = strval & ret(0).ToString & " " & DTYPE & "  PRIMARY KEY"
                                        ElseIf ret(3).ToString = " " Or ret(3).ToString = "" Then
                                            strval = strval & ret(0).ToString & " " & DTYPE & " "
                                        Else
                                            strval = strval & ret(0).ToString & " " & DTYPE & "  DEFAULT " & ret(3).ToString
                                        End If
                                    ElseIf iField = FieldCnt - 1 Then
                                        If CBool(ret(4).ToString) Then
                                            strval = strval & "," & ret(0).ToString & " " & DTYPE & "  PRIMARY KEY"
                                        ElseIf ret(3).ToString = " " Or ret(3).ToString = "" Then
                                            strval = strval & "," & ret(0).ToString & " " & DTYPE & " "
                                        Else
                                            strval = strval & "," & ret(0).ToString & " " & DTYPE & "  DEFAULT " & ret(3).ToString
                                        End If
                                    Else
                                        If CBool(ret(4).ToString) Then
                                            strval = strval & "," & ret(0).ToString & " " & DTYPE & "  PRIMARY KEY"
                                        ElseIf ret(3).ToString = " " Or ret(3).ToString = "" Then
                                            strval = strval & "," & ret(0).ToString & " " & DTYPE & " "
                                        Else
                                            strval = strval & "," & ret(0).ToString & " " & DTYPE & "  DEFAULT " & ret(3).ToString
                                        End If
                                    End If
                                End If
                                iField = iField + 1
                            End While
                            ret.Close()
                            strval = strval & ");"
                            Try
                                ' A failed CREATE shows the level, database, table and the last
                                ' field name read, and the table is then skipped.
                                commandbuilder = New OleDbCommand(strval, myDBcon)
                                commandbuilder.ExecuteNonQuery()
                            Catch ex1 As Exception
                                MsgBox(Err.Description & vbCrLf &
                                       "LEVEL NO : " & Levelid & vbCrLf &
                                       "Database : " & DBName & vbCrLf &
                                       "Table: " & tName & vbCrLf &
                                       "Field : " & fName, MsgBoxStyle.Critical, "ERROR")
                            End Try
                            ' A newly created table already has every field, so the column check
                            ' below is skipped.
                            Continue For
                        End If
                    End Try
                    ' Re-reads the fields with unbracketed names to compare against the existing
                    ' table's columns.
                    cmd = New OleDbCommand("select fname,dtype,dsize,defaultval,keyfield from field1 where tid=" & tblIdNo(iTable) & " order by srno,keyfield ", con)
                    ret = cmd.ExecuteReader()
                    iField = 0
                    PrgBar.ProgressBar1.Value = 0
                    PrgBar.ProgressBar1.Maximum = FieldCnt
                    ' The brackets are stored back into tblNames so the ALTER and UPDATE
                    ' statements below use the quoted table name.
                    tblNames(iTable) = "[" & tblNames(iTable) & "]"
                    While (ret.Read())
                        mapDbType(UCase(ret(1).ToString))
                        fName = ret(0).ToString
                        jCol = 0
                        ' jCol ends as 1 when the field name matches any column caption, ignoring
                        ' case, and as 0 otherwise. The outer loop repeats the same scan and stops
                        ' after the first match.
                        For iField = 0 To FieldCnt - 1
                            For iCol = 0 To dTable.Columns.Count - 1
                                If LCase(ret(0)) = LCase(dTable.Columns(iCol).Caption) Then
                                    jCol = jCol + 1
                                    Exit For
                                End If
                            Next iCol
                            If jCol >= 1 Then
                                Exit For
                            End If
                        Next iField
                        Dim defVal As Object
                        ' For a missing column, an ALTER TABLE is built, and defVal is chosen to
                        ' fill the rows that already exist.
                        If jCol = 0 Then
                            defVal = Nothing
                            If ret(1).ToString.ToUpper = "TEXT" Then
                                bdeficit = 0
                                bdeficit = Val(ret(2).ToString)
                                bfield = IIf(bdeficit > 0, "(" & ret(2).ToString & ") ", "")
                                ' For TEXT with no default, the column is added without DEFAULT
                                ' and rows get a single space. With a default, rows get it in
                                ' single quotes while the DEFAULT clause uses the raw text.
                                If IsDBNull(ret(3)) OrElse ret(3).ToString = " " OrElse ret(3).ToString = "" Then
                                    defVal = "' '"
                                    cmd = New OleDbCommand("ALTER TABLE " & Trim(tblNames(iTable)) & " ADD [" & ret(0) & "] " & DTYPE & " " & bfield & "; ", myDBcon)
                                Else
                                    defVal = "'" & ret(3) & "'"
                                    cmd = New OleDbCommand("ALTER TABLE " & Trim(tblNames(iTable)) & " ADD [" & ret(0) & "] " & DTYPE & " " & bfield & " DEFAULT " & ret(3) & "; ", myDBcon)
                                End If
                            ElseIf ret(1).ToString.ToUpper = "BOOLEAN" Then
                                ' For BOOLEAN with a null default, rows get False. Otherwise the
                                ' DEFAULT clause receives CBool's text, such as True.
                                If IsDBNull(ret(3)) Then
                                    defVal = False
                                    cmd = New OleDbCommand("ALTER TABLE " & Trim(tblNames(iTable)) & " ADD [" & ret(0) & "] " & DTYPE, myDBcon)
                                Else
                                    cmd = New OleDbCommand("ALTER TABLE " & Trim(tblNames(iTable)) & " ADD [" & ret(0) & "] " & DTYPE & " DEFAULT " & CBool(ret(3)) & " " & " ;", myDBcon)
                                    defVal = ret(3)
                                End If
                            ElseIf ret(1).ToString.ToUpper = "DATETIME" Then
                                ' For DATETIME, both the fixed fallback date and a given default
                                ' are converted by GetDateStrInSysFormat and wrapped in # for the
                                ' fill. The DEFAULT clause gets the default as stored.
                                If IsDBNull(ret(3)) Then
                                    defVal = "#" & GetDateStrInSysFormat(CStr("30/12/1899")) & "#"
                                    cmd = New OleDbCommand("ALTER TABLE " & Trim(tblNames(iTable)) & " ADD [" & ret(0) & "] " & DTYPE & " ;", myDBcon)
                                ElseIf ret(3).ToString.Trim = "" Then
                                    defVal = "#" & GetDateStrInSysFormat(CStr("30/12/1899")) & "#"
                                    cmd = New OleDbCommand("ALTER TABLE " & Trim(tblNames(iTable)) & " ADD [" & ret(0) & "] " & DTYPE & " ;", myDBcon)
                                Else
                                    defVal = "#" & GetDateStrInSysFormat(CStr(ret(3))) & "#"
                                    cmd = New OleDbCommand("ALTER TABLE " & Trim(tblNames(iTable)) & " ADD [" & ret(0) & "] " & DTYPE & " DEFAULT " & ret(3) & " " & " ;", myDBcon)
                                End If
                            Else
                                ' Any other type fills rows with 0 when no default is given.
                                If IsDBNull(ret(3)) Then
                                    defVal = 0
                                    cmd = New OleDbCommand("ALTER TABLE " & Trim(tblNames(iTable)) & " ADD [" & ret(0) & "] " & DTYPE & " ;", myDBcon)
                                ElseIf ret(3).ToString.Trim = "" Then
                                    defVal = 0
                                    cmd = New OleDbCommand("ALTER TABLE " & Trim(tblNames(iTable)) & " ADD [" & ret(0) & "] " & DTYPE & " ;", myDBcon)
                                Else
                                    defVal = ret(3)
                                    cmd = New OleDbCommand("ALTER TABLE " & Trim(tblNames(iTable)) & " ADD [" & ret(0) & "] " & DTYPE & " DEFAULT " & ret(3) & " " & " ;", myDBcon)
                                End If
                            End If
                            ' This call has no local handler, so a failing ALTER ends the whole
                            ' run in the outer catch and the remaining tables are not processed.
                            cmd.ExecuteNonQuery()
                            cmd.Dispose()
                            ' Writes defVal into every existing row of the new column so older
                            ' rows do not keep a null there.
                            Tool.DBQuery(myDBcon, "update " & Trim(tblNames(iTable)) & " set [" & ret(0) & "]=" & defVal, True, True, "")
                            Tool.UpdtDBNullField(myDBcon, Trim(tblNames(iTable)), "")
                        End If
                        ' Advances the progress bar once for each field row read.
                        PrgBar.ShowProgress()
                    End While
                    Tool.DisposeCmd(cmd, ret, Nothing)
                    ' Clear drops the loaded rows. A fresh DataTable is created for the next table
                    ' anyway.
                    dTable.Clear()
                    PrgBar.ShowProgress()
                Next iTable
                PrgBar.ShowProgress()
            Next Dbcount
            ' On normal completion both connections are released, and the next call to
            ' CreateUpdateDB reopens con.
            myDBcon.Close()
            myDBcon.Dispose()
            myDBcon = Nothing
            con.Close()
            con.Dispose()
            con = Nothing
        Catch ex As Exception
            ' tName, DBName and fName hold whatever values they had when the error arose, which
            ' shows where the run stopped.
            MsgBox(Err.Description & vbCrLf &
                     "LEVEL NO : " & Levelid & vbCrLf &
                     "Database : " & DBName & vbCrLf &
                     "Table: " & tName & vbCrLf &
                     "Field : " & fName, MsgBoxStyle.Critical, "ERROR")
            ' Connections are only closed here and not set to Nothing. selectDb disposes myDBcon
            ' on its next use.
            If myDBcon IsNot Nothing Then myDBcon.Close()
            If con IsNot Nothing Then con.Close()
        End Try
    End Sub
End Module
End Namespace
