' Writes the table sections of a report into a new file, building the file path from data-folder,
' run, period and company values, and returns that path, or Nothing when an error occurs.
' WriteReport opens the file, writes the leading pieces, calls WriteSection for each section flag
' in index order 0, 4, 1, 5, 2, 6, 3, 7, then writes the closing pieces. WriteSection queries one
' table through OleDb and writes one block per row, with a section header before the first row.
' Both share the writer, a nesting level and a started flag by reference. AlternateLabels changes
' the file name, the query filter and which labels and columns appear.
Imports myGTOOL
Imports System.Data.OleDb
Imports Localization
Imports App.Forms

Namespace App
Module ReportWriter
    ''' <summary>
    ''' The eight constants index SectionEnabled: 0 to 3 are the header sections and 4 to 7 the
    ''' footer sections.
    ''' </summary>
    Public Const HeaderLevelOne As Integer = 0
    Public Const HeaderLevelTwo As Integer = 1
    Public Const HeaderLevelThree As Integer = 2
    Public Const HeaderLevelFour As Integer = 3
    Public Const FooterLevelOne As Integer = 4
    Public Const FooterLevelTwo As Integer = 5
    Public Const FooterLevelThree As Integer = 6
    Public Const FooterLevelFour As Integer = 7
    ''' <summary>
    ''' Eight flags, indexes 0 to 7, one per section constant above.
    ''' </summary>
    Public SectionEnabled(7) As Boolean
    ''' <summary>
    ''' When True, WriteReport adds GetString4994 to the file name and uses GetString4997 instead of
    ''' DefaultHeaderText. WriteSection then leaves GetString5000 out of the query condition and
    ''' skips the GetString4654 column.
    ''' </summary>
    Public AlternateLabels As Boolean = False
    ''' <summary>
    ''' Decides whether indentation and the CachedText1528 piece are written. WriteReport resets it
    ''' to False on every call.
    ''' </summary>
    Private PrettyPrint As Boolean = False

    Public Function WriteReport() As String
        ' Example: a RunCounter of 2024 gives the text "2024", and Mid(..., 3, 2) takes "24". A
        ' counter shorter than three characters contributes nothing.
        Dim fileName As String = DataHelpers.DataFolder & StringTable.GetString1043() & Mid(DataHelpers.RunCounter.ToString(), 3, 2) & StringTable.CachedText1435() & DataHelpers.PeriodYear & StringTable.GetString4993() & IIf(AlternateLabels, StringTable.GetString4994(), StringTable.EmptyText()) & StringTable.CachedText1435() & DataHelpers.CompanyTitle & StringTable.GetCachedString2872()
        Try

            ' The StreamWriter(path) constructor creates the file, or overwrites one that already
            ' exists.
            Dim writer As New System.IO.StreamWriter(fileName)
            Dim level As Integer = 0
            Dim indent As String = StringTable.EmptyText()

            ' With PrettyPrint False, every Space(n).Trim() below is an empty string, so no
            ' indentation is written. Every IIf also appends EmptyText instead of CachedText1528.
            PrettyPrint = False

            level = 1
            indent = Space(level * 2)
            indent = IIf(PrettyPrint, indent, indent.Trim())
            ' The opening piece is written with no indent, because the indent at level 1 trims
            ' away.
            writer.Write(StringTable.GetStringSlot2379() & IIf(PrettyPrint, StringTable.CachedText1528(), StringTable.EmptyText()))

            ' Level 2 is the level the sections start from; WriteSection changes it by reference
            ' and returns it unchanged when it finishes.
            level += 1
            indent = Space(level * 2)
            indent = IIf(PrettyPrint, indent, indent.Trim())
            writer.Write(indent & StringTable.GetString4995() & DataHelpers.CompanyTitle & StringTable.GetStringSlot2383() & IIf(PrettyPrint, StringTable.CachedText1528(), StringTable.EmptyText()))
            writer.Write(indent & StringTable.GetString4996() & IIf(AlternateLabels, StringTable.GetString4997(), StringTable.DefaultHeaderText()) & StringTable.GetStringSlot2383() & IIf(PrettyPrint, StringTable.CachedText1528(), StringTable.EmptyText()))
            writer.Write(indent & StringTable.GetString4998() & IIf(PrettyPrint, StringTable.CachedText1528(), StringTable.EmptyText()))

            ' The flag starts False, so the first section that has rows writes no GetString1076
            ' separator before its header; every later section does.
            Dim sectionStarted As Boolean = False

            ' Every flag is set True here, so whatever values a caller stored in SectionEnabled
            ' are overwritten, and each section below is attempted.
            For index As Integer = 0 To SectionEnabled.Length - 1
                SectionEnabled(index) = True
            Next

            Dim tableName, sectionName As String
            If SectionEnabled(HeaderLevelOne) Then
                tableName = StringTable.GetString4714()
                sectionName = StringTable.GetString4714()
                ' The table name and the section name are the same string for each section.
                ' WriteSection uses the first argument in its query and the second in the header
                ' and in its branch checks.
                WriteSection(tableName, sectionName, writer, level, sectionStarted)
            End If

            If SectionEnabled(FooterLevelOne) Then
                sectionName = StringTable.GetString4702()
                tableName = StringTable.GetString4702()
                ' The arguments are written in the other order here, but both hold the same value,
                ' so the call is unchanged.
                WriteSection(sectionName, tableName, writer, level, sectionStarted)
            End If

            If SectionEnabled(HeaderLevelTwo) Then
                tableName = StringTable.GetString4667()
                sectionName = StringTable.GetString4667()
                WriteSection(tableName, sectionName, writer, level, sectionStarted)
            End If

            If SectionEnabled(FooterLevelTwo) Then
                sectionName = StringTable.GetString4669()
                tableName = StringTable.GetString4669()
                WriteSection(sectionName, tableName, writer, level, sectionStarted)
            End If

            If SectionEnabled(HeaderLevelThree) Then
                tableName = StringTable.GetString4668()
                sectionName = StringTable.GetString4668()
                WriteSection(tableName, sectionName, writer, level, sectionStarted)
            End If

            If SectionEnabled(FooterLevelThree) Then
                sectionName = StringTable.GetString4670()
                tableName = StringTable.GetString4670()
                WriteSection(sectionName, tableName, writer, level, sectionStarted)
            End If

            If SectionEnabled(HeaderLevelFour) Then
                tableName = StringTable.GetString4715()
                sectionName = StringTable.GetString4715()
                WriteSection(tableName, sectionName, writer, level, sectionStarted)
            End If

            If SectionEnabled(FooterLevelFour) Then
                sectionName = StringTable.GetString4703()
                tableName = StringTable.GetString4703()
                WriteSection(sectionName, tableName, writer, level, sectionStarted)
            End If

            ' This brings level back to 1 after the sections. Neither closing write below uses the
            ' indent.
            level -= 1
            indent = Space(level * 2)
            indent = IIf(PrettyPrint, indent, indent.Trim())
            ' GetStringSlot2483 is written twice to close the report.
            writer.Write(StringTable.GetStringSlot2483() & IIf(PrettyPrint, StringTable.CachedText1528(), StringTable.EmptyText()))
            writer.Write(StringTable.GetStringSlot2483() & IIf(PrettyPrint, StringTable.CachedText1528(), StringTable.EmptyText()))

            writer.Close()

        Catch ex As Exception
            ' On failure the message is shown and Nothing is returned instead of the path.
            MsgBox(Err.Description)
            ' On any failure the writer is not closed here, and the caller receives Nothing
            ' instead of a path.
            Return Nothing
        End Try
        ' The path is returned only when every section and the Close call succeeded.
        Return fileName
    End Function

    ''' <summary>
    ''' Only level and started are changed and carried back to WriteReport. The return value is True
    ''' when the table gave at least one row, and WriteReport does not read it.
    ''' </summary>
    Private Function WriteSection(ByRef tableName As String, ByRef sectionName As String, ByRef writer As System.IO.StreamWriter, ByRef level As Integer, ByRef started As Boolean) As Boolean
        ' This stays False for an empty result, and then nothing at all is written for this
        ' section.
        WriteSection = False
        Try
            Dim condition As String = StringTable.EmptyText()
            Dim indent As String = StringTable.EmptyText()
            Dim headerIndex As Integer = 0
            Dim rowCount As Integer = 0
            ' The condition wraps the table name in fixed text and adds GetString5000 only when
            ' AlternateLabels is False.
            condition = StringTable.GetString4999() & tableName & StringTable.GetString1059() & IIf(AlternateLabels, StringTable.EmptyText(), StringTable.GetString5000())
            ' Db.connectionString is passed as the command's connection. ExecuteReader requires
            ' that connection to be open.
            Dim command As New OleDbCommand(StringTable.GetString5001() & condition & StringTable.GetString5002(), DataHelpers.Db.connectionString)
            Dim reader As OleDbDataReader = command.ExecuteReader()
            Try
            While reader.Read()
                indent = Space(level * 2)
                indent = IIf(PrettyPrint, indent, indent.Trim())

                ' headerIndex only marks the first row. The section header and the level step for
                ' the block happen once per section.
                If headerIndex = 0 Then
                    level += 1
                    ' A separator comes before the header only when an earlier section has already
                    ' written rows.
                    If started Then writer.Write(StringTable.GetString1076() & IIf(PrettyPrint, StringTable.CachedText1528(), StringTable.EmptyText()))
                    writer.Write(indent & StringTable.LazyString1976() & sectionName & StringTable.GetString5003() & IIf(PrettyPrint, StringTable.CachedText1528(), StringTable.EmptyText()))
                    started = True
                    WriteSection = True
                    headerIndex += 1
                End If

                level += 1
                indent = Space(level * 2)
                indent = IIf(PrettyPrint, indent, indent.Trim())
                ' The rows of one section are separated by writing GetString1076 before every row
                ' except the first.
                writer.Write(indent & IIf(rowCount > 0, StringTable.GetString1076(), StringTable.EmptyText()) & StringTable.GetStringSlot2379() & IIf(PrettyPrint, StringTable.CachedText1528(), StringTable.EmptyText()))

                level += 1
                indent = Space(level * 2)
                indent = IIf(PrettyPrint, indent, indent.Trim())
                ' Each field is a label, the column text and GetStringSlot2383. ToString turns a
                ' DBNull column into an empty value instead of failing.
                writer.Write(indent & StringTable.GetString5004() & reader(StringTable.GetStringSlot2616()).ToString() & StringTable.GetStringSlot2383() & IIf(PrettyPrint, StringTable.CachedText1528(), StringTable.EmptyText()))
                writer.Write(indent & StringTable.GetString5005() & reader(StringTable.GetString4662()).ToString() & StringTable.GetStringSlot2383() & IIf(PrettyPrint, StringTable.CachedText1528(), StringTable.EmptyText()))
                ' When the column equals GetString5007, the text GetString5008 is written instead.
                ' IIf evaluates both branches either way.
                writer.Write(indent & StringTable.GetString5006() & IIf(reader(StringTable.GetString4664()) = StringTable.GetString5007(), StringTable.GetString5008(), reader(StringTable.GetString4664()).ToString()) & StringTable.GetStringSlot2383() & IIf(PrettyPrint, StringTable.CachedText1528(), StringTable.EmptyText()))

                ' Sections whose name contains the GetString4667 or GetString4668 table names use
                ' the labels GetString5009 and GetString5010. All other sections use GetString5013
                ' and GetString5014.
                If sectionName.IndexOf(StringTable.GetString4667()) > -1 Or sectionName.IndexOf(StringTable.GetString4668()) > -1 Then
                    writer.Write(indent & StringTable.GetString5009() & reader(StringTable.GetString4666()).ToString() & StringTable.GetStringSlot2383() & IIf(PrettyPrint, StringTable.CachedText1528(), StringTable.EmptyText()))
                    writer.Write(indent & StringTable.GetString5010() & reader(StringTable.GetString4673()).ToString() & StringTable.GetStringSlot2383() & IIf(PrettyPrint, StringTable.CachedText1528(), StringTable.EmptyText()))

                    ' Within that branch, the GetString4700 and GetString4704 columns are added
                    ' only for sections named exactly GetString4669 or GetString4670.
                    If sectionName = StringTable.GetString4669() Or sectionName = StringTable.GetString4670() Then
                        writer.Write(indent & StringTable.GetString5011() & reader(StringTable.GetString4700()).ToString() & StringTable.GetStringSlot2383() & IIf(PrettyPrint, StringTable.CachedText1528(), StringTable.EmptyText()))
                        writer.Write(indent & StringTable.GetString5012() & reader(StringTable.GetString4704()).ToString() & StringTable.GetStringSlot2383() & IIf(PrettyPrint, StringTable.CachedText1528(), StringTable.EmptyText()))
                    End If

                Else

                    writer.Write(indent & StringTable.GetString5013() & reader(StringTable.GetString4666()).ToString() & StringTable.GetStringSlot2383() & IIf(PrettyPrint, StringTable.CachedText1528(), StringTable.EmptyText()))
                    writer.Write(indent & StringTable.GetString5014() & reader(StringTable.GetString4673()).ToString() & StringTable.GetStringSlot2383() & IIf(PrettyPrint, StringTable.CachedText1528(), StringTable.EmptyText()))

                    ' Here the same two extra columns are added only for sections named exactly
                    ' GetString4702 or GetString4703.
                    If sectionName = StringTable.GetString4702() Or sectionName = StringTable.GetString4703() Then
                        writer.Write(indent & StringTable.GetString5015() & reader(StringTable.GetString4700()).ToString() & StringTable.GetStringSlot2383() & IIf(PrettyPrint, StringTable.CachedText1528(), StringTable.EmptyText()))
                        writer.Write(indent & StringTable.GetString5016() & reader(StringTable.GetString4704()).ToString() & StringTable.GetStringSlot2383() & IIf(PrettyPrint, StringTable.CachedText1528(), StringTable.EmptyText()))
                    End If
                End If

                writer.Write(indent & StringTable.GetString5017() & reader(StringTable.GetString3826()).ToString() & StringTable.GetStringSlot2383() & IIf(PrettyPrint, StringTable.CachedText1528(), StringTable.EmptyText()))
                writer.Write(indent & StringTable.GetString5018() & reader(StringTable.GetString5019()).ToString() & StringTable.GetStringSlot2383() & IIf(PrettyPrint, StringTable.CachedText1528(), StringTable.EmptyText()))

                ' Val reads the leading number of the column text, so empty or non-numeric text
                ' gives 0. The value is rounded to 2 decimals with RoundType.四舍五入. These six
                ' numeric fields end with GetString1076 instead of GetStringSlot2383.
                writer.Write(indent & StringTable.GetString5020() & myGTOOL.NumTool.GetRoundedVal(Val(reader(StringTable.GetString4678()).ToString()), 2, NumTool.RoundType.四舍五入) & StringTable.GetString1076() & IIf(PrettyPrint, StringTable.CachedText1528(), StringTable.EmptyText()))
                writer.Write(indent & StringTable.GetString5021() & myGTOOL.NumTool.GetRoundedVal(Val(reader(StringTable.GetString4680()).ToString()), 2, NumTool.RoundType.四舍五入) & StringTable.GetString1076() & IIf(PrettyPrint, StringTable.CachedText1528(), StringTable.EmptyText()))
                writer.Write(indent & StringTable.GetString5022() & myGTOOL.NumTool.GetRoundedVal(Val(reader(StringTable.GetString3836()).ToString()), 2, NumTool.RoundType.四舍五入) & StringTable.GetString1076() & IIf(PrettyPrint, StringTable.CachedText1528(), StringTable.EmptyText()))
                writer.Write(indent & StringTable.GetString5023() & myGTOOL.NumTool.GetRoundedVal(Val(reader(StringTable.GetString3837()).ToString()), 2, NumTool.RoundType.四舍五入) & StringTable.GetString1076() & IIf(PrettyPrint, StringTable.CachedText1528(), StringTable.EmptyText()))
                writer.Write(indent & StringTable.GetString5024() & myGTOOL.NumTool.GetRoundedVal(Val(reader(StringTable.CachedText1283()).ToString()), 2, NumTool.RoundType.四舍五入) & StringTable.GetString1076() & IIf(PrettyPrint, StringTable.CachedText1528(), StringTable.EmptyText()))
                writer.Write(indent & StringTable.GetString5025() & myGTOOL.NumTool.GetRoundedVal(Val(reader(StringTable.GetString4681()).ToString()), 2, NumTool.RoundType.四舍五入) & StringTable.GetString1076() & IIf(PrettyPrint, StringTable.CachedText1528(), StringTable.EmptyText()))

                ' This column is written only without AlternateLabels, the same case in which the
                ' query adds GetString5000.
                If AlternateLabels = False Then
                    writer.Write(indent & StringTable.GetString5026() & reader(StringTable.GetString4654()).ToString() & StringTable.GetStringSlot2383() & IIf(PrettyPrint, StringTable.CachedText1528(), StringTable.EmptyText()))
                End If
                ' The last field of a row ends with LazyString1976 instead of the usual
                ' GetStringSlot2383.
                writer.Write(indent & StringTable.GetString5027() & reader(StringTable.GetString4655()).ToString() & StringTable.LazyString1976() & IIf(PrettyPrint, StringTable.CachedText1528(), StringTable.EmptyText()))

                ' The two decrements undo the two increments made for this row. Example: entering
                ' at 3, the row opens at 4, fields are written at 5, the row closes at 4, and the
                ' next row starts again at 3.
                level -= 1
                indent = Space(level * 2)
                indent = IIf(PrettyPrint, indent, indent.Trim())
                writer.Write(indent & StringTable.GetStringSlot2483() & IIf(PrettyPrint, StringTable.CachedText1528(), StringTable.EmptyText()))

                level -= 1
                indent = Space(level * 2)
                indent = IIf(PrettyPrint, indent, indent.Trim())

                rowCount += 1
            End While
            Finally
            ' The finally block runs whether or not the loop throws. Only a local Nothing is
            ' passed as the connection, so the shared Db connection is not handed to DisposeCmd.
            Dim connection As OleDbConnection = Nothing
            MDBTool.DisposeCmd(command, reader, connection)
            End Try

            ' When rows were read, this undoes the first-row increment, so level returns to the
            ' value it came in with. The closing piece is then written at that level, which is the
            ' same level as the header.
            If WriteSection Then

                level -= 1
                indent = Space(level * 2)
                indent = IIf(PrettyPrint, indent, indent.Trim())

                writer.Write(indent & StringTable.GetStringSlot2359() & IIf(PrettyPrint, StringTable.CachedText1528(), StringTable.EmptyText()))

            End If

        Catch ex As Exception
            ' The error is passed on, so WriteReport shows it once, stops and does not write the
            ' remaining sections.
            Throw
        End Try
    End Function

End Module
End Namespace
