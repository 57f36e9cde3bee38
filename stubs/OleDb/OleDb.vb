' Stand-in for System.Data.OleDb with the Jet 4.0 provider, which Mono does not have (its OleDb
' throws NotImplementedException). It holds only the members that the program calls and hands
' the work on to SQLite through Mono.Data.Sqlite: the file named by "Data Source" in the
' connection string is an SQLite database. The Jet SQL that the program writes and SQLite reads
' otherwise (#date# literals, ISNULL(x), VAL, UCASE, MID, &, ?, TOP n, DELETE *, UPDATE ... INNER
' JOIN ... SET, ALTER COLUMN) is rewritten here, and columns report the .NET types that Jet gives
' (NUMBER is Double, TEXT is String, YESNO is Boolean, DATETIME is DateTime) under the names the
' query writes them with. Text columns compare without regard to case, as in Jet. The database
' password is not applied: SQLite here has no encryption.
Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements Global.System.IDisposable

        Friend Inner As Global.Mono.Data.Sqlite.SqliteConnection
        Friend ReadOnly Readers As New Collections.Generic.List(Of OleDbDataReader)
        Private ReadOnly ConStr As String

        Shared Sub New()
            Global.Mono.Data.Sqlite.SqliteFunction.RegisterFunction(GetType(JetVal))
            Global.Mono.Data.Sqlite.SqliteFunction.RegisterFunction(GetType(JetUCase))
            Global.Mono.Data.Sqlite.SqliteFunction.RegisterFunction(GetType(JetMid2))
            Global.Mono.Data.Sqlite.SqliteFunction.RegisterFunction(GetType(JetMid3))
        End Sub

        Public Sub New()
            ConStr = ""
        End Sub

        Public Sub New(ByVal connectionString As String)
            ConStr = connectionString
        End Sub

        ''' <summary>The file named by Data Source, as written in the connection string.</summary>
        Public ReadOnly Property DataSource As String
            Get
                For Each Part As String In ConStr.Split(";"c)
                    Dim Eq As Integer = Part.IndexOf("="c)
                    If Eq > 0 AndAlso Part.Substring(0, Eq).Trim.ToUpper = "DATA SOURCE" Then Return Part.Substring(Eq + 1).Trim
                Next
                Return ""
            End Get
        End Property

        Public ReadOnly Property State As ConnectionState
            Get
                If Inner Is Nothing Then Return ConnectionState.Closed
                Return Inner.State
            End Get
        End Property

        ''' <summary>Like Jet, opening a file that does not exist fails instead of creating it.</summary>
        Public Sub Open()
            If State = ConnectionState.Open Then Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            Dim FilePath As String = LocalPath(DataSource)
            If Not Global.System.IO.File.Exists(FilePath) Then Throw New OleDbException("Could not find file '" & DataSource & "'.", Nothing)
            ' Jet lets one connection write while another still reads the same file; WAL mode
            ' and a busy timeout give SQLite the same. (Mono's default Journal Mode would switch
            ' the file back on every Open, which needs a lock that other open connections hold.)
            Inner = New Global.Mono.Data.Sqlite.SqliteConnection("Data Source=" & FilePath & ";Journal Mode=Wal")
            Inner.Open()
            Using Cmd As New Global.Mono.Data.Sqlite.SqliteCommand("PRAGMA busy_timeout=10000;", Inner)
                Cmd.ExecuteNonQuery()
            End Using
        End Sub

        ''' <summary>
        ''' As in Jet, closing the connection closes the readers it gave out. What was written goes
        ''' into the file itself, so that a copy of the file holds it.
        ''' </summary>
        Public Sub Close()
            For Each Reader As OleDbDataReader In Readers.ToArray
                Reader.Close()
            Next
            If State = ConnectionState.Open Then
                Using Cmd As New Global.Mono.Data.Sqlite.SqliteCommand("PRAGMA wal_checkpoint(PASSIVE);", Inner)
                    Cmd.ExecuteNonQuery()
                End Using
            End If
            If Inner IsNot Nothing Then Inner.Close()
        End Sub

        Public Sub Dispose() Implements Global.System.IDisposable.Dispose
            Close()
        End Sub

        ''' <summary>
        ''' Turns a Windows-style path into one for this system: backslashes become the directory
        ''' separator and each part takes the spelling that already exists on disk, whatever its case.
        ''' </summary>
        Private Shared Function LocalPath(ByVal WinPath As String) As String
            Dim Sep As Char = Global.System.IO.Path.DirectorySeparatorChar
            Dim Parts() As String = WinPath.Replace("\"c, Sep).Replace("/"c, Sep).Split(Sep)
            Dim Result As String = Parts(0)
            For I As Integer = 1 To Parts.Length - 1
                If Parts(I) = "" Then Continue For
                Dim Nxt As String = Result & Sep & Parts(I)
                If Not Global.System.IO.File.Exists(Nxt) AndAlso Not Global.System.IO.Directory.Exists(Nxt) _
                   AndAlso Global.System.IO.Directory.Exists(If(Result = "", Sep.ToString, Result)) Then
                    For Each Entry As String In Global.System.IO.Directory.GetFileSystemEntries(If(Result = "", Sep.ToString, Result))
                        If String.Equals(Global.System.IO.Path.GetFileName(Entry), Parts(I), StringComparison.OrdinalIgnoreCase) Then
                            Nxt = Result & Sep & Global.System.IO.Path.GetFileName(Entry)
                            Exit For
                        End If
                    Next
                End If
                Result = Nxt
            Next
            Return Result
        End Function
    End Class

    Public Class OleDbCommand
        Implements Global.System.IDisposable

        Friend CommandText As String
        Friend Connection As OleDbConnection
        Private ReadOnly Params As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String)
            CommandText = cmdText
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return Params
            End Get
        End Property

        ''' <summary>Runs each statement that the Jet text becomes and returns the rows changed.</summary>
        Public Function ExecuteNonQuery() As Integer
            Dim Count As Integer = 0
            Dim Sqls As Collections.Generic.List(Of String) = JetSql.Translate(CommandText)
            ' Jet runs one statement whole or not at all, so the SQLite statements it became share
            ' one transaction.
            Dim Tx As Global.Mono.Data.Sqlite.SqliteTransaction = If(Sqls.Count > 1, OpenInner.BeginTransaction, Nothing)
            Try
                For Each Sql As String In Sqls
                    Using Cmd As Global.Mono.Data.Sqlite.SqliteCommand = MakeCommand(Sql)
                        Count += JetSql.Run(Function() Cmd.ExecuteNonQuery())
                    End Using
                Next
                If Tx IsNot Nothing Then Tx.Commit()
            Catch
                If Tx IsNot Nothing Then Tx.Rollback()
                Throw
            End Try
            Return Count
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Dim Sqls As Collections.Generic.List(Of String) = JetSql.Translate(CommandText)
            Dim Cmd As Global.Mono.Data.Sqlite.SqliteCommand = MakeCommand(Sqls(Sqls.Count - 1))
            Return New OleDbDataReader(JetSql.Run(Function() Cmd.ExecuteReader()), Cmd, Connection)
        End Function

        Public Sub Dispose() Implements Global.System.IDisposable.Dispose
        End Sub

        Private Function OpenInner() As Global.Mono.Data.Sqlite.SqliteConnection
            If Connection Is Nothing OrElse Connection.State <> ConnectionState.Open Then
                Throw New InvalidOperationException("ExecuteReader requires an open and available Connection. The connection's current state is closed.")
            End If
            Return Connection.Inner
        End Function

        ''' <summary>Jet binds parameters by position, so each ? takes the next value whatever its name.</summary>
        Private Function MakeCommand(ByVal Sql As String) As Global.Mono.Data.Sqlite.SqliteCommand
            Dim Cmd As New Global.Mono.Data.Sqlite.SqliteCommand(Sql, OpenInner)
            For I As Integer = 0 To Params.Values.Count - 1
                If Sql.Contains("@p" & I) Then Cmd.Parameters.AddWithValue("@p" & I, If(Params.Values(I), DBNull.Value))
            Next
            Return Cmd
        End Function
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New Collections.Generic.List(Of Object)

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Values.Add(value)
        End Sub
    End Class

    Public Class OleDbDataReader
        Implements Global.System.IDisposable

        Private ReadOnly Inner As Global.Mono.Data.Sqlite.SqliteDataReader
        Private ReadOnly InnerCmd As Global.Mono.Data.Sqlite.SqliteCommand
        Private ReadOnly Owner As OleDbConnection
        Private OnRow As Boolean

        Friend Sub New(ByVal reader As Global.Mono.Data.Sqlite.SqliteDataReader, ByVal cmd As Global.Mono.Data.Sqlite.SqliteCommand, ByVal connection As OleDbConnection)
            Inner = reader
            InnerCmd = cmd
            Owner = connection
            Owner.Readers.Add(Me)
        End Sub

        Public Function Read() As Boolean
            OnRow = Inner.Read()
            Return OnRow
        End Function

        Public ReadOnly Property HasRows As Boolean
            Get
                Return Inner.HasRows
            End Get
        End Property

        Public ReadOnly Property IsClosed As Boolean
            Get
                Return Inner.IsClosed
            End Get
        End Property

        Public ReadOnly Property FieldCount As Integer
            Get
                Return Inner.FieldCount
            End Get
        End Property

        Public ReadOnly Property VisibleFieldCount As Integer
            Get
                Return Inner.FieldCount
            End Get
        End Property

        Public Function GetName(ByVal ordinal As Integer) As String
            Return Inner.GetName(ordinal)
        End Function

        Public Function GetOrdinal(ByVal name As String) As Integer
            Return Inner.GetOrdinal(name)
        End Function

        ''' <summary>
        ''' The Jet type of the column's declared type. A computed column has none: COUNT reads as
        ''' Int32 as in Jet, SUM and AVG and any other number as Double (SQLite keeps whole numbers
        ''' of NUMBER columns as integers, Jet as Double), anything else by its value in the current
        ''' row, and a NULL as String.
        ''' </summary>
        Public Function GetFieldType(ByVal ordinal As Integer) As Type
            Dim Declared As Type = JetSql.DeclaredType(Inner.GetDataTypeName(ordinal))
            If Declared IsNot Nothing Then Return Declared
            If Text.RegularExpressions.Regex.IsMatch(Inner.GetName(ordinal), "^\s*COUNT\s*\(", Text.RegularExpressions.RegexOptions.IgnoreCase) Then Return GetType(Integer)
            If Text.RegularExpressions.Regex.IsMatch(Inner.GetName(ordinal), "^\s*(SUM|AVG)\s*\(", Text.RegularExpressions.RegexOptions.IgnoreCase) Then Return GetType(Double)
            Dim Value As Object = If(OnRow, Inner.GetValue(ordinal), DBNull.Value)
            If TypeOf Value Is Long OrElse TypeOf Value Is Integer Then Return GetType(Double)
            If TypeOf Value Is DBNull Then Return GetType(String)
            Return Value.GetType
        End Function

        Default Public ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                If Not OnRow Then Throw New InvalidOperationException("No data exists for the row/column.")
                Dim Target As Type = GetFieldType(ordinal)
                Dim Value As Object
                Try
                    Value = Inner.GetValue(ordinal)
                Catch
                    ' Jet stores nothing that its column type cannot hold; such a value reads as NULL.
                    Return DBNull.Value
                End Try
                If TypeOf Value Is DBNull OrElse Value.GetType Is Target Then Return Value
                Try
                    Return Convert.ChangeType(Value, Target, Globalization.CultureInfo.InvariantCulture)
                Catch
                    Return Value
                End Try
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Item(Inner.GetOrdinal(name))
            End Get
        End Property

        Public Sub Close()
            Inner.Close()
            InnerCmd.Dispose()
            Owner.Readers.Remove(Me)
        End Sub

        Public Sub Dispose() Implements Global.System.IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Implements Global.System.IDisposable

        Public Property SelectCommand As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Return Fill(dataSet, "Table")
        End Function

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            If Not dataSet.Tables.Contains(srcTable) Then dataSet.Tables.Add(srcTable)
            Return Fill(dataSet.Tables(srcTable))
        End Function

        ''' <summary>Adds the columns the table lacks, with their Jet types, then every row.</summary>
        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Dim Count As Integer = 0
            Using Dr As OleDbDataReader = SelectCommand.ExecuteReader()
                Dim HasRow As Boolean = Dr.Read()
                For I As Integer = 0 To Dr.FieldCount - 1
                    If Not dataTable.Columns.Contains(Dr.GetName(I)) Then dataTable.Columns.Add(Dr.GetName(I), Dr.GetFieldType(I))
                Next
                Do While HasRow
                    Dim Row As DataRow = dataTable.NewRow
                    For I As Integer = 0 To Dr.FieldCount - 1
                        Row(Dr.GetName(I)) = Dr(I)
                    Next
                    dataTable.Rows.Add(Row)
                    Count += 1
                    HasRow = Dr.Read()
                Loop
            End Using
            Return Count
        End Function

        Public Sub Dispose() Implements Global.System.IDisposable.Dispose
        End Sub
    End Class

    Public Class OleDbException
        Inherits Global.System.Data.Common.DbException

        Friend Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub
    End Class

    ''' <summary>Rewrites Jet SQL for SQLite and maps its types and errors back to Jet's.</summary>
    Friend Module JetSql
        Private Const RxOpt As Text.RegularExpressions.RegexOptions = Text.RegularExpressions.RegexOptions.IgnoreCase Or Text.RegularExpressions.RegexOptions.Singleline

        Friend Function DeclaredType(ByVal DeclType As String) As Type
            Dim T As String = Text.RegularExpressions.Regex.Match(If(DeclType, "").ToUpper, "^\s*[A-Z]*").Value.Trim
            Select Case T
                Case "TEXT", "MEMO", "CHAR", "VARCHAR", "STRING", "LONGTEXT" : Return GetType(String)
                Case "NUMBER", "DOUBLE", "FLOAT", "REAL", "SINGLE" : Return GetType(Double)
                Case "INTEGER", "INT", "LONG", "COUNTER", "AUTOINCREMENT" : Return GetType(Integer)
                Case "SHORT", "SMALLINT" : Return GetType(Short)
                Case "BYTE", "TINYINT" : Return GetType(Byte)
                Case "YESNO", "BIT", "BOOLEAN", "LOGICAL" : Return GetType(Boolean)
                Case "DATETIME", "DATE", "TIME", "TIMESTAMP" : Return GetType(DateTime)
                Case "CURRENCY", "MONEY", "DECIMAL", "NUMERIC" : Return GetType(Decimal)
            End Select
            Return Nothing
        End Function

        ''' <summary>SQLite's errors become OleDbException, with Jet's words where the program reads them.</summary>
        Friend Function Run(Of T)(ByVal Action As Func(Of T)) As T
            Try
                Return Action()
            Catch Ex As Global.Mono.Data.Sqlite.SqliteException
                Dim Msg As String = Text.RegularExpressions.Regex.Replace(Ex.Message, "^SQLite error\s*", "")
                Dim Dup As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(Msg, "duplicate column name: (\S+)")
                If Dup.Success Then Msg = "Field '" & Dup.Groups(1).Value & "' already exists in table."
                Throw New OleDbException(Msg, Ex)
            End Try
        End Function

        ''' <summary>
        ''' Gives the SQLite statements for one Jet statement: usually one, two for an UPDATE of two
        ''' joined tables, none for ALTER COLUMN (SQLite keeps any length of text in any column).
        ''' </summary>
        Friend Function Translate(ByVal JetText As String) As Collections.Generic.List(Of String)
            Dim Literals As New Collections.Generic.List(Of String)
            Dim Sql As String = MaskLiterals(JetText, Literals)
            Dim Result As New Collections.Generic.List(Of String)
            If Text.RegularExpressions.Regex.IsMatch(Sql, "^\s*ALTER\s+TABLE\s+\S+\s+ALTER\s+COLUMN\b", RxOpt) Then Return Result

            Sql = Text.RegularExpressions.Regex.Replace(Sql, "^\s*DELETE\s+\*\s+FROM\b", "DELETE FROM", RxOpt)
            Dim Top As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(Sql, "^(\s*SELECT\s+(DISTINCT\s+)?)TOP\s+(\d+)\s", RxOpt)
            If Top.Success Then Sql = Top.Groups(1).Value & Sql.Substring(Top.Length).TrimEnd(" "c, ";"c) & " LIMIT " & Top.Groups(3).Value
            Sql = JetIsNull(Sql)
            Dim AddCols As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(Sql, "^(\s*ALTER\s+TABLE\s+\S+\s+ADD\s+(?:COLUMN\s+)?)(.*)$", RxOpt)
            If AddCols.Success AndAlso SplitTop(AddCols.Groups(2).Value).Count > 1 Then
                ' SQLite adds one column per ALTER TABLE.
                For Each Col As String In SplitTop(AddCols.Groups(2).Value)
                    Result.AddRange(Translate(Unmask(AddCols.Groups(1).Value & Col.Trim, Literals)))
                Next
                Return Result
            End If
            If Text.RegularExpressions.Regex.IsMatch(Sql, "^\s*(CREATE\s+TABLE|ALTER\s+TABLE)\b", RxOpt) Then
                Sql = Text.RegularExpressions.Regex.Replace(Sql, "\b(TEXT|MEMO|CHAR|VARCHAR)\b(\s*\(\s*\d*\s*\))?", "$0 COLLATE NOCASE", RxOpt)
                ' A number as a date default is a Jet date serial (0 is 30 Dec 1899).
                Sql = Text.RegularExpressions.Regex.Replace(Sql, "\b(DATETIME|DATE)(\s+DEFAULT\s+)(-?[\d.]+)", Function(M) M.Groups(1).Value & M.Groups(2).Value &
                    "'" & DateTime.FromOADate(Global.Microsoft.VisualBasic.Val(M.Groups(3).Value)).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "'", RxOpt)
            End If

            Dim Join As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(Sql,
                "^\s*UPDATE\s+(\S+)\s+(?:AS\s+)?(\w+)\s+INNER\s+JOIN\s+(\S+)\s+(?:AS\s+)?(\w+)\s+ON\s+(.*?)\s+SET\s+(.*?)(?:\s+WHERE\s+(.*))?$", RxOpt)
            If Join.Success Then
                ' Jet sets columns of both tables at once; SQLite updates one table per statement,
                ' joined to the other through FROM.
                Dim Cond As String = "(" & Join.Groups(5).Value & ")" & If(Join.Groups(7).Success, " AND (" & Join.Groups(7).Value & ")", "")
                For Each Side As Integer In {1, 3}
                    Dim Alias1 As String = Join.Groups(Side + 1).Value, Other As Integer = 4 - Side
                    Dim Sets As New Collections.Generic.List(Of String)
                    For Each Assign As String In SplitTop(Join.Groups(6).Value)
                        Dim A As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(Assign, "^\s*" & Alias1 & "\.(.*)$", RxOpt)
                        If A.Success Then Sets.Add(A.Groups(1).Value)
                    Next
                    If Sets.Count > 0 Then
                        Result.Add(Unmask("UPDATE " & Join.Groups(Side).Value & " AS " & Alias1 & " SET " & String.Join(",", Sets) &
                                          " FROM " & Join.Groups(Other).Value & " AS " & Join.Groups(Other + 1).Value & " WHERE " & Cond, Literals))
                    End If
                Next
                Return Result
            End If
            Result.Add(Unmask(NameSelectedColumns(Sql), Literals))
            Return Result
        End Function

        ''' <summary>
        ''' Jet names a selected column as the query writes it ([Date] gives "Date"), SQLite as the
        ''' table declares it ("DATE"); a grid bound to the result finds its DataPropertyName by the
        ''' written name. So each plain column of a SELECT list gets that name with AS.
        ''' </summary>
        Private Function NameSelectedColumns(ByVal Sql As String) As String
            Return Text.RegularExpressions.Regex.Replace(Sql, "(\bSELECT\s+(?:DISTINCT\s+)?)(.*?)(\s+FROM\b)",
                Function(M)
                    Dim Items As Collections.Generic.List(Of String) = SplitTop(M.Groups(2).Value)
                    For I As Integer = 0 To Items.Count - 1
                        Dim Col As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(Items(I), "^\s*(?:\w+\.)?(?:\[([^\]]+)\]|([A-Za-z_]\w*))\s*$")
                        If Col.Success Then Items(I) = Items(I).TrimEnd & " AS [" & Col.Groups(1).Value & Col.Groups(2).Value & "]"
                    Next
                    Return M.Groups(1).Value & String.Join(",", Items) & M.Groups(3).Value
                End Function, RxOpt)
        End Function

        ''' <summary>
        ''' Replaces each quoted string and #date# with a marker that later rewriting leaves alone,
        ''' turns &amp; into || and numbers each ? as @p0, @p1 ... in order.
        ''' </summary>
        Private Function MaskLiterals(ByVal Sql As String, ByVal Literals As Collections.Generic.List(Of String)) As String
            Dim Out As New Text.StringBuilder
            Dim I As Integer = 0, ParamNo As Integer = 0
            Do While I < Sql.Length
                Dim C As Char = Sql(I)
                If C = "'"c OrElse C = """"c OrElse C = "#"c Then
                    Dim J As Integer = I + 1
                    Dim Body As New Text.StringBuilder
                    Do While J < Sql.Length
                        If Sql(J) = C Then
                            If C <> "#"c AndAlso J + 1 < Sql.Length AndAlso Sql(J + 1) = C Then
                                Body.Append(C) : J += 2 : Continue Do
                            End If
                            Exit Do
                        End If
                        Body.Append(Sql(J)) : J += 1
                    Loop
                    If C = "#"c Then
                        Literals.Add("'" & JetDate(Body.ToString) & "'")
                    Else
                        Literals.Add("'" & Body.ToString.Replace("'", "''") & "'")
                    End If
                    Out.Append(ChrW(1) & (Literals.Count - 1) & ChrW(2))
                    I = J + 1
                ElseIf C = "["c AndAlso Sql.IndexOf("]"c, I) > I Then
                    Out.Append(Sql, I, Sql.IndexOf("]"c, I) - I + 1) : I = Sql.IndexOf("]"c, I) + 1
                ElseIf C = "&"c Then
                    Out.Append("||") : I += 1
                ElseIf C = "?"c Then
                    Out.Append("@p" & ParamNo) : ParamNo += 1 : I += 1
                Else
                    Out.Append(C) : I += 1
                End If
            Loop
            Return Out.ToString
        End Function

        Private Function Unmask(ByVal Sql As String, ByVal Literals As Collections.Generic.List(Of String)) As String
            Return Text.RegularExpressions.Regex.Replace(Sql, ChrW(1) & "(\d+)" & ChrW(2), Function(M) Literals(CInt(M.Groups(1).Value)))
        End Function

        ''' <summary>
        ''' A Jet date literal as SQLite text, in the form SQLite gives date parameters. A time alone
        ''' falls on Jet's day zero, 30 Dec 1899.
        ''' </summary>
        Private Function JetDate(ByVal Body As String) As String
            Dim D As Date
            If Not Date.TryParse(Body, Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.NoCurrentDateDefault, D) Then
                D = Date.Parse(Body, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.NoCurrentDateDefault)
            End If
            If D.Date = Date.MinValue Then D = New Date(1899, 12, 30).Add(D.TimeOfDay)
            Return D.ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
        End Function

        ''' <summary>Jet's one-argument ISNULL(x) becomes ((x) IS NULL).</summary>
        Private Function JetIsNull(ByVal Sql As String) As String
            Dim M As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(Sql, "\bISNULL\s*\(", RxOpt)
            Do While M.Success
                Dim Depth As Integer = 1, J As Integer = M.Index + M.Length
                Do While J < Sql.Length AndAlso Depth > 0
                    If Sql(J) = "("c Then Depth += 1
                    If Sql(J) = ")"c Then Depth -= 1
                    J += 1
                Loop
                Dim Inside As String = Sql.Substring(M.Index + M.Length, J - 1 - M.Index - M.Length)
                Sql = Sql.Substring(0, M.Index) & "((" & Inside & ") IS NULL)" & Sql.Substring(J)
                M = Text.RegularExpressions.Regex.Match(Sql, "\bISNULL\s*\(", RxOpt)
            Loop
            Return Sql
        End Function

        ''' <summary>Splits at the commas that are outside parentheses.</summary>
        Private Function SplitTop(ByVal List As String) As Collections.Generic.List(Of String)
            Dim Parts As New Collections.Generic.List(Of String)
            Dim Depth As Integer = 0, Start As Integer = 0
            For I As Integer = 0 To List.Length - 1
                If List(I) = "("c Then Depth += 1
                If List(I) = ")"c Then Depth -= 1
                If List(I) = ","c AndAlso Depth = 0 Then Parts.Add(List.Substring(Start, I - Start)) : Start = I + 1
            Next
            Parts.Add(List.Substring(Start))
            Return Parts
        End Function
    End Module

    ' Jet's VAL, UCASE and MID for SQLite.
    <Global.Mono.Data.Sqlite.SqliteFunction(Name:="VAL", Arguments:=1, FuncType:=Global.Mono.Data.Sqlite.FunctionType.Scalar)>
    Friend Class JetVal
        Inherits Global.Mono.Data.Sqlite.SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If TypeOf args(0) Is DBNull Then Return DBNull.Value
            Return Global.Microsoft.VisualBasic.Conversion.Val(Convert.ToString(args(0), Globalization.CultureInfo.InvariantCulture))
        End Function
    End Class

    <Global.Mono.Data.Sqlite.SqliteFunction(Name:="UCASE", Arguments:=1, FuncType:=Global.Mono.Data.Sqlite.FunctionType.Scalar)>
    Friend Class JetUCase
        Inherits Global.Mono.Data.Sqlite.SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If TypeOf args(0) Is DBNull Then Return DBNull.Value
            Return Convert.ToString(args(0)).ToUpper
        End Function
    End Class

    <Global.Mono.Data.Sqlite.SqliteFunction(Name:="MID", Arguments:=2, FuncType:=Global.Mono.Data.Sqlite.FunctionType.Scalar)>
    Friend Class JetMid2
        Inherits Global.Mono.Data.Sqlite.SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If TypeOf args(0) Is DBNull Then Return DBNull.Value
            Return Global.Microsoft.VisualBasic.Strings.Mid(Convert.ToString(args(0)), CInt(args(1)))
        End Function
    End Class

    <Global.Mono.Data.Sqlite.SqliteFunction(Name:="MID", Arguments:=3, FuncType:=Global.Mono.Data.Sqlite.FunctionType.Scalar)>
    Friend Class JetMid3
        Inherits Global.Mono.Data.Sqlite.SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If TypeOf args(0) Is DBNull Then Return DBNull.Value
            Return Global.Microsoft.VisualBasic.Strings.Mid(Convert.ToString(args(0)), CInt(args(1)), CInt(args(2)))
        End Function
    End Class

End Namespace
