' Run reopens the main database for the current RunCounter period, sets the period dates, and
' copies records from the previous period when the new database looks empty. It then starts setup
' if needed, loads rows, makes sure a row exists for the period, and finishes with an import. The
' other routines are helpers: a tooltip chooser keyed on a control property, an Excel
' workbook-to-CSV exporter, validators that return lists of error messages (an empty list means
' valid), a line builder, a lookup with a fallback query, a column-index map and a rounding
' adjustment. Run sets the public module fields (CurrentPath, period dates, connections), and the
' helpers read them, so Run must execute first.
Imports System.Runtime.InteropServices
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports System.Text.RegularExpressions
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Math
Imports Microsoft.Office.Interop
Imports App.Forms2
Imports Localization

Namespace App.Forms
Partial Module DataHelpers
    Public Const DefaultLimit As Integer = 1002
    Public ReadOnly StatusHolder As Object
    Public ReadOnly SettingKey As Object
    ''' <summary>
    ''' Indexed by SettingKey; Run treats the value 2 as the choice that uses PreviousBasePath
    ''' instead of BasePath, both for the current path and for the previous-period export.
    ''' </summary>
    Public SettingsStore As Object
    Public DataConnection As DataAccessor
    Public Archiver As DataAccessor
    ''' <summary>
    ''' Rebuilt on every Run from a base path, a StringTable piece and RunCounter, then used inside
    ''' the Db connection string.
    ''' </summary>
    Public CurrentPath As String
    Public PreviousBasePath As String
    ''' <summary>
    ''' Run sets PeriodStart from a string built with RunCounter and PeriodEnd from one built with
    ''' RunCounter + 1, so the two always fall in consecutive counter values.
    ''' </summary>
    Public PeriodStart As DateTime
    Public PeriodEnd As DateTime
    Public NextPeriodStart As DateTime
    ''' <summary>
    ''' Picks the subfolder under ArchiveRoot where Run checks for the previous period's data when
    ''' the setting is not 2.
    ''' </summary>
    Public ArchiveFolderId As Integer
    Public ReadOnly FallbackText As Object

    Public Sub Run()
        ' Any open Db connection is released before CurrentPath is rebuilt, so the Connect below
        ' does not open a second connection over a live one.
        If Not (IsNothing(Db.Connection)) Then
            Db.Release(Db)
        End If
        CurrentPath = BasePath + StringTable.GetString1043() + CStr(RunCounter)
        ' If the settings lookup or the comparison throws, the empty Catch leaves CurrentPath on
        ' BasePath.
        Try
            If SettingsStore(SettingKey) = 2 Then
                CurrentPath = PreviousBasePath + StringTable.GetString1043() + CStr(RunCounter)
            End If
        Catch
        End Try

        ' For example, RunCounter 2023 gives a start string ending in "2023" and an end string
        ' ending in "2024". Each string goes through DateHelper.ParseToDateString before CDate.
        PeriodStart = CDate(DateHelper.ParseToDateString(StringTable.GetString1070() + CStr(RunCounter)))
        PeriodEnd = CDate(DateHelper.ParseToDateString(StringTable.GetString1071() + CStr(RunCounter + 1)))


        DataSyncModule.CreateExportFile(4)
        ' The connection must be open before the scalar queries below, because they all run on
        ' Db.Connection.
        Db.Connect(StringTable.GetString1037() + CurrentPath + StringTable.GetString1044() + StatusFiles.TitleText)
        MainForm.GetMain().UpdateCaption()

        Try
            ' A first query result of 0 (Val also turns an empty or non-numeric result into 0) is
            ' read as an empty database. The records of period RunCounter - 1 are then exported
            ' through Archiver. Any failure is swallowed so Run carries on.
            If Val(QueryScalar(Db.Connection, StringTable.CachedText24377(), False)) = 0 Then
                If SettingsStore(SettingKey) = 2 Then
                    ' Both the folder and the file for the previous period must exist before
                    ' Archiver connects. Archiver is released right after the export.
                    If FileHelper.FileSystem.DirectoryExists(PreviousBasePath & StringTable.GetString1043() & CStr(RunCounter - 1)) Then
                        If FileHelper.FileSystem.FileExists(PreviousBasePath & StringTable.GetString1043() & CStr(RunCounter - 1) & StringTable.GetCachedText12601()) Then
                            Archiver.Connect(StringTable.LazyString1955() + PreviousBasePath + StringTable.GetString1043() + CStr(RunCounter - 1) + StringTable.GetString1044() + StatusFiles.TitleText + StringTable.ConnectionSuffix())
                            BalanceTools.ExportRecords(True)
                            Archiver.Release(Archiver)
                        End If
                    End If
                Else
                    ' When the setting is not 2, the previous period's folder and file are looked
                    ' up under ArchiveRoot and ArchiveFolderId.
                    If FileHelper.FileSystem.DirectoryExists(ArchiveRoot + StringTable.GetString1043() + CStr(ArchiveFolderId) + StringTable.GetString1043() + CStr(RunCounter - 1)) Then
                        If FileHelper.FileSystem.FileExists(ArchiveRoot + StringTable.GetString1043() + CStr(ArchiveFolderId) + StringTable.GetString1043() + CStr(RunCounter - 1) + StringTable.GetCachedText12601()) Then
                            Archiver.Connect(StringTable.LazyString1955() + BasePath + StringTable.GetString1043() + CStr(RunCounter - 1) + StringTable.GetString1044() + StatusFiles.TitleText + StringTable.ConnectionSuffix())
                            BalanceTools.ExportRecords(True)
                            Archiver.Release(Archiver)
                        End If
                    End If
                End If
            End If
        Catch

        End Try
        Try
            ' A zero from this second query opens the setup form before any data is loaded, so
            ' setup runs against the fresh connection.
            If Val(QueryScalar(Db.Connection, StringTable.CachedText24378(), False)) = 0 Then
                MainForm.GetSetupForm().Start()
            End If
        Catch

        End Try
        LoadRow()
        DataEntry.ImportModule.LoadRecords()
        Reports.RecordLoader.LoadRecord()

        ' If no row exists yet for RunCounter in DataConnection, one is inserted. This keeps later
        ' per-period queries from coming back empty.
        If QueryScalar(DataConnection.Connection, StringTable.CachedText24372() + CStr(RunCounter), True) = 0 Then
            ExecuteSql(DataConnection.Connection, StringTable.CachedText24373() & CStr(RunCounter) & StringTable.CachedText24374(), True, True, StringTable.EmptyText())
        End If
        ' When RunCounter is not the current calendar year, NextPeriodStart comes from a date
        ' string built with RunCounter + 1. Otherwise it is today's date, with no time part.
        If Now.Date.Year <> RunCounter Then
            NextPeriodStart = CDate(StringTable.GetString27384() + CStr(RunCounter + 1))
        Else
            NextPeriodStart = Now.Date
        End If
        ' The import runs last, after every load above has filled its data.
        BalanceTools.RunImport(False)
    End Sub

    ''' <summary>
    ''' The control's property is read by name through CallByName. It is then converted by a Strings
    ''' method found through reflection, with IgnoreCase. Each Case value is upper-cased, so a match
    ''' needs the converted value in that same case. Unmatched values fall back to another property
    ''' of the control, read as text. The control must expose both properties, or CallByName throws.
    ''' </summary>
    Public Sub SetControlTooltip(ByRef control As Object)
        Dim tip As ToolTip = New ToolTip()
        Dim tipText As String = StringTable.EmptyText()
        Dim propertyValue As Object = CallByName(control, StringTable.PropertyNameText(), CallType.Get)
        Dim converted As Object = GetType(Strings).InvokeMember(StringTable.GetStringSlot2617(), Reflection.BindingFlags.InvokeMethod Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.IgnoreCase, Nothing, Nothing, New Object() {propertyValue})
        Select Case converted
            Case StringTable.Text30369().ToUpper()
                tipText = StringTable.LoadString31206()
            Case StringTable.Text30368().ToUpper(), StringTable.GetText15654().ToUpper()
                tipText = StringTable.LoadString31207()
            Case StringTable.Text30370().ToUpper(), StringTable.StringAt24041().ToUpper()
                tipText = StringTable.LoadString31208()
            Case StringTable.Text30365().ToUpper(), StringTable.StringAt24039().ToUpper()
                tipText = StringTable.LoadString31209()
            Case StringTable.GetString27275().ToUpper(), StringTable.GetString27274().ToUpper()
                tipText = StringTable.LoadString31210()
            Case StringTable.CachedString567().ToUpper()
                tipText = StringTable.LoadString31211()
            Case StringTable.GetString5924().ToUpper()
                tipText = StringTable.LoadString31212()
            Case StringTable.CachedText6245().ToUpper()
                tipText = StringTable.LoadString31213()
            Case StringTable.CachedText6059().ToUpper()
                tipText = StringTable.LoadString31214()
            Case StringTable.Text30377().ToUpper()
                tipText = StringTable.LoadString31215()
            Case StringTable.Text30376().ToUpper()
                tipText = StringTable.LoadString31216()
            Case StringTable.Text30300().ToUpper()
                tipText = StringTable.LoadString31217()
            Case StringTable.GetString907().ToUpper()
                tipText = StringTable.LoadString31218()
            Case Else
                tipText = CStr(CallByName(control, StringTable.FallbackPropertyName(), CallType.Get))
        End Select
        tip.SetToolTip(control, tipText)
    End Sub

    ''' <summary>
    ''' A blank or missing path shows a message and returns an empty list. Otherwise each worksheet
    ''' is saved as its own file beside the workbook, and the list holds only the paths that exist
    ''' afterwards.
    ''' </summary>
    Public Function ExportWorksheets(ByVal filePath As String) As ArrayList
        Dim folder As String = StringTable.EmptyText()
        Dim result As ArrayList = New ArrayList
        Try
            If filePath.Trim() = StringTable.EmptyText() Then
                MsgBox(StringTable.LoadString31219())
                Exit Try
            End If
            If Not (FileHelper.FileSystem.FileExists(filePath.Trim())) Then
                MsgBox(StringTable.LoadString31220() + filePath.Trim() + StringTable.LoadString31221())
                Exit Try
            End If
            Dim fullPath As String = filePath.Trim()
            Dim targetPath As String = StringTable.EmptyText()
            Dim sheetIndex As Integer = 0
            Dim excelApp As New Excel.Application()
            Dim workbook As Excel.Workbook = Nothing
            Dim sheet As Excel.Worksheet = Nothing

            ' LastIndexOf is zero-based and Mid is one-based, so a separator at index 10 makes Mid
            ' take the first 10 characters, everything before the separator. With no separator,
            ' the length is -1, Mid throws, and the outer Catch returns the empty list.
            folder = Mid(fullPath, 1, fullPath.LastIndexOf(StringTable.GetString1043()))
            excelApp.Workbooks.Open(fullPath)
            ' The Application is new, so the workbook just opened is the only one and sits at
            ' position 1.
            workbook = excelApp.Workbooks.Item(1)
            Dim sheetCount As Integer = workbook.Worksheets.Count()
            ' Interop worksheet collections are one-based, so the loop runs from 1 to Count.
            For sheetIndex = 1 To sheetCount
                sheet = workbook.Worksheets.Item(sheetIndex)
                Try
                    targetPath = folder + StringTable.GetString1043() + sheet.Name + StringTable.GetCachedString2867()
                    ' Any existing file with the sheet's name is deleted first, so SaveAs writes
                    ' to a path with no existing file.
                    If FileHelper.FileSystem.FileExists(targetPath) Then
                        FileHelper.FileSystem.DeleteFile(targetPath)
                    End If
                    sheet.SaveAs(targetPath, FileFormat:=Excel.XlFileFormat.xlCSV)
                    ' A sheet whose save throws, or leaves no file behind, is skipped without
                    ' stopping the other sheets.
                    If FileHelper.FileSystem.FileExists(targetPath) Then
                        result.Add(targetPath)
                    End If
                Catch

                End Try
            Next
            Try
                workbook.Close()
                excelApp.Quit()
            Catch

            End Try
        Catch
        End Try
        Return result
    End Function
    ''' <summary>
    ''' The wrappers share ValidatePattern and differ only in their pattern and length bounds:
    ''' exactly 2, 1 to 16, and exactly 15 for both 15-character variants.
    ''' </summary>
    Public Function ValidateCode2(ByVal value As String) As ArrayList
        Return ValidatePattern(value, StringTable.LoadString31222(), 2, 2)
    End Function

    Public Function ValidateCode16(ByVal value As String) As ArrayList
        Return ValidatePattern(value, StringTable.LoadString31223(), 1, 16)
    End Function

    Public Function ValidateCode15(ByVal value As String) As ArrayList
        Return ValidatePattern(value, StringTable.LoadString31224(), 15, 15)
    End Function

    Public Function ValidateCode15Alt(ByVal value As String) As ArrayList
        Return ValidatePattern(value, StringTable.LoadString31225(), 15, 15)
    End Function

    ''' <summary>
    ''' Every failed rule adds its own message, so one value can return up to three. A bound of zero
    ''' or less, such as the default -1, turns that length check off. The regex must match starting
    ''' at index 0 but need not reach the end unless the pattern anchors it. For example, "ABC" with
    ''' bounds 2 and 2 gives the maximum-length message, plus the pattern message if the first match
    ''' is not at index 0.
    ''' </summary>
    Public Function ValidatePattern(ByVal value As String, ByVal pattern As String, Optional ByVal minLength As Integer = -1, Optional ByVal maxLength As Integer = -1) As ArrayList
        Dim valid As Boolean = True
        Dim message As String = StringTable.EmptyText()
        Dim found As Match = Nothing
        Dim errors As ArrayList = New ArrayList
        If minLength > 0 Then
            If minLength > value.ToString().Length Then
                valid = False
                message = StringTable.LoadString31226() + CStr(minLength)
                errors.Add(message)
            End If
        End If
        If maxLength > 0 Then
            If maxLength < value.ToString().Length Then
                valid = False
                message = StringTable.LoadString31227() + CStr(maxLength)
                errors.Add(message)
            End If
        End If
        found = Regex.Match(value, pattern)
        If Not (found.Success) OrElse found.Index <> 0 Then
            valid = False
            message = StringTable.LoadString31228() + pattern + StringTable.PatternSuffix()
            errors.Add(message)
        End If
        Return errors
    End Function

    Public Function ValidateRate(ByVal value As String, Optional ByVal minValue As Integer = -1, Optional ByVal maxValue As Integer = -1) As ArrayList
        Dim valid As Boolean = True
        Dim message As String = StringTable.EmptyText()
        Dim errors As ArrayList = New ArrayList
        ' Val reads the leading number and stops at the first character it cannot parse, so "18%"
        ' gives 18 and "" gives 0.
        Dim rate As Double = Val(value)
        If value.Trim() = StringTable.EmptyText() Then
            valid = False
            message = StringTable.LoadString31229()
            errors.Add(message)
        End If
        ' Only 0, 0.25, 3, 5, 12, 18 and 28 pass. A blank value therefore yields just the
        ' empty-value message, since its rate of 0 is allowed, while "7" yields only the rate
        ' message.
        If Not (rate = 0 Or rate = 0.25 Or rate = 3 Or rate = 5 Or rate = 12 Or rate = 18 Or rate = 28) Then
            valid = False
            message = StringTable.LoadString31230()
            errors.Add(message)
        End If
        Return errors
    End Function

    ''' <summary>
    ''' Each item adds one line to text: first, second, third and the item, joined by the same
    ''' separator text and closed by an end text. Text is changed in place through ByRef, and an
    ''' empty list leaves it unchanged.
    ''' </summary>
    Public Sub AppendLines(ByRef text As String, ByVal first As String, ByVal second As String, ByVal third As String, ByVal items As ArrayList)
        For i As Integer = 0 To items.Count - 1
            text += first + StringTable.GetString1076() + second + StringTable.GetString1076() + third + StringTable.GetString1076() & items(i) & StringTable.CachedText1528()
        Next
    End Sub

    Public Function LookupValue(ByVal id As Integer, ByVal code As String) As Double
        Dim result As Double = 0.00
        Try
            If code.Trim() <> StringTable.EmptyText() Then
                ' Single quotes in code are doubled so the value stays inside the SQL string
                ' literal.
                Dim cmd As OleDbCommand = New OleDbCommand(StringTable.SelectPrefix() + CStr(id) + StringTable.LoadString31231() + code.Replace("'", "''") + StringTable.LoadString31232(), DataConnection.Connection)
                Dim reader As OleDbDataReader = cmd.ExecuteReader()
                reader.Read()
                ' Read runs before HasRows is checked, and only the first row's column is used.
                If reader.HasRows() Then
                    result = reader(StringTable.StringEntry11052())
                End If
                CloseReader(cmd, reader)
            End If
            ' A result still at 0 (blank code, no row, or a stored zero) triggers a second query
            ' by id alone. Any exception returns whatever value was already set.
            If result = 0.00 Then
                result = QueryScalar(DataConnection.Connection, StringTable.TextEntry17583() + CStr(id), True)
            End If
        Catch

        End Try
        Return result
    End Function
    ''' <summary>
    ''' With kind equal to the GetText3649 text, indexes 1 to 4 map to 13 to 16. Otherwise 1 to 9
    ''' map to 4 to 12, 10 to 12 wrap to 1 to 3, and 13 maps to 20. Any unlisted index returns 0.
    ''' </summary>
    Public Function MapColumnIndex(ByVal index As Integer, Optional ByVal kind As String = "") As Object
        Dim column As Integer = 0
        Select Case kind
            Case StringTable.GetText3649()
                Select Case index
                    Case 1
                        column = 13
                    Case 2
                        column = 14
                    Case 3
                        column = 15
                    Case 4
                        column = 16
                End Select
            Case Else
                Select Case index
                    Case 1
                        column = 4
                    Case 2
                        column = 5
                    Case 3
                        column = 6
                    Case 4
                        column = 7
                    Case 5
                        column = 8
                    Case 6
                        column = 9
                    Case 7
                        column = 10
                    Case 8
                        column = 11
                    Case 9
                        column = 12
                    Case 10
                        column = 1
                    Case 11
                        column = 2
                    Case 12
                        column = 3
                    Case 13
                        column = 20
                End Select
        End Select
        Return column
    End Function

    ''' <summary>
    ''' Returns the amount to add to value, not the rounded value itself. Mode 0 rounds to the
    ''' nearest whole number, 1 rounds up, 2 rounds down, and any other mode gives 0, as do whole
    ''' numbers. For example, 12.7 in mode 0 gives +0.3 and 12.3 gives -0.3. Int floors, so -2.3 has
    ''' a fraction of 0.7 and mode 0 gives +0.3, which lands on -2.
    ''' </summary>
    Public Function RoundFraction(ByVal value As Double, Optional ByVal mode As Integer = 0) As Double
        Dim fraction As Double = value - Int(value)
        If fraction > 0.00 Then
            Select Case mode
                Case 0
                    If fraction >= 0.5 Then
                        fraction = 1.00 - fraction
                    Else
                        fraction = -fraction
                    End If
                Case 1
                    fraction = 1.00 - fraction
                Case 2
                    fraction = -fraction
                Case Else
                    fraction = 0.00
            End Select
        End If
        ' Rounding to two places removes floating-point residue, so 1.00 - 0.7 returns 0.3 rather
        ' than 0.30000000000000004.
        Return Math.Round(fraction, 2)
    End Function


#Region " 系统操作 "

    ''' <summary>
    ''' Binds the Win32 keybd_event function, which takes a virtual-key code, a scan code, flags and
    ''' an extra-info value, for synthesizing keystrokes.
    ''' </summary>
    Private Declare Sub KeybdEvent Lib "user32" Alias "keybd_event" (ByVal bVk As Byte, ByVal bScan As Byte, _
                                                                    ByVal dwFlags As Integer, ByVal dwExtraInfo As Integer)

#End Region


End Module
End Namespace
