' Brings per-record target databases into line with component rows held in a source database
' opened from the data folder. CreateExportFile picks a folder by mode (1 to 4) and creates an
' empty file named ExportFileName there. If that file already existed, it stops. Otherwise it
' shows WaitForm and runs ImportDatabase, which walks each report for the mode. For each report,
' OpenTargetDatabase copies a template database into the mode's folder and opens it. Each
' subject's table there then either gets a statement assembled from all component rows or gets
' statements for the components that have no matching column. sourceConnection and
' targetConnection are shared module state: ImportDatabase must open the source before QueryInt
' and OpenTargetDatabase run, and OpenTargetDatabase replaces the target connection once per
' report. SetOperator keeps currentOperator in step with each component row while statements are
' assembled.
Imports Localization

Namespace App.Forms
Module DataSyncModule
    ''' <summary>
    ''' Source connection used by QueryInt, OpenTargetDatabase and ImportDatabase. ImportDatabase
    ''' opens it and sets it back to Nothing on a normal finish or an early exit, so the other two
    ''' only work while an import is running.
    ''' </summary>
    Private sourceConnection As System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' Module-level command and reader shared by OpenTargetDatabase and ImportDatabase. Each
    ''' assignment in either method replaces the previous object.
    ''' </summary>
    Private dbCommand As System.Data.OleDb.OleDbCommand
    Private dbReader As System.Data.OleDb.OleDbDataReader
    ''' <summary>
    ''' Connection to the current report's database copy. OpenTargetDatabase assigns it and
    ''' ImportDatabase runs every fill, statement and helper call for that report against it.
    ''' </summary>
    Private targetConnection As System.Data.OleDb.OleDbConnection

    ''' <summary>
    ''' Fragment placed after each column name in assembled statements. SetOperator overwrites it,
    ''' and leaves it unchanged for codes it does not recognise.
    ''' </summary>
    Private currentOperator As String = StringTable.A

    Public DataFolderName As String = StringTable.Text30645
    Public DefaultSourcePath As String = StringTable.Text30646
    Public ImportFolderPath As String = StringTable.Text30647
    ''' <summary>
    ''' CreateExportFile looks for this name in the mode's folder. If the file is present, it
    ''' returns before any import starts.
    ''' </summary>
    Public ExportFileName As String = StringTable.Text30648
    Public ValidateOnLoad As Boolean = True
    Public AutoRefresh As Boolean = True
    Public EmptyText As String = StringTable.A
    Public PendingText As String = StringTable.A
    Public IsActive As Boolean = True
    Public SecondaryFolderName As String = StringTable.Text30649
    Public LogFileName As String = StringTable.GetTableString26906
    ''' <summary>
    ''' Assigning the integer 0 to a String stores "0" through implicit conversion.
    ''' </summary>
    Public ZeroText As String = 0
    Public ArchiveSuffix As String = StringTable.Text30650
    Public BackupSuffix As String = StringTable.Text30651
    Public IsLoaded As Boolean = True
    Public LoadCount As Integer = 0

    ''' <summary>
    ''' Maps a component row's field-1 code to the fragment kept in currentOperator, comparing on
    ''' the upper-cased value so case in the data does not matter. Text30652 and Text30653 both
    ''' become CachedString5284, GetText15606 and Text30654 are kept as they are, and
    ''' LookupString16940 becomes Text30655. Any other code leaves currentOperator as the previous
    ''' row set it.
    ''' </summary>
    Public Sub SetOperator(value As String)
        value = UCase(value)
        If value = StringTable.Text30652 Or value = StringTable.Text30653 Then
            currentOperator = StringTable.CachedString5284
        ElseIf value = StringTable.GetText15606 Then
            currentOperator = StringTable.GetText15606
        ElseIf value = StringTable.Text30654 Then
            currentOperator = StringTable.Text30654
        ElseIf value = StringTable.LookupString16940 Then
            currentOperator = StringTable.Text30655
        End If
    End Sub

    ''' <summary>
    ''' Runs sql on sourceConnection and returns column 0 of the first row, converted implicitly to
    ''' Integer. Any exception is swallowed, such as a closed connection, bad SQL, DBNull or a
    ''' non-numeric value. The function then falls off its end, which in VB returns the default 0;
    ''' ImportDatabase treats 0 as nothing to process.
    ''' </summary>
    Public Function QueryInt(sql As String) As Integer
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim rdr As System.Data.OleDb.OleDbDataReader

        cmd = New System.Data.OleDb.OleDbCommand(sql, sourceConnection)
        Try
            rdr = cmd.ExecuteReader
            ' Read's result is not checked. With no rows, Item(0) throws and the Catch turns that
            ' into a 0 result.
            rdr.Read()
            Return rdr.Item(0)
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Looks up the database file name for the given mode and record id (field 0 of the first row).
    ''' It ensures a copy of the template DataFolder &amp; Text30658 exists under that name in the
    ''' mode's folder, then opens targetConnection on it. The folders are: mode 1 DataHelpers.agju,
    ''' 2 ArchiveRoot, 3 BasePath, 4 CurrentPath. Modes 2 to 4 create their folder if it is missing;
    ''' mode 1 expects it to exist. An existing copy is never overwritten, so data already in it
    ''' survives later imports.
    ''' </summary>
    Private Sub OpenTargetDatabase(mode As Integer, recordId As Integer)
        Dim info As System.IO.FileInfo

        ' This query runs outside the Try. A failure here (source not open, bad SQL) propagates to
        ' ImportDatabase's outer Catch, not to this method's message box.
        dbCommand = New System.Data.OleDb.OleDbCommand(StringTable.Text30656 & mode & StringTable.Text30657 & recordId, sourceConnection)
        dbReader = dbCommand.ExecuteReader
        ' Only the first row is used. If there is none, the Item(0) access inside the Try throws
        ' and the Catch shows it.
        dbReader.Read()

        Try
            ' The template's attributes are reset to Normal before it serves as the copy source,
            ' which clears flags such as read-only.
            If My.Computer.FileSystem.FileExists(DataHelpers.DataFolder & StringTable.Text30658) Then
                info = My.Computer.FileSystem.GetFileInfo(DataHelpers.DataFolder & StringTable.Text30658)
                info.Attributes = IO.FileAttributes.Normal
            End If

            ' A DBNull file name, or a mode outside 1 to 4, leaves targetConnection as it was. The
            ' Open below then acts on the previous report's connection or on Nothing, and the
            ' resulting exception goes to the message box.
            If Not IsDBNull(dbReader.Item(0)) Then
                If mode = 1 Then
                    ' The copy is made only when the target file is absent. Mode 1 does not create
                    ' DataHelpers.agju, so a missing folder makes File.Copy throw into the Catch.
                    If Not System.IO.File.Exists(DataHelpers.agju & StringTable.GetString1043() & dbReader.Item(0).ToString) Then
                        System.IO.File.Copy(DataHelpers.DataFolder & StringTable.Text30658, DataHelpers.agju & StringTable.GetString1043() & dbReader.Item(0).ToString)
                    End If

                    ' All four modes build the connection string from the same GetString1037
                    ' prefix and the Text30659, StatusFiles.TitleText and Sc tail; only the folder
                    ' differs.
                    targetConnection = New System.Data.OleDb.OleDbConnection(StringTable.GetString1037 & DataHelpers.agju & StringTable.GetString1043() & dbReader.Item(0).ToString & StringTable.Text30659 & StatusFiles.TitleText & StringTable.Sc)
                ElseIf mode = 2 Then
                    ' A freshly created folder cannot hold the file yet, so the copy there is
                    ' unconditional. The Else branch copies only when the file is missing. Modes 3
                    ' and 4 repeat this pattern with BasePath and CurrentPath.
                    If Not System.IO.Directory.Exists(DataHelpers.ArchiveRoot) Then
                        System.IO.Directory.CreateDirectory(DataHelpers.ArchiveRoot)
                        System.IO.File.Copy(DataHelpers.DataFolder & StringTable.Text30658, DataHelpers.ArchiveRoot & StringTable.GetString1043() & dbReader.Item(0).ToString)
                    Else
                        If Not System.IO.File.Exists(DataHelpers.ArchiveRoot & StringTable.GetString1043() & dbReader.Item(0).ToString) Then
                            System.IO.File.Copy(DataHelpers.DataFolder & StringTable.Text30658, DataHelpers.ArchiveRoot & StringTable.GetString1043() & dbReader.Item(0).ToString)
                        End If
                    End If

                    targetConnection = New System.Data.OleDb.OleDbConnection(StringTable.GetString1037 & DataHelpers.ArchiveRoot & StringTable.GetString1043() & dbReader.Item(0).ToString & StringTable.Text30659 & StatusFiles.TitleText & StringTable.Sc)
                ElseIf mode = 3 Then
                    If Not System.IO.Directory.Exists(DataHelpers.BasePath) Then
                        System.IO.Directory.CreateDirectory(DataHelpers.BasePath)
                        System.IO.File.Copy(DataHelpers.DataFolder & StringTable.Text30658, DataHelpers.BasePath & StringTable.GetString1043() & dbReader.Item(0).ToString)
                    Else
                        If Not System.IO.File.Exists(DataHelpers.BasePath & StringTable.GetString1043() & dbReader.Item(0).ToString) Then
                            System.IO.File.Copy(DataHelpers.DataFolder & StringTable.Text30658, DataHelpers.BasePath & StringTable.GetString1043() & dbReader.Item(0).ToString)
                        End If
                    End If

                    targetConnection = New System.Data.OleDb.OleDbConnection(StringTable.GetString1037 & DataHelpers.BasePath & StringTable.GetString1043() & dbReader.Item(0).ToString & StringTable.Text30659 & StatusFiles.TitleText & StringTable.Sc)
                ElseIf mode = 4 Then
                    If Not System.IO.Directory.Exists(DataHelpers.CurrentPath) Then
                        System.IO.Directory.CreateDirectory(DataHelpers.CurrentPath)
                        System.IO.File.Copy(DataHelpers.DataFolder & StringTable.Text30658, DataHelpers.CurrentPath & StringTable.GetString1043() & dbReader.Item(0).ToString)
                    Else
                        If Not System.IO.File.Exists(DataHelpers.CurrentPath & StringTable.GetString1043() & dbReader.Item(0).ToString) Then
                            System.IO.File.Copy(DataHelpers.DataFolder & StringTable.Text30658, DataHelpers.CurrentPath & StringTable.GetString1043() & dbReader.Item(0).ToString)
                        End If
                    End If

                    targetConnection = New System.Data.OleDb.OleDbConnection(StringTable.GetString1037 & DataHelpers.CurrentPath & StringTable.GetString1043() & dbReader.Item(0).ToString & StringTable.Text30659 & StatusFiles.TitleText & StringTable.Sc)
                End If
            End If
            ' Any failure is shown with Err.Source as the caption and the method returns normally.
            ' ImportDatabase then carries on with whatever targetConnection now holds.
            targetConnection.Open()
        Catch
            MsgBox(Err.Description, vbInformation + vbOKOnly, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Creates an empty file named ExportFileName in the mode's folder, then runs the import for
    ''' that mode behind WaitForm. The folders are: 1 DataHelpers.agjv, 2 ArchiveRoot, 3 BasePath, 4
    ''' CurrentPath; the last three are created if missing. If the file already exists the method
    ''' returns at once, so the import runs only the first time for a given folder. Deleting the
    ''' file allows it to run again.
    ''' </summary>
    Public Sub CreateExportFile(mode As Integer)
        Dim writer As System.IO.StreamWriter

        ' writer stays Nothing for a mode outside 1 to 4. The Close below then throws, the empty
        ' Catch swallows it, and the import still runs with that mode.
        writer = Nothing
        Try
            If mode = 1 Then
                If My.Computer.FileSystem.FileExists(DataHelpers.agjv & StringTable.GetString1043 & ExportFileName) Then
                    Exit Sub
                Else
                    writer = System.IO.File.CreateText(DataHelpers.agjv & StringTable.GetString1043 & ExportFileName)
                End If
            ElseIf mode = 2 Then
                If Not My.Computer.FileSystem.DirectoryExists(DataHelpers.ArchiveRoot) Then
                    My.Computer.FileSystem.CreateDirectory(DataHelpers.ArchiveRoot)
                End If

                If My.Computer.FileSystem.FileExists(DataHelpers.ArchiveRoot & StringTable.GetString1043 & ExportFileName) Then
                    Exit Sub
                Else
                    writer = System.IO.File.CreateText(DataHelpers.ArchiveRoot & StringTable.GetString1043 & ExportFileName)
                End If
            ElseIf mode = 3 Then
                If Not My.Computer.FileSystem.DirectoryExists(DataHelpers.BasePath) Then
                    My.Computer.FileSystem.CreateDirectory(DataHelpers.BasePath)
                End If

                If My.Computer.FileSystem.FileExists(DataHelpers.BasePath & StringTable.GetString1043 & ExportFileName) Then
                    Exit Sub
                Else
                    writer = System.IO.File.CreateText(DataHelpers.BasePath & StringTable.GetString1043 & ExportFileName)
                End If
            ElseIf mode = 4 Then
                If Not My.Computer.FileSystem.DirectoryExists(DataHelpers.CurrentPath) Then
                    My.Computer.FileSystem.CreateDirectory(DataHelpers.CurrentPath)
                End If

                If My.Computer.FileSystem.FileExists(DataHelpers.CurrentPath & StringTable.GetString1043 & ExportFileName) Then
                    Exit Sub
                Else
                    writer = System.IO.File.CreateText(DataHelpers.CurrentPath & StringTable.GetString1043 & ExportFileName)
                End If
            End If

            ' Only the file's existence matters; nothing is written to it. An I/O error such as a
            ' missing agjv folder in mode 1 is swallowed, and the import still proceeds.
            writer.Close()
        Catch
        End Try

        ' Refresh makes the label and progress bar paint before the long synchronous import
        ' starts. ImportDatabase's early exit also closes WaitForm.
        WaitForm.Show()
        WaitForm.lblWait.Refresh()
        WaitForm.ProgressBar1.Refresh()
        ImportDatabase(StringTable.Text30660, mode)
        WaitForm.Close()
    End Sub

    ''' <summary>
    ''' Walks each report for the mode in the source database. For each report it opens the report's
    ''' target copy and processes the subject tables in it against their component rows. Each
    ''' subject's existing table is read first. If that read fails with error 5, a statement is
    ''' assembled from all component rows, run, and the subject is finished. Otherwise, for each
    ''' component row whose name matches no column caption, a statement is run plus two
    ''' DataHelpers.A calls carrying a default value. An error that reaches the outer Catch stops
    ''' the whole import.
    ''' </summary>
    Public Sub ImportDatabase(fileName As String, mode As Integer)
        ' These are kept at method scope so both error messages can name the report, subject and
        ' component in progress.
        Dim subjectName As String = StringTable.A
        Dim componentName As String = StringTable.A
        Dim reportName As String = StringTable.A

        Try
            ' The source file is DataFolder & GetString1043 & fileName, followed by Text30661. The
            ' connection is stored in the module field so QueryInt and OpenTargetDatabase can use
            ' it.
            sourceConnection = New System.Data.OleDb.OleDbConnection(StringTable.GetString1037 & DataHelpers.DataFolder & StringTable.GetString1043 & fileName & StringTable.Text30661)
            sourceConnection.Open()

            Dim createSql As String = StringTable.A
            Dim adapter As New System.Data.OleDb.OleDbDataAdapter
            Dim createCommand As New System.Data.OleDb.OleDbCommand
            Dim dataReader As System.Data.OleDb.OleDbDataReader
            Dim table As New System.Data.DataTable
            Dim colIndex As Integer = 0
            Dim i As Integer = 0
            Dim j As Integer = 0
            Dim matchCount As Integer = 0

            'GET MAX OF ID RAPORT
            Dim reportCount As Integer
            ' QueryInt returns 0 both for an empty result and for any query error, so either case
            ' ends the import here.
            reportCount = QueryInt(StringTable.Text30662 & mode)

            ' This early exit closes WaitForm itself as well as the source connection.
            If reportCount = 0 Then
                sourceConnection.Close()
                sourceConnection.Dispose()
                sourceConnection = Nothing
                WaitForm.Close()
                Exit Sub
            End If

            Dim subjectCount As Integer = 0
            Dim componentCount As Integer = 0
            ' The arrays are sized from the count query: reportCount = 3 gives indices 0 to 2. If
            ' the list query returns more rows than that, the index error ends the import through
            ' the outer Catch.
            Dim reportIds(reportCount - 1) As Integer
            Dim reportNames(reportCount - 1) As String
            i = 0

            dbCommand = New System.Data.OleDb.OleDbCommand(StringTable.Text30663() & mode, sourceConnection)
            dataReader = dbCommand.ExecuteReader
            Do While dataReader.Read
                reportIds(i) = dataReader.Item(0)
                reportNames(i) = dataReader.Item(1)
                i += 1
            Loop

            ' The bar is first scaled to reports. Each subject then resets Value and Maximum to
            ' its component count, so from the first subject on the bar tracks the current
            ' subject's components.
            WaitForm.ProgressBar1.Maximum = reportCount

            For r As Short = 0 To reportCount - 1
                'SET ID RAPORT AT INFO SIAPA YANG SEDANG DATA DIPROSES
                reportName = reportNames(r).ToString
                ' Replaces targetConnection with this report's copy; all subject work below runs
                ' on it.
                OpenTargetDatabase(mode, reportIds(r))

                'MENGIDENTIFIKASI ID MATA PELAJARAN
                subjectCount = QueryInt(StringTable.Text30664 & reportIds(r))
                ' subjectCount = 0 declares arrays with upper bound -1, which are empty, so the
                ' subject loop below does not run.
                Dim subjectIds(subjectCount - 1) As Integer
                Dim subjectNames(subjectCount - 1) As String
                i = 0
                dbCommand = New System.Data.OleDb.OleDbCommand(StringTable.Text30665 & reportIds(r), sourceConnection)
                dataReader = dbCommand.ExecuteReader
                Do While dataReader.Read
                    subjectIds(i) = dataReader.Item(0)
                    subjectNames(i) = dataReader.Item(1)
                    i += 1
                Loop

                'MENGOLAH SETIAP MATA PELAJARAN
                For i = 0 To subjectCount - 1
                    ' This label is used only in the error messages: the subject name wrapped in
                    ' GetStringSlot2350 and GetStringSlot2359.
                    subjectName = StringTable.GetStringSlot2350 & subjectNames(i).ToString & StringTable.GetStringSlot2359
                    j = 0

                    'MENGIDENTIFIKASI KOMPONEN PELAJARAN
                    componentCount = QueryInt(StringTable.Text30666 & subjectIds(i))
                    Dim componentNames(componentCount - 1) As String
                    ' Component rows are read by count rather than until Read returns False. If
                    ' fewer rows come back than componentCount, Item(0) throws into the outer
                    ' Catch.
                    dbCommand = New System.Data.OleDb.OleDbCommand(StringTable.Text30667 & subjectIds(i) & StringTable.Text30668, sourceConnection)
                    dataReader = dbCommand.ExecuteReader

                    For j = 0 To componentCount - 1
                        dataReader.Read()
                        componentNames(j) = dataReader.Item(0)
                    Next

                    'INISIALISASI DATA SISWA
                    Try
                        ' A fresh DataTable per subject holds only this table's columns and rows.
                        ' Its column captions are what the matching step below compares against.
                        table = New System.Data.DataTable
                        adapter = New System.Data.OleDb.OleDbDataAdapter(StringTable.ResourceString14246 & Trim(subjectNames(i)) & StringTable.GetStringSlot2359, targetConnection)
                        adapter.Fill(table)
                    Catch
                        ' Only error 5 leads to the assembly below. Any other fill error skips
                        ' this block and continues to the value phase with whatever columns the
                        ' table holds, so rows there may all count as unmatched.
                        If Err.Number = 5 Then
                            ' createSql starts with Text30669, the trimmed subject name and
                            ' Text30670. Each component row then appends one fragment, and
                            ' Text30677 closes the statement.
                            createSql = StringTable.Text30669 & Trim(subjectNames(i)) & StringTable.Text30670

                            'MENENTUKAN JUMLAH PENILAIAN UAS
                            componentCount = QueryInt(StringTable.Text30666 & subjectIds(i))
                            dbCommand = New System.Data.OleDb.OleDbCommand(StringTable.Text30671 & subjectIds(i) & StringTable.Text30668, sourceConnection)
                            dataReader = dbCommand.ExecuteReader
                            j = 0

                            'MEMIDENTIFIKASI MASING-MASING KOMPONEN
                            Do While dataReader.Read
                                componentName = dataReader.Item(0).ToString
                                SetOperator(UCase(dataReader.Item(1).ToString))
                                ' Worked example: field 2 = "100" gives Val 100, so scaleValue
                                ' "100" > 0 and scaleText = cz & "100" & GetStringSlot2592. An
                                ' empty or non-numeric field 2 gives Val 0 and an empty scaleText.
                                Dim scaleValue As String = 0

                                'Mengetahui global sistem penilaian Mapel
                                scaleValue = Val(dataReader.Item(2).ToString)

                                '--> Mengidentifikasi skala sistem
                                Dim scaleText As String = IIf(scaleValue > 0, StringTable.cz & dataReader.Item(2).ToString & StringTable.GetStringSlot2592, StringTable.A)

                                ' When field 4 is false, the first fragment puts field 2 directly
                                ' between PK and GetStringSlot2592, while later fragments use
                                ' scaleText instead. When field 4 is true, every position uses PK,
                                ' field 2 and Text30672.
                                If UCase(dataReader.Item(1).ToString) = StringTable.GetText15606 Then
                                    If j = 0 Then
                                        ' Field 4's text is converted implicitly to Boolean, so it
                                        ' must read as True, False or a number. Anything else
                                        ' throws here, inside the Catch block, and reaches the
                                        ' outer Catch that ends the import.
                                        If dataReader.Item(4).ToString Then
                                            createSql = createSql & dataReader.Item(0).ToString & StringTable.GetString1155 & currentOperator & StringTable.PK & dataReader.Item(2).ToString & StringTable.Text30672
                                        Else
                                            ' A field 3 equal to GetString1155 or empty is treated
                                            ' as no value. Otherwise it is appended after
                                            ' Text30673 at the first position, or after Text30674
                                            ' at later positions.
                                            If dataReader.Item(3).ToString = StringTable.GetString1155 Or dataReader.Item(3).ToString = StringTable.A Then
                                                createSql = createSql & dataReader.Item(0).ToString & StringTable.GetString1155 & currentOperator & StringTable.PK & dataReader.Item(2).ToString & StringTable.GetStringSlot2592
                                            Else
                                                createSql = createSql & dataReader.Item(0).ToString & StringTable.GetString1155 & currentOperator & StringTable.PK & dataReader.Item(2).ToString & StringTable.Text30673 & dataReader.Item(3).ToString
                                            End If
                                        End If
                                    ElseIf j = componentCount - 1 Then
                                        If dataReader.Item(4).ToString Then
                                            createSql = createSql & StringTable.GetString1076 & dataReader.Item(0).ToString & StringTable.GetString1155 & currentOperator & StringTable.PK & dataReader.Item(2).ToString & StringTable.Text30672
                                        Else
                                            If dataReader.Item(3).ToString = StringTable.GetString1155 Or dataReader.Item(3).ToString = StringTable.A Then
                                                createSql = createSql & StringTable.GetString1076 & dataReader.Item(0).ToString & StringTable.GetString1155 & currentOperator & StringTable.GetString1155 & scaleText
                                            Else
                                                createSql = createSql & StringTable.GetString1076 & dataReader.Item(0).ToString & StringTable.GetString1155 & currentOperator & StringTable.GetString1155 & scaleText & StringTable.Text30674 & dataReader.Item(3).ToString
                                            End If
                                        End If
                                    Else
                                        If dataReader.Item(4).ToString Then
                                            createSql = createSql & StringTable.GetString1076 & dataReader.Item(0).ToString & StringTable.GetString1155 & currentOperator & StringTable.PK & dataReader.Item(2).ToString & StringTable.Text30672
                                        Else
                                            If dataReader.Item(3).ToString.ToString = StringTable.GetString1155 Or dataReader.Item(3).ToString = StringTable.A Then
                                                createSql = createSql & StringTable.GetString1076 & dataReader.Item(0).ToString & StringTable.GetString1155 & currentOperator & StringTable.GetString1155 & scaleText
                                            Else
                                                createSql = createSql & StringTable.GetString1076 & dataReader.Item(0).ToString & StringTable.GetString1155 & currentOperator & StringTable.GetString1155 & scaleText & StringTable.Text30674 & dataReader.Item(3).ToString
                                            End If
                                        End If
                                    End If
                                ElseIf UCase(dataReader.Item(1).ToString) = StringTable.LookupString16940 Then
                                    ' LookupString16940 rows add only the name and
                                    ' currentOperator, with nothing taken from fields 2 to 4.
                                    If j = 0 Then
                                        createSql = createSql & dataReader.Item(0).ToString & StringTable.GetString1155 & currentOperator
                                    ElseIf j = componentCount - 1 Then
                                        createSql = createSql & StringTable.GetString1076 & dataReader.Item(0).ToString & StringTable.GetString1155 & currentOperator
                                    Else
                                        createSql = createSql & StringTable.GetString1076 & dataReader.Item(0).ToString & StringTable.GetString1155 & currentOperator
                                    End If
                                Else
                                    ' Rows with any other code append Text30675 when field 4 is
                                    ' true. Otherwise they append field 3 after Text30676, unless
                                    ' field 3 is GetString1155 or empty.
                                    If j = 0 Then
                                        If dataReader.Item(4).ToString Then
                                            createSql = createSql & dataReader.Item(0).ToString & StringTable.GetString1155 & currentOperator & StringTable.Text30675
                                        Else
                                            If dataReader.Item(3).ToString = StringTable.GetString1155 Or dataReader.Item(3).ToString = StringTable.A Then
                                                createSql = createSql & dataReader.Item(0).ToString & StringTable.GetString1155 & currentOperator & StringTable.GetString1155
                                            Else
                                                createSql = createSql & dataReader.Item(0).ToString & StringTable.GetString1155 & currentOperator & StringTable.Text30676 & dataReader.Item(3).ToString
                                            End If
                                        End If
                                    ElseIf j = componentCount - 1 Then
                                        If dataReader.Item(4).ToString Then
                                            createSql = createSql & StringTable.GetString1076 & dataReader.Item(0).ToString & StringTable.GetString1155 & currentOperator & StringTable.Text30675
                                        Else
                                            If dataReader.Item(3).ToString = StringTable.GetString1155 Or dataReader.Item(3).ToString = StringTable.A Then
                                                createSql = createSql & StringTable.GetString1076 & dataReader.Item(0).ToString & StringTable.GetString1155 & currentOperator & StringTable.GetString1155
                                            Else
                                                createSql = createSql & StringTable.GetString1076 & dataReader.Item(0).ToString & StringTable.GetString1155 & currentOperator & StringTable.Text30676 & dataReader.Item(3).ToString
                                            End If
                                        End If
                                    Else
                                        If dataReader.Item(4).ToString Then
                                            createSql = createSql & StringTable.GetString1076 & dataReader.Item(0).ToString & StringTable.GetString1155 & currentOperator & StringTable.Text30675
                                        Else
                                            If dataReader.Item(3).ToString = StringTable.GetString1155 Or dataReader.Item(3).ToString = StringTable.A Then
                                                createSql = createSql & StringTable.GetString1076 & dataReader.Item(0).ToString & StringTable.GetString1155 & currentOperator & StringTable.GetString1155
                                            Else
                                                createSql = createSql & StringTable.GetString1076 & dataReader.Item(0).ToString & StringTable.GetString1155 & currentOperator & StringTable.Text30676 & dataReader.Item(3).ToString
                                            End If
                                        End If
                                    End If
                                End If
                                ' j advances once per row read, so which fragment counts as first
                                ' depends on read order.
                                j += 1
                            Loop

                            ' The closing fragment is appended once after all rows, even when no
                            ' row was read.
                            createSql = createSql & StringTable.Text30677

                            Try
                                ' A failing statement only shows a message naming mode, report,
                                ' subject and component; processing moves on to the next subject.
                                createCommand = New System.Data.OleDb.OleDbCommand(createSql, targetConnection)
                                createCommand.ExecuteNonQuery()
                            Catch
                                MsgBox(Err.Description & StringTable.Text30678 & mode & StringTable.Text30679 & reportName & StringTable.Text30680 & subjectName & StringTable.Text30681 & componentName, vbCritical + vbOKOnly, StringTable.GetString1067)
                            End Try

                            ' Skips the value phase, so a subject handled here is not compared
                            ' column by column in the same import.
                            Continue For
                        End If
                    End Try

                    'MENGOLAH NILAI UAS
                    dbCommand = New System.Data.OleDb.OleDbCommand(StringTable.Text30682 & subjectIds(i) & StringTable.Text30668, sourceConnection)
                    ' componentCount from the earlier count query bounds both the progress bar and
                    ' the matching loop for these rows.
                    dataReader = dbCommand.ExecuteReader
                    j = 0
                    WaitForm.ProgressBar1.Value = 0
                    WaitForm.ProgressBar1.Maximum = componentCount
                    ' The array entry itself is replaced by the wrapped name, so every
                    ' Trim(subjectNames(i)) below uses the GetStringSlot2350 and GetStringSlot2359
                    ' form.
                    subjectNames(i) = StringTable.GetStringSlot2350 & subjectNames(i) & StringTable.GetStringSlot2359

                    Do While dataReader.Read
                        SetOperator(UCase(dataReader.Item(1).ToString))
                        componentName = dataReader.Item(0).ToString
                        ' matchCount is reset per row. It ends at 1 when field 0 matches a column
                        ' caption and at 0 otherwise.
                        matchCount = 0

                        ' The inner scan does not use j, so each pass repeats the same comparison,
                        ' and the outer loop exits after the first match. With componentCount = 0
                        ' neither loop runs, matchCount stays 0 and the row is handled as missing.
                        For j = 0 To componentCount - 1
                            For colIndex = 0 To table.Columns.Count - 1
                                ' Field 0 is passed to the Microsoft.VisualBasic.Strings function
                                ' named by GetString4957, called by late binding on the shared
                                ' type with no instance. The result is compared with the
                                ' lower-cased caption.
                                If Microsoft.VisualBasic.CompilerServices.NewLateBinding.LateGet(Nothing, GetType(Strings), StringTable.GetString4957, New Object() {dataReader.Item(0)}, Nothing, Nothing, Nothing) = LCase(table.Columns(colIndex).Caption) Then
                                    matchCount += 1
                                    Exit For
                                End If
                            Next
                            If matchCount >= 1 Then
                                Exit For
                            End If
                        Next

                        ' For an unmatched component, a statement is built on targetConnection
                        ' from the trimmed table name, field 0 and currentOperator, with a tail
                        ' that depends on the field-1 code. defaultValue is chosen for the
                        ' follow-up DataHelpers.A call.
                        If matchCount = 0 Then
                            Dim defaultValue As Object = Nothing
                            If dataReader.Item(1).ToString.ToUpper = StringTable.GetText15606 Then
                                '--> Mengidentifikasi skala sistem
                                Dim scaleValue As String = 0
                                Dim scaleText As String

                                '--> Mengetahui global sistem penilaian Mapel 
                                scaleValue = Val(dataReader.Item(2).ToString)

                                '--> Mengidentifikasi skala sistem
                                scaleText = IIf(scaleValue > 0, StringTable.cz & dataReader.Item(2).ToString & StringTable.GetStringSlot2592, StringTable.A)

                                ' A DBNull field 3 gives defaultValue Text30683 and a statement
                                ' with no field-3 part. Otherwise field 3 is wrapped in
                                ' GetString1059 on both sides for defaultValue and appended after
                                ' Text30674 in the statement.
                                If IsDBNull(dataReader.Item(3)) Then
                                    '--> Mengidentifikasi Skala Sistem
                                    defaultValue = StringTable.Text30683
                                    dbCommand = New System.Data.OleDb.OleDbCommand(StringTable.Text30684 & Trim(subjectNames(i)) & StringTable.Text30685 & dataReader.Item(0) & StringTable.GetString1155 & currentOperator & StringTable.GetString1155 & scaleText & StringTable.Text30686, targetConnection)
                                Else
                                    '--> Untuk keterangan Predikat Kualitatif
                                    defaultValue = StringTable.GetString1059 & dataReader.Item(3) & StringTable.GetString1059
                                    dbCommand = New System.Data.OleDb.OleDbCommand(StringTable.Text30684 & Trim(subjectNames(i)) & StringTable.Text30685 & dataReader.Item(0) & StringTable.GetString1155 & currentOperator & StringTable.GetString1155 & scaleText & StringTable.Text30674 & dataReader.Item(3) & StringTable.Text30686, targetConnection)
                                End If
                            ElseIf dataReader.Item(1).ToString.ToUpper = StringTable.LookupString16940 Then
                                ' Here defaultValue is the Boolean False, or field 3 as read. The
                                ' statement carries field 3, converted to Boolean, only when it is
                                ' not DBNull.
                                If IsDBNull(dataReader.Item(3)) Then
                                    defaultValue = False
                                    dbCommand = New System.Data.OleDb.OleDbCommand(StringTable.Text30684 & Trim(subjectNames(i)) & StringTable.Text30685 & dataReader.Item(0) & StringTable.GetString1155 & currentOperator, targetConnection)
                                Else
                                    dbCommand = New System.Data.OleDb.OleDbCommand(StringTable.Text30684 & Trim(subjectNames(i)) & StringTable.Text30685 & dataReader.Item(0) & StringTable.GetString1155 & currentOperator & StringTable.Text30674 & CType(dataReader.Item(3), Boolean) & StringTable.GetString1155 & StringTable.Text30687, targetConnection)
                                    defaultValue = dataReader.Item(3)
                                End If
                            ElseIf dataReader.Item(1).ToString.ToUpper = StringTable.Text30654 Then
                                ' DBNull and blank field 3 are handled alike: both use Text30688
                                ' parsed by DateHelper.ParseToDateString. Otherwise field 3 itself
                                ' is parsed. GetString1016 wraps the date on both sides.
                                If IsDBNull(dataReader.Item(3)) Then
                                    defaultValue = StringTable.GetString1016 & DateHelper.ParseToDateString(StringTable.Text30688) & StringTable.GetString1016
                                    dbCommand = New System.Data.OleDb.OleDbCommand(StringTable.Text30684 & Trim(subjectNames(i)) & StringTable.Text30685 & dataReader.Item(0) & StringTable.GetString1155 & currentOperator & StringTable.Text30687, targetConnection)
                                ElseIf dataReader.Item(3).ToString.Trim = StringTable.A Then
                                    defaultValue = StringTable.GetString1016 & DateHelper.ParseToDateString(StringTable.Text30688) & StringTable.GetString1016
                                    dbCommand = New System.Data.OleDb.OleDbCommand(StringTable.Text30684 & Trim(subjectNames(i)) & StringTable.Text30685 & dataReader.Item(0) & StringTable.GetString1155 & currentOperator & StringTable.Text30687, targetConnection)
                                Else
                                    defaultValue = StringTable.GetString1016 & DateHelper.ParseToDateString(dataReader.Item(3)) & StringTable.GetString1016
                                    dbCommand = New System.Data.OleDb.OleDbCommand(StringTable.Text30684 & Trim(subjectNames(i)) & StringTable.Text30685 & dataReader.Item(0) & StringTable.GetString1155 & currentOperator & StringTable.Text30674 & dataReader.Item(3) & StringTable.GetString1155 & StringTable.Text30687, targetConnection)
                                End If
                            Else
                                ' Any other code uses 0 for a DBNull or blank field 3, and
                                ' otherwise uses field 3 unchanged.
                                If IsDBNull(dataReader.Item(3)) Then
                                    defaultValue = 0
                                    dbCommand = New System.Data.OleDb.OleDbCommand(StringTable.Text30684 & Trim(subjectNames(i)) & StringTable.Text30685 & dataReader.Item(0) & StringTable.GetString1155 & currentOperator & StringTable.Text30687, targetConnection)
                                ElseIf dataReader.Item(3).ToString.Trim = StringTable.A Then
                                    defaultValue = 0
                                    dbCommand = New System.Data.OleDb.OleDbCommand(StringTable.Text30684 & Trim(subjectNames(i)) & StringTable.Text30685 & dataReader.Item(0) & StringTable.GetString1155 & currentOperator & StringTable.Text30687, targetConnection)
                                Else
                                    defaultValue = dataReader.Item(3)
                                    dbCommand = New System.Data.OleDb.OleDbCommand(StringTable.Text30684 & Trim(subjectNames(i)) & StringTable.Text30685 & dataReader.Item(0) & StringTable.GetString1155 & currentOperator & StringTable.Text30674 & dataReader.Item(3) & StringTable.GetString1155 & StringTable.Text30687, targetConnection)
                                End If
                            End If

                            ' This runs outside any inner Try, so a failing statement ends the
                            ' whole import through the outer Catch.
                            dbCommand.ExecuteNonQuery()
                            dbCommand.Dispose()
                            ' The text passed here joins Text30689, the table name, Text30690,
                            ' field 0, GetStringSlot2567 and defaultValue. That is why
                            ' defaultValue already carries its GetString1059 or GetString1016
                            ' wrapping where the type needs it.
                            DataHelpers.A(targetConnection, StringTable.Text30689 & Trim(subjectNames(i)) & StringTable.Text30690 & dataReader.Item(0) & StringTable.GetStringSlot2567 & defaultValue, True, True, StringTable.A)
                            DataHelpers.A(targetConnection, Trim(subjectNames(i)), StringTable.A)
                        End If
                        ' Advances once per component row, matched or not.
                        WaitForm.AdvanceProgress()
                    Loop

                    DataHelpers.A(dbCommand, dataReader, Nothing)
                    ' Clear removes rows only; the columns stay until the next subject assigns a
                    ' new DataTable.
                    table.Clear()
                    ' Besides one step per component row, the bar also advances once per subject
                    ' and once per report.
                    WaitForm.AdvanceProgress()
                Next
                WaitForm.AdvanceProgress()
            Next

            ' A normal finish closes both connections and sets the module fields to Nothing.
            targetConnection.Close()
            targetConnection.Dispose()
            targetConnection = Nothing
            sourceConnection.Close()
            sourceConnection.Dispose()
            sourceConnection = Nothing
        Catch
            ' An error reaching here abandons all remaining reports and subjects and leaves both
            ' connections as they were. The message names the mode, report, subject and component
            ' in progress.
            MsgBox(Err.Description & StringTable.Text30678 & mode & StringTable.Text30679 & reportName & StringTable.Text30680 & subjectName & StringTable.Text30681 & componentName, vbCritical + vbOKOnly, StringTable.GetString1067)
        End Try
    End Sub

End Module
End Namespace
